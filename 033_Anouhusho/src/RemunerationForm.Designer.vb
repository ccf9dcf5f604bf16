Imports NorraNex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RemunerationForm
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PayDate0 = New NorraNex.Textex()
        Me.husiharaisaki0 = New NorraNex.Textmoji()
        Me.hukin0 = New NorraNex.Textex()
        Me.hugen0 = New NorraNex.Textex()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PayDate1 = New NorraNex.Textex()
        Me.husiharaisaki1 = New NorraNex.Textmoji()
        Me.hukin1 = New NorraNex.Textex()
        Me.hugen1 = New NorraNex.Textex()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PayDate2 = New NorraNex.Textex()
        Me.husiharaisaki2 = New NorraNex.Textmoji()
        Me.hukin2 = New NorraNex.Textex()
        Me.hugen2 = New NorraNex.Textex()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PayDate3 = New NorraNex.Textex()
        Me.husiharaisaki3 = New NorraNex.Textmoji()
        Me.hukin3 = New NorraNex.Textex()
        Me.hugen3 = New NorraNex.Textex()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PayDate4 = New NorraNex.Textex()
        Me.husiharaisaki4 = New NorraNex.Textmoji()
        Me.hukin4 = New NorraNex.Textex()
        Me.hugen4 = New NorraNex.Textex()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.MonthInput = New NorraNex.Textex()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(65, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "報酬データの入力"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.PayDate0)
        Me.FlowLayoutPanel1.Controls.Add(Me.husiharaisaki0)
        Me.FlowLayoutPanel1.Controls.Add(Me.hukin0)
        Me.FlowLayoutPanel1.Controls.Add(Me.hugen0)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.PayDate1)
        Me.FlowLayoutPanel1.Controls.Add(Me.husiharaisaki1)
        Me.FlowLayoutPanel1.Controls.Add(Me.hukin1)
        Me.FlowLayoutPanel1.Controls.Add(Me.hugen1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.PayDate2)
        Me.FlowLayoutPanel1.Controls.Add(Me.husiharaisaki2)
        Me.FlowLayoutPanel1.Controls.Add(Me.hukin2)
        Me.FlowLayoutPanel1.Controls.Add(Me.hugen2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.PayDate3)
        Me.FlowLayoutPanel1.Controls.Add(Me.husiharaisaki3)
        Me.FlowLayoutPanel1.Controls.Add(Me.hukin3)
        Me.FlowLayoutPanel1.Controls.Add(Me.hugen3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.PayDate4)
        Me.FlowLayoutPanel1.Controls.Add(Me.husiharaisaki4)
        Me.FlowLayoutPanel1.Controls.Add(Me.hukin4)
        Me.FlowLayoutPanel1.Controls.Add(Me.hugen4)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(65, 196)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(627, 162)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ＮＯ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(56, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 22)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "年月日"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(153, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 22)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "支払先"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(334, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 22)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "支払金額"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(477, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 22)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "源泉税額"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(3, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 22)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PayDate0
        '
        Me.PayDate0.Canma = False
        Me.PayDate0.Hyozero = False
        Me.PayDate0.Location = New System.Drawing.Point(56, 25)
        Me.PayDate0.Name = "PayDate0"
        Me.PayDate0.Shoketa = 0
        Me.PayDate0.Shosu = False
        Me.PayDate0.Size = New System.Drawing.Size(91, 19)
        Me.PayDate0.TabEnter = False
        Me.PayDate0.TabIndex = 1
        Me.PayDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PayDate0.Value = "0"
        Me.PayDate0.Zeroketa = CType(0, Short)
        '
        'husiharaisaki0
        '
        Me.husiharaisaki0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.husiharaisaki0.Location = New System.Drawing.Point(153, 25)
        Me.husiharaisaki0.Name = "husiharaisaki0"
        Me.husiharaisaki0.Size = New System.Drawing.Size(175, 19)
        Me.husiharaisaki0.TabEnter = True
        Me.husiharaisaki0.TabIndex = 2
        '
        'hukin0
        '
        Me.hukin0.Canma = True
        Me.hukin0.Hyozero = False
        Me.hukin0.Location = New System.Drawing.Point(334, 25)
        Me.hukin0.Name = "hukin0"
        Me.hukin0.Shoketa = 0
        Me.hukin0.Shosu = False
        Me.hukin0.Size = New System.Drawing.Size(137, 19)
        Me.hukin0.TabEnter = True
        Me.hukin0.TabIndex = 3
        Me.hukin0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hukin0.Value = "0"
        Me.hukin0.Zeroketa = CType(4, Short)
        '
        'hugen0
        '
        Me.hugen0.Canma = True
        Me.hugen0.Hyozero = False
        Me.hugen0.Location = New System.Drawing.Point(477, 25)
        Me.hugen0.Name = "hugen0"
        Me.hugen0.Shoketa = 0
        Me.hugen0.Shosu = False
        Me.hugen0.Size = New System.Drawing.Size(137, 19)
        Me.hugen0.TabEnter = True
        Me.hugen0.TabIndex = 4
        Me.hugen0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hugen0.Value = "0"
        Me.hugen0.Zeroketa = CType(4, Short)
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(3, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 22)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "2"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PayDate1
        '
        Me.PayDate1.Canma = False
        Me.PayDate1.Hyozero = False
        Me.PayDate1.Location = New System.Drawing.Point(56, 50)
        Me.PayDate1.Name = "PayDate1"
        Me.PayDate1.Shoketa = 0
        Me.PayDate1.Shosu = False
        Me.PayDate1.Size = New System.Drawing.Size(91, 19)
        Me.PayDate1.TabEnter = False
        Me.PayDate1.TabIndex = 6
        Me.PayDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PayDate1.Value = "0"
        Me.PayDate1.Zeroketa = CType(4, Short)
        '
        'husiharaisaki1
        '
        Me.husiharaisaki1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.husiharaisaki1.Location = New System.Drawing.Point(153, 50)
        Me.husiharaisaki1.Name = "husiharaisaki1"
        Me.husiharaisaki1.Size = New System.Drawing.Size(175, 19)
        Me.husiharaisaki1.TabEnter = True
        Me.husiharaisaki1.TabIndex = 7
        '
        'hukin1
        '
        Me.hukin1.Canma = True
        Me.hukin1.Hyozero = False
        Me.hukin1.Location = New System.Drawing.Point(334, 50)
        Me.hukin1.Name = "hukin1"
        Me.hukin1.Shoketa = 0
        Me.hukin1.Shosu = False
        Me.hukin1.Size = New System.Drawing.Size(137, 19)
        Me.hukin1.TabEnter = True
        Me.hukin1.TabIndex = 8
        Me.hukin1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hukin1.Value = "0"
        Me.hukin1.Zeroketa = CType(4, Short)
        '
        'hugen1
        '
        Me.hugen1.Canma = True
        Me.hugen1.Hyozero = False
        Me.hugen1.Location = New System.Drawing.Point(477, 50)
        Me.hugen1.Name = "hugen1"
        Me.hugen1.Shoketa = 0
        Me.hugen1.Shosu = False
        Me.hugen1.Size = New System.Drawing.Size(137, 19)
        Me.hugen1.TabEnter = True
        Me.hugen1.TabIndex = 9
        Me.hugen1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hugen1.Value = "0"
        Me.hugen1.Zeroketa = CType(4, Short)
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(3, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 22)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "3"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PayDate2
        '
        Me.PayDate2.Canma = False
        Me.PayDate2.Hyozero = False
        Me.PayDate2.Location = New System.Drawing.Point(56, 75)
        Me.PayDate2.Name = "PayDate2"
        Me.PayDate2.Shoketa = 0
        Me.PayDate2.Shosu = False
        Me.PayDate2.Size = New System.Drawing.Size(91, 19)
        Me.PayDate2.TabEnter = False
        Me.PayDate2.TabIndex = 11
        Me.PayDate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PayDate2.Value = "0"
        Me.PayDate2.Zeroketa = CType(4, Short)
        '
        'husiharaisaki2
        '
        Me.husiharaisaki2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.husiharaisaki2.Location = New System.Drawing.Point(153, 75)
        Me.husiharaisaki2.Name = "husiharaisaki2"
        Me.husiharaisaki2.Size = New System.Drawing.Size(175, 19)
        Me.husiharaisaki2.TabEnter = True
        Me.husiharaisaki2.TabIndex = 12
        '
        'hukin2
        '
        Me.hukin2.Canma = True
        Me.hukin2.Hyozero = False
        Me.hukin2.Location = New System.Drawing.Point(334, 75)
        Me.hukin2.Name = "hukin2"
        Me.hukin2.Shoketa = 0
        Me.hukin2.Shosu = False
        Me.hukin2.Size = New System.Drawing.Size(137, 19)
        Me.hukin2.TabEnter = True
        Me.hukin2.TabIndex = 13
        Me.hukin2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hukin2.Value = "0"
        Me.hukin2.Zeroketa = CType(4, Short)
        '
        'hugen2
        '
        Me.hugen2.Canma = True
        Me.hugen2.Hyozero = False
        Me.hugen2.Location = New System.Drawing.Point(477, 75)
        Me.hugen2.Name = "hugen2"
        Me.hugen2.Shoketa = 0
        Me.hugen2.Shosu = False
        Me.hugen2.Size = New System.Drawing.Size(137, 19)
        Me.hugen2.TabEnter = True
        Me.hugen2.TabIndex = 14
        Me.hugen2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hugen2.Value = "0"
        Me.hugen2.Zeroketa = CType(4, Short)
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(3, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 22)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "4"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PayDate3
        '
        Me.PayDate3.Canma = False
        Me.PayDate3.Hyozero = False
        Me.PayDate3.Location = New System.Drawing.Point(56, 100)
        Me.PayDate3.Name = "PayDate3"
        Me.PayDate3.Shoketa = 0
        Me.PayDate3.Shosu = False
        Me.PayDate3.Size = New System.Drawing.Size(91, 19)
        Me.PayDate3.TabEnter = False
        Me.PayDate3.TabIndex = 16
        Me.PayDate3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PayDate3.Value = "0"
        Me.PayDate3.Zeroketa = CType(4, Short)
        '
        'husiharaisaki3
        '
        Me.husiharaisaki3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.husiharaisaki3.Location = New System.Drawing.Point(153, 100)
        Me.husiharaisaki3.Name = "husiharaisaki3"
        Me.husiharaisaki3.Size = New System.Drawing.Size(175, 19)
        Me.husiharaisaki3.TabEnter = True
        Me.husiharaisaki3.TabIndex = 17
        '
        'hukin3
        '
        Me.hukin3.Canma = True
        Me.hukin3.Hyozero = False
        Me.hukin3.Location = New System.Drawing.Point(334, 100)
        Me.hukin3.Name = "hukin3"
        Me.hukin3.Shoketa = 0
        Me.hukin3.Shosu = False
        Me.hukin3.Size = New System.Drawing.Size(137, 19)
        Me.hukin3.TabEnter = True
        Me.hukin3.TabIndex = 18
        Me.hukin3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hukin3.Value = "0"
        Me.hukin3.Zeroketa = CType(4, Short)
        '
        'hugen3
        '
        Me.hugen3.Canma = True
        Me.hugen3.Hyozero = False
        Me.hugen3.Location = New System.Drawing.Point(477, 100)
        Me.hugen3.Name = "hugen3"
        Me.hugen3.Shoketa = 0
        Me.hugen3.Shosu = False
        Me.hugen3.Size = New System.Drawing.Size(137, 19)
        Me.hugen3.TabEnter = True
        Me.hugen3.TabIndex = 19
        Me.hugen3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hugen3.Value = "0"
        Me.hugen3.Zeroketa = CType(4, Short)
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(3, 122)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 22)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "5"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PayDate4
        '
        Me.PayDate4.Canma = False
        Me.PayDate4.Hyozero = False
        Me.PayDate4.Location = New System.Drawing.Point(56, 125)
        Me.PayDate4.Name = "PayDate4"
        Me.PayDate4.Shoketa = 0
        Me.PayDate4.Shosu = False
        Me.PayDate4.Size = New System.Drawing.Size(91, 19)
        Me.PayDate4.TabEnter = False
        Me.PayDate4.TabIndex = 21
        Me.PayDate4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PayDate4.Value = "0"
        Me.PayDate4.Zeroketa = CType(4, Short)
        '
        'husiharaisaki4
        '
        Me.husiharaisaki4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.husiharaisaki4.Location = New System.Drawing.Point(153, 125)
        Me.husiharaisaki4.Name = "husiharaisaki4"
        Me.husiharaisaki4.Size = New System.Drawing.Size(175, 19)
        Me.husiharaisaki4.TabEnter = True
        Me.husiharaisaki4.TabIndex = 22
        '
        'hukin4
        '
        Me.hukin4.Canma = True
        Me.hukin4.Hyozero = False
        Me.hukin4.Location = New System.Drawing.Point(334, 125)
        Me.hukin4.Name = "hukin4"
        Me.hukin4.Shoketa = 0
        Me.hukin4.Shosu = False
        Me.hukin4.Size = New System.Drawing.Size(137, 19)
        Me.hukin4.TabEnter = True
        Me.hukin4.TabIndex = 23
        Me.hukin4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hukin4.Value = "0"
        Me.hukin4.Zeroketa = CType(4, Short)
        '
        'hugen4
        '
        Me.hugen4.Canma = True
        Me.hugen4.Hyozero = False
        Me.hugen4.Location = New System.Drawing.Point(477, 125)
        Me.hugen4.Name = "hugen4"
        Me.hugen4.Shoketa = 0
        Me.hugen4.Shosu = False
        Me.hugen4.Size = New System.Drawing.Size(137, 19)
        Me.hugen4.TabEnter = True
        Me.hugen4.TabIndex = 24
        Me.hugen4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hugen4.Value = "0"
        Me.hugen4.Zeroketa = CType(4, Short)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(490, 378)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "次へ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(615, 378)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 32)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "終了"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.MonthInput)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Location = New System.Drawing.Point(69, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(623, 112)
        Me.Panel2.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(293, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 22)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "支給対象月で集計"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(459, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(151, 76)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "集計の基準"
        Me.GroupBox1.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(23, 48)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(93, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "支給日で集計"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(23, 24)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(105, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "対象月分で集計"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'MonthInput
        '
        Me.MonthInput.Canma = True
        Me.MonthInput.Hyozero = False
        Me.MonthInput.Location = New System.Drawing.Point(270, 47)
        Me.MonthInput.Name = "MonthInput"
        Me.MonthInput.Shoketa = 0
        Me.MonthInput.Shosu = False
        Me.MonthInput.Size = New System.Drawing.Size(50, 19)
        Me.MonthInput.TabEnter = True
        Me.MonthInput.TabIndex = 0
        Me.MonthInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MonthInput.Value = "0"
        Me.MonthInput.Zeroketa = CType(4, Short)
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(48, 77)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(226, 22)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "１-６月計＝13　７-１２月計＝１４"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(326, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 22)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "月分"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(164, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 22)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "令和　年"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(72, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 22)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "給料月→"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(107, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(266, 28)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "源泉税納付書の印刷"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(236, 383)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(226, 22)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "label17"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(65, 378)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(158, 32)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "顧問報酬より取り込み"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'RemunerationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 435)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "RemunerationForm"
        Me.Text = "報酬データの入力"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PayDate0 As NorraNex.Textex
    Friend WithEvents husiharaisaki0 As NorraNex.Textmoji
    Friend WithEvents hukin0 As NorraNex.Textex
    Friend WithEvents hugen0 As NorraNex.Textex
    Friend WithEvents PayDate1 As NorraNex.Textex
    Friend WithEvents husiharaisaki1 As NorraNex.Textmoji
    Friend WithEvents hukin1 As NorraNex.Textex
    Friend WithEvents hugen1 As NorraNex.Textex
    Friend WithEvents PayDate2 As NorraNex.Textex
    Friend WithEvents husiharaisaki2 As NorraNex.Textmoji
    Friend WithEvents hukin2 As NorraNex.Textex
    Friend WithEvents hugen2 As NorraNex.Textex
    Friend WithEvents PayDate3 As NorraNex.Textex
    Friend WithEvents husiharaisaki3 As NorraNex.Textmoji
    Friend WithEvents hukin3 As NorraNex.Textex
    Friend WithEvents hugen3 As NorraNex.Textex
    Friend WithEvents PayDate4 As NorraNex.Textex
    Friend WithEvents husiharaisaki4 As NorraNex.Textmoji
    Friend WithEvents hukin4 As NorraNex.Textex
    Friend WithEvents hugen4 As NorraNex.Textex
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MonthInput As NorraNex.Textex
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
