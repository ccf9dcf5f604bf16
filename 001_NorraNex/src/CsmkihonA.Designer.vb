<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CsmkihonA
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.kamoku0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.zendata0 = New NorraNex.textex()
        Me.zendata1 = New NorraNex.textex()
        Me.zendata2 = New NorraNex.textex()
        Me.zendata3 = New NorraNex.textex()
        Me.zendata4 = New NorraNex.textex()
        Me.suutinyu0 = New NorraNex.textex()
        Me.suutinyu1 = New NorraNex.textex()
        Me.suutinyu2 = New NorraNex.textex()
        Me.suutinyu3 = New NorraNex.textex()
        Me.suutinyu4 = New NorraNex.textex()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.zendata5 = New NorraNex.textex()
        Me.zendata6 = New NorraNex.textex()
        Me.zendata7 = New NorraNex.textex()
        Me.zendata8 = New NorraNex.textex()
        Me.suutinyu5 = New NorraNex.textex()
        Me.suutinyu6 = New NorraNex.textex()
        Me.suutinyu7 = New NorraNex.textex()
        Me.suutinyu8 = New NorraNex.textex()
        Me.midasi1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.namaehyouji = New System.Windows.Forms.Label()
        Me.shikyuwaku = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku0)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata0)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata1)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata2)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata3)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata4)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu0)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu1)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu2)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu3)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata5)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata6)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata7)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata8)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu5)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu6)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu7)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu8)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(44, 118)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(577, 170)
        Me.FlowLayoutPanel1.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 29)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "欠勤日数"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku0
        '
        Me.kamoku0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku0.Location = New System.Drawing.Point(76, 0)
        Me.kamoku0.Name = "kamoku0"
        Me.kamoku0.Size = New System.Drawing.Size(67, 29)
        Me.kamoku0.TabIndex = 18
        Me.kamoku0.Text = "勤務日数"
        Me.kamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(149, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 29)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "基本金額"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(289, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 29)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "欠勤単価"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(429, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 29)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "欠勤控除"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'zendata0
        '
        Me.zendata0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata0.Canma = True
        Me.zendata0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata0.hyozero = False
        Me.zendata0.Location = New System.Drawing.Point(3, 32)
        Me.zendata0.Name = "zendata0"
        Me.zendata0.shoketa = 0
        Me.zendata0.Shosu = False
        Me.zendata0.Size = New System.Drawing.Size(67, 19)
        Me.zendata0.TabEnter = True
        Me.zendata0.TabIndex = 9
        Me.zendata0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata0.Value = "0"
        Me.zendata0.zeroketa = 4
        '
        'zendata1
        '
        Me.zendata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata1.Canma = True
        Me.zendata1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata1.hyozero = False
        Me.zendata1.Location = New System.Drawing.Point(76, 32)
        Me.zendata1.Name = "zendata1"
        Me.zendata1.shoketa = 0
        Me.zendata1.Shosu = False
        Me.zendata1.Size = New System.Drawing.Size(134, 19)
        Me.zendata1.TabEnter = True
        Me.zendata1.TabIndex = 10
        Me.zendata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata1.Value = "0"
        Me.zendata1.zeroketa = 4
        '
        'zendata2
        '
        Me.zendata2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata2.Canma = True
        Me.zendata2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata2.hyozero = False
        Me.zendata2.Location = New System.Drawing.Point(216, 32)
        Me.zendata2.Name = "zendata2"
        Me.zendata2.shoketa = 0
        Me.zendata2.Shosu = False
        Me.zendata2.Size = New System.Drawing.Size(67, 19)
        Me.zendata2.TabEnter = True
        Me.zendata2.TabIndex = 11
        Me.zendata2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata2.Value = "0"
        Me.zendata2.zeroketa = 4
        '
        'zendata3
        '
        Me.zendata3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata3.Canma = True
        Me.zendata3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata3.hyozero = False
        Me.zendata3.Location = New System.Drawing.Point(289, 32)
        Me.zendata3.Name = "zendata3"
        Me.zendata3.shoketa = 0
        Me.zendata3.Shosu = False
        Me.zendata3.Size = New System.Drawing.Size(134, 19)
        Me.zendata3.TabEnter = True
        Me.zendata3.TabIndex = 12
        Me.zendata3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata3.Value = "0"
        Me.zendata3.zeroketa = 4
        '
        'zendata4
        '
        Me.zendata4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata4.Canma = True
        Me.zendata4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata4.hyozero = False
        Me.zendata4.Location = New System.Drawing.Point(429, 32)
        Me.zendata4.Name = "zendata4"
        Me.zendata4.shoketa = 0
        Me.zendata4.Shosu = False
        Me.zendata4.Size = New System.Drawing.Size(134, 19)
        Me.zendata4.TabEnter = True
        Me.zendata4.TabIndex = 13
        Me.zendata4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata4.Value = "0"
        Me.zendata4.zeroketa = 4
        '
        'suutinyu0
        '
        Me.suutinyu0.Canma = True
        Me.suutinyu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu0.hyozero = False
        Me.suutinyu0.Location = New System.Drawing.Point(3, 57)
        Me.suutinyu0.Name = "suutinyu0"
        Me.suutinyu0.shoketa = 0
        Me.suutinyu0.Shosu = False
        Me.suutinyu0.Size = New System.Drawing.Size(67, 19)
        Me.suutinyu0.TabEnter = True
        Me.suutinyu0.TabIndex = 0
        Me.suutinyu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu0.Value = "0"
        Me.suutinyu0.zeroketa = 4
        '
        'suutinyu1
        '
        Me.suutinyu1.Canma = True
        Me.suutinyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu1.hyozero = False
        Me.suutinyu1.Location = New System.Drawing.Point(76, 57)
        Me.suutinyu1.Name = "suutinyu1"
        Me.suutinyu1.shoketa = 0
        Me.suutinyu1.Shosu = False
        Me.suutinyu1.Size = New System.Drawing.Size(134, 19)
        Me.suutinyu1.TabEnter = True
        Me.suutinyu1.TabIndex = 1
        Me.suutinyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu1.Value = "0"
        Me.suutinyu1.zeroketa = 4
        '
        'suutinyu2
        '
        Me.suutinyu2.Canma = True
        Me.suutinyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu2.hyozero = False
        Me.suutinyu2.Location = New System.Drawing.Point(216, 57)
        Me.suutinyu2.Name = "suutinyu2"
        Me.suutinyu2.shoketa = 0
        Me.suutinyu2.Shosu = False
        Me.suutinyu2.Size = New System.Drawing.Size(67, 19)
        Me.suutinyu2.TabEnter = True
        Me.suutinyu2.TabIndex = 2
        Me.suutinyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu2.Value = "0"
        Me.suutinyu2.zeroketa = 4
        '
        'suutinyu3
        '
        Me.suutinyu3.Canma = True
        Me.suutinyu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu3.hyozero = False
        Me.suutinyu3.Location = New System.Drawing.Point(289, 57)
        Me.suutinyu3.Name = "suutinyu3"
        Me.suutinyu3.shoketa = 0
        Me.suutinyu3.Shosu = False
        Me.suutinyu3.Size = New System.Drawing.Size(134, 19)
        Me.suutinyu3.TabEnter = True
        Me.suutinyu3.TabIndex = 3
        Me.suutinyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu3.Value = "0"
        Me.suutinyu3.zeroketa = 4
        '
        'suutinyu4
        '
        Me.suutinyu4.Canma = True
        Me.suutinyu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu4.hyozero = False
        Me.suutinyu4.Location = New System.Drawing.Point(429, 57)
        Me.suutinyu4.Name = "suutinyu4"
        Me.suutinyu4.shoketa = 0
        Me.suutinyu4.Shosu = False
        Me.suutinyu4.Size = New System.Drawing.Size(134, 19)
        Me.suutinyu4.TabEnter = True
        Me.suutinyu4.TabIndex = 4
        Me.suutinyu4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu4.Value = "0"
        Me.suutinyu4.zeroketa = 4
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 29)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "基本手当"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(143, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 29)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "遅刻日数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(216, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 29)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "有給日数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(289, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(164, 29)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "有給日数残"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'zendata5
        '
        Me.zendata5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata5.Canma = True
        Me.zendata5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata5.hyozero = False
        Me.zendata5.Location = New System.Drawing.Point(3, 111)
        Me.zendata5.Name = "zendata5"
        Me.zendata5.shoketa = 0
        Me.zendata5.Shosu = False
        Me.zendata5.Size = New System.Drawing.Size(134, 19)
        Me.zendata5.TabEnter = True
        Me.zendata5.TabIndex = 14
        Me.zendata5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata5.Value = "0"
        Me.zendata5.zeroketa = 4
        '
        'zendata6
        '
        Me.zendata6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata6.Canma = True
        Me.zendata6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata6.hyozero = False
        Me.zendata6.Location = New System.Drawing.Point(143, 111)
        Me.zendata6.Name = "zendata6"
        Me.zendata6.shoketa = 0
        Me.zendata6.Shosu = False
        Me.zendata6.Size = New System.Drawing.Size(67, 19)
        Me.zendata6.TabEnter = True
        Me.zendata6.TabIndex = 15
        Me.zendata6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata6.Value = "0"
        Me.zendata6.zeroketa = 4
        '
        'zendata7
        '
        Me.zendata7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata7.Canma = True
        Me.zendata7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata7.hyozero = False
        Me.zendata7.Location = New System.Drawing.Point(216, 111)
        Me.zendata7.Name = "zendata7"
        Me.zendata7.shoketa = 0
        Me.zendata7.Shosu = False
        Me.zendata7.Size = New System.Drawing.Size(67, 19)
        Me.zendata7.TabEnter = True
        Me.zendata7.TabIndex = 16
        Me.zendata7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata7.Value = "0"
        Me.zendata7.zeroketa = 4
        '
        'zendata8
        '
        Me.zendata8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata8.Canma = True
        Me.zendata8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendata8.hyozero = False
        Me.zendata8.Location = New System.Drawing.Point(289, 111)
        Me.zendata8.Name = "zendata8"
        Me.zendata8.shoketa = 0
        Me.zendata8.Shosu = False
        Me.zendata8.Size = New System.Drawing.Size(164, 19)
        Me.zendata8.TabEnter = True
        Me.zendata8.TabIndex = 17
        Me.zendata8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata8.Value = "0"
        Me.zendata8.zeroketa = 4
        '
        'suutinyu5
        '
        Me.suutinyu5.Canma = True
        Me.suutinyu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu5.hyozero = False
        Me.suutinyu5.Location = New System.Drawing.Point(3, 136)
        Me.suutinyu5.Name = "suutinyu5"
        Me.suutinyu5.shoketa = 0
        Me.suutinyu5.Shosu = False
        Me.suutinyu5.Size = New System.Drawing.Size(134, 19)
        Me.suutinyu5.TabEnter = True
        Me.suutinyu5.TabIndex = 5
        Me.suutinyu5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu5.Value = "0"
        Me.suutinyu5.zeroketa = 4
        '
        'suutinyu6
        '
        Me.suutinyu6.Canma = True
        Me.suutinyu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu6.hyozero = False
        Me.suutinyu6.Location = New System.Drawing.Point(143, 136)
        Me.suutinyu6.Name = "suutinyu6"
        Me.suutinyu6.shoketa = 0
        Me.suutinyu6.Shosu = False
        Me.suutinyu6.Size = New System.Drawing.Size(67, 19)
        Me.suutinyu6.TabEnter = True
        Me.suutinyu6.TabIndex = 6
        Me.suutinyu6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu6.Value = "0"
        Me.suutinyu6.zeroketa = 4
        '
        'suutinyu7
        '
        Me.suutinyu7.Canma = True
        Me.suutinyu7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu7.hyozero = False
        Me.suutinyu7.Location = New System.Drawing.Point(216, 136)
        Me.suutinyu7.Name = "suutinyu7"
        Me.suutinyu7.shoketa = 0
        Me.suutinyu7.Shosu = False
        Me.suutinyu7.Size = New System.Drawing.Size(67, 19)
        Me.suutinyu7.TabEnter = True
        Me.suutinyu7.TabIndex = 7
        Me.suutinyu7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu7.Value = "0"
        Me.suutinyu7.zeroketa = 4
        '
        'suutinyu8
        '
        Me.suutinyu8.Canma = True
        Me.suutinyu8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu8.hyozero = False
        Me.suutinyu8.Location = New System.Drawing.Point(289, 136)
        Me.suutinyu8.Name = "suutinyu8"
        Me.suutinyu8.shoketa = 0
        Me.suutinyu8.Shosu = False
        Me.suutinyu8.Size = New System.Drawing.Size(164, 19)
        Me.suutinyu8.TabEnter = True
        Me.suutinyu8.TabIndex = 8
        Me.suutinyu8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu8.Value = "0"
        Me.suutinyu8.zeroketa = 4
        '
        'midasi1
        '
        Me.midasi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.midasi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi1.ForeColor = System.Drawing.Color.Maroon
        Me.midasi1.Location = New System.Drawing.Point(44, 47)
        Me.midasi1.Name = "midasi1"
        Me.midasi1.Size = New System.Drawing.Size(272, 30)
        Me.midasi1.TabIndex = 37
        Me.midasi1.Text = "平成　年　月分　給料明細"
        Me.midasi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(442, 295)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 38)
        Me.Button1.TabIndex = 35
        Me.Button1.Text = "次の画面へ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(174, 11)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(304, 29)
        Me.midasi0.TabIndex = 34
        Me.midasi0.Text = "☆☆　基本手当・月給入力　☆☆"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Red
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(44, 295)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 27)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "上段は前月分"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'namaehyouji
        '
        Me.namaehyouji.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.namaehyouji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.namaehyouji.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.namaehyouji.ForeColor = System.Drawing.Color.Red
        Me.namaehyouji.Location = New System.Drawing.Point(44, 86)
        Me.namaehyouji.Name = "namaehyouji"
        Me.namaehyouji.Size = New System.Drawing.Size(210, 29)
        Me.namaehyouji.TabIndex = 36
        Me.namaehyouji.Text = "氏名"
        Me.namaehyouji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shikyuwaku
        '
        Me.shikyuwaku.BackColor = System.Drawing.Color.White
        Me.shikyuwaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shikyuwaku.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.shikyuwaku.ForeColor = System.Drawing.Color.Black
        Me.shikyuwaku.Location = New System.Drawing.Point(349, 47)
        Me.shikyuwaku.Name = "shikyuwaku"
        Me.shikyuwaku.Size = New System.Drawing.Size(272, 30)
        Me.shikyuwaku.TabIndex = 38
        Me.shikyuwaku.Text = "支給日：平成　年　月　日"
        Me.shikyuwaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsmkihonA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.midasi1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.midasi0)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.namaehyouji)
        Me.Controls.Add(Me.shikyuwaku)
        Me.Name = "CsmkihonA"
        Me.Size = New System.Drawing.Size(665, 344)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents kamoku0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents zendata0 As NorraNex.textex
    Friend WithEvents zendata1 As NorraNex.textex
    Friend WithEvents zendata2 As NorraNex.textex
    Friend WithEvents zendata3 As NorraNex.textex
    Friend WithEvents zendata4 As NorraNex.textex
    Friend WithEvents suutinyu0 As NorraNex.textex
    Friend WithEvents suutinyu1 As NorraNex.textex
    Friend WithEvents suutinyu2 As NorraNex.textex
    Friend WithEvents suutinyu3 As NorraNex.textex
    Friend WithEvents suutinyu4 As NorraNex.textex
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents zendata5 As NorraNex.textex
    Friend WithEvents zendata6 As NorraNex.textex
    Friend WithEvents zendata7 As NorraNex.textex
    Friend WithEvents zendata8 As NorraNex.textex
    Friend WithEvents suutinyu5 As NorraNex.textex
    Friend WithEvents suutinyu6 As NorraNex.textex
    Friend WithEvents suutinyu7 As NorraNex.textex
    Friend WithEvents suutinyu8 As NorraNex.textex
    Friend WithEvents midasi1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents namaehyouji As System.Windows.Forms.Label
    Friend WithEvents shikyuwaku As System.Windows.Forms.Label

End Class
