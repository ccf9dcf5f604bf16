Namespace Payslip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmkenpo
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.kamoku0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.datanyu3 = New NorraNex.textex()
        Me.datanyu0 = New NorraNex.textex()
        Me.datanyu1 = New NorraNex.textex()
        Me.datanyu2 = New NorraNex.textex()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.datanyu4 = New NorraNex.textex()
        Me.datanyu5 = New NorraNex.textex()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xCmdkenpo1 = New System.Windows.Forms.Button()
        Me.shahokoment4 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku0)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu3)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu0)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu1)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu4)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu5)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(15, 37)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(513, 111)
        Me.FlowLayoutPanel1.TabIndex = 6
        '
        'kamoku0
        '
        Me.kamoku0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku0.Location = New System.Drawing.Point(3, 0)
        Me.kamoku0.Name = "kamoku0"
        Me.kamoku0.Size = New System.Drawing.Size(136, 26)
        Me.kamoku0.TabIndex = 4
        Me.kamoku0.Text = "標準報酬額"
        Me.kamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 26)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "健康保険料"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 26)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "介護保険料"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 26)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "合計"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanyu3
        '
        Me.datanyu3.Canma = True
        Me.datanyu3.Enabled = False
        Me.datanyu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu3.hyozero = False
        Me.datanyu3.Location = New System.Drawing.Point(145, 3)
        Me.datanyu3.Name = "datanyu3"
        Me.datanyu3.shoketa = 0
        Me.datanyu3.Shosu = False
        Me.datanyu3.Size = New System.Drawing.Size(107, 19)
        Me.datanyu3.TabEnter = True
        Me.datanyu3.TabIndex = 8
        Me.datanyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu3.Value = "0"
        Me.datanyu3.zeroketa = 4
        '
        'datanyu0
        '
        Me.datanyu0.Canma = True
        Me.datanyu0.Enabled = False
        Me.datanyu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu0.hyozero = False
        Me.datanyu0.Location = New System.Drawing.Point(145, 28)
        Me.datanyu0.Name = "datanyu0"
        Me.datanyu0.shoketa = 0
        Me.datanyu0.Shosu = False
        Me.datanyu0.Size = New System.Drawing.Size(107, 19)
        Me.datanyu0.TabEnter = True
        Me.datanyu0.TabIndex = 9
        Me.datanyu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu0.Value = "0"
        Me.datanyu0.zeroketa = 4
        '
        'datanyu1
        '
        Me.datanyu1.Canma = True
        Me.datanyu1.Enabled = False
        Me.datanyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu1.hyozero = False
        Me.datanyu1.Location = New System.Drawing.Point(145, 53)
        Me.datanyu1.Name = "datanyu1"
        Me.datanyu1.shoketa = 0
        Me.datanyu1.Shosu = False
        Me.datanyu1.Size = New System.Drawing.Size(107, 19)
        Me.datanyu1.TabEnter = True
        Me.datanyu1.TabIndex = 10
        Me.datanyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu1.Value = "0"
        Me.datanyu1.zeroketa = 4
        '
        'datanyu2
        '
        Me.datanyu2.Canma = True
        Me.datanyu2.Enabled = False
        Me.datanyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu2.hyozero = False
        Me.datanyu2.Location = New System.Drawing.Point(145, 78)
        Me.datanyu2.Name = "datanyu2"
        Me.datanyu2.shoketa = 0
        Me.datanyu2.Shosu = False
        Me.datanyu2.Size = New System.Drawing.Size(107, 19)
        Me.datanyu2.TabEnter = True
        Me.datanyu2.TabIndex = 11
        Me.datanyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu2.Value = "0"
        Me.datanyu2.zeroketa = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(258, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 26)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "標準報酬額"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(258, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 26)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "厚生保険料"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(258, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 26)
        Me.Label6.TabIndex = 14
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(258, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 26)
        Me.Label7.TabIndex = 15
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanyu4
        '
        Me.datanyu4.Canma = True
        Me.datanyu4.Enabled = False
        Me.datanyu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu4.hyozero = False
        Me.datanyu4.Location = New System.Drawing.Point(400, 3)
        Me.datanyu4.Name = "datanyu4"
        Me.datanyu4.shoketa = 0
        Me.datanyu4.Shosu = False
        Me.datanyu4.Size = New System.Drawing.Size(107, 19)
        Me.datanyu4.TabEnter = True
        Me.datanyu4.TabIndex = 16
        Me.datanyu4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu4.Value = "0"
        Me.datanyu4.zeroketa = 4
        '
        'datanyu5
        '
        Me.datanyu5.Canma = True
        Me.datanyu5.Enabled = False
        Me.datanyu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu5.hyozero = False
        Me.datanyu5.Location = New System.Drawing.Point(400, 28)
        Me.datanyu5.Name = "datanyu5"
        Me.datanyu5.shoketa = 0
        Me.datanyu5.Shosu = False
        Me.datanyu5.Size = New System.Drawing.Size(107, 19)
        Me.datanyu5.TabEnter = True
        Me.datanyu5.TabIndex = 17
        Me.datanyu5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu5.Value = "0"
        Me.datanyu5.zeroketa = 4
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(18, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 25)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "健康保険"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Blue
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(273, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 25)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "厚生年金"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xCmdkenpo1
        '
        Me.xCmdkenpo1.Location = New System.Drawing.Point(387, 154)
        Me.xCmdkenpo1.Name = "xCmdkenpo1"
        Me.xCmdkenpo1.Size = New System.Drawing.Size(123, 25)
        Me.xCmdkenpo1.TabIndex = 0
        Me.xCmdkenpo1.Text = "確認終了"
        Me.xCmdkenpo1.UseVisualStyleBackColor = True
        '
        'shahokoment4
        '
        Me.shahokoment4.BackColor = System.Drawing.Color.White
        Me.shahokoment4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shahokoment4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.shahokoment4.ForeColor = System.Drawing.Color.Black
        Me.shahokoment4.Location = New System.Drawing.Point(12, 151)
        Me.shahokoment4.Name = "shahokoment4"
        Me.shahokoment4.Size = New System.Drawing.Size(369, 25)
        Me.shahokoment4.TabIndex = 10
        Me.shahokoment4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmkenpo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(535, 182)
        Me.ControlBox = False
        Me.Controls.Add(Me.xCmdkenpo1)
        Me.Controls.Add(Me.shahokoment4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmkenpo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "社会保険の内訳"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents kamoku0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents datanyu3 As NorraNex.textex
    Friend WithEvents datanyu0 As NorraNex.textex
    Friend WithEvents datanyu1 As NorraNex.textex
    Friend WithEvents datanyu2 As NorraNex.textex
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents datanyu4 As NorraNex.textex
    Friend WithEvents datanyu5 As NorraNex.textex
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents xCmdkenpo1 As System.Windows.Forms.Button
    Friend WithEvents shahokoment4 As System.Windows.Forms.Label
End Class
End Namespace
