Partial Class VoucherPrintForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.hinyu = New NorraNex.textex()
        Me.MonthInput = New NorraNex.textex()
        Me.YearInput = New NorraNex.textex()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.karikingaku0 = New NorraNex.textex()
        Me.karicode0 = New System.Windows.Forms.Label()
        Me.karikamoku0 = New System.Windows.Forms.Label()
        Me.karitekiyou0 = New System.Windows.Forms.Label()
        Me.CreditMemo0 = New System.Windows.Forms.Label()
        Me.kasicode0 = New System.Windows.Forms.Label()
        Me.kasikamoku0 = New System.Windows.Forms.Label()
        Me.kasikingaku0 = New NorraNex.textex()
        Me.karikingaku1 = New NorraNex.textex()
        Me.karicode1 = New System.Windows.Forms.Label()
        Me.karikamoku1 = New System.Windows.Forms.Label()
        Me.karitekiyou1 = New System.Windows.Forms.Label()
        Me.CreditMemo1 = New System.Windows.Forms.Label()
        Me.kasicode1 = New System.Windows.Forms.Label()
        Me.kasikamoku1 = New System.Windows.Forms.Label()
        Me.kasikingaku1 = New NorraNex.textex()
        Me.karikingaku2 = New NorraNex.textex()
        Me.karicode2 = New System.Windows.Forms.Label()
        Me.karikamoku2 = New System.Windows.Forms.Label()
        Me.karitekiyou2 = New System.Windows.Forms.Label()
        Me.CreditMemo2 = New System.Windows.Forms.Label()
        Me.kasicode2 = New System.Windows.Forms.Label()
        Me.kasikamoku2 = New System.Windows.Forms.Label()
        Me.kasikingaku2 = New NorraNex.textex()
        Me.karikingaku3 = New NorraNex.textex()
        Me.karicode3 = New System.Windows.Forms.Label()
        Me.karikamoku3 = New System.Windows.Forms.Label()
        Me.karitekiyou3 = New System.Windows.Forms.Label()
        Me.CreditMemo3 = New System.Windows.Forms.Label()
        Me.kasicode3 = New System.Windows.Forms.Label()
        Me.kasikamoku3 = New System.Windows.Forms.Label()
        Me.kasikingaku3 = New NorraNex.textex()
        Me.karikingaku4 = New NorraNex.textex()
        Me.karicode4 = New System.Windows.Forms.Label()
        Me.karikamoku4 = New System.Windows.Forms.Label()
        Me.karitekiyou4 = New System.Windows.Forms.Label()
        Me.CreditMemo4 = New System.Windows.Forms.Label()
        Me.kasicode4 = New System.Windows.Forms.Label()
        Me.kasikamoku4 = New System.Windows.Forms.Label()
        Me.kasikingaku4 = New NorraNex.textex()
        Me.karikingaku5 = New NorraNex.textex()
        Me.karicode5 = New System.Windows.Forms.Label()
        Me.karikamoku5 = New System.Windows.Forms.Label()
        Me.karitekiyou5 = New System.Windows.Forms.Label()
        Me.CreditMemo5 = New System.Windows.Forms.Label()
        Me.kasicode5 = New System.Windows.Forms.Label()
        Me.kasikamoku5 = New System.Windows.Forms.Label()
        Me.kasikingaku5 = New NorraNex.textex()
        Me.karikingaku6 = New NorraNex.textex()
        Me.karicode6 = New System.Windows.Forms.Label()
        Me.karikamoku6 = New System.Windows.Forms.Label()
        Me.karitekiyou6 = New System.Windows.Forms.Label()
        Me.CreditMemo6 = New System.Windows.Forms.Label()
        Me.kasicode6 = New System.Windows.Forms.Label()
        Me.kasikamoku6 = New System.Windows.Forms.Label()
        Me.kasikingaku6 = New NorraNex.textex()
        Me.karikingaku7 = New NorraNex.textex()
        Me.karicode7 = New System.Windows.Forms.Label()
        Me.karikamoku7 = New System.Windows.Forms.Label()
        Me.karitekiyou7 = New System.Windows.Forms.Label()
        Me.CreditMemo7 = New System.Windows.Forms.Label()
        Me.kasicode7 = New System.Windows.Forms.Label()
        Me.kasikamoku7 = New System.Windows.Forms.Label()
        Me.kasikingaku7 = New NorraNex.textex()
        Me.karikingaku8 = New NorraNex.textex()
        Me.karicode8 = New System.Windows.Forms.Label()
        Me.karikamoku8 = New System.Windows.Forms.Label()
        Me.karitekiyou8 = New System.Windows.Forms.Label()
        Me.CreditMemo8 = New System.Windows.Forms.Label()
        Me.kasicode8 = New System.Windows.Forms.Label()
        Me.kasikamoku8 = New System.Windows.Forms.Label()
        Me.kasikingaku8 = New NorraNex.textex()
        Me.karikingaku9 = New NorraNex.textex()
        Me.karicode9 = New System.Windows.Forms.Label()
        Me.karikamoku9 = New System.Windows.Forms.Label()
        Me.karitekiyou9 = New System.Windows.Forms.Label()
        Me.CreditMemo9 = New System.Windows.Forms.Label()
        Me.kasicode9 = New System.Windows.Forms.Label()
        Me.kasikamoku9 = New System.Windows.Forms.Label()
        Me.kasikingaku9 = New NorraNex.textex()
        Me.karikingaku10 = New NorraNex.textex()
        Me.karicode10 = New System.Windows.Forms.Label()
        Me.karikamoku10 = New System.Windows.Forms.Label()
        Me.karitekiyou10 = New System.Windows.Forms.Label()
        Me.CreditMemo10 = New System.Windows.Forms.Label()
        Me.kasicode10 = New System.Windows.Forms.Label()
        Me.kasikamoku10 = New System.Windows.Forms.Label()
        Me.kasikingaku10 = New NorraNex.textex()
        Me.karikingaku11 = New NorraNex.textex()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.kasikingaku11 = New NorraNex.textex()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.meisentaku = New NorraNex.textex()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.meisyou4 = New System.Windows.Forms.Label()
        Me.meisyou3 = New System.Windows.Forms.Label()
        Me.meisyou2 = New System.Windows.Forms.Label()
        Me.meisyou1 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.CsmDocument1 = New NorraNex.CsmDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.hinyu)
        Me.Panel2.Controls.Add(Me.MonthInput)
        Me.Panel2.Controls.Add(Me.YearInput)
        Me.Panel2.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel2.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(12, 115)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(740, 455)
        Me.Panel2.TabIndex = 1
        '
        'hinyu
        '
        Me.hinyu.Canma = True
        Me.hinyu.hyozero = False
        Me.hinyu.Location = New System.Drawing.Point(229, 56)
        Me.hinyu.Name = "hinyu"
        Me.hinyu.shoketa = 0
        Me.hinyu.Shosu = False
        Me.hinyu.Size = New System.Drawing.Size(36, 19)
        Me.hinyu.TabEnter = True
        Me.hinyu.TabIndex = 2
        Me.hinyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hinyu.Value = "0"
        Me.hinyu.zeroketa = 4
        '
        'MonthInput
        '
        Me.MonthInput.Canma = True
        Me.MonthInput.hyozero = False
        Me.MonthInput.Location = New System.Drawing.Point(153, 56)
        Me.MonthInput.Name = "tukinyu"
        Me.MonthInput.shoketa = 0
        Me.MonthInput.Shosu = False
        Me.MonthInput.Size = New System.Drawing.Size(36, 19)
        Me.MonthInput.TabEnter = True
        Me.MonthInput.TabIndex = 1
        Me.MonthInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MonthInput.Value = "0"
        Me.MonthInput.zeroketa = 4
        '
        'YearInput
        '
        Me.YearInput.Canma = True
        Me.YearInput.hyozero = False
        Me.YearInput.Location = New System.Drawing.Point(62, 56)
        Me.YearInput.Name = "nennyu"
        Me.YearInput.shoketa = 0
        Me.YearInput.Shosu = False
        Me.YearInput.Size = New System.Drawing.Size(36, 19)
        Me.YearInput.TabEnter = True
        Me.YearInput.TabIndex = 0
        Me.YearInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.YearInput.Value = "0"
        Me.YearInput.zeroketa = 4
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku0)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode0)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku0)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou0)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo0)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode0)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku0)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku0)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku1)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode1)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku1)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou1)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo1)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode1)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku1)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku1)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku2)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode2)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku2)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou2)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo2)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode2)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku2)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku2)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku3)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode3)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku3)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou3)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo3)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode3)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku3)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku3)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku4)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode4)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku4)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou4)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo4)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode4)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku4)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku4)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku5)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode5)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku5)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou5)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo5)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode5)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku5)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku5)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku6)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode6)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku6)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou6)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo6)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode6)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku6)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku6)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku7)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode7)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku7)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou7)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo7)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode7)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku7)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku7)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku8)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode8)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku8)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou8)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo8)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode8)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku8)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku8)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku9)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode9)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku9)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou9)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo9)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode9)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku9)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku9)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku10)
        Me.FlowLayoutPanel2.Controls.Add(Me.karicode10)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikamoku10)
        Me.FlowLayoutPanel2.Controls.Add(Me.karitekiyou10)
        Me.FlowLayoutPanel2.Controls.Add(Me.CreditMemo10)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasicode10)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikamoku10)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku10)
        Me.FlowLayoutPanel2.Controls.Add(Me.karikingaku11)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label82)
        Me.FlowLayoutPanel2.Controls.Add(Me.kasikingaku11)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(12, 128)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(711, 304)
        Me.FlowLayoutPanel2.TabIndex = 10
        '
        'karikingaku0
        '
        Me.karikingaku0.Canma = True
        Me.karikingaku0.hyozero = False
        Me.karikingaku0.Location = New System.Drawing.Point(3, 3)
        Me.karikingaku0.Name = "karikingaku0"
        Me.karikingaku0.shoketa = 0
        Me.karikingaku0.Shosu = False
        Me.karikingaku0.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku0.TabEnter = True
        Me.karikingaku0.TabIndex = 102
        Me.karikingaku0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku0.Value = "0"
        Me.karikingaku0.zeroketa = 4
        '
        'karicode0
        '
        Me.karicode0.BackColor = System.Drawing.Color.White
        Me.karicode0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode0.Location = New System.Drawing.Point(121, 0)
        Me.karicode0.Name = "karicode0"
        Me.karicode0.Size = New System.Drawing.Size(42, 22)
        Me.karicode0.TabIndex = 12
        Me.karicode0.Text = "コード"
        Me.karicode0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku0
        '
        Me.karikamoku0.BackColor = System.Drawing.Color.White
        Me.karikamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku0.Location = New System.Drawing.Point(169, 0)
        Me.karikamoku0.Name = "karikamoku0"
        Me.karikamoku0.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku0.TabIndex = 23
        Me.karikamoku0.Text = "科目名"
        Me.karikamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou0
        '
        Me.karitekiyou0.BackColor = System.Drawing.Color.White
        Me.karitekiyou0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou0.Location = New System.Drawing.Point(239, 0)
        Me.karitekiyou0.Name = "karitekiyou0"
        Me.karitekiyou0.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou0.TabIndex = 44
        Me.karitekiyou0.Text = "借方摘要"
        Me.karitekiyou0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo0
        '
        Me.CreditMemo0.BackColor = System.Drawing.Color.White
        Me.CreditMemo0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo0.Location = New System.Drawing.Point(357, 0)
        Me.CreditMemo0.Name = "kasitekiyou0"
        Me.CreditMemo0.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo0.TabIndex = 55
        Me.CreditMemo0.Text = "貸方摘要"
        Me.CreditMemo0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode0
        '
        Me.kasicode0.BackColor = System.Drawing.Color.White
        Me.kasicode0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode0.Location = New System.Drawing.Point(475, 0)
        Me.kasicode0.Name = "kasicode0"
        Me.kasicode0.Size = New System.Drawing.Size(42, 22)
        Me.kasicode0.TabIndex = 66
        Me.kasicode0.Text = "コード"
        Me.kasicode0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku0
        '
        Me.kasikamoku0.BackColor = System.Drawing.Color.White
        Me.kasikamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku0.Location = New System.Drawing.Point(523, 0)
        Me.kasikamoku0.Name = "kasikamoku0"
        Me.kasikamoku0.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku0.TabIndex = 77
        Me.kasikamoku0.Text = "科目名"
        Me.kasikamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku0
        '
        Me.kasikingaku0.Canma = True
        Me.kasikingaku0.hyozero = False
        Me.kasikingaku0.Location = New System.Drawing.Point(593, 3)
        Me.kasikingaku0.Name = "kasikingaku0"
        Me.kasikingaku0.shoketa = 0
        Me.kasikingaku0.Shosu = False
        Me.kasikingaku0.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku0.TabEnter = True
        Me.kasikingaku0.TabIndex = 103
        Me.kasikingaku0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku0.Value = "0"
        Me.kasikingaku0.zeroketa = 4
        '
        'karikingaku1
        '
        Me.karikingaku1.Canma = True
        Me.karikingaku1.hyozero = False
        Me.karikingaku1.Location = New System.Drawing.Point(3, 28)
        Me.karikingaku1.Name = "karikingaku1"
        Me.karikingaku1.shoketa = 0
        Me.karikingaku1.Shosu = False
        Me.karikingaku1.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku1.TabEnter = True
        Me.karikingaku1.TabIndex = 104
        Me.karikingaku1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku1.Value = "0"
        Me.karikingaku1.zeroketa = 4
        '
        'karicode1
        '
        Me.karicode1.BackColor = System.Drawing.Color.White
        Me.karicode1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode1.Location = New System.Drawing.Point(121, 25)
        Me.karicode1.Name = "karicode1"
        Me.karicode1.Size = New System.Drawing.Size(42, 22)
        Me.karicode1.TabIndex = 24
        Me.karicode1.Text = "コード"
        Me.karicode1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku1
        '
        Me.karikamoku1.BackColor = System.Drawing.Color.White
        Me.karikamoku1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku1.Location = New System.Drawing.Point(169, 25)
        Me.karikamoku1.Name = "karikamoku1"
        Me.karikamoku1.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku1.TabIndex = 34
        Me.karikamoku1.Text = "科目名"
        Me.karikamoku1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou1
        '
        Me.karitekiyou1.BackColor = System.Drawing.Color.White
        Me.karitekiyou1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou1.Location = New System.Drawing.Point(239, 25)
        Me.karitekiyou1.Name = "karitekiyou1"
        Me.karitekiyou1.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou1.TabIndex = 45
        Me.karitekiyou1.Text = "借方摘要"
        Me.karitekiyou1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo1
        '
        Me.CreditMemo1.BackColor = System.Drawing.Color.White
        Me.CreditMemo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo1.Location = New System.Drawing.Point(357, 25)
        Me.CreditMemo1.Name = "kasitekiyou1"
        Me.CreditMemo1.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo1.TabIndex = 56
        Me.CreditMemo1.Text = "貸方摘要"
        Me.CreditMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode1
        '
        Me.kasicode1.BackColor = System.Drawing.Color.White
        Me.kasicode1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode1.Location = New System.Drawing.Point(475, 25)
        Me.kasicode1.Name = "kasicode1"
        Me.kasicode1.Size = New System.Drawing.Size(42, 22)
        Me.kasicode1.TabIndex = 67
        Me.kasicode1.Text = "コード"
        Me.kasicode1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku1
        '
        Me.kasikamoku1.BackColor = System.Drawing.Color.White
        Me.kasikamoku1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku1.Location = New System.Drawing.Point(523, 25)
        Me.kasikamoku1.Name = "kasikamoku1"
        Me.kasikamoku1.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku1.TabIndex = 78
        Me.kasikamoku1.Text = "科目名"
        Me.kasikamoku1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku1
        '
        Me.kasikingaku1.Canma = True
        Me.kasikingaku1.hyozero = False
        Me.kasikingaku1.Location = New System.Drawing.Point(593, 28)
        Me.kasikingaku1.Name = "kasikingaku1"
        Me.kasikingaku1.shoketa = 0
        Me.kasikingaku1.Shosu = False
        Me.kasikingaku1.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku1.TabEnter = True
        Me.kasikingaku1.TabIndex = 105
        Me.kasikingaku1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku1.Value = "0"
        Me.kasikingaku1.zeroketa = 4
        '
        'karikingaku2
        '
        Me.karikingaku2.Canma = True
        Me.karikingaku2.hyozero = False
        Me.karikingaku2.Location = New System.Drawing.Point(3, 53)
        Me.karikingaku2.Name = "karikingaku2"
        Me.karikingaku2.shoketa = 0
        Me.karikingaku2.Shosu = False
        Me.karikingaku2.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku2.TabEnter = True
        Me.karikingaku2.TabIndex = 106
        Me.karikingaku2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku2.Value = "0"
        Me.karikingaku2.zeroketa = 4
        '
        'karicode2
        '
        Me.karicode2.BackColor = System.Drawing.Color.White
        Me.karicode2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode2.Location = New System.Drawing.Point(121, 50)
        Me.karicode2.Name = "karicode2"
        Me.karicode2.Size = New System.Drawing.Size(42, 22)
        Me.karicode2.TabIndex = 25
        Me.karicode2.Text = "コード"
        Me.karicode2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku2
        '
        Me.karikamoku2.BackColor = System.Drawing.Color.White
        Me.karikamoku2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku2.Location = New System.Drawing.Point(169, 50)
        Me.karikamoku2.Name = "karikamoku2"
        Me.karikamoku2.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku2.TabIndex = 35
        Me.karikamoku2.Text = "科目名"
        Me.karikamoku2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou2
        '
        Me.karitekiyou2.BackColor = System.Drawing.Color.White
        Me.karitekiyou2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou2.Location = New System.Drawing.Point(239, 50)
        Me.karitekiyou2.Name = "karitekiyou2"
        Me.karitekiyou2.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou2.TabIndex = 46
        Me.karitekiyou2.Text = "借方摘要"
        Me.karitekiyou2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo2
        '
        Me.CreditMemo2.BackColor = System.Drawing.Color.White
        Me.CreditMemo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo2.Location = New System.Drawing.Point(357, 50)
        Me.CreditMemo2.Name = "kasitekiyou2"
        Me.CreditMemo2.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo2.TabIndex = 57
        Me.CreditMemo2.Text = "貸方摘要"
        Me.CreditMemo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode2
        '
        Me.kasicode2.BackColor = System.Drawing.Color.White
        Me.kasicode2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode2.Location = New System.Drawing.Point(475, 50)
        Me.kasicode2.Name = "kasicode2"
        Me.kasicode2.Size = New System.Drawing.Size(42, 22)
        Me.kasicode2.TabIndex = 68
        Me.kasicode2.Text = "コード"
        Me.kasicode2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku2
        '
        Me.kasikamoku2.BackColor = System.Drawing.Color.White
        Me.kasikamoku2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku2.Location = New System.Drawing.Point(523, 50)
        Me.kasikamoku2.Name = "kasikamoku2"
        Me.kasikamoku2.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku2.TabIndex = 79
        Me.kasikamoku2.Text = "科目名"
        Me.kasikamoku2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku2
        '
        Me.kasikingaku2.Canma = True
        Me.kasikingaku2.hyozero = False
        Me.kasikingaku2.Location = New System.Drawing.Point(593, 53)
        Me.kasikingaku2.Name = "kasikingaku2"
        Me.kasikingaku2.shoketa = 0
        Me.kasikingaku2.Shosu = False
        Me.kasikingaku2.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku2.TabEnter = True
        Me.kasikingaku2.TabIndex = 107
        Me.kasikingaku2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku2.Value = "0"
        Me.kasikingaku2.zeroketa = 4
        '
        'karikingaku3
        '
        Me.karikingaku3.Canma = True
        Me.karikingaku3.hyozero = False
        Me.karikingaku3.Location = New System.Drawing.Point(3, 78)
        Me.karikingaku3.Name = "karikingaku3"
        Me.karikingaku3.shoketa = 0
        Me.karikingaku3.Shosu = False
        Me.karikingaku3.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku3.TabEnter = True
        Me.karikingaku3.TabIndex = 108
        Me.karikingaku3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku3.Value = "0"
        Me.karikingaku3.zeroketa = 4
        '
        'karicode3
        '
        Me.karicode3.BackColor = System.Drawing.Color.White
        Me.karicode3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode3.Location = New System.Drawing.Point(121, 75)
        Me.karicode3.Name = "karicode3"
        Me.karicode3.Size = New System.Drawing.Size(42, 22)
        Me.karicode3.TabIndex = 26
        Me.karicode3.Text = "コード"
        Me.karicode3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku3
        '
        Me.karikamoku3.BackColor = System.Drawing.Color.White
        Me.karikamoku3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku3.Location = New System.Drawing.Point(169, 75)
        Me.karikamoku3.Name = "karikamoku3"
        Me.karikamoku3.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku3.TabIndex = 36
        Me.karikamoku3.Text = "科目名"
        Me.karikamoku3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou3
        '
        Me.karitekiyou3.BackColor = System.Drawing.Color.White
        Me.karitekiyou3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou3.Location = New System.Drawing.Point(239, 75)
        Me.karitekiyou3.Name = "karitekiyou3"
        Me.karitekiyou3.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou3.TabIndex = 47
        Me.karitekiyou3.Text = "借方摘要"
        Me.karitekiyou3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo3
        '
        Me.CreditMemo3.BackColor = System.Drawing.Color.White
        Me.CreditMemo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo3.Location = New System.Drawing.Point(357, 75)
        Me.CreditMemo3.Name = "kasitekiyou3"
        Me.CreditMemo3.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo3.TabIndex = 58
        Me.CreditMemo3.Text = "貸方摘要"
        Me.CreditMemo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode3
        '
        Me.kasicode3.BackColor = System.Drawing.Color.White
        Me.kasicode3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode3.Location = New System.Drawing.Point(475, 75)
        Me.kasicode3.Name = "kasicode3"
        Me.kasicode3.Size = New System.Drawing.Size(42, 22)
        Me.kasicode3.TabIndex = 69
        Me.kasicode3.Text = "コード"
        Me.kasicode3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku3
        '
        Me.kasikamoku3.BackColor = System.Drawing.Color.White
        Me.kasikamoku3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku3.Location = New System.Drawing.Point(523, 75)
        Me.kasikamoku3.Name = "kasikamoku3"
        Me.kasikamoku3.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku3.TabIndex = 80
        Me.kasikamoku3.Text = "科目名"
        Me.kasikamoku3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku3
        '
        Me.kasikingaku3.Canma = True
        Me.kasikingaku3.hyozero = False
        Me.kasikingaku3.Location = New System.Drawing.Point(593, 78)
        Me.kasikingaku3.Name = "kasikingaku3"
        Me.kasikingaku3.shoketa = 0
        Me.kasikingaku3.Shosu = False
        Me.kasikingaku3.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku3.TabEnter = True
        Me.kasikingaku3.TabIndex = 109
        Me.kasikingaku3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku3.Value = "0"
        Me.kasikingaku3.zeroketa = 4
        '
        'karikingaku4
        '
        Me.karikingaku4.Canma = True
        Me.karikingaku4.hyozero = False
        Me.karikingaku4.Location = New System.Drawing.Point(3, 103)
        Me.karikingaku4.Name = "karikingaku4"
        Me.karikingaku4.shoketa = 0
        Me.karikingaku4.Shosu = False
        Me.karikingaku4.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku4.TabEnter = True
        Me.karikingaku4.TabIndex = 110
        Me.karikingaku4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku4.Value = "0"
        Me.karikingaku4.zeroketa = 4
        '
        'karicode4
        '
        Me.karicode4.BackColor = System.Drawing.Color.White
        Me.karicode4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode4.Location = New System.Drawing.Point(121, 100)
        Me.karicode4.Name = "karicode4"
        Me.karicode4.Size = New System.Drawing.Size(42, 22)
        Me.karicode4.TabIndex = 27
        Me.karicode4.Text = "コード"
        Me.karicode4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku4
        '
        Me.karikamoku4.BackColor = System.Drawing.Color.White
        Me.karikamoku4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku4.Location = New System.Drawing.Point(169, 100)
        Me.karikamoku4.Name = "karikamoku4"
        Me.karikamoku4.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku4.TabIndex = 37
        Me.karikamoku4.Text = "科目名"
        Me.karikamoku4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou4
        '
        Me.karitekiyou4.BackColor = System.Drawing.Color.White
        Me.karitekiyou4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou4.Location = New System.Drawing.Point(239, 100)
        Me.karitekiyou4.Name = "karitekiyou4"
        Me.karitekiyou4.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou4.TabIndex = 48
        Me.karitekiyou4.Text = "借方摘要"
        Me.karitekiyou4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo4
        '
        Me.CreditMemo4.BackColor = System.Drawing.Color.White
        Me.CreditMemo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo4.Location = New System.Drawing.Point(357, 100)
        Me.CreditMemo4.Name = "kasitekiyou4"
        Me.CreditMemo4.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo4.TabIndex = 59
        Me.CreditMemo4.Text = "貸方摘要"
        Me.CreditMemo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode4
        '
        Me.kasicode4.BackColor = System.Drawing.Color.White
        Me.kasicode4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode4.Location = New System.Drawing.Point(475, 100)
        Me.kasicode4.Name = "kasicode4"
        Me.kasicode4.Size = New System.Drawing.Size(42, 22)
        Me.kasicode4.TabIndex = 70
        Me.kasicode4.Text = "コード"
        Me.kasicode4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku4
        '
        Me.kasikamoku4.BackColor = System.Drawing.Color.White
        Me.kasikamoku4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku4.Location = New System.Drawing.Point(523, 100)
        Me.kasikamoku4.Name = "kasikamoku4"
        Me.kasikamoku4.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku4.TabIndex = 81
        Me.kasikamoku4.Text = "科目名"
        Me.kasikamoku4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku4
        '
        Me.kasikingaku4.Canma = True
        Me.kasikingaku4.hyozero = False
        Me.kasikingaku4.Location = New System.Drawing.Point(593, 103)
        Me.kasikingaku4.Name = "kasikingaku4"
        Me.kasikingaku4.shoketa = 0
        Me.kasikingaku4.Shosu = False
        Me.kasikingaku4.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku4.TabEnter = True
        Me.kasikingaku4.TabIndex = 111
        Me.kasikingaku4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku4.Value = "0"
        Me.kasikingaku4.zeroketa = 4
        '
        'karikingaku5
        '
        Me.karikingaku5.Canma = True
        Me.karikingaku5.hyozero = False
        Me.karikingaku5.Location = New System.Drawing.Point(3, 128)
        Me.karikingaku5.Name = "karikingaku5"
        Me.karikingaku5.shoketa = 0
        Me.karikingaku5.Shosu = False
        Me.karikingaku5.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku5.TabEnter = True
        Me.karikingaku5.TabIndex = 112
        Me.karikingaku5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku5.Value = "0"
        Me.karikingaku5.zeroketa = 4
        '
        'karicode5
        '
        Me.karicode5.BackColor = System.Drawing.Color.White
        Me.karicode5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode5.Location = New System.Drawing.Point(121, 125)
        Me.karicode5.Name = "karicode5"
        Me.karicode5.Size = New System.Drawing.Size(42, 22)
        Me.karicode5.TabIndex = 28
        Me.karicode5.Text = "コード"
        Me.karicode5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku5
        '
        Me.karikamoku5.BackColor = System.Drawing.Color.White
        Me.karikamoku5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku5.Location = New System.Drawing.Point(169, 125)
        Me.karikamoku5.Name = "karikamoku5"
        Me.karikamoku5.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku5.TabIndex = 38
        Me.karikamoku5.Text = "科目名"
        Me.karikamoku5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou5
        '
        Me.karitekiyou5.BackColor = System.Drawing.Color.White
        Me.karitekiyou5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou5.Location = New System.Drawing.Point(239, 125)
        Me.karitekiyou5.Name = "karitekiyou5"
        Me.karitekiyou5.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou5.TabIndex = 49
        Me.karitekiyou5.Text = "借方摘要"
        Me.karitekiyou5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo5
        '
        Me.CreditMemo5.BackColor = System.Drawing.Color.White
        Me.CreditMemo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo5.Location = New System.Drawing.Point(357, 125)
        Me.CreditMemo5.Name = "kasitekiyou5"
        Me.CreditMemo5.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo5.TabIndex = 60
        Me.CreditMemo5.Text = "貸方摘要"
        Me.CreditMemo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode5
        '
        Me.kasicode5.BackColor = System.Drawing.Color.White
        Me.kasicode5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode5.Location = New System.Drawing.Point(475, 125)
        Me.kasicode5.Name = "kasicode5"
        Me.kasicode5.Size = New System.Drawing.Size(42, 22)
        Me.kasicode5.TabIndex = 71
        Me.kasicode5.Text = "コード"
        Me.kasicode5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku5
        '
        Me.kasikamoku5.BackColor = System.Drawing.Color.White
        Me.kasikamoku5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku5.Location = New System.Drawing.Point(523, 125)
        Me.kasikamoku5.Name = "kasikamoku5"
        Me.kasikamoku5.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku5.TabIndex = 82
        Me.kasikamoku5.Text = "科目名"
        Me.kasikamoku5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku5
        '
        Me.kasikingaku5.Canma = True
        Me.kasikingaku5.hyozero = False
        Me.kasikingaku5.Location = New System.Drawing.Point(593, 128)
        Me.kasikingaku5.Name = "kasikingaku5"
        Me.kasikingaku5.shoketa = 0
        Me.kasikingaku5.Shosu = False
        Me.kasikingaku5.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku5.TabEnter = True
        Me.kasikingaku5.TabIndex = 113
        Me.kasikingaku5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku5.Value = "0"
        Me.kasikingaku5.zeroketa = 4
        '
        'karikingaku6
        '
        Me.karikingaku6.Canma = True
        Me.karikingaku6.hyozero = False
        Me.karikingaku6.Location = New System.Drawing.Point(3, 153)
        Me.karikingaku6.Name = "karikingaku6"
        Me.karikingaku6.shoketa = 0
        Me.karikingaku6.Shosu = False
        Me.karikingaku6.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku6.TabEnter = True
        Me.karikingaku6.TabIndex = 114
        Me.karikingaku6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku6.Value = "0"
        Me.karikingaku6.zeroketa = 4
        '
        'karicode6
        '
        Me.karicode6.BackColor = System.Drawing.Color.White
        Me.karicode6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode6.Location = New System.Drawing.Point(121, 150)
        Me.karicode6.Name = "karicode6"
        Me.karicode6.Size = New System.Drawing.Size(42, 22)
        Me.karicode6.TabIndex = 29
        Me.karicode6.Text = "コード"
        Me.karicode6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku6
        '
        Me.karikamoku6.BackColor = System.Drawing.Color.White
        Me.karikamoku6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku6.Location = New System.Drawing.Point(169, 150)
        Me.karikamoku6.Name = "karikamoku6"
        Me.karikamoku6.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku6.TabIndex = 39
        Me.karikamoku6.Text = "科目名"
        Me.karikamoku6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou6
        '
        Me.karitekiyou6.BackColor = System.Drawing.Color.White
        Me.karitekiyou6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou6.Location = New System.Drawing.Point(239, 150)
        Me.karitekiyou6.Name = "karitekiyou6"
        Me.karitekiyou6.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou6.TabIndex = 50
        Me.karitekiyou6.Text = "借方摘要"
        Me.karitekiyou6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo6
        '
        Me.CreditMemo6.BackColor = System.Drawing.Color.White
        Me.CreditMemo6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo6.Location = New System.Drawing.Point(357, 150)
        Me.CreditMemo6.Name = "kasitekiyou6"
        Me.CreditMemo6.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo6.TabIndex = 61
        Me.CreditMemo6.Text = "貸方摘要"
        Me.CreditMemo6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode6
        '
        Me.kasicode6.BackColor = System.Drawing.Color.White
        Me.kasicode6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode6.Location = New System.Drawing.Point(475, 150)
        Me.kasicode6.Name = "kasicode6"
        Me.kasicode6.Size = New System.Drawing.Size(42, 22)
        Me.kasicode6.TabIndex = 72
        Me.kasicode6.Text = "コード"
        Me.kasicode6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku6
        '
        Me.kasikamoku6.BackColor = System.Drawing.Color.White
        Me.kasikamoku6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku6.Location = New System.Drawing.Point(523, 150)
        Me.kasikamoku6.Name = "kasikamoku6"
        Me.kasikamoku6.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku6.TabIndex = 83
        Me.kasikamoku6.Text = "科目名"
        Me.kasikamoku6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku6
        '
        Me.kasikingaku6.Canma = True
        Me.kasikingaku6.hyozero = False
        Me.kasikingaku6.Location = New System.Drawing.Point(593, 153)
        Me.kasikingaku6.Name = "kasikingaku6"
        Me.kasikingaku6.shoketa = 0
        Me.kasikingaku6.Shosu = False
        Me.kasikingaku6.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku6.TabEnter = True
        Me.kasikingaku6.TabIndex = 115
        Me.kasikingaku6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku6.Value = "0"
        Me.kasikingaku6.zeroketa = 4
        '
        'karikingaku7
        '
        Me.karikingaku7.Canma = True
        Me.karikingaku7.hyozero = False
        Me.karikingaku7.Location = New System.Drawing.Point(3, 178)
        Me.karikingaku7.Name = "karikingaku7"
        Me.karikingaku7.shoketa = 0
        Me.karikingaku7.Shosu = False
        Me.karikingaku7.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku7.TabEnter = True
        Me.karikingaku7.TabIndex = 116
        Me.karikingaku7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku7.Value = "0"
        Me.karikingaku7.zeroketa = 4
        '
        'karicode7
        '
        Me.karicode7.BackColor = System.Drawing.Color.White
        Me.karicode7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode7.Location = New System.Drawing.Point(121, 175)
        Me.karicode7.Name = "karicode7"
        Me.karicode7.Size = New System.Drawing.Size(42, 22)
        Me.karicode7.TabIndex = 30
        Me.karicode7.Text = "コード"
        Me.karicode7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku7
        '
        Me.karikamoku7.BackColor = System.Drawing.Color.White
        Me.karikamoku7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku7.Location = New System.Drawing.Point(169, 175)
        Me.karikamoku7.Name = "karikamoku7"
        Me.karikamoku7.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku7.TabIndex = 40
        Me.karikamoku7.Text = "科目名"
        Me.karikamoku7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou7
        '
        Me.karitekiyou7.BackColor = System.Drawing.Color.White
        Me.karitekiyou7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou7.Location = New System.Drawing.Point(239, 175)
        Me.karitekiyou7.Name = "karitekiyou7"
        Me.karitekiyou7.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou7.TabIndex = 51
        Me.karitekiyou7.Text = "借方摘要"
        Me.karitekiyou7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo7
        '
        Me.CreditMemo7.BackColor = System.Drawing.Color.White
        Me.CreditMemo7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo7.Location = New System.Drawing.Point(357, 175)
        Me.CreditMemo7.Name = "kasitekiyou7"
        Me.CreditMemo7.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo7.TabIndex = 62
        Me.CreditMemo7.Text = "貸方摘要"
        Me.CreditMemo7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode7
        '
        Me.kasicode7.BackColor = System.Drawing.Color.White
        Me.kasicode7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode7.Location = New System.Drawing.Point(475, 175)
        Me.kasicode7.Name = "kasicode7"
        Me.kasicode7.Size = New System.Drawing.Size(42, 22)
        Me.kasicode7.TabIndex = 73
        Me.kasicode7.Text = "コード"
        Me.kasicode7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku7
        '
        Me.kasikamoku7.BackColor = System.Drawing.Color.White
        Me.kasikamoku7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku7.Location = New System.Drawing.Point(523, 175)
        Me.kasikamoku7.Name = "kasikamoku7"
        Me.kasikamoku7.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku7.TabIndex = 84
        Me.kasikamoku7.Text = "科目名"
        Me.kasikamoku7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku7
        '
        Me.kasikingaku7.Canma = True
        Me.kasikingaku7.hyozero = False
        Me.kasikingaku7.Location = New System.Drawing.Point(593, 178)
        Me.kasikingaku7.Name = "kasikingaku7"
        Me.kasikingaku7.shoketa = 0
        Me.kasikingaku7.Shosu = False
        Me.kasikingaku7.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku7.TabEnter = True
        Me.kasikingaku7.TabIndex = 117
        Me.kasikingaku7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku7.Value = "0"
        Me.kasikingaku7.zeroketa = 4
        '
        'karikingaku8
        '
        Me.karikingaku8.Canma = True
        Me.karikingaku8.hyozero = False
        Me.karikingaku8.Location = New System.Drawing.Point(3, 203)
        Me.karikingaku8.Name = "karikingaku8"
        Me.karikingaku8.shoketa = 0
        Me.karikingaku8.Shosu = False
        Me.karikingaku8.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku8.TabEnter = True
        Me.karikingaku8.TabIndex = 118
        Me.karikingaku8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku8.Value = "0"
        Me.karikingaku8.zeroketa = 4
        '
        'karicode8
        '
        Me.karicode8.BackColor = System.Drawing.Color.White
        Me.karicode8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode8.Location = New System.Drawing.Point(121, 200)
        Me.karicode8.Name = "karicode8"
        Me.karicode8.Size = New System.Drawing.Size(42, 22)
        Me.karicode8.TabIndex = 31
        Me.karicode8.Text = "コード"
        Me.karicode8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku8
        '
        Me.karikamoku8.BackColor = System.Drawing.Color.White
        Me.karikamoku8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku8.Location = New System.Drawing.Point(169, 200)
        Me.karikamoku8.Name = "karikamoku8"
        Me.karikamoku8.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku8.TabIndex = 41
        Me.karikamoku8.Text = "科目名"
        Me.karikamoku8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou8
        '
        Me.karitekiyou8.BackColor = System.Drawing.Color.White
        Me.karitekiyou8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou8.Location = New System.Drawing.Point(239, 200)
        Me.karitekiyou8.Name = "karitekiyou8"
        Me.karitekiyou8.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou8.TabIndex = 52
        Me.karitekiyou8.Text = "借方摘要"
        Me.karitekiyou8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo8
        '
        Me.CreditMemo8.BackColor = System.Drawing.Color.White
        Me.CreditMemo8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo8.Location = New System.Drawing.Point(357, 200)
        Me.CreditMemo8.Name = "kasitekiyou8"
        Me.CreditMemo8.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo8.TabIndex = 63
        Me.CreditMemo8.Text = "貸方摘要"
        Me.CreditMemo8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode8
        '
        Me.kasicode8.BackColor = System.Drawing.Color.White
        Me.kasicode8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode8.Location = New System.Drawing.Point(475, 200)
        Me.kasicode8.Name = "kasicode8"
        Me.kasicode8.Size = New System.Drawing.Size(42, 22)
        Me.kasicode8.TabIndex = 74
        Me.kasicode8.Text = "コード"
        Me.kasicode8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku8
        '
        Me.kasikamoku8.BackColor = System.Drawing.Color.White
        Me.kasikamoku8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku8.Location = New System.Drawing.Point(523, 200)
        Me.kasikamoku8.Name = "kasikamoku8"
        Me.kasikamoku8.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku8.TabIndex = 85
        Me.kasikamoku8.Text = "科目名"
        Me.kasikamoku8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku8
        '
        Me.kasikingaku8.Canma = True
        Me.kasikingaku8.hyozero = False
        Me.kasikingaku8.Location = New System.Drawing.Point(593, 203)
        Me.kasikingaku8.Name = "kasikingaku8"
        Me.kasikingaku8.shoketa = 0
        Me.kasikingaku8.Shosu = False
        Me.kasikingaku8.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku8.TabEnter = True
        Me.kasikingaku8.TabIndex = 119
        Me.kasikingaku8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku8.Value = "0"
        Me.kasikingaku8.zeroketa = 4
        '
        'karikingaku9
        '
        Me.karikingaku9.Canma = True
        Me.karikingaku9.hyozero = False
        Me.karikingaku9.Location = New System.Drawing.Point(3, 228)
        Me.karikingaku9.Name = "karikingaku9"
        Me.karikingaku9.shoketa = 0
        Me.karikingaku9.Shosu = False
        Me.karikingaku9.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku9.TabEnter = True
        Me.karikingaku9.TabIndex = 120
        Me.karikingaku9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku9.Value = "0"
        Me.karikingaku9.zeroketa = 4
        '
        'karicode9
        '
        Me.karicode9.BackColor = System.Drawing.Color.White
        Me.karicode9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode9.Location = New System.Drawing.Point(121, 225)
        Me.karicode9.Name = "karicode9"
        Me.karicode9.Size = New System.Drawing.Size(42, 22)
        Me.karicode9.TabIndex = 32
        Me.karicode9.Text = "コード"
        Me.karicode9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku9
        '
        Me.karikamoku9.BackColor = System.Drawing.Color.White
        Me.karikamoku9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku9.Location = New System.Drawing.Point(169, 225)
        Me.karikamoku9.Name = "karikamoku9"
        Me.karikamoku9.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku9.TabIndex = 42
        Me.karikamoku9.Text = "科目名"
        Me.karikamoku9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou9
        '
        Me.karitekiyou9.BackColor = System.Drawing.Color.White
        Me.karitekiyou9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou9.Location = New System.Drawing.Point(239, 225)
        Me.karitekiyou9.Name = "karitekiyou9"
        Me.karitekiyou9.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou9.TabIndex = 53
        Me.karitekiyou9.Text = "借方摘要"
        Me.karitekiyou9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo9
        '
        Me.CreditMemo9.BackColor = System.Drawing.Color.White
        Me.CreditMemo9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo9.Location = New System.Drawing.Point(357, 225)
        Me.CreditMemo9.Name = "kasitekiyou9"
        Me.CreditMemo9.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo9.TabIndex = 64
        Me.CreditMemo9.Text = "貸方摘要"
        Me.CreditMemo9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode9
        '
        Me.kasicode9.BackColor = System.Drawing.Color.White
        Me.kasicode9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode9.Location = New System.Drawing.Point(475, 225)
        Me.kasicode9.Name = "kasicode9"
        Me.kasicode9.Size = New System.Drawing.Size(42, 22)
        Me.kasicode9.TabIndex = 75
        Me.kasicode9.Text = "コード"
        Me.kasicode9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku9
        '
        Me.kasikamoku9.BackColor = System.Drawing.Color.White
        Me.kasikamoku9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku9.Location = New System.Drawing.Point(523, 225)
        Me.kasikamoku9.Name = "kasikamoku9"
        Me.kasikamoku9.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku9.TabIndex = 86
        Me.kasikamoku9.Text = "科目名"
        Me.kasikamoku9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku9
        '
        Me.kasikingaku9.Canma = True
        Me.kasikingaku9.hyozero = False
        Me.kasikingaku9.Location = New System.Drawing.Point(593, 228)
        Me.kasikingaku9.Name = "kasikingaku9"
        Me.kasikingaku9.shoketa = 0
        Me.kasikingaku9.Shosu = False
        Me.kasikingaku9.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku9.TabEnter = True
        Me.kasikingaku9.TabIndex = 121
        Me.kasikingaku9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku9.Value = "0"
        Me.kasikingaku9.zeroketa = 4
        '
        'karikingaku10
        '
        Me.karikingaku10.Canma = True
        Me.karikingaku10.hyozero = False
        Me.karikingaku10.Location = New System.Drawing.Point(3, 253)
        Me.karikingaku10.Name = "karikingaku10"
        Me.karikingaku10.shoketa = 0
        Me.karikingaku10.Shosu = False
        Me.karikingaku10.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku10.TabEnter = True
        Me.karikingaku10.TabIndex = 122
        Me.karikingaku10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku10.Value = "0"
        Me.karikingaku10.zeroketa = 4
        '
        'karicode10
        '
        Me.karicode10.BackColor = System.Drawing.Color.White
        Me.karicode10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karicode10.Location = New System.Drawing.Point(121, 250)
        Me.karicode10.Name = "karicode10"
        Me.karicode10.Size = New System.Drawing.Size(42, 22)
        Me.karicode10.TabIndex = 33
        Me.karicode10.Text = "コード"
        Me.karicode10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karikamoku10
        '
        Me.karikamoku10.BackColor = System.Drawing.Color.White
        Me.karikamoku10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karikamoku10.Location = New System.Drawing.Point(169, 250)
        Me.karikamoku10.Name = "karikamoku10"
        Me.karikamoku10.Size = New System.Drawing.Size(64, 22)
        Me.karikamoku10.TabIndex = 43
        Me.karikamoku10.Text = "科目名"
        Me.karikamoku10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'karitekiyou10
        '
        Me.karitekiyou10.BackColor = System.Drawing.Color.White
        Me.karitekiyou10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.karitekiyou10.Location = New System.Drawing.Point(239, 250)
        Me.karitekiyou10.Name = "karitekiyou10"
        Me.karitekiyou10.Size = New System.Drawing.Size(112, 22)
        Me.karitekiyou10.TabIndex = 54
        Me.karitekiyou10.Text = "借方摘要"
        Me.karitekiyou10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreditMemo10
        '
        Me.CreditMemo10.BackColor = System.Drawing.Color.White
        Me.CreditMemo10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CreditMemo10.Location = New System.Drawing.Point(357, 250)
        Me.CreditMemo10.Name = "kasitekiyou10"
        Me.CreditMemo10.Size = New System.Drawing.Size(112, 22)
        Me.CreditMemo10.TabIndex = 65
        Me.CreditMemo10.Text = "貸方摘要"
        Me.CreditMemo10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasicode10
        '
        Me.kasicode10.BackColor = System.Drawing.Color.White
        Me.kasicode10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasicode10.Location = New System.Drawing.Point(475, 250)
        Me.kasicode10.Name = "kasicode10"
        Me.kasicode10.Size = New System.Drawing.Size(42, 22)
        Me.kasicode10.TabIndex = 76
        Me.kasicode10.Text = "コード"
        Me.kasicode10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikamoku10
        '
        Me.kasikamoku10.BackColor = System.Drawing.Color.White
        Me.kasikamoku10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kasikamoku10.Location = New System.Drawing.Point(523, 250)
        Me.kasikamoku10.Name = "kasikamoku10"
        Me.kasikamoku10.Size = New System.Drawing.Size(64, 22)
        Me.kasikamoku10.TabIndex = 87
        Me.kasikamoku10.Text = "科目名"
        Me.kasikamoku10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku10
        '
        Me.kasikingaku10.Canma = True
        Me.kasikingaku10.hyozero = False
        Me.kasikingaku10.Location = New System.Drawing.Point(593, 253)
        Me.kasikingaku10.Name = "kasikingaku10"
        Me.kasikingaku10.shoketa = 0
        Me.kasikingaku10.Shosu = False
        Me.kasikingaku10.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku10.TabEnter = True
        Me.kasikingaku10.TabIndex = 123
        Me.kasikingaku10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku10.Value = "0"
        Me.kasikingaku10.zeroketa = 4
        '
        'karikingaku11
        '
        Me.karikingaku11.Canma = True
        Me.karikingaku11.hyozero = False
        Me.karikingaku11.Location = New System.Drawing.Point(3, 278)
        Me.karikingaku11.Name = "karikingaku11"
        Me.karikingaku11.shoketa = 0
        Me.karikingaku11.Shosu = False
        Me.karikingaku11.Size = New System.Drawing.Size(112, 19)
        Me.karikingaku11.TabEnter = True
        Me.karikingaku11.TabIndex = 124
        Me.karikingaku11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.karikingaku11.Value = "0"
        Me.karikingaku11.zeroketa = 4
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(121, 275)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(466, 22)
        Me.Label82.TabIndex = 101
        Me.Label82.Text = "合計"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kasikingaku11
        '
        Me.kasikingaku11.Canma = True
        Me.kasikingaku11.hyozero = False
        Me.kasikingaku11.Location = New System.Drawing.Point(593, 278)
        Me.kasikingaku11.Name = "kasikingaku11"
        Me.kasikingaku11.shoketa = 0
        Me.kasikingaku11.Shosu = False
        Me.kasikingaku11.Size = New System.Drawing.Size(112, 19)
        Me.kasikingaku11.TabEnter = True
        Me.kasikingaku11.TabIndex = 125
        Me.kasikingaku11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kasikingaku11.Value = "0"
        Me.kasikingaku11.zeroketa = 4
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 93)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(712, 28)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 27)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "借方金額"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(121, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 27)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "借方科目"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(239, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 27)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "借方摘要"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(357, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 27)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "貸方摘要"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(475, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 27)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "貸方科目"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(593, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 27)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "貸方金額"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(649, 37)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 31)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "終了"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(553, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 31)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(256, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 27)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "日"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(185, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 27)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "月"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(104, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 27)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "年"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 27)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "令和"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(372, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 27)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "印刷しますか？"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(252, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 27)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "伝票の印刷"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.meisentaku)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(242, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(314, 92)
        Me.Panel1.TabIndex = 0
        '
        'meisentaku
        '
        Me.meisentaku.Canma = True
        Me.meisentaku.hyozero = False
        Me.meisentaku.Location = New System.Drawing.Point(89, 53)
        Me.meisentaku.Name = "meisentaku"
        Me.meisentaku.shoketa = 0
        Me.meisentaku.Shosu = False
        Me.meisentaku.Size = New System.Drawing.Size(36, 19)
        Me.meisentaku.TabEnter = True
        Me.meisentaku.TabIndex = 0
        Me.meisentaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.meisentaku.Value = "0"
        Me.meisentaku.zeroketa = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(144, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 27)
        Me.Label3.TabIndex = 2
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 27)
        Me.Label2.TabIndex = 1
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Yellow
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(80, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "賞与名称の選択"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.meisyou4)
        Me.Panel5.Controls.Add(Me.meisyou3)
        Me.Panel5.Controls.Add(Me.meisyou2)
        Me.Panel5.Controls.Add(Me.meisyou1)
        Me.Panel5.Controls.Add(Me.Label83)
        Me.Panel5.Location = New System.Drawing.Point(53, 10)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(183, 174)
        Me.Panel5.TabIndex = 16
        '
        'meisyou4
        '
        Me.meisyou4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.meisyou4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.meisyou4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.meisyou4.Location = New System.Drawing.Point(17, 127)
        Me.meisyou4.Name = "meisyou4"
        Me.meisyou4.Size = New System.Drawing.Size(155, 27)
        Me.meisyou4.TabIndex = 11
        Me.meisyou4.Text = "４．特別賞与"
        Me.meisyou4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'meisyou3
        '
        Me.meisyou3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.meisyou3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.meisyou3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.meisyou3.Location = New System.Drawing.Point(17, 100)
        Me.meisyou3.Name = "meisyou3"
        Me.meisyou3.Size = New System.Drawing.Size(155, 27)
        Me.meisyou3.TabIndex = 10
        Me.meisyou3.Text = "３．決算賞与"
        Me.meisyou3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'meisyou2
        '
        Me.meisyou2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.meisyou2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.meisyou2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.meisyou2.Location = New System.Drawing.Point(17, 73)
        Me.meisyou2.Name = "meisyou2"
        Me.meisyou2.Size = New System.Drawing.Size(155, 27)
        Me.meisyou2.TabIndex = 9
        Me.meisyou2.Text = "２．冬期賞与"
        Me.meisyou2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'meisyou1
        '
        Me.meisyou1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.meisyou1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.meisyou1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.meisyou1.Location = New System.Drawing.Point(17, 45)
        Me.meisyou1.Name = "meisyou1"
        Me.meisyou1.Size = New System.Drawing.Size(155, 27)
        Me.meisyou1.TabIndex = 8
        Me.meisyou1.Text = "１．夏期賞与"
        Me.meisyou1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(33, 13)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(121, 27)
        Me.Label83.TabIndex = 7
        Me.Label83.Text = "賞与名称"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsmDocument1
        '
        Me.CsmDocument1.DocumentName = "印刷"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'VoucherPrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 563)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmprncden"
        Me.Text = "賞与伝票の印刷"
        Me.Panel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
