<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Textex1 = New NorraNex.textex
        Me.SuspendLayout()
        '
        'Textex1
        '
        Me.Textex1.Canma = True
        Me.Textex1.hyozero = True
        Me.Textex1.Location = New System.Drawing.Point(100, 81)
        Me.Textex1.Name = "Textex1"
        Me.Textex1.shoketa = 0
        Me.Textex1.Shosu = False
        Me.Textex1.Size = New System.Drawing.Size(94, 25)
        Me.Textex1.TabEnter = True
        Me.Textex1.TabIndex = 0
        Me.Textex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex1.Value = " 0"
        Me.Textex1.zeroketa = 2
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.Textex1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Textex1 As NorraNex.textex

End Class
