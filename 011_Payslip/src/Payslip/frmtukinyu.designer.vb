Namespace Payslip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtukinyu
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.datanyu3 = New NorraNex.textex()
        Me.datanyu2 = New NorraNex.textex()
        Me.datanyu1 = New NorraNex.textex()
        Me.datanyu0 = New NorraNex.textex()
        Me.xCmdBtn2 = New System.Windows.Forms.Button()
        Me.xCmdBtn1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xLabel1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.Red
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(165, 19)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(186, 40)
        Me.midasi0.TabIndex = 5
        Me.midasi0.Text = "給料計算"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.datanyu3)
        Me.Panel1.Controls.Add(Me.datanyu2)
        Me.Panel1.Controls.Add(Me.datanyu1)
        Me.Panel1.Controls.Add(Me.datanyu0)
        Me.Panel1.Controls.Add(Me.xCmdBtn2)
        Me.Panel1.Controls.Add(Me.xCmdBtn1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.xLabel1)
        Me.Panel1.Location = New System.Drawing.Point(27, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(446, 174)
        Me.Panel1.TabIndex = 6
        '
        'datanyu3
        '
        Me.datanyu3.Canma = True
        Me.datanyu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datanyu3.hyozero = False
        Me.datanyu3.Location = New System.Drawing.Point(325, 73)
        Me.datanyu3.Name = "datanyu3"
        Me.datanyu3.shoketa = CType(0, Short)
        Me.datanyu3.Shosu = False
        Me.datanyu3.Size = New System.Drawing.Size(43, 19)
        Me.datanyu3.TabEnter = True
        Me.datanyu3.TabIndex = 3
        Me.datanyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu3.Value = "0"
        Me.datanyu3.zeroketa = CType(4, Short)
        '
        'datanyu2
        '
        Me.datanyu2.Canma = True
        Me.datanyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datanyu2.hyozero = False
        Me.datanyu2.Location = New System.Drawing.Point(237, 73)
        Me.datanyu2.Name = "datanyu2"
        Me.datanyu2.shoketa = CType(0, Short)
        Me.datanyu2.Shosu = False
        Me.datanyu2.Size = New System.Drawing.Size(43, 19)
        Me.datanyu2.TabEnter = True
        Me.datanyu2.TabIndex = 2
        Me.datanyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu2.Value = "0"
        Me.datanyu2.zeroketa = CType(4, Short)
        '
        'datanyu1
        '
        Me.datanyu1.Canma = True
        Me.datanyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datanyu1.hyozero = False
        Me.datanyu1.Location = New System.Drawing.Point(143, 73)
        Me.datanyu1.Name = "datanyu1"
        Me.datanyu1.shoketa = CType(0, Short)
        Me.datanyu1.Shosu = False
        Me.datanyu1.Size = New System.Drawing.Size(43, 19)
        Me.datanyu1.TabEnter = True
        Me.datanyu1.TabIndex = 1
        Me.datanyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu1.Value = "0"
        Me.datanyu1.zeroketa = CType(4, Short)
        '
        'datanyu0
        '
        Me.datanyu0.Canma = True
        Me.datanyu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datanyu0.hyozero = False
        Me.datanyu0.Location = New System.Drawing.Point(167, 28)
        Me.datanyu0.Name = "datanyu0"
        Me.datanyu0.shoketa = CType(0, Short)
        Me.datanyu0.Shosu = False
        Me.datanyu0.Size = New System.Drawing.Size(43, 19)
        Me.datanyu0.TabEnter = True
        Me.datanyu0.TabIndex = 0
        Me.datanyu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu0.Value = "0"
        Me.datanyu0.zeroketa = CType(4, Short)
        '
        'xCmdBtn2
        '
        Me.xCmdBtn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xCmdBtn2.Location = New System.Drawing.Point(204, 119)
        Me.xCmdBtn2.Name = "xCmdBtn2"
        Me.xCmdBtn2.Size = New System.Drawing.Size(119, 28)
        Me.xCmdBtn2.TabIndex = 5
        Me.xCmdBtn2.Text = "終了"
        Me.xCmdBtn2.UseVisualStyleBackColor = False
        '
        'xCmdBtn1
        '
        Me.xCmdBtn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.xCmdBtn1.Location = New System.Drawing.Point(60, 119)
        Me.xCmdBtn1.Name = "xCmdBtn1"
        Me.xCmdBtn1.Size = New System.Drawing.Size(119, 28)
        Me.xCmdBtn1.TabIndex = 4
        Me.xCmdBtn1.Text = "氏名の画面"
        Me.xCmdBtn1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(374, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 27)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "日"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(284, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 27)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(192, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 27)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "年"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(23, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 27)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "支給日："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(216, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 21)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "月分"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xLabel1
        '
        Me.xLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xLabel1.Location = New System.Drawing.Point(23, 28)
        Me.xLabel1.Name = "xLabel1"
        Me.xLabel1.Size = New System.Drawing.Size(114, 21)
        Me.xLabel1.TabIndex = 0
        Me.xLabel1.Text = "令和　年"
        Me.xLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmtukinyu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(509, 287)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.midasi0)
        Me.Name = "frmtukinyu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "給料計算"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents datanyu0 As NorraNex.textex
    Friend WithEvents xCmdBtn2 As System.Windows.Forms.Button
    Friend WithEvents xCmdBtn1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents xLabel1 As System.Windows.Forms.Label
    Friend WithEvents datanyu1 As NorraNex.textex
    Friend WithEvents datanyu3 As NorraNex.textex
    Friend WithEvents datanyu2 As NorraNex.textex
End Class
End Namespace
