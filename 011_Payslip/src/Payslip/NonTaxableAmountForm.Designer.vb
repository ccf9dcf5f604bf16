Namespace Payslip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmhikazei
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.kamoku0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.datanyu0 = New NorraNex.textex()
        Me.datanyu1 = New NorraNex.textex()
        Me.datanyu2 = New NorraNex.textex()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(61, 9)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(232, 40)
        Me.midasi0.TabIndex = 4
        Me.midasi0.Text = "☆☆　非課税金額　☆☆"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NextButton
        '
        Me.NextButton.Location = New System.Drawing.Point(159, 161)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(122, 32)
        Me.NextButton.TabIndex = 2
        Me.NextButton.Text = "次の画面へ"
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku0)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu0)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu1)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu2)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(72, 68)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(209, 65)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'kamoku0
        '
        Me.kamoku0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku0.Location = New System.Drawing.Point(0, 0)
        Me.kamoku0.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku0.Name = "kamoku0"
        Me.kamoku0.Size = New System.Drawing.Size(86, 19)
        Me.kamoku0.TabIndex = 3
        Me.kamoku0.Text = "通勤費"
        Me.kamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 19)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 19)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "その他"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 38)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 19)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "合計"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanyu0
        '
        Me.datanyu0.Canma = True
        Me.datanyu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu0.hyozero = False
        Me.datanyu0.Location = New System.Drawing.Point(86, 0)
        Me.datanyu0.Margin = New System.Windows.Forms.Padding(0)
        Me.datanyu0.Name = "datanyu0"
        Me.datanyu0.shoketa = 0
        Me.datanyu0.Shosu = False
        Me.datanyu0.Size = New System.Drawing.Size(105, 19)
        Me.datanyu0.TabEnter = True
        Me.datanyu0.TabIndex = 0
        Me.datanyu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu0.Value = "0"
        Me.datanyu0.zeroketa = 4
        '
        'datanyu1
        '
        Me.datanyu1.Canma = True
        Me.datanyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu1.hyozero = False
        Me.datanyu1.Location = New System.Drawing.Point(86, 19)
        Me.datanyu1.Margin = New System.Windows.Forms.Padding(0)
        Me.datanyu1.Name = "datanyu1"
        Me.datanyu1.shoketa = 0
        Me.datanyu1.Shosu = False
        Me.datanyu1.Size = New System.Drawing.Size(105, 19)
        Me.datanyu1.TabEnter = True
        Me.datanyu1.TabIndex = 1
        Me.datanyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu1.Value = "0"
        Me.datanyu1.zeroketa = 4
        '
        'datanyu2
        '
        Me.datanyu2.Canma = True
        Me.datanyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu2.hyozero = False
        Me.datanyu2.Location = New System.Drawing.Point(86, 38)
        Me.datanyu2.Margin = New System.Windows.Forms.Padding(0)
        Me.datanyu2.Name = "datanyu2"
        Me.datanyu2.shoketa = 0
        Me.datanyu2.Shosu = False
        Me.datanyu2.Size = New System.Drawing.Size(105, 19)
        Me.datanyu2.TabEnter = True
        Me.datanyu2.TabIndex = 8
        Me.datanyu2.TabStop = False
        Me.datanyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu2.Value = "0"
        Me.datanyu2.zeroketa = 4
        '
        'NonTaxableAmountForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(327, 205)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.midasi0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "NonTaxableAmountForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "非課税金額"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents kamoku0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents datanyu0 As NorraNex.textex
    Friend WithEvents datanyu1 As NorraNex.textex
    Friend WithEvents datanyu2 As NorraNex.textex
End Class
End Namespace
