Partial Class frmnentyou
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblkaiha10 = New System.Windows.Forms.Label()
        Me.lblkaiha8 = New System.Windows.Forms.Label()
        Me.lblkaiha9 = New System.Windows.Forms.Label()
        Me.lblkaiha7 = New System.Windows.Forms.Label()
        Me.lblkaiha6 = New System.Windows.Forms.Label()
        Me.lblkaiha5 = New System.Windows.Forms.Label()
        Me.lblkaiha4 = New System.Windows.Forms.Label()
        Me.lblkaiha3 = New System.Windows.Forms.Label()
        Me.lblkaiha2 = New System.Windows.Forms.Label()
        Me.lblkaiha1 = New System.Windows.Forms.Label()
        Me.lblkaihyou = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Textex38 = New NorraNex.textex()
        Me.Textex37 = New NorraNex.textex()
        Me.Textex36 = New NorraNex.textex()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.suuzei8 = New NorraNex.textex()
        Me.suuzei7 = New NorraNex.textex()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Textex35 = New NorraNex.textex()
        Me.Textex34 = New NorraNex.textex()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Textex32 = New NorraNex.textex()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Textex31 = New NorraNex.textex()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Textex30 = New NorraNex.textex()
        Me.Textex29 = New NorraNex.textex()
        Me.Textex28 = New NorraNex.textex()
        Me.Textex27 = New NorraNex.textex()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Textex26 = New NorraNex.textex()
        Me.Textex25 = New NorraNex.textex()
        Me.Textex24 = New NorraNex.textex()
        Me.Textex23 = New NorraNex.textex()
        Me.Textex22 = New NorraNex.textex()
        Me.Textex21 = New NorraNex.textex()
        Me.Textex20 = New NorraNex.textex()
        Me.Textex19 = New NorraNex.textex()
        Me.Textex18 = New NorraNex.textex()
        Me.Textex17 = New NorraNex.textex()
        Me.Textex16 = New NorraNex.textex()
        Me.Textex15 = New NorraNex.textex()
        Me.Textex14 = New NorraNex.textex()
        Me.Textex13 = New NorraNex.textex()
        Me.Textex12 = New NorraNex.textex()
        Me.Textex11 = New NorraNex.textex()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Textex10 = New NorraNex.textex()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Textex8 = New NorraNex.textex()
        Me.Textex6 = New NorraNex.textex()
        Me.Textex7 = New NorraNex.textex()
        Me.Textex5 = New NorraNex.textex()
        Me.Textex4 = New NorraNex.textex()
        Me.Textex3 = New NorraNex.textex()
        Me.Textex2 = New NorraNex.textex()
        Me.Textex1 = New NorraNex.textex()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Textex9 = New NorraNex.textex()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Textex33 = New NorraNex.textex()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.suukin14 = New NorraNex.textex()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.suukin13 = New NorraNex.textex()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.suuzei9 = New NorraNex.textex()
        Me.kakunin3 = New System.Windows.Forms.Button()
        Me.kakunin2 = New System.Windows.Forms.Button()
        Me.kakunin1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.suuzei6 = New NorraNex.textex()
        Me.suuzei5 = New NorraNex.textex()
        Me.suuzei4 = New NorraNex.textex()
        Me.suuzei3 = New NorraNex.textex()
        Me.suukin12 = New NorraNex.textex()
        Me.suukin11 = New NorraNex.textex()
        Me.suukin10 = New NorraNex.textex()
        Me.suukin9 = New NorraNex.textex()
        Me.suukin8 = New NorraNex.textex()
        Me.suukin7 = New NorraNex.textex()
        Me.suukin6 = New NorraNex.textex()
        Me.suukin5 = New NorraNex.textex()
        Me.suukin4 = New NorraNex.textex()
        Me.suukin3 = New NorraNex.textex()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.suuzei2 = New NorraNex.textex()
        Me.suukin2 = New NorraNex.textex()
        Me.suuzei1 = New NorraNex.textex()
        Me.suukin1 = New NorraNex.textex()
        Me.suuzei0 = New NorraNex.textex()
        Me.suukin0 = New NorraNex.textex()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.suukin15 = New NorraNex.textex()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(26, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(666, 86)
        Me.Panel1.TabIndex = 0
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(3, 10)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(137, 25)
        Me.Label63.TabIndex = 4
        Me.Label63.Text = "label63"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(467, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(142, 30)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "氏名選択画面に戻る"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(182, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(257, 31)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "氏名"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(33, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 31)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "社員コード"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(162, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "令和　年　年末調整"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblkaiha10)
        Me.Panel4.Controls.Add(Me.lblkaiha8)
        Me.Panel4.Controls.Add(Me.lblkaiha9)
        Me.Panel4.Controls.Add(Me.lblkaiha7)
        Me.Panel4.Controls.Add(Me.lblkaiha6)
        Me.Panel4.Controls.Add(Me.lblkaiha5)
        Me.Panel4.Controls.Add(Me.lblkaiha4)
        Me.Panel4.Controls.Add(Me.lblkaiha3)
        Me.Panel4.Controls.Add(Me.lblkaiha2)
        Me.Panel4.Controls.Add(Me.lblkaiha1)
        Me.Panel4.Controls.Add(Me.lblkaihyou)
        Me.Panel4.Location = New System.Drawing.Point(456, 95)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(388, 289)
        Me.Panel4.TabIndex = 0
        Me.Panel4.Visible = False
        '
        'lblkaiha10
        '
        Me.lblkaiha10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha10.Location = New System.Drawing.Point(6, 245)
        Me.lblkaiha10.Name = "lblkaiha10"
        Me.lblkaiha10.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha10.TabIndex = 19
        Me.lblkaiha10.Text = " "
        Me.lblkaiha10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha8
        '
        Me.lblkaiha8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha8.Location = New System.Drawing.Point(6, 186)
        Me.lblkaiha8.Name = "lblkaiha8"
        Me.lblkaiha8.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha8.TabIndex = 18
        Me.lblkaiha8.Text = " "
        Me.lblkaiha8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha9
        '
        Me.lblkaiha9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha9.Location = New System.Drawing.Point(6, 217)
        Me.lblkaiha9.Name = "lblkaiha9"
        Me.lblkaiha9.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha9.TabIndex = 17
        Me.lblkaiha9.Text = " "
        Me.lblkaiha9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha7
        '
        Me.lblkaiha7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha7.Location = New System.Drawing.Point(6, 162)
        Me.lblkaiha7.Name = "lblkaiha7"
        Me.lblkaiha7.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha7.TabIndex = 16
        Me.lblkaiha7.Text = " "
        Me.lblkaiha7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha6
        '
        Me.lblkaiha6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha6.Location = New System.Drawing.Point(6, 138)
        Me.lblkaiha6.Name = "lblkaiha6"
        Me.lblkaiha6.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha6.TabIndex = 15
        Me.lblkaiha6.Text = " "
        Me.lblkaiha6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha5
        '
        Me.lblkaiha5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha5.Location = New System.Drawing.Point(6, 114)
        Me.lblkaiha5.Name = "lblkaiha5"
        Me.lblkaiha5.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha5.TabIndex = 14
        Me.lblkaiha5.Text = " "
        Me.lblkaiha5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha4
        '
        Me.lblkaiha4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha4.Location = New System.Drawing.Point(6, 90)
        Me.lblkaiha4.Name = "lblkaiha4"
        Me.lblkaiha4.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha4.TabIndex = 13
        Me.lblkaiha4.Text = " "
        Me.lblkaiha4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha3
        '
        Me.lblkaiha3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha3.Location = New System.Drawing.Point(6, 66)
        Me.lblkaiha3.Name = "lblkaiha3"
        Me.lblkaiha3.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha3.TabIndex = 12
        Me.lblkaiha3.Text = " "
        Me.lblkaiha3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha2
        '
        Me.lblkaiha2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblkaiha2.Location = New System.Drawing.Point(6, 42)
        Me.lblkaiha2.Name = "lblkaiha2"
        Me.lblkaiha2.Size = New System.Drawing.Size(377, 24)
        Me.lblkaiha2.TabIndex = 11
        Me.lblkaiha2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkaiha1
        '
        Me.lblkaiha1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkaiha1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblkaiha1.Location = New System.Drawing.Point(143, 10)
        Me.lblkaiha1.Name = "lblkaiha1"
        Me.lblkaiha1.Size = New System.Drawing.Size(183, 24)
        Me.lblkaiha1.TabIndex = 10
        Me.lblkaiha1.Text = "配偶者控除"
        Me.lblkaiha1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblkaihyou
        '
        Me.lblkaihyou.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkaihyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblkaihyou.Location = New System.Drawing.Point(3, 13)
        Me.lblkaihyou.Name = "lblkaihyou"
        Me.lblkaihyou.Size = New System.Drawing.Size(124, 24)
        Me.lblkaihyou.TabIndex = 9
        Me.lblkaihyou.Text = "解説"
        Me.lblkaihyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Textex35)
        Me.Panel2.Controls.Add(Me.Textex34)
        Me.Panel2.Controls.Add(Me.Label68)
        Me.Panel2.Controls.Add(Me.Label67)
        Me.Panel2.Controls.Add(Me.Textex32)
        Me.Panel2.Controls.Add(Me.Label66)
        Me.Panel2.Controls.Add(Me.Textex31)
        Me.Panel2.Controls.Add(Me.Label65)
        Me.Panel2.Controls.Add(Me.Label64)
        Me.Panel2.Controls.Add(Me.Label61)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.Textex30)
        Me.Panel2.Controls.Add(Me.Textex29)
        Me.Panel2.Controls.Add(Me.Textex28)
        Me.Panel2.Controls.Add(Me.Textex27)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.Textex26)
        Me.Panel2.Controls.Add(Me.Textex25)
        Me.Panel2.Controls.Add(Me.Textex24)
        Me.Panel2.Controls.Add(Me.Textex23)
        Me.Panel2.Controls.Add(Me.Textex22)
        Me.Panel2.Controls.Add(Me.Textex21)
        Me.Panel2.Controls.Add(Me.Textex20)
        Me.Panel2.Controls.Add(Me.Textex19)
        Me.Panel2.Controls.Add(Me.Textex18)
        Me.Panel2.Controls.Add(Me.Textex17)
        Me.Panel2.Controls.Add(Me.Textex16)
        Me.Panel2.Controls.Add(Me.Textex15)
        Me.Panel2.Controls.Add(Me.Textex14)
        Me.Panel2.Controls.Add(Me.Textex13)
        Me.Panel2.Controls.Add(Me.Textex12)
        Me.Panel2.Controls.Add(Me.Textex11)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Textex10)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Textex8)
        Me.Panel2.Controls.Add(Me.Textex6)
        Me.Panel2.Controls.Add(Me.Textex7)
        Me.Panel2.Controls.Add(Me.Textex5)
        Me.Panel2.Controls.Add(Me.Textex4)
        Me.Panel2.Controls.Add(Me.Textex3)
        Me.Panel2.Controls.Add(Me.Textex2)
        Me.Panel2.Controls.Add(Me.Textex1)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Textex9)
        Me.Panel2.Controls.Add(Me.Label70)
        Me.Panel2.Controls.Add(Me.Textex33)
        Me.Panel2.Location = New System.Drawing.Point(25, 104)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(404, 460)
        Me.Panel2.TabIndex = 3
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Textex38)
        Me.Panel7.Controls.Add(Me.Textex37)
        Me.Panel7.Controls.Add(Me.Textex36)
        Me.Panel7.Controls.Add(Me.Label75)
        Me.Panel7.Controls.Add(Me.Label74)
        Me.Panel7.Controls.Add(Me.Label69)
        Me.Panel7.Controls.Add(Me.Label39)
        Me.Panel7.Location = New System.Drawing.Point(113, 313)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(275, 140)
        Me.Panel7.TabIndex = 8
        Me.Panel7.Visible = False
        '
        'Textex38
        '
        Me.Textex38.Canma = True
        Me.Textex38.Enabled = False
        Me.Textex38.hyozero = False
        Me.Textex38.Location = New System.Drawing.Point(156, 105)
        Me.Textex38.Name = "Textex38"
        Me.Textex38.shoketa = 0
        Me.Textex38.Shosu = False
        Me.Textex38.Size = New System.Drawing.Size(114, 18)
        Me.Textex38.TabEnter = True
        Me.Textex38.TabIndex = 50
        Me.Textex38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex38.Value = "0"
        Me.Textex38.zeroketa = 4
        '
        'Textex37
        '
        Me.Textex37.Canma = True
        Me.Textex37.Enabled = False
        Me.Textex37.hyozero = False
        Me.Textex37.Location = New System.Drawing.Point(156, 74)
        Me.Textex37.Name = "Textex37"
        Me.Textex37.shoketa = 0
        Me.Textex37.Shosu = False
        Me.Textex37.Size = New System.Drawing.Size(114, 18)
        Me.Textex37.TabEnter = True
        Me.Textex37.TabIndex = 49
        Me.Textex37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex37.Value = "0"
        Me.Textex37.zeroketa = 4
        '
        'Textex36
        '
        Me.Textex36.Canma = True
        Me.Textex36.hyozero = False
        Me.Textex36.Location = New System.Drawing.Point(156, 41)
        Me.Textex36.Name = "Textex36"
        Me.Textex36.shoketa = 0
        Me.Textex36.Shosu = False
        Me.Textex36.Size = New System.Drawing.Size(114, 19)
        Me.Textex36.TabEnter = False
        Me.Textex36.TabIndex = 17
        Me.Textex36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex36.Value = "0"
        Me.Textex36.zeroketa = 4
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Location = New System.Drawing.Point(7, 103)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(148, 24)
        Me.Label75.TabIndex = 15
        Me.Label75.Text = "控除外額㉔-4"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(7, 70)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(148, 24)
        Me.Label74.TabIndex = 14
        Me.Label74.Text = "年調所得税額㉔-3"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Location = New System.Drawing.Point(7, 38)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(148, 24)
        Me.Label69.TabIndex = 13
        Me.Label69.Text = "年調減税額㉔-2"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(3, 4)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(94, 24)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "年調減税"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Fuchsia
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.suuzei8)
        Me.Panel6.Controls.Add(Me.suuzei7)
        Me.Panel6.Controls.Add(Me.Label37)
        Me.Panel6.Controls.Add(Me.Label38)
        Me.Panel6.Location = New System.Drawing.Point(113, 169)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(275, 130)
        Me.Panel6.TabIndex = 7
        Me.Panel6.Visible = False
        '
        'suuzei8
        '
        Me.suuzei8.Canma = True
        Me.suuzei8.hyozero = False
        Me.suuzei8.Location = New System.Drawing.Point(109, 93)
        Me.suuzei8.Name = "suuzei8"
        Me.suuzei8.shoketa = 0
        Me.suuzei8.Shosu = False
        Me.suuzei8.Size = New System.Drawing.Size(114, 19)
        Me.suuzei8.TabEnter = False
        Me.suuzei8.TabIndex = 17
        Me.suuzei8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei8.Value = "0"
        Me.suuzei8.zeroketa = 4
        '
        'suuzei7
        '
        Me.suuzei7.Canma = True
        Me.suuzei7.hyozero = False
        Me.suuzei7.Location = New System.Drawing.Point(109, 44)
        Me.suuzei7.Name = "suuzei7"
        Me.suuzei7.shoketa = 0
        Me.suuzei7.Shosu = False
        Me.suuzei7.Size = New System.Drawing.Size(114, 19)
        Me.suuzei7.TabEnter = True
        Me.suuzei7.TabIndex = 16
        Me.suuzei7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei7.Value = "0"
        Me.suuzei7.zeroketa = 4
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(3, 66)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(220, 24)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "申告のうち国民年金保険料"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(3, 14)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(220, 24)
        Me.Label38.TabIndex = 12
        Me.Label38.Text = "給与のうち小規模企業共済"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex35
        '
        Me.Textex35.Canma = True
        Me.Textex35.hyozero = False
        Me.Textex35.Location = New System.Drawing.Point(379, 204)
        Me.Textex35.Name = "Textex35"
        Me.Textex35.shoketa = 0
        Me.Textex35.Shosu = False
        Me.Textex35.Size = New System.Drawing.Size(20, 19)
        Me.Textex35.TabEnter = True
        Me.Textex35.TabIndex = 26
        Me.Textex35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex35.Value = "0"
        Me.Textex35.zeroketa = 4
        '
        'Textex34
        '
        Me.Textex34.Canma = True
        Me.Textex34.Enabled = False
        Me.Textex34.hyozero = False
        Me.Textex34.Location = New System.Drawing.Point(292, 440)
        Me.Textex34.Name = "Textex34"
        Me.Textex34.shoketa = 0
        Me.Textex34.Shosu = False
        Me.Textex34.Size = New System.Drawing.Size(110, 19)
        Me.Textex34.TabEnter = True
        Me.Textex34.TabIndex = 72
        Me.Textex34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex34.Value = "0"
        Me.Textex34.zeroketa = 4
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(216, 440)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(72, 20)
        Me.Label68.TabIndex = 71
        Me.Label68.Text = "基礎控除"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(162, 203)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(69, 23)
        Me.Label67.TabIndex = 69
        Me.Label67.Text = "その他所得"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex32
        '
        Me.Textex32.Canma = True
        Me.Textex32.hyozero = False
        Me.Textex32.Location = New System.Drawing.Point(162, 183)
        Me.Textex32.Name = "Textex32"
        Me.Textex32.shoketa = 0
        Me.Textex32.Shosu = False
        Me.Textex32.Size = New System.Drawing.Size(33, 19)
        Me.Textex32.TabEnter = True
        Me.Textex32.TabIndex = 21
        Me.Textex32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex32.Value = "0"
        Me.Textex32.zeroketa = 4
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(201, 182)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 20)
        Me.Label66.TabIndex = 67
        Me.Label66.Text = "寡婦"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex31
        '
        Me.Textex31.Canma = True
        Me.Textex31.hyozero = False
        Me.Textex31.Location = New System.Drawing.Point(75, 204)
        Me.Textex31.Name = "Textex31"
        Me.Textex31.shoketa = 0
        Me.Textex31.Shosu = False
        Me.Textex31.Size = New System.Drawing.Size(83, 20)
        Me.Textex31.TabEnter = True
        Me.Textex31.TabIndex = 24
        Me.Textex31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex31.Value = "0"
        Me.Textex31.zeroketa = 4
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(-1, 203)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(74, 24)
        Me.Label65.TabIndex = 66
        Me.Label65.Text = "本人所得"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(-1, 252)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(76, 24)
        Me.Label64.TabIndex = 65
        Me.Label64.Text = "配偶者所得"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Location = New System.Drawing.Point(165, 392)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(80, 24)
        Me.Label61.TabIndex = 64
        Me.Label61.Text = "うち16歳以上"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Location = New System.Drawing.Point(165, 345)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(56, 24)
        Me.Label60.TabIndex = 63
        Me.Label60.Text = "うち同居"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex30
        '
        Me.Textex30.Canma = True
        Me.Textex30.hyozero = False
        Me.Textex30.Location = New System.Drawing.Point(101, 440)
        Me.Textex30.Name = "Textex30"
        Me.Textex30.shoketa = 0
        Me.Textex30.Shosu = False
        Me.Textex30.Size = New System.Drawing.Size(110, 19)
        Me.Textex30.TabEnter = True
        Me.Textex30.TabIndex = 62
        Me.Textex30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex30.Value = "0"
        Me.Textex30.zeroketa = 4
        '
        'Textex29
        '
        Me.Textex29.Canma = True
        Me.Textex29.hyozero = False
        Me.Textex29.Location = New System.Drawing.Point(355, 414)
        Me.Textex29.Name = "Textex29"
        Me.Textex29.shoketa = 0
        Me.Textex29.Shosu = False
        Me.Textex29.Size = New System.Drawing.Size(33, 19)
        Me.Textex29.TabEnter = True
        Me.Textex29.TabIndex = 61
        Me.Textex29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex29.Value = "0"
        Me.Textex29.zeroketa = 4
        '
        'Textex28
        '
        Me.Textex28.Canma = True
        Me.Textex28.hyozero = False
        Me.Textex28.Location = New System.Drawing.Point(249, 414)
        Me.Textex28.Name = "Textex28"
        Me.Textex28.shoketa = 0
        Me.Textex28.Shosu = False
        Me.Textex28.Size = New System.Drawing.Size(33, 19)
        Me.Textex28.TabEnter = True
        Me.Textex28.TabIndex = 60
        Me.Textex28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex28.Value = "0"
        Me.Textex28.zeroketa = 4
        '
        'Textex27
        '
        Me.Textex27.Canma = True
        Me.Textex27.hyozero = False
        Me.Textex27.Location = New System.Drawing.Point(124, 415)
        Me.Textex27.Name = "Textex27"
        Me.Textex27.shoketa = 0
        Me.Textex27.Shosu = False
        Me.Textex27.Size = New System.Drawing.Size(33, 19)
        Me.Textex27.TabEnter = True
        Me.Textex27.TabIndex = 59
        Me.Textex27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex27.Value = "0"
        Me.Textex27.zeroketa = 4
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(1, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(402, 20)
        Me.Label33.TabIndex = 58
        Me.Label33.Text = "本人控除"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex26
        '
        Me.Textex26.Canma = True
        Me.Textex26.hyozero = False
        Me.Textex26.Location = New System.Drawing.Point(249, 390)
        Me.Textex26.Name = "Textex26"
        Me.Textex26.shoketa = 0
        Me.Textex26.Shosu = False
        Me.Textex26.Size = New System.Drawing.Size(33, 19)
        Me.Textex26.TabEnter = True
        Me.Textex26.TabIndex = 57
        Me.Textex26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex26.Value = "0"
        Me.Textex26.zeroketa = 4
        '
        'Textex25
        '
        Me.Textex25.Canma = True
        Me.Textex25.hyozero = False
        Me.Textex25.Location = New System.Drawing.Point(125, 390)
        Me.Textex25.Name = "Textex25"
        Me.Textex25.shoketa = 0
        Me.Textex25.Shosu = False
        Me.Textex25.Size = New System.Drawing.Size(33, 19)
        Me.Textex25.TabEnter = False
        Me.Textex25.TabIndex = 56
        Me.Textex25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex25.Value = "0"
        Me.Textex25.zeroketa = 4
        '
        'Textex24
        '
        Me.Textex24.Canma = True
        Me.Textex24.hyozero = False
        Me.Textex24.Location = New System.Drawing.Point(355, 367)
        Me.Textex24.Name = "Textex24"
        Me.Textex24.shoketa = 0
        Me.Textex24.Shosu = False
        Me.Textex24.Size = New System.Drawing.Size(33, 19)
        Me.Textex24.TabEnter = True
        Me.Textex24.TabIndex = 55
        Me.Textex24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex24.Value = "0"
        Me.Textex24.zeroketa = 4
        '
        'Textex23
        '
        Me.Textex23.Canma = True
        Me.Textex23.hyozero = False
        Me.Textex23.Location = New System.Drawing.Point(249, 367)
        Me.Textex23.Name = "Textex23"
        Me.Textex23.shoketa = 0
        Me.Textex23.Shosu = False
        Me.Textex23.Size = New System.Drawing.Size(33, 19)
        Me.Textex23.TabEnter = True
        Me.Textex23.TabIndex = 54
        Me.Textex23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex23.Value = "0"
        Me.Textex23.zeroketa = 4
        '
        'Textex22
        '
        Me.Textex22.Canma = True
        Me.Textex22.hyozero = False
        Me.Textex22.Location = New System.Drawing.Point(124, 367)
        Me.Textex22.Name = "Textex22"
        Me.Textex22.shoketa = 0
        Me.Textex22.Shosu = False
        Me.Textex22.Size = New System.Drawing.Size(33, 19)
        Me.Textex22.TabEnter = True
        Me.Textex22.TabIndex = 53
        Me.Textex22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex22.Value = "0"
        Me.Textex22.zeroketa = 4
        '
        'Textex21
        '
        Me.Textex21.Canma = True
        Me.Textex21.hyozero = False
        Me.Textex21.Location = New System.Drawing.Point(237, 347)
        Me.Textex21.Name = "Textex21"
        Me.Textex21.shoketa = 0
        Me.Textex21.Shosu = False
        Me.Textex21.Size = New System.Drawing.Size(33, 19)
        Me.Textex21.TabEnter = True
        Me.Textex21.TabIndex = 52
        Me.Textex21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex21.Value = "0"
        Me.Textex21.zeroketa = 4
        '
        'Textex20
        '
        Me.Textex20.Canma = True
        Me.Textex20.hyozero = False
        Me.Textex20.Location = New System.Drawing.Point(124, 345)
        Me.Textex20.Name = "Textex20"
        Me.Textex20.shoketa = 0
        Me.Textex20.Shosu = False
        Me.Textex20.Size = New System.Drawing.Size(33, 19)
        Me.Textex20.TabEnter = False
        Me.Textex20.TabIndex = 51
        Me.Textex20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex20.Value = "0"
        Me.Textex20.zeroketa = 4
        '
        'Textex19
        '
        Me.Textex19.Canma = True
        Me.Textex19.hyozero = False
        Me.Textex19.Location = New System.Drawing.Point(348, 319)
        Me.Textex19.Name = "Textex19"
        Me.Textex19.shoketa = 0
        Me.Textex19.Shosu = False
        Me.Textex19.Size = New System.Drawing.Size(33, 19)
        Me.Textex19.TabEnter = True
        Me.Textex19.TabIndex = 50
        Me.Textex19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex19.Value = "0"
        Me.Textex19.zeroketa = 4
        '
        'Textex18
        '
        Me.Textex18.Canma = True
        Me.Textex18.hyozero = False
        Me.Textex18.Location = New System.Drawing.Point(249, 322)
        Me.Textex18.Name = "Textex18"
        Me.Textex18.shoketa = 0
        Me.Textex18.Shosu = False
        Me.Textex18.Size = New System.Drawing.Size(33, 19)
        Me.Textex18.TabEnter = True
        Me.Textex18.TabIndex = 49
        Me.Textex18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex18.Value = "0"
        Me.Textex18.zeroketa = 4
        '
        'Textex17
        '
        Me.Textex17.Canma = True
        Me.Textex17.hyozero = False
        Me.Textex17.Location = New System.Drawing.Point(124, 324)
        Me.Textex17.Name = "Textex17"
        Me.Textex17.shoketa = 0
        Me.Textex17.Shosu = False
        Me.Textex17.Size = New System.Drawing.Size(33, 19)
        Me.Textex17.TabEnter = True
        Me.Textex17.TabIndex = 48
        Me.Textex17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex17.Value = "0"
        Me.Textex17.zeroketa = 4
        '
        'Textex16
        '
        Me.Textex16.Canma = True
        Me.Textex16.hyozero = False
        Me.Textex16.Location = New System.Drawing.Point(125, 300)
        Me.Textex16.Name = "Textex16"
        Me.Textex16.shoketa = 0
        Me.Textex16.Shosu = False
        Me.Textex16.Size = New System.Drawing.Size(33, 19)
        Me.Textex16.TabEnter = False
        Me.Textex16.TabIndex = 47
        Me.Textex16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex16.Value = "0"
        Me.Textex16.zeroketa = 4
        '
        'Textex15
        '
        Me.Textex15.Canma = True
        Me.Textex15.hyozero = False
        Me.Textex15.Location = New System.Drawing.Point(75, 256)
        Me.Textex15.Name = "Textex15"
        Me.Textex15.shoketa = 0
        Me.Textex15.Shosu = False
        Me.Textex15.Size = New System.Drawing.Size(78, 19)
        Me.Textex15.TabEnter = True
        Me.Textex15.TabIndex = 27
        Me.Textex15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex15.Value = "0"
        Me.Textex15.zeroketa = 4
        '
        'Textex14
        '
        Me.Textex14.Canma = True
        Me.Textex14.hyozero = False
        Me.Textex14.Location = New System.Drawing.Point(366, 255)
        Me.Textex14.Name = "Textex14"
        Me.Textex14.shoketa = 0
        Me.Textex14.Shosu = False
        Me.Textex14.Size = New System.Drawing.Size(33, 19)
        Me.Textex14.TabEnter = False
        Me.Textex14.TabIndex = 29
        Me.Textex14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex14.Value = "0"
        Me.Textex14.zeroketa = 4
        '
        'Textex13
        '
        Me.Textex13.Canma = False
        Me.Textex13.hyozero = True
        Me.Textex13.Location = New System.Drawing.Point(234, 254)
        Me.Textex13.Name = "Textex13"
        Me.Textex13.shoketa = 0
        Me.Textex13.Shosu = False
        Me.Textex13.Size = New System.Drawing.Size(31, 19)
        Me.Textex13.TabEnter = False
        Me.Textex13.TabIndex = 28
        Me.Textex13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex13.Value = " 0"
        Me.Textex13.zeroketa = 1
        '
        'Textex12
        '
        Me.Textex12.Canma = True
        Me.Textex12.hyozero = False
        Me.Textex12.Location = New System.Drawing.Point(363, 182)
        Me.Textex12.Name = "Textex12"
        Me.Textex12.shoketa = 0
        Me.Textex12.Shosu = False
        Me.Textex12.Size = New System.Drawing.Size(33, 19)
        Me.Textex12.TabEnter = True
        Me.Textex12.TabIndex = 23
        Me.Textex12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex12.Value = "0"
        Me.Textex12.zeroketa = 4
        '
        'Textex11
        '
        Me.Textex11.Canma = True
        Me.Textex11.hyozero = False
        Me.Textex11.Location = New System.Drawing.Point(255, 183)
        Me.Textex11.Name = "Textex11"
        Me.Textex11.shoketa = 0
        Me.Textex11.Shosu = False
        Me.Textex11.Size = New System.Drawing.Size(33, 19)
        Me.Textex11.TabEnter = True
        Me.Textex11.TabIndex = 22
        Me.Textex11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex11.Value = "0"
        Me.Textex11.zeroketa = 4
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(288, 411)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(61, 24)
        Me.Label32.TabIndex = 41
        Me.Label32.Text = "うち同居"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(288, 364)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 24)
        Me.Label31.TabIndex = 40
        Me.Label31.Text = "うち同居"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(165, 416)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 24)
        Me.Label30.TabIndex = 39
        Me.Label30.Text = "特別障害者"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(164, 369)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 24)
        Me.Label29.TabIndex = 38
        Me.Label29.Text = "特別障害者"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(37, 416)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(82, 24)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "一般障害者"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(35, 368)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(82, 24)
        Me.Label27.TabIndex = 36
        Me.Label27.Text = "一般障害者"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(281, 319)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 24)
        Me.Label26.TabIndex = 35
        Me.Label26.Text = "うち同居"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(165, 321)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 24)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "特別障害者"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(34, 322)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(82, 24)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "一般障害者"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(266, 251)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(102, 24)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "配偶者特別控除"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(-1, 439)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 20)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "住宅取得控除"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(1, 392)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 24)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "その他扶養控除"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(-1, 343)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 24)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "老人扶養控除"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(0, 296)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 24)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "特定扶養控除"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(1, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(402, 20)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "配偶者控除"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(294, 179)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 24)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "勤労学生"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(101, 180)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 24)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "ひとり親"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(-1, 179)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 24)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "障害者"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(-1, 277)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(402, 20)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "扶養控除"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex10
        '
        Me.Textex10.Canma = True
        Me.Textex10.hyozero = False
        Me.Textex10.Location = New System.Drawing.Point(61, 181)
        Me.Textex10.Name = "Textex10"
        Me.Textex10.shoketa = 0
        Me.Textex10.Shosu = False
        Me.Textex10.Size = New System.Drawing.Size(34, 19)
        Me.Textex10.TabEnter = True
        Me.Textex10.TabIndex = 20
        Me.Textex10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex10.Value = "0"
        Me.Textex10.zeroketa = 4
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(165, 132)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 24)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "旧・長期"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(-1, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 24)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "地震保険料"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex8
        '
        Me.Textex8.Canma = True
        Me.Textex8.hyozero = False
        Me.Textex8.Location = New System.Drawing.Point(83, 135)
        Me.Textex8.Name = "Textex8"
        Me.Textex8.shoketa = 0
        Me.Textex8.Shosu = False
        Me.Textex8.Size = New System.Drawing.Size(75, 19)
        Me.Textex8.TabEnter = True
        Me.Textex8.TabIndex = 18
        Me.Textex8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex8.Value = "0"
        Me.Textex8.zeroketa = 4
        '
        'Textex6
        '
        Me.Textex6.Canma = True
        Me.Textex6.hyozero = False
        Me.Textex6.Location = New System.Drawing.Point(323, 58)
        Me.Textex6.Name = "Textex6"
        Me.Textex6.shoketa = 0
        Me.Textex6.Shosu = False
        Me.Textex6.Size = New System.Drawing.Size(73, 19)
        Me.Textex6.TabEnter = True
        Me.Textex6.TabIndex = 16
        Me.Textex6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex6.Value = "0"
        Me.Textex6.zeroketa = 4
        '
        'Textex7
        '
        Me.Textex7.Canma = True
        Me.Textex7.hyozero = False
        Me.Textex7.Location = New System.Drawing.Point(323, 83)
        Me.Textex7.Name = "Textex7"
        Me.Textex7.shoketa = 0
        Me.Textex7.Shosu = False
        Me.Textex7.Size = New System.Drawing.Size(73, 19)
        Me.Textex7.TabEnter = True
        Me.Textex7.TabIndex = 17
        Me.Textex7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex7.Value = "0"
        Me.Textex7.zeroketa = 4
        '
        'Textex5
        '
        Me.Textex5.Canma = True
        Me.Textex5.hyozero = False
        Me.Textex5.Location = New System.Drawing.Point(190, 61)
        Me.Textex5.Name = "Textex5"
        Me.Textex5.shoketa = 0
        Me.Textex5.Shosu = False
        Me.Textex5.Size = New System.Drawing.Size(75, 19)
        Me.Textex5.TabEnter = True
        Me.Textex5.TabIndex = 15
        Me.Textex5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex5.Value = "0"
        Me.Textex5.zeroketa = 4
        '
        'Textex4
        '
        Me.Textex4.Canma = True
        Me.Textex4.hyozero = False
        Me.Textex4.Location = New System.Drawing.Point(60, 85)
        Me.Textex4.Name = "Textex4"
        Me.Textex4.shoketa = 0
        Me.Textex4.Shosu = False
        Me.Textex4.Size = New System.Drawing.Size(75, 19)
        Me.Textex4.TabEnter = True
        Me.Textex4.TabIndex = 14
        Me.Textex4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex4.Value = "0"
        Me.Textex4.zeroketa = 4
        '
        'Textex3
        '
        Me.Textex3.Canma = True
        Me.Textex3.hyozero = False
        Me.Textex3.Location = New System.Drawing.Point(60, 58)
        Me.Textex3.Name = "Textex3"
        Me.Textex3.shoketa = 0
        Me.Textex3.Shosu = False
        Me.Textex3.Size = New System.Drawing.Size(75, 19)
        Me.Textex3.TabEnter = True
        Me.Textex3.TabIndex = 13
        Me.Textex3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex3.Value = "0"
        Me.Textex3.zeroketa = 4
        '
        'Textex2
        '
        Me.Textex2.Canma = True
        Me.Textex2.hyozero = False
        Me.Textex2.Location = New System.Drawing.Point(190, 18)
        Me.Textex2.Name = "Textex2"
        Me.Textex2.shoketa = 0
        Me.Textex2.Shosu = False
        Me.Textex2.Size = New System.Drawing.Size(75, 20)
        Me.Textex2.TabEnter = True
        Me.Textex2.TabIndex = 12
        Me.Textex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex2.Value = "0"
        Me.Textex2.zeroketa = 4
        '
        'Textex1
        '
        Me.Textex1.Canma = True
        Me.Textex1.hyozero = False
        Me.Textex1.Location = New System.Drawing.Point(66, 19)
        Me.Textex1.Name = "Textex1"
        Me.Textex1.shoketa = 0
        Me.Textex1.Shosu = False
        Me.Textex1.Size = New System.Drawing.Size(75, 20)
        Me.Textex1.TabEnter = True
        Me.Textex1.TabIndex = 11
        Me.Textex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex1.Value = "0"
        Me.Textex1.zeroketa = 4
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(1, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(402, 20)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "地震保険料（支出額）"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(271, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 24)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "旧・年金"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(271, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 24)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "新・年金"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(153, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "配偶者控除"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(141, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 24)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "医療"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(-1, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "旧・一般"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(-1, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 24)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "新・一般"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(0, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(402, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "生命保険料（支出額）"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(141, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(47, 20)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "小規模"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(0, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 20)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "申告社保"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(-1, -3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(403, 20)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "社会保険料（支出額）"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex9
        '
        Me.Textex9.Canma = True
        Me.Textex9.hyozero = False
        Me.Textex9.Location = New System.Drawing.Point(271, 132)
        Me.Textex9.Name = "Textex9"
        Me.Textex9.shoketa = 0
        Me.Textex9.Shosu = False
        Me.Textex9.Size = New System.Drawing.Size(75, 19)
        Me.Textex9.TabEnter = True
        Me.Textex9.TabIndex = 19
        Me.Textex9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex9.Value = "0"
        Me.Textex9.zeroketa = 4
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Location = New System.Drawing.Point(320, 204)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(56, 20)
        Me.Label70.TabIndex = 75
        Me.Label70.Text = "調整控除"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex33
        '
        Me.Textex33.Canma = True
        Me.Textex33.hyozero = False
        Me.Textex33.Location = New System.Drawing.Point(237, 203)
        Me.Textex33.Name = "Textex33"
        Me.Textex33.shoketa = 0
        Me.Textex33.Shosu = False
        Me.Textex33.Size = New System.Drawing.Size(80, 21)
        Me.Textex33.TabEnter = True
        Me.Textex33.TabIndex = 25
        Me.Textex33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex33.Value = "0"
        Me.Textex33.zeroketa = 4
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Location = New System.Drawing.Point(448, 107)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(412, 466)
        Me.Panel3.TabIndex = 4
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.suukin14)
        Me.Panel8.Controls.Add(Me.Label73)
        Me.Panel8.Controls.Add(Me.suukin13)
        Me.Panel8.Controls.Add(Me.Label72)
        Me.Panel8.Controls.Add(Me.Label71)
        Me.Panel8.Controls.Add(Me.Label62)
        Me.Panel8.Controls.Add(Me.suuzei9)
        Me.Panel8.Controls.Add(Me.kakunin3)
        Me.Panel8.Controls.Add(Me.kakunin2)
        Me.Panel8.Controls.Add(Me.kakunin1)
        Me.Panel8.Controls.Add(Me.PictureBox1)
        Me.Panel8.Controls.Add(Me.suuzei6)
        Me.Panel8.Controls.Add(Me.suuzei5)
        Me.Panel8.Controls.Add(Me.suuzei4)
        Me.Panel8.Controls.Add(Me.suuzei3)
        Me.Panel8.Controls.Add(Me.suukin12)
        Me.Panel8.Controls.Add(Me.suukin11)
        Me.Panel8.Controls.Add(Me.suukin10)
        Me.Panel8.Controls.Add(Me.suukin9)
        Me.Panel8.Controls.Add(Me.suukin8)
        Me.Panel8.Controls.Add(Me.suukin7)
        Me.Panel8.Controls.Add(Me.suukin6)
        Me.Panel8.Controls.Add(Me.suukin5)
        Me.Panel8.Controls.Add(Me.suukin4)
        Me.Panel8.Controls.Add(Me.suukin3)
        Me.Panel8.Controls.Add(Me.Label44)
        Me.Panel8.Controls.Add(Me.Label57)
        Me.Panel8.Controls.Add(Me.Label56)
        Me.Panel8.Controls.Add(Me.Label55)
        Me.Panel8.Controls.Add(Me.Label54)
        Me.Panel8.Controls.Add(Me.Label53)
        Me.Panel8.Controls.Add(Me.Label52)
        Me.Panel8.Controls.Add(Me.Label51)
        Me.Panel8.Controls.Add(Me.Label50)
        Me.Panel8.Controls.Add(Me.suuzei2)
        Me.Panel8.Controls.Add(Me.suukin2)
        Me.Panel8.Controls.Add(Me.suuzei1)
        Me.Panel8.Controls.Add(Me.suukin1)
        Me.Panel8.Controls.Add(Me.suuzei0)
        Me.Panel8.Controls.Add(Me.suukin0)
        Me.Panel8.Controls.Add(Me.Label49)
        Me.Panel8.Controls.Add(Me.Label48)
        Me.Panel8.Controls.Add(Me.Label46)
        Me.Panel8.Controls.Add(Me.Label47)
        Me.Panel8.Controls.Add(Me.Label45)
        Me.Panel8.Controls.Add(Me.Label43)
        Me.Panel8.Controls.Add(Me.Label42)
        Me.Panel8.Controls.Add(Me.Label41)
        Me.Panel8.Controls.Add(Me.Label40)
        Me.Panel8.Controls.Add(Me.Label58)
        Me.Panel8.Controls.Add(Me.Label59)
        Me.Panel8.Controls.Add(Me.suukin15)
        Me.Panel8.Location = New System.Drawing.Point(3, 7)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(396, 452)
        Me.Panel8.TabIndex = 8
        '
        'suukin14
        '
        Me.suukin14.Canma = True
        Me.suukin14.hyozero = False
        Me.suukin14.Location = New System.Drawing.Point(149, 83)
        Me.suukin14.Name = "suukin14"
        Me.suukin14.shoketa = 0
        Me.suukin14.Shosu = False
        Me.suukin14.Size = New System.Drawing.Size(114, 18)
        Me.suukin14.TabEnter = True
        Me.suukin14.TabIndex = 48
        Me.suukin14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin14.Value = "0"
        Me.suukin14.zeroketa = 4
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(3, 103)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(140, 17)
        Me.Label73.TabIndex = 47
        Me.Label73.Text = "調整控除額"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suukin13
        '
        Me.suukin13.Canma = True
        Me.suukin13.hyozero = False
        Me.suukin13.Location = New System.Drawing.Point(149, 304)
        Me.suukin13.Name = "suukin13"
        Me.suukin13.shoketa = 0
        Me.suukin13.Shosu = False
        Me.suukin13.Size = New System.Drawing.Size(114, 18)
        Me.suukin13.TabEnter = True
        Me.suukin13.TabIndex = 46
        Me.suukin13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin13.Value = "0"
        Me.suukin13.zeroketa = 4
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Location = New System.Drawing.Point(3, 268)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(140, 17)
        Me.Label72.TabIndex = 45
        Me.Label72.Text = "基礎控除額"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Location = New System.Drawing.Point(3, 84)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(140, 17)
        Me.Label71.TabIndex = 43
        Me.Label71.Text = "給与控除後"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Location = New System.Drawing.Point(3, 343)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(140, 17)
        Me.Label62.TabIndex = 42
        Me.Label62.Text = "年調所得税額㉔"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suuzei9
        '
        Me.suuzei9.Canma = True
        Me.suuzei9.hyozero = False
        Me.suuzei9.Location = New System.Drawing.Point(269, 376)
        Me.suuzei9.Name = "suuzei9"
        Me.suuzei9.shoketa = 0
        Me.suuzei9.Shosu = False
        Me.suuzei9.Size = New System.Drawing.Size(114, 18)
        Me.suuzei9.TabEnter = True
        Me.suuzei9.TabIndex = 41
        Me.suuzei9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei9.Value = "0"
        Me.suuzei9.zeroketa = 4
        '
        'kakunin3
        '
        Me.kakunin3.Location = New System.Drawing.Point(81, 426)
        Me.kakunin3.Name = "kakunin3"
        Me.kakunin3.Size = New System.Drawing.Size(213, 21)
        Me.kakunin3.TabIndex = 40
        Me.kakunin3.Text = "年調しない（年調データを取消）"
        Me.kakunin3.UseVisualStyleBackColor = True
        '
        'kakunin2
        '
        Me.kakunin2.Location = New System.Drawing.Point(202, 405)
        Me.kakunin2.Name = "kakunin2"
        Me.kakunin2.Size = New System.Drawing.Size(126, 21)
        Me.kakunin2.TabIndex = 39
        Me.kakunin2.Text = "名前の選択に戻る"
        Me.kakunin2.UseVisualStyleBackColor = True
        '
        'kakunin1
        '
        Me.kakunin1.Location = New System.Drawing.Point(52, 405)
        Me.kakunin1.Name = "kakunin1"
        Me.kakunin1.Size = New System.Drawing.Size(126, 21)
        Me.kakunin1.TabIndex = 38
        Me.kakunin1.Text = "年末調整を確定する"
        Me.kakunin1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(17, 398)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(354, 49)
        Me.PictureBox1.TabIndex = 37
        Me.PictureBox1.TabStop = False
        '
        'suuzei6
        '
        Me.suuzei6.Canma = True
        Me.suuzei6.hyozero = False
        Me.suuzei6.Location = New System.Drawing.Point(269, 358)
        Me.suuzei6.Name = "suuzei6"
        Me.suuzei6.shoketa = 0
        Me.suuzei6.Shosu = False
        Me.suuzei6.Size = New System.Drawing.Size(114, 18)
        Me.suuzei6.TabEnter = True
        Me.suuzei6.TabIndex = 36
        Me.suuzei6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei6.Value = "0"
        Me.suuzei6.zeroketa = 4
        '
        'suuzei5
        '
        Me.suuzei5.Canma = True
        Me.suuzei5.hyozero = False
        Me.suuzei5.Location = New System.Drawing.Point(269, 341)
        Me.suuzei5.Name = "suuzei5"
        Me.suuzei5.shoketa = 0
        Me.suuzei5.Shosu = False
        Me.suuzei5.Size = New System.Drawing.Size(114, 18)
        Me.suuzei5.TabEnter = True
        Me.suuzei5.TabIndex = 35
        Me.suuzei5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei5.Value = "0"
        Me.suuzei5.zeroketa = 4
        '
        'suuzei4
        '
        Me.suuzei4.Canma = True
        Me.suuzei4.hyozero = False
        Me.suuzei4.Location = New System.Drawing.Point(269, 321)
        Me.suuzei4.Name = "suuzei4"
        Me.suuzei4.shoketa = 0
        Me.suuzei4.Shosu = False
        Me.suuzei4.Size = New System.Drawing.Size(114, 18)
        Me.suuzei4.TabEnter = True
        Me.suuzei4.TabIndex = 34
        Me.suuzei4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei4.Value = "0"
        Me.suuzei4.zeroketa = 4
        '
        'suuzei3
        '
        Me.suuzei3.Canma = True
        Me.suuzei3.hyozero = False
        Me.suuzei3.Location = New System.Drawing.Point(269, 302)
        Me.suuzei3.Name = "suuzei3"
        Me.suuzei3.shoketa = 0
        Me.suuzei3.Shosu = False
        Me.suuzei3.Size = New System.Drawing.Size(114, 18)
        Me.suuzei3.TabEnter = True
        Me.suuzei3.TabIndex = 33
        Me.suuzei3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei3.Value = "0"
        Me.suuzei3.zeroketa = 4
        '
        'suukin12
        '
        Me.suukin12.Canma = True
        Me.suukin12.hyozero = False
        Me.suukin12.Location = New System.Drawing.Point(149, 283)
        Me.suukin12.Name = "suukin12"
        Me.suukin12.shoketa = 0
        Me.suukin12.Shosu = False
        Me.suukin12.Size = New System.Drawing.Size(114, 18)
        Me.suukin12.TabEnter = True
        Me.suukin12.TabIndex = 32
        Me.suukin12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin12.Value = "0"
        Me.suukin12.zeroketa = 4
        '
        'suukin11
        '
        Me.suukin11.Canma = True
        Me.suukin11.hyozero = False
        Me.suukin11.Location = New System.Drawing.Point(149, 265)
        Me.suukin11.Name = "suukin11"
        Me.suukin11.shoketa = 0
        Me.suukin11.Shosu = False
        Me.suukin11.Size = New System.Drawing.Size(114, 18)
        Me.suukin11.TabEnter = True
        Me.suukin11.TabIndex = 31
        Me.suukin11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin11.Value = "0"
        Me.suukin11.zeroketa = 4
        '
        'suukin10
        '
        Me.suukin10.Canma = True
        Me.suukin10.hyozero = False
        Me.suukin10.Location = New System.Drawing.Point(149, 247)
        Me.suukin10.Name = "suukin10"
        Me.suukin10.shoketa = 0
        Me.suukin10.Shosu = False
        Me.suukin10.Size = New System.Drawing.Size(114, 18)
        Me.suukin10.TabEnter = True
        Me.suukin10.TabIndex = 30
        Me.suukin10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin10.Value = "0"
        Me.suukin10.zeroketa = 4
        '
        'suukin9
        '
        Me.suukin9.Canma = True
        Me.suukin9.hyozero = False
        Me.suukin9.Location = New System.Drawing.Point(149, 230)
        Me.suukin9.Margin = New System.Windows.Forms.Padding(0)
        Me.suukin9.Name = "suukin9"
        Me.suukin9.shoketa = 0
        Me.suukin9.Shosu = False
        Me.suukin9.Size = New System.Drawing.Size(114, 18)
        Me.suukin9.TabEnter = True
        Me.suukin9.TabIndex = 29
        Me.suukin9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin9.Value = "0"
        Me.suukin9.zeroketa = 4
        '
        'suukin8
        '
        Me.suukin8.Canma = True
        Me.suukin8.hyozero = False
        Me.suukin8.Location = New System.Drawing.Point(149, 212)
        Me.suukin8.Margin = New System.Windows.Forms.Padding(0)
        Me.suukin8.Name = "suukin8"
        Me.suukin8.shoketa = 0
        Me.suukin8.Shosu = False
        Me.suukin8.Size = New System.Drawing.Size(114, 18)
        Me.suukin8.TabEnter = True
        Me.suukin8.TabIndex = 28
        Me.suukin8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin8.Value = "0"
        Me.suukin8.zeroketa = 4
        '
        'suukin7
        '
        Me.suukin7.Canma = True
        Me.suukin7.hyozero = False
        Me.suukin7.Location = New System.Drawing.Point(149, 195)
        Me.suukin7.Name = "suukin7"
        Me.suukin7.shoketa = 0
        Me.suukin7.Shosu = False
        Me.suukin7.Size = New System.Drawing.Size(114, 18)
        Me.suukin7.TabEnter = True
        Me.suukin7.TabIndex = 27
        Me.suukin7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin7.Value = "0"
        Me.suukin7.zeroketa = 4
        '
        'suukin6
        '
        Me.suukin6.Canma = True
        Me.suukin6.hyozero = False
        Me.suukin6.Location = New System.Drawing.Point(149, 172)
        Me.suukin6.Name = "suukin6"
        Me.suukin6.shoketa = 0
        Me.suukin6.Shosu = False
        Me.suukin6.Size = New System.Drawing.Size(114, 18)
        Me.suukin6.TabEnter = True
        Me.suukin6.TabIndex = 26
        Me.suukin6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin6.Value = "0"
        Me.suukin6.zeroketa = 4
        '
        'suukin5
        '
        Me.suukin5.Canma = True
        Me.suukin5.hyozero = False
        Me.suukin5.Location = New System.Drawing.Point(149, 153)
        Me.suukin5.Name = "suukin5"
        Me.suukin5.shoketa = 0
        Me.suukin5.Shosu = False
        Me.suukin5.Size = New System.Drawing.Size(114, 18)
        Me.suukin5.TabEnter = True
        Me.suukin5.TabIndex = 25
        Me.suukin5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin5.Value = "0"
        Me.suukin5.zeroketa = 4
        '
        'suukin4
        '
        Me.suukin4.Canma = True
        Me.suukin4.hyozero = False
        Me.suukin4.Location = New System.Drawing.Point(149, 134)
        Me.suukin4.Name = "suukin4"
        Me.suukin4.shoketa = 0
        Me.suukin4.Shosu = False
        Me.suukin4.Size = New System.Drawing.Size(114, 18)
        Me.suukin4.TabEnter = True
        Me.suukin4.TabIndex = 24
        Me.suukin4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin4.Value = "0"
        Me.suukin4.zeroketa = 4
        '
        'suukin3
        '
        Me.suukin3.Canma = True
        Me.suukin3.hyozero = False
        Me.suukin3.Location = New System.Drawing.Point(149, 116)
        Me.suukin3.Name = "suukin3"
        Me.suukin3.shoketa = 0
        Me.suukin3.Shosu = False
        Me.suukin3.Size = New System.Drawing.Size(114, 18)
        Me.suukin3.TabEnter = True
        Me.suukin3.TabIndex = 23
        Me.suukin3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin3.Value = "0"
        Me.suukin3.zeroketa = 4
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(3, 121)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(140, 17)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "給与控除後（調整後）"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(3, 378)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(140, 17)
        Me.Label57.TabIndex = 22
        Me.Label57.Text = "差引（超過額又は不足額）"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(3, 361)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(140, 17)
        Me.Label56.TabIndex = 21
        Me.Label56.Text = "年調年税額(*102.1%)"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(3, 323)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(140, 17)
        Me.Label55.TabIndex = 20
        Me.Label55.Text = "住宅取得特別控除"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(3, 304)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(140, 17)
        Me.Label54.TabIndex = 19
        Me.Label54.Text = "課税給与"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Location = New System.Drawing.Point(3, 285)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(140, 17)
        Me.Label53.TabIndex = 18
        Me.Label53.Text = "控除合計"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(3, 251)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(140, 17)
        Me.Label52.TabIndex = 17
        Me.Label52.Text = "その他控除"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(3, 234)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(140, 17)
        Me.Label51.TabIndex = 16
        Me.Label51.Text = "配偶者(特別)"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Location = New System.Drawing.Point(3, 215)
        Me.Label50.Margin = New System.Windows.Forms.Padding(0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(140, 17)
        Me.Label50.TabIndex = 15
        Me.Label50.Text = "地震保険"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suuzei2
        '
        Me.suuzei2.Canma = True
        Me.suuzei2.hyozero = False
        Me.suuzei2.Location = New System.Drawing.Point(269, 57)
        Me.suuzei2.Name = "suuzei2"
        Me.suuzei2.shoketa = 0
        Me.suuzei2.Shosu = False
        Me.suuzei2.Size = New System.Drawing.Size(114, 18)
        Me.suuzei2.TabEnter = True
        Me.suuzei2.TabIndex = 20
        Me.suuzei2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei2.Value = "0"
        Me.suuzei2.zeroketa = 4
        '
        'suukin2
        '
        Me.suukin2.Canma = True
        Me.suukin2.hyozero = False
        Me.suukin2.Location = New System.Drawing.Point(149, 60)
        Me.suukin2.Name = "suukin2"
        Me.suukin2.shoketa = 0
        Me.suukin2.Shosu = False
        Me.suukin2.Size = New System.Drawing.Size(114, 18)
        Me.suukin2.TabEnter = True
        Me.suukin2.TabIndex = 19
        Me.suukin2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin2.Value = "0"
        Me.suukin2.zeroketa = 4
        '
        'suuzei1
        '
        Me.suuzei1.Canma = True
        Me.suuzei1.hyozero = False
        Me.suuzei1.Location = New System.Drawing.Point(269, 38)
        Me.suuzei1.Name = "suuzei1"
        Me.suuzei1.shoketa = 0
        Me.suuzei1.Shosu = False
        Me.suuzei1.Size = New System.Drawing.Size(114, 18)
        Me.suuzei1.TabEnter = True
        Me.suuzei1.TabIndex = 18
        Me.suuzei1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei1.Value = "0"
        Me.suuzei1.zeroketa = 4
        '
        'suukin1
        '
        Me.suukin1.Canma = True
        Me.suukin1.hyozero = False
        Me.suukin1.Location = New System.Drawing.Point(149, 36)
        Me.suukin1.Name = "suukin1"
        Me.suukin1.shoketa = 0
        Me.suukin1.Shosu = False
        Me.suukin1.Size = New System.Drawing.Size(114, 18)
        Me.suukin1.TabEnter = True
        Me.suukin1.TabIndex = 17
        Me.suukin1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin1.Value = "0"
        Me.suukin1.zeroketa = 4
        '
        'suuzei0
        '
        Me.suuzei0.Canma = True
        Me.suuzei0.hyozero = False
        Me.suuzei0.Location = New System.Drawing.Point(269, 19)
        Me.suuzei0.Name = "suuzei0"
        Me.suuzei0.shoketa = 0
        Me.suuzei0.Shosu = False
        Me.suuzei0.Size = New System.Drawing.Size(114, 18)
        Me.suuzei0.TabEnter = True
        Me.suuzei0.TabIndex = 16
        Me.suuzei0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suuzei0.Value = "0"
        Me.suuzei0.zeroketa = 4
        '
        'suukin0
        '
        Me.suukin0.Canma = True
        Me.suukin0.hyozero = False
        Me.suukin0.Location = New System.Drawing.Point(149, 17)
        Me.suukin0.Name = "suukin0"
        Me.suukin0.shoketa = 0
        Me.suukin0.Shosu = False
        Me.suukin0.Size = New System.Drawing.Size(114, 18)
        Me.suukin0.TabEnter = True
        Me.suukin0.TabIndex = 15
        Me.suukin0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin0.Value = "0"
        Me.suukin0.zeroketa = 4
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(3, 198)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(140, 17)
        Me.Label49.TabIndex = 14
        Me.Label49.Text = "生命保険"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(68, 176)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(75, 17)
        Me.Label48.TabIndex = 13
        Me.Label48.Text = "小規模"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Location = New System.Drawing.Point(68, 138)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(75, 17)
        Me.Label46.TabIndex = 11
        Me.Label46.Text = "給与"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Location = New System.Drawing.Point(68, 158)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(75, 17)
        Me.Label47.TabIndex = 12
        Me.Label47.Text = "申告"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Location = New System.Drawing.Point(3, 139)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(59, 59)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "社保控除"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(3, 61)
        Me.Label43.Margin = New System.Windows.Forms.Padding(0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(140, 17)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "計"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(3, 39)
        Me.Label42.Margin = New System.Windows.Forms.Padding(0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(140, 17)
        Me.Label42.TabIndex = 7
        Me.Label42.Text = "賞与"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(3, 17)
        Me.Label41.Margin = New System.Windows.Forms.Padding(0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(140, 18)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "給料"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(269, -1)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(114, 17)
        Me.Label40.TabIndex = 5
        Me.Label40.Text = "税額"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Location = New System.Drawing.Point(149, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(114, 17)
        Me.Label58.TabIndex = 4
        Me.Label58.Text = "金額"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Location = New System.Drawing.Point(3, 0)
        Me.Label59.Margin = New System.Windows.Forms.Padding(0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(140, 17)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "区分"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suukin15
        '
        Me.suukin15.Canma = True
        Me.suukin15.hyozero = False
        Me.suukin15.Location = New System.Drawing.Point(149, 98)
        Me.suukin15.Name = "suukin15"
        Me.suukin15.shoketa = 0
        Me.suukin15.Shosu = False
        Me.suukin15.Size = New System.Drawing.Size(114, 18)
        Me.suukin15.TabEnter = True
        Me.suukin15.TabIndex = 44
        Me.suukin15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suukin15.Value = "0"
        Me.suukin15.zeroketa = 4
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(714, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(122, 30)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "解説の非表示"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'frmnentyou
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(872, 575)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmnentyou"
        Me.Text = "年末調整の計算"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
