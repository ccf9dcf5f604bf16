<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmshomidasi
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
        Me.datanyu3 = New NorraNex.textex()
        Me.datanyu2 = New NorraNex.textex()
        Me.datanyu1 = New NorraNex.textex()
        Me.xCmdBtn2 = New System.Windows.Forms.Button()
        Me.xCmdBtn1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.meisentaku = New NorraNex.textex()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.shomei = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xLabel1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'datanyu3
        '
        Me.datanyu3.Canma = True
        Me.datanyu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datanyu3.hyozero = False
        Me.datanyu3.Location = New System.Drawing.Point(325, 73)
        Me.datanyu3.Name = "datanyu3"
        Me.datanyu3.shoketa = 0
        Me.datanyu3.Shosu = False
        Me.datanyu3.Size = New System.Drawing.Size(43, 19)
        Me.datanyu3.TabEnter = True
        Me.datanyu3.TabIndex = 2
        Me.datanyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu3.Value = "0"
        Me.datanyu3.zeroketa = 4
        '
        'datanyu2
        '
        Me.datanyu2.Canma = True
        Me.datanyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datanyu2.hyozero = False
        Me.datanyu2.Location = New System.Drawing.Point(237, 73)
        Me.datanyu2.Name = "datanyu2"
        Me.datanyu2.shoketa = 0
        Me.datanyu2.Shosu = False
        Me.datanyu2.Size = New System.Drawing.Size(43, 19)
        Me.datanyu2.TabEnter = True
        Me.datanyu2.TabIndex = 1
        Me.datanyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu2.Value = "0"
        Me.datanyu2.zeroketa = 4
        '
        'datanyu1
        '
        Me.datanyu1.Canma = True
        Me.datanyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datanyu1.hyozero = False
        Me.datanyu1.Location = New System.Drawing.Point(143, 73)
        Me.datanyu1.Name = "datanyu1"
        Me.datanyu1.shoketa = 0
        Me.datanyu1.Shosu = False
        Me.datanyu1.Size = New System.Drawing.Size(43, 19)
        Me.datanyu1.TabEnter = True
        Me.datanyu1.TabIndex = 0
        Me.datanyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu1.Value = "0"
        Me.datanyu1.zeroketa = 4
        '
        'xCmdBtn2
        '
        Me.xCmdBtn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xCmdBtn2.Location = New System.Drawing.Point(294, 221)
        Me.xCmdBtn2.Name = "xCmdBtn2"
        Me.xCmdBtn2.Size = New System.Drawing.Size(119, 28)
        Me.xCmdBtn2.TabIndex = 5
        Me.xCmdBtn2.Text = "終了"
        Me.xCmdBtn2.UseVisualStyleBackColor = False
        '
        'xCmdBtn1
        '
        Me.xCmdBtn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.xCmdBtn1.Location = New System.Drawing.Point(67, 221)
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
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.Red
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(228, 19)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(186, 40)
        Me.midasi0.TabIndex = 7
        Me.midasi0.Text = "賞与計算"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Label3.Text = "支給日：令和"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.shomei)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.datanyu3)
        Me.Panel1.Controls.Add(Me.datanyu2)
        Me.Panel1.Controls.Add(Me.datanyu1)
        Me.Panel1.Controls.Add(Me.xCmdBtn2)
        Me.Panel1.Controls.Add(Me.xCmdBtn1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(90, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(446, 268)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.meisentaku)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(146, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(201, 181)
        Me.Panel2.TabIndex = 10
        '
        'meisentaku
        '
        Me.meisentaku.Canma = True
        Me.meisentaku.hyozero = False
        Me.meisentaku.Location = New System.Drawing.Point(90, 149)
        Me.meisentaku.Name = "meisentaku"
        Me.meisentaku.shoketa = 0
        Me.meisentaku.Shosu = False
        Me.meisentaku.Size = New System.Drawing.Size(35, 19)
        Me.meisentaku.TabEnter = True
        Me.meisentaku.TabIndex = 0
        Me.meisentaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.meisentaku.Value = "0"
        Me.meisentaku.zeroketa = 4
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 27)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "選択＝"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(155, 27)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "４．特別賞与"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(155, 27)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "３．決算賞与"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 27)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "２．冬期賞与"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 27)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "１．夏期賞与"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 27)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "賞与名称の選択"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shomei
        '
        Me.shomei.BackColor = System.Drawing.Color.White
        Me.shomei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shomei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.shomei.Location = New System.Drawing.Point(146, 19)
        Me.shomei.Name = "shomei"
        Me.shomei.Size = New System.Drawing.Size(201, 27)
        Me.shomei.TabIndex = 7
        Me.shomei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 27)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "賞与名称"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xLabel1
        '
        Me.xLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xLabel1.Location = New System.Drawing.Point(90, 44)
        Me.xLabel1.Name = "xLabel1"
        Me.xLabel1.Size = New System.Drawing.Size(114, 27)
        Me.xLabel1.TabIndex = 9
        Me.xLabel1.Text = "令和　　年"
        Me.xLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmshomidasi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 404)
        Me.Controls.Add(Me.xLabel1)
        Me.Controls.Add(Me.midasi0)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmshomidasi"
        Me.Text = "賞与名称選択"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents datanyu3 As NorraNex.textex
    Friend WithEvents datanyu2 As NorraNex.textex
    Friend WithEvents datanyu1 As NorraNex.textex
    Friend WithEvents xCmdBtn2 As System.Windows.Forms.Button
    Friend WithEvents xCmdBtn1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents meisentaku As NorraNex.textex
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents shomei As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents xLabel1 As System.Windows.Forms.Label
End Class
