Namespace Payslip
Partial Class frmkyuuyo
    Inherits System.Windows.Forms.Form

    '注記: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.kamoku0 = New System.Windows.Forms.Label()
        Me.kamoku1 = New System.Windows.Forms.Label()
        Me.kamoku2 = New System.Windows.Forms.Label()
        Me.kamoku3 = New System.Windows.Forms.Label()
        Me.kamoku4 = New System.Windows.Forms.Label()
        Me.TotalBox0 = New NorraNex.textex()
        Me.TotalBox1 = New NorraNex.textex()
        Me.TotalBox2 = New NorraNex.textex()
        Me.TotalBox3 = New NorraNex.textex()
        Me.TotalBox4 = New NorraNex.textex()
        Me.suutinyu0 = New NorraNex.textex()
        Me.suutinyu1 = New NorraNex.textex()
        Me.suutinyu2 = New NorraNex.textex()
        Me.suutinyu3 = New NorraNex.textex()
        Me.suutinyu4 = New NorraNex.textex()
        Me.kamoku5 = New System.Windows.Forms.Label()
        Me.kamoku6 = New System.Windows.Forms.Label()
        Me.kamoku7 = New System.Windows.Forms.Label()
        Me.kamoku8 = New System.Windows.Forms.Label()
        Me.kamoku9 = New System.Windows.Forms.Label()
        Me.TotalBox5 = New NorraNex.textex()
        Me.TotalBox6 = New NorraNex.textex()
        Me.TotalBox7 = New NorraNex.textex()
        Me.TotalBox8 = New NorraNex.textex()
        Me.TotalBox9 = New NorraNex.textex()
        Me.suutinyu5 = New NorraNex.textex()
        Me.suutinyu6 = New NorraNex.textex()
        Me.suutinyu7 = New NorraNex.textex()
        Me.suutinyu8 = New NorraNex.textex()
        Me.suutinyu9 = New NorraNex.textex()
        Me.kamoku10 = New System.Windows.Forms.Label()
        Me.kamoku11 = New System.Windows.Forms.Label()
        Me.kamoku12 = New System.Windows.Forms.Label()
        Me.kamoku13 = New System.Windows.Forms.Label()
        Me.kamoku14 = New System.Windows.Forms.Label()
        Me.TotalBox10 = New NorraNex.textex()
        Me.TotalBox11 = New NorraNex.textex()
        Me.TotalBox12 = New NorraNex.textex()
        Me.TotalBox13 = New NorraNex.textex()
        Me.TotalBox14 = New NorraNex.textex()
        Me.suutinyu10 = New NorraNex.textex()
        Me.suutinyu11 = New NorraNex.textex()
        Me.suutinyu12 = New NorraNex.textex()
        Me.suutinyu13 = New NorraNex.textex()
        Me.suutinyu14 = New NorraNex.textex()
        Me.kamoku15 = New System.Windows.Forms.Label()
        Me.kamoku16 = New System.Windows.Forms.Label()
        Me.kamoku17 = New System.Windows.Forms.Label()
        Me.kamoku18 = New System.Windows.Forms.Label()
        Me.kamoku19 = New System.Windows.Forms.Label()
        Me.TotalBox15 = New NorraNex.textex()
        Me.TotalBox16 = New NorraNex.textex()
        Me.TotalBox17 = New NorraNex.textex()
        Me.TotalBox18 = New NorraNex.textex()
        Me.TotalBox19 = New NorraNex.textex()
        Me.suutinyu15 = New NorraNex.textex()
        Me.suutinyu16 = New NorraNex.textex()
        Me.suutinyu17 = New NorraNex.textex()
        Me.suutinyu18 = New NorraNex.textex()
        Me.suutinyu19 = New NorraNex.textex()
        Me.kamoku20 = New System.Windows.Forms.Label()
        Me.kamoku21 = New System.Windows.Forms.Label()
        Me.kamoku22 = New System.Windows.Forms.Label()
        Me.kamoku23 = New System.Windows.Forms.Label()
        Me.kamoku24 = New System.Windows.Forms.Label()
        Me.TotalBox20 = New NorraNex.textex()
        Me.TotalBox21 = New NorraNex.textex()
        Me.TotalBox22 = New NorraNex.textex()
        Me.TotalBox23 = New NorraNex.textex()
        Me.TotalBox24 = New NorraNex.textex()
        Me.suutinyu20 = New NorraNex.textex()
        Me.suutinyu21 = New NorraNex.textex()
        Me.suutinyu22 = New NorraNex.textex()
        Me.suutinyu23 = New NorraNex.textex()
        Me.suutinyu24 = New NorraNex.textex()
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.PaymentFrameLabel = New System.Windows.Forms.Label()
        Me.xLabel1 = New System.Windows.Forms.Label()
        Me.pickakunin = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pickakunin.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku0)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku1)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku2)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku3)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku4)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox0)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox4)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu0)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu1)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu2)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu3)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu4)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku5)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku6)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku7)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku8)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku9)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox5)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox6)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox7)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox8)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox9)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu5)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu6)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu7)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu8)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu9)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku10)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku11)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku12)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku13)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku14)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox10)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox11)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox12)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox13)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox14)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu10)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu11)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu12)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu13)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu14)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku15)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku16)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku17)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku18)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku19)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox15)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox16)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox17)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox18)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox19)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu15)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu16)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu17)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu18)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu19)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku20)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku21)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku22)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku23)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku24)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox20)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox21)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox22)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox23)
        Me.FlowLayoutPanel1.Controls.Add(Me.TotalBox24)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu20)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu21)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu22)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu23)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu24)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(76, 109)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1159, 492)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'kamoku0
        '
        Me.kamoku0.BackColor = System.Drawing.Color.Cyan
        Me.kamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku0.Location = New System.Drawing.Point(0, 0)
        Me.kamoku0.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku0.Name = "kamoku0"
        Me.kamoku0.Size = New System.Drawing.Size(222, 35)
        Me.kamoku0.TabIndex = 0
        Me.kamoku0.Tag = "1"
        Me.kamoku0.Text = "基本手当（内訳）"
        Me.kamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku1
        '
        Me.kamoku1.BackColor = System.Drawing.Color.Cyan
        Me.kamoku1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku1.Location = New System.Drawing.Point(222, 0)
        Me.kamoku1.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku1.Name = "kamoku1"
        Me.kamoku1.Size = New System.Drawing.Size(222, 35)
        Me.kamoku1.TabIndex = 1
        Me.kamoku1.Tag = "1"
        Me.kamoku1.Text = "残業手当（内訳）"
        Me.kamoku1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku2
        '
        Me.kamoku2.BackColor = System.Drawing.Color.Cyan
        Me.kamoku2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku2.Location = New System.Drawing.Point(444, 0)
        Me.kamoku2.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku2.Name = "kamoku2"
        Me.kamoku2.Size = New System.Drawing.Size(222, 35)
        Me.kamoku2.TabIndex = 2
        Me.kamoku2.Tag = "1"
        Me.kamoku2.Text = "休日手当（内訳）"
        Me.kamoku2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku3
        '
        Me.kamoku3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku3.Location = New System.Drawing.Point(666, 0)
        Me.kamoku3.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku3.Name = "kamoku3"
        Me.kamoku3.Size = New System.Drawing.Size(222, 35)
        Me.kamoku3.TabIndex = 3
        Me.kamoku3.Tag = "1"
        Me.kamoku3.Text = "Label4"
        Me.kamoku3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku4
        '
        Me.kamoku4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku4.Location = New System.Drawing.Point(888, 0)
        Me.kamoku4.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku4.Name = "kamoku4"
        Me.kamoku4.Size = New System.Drawing.Size(222, 35)
        Me.kamoku4.TabIndex = 4
        Me.kamoku4.Tag = "1"
        Me.kamoku4.Text = "Label5"
        Me.kamoku4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalBox0
        '
        Me.TotalBox0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox0.Canma = True
        Me.TotalBox0.Enabled = False
        Me.TotalBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox0.hyozero = False
        Me.TotalBox0.Location = New System.Drawing.Point(0, 35)
        Me.TotalBox0.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox0.Multiline = True
        Me.TotalBox0.Name = "zensuu0"
        Me.TotalBox0.shoketa = 0
        Me.TotalBox0.Shosu = False
        Me.TotalBox0.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox0.TabEnter = True
        Me.TotalBox0.TabIndex = 5
        Me.TotalBox0.TabStop = False
        Me.TotalBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox0.Value = "0"
        Me.TotalBox0.zeroketa = 4
        '
        'TotalBox1
        '
        Me.TotalBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox1.Canma = True
        Me.TotalBox1.Enabled = False
        Me.TotalBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox1.hyozero = False
        Me.TotalBox1.Location = New System.Drawing.Point(222, 35)
        Me.TotalBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox1.Multiline = True
        Me.TotalBox1.Name = "zensuu1"
        Me.TotalBox1.shoketa = 0
        Me.TotalBox1.Shosu = False
        Me.TotalBox1.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox1.TabEnter = True
        Me.TotalBox1.TabIndex = 6
        Me.TotalBox1.TabStop = False
        Me.TotalBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox1.Value = "0"
        Me.TotalBox1.zeroketa = 4
        '
        'TotalBox2
        '
        Me.TotalBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox2.Canma = True
        Me.TotalBox2.Enabled = False
        Me.TotalBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox2.hyozero = False
        Me.TotalBox2.Location = New System.Drawing.Point(444, 35)
        Me.TotalBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox2.Multiline = True
        Me.TotalBox2.Name = "zensuu2"
        Me.TotalBox2.shoketa = 0
        Me.TotalBox2.Shosu = False
        Me.TotalBox2.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox2.TabEnter = True
        Me.TotalBox2.TabIndex = 7
        Me.TotalBox2.TabStop = False
        Me.TotalBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox2.Value = "0"
        Me.TotalBox2.zeroketa = 4
        '
        'TotalBox3
        '
        Me.TotalBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox3.Canma = True
        Me.TotalBox3.Enabled = False
        Me.TotalBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox3.hyozero = False
        Me.TotalBox3.Location = New System.Drawing.Point(666, 35)
        Me.TotalBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox3.Multiline = True
        Me.TotalBox3.Name = "zensuu3"
        Me.TotalBox3.shoketa = 0
        Me.TotalBox3.Shosu = False
        Me.TotalBox3.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox3.TabEnter = True
        Me.TotalBox3.TabIndex = 19
        Me.TotalBox3.TabStop = False
        Me.TotalBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox3.Value = "0"
        Me.TotalBox3.zeroketa = 4
        '
        'TotalBox4
        '
        Me.TotalBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox4.Canma = True
        Me.TotalBox4.Enabled = False
        Me.TotalBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox4.hyozero = False
        Me.TotalBox4.Location = New System.Drawing.Point(888, 35)
        Me.TotalBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox4.Multiline = True
        Me.TotalBox4.Name = "zensuu4"
        Me.TotalBox4.shoketa = 0
        Me.TotalBox4.Shosu = False
        Me.TotalBox4.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox4.TabEnter = True
        Me.TotalBox4.TabIndex = 20
        Me.TotalBox4.TabStop = False
        Me.TotalBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox4.Value = "0"
        Me.TotalBox4.zeroketa = 4
        '
        'suutinyu0
        '
        Me.suutinyu0.BackColor = System.Drawing.SystemColors.Window
        Me.suutinyu0.Canma = True
        Me.suutinyu0.Enabled = False
        Me.suutinyu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu0.hyozero = False
        Me.suutinyu0.Location = New System.Drawing.Point(0, 65)
        Me.suutinyu0.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu0.Multiline = True
        Me.suutinyu0.Name = "suutinyu0"
        Me.suutinyu0.shoketa = 0
        Me.suutinyu0.Shosu = False
        Me.suutinyu0.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu0.TabEnter = True
        Me.suutinyu0.TabIndex = 14
        Me.suutinyu0.TabStop = False
        Me.suutinyu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu0.Value = "0"
        Me.suutinyu0.zeroketa = 4
        '
        'suutinyu1
        '
        Me.suutinyu1.Canma = True
        Me.suutinyu1.Enabled = False
        Me.suutinyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu1.hyozero = False
        Me.suutinyu1.Location = New System.Drawing.Point(222, 65)
        Me.suutinyu1.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu1.Multiline = True
        Me.suutinyu1.Name = "suutinyu1"
        Me.suutinyu1.shoketa = 0
        Me.suutinyu1.Shosu = False
        Me.suutinyu1.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu1.TabEnter = True
        Me.suutinyu1.TabIndex = 15
        Me.suutinyu1.TabStop = False
        Me.suutinyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu1.Value = "0"
        Me.suutinyu1.zeroketa = 4
        '
        'suutinyu2
        '
        Me.suutinyu2.Canma = True
        Me.suutinyu2.Enabled = False
        Me.suutinyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu2.hyozero = False
        Me.suutinyu2.Location = New System.Drawing.Point(444, 65)
        Me.suutinyu2.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu2.Multiline = True
        Me.suutinyu2.Name = "suutinyu2"
        Me.suutinyu2.shoketa = 0
        Me.suutinyu2.Shosu = False
        Me.suutinyu2.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu2.TabEnter = True
        Me.suutinyu2.TabIndex = 16
        Me.suutinyu2.TabStop = False
        Me.suutinyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu2.Value = "0"
        Me.suutinyu2.zeroketa = 4
        '
        'suutinyu3
        '
        Me.suutinyu3.Canma = True
        Me.suutinyu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu3.hyozero = False
        Me.suutinyu3.Location = New System.Drawing.Point(666, 65)
        Me.suutinyu3.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu3.Multiline = True
        Me.suutinyu3.Name = "suutinyu3"
        Me.suutinyu3.shoketa = 0
        Me.suutinyu3.Shosu = False
        Me.suutinyu3.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu3.TabEnter = True
        Me.suutinyu3.TabIndex = 0
        Me.suutinyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu3.Value = "0"
        Me.suutinyu3.zeroketa = 4
        '
        'suutinyu4
        '
        Me.suutinyu4.Canma = True
        Me.suutinyu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu4.hyozero = False
        Me.suutinyu4.Location = New System.Drawing.Point(888, 65)
        Me.suutinyu4.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu4.Multiline = True
        Me.suutinyu4.Name = "suutinyu4"
        Me.suutinyu4.shoketa = 0
        Me.suutinyu4.Shosu = False
        Me.suutinyu4.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu4.TabEnter = True
        Me.suutinyu4.TabIndex = 1
        Me.suutinyu4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu4.Value = "0"
        Me.suutinyu4.zeroketa = 4
        '
        'kamoku5
        '
        Me.kamoku5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku5.Location = New System.Drawing.Point(0, 95)
        Me.kamoku5.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku5.Name = "kamoku5"
        Me.kamoku5.Size = New System.Drawing.Size(222, 35)
        Me.kamoku5.TabIndex = 15
        Me.kamoku5.Tag = "1"
        Me.kamoku5.Text = "Label6"
        Me.kamoku5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku6
        '
        Me.kamoku6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku6.Location = New System.Drawing.Point(222, 95)
        Me.kamoku6.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku6.Name = "kamoku6"
        Me.kamoku6.Size = New System.Drawing.Size(222, 35)
        Me.kamoku6.TabIndex = 16
        Me.kamoku6.Tag = "1"
        Me.kamoku6.Text = "Label7"
        Me.kamoku6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku7
        '
        Me.kamoku7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku7.Location = New System.Drawing.Point(444, 95)
        Me.kamoku7.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku7.Name = "kamoku7"
        Me.kamoku7.Size = New System.Drawing.Size(222, 35)
        Me.kamoku7.TabIndex = 17
        Me.kamoku7.Tag = "1"
        Me.kamoku7.Text = "Label8"
        Me.kamoku7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku8
        '
        Me.kamoku8.BackColor = System.Drawing.Color.Cyan
        Me.kamoku8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku8.Location = New System.Drawing.Point(666, 95)
        Me.kamoku8.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku8.Name = "kamoku8"
        Me.kamoku8.Size = New System.Drawing.Size(222, 35)
        Me.kamoku8.TabIndex = 18
        Me.kamoku8.Tag = "1"
        Me.kamoku8.Text = "通勤費（内訳）"
        Me.kamoku8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku9
        '
        Me.kamoku9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku9.Location = New System.Drawing.Point(888, 95)
        Me.kamoku9.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku9.Name = "kamoku9"
        Me.kamoku9.Size = New System.Drawing.Size(222, 35)
        Me.kamoku9.TabIndex = 19
        Me.kamoku9.Tag = "1"
        Me.kamoku9.Text = "Label10"
        Me.kamoku9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalBox5
        '
        Me.TotalBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox5.Canma = True
        Me.TotalBox5.Enabled = False
        Me.TotalBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox5.hyozero = False
        Me.TotalBox5.Location = New System.Drawing.Point(0, 130)
        Me.TotalBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox5.Multiline = True
        Me.TotalBox5.Name = "zensuu5"
        Me.TotalBox5.shoketa = 0
        Me.TotalBox5.Shosu = False
        Me.TotalBox5.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox5.TabEnter = True
        Me.TotalBox5.TabIndex = 20
        Me.TotalBox5.TabStop = False
        Me.TotalBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox5.Value = "0"
        Me.TotalBox5.zeroketa = 4
        '
        'TotalBox6
        '
        Me.TotalBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox6.Canma = True
        Me.TotalBox6.Enabled = False
        Me.TotalBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox6.hyozero = False
        Me.TotalBox6.Location = New System.Drawing.Point(222, 130)
        Me.TotalBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox6.Multiline = True
        Me.TotalBox6.Name = "zensuu6"
        Me.TotalBox6.shoketa = 0
        Me.TotalBox6.Shosu = False
        Me.TotalBox6.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox6.TabEnter = True
        Me.TotalBox6.TabIndex = 21
        Me.TotalBox6.TabStop = False
        Me.TotalBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox6.Value = "0"
        Me.TotalBox6.zeroketa = 4
        '
        'TotalBox7
        '
        Me.TotalBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox7.Canma = True
        Me.TotalBox7.Enabled = False
        Me.TotalBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox7.hyozero = False
        Me.TotalBox7.Location = New System.Drawing.Point(444, 130)
        Me.TotalBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox7.Multiline = True
        Me.TotalBox7.Name = "zensuu7"
        Me.TotalBox7.shoketa = 0
        Me.TotalBox7.Shosu = False
        Me.TotalBox7.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox7.TabEnter = True
        Me.TotalBox7.TabIndex = 22
        Me.TotalBox7.TabStop = False
        Me.TotalBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox7.Value = "0"
        Me.TotalBox7.zeroketa = 4
        '
        'TotalBox8
        '
        Me.TotalBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox8.Canma = True
        Me.TotalBox8.Enabled = False
        Me.TotalBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox8.hyozero = False
        Me.TotalBox8.Location = New System.Drawing.Point(666, 130)
        Me.TotalBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox8.Multiline = True
        Me.TotalBox8.Name = "zensuu8"
        Me.TotalBox8.shoketa = 0
        Me.TotalBox8.Shosu = False
        Me.TotalBox8.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox8.TabEnter = True
        Me.TotalBox8.TabIndex = 23
        Me.TotalBox8.TabStop = False
        Me.TotalBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox8.Value = "0"
        Me.TotalBox8.zeroketa = 4
        '
        'TotalBox9
        '
        Me.TotalBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox9.Canma = True
        Me.TotalBox9.Enabled = False
        Me.TotalBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox9.hyozero = False
        Me.TotalBox9.Location = New System.Drawing.Point(888, 130)
        Me.TotalBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox9.Multiline = True
        Me.TotalBox9.Name = "zensuu9"
        Me.TotalBox9.shoketa = 0
        Me.TotalBox9.Shosu = False
        Me.TotalBox9.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox9.TabEnter = True
        Me.TotalBox9.TabIndex = 24
        Me.TotalBox9.TabStop = False
        Me.TotalBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox9.Value = "0"
        Me.TotalBox9.zeroketa = 4
        '
        'suutinyu5
        '
        Me.suutinyu5.Canma = True
        Me.suutinyu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu5.hyozero = False
        Me.suutinyu5.Location = New System.Drawing.Point(0, 160)
        Me.suutinyu5.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu5.Multiline = True
        Me.suutinyu5.Name = "suutinyu5"
        Me.suutinyu5.shoketa = 0
        Me.suutinyu5.Shosu = False
        Me.suutinyu5.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu5.TabEnter = True
        Me.suutinyu5.TabIndex = 2
        Me.suutinyu5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu5.Value = "0"
        Me.suutinyu5.zeroketa = 4
        '
        'suutinyu6
        '
        Me.suutinyu6.Canma = True
        Me.suutinyu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu6.hyozero = False
        Me.suutinyu6.Location = New System.Drawing.Point(222, 160)
        Me.suutinyu6.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu6.Multiline = True
        Me.suutinyu6.Name = "suutinyu6"
        Me.suutinyu6.shoketa = 0
        Me.suutinyu6.Shosu = False
        Me.suutinyu6.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu6.TabEnter = True
        Me.suutinyu6.TabIndex = 3
        Me.suutinyu6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu6.Value = "0"
        Me.suutinyu6.zeroketa = 4
        '
        'suutinyu7
        '
        Me.suutinyu7.Canma = True
        Me.suutinyu7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu7.hyozero = False
        Me.suutinyu7.Location = New System.Drawing.Point(444, 160)
        Me.suutinyu7.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu7.Multiline = True
        Me.suutinyu7.Name = "suutinyu7"
        Me.suutinyu7.shoketa = 0
        Me.suutinyu7.Shosu = False
        Me.suutinyu7.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu7.TabEnter = True
        Me.suutinyu7.TabIndex = 4
        Me.suutinyu7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu7.Value = "0"
        Me.suutinyu7.zeroketa = 4
        '
        'suutinyu8
        '
        Me.suutinyu8.Canma = True
        Me.suutinyu8.Enabled = False
        Me.suutinyu8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu8.hyozero = False
        Me.suutinyu8.Location = New System.Drawing.Point(666, 160)
        Me.suutinyu8.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu8.Multiline = True
        Me.suutinyu8.Name = "suutinyu8"
        Me.suutinyu8.shoketa = 0
        Me.suutinyu8.Shosu = False
        Me.suutinyu8.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu8.TabEnter = True
        Me.suutinyu8.TabIndex = 16
        Me.suutinyu8.TabStop = False
        Me.suutinyu8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu8.Value = "0"
        Me.suutinyu8.zeroketa = 4
        '
        'suutinyu9
        '
        Me.suutinyu9.Canma = True
        Me.suutinyu9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu9.hyozero = False
        Me.suutinyu9.Location = New System.Drawing.Point(888, 160)
        Me.suutinyu9.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu9.Multiline = True
        Me.suutinyu9.Name = "suutinyu9"
        Me.suutinyu9.shoketa = 0
        Me.suutinyu9.Shosu = False
        Me.suutinyu9.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu9.TabEnter = True
        Me.suutinyu9.TabIndex = 29
        Me.suutinyu9.TabStop = False
        Me.suutinyu9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu9.Value = "0"
        Me.suutinyu9.zeroketa = 4
        '
        'kamoku10
        '
        Me.kamoku10.BackColor = System.Drawing.Color.Cyan
        Me.kamoku10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku10.Location = New System.Drawing.Point(0, 190)
        Me.kamoku10.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku10.Name = "kamoku10"
        Me.kamoku10.Size = New System.Drawing.Size(222, 35)
        Me.kamoku10.TabIndex = 30
        Me.kamoku10.Tag = "1"
        Me.kamoku10.Text = "非課税（内訳）"
        Me.kamoku10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku11
        '
        Me.kamoku11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku11.Location = New System.Drawing.Point(222, 190)
        Me.kamoku11.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku11.Name = "kamoku11"
        Me.kamoku11.Size = New System.Drawing.Size(222, 35)
        Me.kamoku11.TabIndex = 31
        Me.kamoku11.Tag = "1"
        Me.kamoku11.Text = "Label12"
        Me.kamoku11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku12
        '
        Me.kamoku12.BackColor = System.Drawing.Color.Cyan
        Me.kamoku12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku12.Location = New System.Drawing.Point(444, 190)
        Me.kamoku12.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku12.Name = "kamoku12"
        Me.kamoku12.Size = New System.Drawing.Size(222, 35)
        Me.kamoku12.TabIndex = 32
        Me.kamoku12.Tag = "1"
        Me.kamoku12.Text = "健康保険（表示）"
        Me.kamoku12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku13
        '
        Me.kamoku13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku13.Location = New System.Drawing.Point(666, 190)
        Me.kamoku13.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku13.Name = "kamoku13"
        Me.kamoku13.Size = New System.Drawing.Size(222, 35)
        Me.kamoku13.TabIndex = 33
        Me.kamoku13.Tag = "1"
        Me.kamoku13.Text = "Label14"
        Me.kamoku13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku14
        '
        Me.kamoku14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku14.Location = New System.Drawing.Point(888, 190)
        Me.kamoku14.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku14.Name = "kamoku14"
        Me.kamoku14.Size = New System.Drawing.Size(222, 35)
        Me.kamoku14.TabIndex = 34
        Me.kamoku14.Tag = "1"
        Me.kamoku14.Text = "Label15"
        Me.kamoku14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalBox10
        '
        Me.TotalBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox10.Canma = True
        Me.TotalBox10.Enabled = False
        Me.TotalBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox10.hyozero = False
        Me.TotalBox10.Location = New System.Drawing.Point(0, 225)
        Me.TotalBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox10.Multiline = True
        Me.TotalBox10.Name = "zensuu10"
        Me.TotalBox10.shoketa = 0
        Me.TotalBox10.Shosu = False
        Me.TotalBox10.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox10.TabEnter = True
        Me.TotalBox10.TabIndex = 35
        Me.TotalBox10.TabStop = False
        Me.TotalBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox10.Value = "0"
        Me.TotalBox10.zeroketa = 4
        '
        'TotalBox11
        '
        Me.TotalBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox11.Canma = True
        Me.TotalBox11.Enabled = False
        Me.TotalBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox11.hyozero = False
        Me.TotalBox11.Location = New System.Drawing.Point(222, 225)
        Me.TotalBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox11.Multiline = True
        Me.TotalBox11.Name = "zensuu11"
        Me.TotalBox11.shoketa = 0
        Me.TotalBox11.Shosu = False
        Me.TotalBox11.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox11.TabEnter = True
        Me.TotalBox11.TabIndex = 36
        Me.TotalBox11.TabStop = False
        Me.TotalBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox11.Value = "0"
        Me.TotalBox11.zeroketa = 4
        '
        'TotalBox12
        '
        Me.TotalBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox12.Canma = True
        Me.TotalBox12.Enabled = False
        Me.TotalBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox12.hyozero = False
        Me.TotalBox12.Location = New System.Drawing.Point(444, 225)
        Me.TotalBox12.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox12.Multiline = True
        Me.TotalBox12.Name = "zensuu12"
        Me.TotalBox12.shoketa = 0
        Me.TotalBox12.Shosu = False
        Me.TotalBox12.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox12.TabEnter = True
        Me.TotalBox12.TabIndex = 37
        Me.TotalBox12.TabStop = False
        Me.TotalBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox12.Value = "0"
        Me.TotalBox12.zeroketa = 4
        '
        'TotalBox13
        '
        Me.TotalBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox13.Canma = True
        Me.TotalBox13.Enabled = False
        Me.TotalBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox13.hyozero = False
        Me.TotalBox13.Location = New System.Drawing.Point(666, 225)
        Me.TotalBox13.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox13.Multiline = True
        Me.TotalBox13.Name = "zensuu13"
        Me.TotalBox13.shoketa = 0
        Me.TotalBox13.Shosu = False
        Me.TotalBox13.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox13.TabEnter = True
        Me.TotalBox13.TabIndex = 38
        Me.TotalBox13.TabStop = False
        Me.TotalBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox13.Value = "0"
        Me.TotalBox13.zeroketa = 4
        '
        'TotalBox14
        '
        Me.TotalBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox14.Canma = True
        Me.TotalBox14.Enabled = False
        Me.TotalBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox14.hyozero = False
        Me.TotalBox14.Location = New System.Drawing.Point(888, 225)
        Me.TotalBox14.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox14.Multiline = True
        Me.TotalBox14.Name = "zensuu14"
        Me.TotalBox14.shoketa = 0
        Me.TotalBox14.Shosu = False
        Me.TotalBox14.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox14.TabEnter = True
        Me.TotalBox14.TabIndex = 39
        Me.TotalBox14.TabStop = False
        Me.TotalBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox14.Value = "0"
        Me.TotalBox14.zeroketa = 4
        '
        'suutinyu10
        '
        Me.suutinyu10.Canma = True
        Me.suutinyu10.Enabled = False
        Me.suutinyu10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu10.hyozero = False
        Me.suutinyu10.Location = New System.Drawing.Point(0, 255)
        Me.suutinyu10.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu10.Multiline = True
        Me.suutinyu10.Name = "suutinyu10"
        Me.suutinyu10.shoketa = 0
        Me.suutinyu10.Shosu = False
        Me.suutinyu10.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu10.TabEnter = True
        Me.suutinyu10.TabIndex = 19
        Me.suutinyu10.TabStop = False
        Me.suutinyu10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu10.Value = "0"
        Me.suutinyu10.zeroketa = 4
        '
        'suutinyu11
        '
        Me.suutinyu11.Canma = True
        Me.suutinyu11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu11.hyozero = False
        Me.suutinyu11.Location = New System.Drawing.Point(222, 255)
        Me.suutinyu11.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu11.Multiline = True
        Me.suutinyu11.Name = "suutinyu11"
        Me.suutinyu11.shoketa = 0
        Me.suutinyu11.Shosu = False
        Me.suutinyu11.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu11.TabEnter = True
        Me.suutinyu11.TabIndex = 17
        Me.suutinyu11.TabStop = False
        Me.suutinyu11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu11.Value = "0"
        Me.suutinyu11.zeroketa = 4
        '
        'suutinyu12
        '
        Me.suutinyu12.Canma = True
        Me.suutinyu12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu12.hyozero = False
        Me.suutinyu12.Location = New System.Drawing.Point(444, 255)
        Me.suutinyu12.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu12.Multiline = True
        Me.suutinyu12.Name = "suutinyu12"
        Me.suutinyu12.shoketa = 0
        Me.suutinyu12.Shosu = False
        Me.suutinyu12.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu12.TabEnter = True
        Me.suutinyu12.TabIndex = 5
        Me.suutinyu12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu12.Value = "0"
        Me.suutinyu12.zeroketa = 4
        '
        'suutinyu13
        '
        Me.suutinyu13.Canma = True
        Me.suutinyu13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu13.hyozero = False
        Me.suutinyu13.Location = New System.Drawing.Point(666, 255)
        Me.suutinyu13.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu13.Multiline = True
        Me.suutinyu13.Name = "suutinyu13"
        Me.suutinyu13.shoketa = 0
        Me.suutinyu13.Shosu = False
        Me.suutinyu13.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu13.TabEnter = False
        Me.suutinyu13.TabIndex = 6
        Me.suutinyu13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu13.Value = "0"
        Me.suutinyu13.zeroketa = 4
        '
        'suutinyu14
        '
        Me.suutinyu14.Canma = True
        Me.suutinyu14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu14.hyozero = False
        Me.suutinyu14.Location = New System.Drawing.Point(888, 255)
        Me.suutinyu14.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu14.Multiline = True
        Me.suutinyu14.Name = "suutinyu14"
        Me.suutinyu14.shoketa = 0
        Me.suutinyu14.Shosu = False
        Me.suutinyu14.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu14.TabEnter = True
        Me.suutinyu14.TabIndex = 7
        Me.suutinyu14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu14.Value = "0"
        Me.suutinyu14.zeroketa = 4
        '
        'kamoku15
        '
        Me.kamoku15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku15.Location = New System.Drawing.Point(0, 285)
        Me.kamoku15.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku15.Name = "kamoku15"
        Me.kamoku15.Size = New System.Drawing.Size(222, 35)
        Me.kamoku15.TabIndex = 45
        Me.kamoku15.Tag = "1"
        Me.kamoku15.Text = "Label16"
        Me.kamoku15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku16
        '
        Me.kamoku16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku16.Location = New System.Drawing.Point(222, 285)
        Me.kamoku16.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku16.Name = "kamoku16"
        Me.kamoku16.Size = New System.Drawing.Size(222, 35)
        Me.kamoku16.TabIndex = 46
        Me.kamoku16.Tag = "1"
        Me.kamoku16.Text = "Label17"
        Me.kamoku16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku17
        '
        Me.kamoku17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku17.Location = New System.Drawing.Point(444, 285)
        Me.kamoku17.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku17.Name = "kamoku17"
        Me.kamoku17.Size = New System.Drawing.Size(222, 35)
        Me.kamoku17.TabIndex = 47
        Me.kamoku17.Tag = "1"
        Me.kamoku17.Text = "Label18"
        Me.kamoku17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku18
        '
        Me.kamoku18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku18.Location = New System.Drawing.Point(666, 285)
        Me.kamoku18.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku18.Name = "kamoku18"
        Me.kamoku18.Size = New System.Drawing.Size(222, 35)
        Me.kamoku18.TabIndex = 48
        Me.kamoku18.Tag = "1"
        Me.kamoku18.Text = "Label19"
        Me.kamoku18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku19
        '
        Me.kamoku19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku19.Location = New System.Drawing.Point(888, 285)
        Me.kamoku19.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku19.Name = "kamoku19"
        Me.kamoku19.Size = New System.Drawing.Size(222, 35)
        Me.kamoku19.TabIndex = 49
        Me.kamoku19.Tag = "1"
        Me.kamoku19.Text = "Label20"
        Me.kamoku19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalBox15
        '
        Me.TotalBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox15.Canma = True
        Me.TotalBox15.Enabled = False
        Me.TotalBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox15.hyozero = False
        Me.TotalBox15.Location = New System.Drawing.Point(0, 320)
        Me.TotalBox15.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox15.Multiline = True
        Me.TotalBox15.Name = "zensuu15"
        Me.TotalBox15.shoketa = 0
        Me.TotalBox15.Shosu = False
        Me.TotalBox15.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox15.TabEnter = True
        Me.TotalBox15.TabIndex = 50
        Me.TotalBox15.TabStop = False
        Me.TotalBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox15.Value = "0"
        Me.TotalBox15.zeroketa = 4
        '
        'TotalBox16
        '
        Me.TotalBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox16.Canma = True
        Me.TotalBox16.Enabled = False
        Me.TotalBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox16.hyozero = False
        Me.TotalBox16.Location = New System.Drawing.Point(222, 320)
        Me.TotalBox16.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox16.Multiline = True
        Me.TotalBox16.Name = "zensuu16"
        Me.TotalBox16.shoketa = 0
        Me.TotalBox16.Shosu = False
        Me.TotalBox16.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox16.TabEnter = True
        Me.TotalBox16.TabIndex = 51
        Me.TotalBox16.TabStop = False
        Me.TotalBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox16.Value = "0"
        Me.TotalBox16.zeroketa = 4
        '
        'TotalBox17
        '
        Me.TotalBox17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox17.Canma = True
        Me.TotalBox17.Enabled = False
        Me.TotalBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox17.hyozero = False
        Me.TotalBox17.Location = New System.Drawing.Point(444, 320)
        Me.TotalBox17.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox17.Multiline = True
        Me.TotalBox17.Name = "zensuu17"
        Me.TotalBox17.shoketa = 0
        Me.TotalBox17.Shosu = False
        Me.TotalBox17.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox17.TabEnter = True
        Me.TotalBox17.TabIndex = 52
        Me.TotalBox17.TabStop = False
        Me.TotalBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox17.Value = "0"
        Me.TotalBox17.zeroketa = 4
        '
        'TotalBox18
        '
        Me.TotalBox18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox18.Canma = True
        Me.TotalBox18.Enabled = False
        Me.TotalBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox18.hyozero = False
        Me.TotalBox18.Location = New System.Drawing.Point(666, 320)
        Me.TotalBox18.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox18.Multiline = True
        Me.TotalBox18.Name = "zensuu18"
        Me.TotalBox18.shoketa = 0
        Me.TotalBox18.Shosu = False
        Me.TotalBox18.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox18.TabEnter = True
        Me.TotalBox18.TabIndex = 53
        Me.TotalBox18.TabStop = False
        Me.TotalBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox18.Value = "0"
        Me.TotalBox18.zeroketa = 4
        '
        'TotalBox19
        '
        Me.TotalBox19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox19.Canma = True
        Me.TotalBox19.Enabled = False
        Me.TotalBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox19.hyozero = False
        Me.TotalBox19.Location = New System.Drawing.Point(888, 320)
        Me.TotalBox19.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox19.Multiline = True
        Me.TotalBox19.Name = "zensuu19"
        Me.TotalBox19.shoketa = 0
        Me.TotalBox19.Shosu = False
        Me.TotalBox19.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox19.TabEnter = True
        Me.TotalBox19.TabIndex = 54
        Me.TotalBox19.TabStop = False
        Me.TotalBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox19.Value = "0"
        Me.TotalBox19.zeroketa = 4
        '
        'suutinyu15
        '
        Me.suutinyu15.Canma = True
        Me.suutinyu15.Enabled = False
        Me.suutinyu15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu15.hyozero = False
        Me.suutinyu15.Location = New System.Drawing.Point(0, 350)
        Me.suutinyu15.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu15.Multiline = True
        Me.suutinyu15.Name = "suutinyu15"
        Me.suutinyu15.shoketa = 0
        Me.suutinyu15.Shosu = False
        Me.suutinyu15.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu15.TabEnter = True
        Me.suutinyu15.TabIndex = 18
        Me.suutinyu15.TabStop = False
        Me.suutinyu15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu15.Value = "0"
        Me.suutinyu15.zeroketa = 4
        '
        'suutinyu16
        '
        Me.suutinyu16.Canma = True
        Me.suutinyu16.Enabled = False
        Me.suutinyu16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu16.hyozero = False
        Me.suutinyu16.Location = New System.Drawing.Point(222, 350)
        Me.suutinyu16.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu16.Multiline = True
        Me.suutinyu16.Name = "suutinyu16"
        Me.suutinyu16.shoketa = 0
        Me.suutinyu16.Shosu = False
        Me.suutinyu16.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu16.TabEnter = True
        Me.suutinyu16.TabIndex = 19
        Me.suutinyu16.TabStop = False
        Me.suutinyu16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu16.Value = "0"
        Me.suutinyu16.zeroketa = 4
        '
        'suutinyu17
        '
        Me.suutinyu17.Canma = True
        Me.suutinyu17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu17.hyozero = False
        Me.suutinyu17.Location = New System.Drawing.Point(444, 350)
        Me.suutinyu17.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu17.Multiline = True
        Me.suutinyu17.Name = "suutinyu17"
        Me.suutinyu17.shoketa = 0
        Me.suutinyu17.Shosu = False
        Me.suutinyu17.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu17.TabEnter = True
        Me.suutinyu17.TabIndex = 8
        Me.suutinyu17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu17.Value = "0"
        Me.suutinyu17.zeroketa = 0
        '
        'suutinyu18
        '
        Me.suutinyu18.Canma = True
        Me.suutinyu18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu18.hyozero = False
        Me.suutinyu18.Location = New System.Drawing.Point(666, 350)
        Me.suutinyu18.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu18.Multiline = True
        Me.suutinyu18.Name = "suutinyu18"
        Me.suutinyu18.shoketa = 0
        Me.suutinyu18.Shosu = False
        Me.suutinyu18.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu18.TabEnter = True
        Me.suutinyu18.TabIndex = 9
        Me.suutinyu18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu18.Value = "0"
        Me.suutinyu18.zeroketa = 4
        '
        'suutinyu19
        '
        Me.suutinyu19.Canma = True
        Me.suutinyu19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu19.hyozero = False
        Me.suutinyu19.Location = New System.Drawing.Point(888, 350)
        Me.suutinyu19.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu19.Multiline = True
        Me.suutinyu19.Name = "suutinyu19"
        Me.suutinyu19.shoketa = 0
        Me.suutinyu19.Shosu = False
        Me.suutinyu19.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu19.TabEnter = True
        Me.suutinyu19.TabIndex = 10
        Me.suutinyu19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu19.Value = "0"
        Me.suutinyu19.zeroketa = 4
        '
        'kamoku20
        '
        Me.kamoku20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku20.Location = New System.Drawing.Point(0, 380)
        Me.kamoku20.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku20.Name = "kamoku20"
        Me.kamoku20.Size = New System.Drawing.Size(222, 35)
        Me.kamoku20.TabIndex = 60
        Me.kamoku20.Tag = "1"
        Me.kamoku20.Text = "Label21"
        Me.kamoku20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku21
        '
        Me.kamoku21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku21.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku21.Location = New System.Drawing.Point(222, 380)
        Me.kamoku21.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku21.Name = "kamoku21"
        Me.kamoku21.Size = New System.Drawing.Size(222, 35)
        Me.kamoku21.TabIndex = 61
        Me.kamoku21.Tag = "1"
        Me.kamoku21.Text = "Label22"
        Me.kamoku21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku22
        '
        Me.kamoku22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku22.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku22.Location = New System.Drawing.Point(444, 380)
        Me.kamoku22.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku22.Name = "kamoku22"
        Me.kamoku22.Size = New System.Drawing.Size(222, 35)
        Me.kamoku22.TabIndex = 62
        Me.kamoku22.Tag = "1"
        Me.kamoku22.Text = "Label23"
        Me.kamoku22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku23
        '
        Me.kamoku23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku23.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku23.Location = New System.Drawing.Point(666, 380)
        Me.kamoku23.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku23.Name = "kamoku23"
        Me.kamoku23.Size = New System.Drawing.Size(222, 35)
        Me.kamoku23.TabIndex = 63
        Me.kamoku23.Tag = "1"
        Me.kamoku23.Text = "Label24"
        Me.kamoku23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku24
        '
        Me.kamoku24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku24.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku24.Location = New System.Drawing.Point(888, 380)
        Me.kamoku24.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku24.Name = "kamoku24"
        Me.kamoku24.Size = New System.Drawing.Size(222, 35)
        Me.kamoku24.TabIndex = 64
        Me.kamoku24.Tag = "1"
        Me.kamoku24.Text = "Label25"
        Me.kamoku24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalBox20
        '
        Me.TotalBox20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox20.Canma = True
        Me.TotalBox20.Enabled = False
        Me.TotalBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox20.hyozero = False
        Me.TotalBox20.Location = New System.Drawing.Point(0, 415)
        Me.TotalBox20.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox20.Multiline = True
        Me.TotalBox20.Name = "zensuu20"
        Me.TotalBox20.shoketa = 0
        Me.TotalBox20.Shosu = False
        Me.TotalBox20.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox20.TabEnter = True
        Me.TotalBox20.TabIndex = 65
        Me.TotalBox20.TabStop = False
        Me.TotalBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox20.Value = "0"
        Me.TotalBox20.zeroketa = 4
        '
        'TotalBox21
        '
        Me.TotalBox21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox21.Canma = True
        Me.TotalBox21.Enabled = False
        Me.TotalBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox21.hyozero = False
        Me.TotalBox21.Location = New System.Drawing.Point(222, 415)
        Me.TotalBox21.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox21.Multiline = True
        Me.TotalBox21.Name = "zensuu21"
        Me.TotalBox21.shoketa = 0
        Me.TotalBox21.Shosu = False
        Me.TotalBox21.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox21.TabEnter = True
        Me.TotalBox21.TabIndex = 66
        Me.TotalBox21.TabStop = False
        Me.TotalBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox21.Value = "0"
        Me.TotalBox21.zeroketa = 4
        '
        'TotalBox22
        '
        Me.TotalBox22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox22.Canma = True
        Me.TotalBox22.Enabled = False
        Me.TotalBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox22.hyozero = False
        Me.TotalBox22.Location = New System.Drawing.Point(444, 415)
        Me.TotalBox22.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox22.Multiline = True
        Me.TotalBox22.Name = "zensuu22"
        Me.TotalBox22.shoketa = 0
        Me.TotalBox22.Shosu = False
        Me.TotalBox22.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox22.TabEnter = True
        Me.TotalBox22.TabIndex = 67
        Me.TotalBox22.TabStop = False
        Me.TotalBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox22.Value = "0"
        Me.TotalBox22.zeroketa = 4
        '
        'TotalBox23
        '
        Me.TotalBox23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox23.Canma = True
        Me.TotalBox23.Enabled = False
        Me.TotalBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox23.hyozero = False
        Me.TotalBox23.Location = New System.Drawing.Point(666, 415)
        Me.TotalBox23.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox23.Multiline = True
        Me.TotalBox23.Name = "zensuu23"
        Me.TotalBox23.shoketa = 0
        Me.TotalBox23.Shosu = False
        Me.TotalBox23.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox23.TabEnter = True
        Me.TotalBox23.TabIndex = 68
        Me.TotalBox23.TabStop = False
        Me.TotalBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox23.Value = "0"
        Me.TotalBox23.zeroketa = 4
        '
        'TotalBox24
        '
        Me.TotalBox24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBox24.Canma = True
        Me.TotalBox24.Enabled = False
        Me.TotalBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBox24.hyozero = False
        Me.TotalBox24.Location = New System.Drawing.Point(888, 415)
        Me.TotalBox24.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalBox24.Multiline = True
        Me.TotalBox24.Name = "zensuu24"
        Me.TotalBox24.shoketa = 0
        Me.TotalBox24.Shosu = False
        Me.TotalBox24.Size = New System.Drawing.Size(222, 30)
        Me.TotalBox24.TabEnter = True
        Me.TotalBox24.TabIndex = 69
        Me.TotalBox24.TabStop = False
        Me.TotalBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalBox24.Value = "0"
        Me.TotalBox24.zeroketa = 4
        '
        'suutinyu20
        '
        Me.suutinyu20.Canma = True
        Me.suutinyu20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu20.hyozero = False
        Me.suutinyu20.Location = New System.Drawing.Point(0, 445)
        Me.suutinyu20.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu20.Multiline = True
        Me.suutinyu20.Name = "suutinyu20"
        Me.suutinyu20.shoketa = 0
        Me.suutinyu20.Shosu = False
        Me.suutinyu20.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu20.TabEnter = True
        Me.suutinyu20.TabIndex = 11
        Me.suutinyu20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu20.Value = "0"
        Me.suutinyu20.zeroketa = 4
        '
        'suutinyu21
        '
        Me.suutinyu21.Canma = True
        Me.suutinyu21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu21.hyozero = False
        Me.suutinyu21.Location = New System.Drawing.Point(222, 445)
        Me.suutinyu21.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu21.Multiline = True
        Me.suutinyu21.Name = "suutinyu21"
        Me.suutinyu21.shoketa = 0
        Me.suutinyu21.Shosu = False
        Me.suutinyu21.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu21.TabEnter = True
        Me.suutinyu21.TabIndex = 12
        Me.suutinyu21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu21.Value = "0"
        Me.suutinyu21.zeroketa = 4
        '
        'suutinyu22
        '
        Me.suutinyu22.Canma = True
        Me.suutinyu22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu22.hyozero = False
        Me.suutinyu22.Location = New System.Drawing.Point(444, 445)
        Me.suutinyu22.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu22.Multiline = True
        Me.suutinyu22.Name = "suutinyu22"
        Me.suutinyu22.shoketa = 0
        Me.suutinyu22.Shosu = False
        Me.suutinyu22.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu22.TabEnter = True
        Me.suutinyu22.TabIndex = 13
        Me.suutinyu22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu22.Value = "0"
        Me.suutinyu22.zeroketa = 4
        '
        'suutinyu23
        '
        Me.suutinyu23.Canma = True
        Me.suutinyu23.Enabled = False
        Me.suutinyu23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu23.hyozero = False
        Me.suutinyu23.Location = New System.Drawing.Point(666, 445)
        Me.suutinyu23.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu23.Multiline = True
        Me.suutinyu23.Name = "suutinyu23"
        Me.suutinyu23.shoketa = 0
        Me.suutinyu23.Shosu = False
        Me.suutinyu23.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu23.TabEnter = True
        Me.suutinyu23.TabIndex = 22
        Me.suutinyu23.TabStop = False
        Me.suutinyu23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu23.Value = "0"
        Me.suutinyu23.zeroketa = 4
        '
        'suutinyu24
        '
        Me.suutinyu24.Canma = True
        Me.suutinyu24.Enabled = False
        Me.suutinyu24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suutinyu24.hyozero = False
        Me.suutinyu24.Location = New System.Drawing.Point(888, 445)
        Me.suutinyu24.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu24.Multiline = True
        Me.suutinyu24.Name = "suutinyu24"
        Me.suutinyu24.shoketa = 0
        Me.suutinyu24.Shosu = False
        Me.suutinyu24.Size = New System.Drawing.Size(222, 30)
        Me.suutinyu24.TabEnter = True
        Me.suutinyu24.TabIndex = 23
        Me.suutinyu24.TabStop = False
        Me.suutinyu24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu24.Value = "0"
        Me.suutinyu24.zeroketa = 4
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.Maroon
        Me.midasi0.Location = New System.Drawing.Point(461, 9)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(377, 50)
        Me.midasi0.TabIndex = 1
        Me.midasi0.Text = "令和　年　月分　給料明細"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NameLabel
        '
        Me.NameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NameLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NameLabel.ForeColor = System.Drawing.Color.Red
        Me.NameLabel.Location = New System.Drawing.Point(74, 59)
        Me.NameLabel.Name = "namaehyouji"
        Me.NameLabel.Size = New System.Drawing.Size(301, 47)
        Me.NameLabel.TabIndex = 2
        Me.NameLabel.Text = "氏名"
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PaymentFrameLabel
        '
        Me.PaymentFrameLabel.BackColor = System.Drawing.Color.Cyan
        Me.PaymentFrameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PaymentFrameLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PaymentFrameLabel.ForeColor = System.Drawing.Color.Red
        Me.PaymentFrameLabel.Location = New System.Drawing.Point(961, 59)
        Me.PaymentFrameLabel.Name = "shikyuwaku"
        Me.PaymentFrameLabel.Size = New System.Drawing.Size(271, 39)
        Me.PaymentFrameLabel.TabIndex = 3
        Me.PaymentFrameLabel.Text = "支給日：令和　年　月　日"
        Me.PaymentFrameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xLabel1
        '
        Me.xLabel1.BackColor = System.Drawing.Color.Cyan
        Me.xLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xLabel1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xLabel1.ForeColor = System.Drawing.Color.Red
        Me.xLabel1.Location = New System.Drawing.Point(76, 655)
        Me.xLabel1.Name = "xLabel1"
        Me.xLabel1.Size = New System.Drawing.Size(454, 36)
        Me.xLabel1.TabIndex = 4
        Me.xLabel1.Text = "扶養親族は　歳以上（令和　年月日前生まれ）です"
        Me.xLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pickakunin
        '
        Me.pickakunin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pickakunin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pickakunin.Controls.Add(Me.Button3)
        Me.pickakunin.Controls.Add(Me.Button2)
        Me.pickakunin.Controls.Add(Me.Button1)
        Me.pickakunin.Controls.Add(Me.Label26)
        Me.pickakunin.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pickakunin.Location = New System.Drawing.Point(764, 658)
        Me.pickakunin.Name = "pickakunin"
        Me.pickakunin.Size = New System.Drawing.Size(450, 36)
        Me.pickakunin.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(341, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 28)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "中止"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Yellow
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(262, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 28)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "いいえ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Lime
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(183, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 28)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(16, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(142, 22)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "よろしいですか？"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(74, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(252, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "前項目（PageUp)次項目(PageDown)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GradeEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1306, 707)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.pickakunin)
        Me.Controls.Add(Me.xLabel1)
        Me.Controls.Add(Me.PaymentFrameLabel)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.midasi0)
        Me.Name = "frmkyuuyo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "給料明細入力"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pickakunin.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
