<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmkamoku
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblshokamoku = New System.Windows.Forms.Label()
        Me.lblkyukamoku = New System.Windows.Forms.Label()
        Me.datanyu2 = New NorraNex.Textex()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.datanyu1 = New NorraNex.Textex()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.kamocodenyu = New NorraNex.Textex()
        Me.pickamohen = New System.Windows.Forms.Panel()
        Me.kamomeinyu = New NorraNex.Textmoji()
        Me.xcmdkamohen2 = New System.Windows.Forms.Button()
        Me.xcmdkamohen1 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblkamoku15 = New System.Windows.Forms.Label()
        Me.lblkamoku14 = New System.Windows.Forms.Label()
        Me.lblkamoku13 = New System.Windows.Forms.Label()
        Me.lblkamoku12 = New System.Windows.Forms.Label()
        Me.lblkamoku11 = New System.Windows.Forms.Label()
        Me.pickamoku = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblkamoku10 = New System.Windows.Forms.Label()
        Me.lblkamoku9 = New System.Windows.Forms.Label()
        Me.lblkamoku8 = New System.Windows.Forms.Label()
        Me.lblkamoku7 = New System.Windows.Forms.Label()
        Me.lblkamoku6 = New System.Windows.Forms.Label()
        Me.lblkamoku5 = New System.Windows.Forms.Label()
        Me.lblkamoku4 = New System.Windows.Forms.Label()
        Me.lblkamoku3 = New System.Windows.Forms.Label()
        Me.lblkamoku2 = New System.Windows.Forms.Label()
        Me.lblkamoku1 = New System.Windows.Forms.Label()
        Me.pickamohen.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pickamoku.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(110, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(172, 26)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "勘定科目の選択"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblshokamoku
        '
        Me.lblshokamoku.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblshokamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblshokamoku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblshokamoku.Location = New System.Drawing.Point(244, 74)
        Me.lblshokamoku.Name = "lblshokamoku"
        Me.lblshokamoku.Size = New System.Drawing.Size(85, 21)
        Me.lblshokamoku.TabIndex = 82
        Me.lblshokamoku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblkyukamoku
        '
        Me.lblkyukamoku.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkyukamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkyukamoku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkyukamoku.Location = New System.Drawing.Point(244, 45)
        Me.lblkyukamoku.Name = "lblkyukamoku"
        Me.lblkyukamoku.Size = New System.Drawing.Size(85, 21)
        Me.lblkyukamoku.TabIndex = 81
        Me.lblkyukamoku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanyu2
        '
        Me.datanyu2.Canma = True
        Me.datanyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu2.Hyozero = False
        Me.datanyu2.Location = New System.Drawing.Point(154, 73)
        Me.datanyu2.Name = "datanyu2"
        Me.datanyu2.Shoketa = 0
        Me.datanyu2.Shosu = False
        Me.datanyu2.Size = New System.Drawing.Size(62, 19)
        Me.datanyu2.TabEnter = True
        Me.datanyu2.TabIndex = 80
        Me.datanyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu2.Value = "0"
        Me.datanyu2.Zeroketa = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(254, 118)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(51, 22)
        Me.Button2.TabIndex = 86
        Me.Button2.Text = "いいえ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(165, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(51, 22)
        Me.Button1.TabIndex = 85
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 26)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "よろしいですか"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanyu1
        '
        Me.datanyu1.Canma = True
        Me.datanyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu1.Hyozero = False
        Me.datanyu1.Location = New System.Drawing.Point(154, 45)
        Me.datanyu1.Name = "datanyu1"
        Me.datanyu1.Shoketa = 0
        Me.datanyu1.Shosu = False
        Me.datanyu1.Size = New System.Drawing.Size(62, 19)
        Me.datanyu1.TabEnter = True
        Me.datanyu1.TabIndex = 0
        Me.datanyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu1.Value = "0"
        Me.datanyu1.Zeroketa = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 26)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "賞与科目"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 45)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 26)
        Me.Label23.TabIndex = 77
        Me.Label23.Text = "給料科目"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamocodenyu
        '
        Me.kamocodenyu.Canma = True
        Me.kamocodenyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.kamocodenyu.Hyozero = False
        Me.kamocodenyu.Location = New System.Drawing.Point(161, 46)
        Me.kamocodenyu.Name = "kamocodenyu"
        Me.kamocodenyu.Shoketa = 0
        Me.kamocodenyu.Shosu = False
        Me.kamocodenyu.Size = New System.Drawing.Size(71, 19)
        Me.kamocodenyu.TabEnter = True
        Me.kamocodenyu.TabIndex = 57
        Me.kamocodenyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kamocodenyu.Value = "0"
        Me.kamocodenyu.Zeroketa = 0
        '
        'pickamohen
        '
        Me.pickamohen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pickamohen.Controls.Add(Me.kamocodenyu)
        Me.pickamohen.Controls.Add(Me.kamomeinyu)
        Me.pickamohen.Controls.Add(Me.xcmdkamohen2)
        Me.pickamohen.Controls.Add(Me.xcmdkamohen1)
        Me.pickamohen.Controls.Add(Me.Label49)
        Me.pickamohen.Controls.Add(Me.Label48)
        Me.pickamohen.Controls.Add(Me.Label47)
        Me.pickamohen.Controls.Add(Me.Label46)
        Me.pickamohen.Location = New System.Drawing.Point(482, 49)
        Me.pickamohen.Name = "pickamohen"
        Me.pickamohen.Size = New System.Drawing.Size(297, 142)
        Me.pickamohen.TabIndex = 89
        Me.pickamohen.Visible = False
        '
        'kamomeinyu
        '
        Me.kamomeinyu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.kamomeinyu.Location = New System.Drawing.Point(159, 72)
        Me.kamomeinyu.Name = "kamomeinyu"
        Me.kamomeinyu.Size = New System.Drawing.Size(114, 19)
        Me.kamomeinyu.TabEnter = True
        Me.kamomeinyu.TabIndex = 58
        '
        'xcmdkamohen2
        '
        Me.xcmdkamohen2.Location = New System.Drawing.Point(225, 106)
        Me.xcmdkamohen2.Name = "xcmdkamohen2"
        Me.xcmdkamohen2.Size = New System.Drawing.Size(51, 22)
        Me.xcmdkamohen2.TabIndex = 60
        Me.xcmdkamohen2.Text = "いいえ"
        Me.xcmdkamohen2.UseVisualStyleBackColor = True
        '
        'xcmdkamohen1
        '
        Me.xcmdkamohen1.Location = New System.Drawing.Point(161, 106)
        Me.xcmdkamohen1.Name = "xcmdkamohen1"
        Me.xcmdkamohen1.Size = New System.Drawing.Size(51, 22)
        Me.xcmdkamohen1.TabIndex = 59
        Me.xcmdkamohen1.Text = "はい"
        Me.xcmdkamohen1.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.White
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(18, 106)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(128, 26)
        Me.Label49.TabIndex = 29
        Me.Label49.Text = "よろしいですか"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(18, 44)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(128, 26)
        Me.Label48.TabIndex = 28
        Me.Label48.Text = "科目コード"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(18, 68)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(128, 26)
        Me.Label47.TabIndex = 27
        Me.Label47.Text = "勘定科目名"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(36, 13)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(172, 26)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = "勘定科目の変更"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblshokamoku)
        Me.Panel1.Controls.Add(Me.lblkyukamoku)
        Me.Panel1.Controls.Add(Me.datanyu2)
        Me.Panel1.Controls.Add(Me.datanyu1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Location = New System.Drawing.Point(23, 251)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 155)
        Me.Panel1.TabIndex = 90
        '
        'lblkamoku15
        '
        Me.lblkamoku15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku15.Location = New System.Drawing.Point(280, 111)
        Me.lblkamoku15.Name = "lblkamoku15"
        Me.lblkamoku15.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku15.TabIndex = 42
        Me.lblkamoku15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku14
        '
        Me.lblkamoku14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku14.Location = New System.Drawing.Point(280, 87)
        Me.lblkamoku14.Name = "lblkamoku14"
        Me.lblkamoku14.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku14.TabIndex = 41
        Me.lblkamoku14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku13
        '
        Me.lblkamoku13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku13.Location = New System.Drawing.Point(280, 61)
        Me.lblkamoku13.Name = "lblkamoku13"
        Me.lblkamoku13.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku13.TabIndex = 40
        Me.lblkamoku13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku12
        '
        Me.lblkamoku12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku12.Location = New System.Drawing.Point(280, 35)
        Me.lblkamoku12.Name = "lblkamoku12"
        Me.lblkamoku12.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku12.TabIndex = 39
        Me.lblkamoku12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku11
        '
        Me.lblkamoku11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku11.Location = New System.Drawing.Point(280, 9)
        Me.lblkamoku11.Name = "lblkamoku11"
        Me.lblkamoku11.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku11.TabIndex = 38
        Me.lblkamoku11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pickamoku
        '
        Me.pickamoku.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pickamoku.Controls.Add(Me.Label66)
        Me.pickamoku.Controls.Add(Me.Label50)
        Me.pickamoku.Controls.Add(Me.Panel4)
        Me.pickamoku.Location = New System.Drawing.Point(23, 17)
        Me.pickamoku.Name = "pickamoku"
        Me.pickamoku.Size = New System.Drawing.Size(432, 228)
        Me.pickamoku.TabIndex = 88
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(3, 186)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(425, 26)
        Me.Label66.TabIndex = 29
        Me.Label66.Text = "科目登録=F1　前項目=←　次項目=→"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(122, 4)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(155, 30)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "勘定科目"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.Controls.Add(Me.lblkamoku15)
        Me.Panel4.Controls.Add(Me.lblkamoku14)
        Me.Panel4.Controls.Add(Me.lblkamoku13)
        Me.Panel4.Controls.Add(Me.lblkamoku12)
        Me.Panel4.Controls.Add(Me.lblkamoku11)
        Me.Panel4.Controls.Add(Me.lblkamoku10)
        Me.Panel4.Controls.Add(Me.lblkamoku9)
        Me.Panel4.Controls.Add(Me.lblkamoku8)
        Me.Panel4.Controls.Add(Me.lblkamoku7)
        Me.Panel4.Controls.Add(Me.lblkamoku6)
        Me.Panel4.Controls.Add(Me.lblkamoku5)
        Me.Panel4.Controls.Add(Me.lblkamoku4)
        Me.Panel4.Controls.Add(Me.lblkamoku3)
        Me.Panel4.Controls.Add(Me.lblkamoku2)
        Me.Panel4.Controls.Add(Me.lblkamoku1)
        Me.Panel4.Location = New System.Drawing.Point(3, 37)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(425, 146)
        Me.Panel4.TabIndex = 8
        '
        'lblkamoku10
        '
        Me.lblkamoku10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku10.Location = New System.Drawing.Point(146, 111)
        Me.lblkamoku10.Name = "lblkamoku10"
        Me.lblkamoku10.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku10.TabIndex = 37
        Me.lblkamoku10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku9
        '
        Me.lblkamoku9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku9.Location = New System.Drawing.Point(146, 87)
        Me.lblkamoku9.Name = "lblkamoku9"
        Me.lblkamoku9.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku9.TabIndex = 36
        Me.lblkamoku9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku8
        '
        Me.lblkamoku8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku8.Location = New System.Drawing.Point(146, 61)
        Me.lblkamoku8.Name = "lblkamoku8"
        Me.lblkamoku8.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku8.TabIndex = 35
        Me.lblkamoku8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku7
        '
        Me.lblkamoku7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku7.Location = New System.Drawing.Point(146, 35)
        Me.lblkamoku7.Name = "lblkamoku7"
        Me.lblkamoku7.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku7.TabIndex = 34
        Me.lblkamoku7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku6
        '
        Me.lblkamoku6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku6.Location = New System.Drawing.Point(146, 9)
        Me.lblkamoku6.Name = "lblkamoku6"
        Me.lblkamoku6.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku6.TabIndex = 33
        Me.lblkamoku6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku5
        '
        Me.lblkamoku5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku5.Location = New System.Drawing.Point(12, 111)
        Me.lblkamoku5.Name = "lblkamoku5"
        Me.lblkamoku5.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku5.TabIndex = 32
        Me.lblkamoku5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku4
        '
        Me.lblkamoku4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku4.Location = New System.Drawing.Point(12, 87)
        Me.lblkamoku4.Name = "lblkamoku4"
        Me.lblkamoku4.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku4.TabIndex = 31
        Me.lblkamoku4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku3
        '
        Me.lblkamoku3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku3.Location = New System.Drawing.Point(12, 61)
        Me.lblkamoku3.Name = "lblkamoku3"
        Me.lblkamoku3.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku3.TabIndex = 30
        Me.lblkamoku3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku2
        '
        Me.lblkamoku2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku2.Location = New System.Drawing.Point(12, 35)
        Me.lblkamoku2.Name = "lblkamoku2"
        Me.lblkamoku2.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku2.TabIndex = 29
        Me.lblkamoku2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku1
        '
        Me.lblkamoku1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku1.Location = New System.Drawing.Point(12, 9)
        Me.lblkamoku1.Name = "lblkamoku1"
        Me.lblkamoku1.Size = New System.Drawing.Size(128, 26)
        Me.lblkamoku1.TabIndex = 28
        Me.lblkamoku1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frmkamoku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 419)
        Me.Controls.Add(Me.pickamohen)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pickamoku)
        Me.Name = "frmkamoku"
        Me.Text = "科目の選択"
        Me.pickamohen.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pickamoku.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
