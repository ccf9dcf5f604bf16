Partial Class frmgensenhyou
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgensenhyou))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.suutinyu1 = New NorraNex.textex()
        Me.suutinyu0 = New NorraNex.textex()
        Me.insatunamae1 = New System.Windows.Forms.Label()
        Me.insatunamae0 = New System.Windows.Forms.Label()
        Me.insatukaku3 = New System.Windows.Forms.Button()
        Me.insatukaku1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblnamae10 = New System.Windows.Forms.Label()
        Me.lblnamae9 = New System.Windows.Forms.Label()
        Me.lblnamae8 = New System.Windows.Forms.Label()
        Me.lblnamae7 = New System.Windows.Forms.Label()
        Me.lblnamae6 = New System.Windows.Forms.Label()
        Me.lblnamae5 = New System.Windows.Forms.Label()
        Me.lblnamae4 = New System.Windows.Forms.Label()
        Me.lblnamae3 = New System.Windows.Forms.Label()
        Me.lblnamae2 = New System.Windows.Forms.Label()
        Me.lblnamae1 = New System.Windows.Forms.Label()
        Me.ｌlblhyou = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.datanyu = New NorraNex.textex()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.senbtn7 = New System.Windows.Forms.Button()
        Me.senbtn6 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.senbtn5 = New System.Windows.Forms.Button()
        Me.senbtn4 = New System.Windows.Forms.Button()
        Me.senbtn3 = New System.Windows.Forms.Button()
        Me.senbtn2 = New System.Windows.Forms.Button()
        Me.senbtn1 = New System.Windows.Forms.Button()
        Me.senbtn0 = New System.Windows.Forms.Button()
        Me.CsmDocument1 = New NorraNex.CsmDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.suutinyu1)
        Me.Panel1.Controls.Add(Me.suutinyu0)
        Me.Panel1.Controls.Add(Me.insatunamae1)
        Me.Panel1.Controls.Add(Me.insatunamae0)
        Me.Panel1.Controls.Add(Me.insatukaku3)
        Me.Panel1.Controls.Add(Me.insatukaku1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(46, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 214)
        Me.Panel1.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 170)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(76, 30)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "プレビュー"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(366, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(127, 55)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "プリンタの種類"
        Me.GroupBox1.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(18, 33)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "レーザー"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(18, 15)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(81, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "インクジェット"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(407, 174)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(105, 26)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "CSV書き込み"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'suutinyu1
        '
        Me.suutinyu1.Canma = True
        Me.suutinyu1.hyozero = False
        Me.suutinyu1.Location = New System.Drawing.Point(166, 132)
        Me.suutinyu1.Name = "suutinyu1"
        Me.suutinyu1.shoketa = 0
        Me.suutinyu1.Shosu = False
        Me.suutinyu1.Size = New System.Drawing.Size(44, 19)
        Me.suutinyu1.TabEnter = True
        Me.suutinyu1.TabIndex = 1
        Me.suutinyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu1.Value = "0"
        Me.suutinyu1.zeroketa = 4
        '
        'suutinyu0
        '
        Me.suutinyu0.Canma = True
        Me.suutinyu0.hyozero = False
        Me.suutinyu0.Location = New System.Drawing.Point(166, 101)
        Me.suutinyu0.Name = "suutinyu0"
        Me.suutinyu0.shoketa = 0
        Me.suutinyu0.Shosu = False
        Me.suutinyu0.Size = New System.Drawing.Size(44, 19)
        Me.suutinyu0.TabEnter = True
        Me.suutinyu0.TabIndex = 0
        Me.suutinyu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu0.Value = "0"
        Me.suutinyu0.zeroketa = 4
        '
        'insatunamae1
        '
        Me.insatunamae1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.insatunamae1.Location = New System.Drawing.Point(216, 132)
        Me.insatunamae1.Name = "insatunamae1"
        Me.insatunamae1.Size = New System.Drawing.Size(136, 19)
        Me.insatunamae1.TabIndex = 11
        Me.insatunamae1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'insatunamae0
        '
        Me.insatunamae0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.insatunamae0.Location = New System.Drawing.Point(216, 100)
        Me.insatunamae0.Name = "insatunamae0"
        Me.insatunamae0.Size = New System.Drawing.Size(136, 20)
        Me.insatunamae0.TabIndex = 10
        Me.insatunamae0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'insatukaku3
        '
        Me.insatukaku3.Location = New System.Drawing.Point(245, 170)
        Me.insatukaku3.Name = "insatukaku3"
        Me.insatukaku3.Size = New System.Drawing.Size(107, 30)
        Me.insatukaku3.TabIndex = 4
        Me.insatukaku3.Text = "終了"
        Me.insatukaku3.UseVisualStyleBackColor = True
        '
        'insatukaku1
        '
        Me.insatukaku1.Location = New System.Drawing.Point(103, 170)
        Me.insatukaku1.Name = "insatukaku1"
        Me.insatukaku1.Size = New System.Drawing.Size(107, 30)
        Me.insatukaku1.TabIndex = 2
        Me.insatukaku1.Text = "印刷"
        Me.insatukaku1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(366, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 19)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "まで"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(366, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "から"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(25, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "社員コード"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(96, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(199, 30)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "源泉徴収票の印刷"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(25, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "社員コード"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(329, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 30)
        Me.Label2.TabIndex = 1
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(125, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "令和　　年分"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.ｌlblhyou)
        Me.Panel2.Location = New System.Drawing.Point(16, 249)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(547, 243)
        Me.Panel2.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(301, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(205, 20)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "前画面＝←　次画面＝→"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblnamae10)
        Me.Panel3.Controls.Add(Me.lblnamae9)
        Me.Panel3.Controls.Add(Me.lblnamae8)
        Me.Panel3.Controls.Add(Me.lblnamae7)
        Me.Panel3.Controls.Add(Me.lblnamae6)
        Me.Panel3.Controls.Add(Me.lblnamae5)
        Me.Panel3.Controls.Add(Me.lblnamae4)
        Me.Panel3.Controls.Add(Me.lblnamae3)
        Me.Panel3.Controls.Add(Me.lblnamae2)
        Me.Panel3.Controls.Add(Me.lblnamae1)
        Me.Panel3.Location = New System.Drawing.Point(52, 65)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(413, 165)
        Me.Panel3.TabIndex = 19
        '
        'lblnamae10
        '
        Me.lblnamae10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae10.Location = New System.Drawing.Point(238, 126)
        Me.lblnamae10.Name = "lblnamae10"
        Me.lblnamae10.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae10.TabIndex = 38
        Me.lblnamae10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae9
        '
        Me.lblnamae9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae9.Location = New System.Drawing.Point(238, 100)
        Me.lblnamae9.Name = "lblnamae9"
        Me.lblnamae9.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae9.TabIndex = 37
        Me.lblnamae9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae8
        '
        Me.lblnamae8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae8.Location = New System.Drawing.Point(238, 74)
        Me.lblnamae8.Name = "lblnamae8"
        Me.lblnamae8.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae8.TabIndex = 36
        Me.lblnamae8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae7
        '
        Me.lblnamae7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae7.Location = New System.Drawing.Point(238, 48)
        Me.lblnamae7.Name = "lblnamae7"
        Me.lblnamae7.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae7.TabIndex = 35
        Me.lblnamae7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae6
        '
        Me.lblnamae6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae6.Location = New System.Drawing.Point(238, 22)
        Me.lblnamae6.Name = "lblnamae6"
        Me.lblnamae6.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae6.TabIndex = 34
        Me.lblnamae6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae5
        '
        Me.lblnamae5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae5.Location = New System.Drawing.Point(37, 126)
        Me.lblnamae5.Name = "lblnamae5"
        Me.lblnamae5.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae5.TabIndex = 33
        Me.lblnamae5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae4
        '
        Me.lblnamae4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae4.Location = New System.Drawing.Point(37, 100)
        Me.lblnamae4.Name = "lblnamae4"
        Me.lblnamae4.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae4.TabIndex = 32
        Me.lblnamae4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae3
        '
        Me.lblnamae3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae3.Location = New System.Drawing.Point(37, 74)
        Me.lblnamae3.Name = "lblnamae3"
        Me.lblnamae3.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae3.TabIndex = 31
        Me.lblnamae3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae2
        '
        Me.lblnamae2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae2.Location = New System.Drawing.Point(37, 48)
        Me.lblnamae2.Name = "lblnamae2"
        Me.lblnamae2.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae2.TabIndex = 30
        Me.lblnamae2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae1
        '
        Me.lblnamae1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae1.Location = New System.Drawing.Point(37, 22)
        Me.lblnamae1.Name = "lblnamae1"
        Me.lblnamae1.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae1.TabIndex = 29
        Me.lblnamae1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ｌlblhyou
        '
        Me.ｌlblhyou.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ｌlblhyou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ｌlblhyou.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ｌlblhyou.Location = New System.Drawing.Point(116, 9)
        Me.ｌlblhyou.Name = "ｌlblhyou"
        Me.ｌlblhyou.Size = New System.Drawing.Size(235, 33)
        Me.ｌlblhyou.TabIndex = 4
        Me.ｌlblhyou.Text = "社員氏名一覧"
        Me.ｌlblhyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.datanyu)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(583, 365)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(218, 127)
        Me.Panel4.TabIndex = 8
        Me.Panel4.Visible = False
        '
        'datanyu
        '
        Me.datanyu.Canma = False
        Me.datanyu.hyozero = False
        Me.datanyu.Location = New System.Drawing.Point(129, 53)
        Me.datanyu.MaxLength = 4
        Me.datanyu.Name = "datanyu"
        Me.datanyu.shoketa = 0
        Me.datanyu.Shosu = False
        Me.datanyu.Size = New System.Drawing.Size(68, 19)
        Me.datanyu.TabEnter = True
        Me.datanyu.TabIndex = 17
        Me.datanyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu.Value = "0"
        Me.datanyu.zeroketa = 4
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(124, 80)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 30)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "中止"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(45, 80)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 30)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 30)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "退職月日（４桁）"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(16, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(163, 30)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "中途退職者"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.senbtn7)
        Me.Panel5.Controls.Add(Me.senbtn6)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.senbtn5)
        Me.Panel5.Controls.Add(Me.senbtn4)
        Me.Panel5.Controls.Add(Me.senbtn3)
        Me.Panel5.Controls.Add(Me.senbtn2)
        Me.Panel5.Controls.Add(Me.senbtn1)
        Me.Panel5.Controls.Add(Me.senbtn0)
        Me.Panel5.Location = New System.Drawing.Point(583, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(218, 347)
        Me.Panel5.TabIndex = 0
        '
        'senbtn7
        '
        Me.senbtn7.Location = New System.Drawing.Point(15, 308)
        Me.senbtn7.Name = "senbtn7"
        Me.senbtn7.Size = New System.Drawing.Size(181, 30)
        Me.senbtn7.TabIndex = 17
        Me.senbtn7.Text = "地方税CSV"
        Me.senbtn7.UseVisualStyleBackColor = True
        '
        'senbtn6
        '
        Me.senbtn6.Location = New System.Drawing.Point(16, 272)
        Me.senbtn6.Name = "senbtn6"
        Me.senbtn6.Size = New System.Drawing.Size(181, 30)
        Me.senbtn6.TabIndex = 16
        Me.senbtn6.Text = "国税CSV"
        Me.senbtn6.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(182, 30)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "源泉徴収票の種類"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'senbtn5
        '
        Me.senbtn5.Location = New System.Drawing.Point(15, 236)
        Me.senbtn5.Name = "senbtn5"
        Me.senbtn5.Size = New System.Drawing.Size(181, 30)
        Me.senbtn5.TabIndex = 14
        Me.senbtn5.Text = "市区町村（普通徴収）用の徴収票"
        Me.senbtn5.UseVisualStyleBackColor = True
        '
        'senbtn4
        '
        Me.senbtn4.Location = New System.Drawing.Point(15, 200)
        Me.senbtn4.Name = "senbtn4"
        Me.senbtn4.Size = New System.Drawing.Size(181, 30)
        Me.senbtn4.TabIndex = 13
        Me.senbtn4.Text = "市区町村提出用の源泉徴収票"
        Me.senbtn4.UseVisualStyleBackColor = True
        '
        'senbtn3
        '
        Me.senbtn3.Location = New System.Drawing.Point(15, 164)
        Me.senbtn3.Name = "senbtn3"
        Me.senbtn3.Size = New System.Drawing.Size(181, 30)
        Me.senbtn3.TabIndex = 12
        Me.senbtn3.Text = "受給者・税務署用の源泉徴収票"
        Me.senbtn3.UseVisualStyleBackColor = True
        '
        'senbtn2
        '
        Me.senbtn2.Location = New System.Drawing.Point(15, 126)
        Me.senbtn2.Name = "senbtn2"
        Me.senbtn2.Size = New System.Drawing.Size(181, 30)
        Me.senbtn2.TabIndex = 11
        Me.senbtn2.Text = "中途退職者の源泉徴収票"
        Me.senbtn2.UseVisualStyleBackColor = True
        '
        'senbtn1
        '
        Me.senbtn1.Location = New System.Drawing.Point(15, 90)
        Me.senbtn1.Name = "senbtn1"
        Me.senbtn1.Size = New System.Drawing.Size(181, 30)
        Me.senbtn1.TabIndex = 10
        Me.senbtn1.Text = "税務署提出用の源泉徴収票"
        Me.senbtn1.UseVisualStyleBackColor = True
        '
        'senbtn0
        '
        Me.senbtn0.Location = New System.Drawing.Point(15, 54)
        Me.senbtn0.Name = "senbtn0"
        Me.senbtn0.Size = New System.Drawing.Size(181, 30)
        Me.senbtn0.TabIndex = 9
        Me.senbtn0.Text = "受給者交付用の源泉徴収票"
        Me.senbtn0.UseVisualStyleBackColor = True
        '
        'CsmDocument1
        '
        Me.CsmDocument1.DocumentName = "印刷"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(311, 502)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 14)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Label11"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmgensenhyou
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(817, 521)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmgensenhyou"
        Me.Text = "源泉票の印刷"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
