Namespace FhouteiGoukeihyou
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmhoutei1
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
        Me.CsmDocument1 = New NorraNex.CsmDocument()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Textex1 = New NorraNex.Textex()
        Me.Textex2 = New NorraNex.Textex()
        Me.Textex3 = New NorraNex.Textex()
        Me.Textex4 = New NorraNex.Textex()
        Me.Textmoji1 = New NorraNex.Textmoji()
        Me.Textmoji2 = New NorraNex.Textmoji()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Textmoji3 = New NorraNex.Textmoji()
        Me.Textmoji4 = New NorraNex.Textmoji()
        Me.Textmoji5 = New NorraNex.Textmoji()
        Me.Textmoji6 = New NorraNex.Textmoji()
        Me.Textmoji7 = New NorraNex.Textmoji()
        Me.Textex5 = New NorraNex.Textex()
        Me.Textmoji8 = New NorraNex.Textmoji()
        Me.Textmoji9 = New NorraNex.Textmoji()
        Me.Textmoji10 = New NorraNex.Textmoji()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Textex6 = New NorraNex.Textex()
        Me.Textex7 = New NorraNex.Textex()
        Me.Textex8 = New NorraNex.Textex()
        Me.Textex9 = New NorraNex.Textex()
        Me.Textex10 = New NorraNex.Textex()
        Me.Textex11 = New NorraNex.Textex()
        Me.Textex12 = New NorraNex.Textex()
        Me.Textex13 = New NorraNex.Textex()
        Me.Textex14 = New NorraNex.Textex()
        Me.Textmoji11 = New NorraNex.Textmoji()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Textmoji12 = New NorraNex.Textmoji()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Textmoji13 = New NorraNex.Textmoji()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(64, 538)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 32)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "印刷"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Textex1
        '
        Me.Textex1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex1.Canma = False
        Me.Textex1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Textex1.Hyozero = False
        Me.Textex1.Location = New System.Drawing.Point(71, 3)
        Me.Textex1.MaxLength = 2
        Me.Textex1.Name = "Textex1"
        Me.Textex1.Shoketa = 0
        Me.Textex1.Shosu = False
        Me.Textex1.Size = New System.Drawing.Size(52, 20)
        Me.Textex1.TabEnter = True
        Me.Textex1.TabIndex = 1
        Me.Textex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex1.Value = "0"
        Me.Textex1.Zeroketa = 2
        '
        'Textex2
        '
        Me.Textex2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex2.Canma = False
        Me.Textex2.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Textex2.Hyozero = True
        Me.Textex2.Location = New System.Drawing.Point(546, 3)
        Me.Textex2.Name = "Textex2"
        Me.Textex2.Shoketa = 0
        Me.Textex2.Shosu = False
        Me.Textex2.Size = New System.Drawing.Size(91, 20)
        Me.Textex2.TabEnter = True
        Me.Textex2.TabIndex = 4
        Me.Textex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex2.Value = " 0"
        Me.Textex2.Zeroketa = 4
        '
        'Textex3
        '
        Me.Textex3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex3.Canma = False
        Me.Textex3.Hyozero = True
        Me.Textex3.Location = New System.Drawing.Point(547, 3)
        Me.Textex3.Name = "Textex3"
        Me.Textex3.Shoketa = 0
        Me.Textex3.Shosu = False
        Me.Textex3.Size = New System.Drawing.Size(106, 20)
        Me.Textex3.TabEnter = True
        Me.Textex3.TabIndex = 5
        Me.Textex3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex3.Value = " 0"
        Me.Textex3.Zeroketa = 8
        '
        'Textex4
        '
        Me.Textex4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex4.Canma = False
        Me.Textex4.Hyozero = True
        Me.Textex4.Location = New System.Drawing.Point(86, 47)
        Me.Textex4.MaxLength = 6
        Me.Textex4.Name = "Textex4"
        Me.Textex4.Shoketa = 0
        Me.Textex4.Shosu = False
        Me.Textex4.Size = New System.Drawing.Size(84, 20)
        Me.Textex4.TabEnter = True
        Me.Textex4.TabIndex = 6
        Me.Textex4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex4.Value = " 0"
        Me.Textex4.Zeroketa = 6
        '
        'Textmoji1
        '
        Me.Textmoji1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji1.Location = New System.Drawing.Point(3, 3)
        Me.Textmoji1.Name = "Textmoji1"
        Me.Textmoji1.Size = New System.Drawing.Size(54, 22)
        Me.Textmoji1.TabEnter = True
        Me.Textmoji1.TabIndex = 7
        '
        'Textmoji2
        '
        Me.Textmoji2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji2.Location = New System.Drawing.Point(251, 3)
        Me.Textmoji2.Name = "Textmoji2"
        Me.Textmoji2.Size = New System.Drawing.Size(222, 22)
        Me.Textmoji2.TabEnter = True
        Me.Textmoji2.TabIndex = 10
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Yellow
        Me.Button2.Location = New System.Drawing.Point(232, 538)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 32)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "読み込み"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Textmoji3
        '
        Me.Textmoji3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji3.Location = New System.Drawing.Point(71, 3)
        Me.Textmoji3.Name = "Textmoji3"
        Me.Textmoji3.Size = New System.Drawing.Size(274, 22)
        Me.Textmoji3.TabEnter = True
        Me.Textmoji3.TabIndex = 19
        '
        'Textmoji4
        '
        Me.Textmoji4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji4.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.Textmoji4.Location = New System.Drawing.Point(71, 59)
        Me.Textmoji4.Name = "Textmoji4"
        Me.Textmoji4.Size = New System.Drawing.Size(274, 22)
        Me.Textmoji4.TabEnter = True
        Me.Textmoji4.TabIndex = 20
        '
        'Textmoji5
        '
        Me.Textmoji5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji5.Location = New System.Drawing.Point(71, 87)
        Me.Textmoji5.Name = "Textmoji5"
        Me.Textmoji5.Size = New System.Drawing.Size(274, 22)
        Me.Textmoji5.TabEnter = True
        Me.Textmoji5.TabIndex = 21
        '
        'Textmoji6
        '
        Me.Textmoji6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji6.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.Textmoji6.Location = New System.Drawing.Point(71, 141)
        Me.Textmoji6.Name = "Textmoji6"
        Me.Textmoji6.Size = New System.Drawing.Size(274, 22)
        Me.Textmoji6.TabEnter = True
        Me.Textmoji6.TabIndex = 22
        '
        'Textmoji7
        '
        Me.Textmoji7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji7.Location = New System.Drawing.Point(71, 169)
        Me.Textmoji7.Name = "Textmoji7"
        Me.Textmoji7.Size = New System.Drawing.Size(274, 22)
        Me.Textmoji7.TabEnter = True
        Me.Textmoji7.TabIndex = 23
        '
        'Textex5
        '
        Me.Textex5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex5.Canma = False
        Me.Textex5.Hyozero = True
        Me.Textex5.Location = New System.Drawing.Point(71, 115)
        Me.Textex5.Name = "Textex5"
        Me.Textex5.Shoketa = 0
        Me.Textex5.Shosu = False
        Me.Textex5.Size = New System.Drawing.Size(274, 20)
        Me.Textex5.TabEnter = True
        Me.Textex5.TabIndex = 24
        Me.Textex5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex5.Value = " 0"
        Me.Textex5.Zeroketa = 0
        '
        'Textmoji8
        '
        Me.Textmoji8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji8.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.Textmoji8.Location = New System.Drawing.Point(71, 3)
        Me.Textmoji8.Name = "Textmoji8"
        Me.Textmoji8.Size = New System.Drawing.Size(149, 22)
        Me.Textmoji8.TabEnter = True
        Me.Textmoji8.TabIndex = 26
        '
        'Textmoji9
        '
        Me.Textmoji9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji9.Location = New System.Drawing.Point(71, 31)
        Me.Textmoji9.Name = "Textmoji9"
        Me.Textmoji9.Size = New System.Drawing.Size(153, 21)
        Me.Textmoji9.TabEnter = True
        Me.Textmoji9.TabIndex = 29
        '
        'Textmoji10
        '
        Me.Textmoji10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji10.Location = New System.Drawing.Point(71, 31)
        Me.Textmoji10.Name = "Textmoji10"
        Me.Textmoji10.Size = New System.Drawing.Size(274, 22)
        Me.Textmoji10.TabEnter = True
        Me.Textmoji10.TabIndex = 32
        '
        'ComboBox1
        '
        Me.ComboBox1.DisplayMember = "1"
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(3, 27)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox1.TabIndex = 33
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(112, 27)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox2.TabIndex = 41
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(188, 27)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox3.TabIndex = 42
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(264, 27)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox4.TabIndex = 43
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(340, 27)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox5.TabIndex = 44
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(416, 27)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox6.TabIndex = 45
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(492, 27)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox7.TabIndex = 46
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(3, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox1.TabIndex = 49
        Me.CheckBox1.Text = "本店等一括提出　有"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(3, 25)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox2.TabIndex = 50
        Me.CheckBox2.Text = "翼期以降送付　否"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Textex6
        '
        Me.Textex6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex6.Canma = False
        Me.Textex6.Hyozero = False
        Me.Textex6.Location = New System.Drawing.Point(115, 51)
        Me.Textex6.MaxLength = 2
        Me.Textex6.Name = "Textex6"
        Me.Textex6.Shoketa = 0
        Me.Textex6.Shosu = False
        Me.Textex6.Size = New System.Drawing.Size(52, 20)
        Me.Textex6.TabEnter = True
        Me.Textex6.TabIndex = 61
        Me.Textex6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex6.Value = "0"
        Me.Textex6.Zeroketa = 2
        '
        'Textex7
        '
        Me.Textex7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex7.Canma = False
        Me.Textex7.Hyozero = False
        Me.Textex7.Location = New System.Drawing.Point(173, 51)
        Me.Textex7.MaxLength = 2
        Me.Textex7.Name = "Textex7"
        Me.Textex7.Shoketa = 0
        Me.Textex7.Shosu = False
        Me.Textex7.Size = New System.Drawing.Size(80, 20)
        Me.Textex7.TabEnter = True
        Me.Textex7.TabIndex = 62
        Me.Textex7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex7.Value = "0"
        Me.Textex7.Zeroketa = 2
        '
        'Textex8
        '
        Me.Textex8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex8.Canma = True
        Me.Textex8.Hyozero = False
        Me.Textex8.Location = New System.Drawing.Point(259, 51)
        Me.Textex8.MaxLength = 16
        Me.Textex8.Name = "Textex8"
        Me.Textex8.Shoketa = 0
        Me.Textex8.Shosu = False
        Me.Textex8.Size = New System.Drawing.Size(142, 20)
        Me.Textex8.TabEnter = True
        Me.Textex8.TabIndex = 63
        Me.Textex8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex8.Value = "0"
        Me.Textex8.Zeroketa = 2
        '
        'Textex9
        '
        Me.Textex9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex9.Canma = True
        Me.Textex9.Hyozero = False
        Me.Textex9.Location = New System.Drawing.Point(407, 51)
        Me.Textex9.MaxLength = 16
        Me.Textex9.Name = "Textex9"
        Me.Textex9.Shoketa = 0
        Me.Textex9.Shosu = False
        Me.Textex9.Size = New System.Drawing.Size(134, 20)
        Me.Textex9.TabEnter = True
        Me.Textex9.TabIndex = 64
        Me.Textex9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex9.Value = "0"
        Me.Textex9.Zeroketa = 2
        '
        'Textex10
        '
        Me.Textex10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex10.Canma = True
        Me.Textex10.Hyozero = False
        Me.Textex10.Location = New System.Drawing.Point(259, 77)
        Me.Textex10.MaxLength = 16
        Me.Textex10.Name = "Textex10"
        Me.Textex10.Shoketa = 0
        Me.Textex10.Shosu = False
        Me.Textex10.Size = New System.Drawing.Size(142, 20)
        Me.Textex10.TabEnter = True
        Me.Textex10.TabIndex = 65
        Me.Textex10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex10.Value = "0"
        Me.Textex10.Zeroketa = 2
        '
        'Textex11
        '
        Me.Textex11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex11.Canma = True
        Me.Textex11.Hyozero = False
        Me.Textex11.Location = New System.Drawing.Point(407, 103)
        Me.Textex11.MaxLength = 16
        Me.Textex11.Name = "Textex11"
        Me.Textex11.Shoketa = 0
        Me.Textex11.Shosu = False
        Me.Textex11.Size = New System.Drawing.Size(134, 20)
        Me.Textex11.TabEnter = True
        Me.Textex11.TabIndex = 66
        Me.Textex11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex11.Value = "0"
        Me.Textex11.Zeroketa = 2
        '
        'Textex12
        '
        Me.Textex12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex12.Canma = False
        Me.Textex12.Hyozero = False
        Me.Textex12.Location = New System.Drawing.Point(115, 103)
        Me.Textex12.MaxLength = 2
        Me.Textex12.Name = "Textex12"
        Me.Textex12.Shoketa = 0
        Me.Textex12.Shosu = False
        Me.Textex12.Size = New System.Drawing.Size(56, 20)
        Me.Textex12.TabEnter = True
        Me.Textex12.TabIndex = 67
        Me.Textex12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex12.Value = "0"
        Me.Textex12.Zeroketa = 2
        '
        'Textex13
        '
        Me.Textex13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex13.Canma = True
        Me.Textex13.Hyozero = False
        Me.Textex13.Location = New System.Drawing.Point(259, 103)
        Me.Textex13.MaxLength = 16
        Me.Textex13.Name = "Textex13"
        Me.Textex13.Shoketa = 0
        Me.Textex13.Shosu = False
        Me.Textex13.Size = New System.Drawing.Size(142, 20)
        Me.Textex13.TabEnter = True
        Me.Textex13.TabIndex = 68
        Me.Textex13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex13.Value = "0"
        Me.Textex13.Zeroketa = 2
        '
        'Textex14
        '
        Me.Textex14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textex14.Canma = True
        Me.Textex14.Hyozero = False
        Me.Textex14.Location = New System.Drawing.Point(407, 77)
        Me.Textex14.MaxLength = 16
        Me.Textex14.Name = "Textex14"
        Me.Textex14.Shoketa = 0
        Me.Textex14.Shosu = False
        Me.Textex14.Size = New System.Drawing.Size(134, 20)
        Me.Textex14.TabEnter = True
        Me.Textex14.TabIndex = 69
        Me.Textex14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex14.Value = "0"
        Me.Textex14.Zeroketa = 2
        '
        'Textmoji11
        '
        Me.Textmoji11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji11.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji11.Location = New System.Drawing.Point(317, 129)
        Me.Textmoji11.Name = "Textmoji11"
        Me.Textmoji11.Size = New System.Drawing.Size(218, 22)
        Me.Textmoji11.TabEnter = True
        Me.Textmoji11.TabIndex = 70
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Textmoji1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textmoji2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex3)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(22, 71)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(720, 31)
        Me.FlowLayoutPanel1.TabIndex = 73
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(63, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 24)
        Me.Label6.TabIndex = 86
        Me.Label6.Text = "税務署長　殿"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(170, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 24)
        Me.Label7.TabIndex = 87
        Me.Label7.Text = "事業内容"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(479, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 24)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "整理番号"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textmoji3)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textmoji10)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textmoji4)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textmoji5)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex5)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textmoji6)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textmoji7)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(17, 125)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(360, 205)
        Me.FlowLayoutPanel2.TabIndex = 74
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 24)
        Me.Label15.TabIndex = 92
        Me.Label15.Text = "住所"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 24)
        Me.Label14.TabIndex = 91
        Me.Label14.Text = "電話番号"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 24)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "フリガナ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 24)
        Me.Label12.TabIndex = 89
        Me.Label12.Text = "会社名"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 24)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "法人番号"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 24)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "フリガナ"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 24)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "代表者"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel3.Controls.Add(Me.Label34)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label33)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label32)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label31)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label29)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label30)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label35)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex6)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex7)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex8)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex9)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label39)
        Me.FlowLayoutPanel3.Controls.Add(Me.TextBox36)
        Me.FlowLayoutPanel3.Controls.Add(Me.TextBox37)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex10)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex14)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label38)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex12)
        Me.FlowLayoutPanel3.Controls.Add(Me.TextBox38)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex13)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textex11)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label37)
        Me.FlowLayoutPanel3.Controls.Add(Me.TextBox39)
        Me.FlowLayoutPanel3.Controls.Add(Me.TextBox40)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label36)
        Me.FlowLayoutPanel3.Controls.Add(Me.Textmoji11)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(118, 349)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(563, 168)
        Me.FlowLayoutPanel3.TabIndex = 75
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(3, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(536, 24)
        Me.Label34.TabIndex = 91
        Me.Label34.Text = "給与所得の源泉徴収票合計表"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(106, 24)
        Me.Label33.TabIndex = 90
        Me.Label33.Text = "区分"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(115, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(52, 24)
        Me.Label32.TabIndex = 89
        Me.Label32.Text = "人員"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(173, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 24)
        Me.Label31.TabIndex = 88
        Me.Label31.Text = "左のうち"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(261, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(140, 24)
        Me.Label29.TabIndex = 86
        Me.Label29.Text = "支払金額"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(407, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(134, 24)
        Me.Label30.TabIndex = 87
        Me.Label30.Text = "源泉徴収税額"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(3, 48)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(106, 24)
        Me.Label35.TabIndex = 92
        Me.Label35.Text = "賃金の総額"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(3, 74)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(106, 24)
        Me.Label39.TabIndex = 89
        Me.Label39.Text = "丙欄適用の賃金"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.Silver
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox36.Location = New System.Drawing.Point(115, 77)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(56, 19)
        Me.TextBox36.TabIndex = 76
        '
        'TextBox37
        '
        Me.TextBox37.BackColor = System.Drawing.Color.Silver
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox37.Location = New System.Drawing.Point(177, 77)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(76, 19)
        Me.TextBox37.TabIndex = 77
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(3, 100)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(106, 24)
        Me.Label38.TabIndex = 88
        Me.Label38.Text = "提出する者"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.Silver
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox38.Location = New System.Drawing.Point(177, 103)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(76, 19)
        Me.TextBox38.TabIndex = 78
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(3, 126)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(106, 24)
        Me.Label37.TabIndex = 87
        Me.Label37.Text = "徴収猶予"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.Silver
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox39.Location = New System.Drawing.Point(115, 129)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(56, 19)
        Me.TextBox39.TabIndex = 79
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.Silver
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox40.Location = New System.Drawing.Point(177, 129)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(76, 19)
        Me.TextBox40.TabIndex = 80
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(259, 126)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(52, 24)
        Me.Label36.TabIndex = 86
        Me.Label36.Text = "摘要"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel4.Controls.Add(Me.Label25)
        Me.FlowLayoutPanel4.Controls.Add(Me.Textmoji8)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label24)
        Me.FlowLayoutPanel4.Controls.Add(Me.Textmoji9)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label26)
        Me.FlowLayoutPanel4.Controls.Add(Me.Textmoji12)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label27)
        Me.FlowLayoutPanel4.Controls.Add(Me.Textmoji13)
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(394, 206)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(250, 124)
        Me.FlowLayoutPanel4.TabIndex = 76
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 24)
        Me.Label25.TabIndex = 87
        Me.Label25.Text = "フリガナ"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 24)
        Me.Label24.TabIndex = 86
        Me.Label24.Text = "作成担当"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 55)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 24)
        Me.Label26.TabIndex = 88
        Me.Label26.Text = "税理士名"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textmoji12
        '
        Me.Textmoji12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji12.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji12.Location = New System.Drawing.Point(71, 58)
        Me.Textmoji12.Name = "Textmoji12"
        Me.Textmoji12.Size = New System.Drawing.Size(153, 22)
        Me.Textmoji12.TabEnter = True
        Me.Textmoji12.TabIndex = 30
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(3, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 24)
        Me.Label27.TabIndex = 86
        Me.Label27.Text = "電話番号"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textmoji13
        '
        Me.Textmoji13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textmoji13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Textmoji13.Location = New System.Drawing.Point(71, 86)
        Me.Textmoji13.Name = "Textmoji13"
        Me.Textmoji13.Size = New System.Drawing.Size(125, 22)
        Me.Textmoji13.TabEnter = True
        Me.Textmoji13.TabIndex = 33
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox1)
        Me.FlowLayoutPanel5.Controls.Add(Me.CheckBox2)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label28)
        Me.FlowLayoutPanel5.Controls.Add(Me.Textex4)
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(683, 259)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(185, 71)
        Me.FlowLayoutPanel5.TabIndex = 77
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 44)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 24)
        Me.Label28.TabIndex = 90
        Me.Label28.Text = "税理士番号"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel6.Controls.Add(Me.Label22)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label23)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel6.Controls.Add(Me.ComboBox1)
        Me.FlowLayoutPanel6.Controls.Add(Me.Label20)
        Me.FlowLayoutPanel6.Controls.Add(Me.ComboBox2)
        Me.FlowLayoutPanel6.Controls.Add(Me.ComboBox3)
        Me.FlowLayoutPanel6.Controls.Add(Me.ComboBox4)
        Me.FlowLayoutPanel6.Controls.Add(Me.ComboBox5)
        Me.FlowLayoutPanel6.Controls.Add(Me.ComboBox6)
        Me.FlowLayoutPanel6.Controls.Add(Me.ComboBox7)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(394, 125)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(574, 61)
        Me.FlowLayoutPanel6.TabIndex = 78
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 24)
        Me.Label22.TabIndex = 93
        Me.Label22.Text = "提出区分"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(79, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 24)
        Me.Label21.TabIndex = 92
        Me.Label21.Text = "媒"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(112, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 24)
        Me.Label19.TabIndex = 90
        Me.Label19.Text = "給与"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(188, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 24)
        Me.Label23.TabIndex = 86
        Me.Label23.Text = "退職"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(256, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 24)
        Me.Label18.TabIndex = 89
        Me.Label18.Text = "報酬"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(327, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 24)
        Me.Label17.TabIndex = 88
        Me.Label17.Text = "使用"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(411, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 24)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "譲受"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(492, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 24)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "斡旋"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(79, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 24)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "体"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel7.Controls.Add(Me.Textex1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel7.Controls.Add(Me.Textex2)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(21, 27)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(721, 26)
        Me.FlowLayoutPanel7.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Yellow
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 26)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "平成"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Yellow
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(129, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(343, 26)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "年分　給与所得の源泉徴収票の法定調書合計表"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(478, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 23)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "署番号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(385, 538)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(137, 32)
        Me.Button3.TabIndex = 80
        Me.Button3.Text = "保存"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(556, 538)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(125, 32)
        Me.Button4.TabIndex = 81
        Me.Button4.Text = "終了"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Frmhoutei1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 582)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.FlowLayoutPanel7)
        Me.Controls.Add(Me.FlowLayoutPanel6)
        Me.Controls.Add(Me.FlowLayoutPanel5)
        Me.Controls.Add(Me.FlowLayoutPanel4)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.FlowLayoutPanel3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmhoutei1"
        Me.Text = "法定調書合計表"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel5.PerformLayout()
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CsmDocument1 As NorraNex.CsmDocument
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Textex1 As NorraNex.Textex
    Friend WithEvents Textex2 As NorraNex.Textex
    Friend WithEvents Textex3 As NorraNex.Textex
    Friend WithEvents Textex4 As NorraNex.Textex
    Friend WithEvents Textmoji1 As NorraNex.Textmoji
    Friend WithEvents Textmoji2 As NorraNex.Textmoji
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Textmoji3 As NorraNex.Textmoji
    Friend WithEvents Textmoji4 As NorraNex.Textmoji
    Friend WithEvents Textmoji5 As NorraNex.Textmoji
    Friend WithEvents Textmoji6 As NorraNex.Textmoji
    Friend WithEvents Textmoji7 As NorraNex.Textmoji
    Friend WithEvents Textex5 As NorraNex.Textex
    Friend WithEvents Textmoji8 As NorraNex.Textmoji
    Friend WithEvents Textmoji9 As NorraNex.Textmoji
    Friend WithEvents Textmoji10 As NorraNex.Textmoji
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Textex6 As NorraNex.Textex
    Friend WithEvents Textex7 As NorraNex.Textex
    Friend WithEvents Textex8 As NorraNex.Textex
    Friend WithEvents Textex9 As NorraNex.Textex
    Friend WithEvents Textex10 As NorraNex.Textex
    Friend WithEvents Textex11 As NorraNex.Textex
    Friend WithEvents Textex12 As NorraNex.Textex
    Friend WithEvents Textex13 As NorraNex.Textex
    Friend WithEvents Textex14 As NorraNex.Textex
    Friend WithEvents Textmoji11 As NorraNex.Textmoji
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Textmoji12 As NorraNex.Textmoji
    Friend WithEvents Textmoji13 As NorraNex.Textmoji
    Friend WithEvents FlowLayoutPanel5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel6 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel7 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
End Namespace
