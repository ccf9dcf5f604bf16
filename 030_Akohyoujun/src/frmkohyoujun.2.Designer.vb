<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmkohyoujun
    Inherits System.Windows.Forms.Form

    'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Label19 = New System.Windows.Forms.Label()
        Me.nenhyouji = New System.Windows.Forms.Label()
        Me.namaehyouji = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Textex26 = New NorraNex.Textex()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Textex25 = New NorraNex.Textex()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Textex24 = New NorraNex.Textex()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Textex23 = New NorraNex.Textex()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Textex22 = New NorraNex.Textex()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Textex21 = New NorraNex.Textex()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Textex20 = New NorraNex.Textex()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Textex19 = New NorraNex.Textex()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Textex18 = New NorraNex.Textex()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Textex17 = New NorraNex.Textex()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Textex16 = New NorraNex.Textex()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Textex15 = New NorraNex.Textex()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Textex14 = New NorraNex.Textex()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Textex13 = New NorraNex.Textex()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Textex12 = New NorraNex.Textex()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Textex11 = New NorraNex.Textex()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Textex10 = New NorraNex.Textex()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Textex9 = New NorraNex.Textex()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Textex8 = New NorraNex.Textex()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Textex7 = New NorraNex.Textex()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Textex6 = New NorraNex.Textex()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Textex5 = New NorraNex.Textex()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Textex4 = New NorraNex.Textex()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Textex3 = New NorraNex.Textex()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Textex2 = New NorraNex.Textex()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Textex1 = New NorraNex.Textex()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(222, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(302, 35)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "社会保険・標準報酬月額の変更"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nenhyouji
        '
        Me.nenhyouji.BackColor = System.Drawing.Color.White
        Me.nenhyouji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nenhyouji.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nenhyouji.Location = New System.Drawing.Point(32, 22)
        Me.nenhyouji.Name = "nenhyouji"
        Me.nenhyouji.Size = New System.Drawing.Size(118, 22)
        Me.nenhyouji.TabIndex = 39
        Me.nenhyouji.Text = "令和　　年"
        Me.nenhyouji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'namaehyouji
        '
        Me.namaehyouji.BackColor = System.Drawing.Color.White
        Me.namaehyouji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.namaehyouji.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.namaehyouji.Location = New System.Drawing.Point(32, 59)
        Me.namaehyouji.Name = "namaehyouji"
        Me.namaehyouji.Size = New System.Drawing.Size(169, 22)
        Me.namaehyouji.TabIndex = 92
        Me.namaehyouji.Text = "氏名"
        Me.namaehyouji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(138, 475)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(174, 22)
        Me.Label48.TabIndex = 93
        Me.Label48.Text = "よろしいですか？"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(309, 322)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(44, 22)
        Me.Label46.TabIndex = 90
        Me.Label46.Text = "千円"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex26
        '
        Me.Textex26.Canma = False
        Me.Textex26.Hyozero = True
        Me.Textex26.Location = New System.Drawing.Point(223, 325)
        Me.Textex26.Name = "Textex26"
        Me.Textex26.Shoketa = 0
        Me.Textex26.Shosu = False
        Me.Textex26.Size = New System.Drawing.Size(80, 19)
        Me.Textex26.TabEnter = True
        Me.Textex26.TabIndex = 64
        Me.Textex26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex26.Value = " 0"
        Me.Textex26.Zeroketa = 0
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(173, 322)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 22)
        Me.Label45.TabIndex = 89
        Me.Label45.Text = "千円"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex25
        '
        Me.Textex25.Canma = False
        Me.Textex25.Hyozero = True
        Me.Textex25.Location = New System.Drawing.Point(87, 325)
        Me.Textex25.Name = "Textex25"
        Me.Textex25.Shoketa = 0
        Me.Textex25.Shosu = False
        Me.Textex25.Size = New System.Drawing.Size(80, 19)
        Me.Textex25.TabEnter = True
        Me.Textex25.TabIndex = 63
        Me.Textex25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex25.Value = " 0"
        Me.Textex25.Zeroketa = 0
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 322)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 22)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "１２月"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(309, 297)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 22)
        Me.Label44.TabIndex = 88
        Me.Label44.Text = "千円"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex24
        '
        Me.Textex24.Canma = False
        Me.Textex24.Hyozero = True
        Me.Textex24.Location = New System.Drawing.Point(223, 300)
        Me.Textex24.Name = "Textex24"
        Me.Textex24.Shoketa = 0
        Me.Textex24.Shosu = False
        Me.Textex24.Size = New System.Drawing.Size(80, 19)
        Me.Textex24.TabEnter = True
        Me.Textex24.TabIndex = 62
        Me.Textex24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex24.Value = " 0"
        Me.Textex24.Zeroketa = 0
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(173, 297)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 22)
        Me.Label43.TabIndex = 87
        Me.Label43.Text = "千円"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex23
        '
        Me.Textex23.Canma = False
        Me.Textex23.Hyozero = True
        Me.Textex23.Location = New System.Drawing.Point(87, 300)
        Me.Textex23.Name = "Textex23"
        Me.Textex23.Shoketa = 0
        Me.Textex23.Shosu = False
        Me.Textex23.Size = New System.Drawing.Size(80, 19)
        Me.Textex23.TabEnter = True
        Me.Textex23.TabIndex = 61
        Me.Textex23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex23.Value = " 0"
        Me.Textex23.Zeroketa = 0
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 297)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 22)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "１１月"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(309, 272)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 22)
        Me.Label42.TabIndex = 86
        Me.Label42.Text = "千円"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex22
        '
        Me.Textex22.Canma = False
        Me.Textex22.Hyozero = True
        Me.Textex22.Location = New System.Drawing.Point(223, 275)
        Me.Textex22.Name = "Textex22"
        Me.Textex22.Shoketa = 0
        Me.Textex22.Shosu = False
        Me.Textex22.Size = New System.Drawing.Size(80, 19)
        Me.Textex22.TabEnter = True
        Me.Textex22.TabIndex = 60
        Me.Textex22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex22.Value = " 0"
        Me.Textex22.Zeroketa = 0
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(173, 272)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(44, 22)
        Me.Label41.TabIndex = 85
        Me.Label41.Text = "千円"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex21
        '
        Me.Textex21.Canma = False
        Me.Textex21.Hyozero = True
        Me.Textex21.Location = New System.Drawing.Point(87, 275)
        Me.Textex21.Name = "Textex21"
        Me.Textex21.Shoketa = 0
        Me.Textex21.Shosu = False
        Me.Textex21.Size = New System.Drawing.Size(80, 19)
        Me.Textex21.TabEnter = True
        Me.Textex21.TabIndex = 59
        Me.Textex21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex21.Value = " 0"
        Me.Textex21.Zeroketa = 0
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 272)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 22)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "１０月"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(309, 247)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 22)
        Me.Label40.TabIndex = 84
        Me.Label40.Text = "千円"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex20
        '
        Me.Textex20.Canma = False
        Me.Textex20.Hyozero = True
        Me.Textex20.Location = New System.Drawing.Point(223, 250)
        Me.Textex20.Name = "Textex20"
        Me.Textex20.Shoketa = 0
        Me.Textex20.Shosu = False
        Me.Textex20.Size = New System.Drawing.Size(80, 19)
        Me.Textex20.TabEnter = True
        Me.Textex20.TabIndex = 58
        Me.Textex20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex20.Value = " 0"
        Me.Textex20.Zeroketa = 0
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(173, 247)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 22)
        Me.Label39.TabIndex = 83
        Me.Label39.Text = "千円"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex19
        '
        Me.Textex19.Canma = False
        Me.Textex19.Hyozero = True
        Me.Textex19.Location = New System.Drawing.Point(87, 250)
        Me.Textex19.Name = "Textex19"
        Me.Textex19.Shoketa = 0
        Me.Textex19.Shosu = False
        Me.Textex19.Size = New System.Drawing.Size(80, 19)
        Me.Textex19.TabEnter = True
        Me.Textex19.TabIndex = 57
        Me.Textex19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex19.Value = " 0"
        Me.Textex19.Zeroketa = 0
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 22)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "９月"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(309, 222)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(44, 22)
        Me.Label38.TabIndex = 82
        Me.Label38.Text = "千円"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex18
        '
        Me.Textex18.Canma = False
        Me.Textex18.Hyozero = True
        Me.Textex18.Location = New System.Drawing.Point(223, 225)
        Me.Textex18.Name = "Textex18"
        Me.Textex18.Shoketa = 0
        Me.Textex18.Shosu = False
        Me.Textex18.Size = New System.Drawing.Size(80, 19)
        Me.Textex18.TabEnter = True
        Me.Textex18.TabIndex = 56
        Me.Textex18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex18.Value = " 0"
        Me.Textex18.Zeroketa = 0
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(173, 222)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(44, 22)
        Me.Label37.TabIndex = 81
        Me.Label37.Text = "千円"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex17
        '
        Me.Textex17.Canma = False
        Me.Textex17.Hyozero = True
        Me.Textex17.Location = New System.Drawing.Point(87, 225)
        Me.Textex17.Name = "Textex17"
        Me.Textex17.Shoketa = 0
        Me.Textex17.Shosu = False
        Me.Textex17.Size = New System.Drawing.Size(80, 19)
        Me.Textex17.TabEnter = True
        Me.Textex17.TabIndex = 55
        Me.Textex17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex17.Value = " 0"
        Me.Textex17.Zeroketa = 0
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 222)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 22)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "８月"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(309, 197)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 22)
        Me.Label36.TabIndex = 80
        Me.Label36.Text = "千円"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex16
        '
        Me.Textex16.Canma = False
        Me.Textex16.Hyozero = True
        Me.Textex16.Location = New System.Drawing.Point(223, 200)
        Me.Textex16.Name = "Textex16"
        Me.Textex16.Shoketa = 0
        Me.Textex16.Shosu = False
        Me.Textex16.Size = New System.Drawing.Size(80, 19)
        Me.Textex16.TabEnter = True
        Me.Textex16.TabIndex = 54
        Me.Textex16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex16.Value = " 0"
        Me.Textex16.Zeroketa = 0
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(173, 197)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 22)
        Me.Label35.TabIndex = 79
        Me.Label35.Text = "千円"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex15
        '
        Me.Textex15.Canma = False
        Me.Textex15.Hyozero = True
        Me.Textex15.Location = New System.Drawing.Point(87, 200)
        Me.Textex15.Name = "Textex15"
        Me.Textex15.Shoketa = 0
        Me.Textex15.Shosu = False
        Me.Textex15.Size = New System.Drawing.Size(80, 19)
        Me.Textex15.TabEnter = True
        Me.Textex15.TabIndex = 53
        Me.Textex15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex15.Value = " 0"
        Me.Textex15.Zeroketa = 0
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 197)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 22)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "７月"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(309, 172)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 22)
        Me.Label34.TabIndex = 78
        Me.Label34.Text = "千円"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex14
        '
        Me.Textex14.Canma = False
        Me.Textex14.Hyozero = True
        Me.Textex14.Location = New System.Drawing.Point(223, 175)
        Me.Textex14.Name = "Textex14"
        Me.Textex14.Shoketa = 0
        Me.Textex14.Shosu = False
        Me.Textex14.Size = New System.Drawing.Size(80, 19)
        Me.Textex14.TabEnter = True
        Me.Textex14.TabIndex = 52
        Me.Textex14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex14.Value = " 0"
        Me.Textex14.Zeroketa = 0
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(173, 172)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 22)
        Me.Label33.TabIndex = 77
        Me.Label33.Text = "千円"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex13
        '
        Me.Textex13.Canma = False
        Me.Textex13.Hyozero = True
        Me.Textex13.Location = New System.Drawing.Point(87, 175)
        Me.Textex13.Name = "Textex13"
        Me.Textex13.Shoketa = 0
        Me.Textex13.Shosu = False
        Me.Textex13.Size = New System.Drawing.Size(80, 19)
        Me.Textex13.TabEnter = True
        Me.Textex13.TabIndex = 51
        Me.Textex13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex13.Value = " 0"
        Me.Textex13.Zeroketa = 0
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 172)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 22)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "６月"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(309, 147)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 22)
        Me.Label32.TabIndex = 76
        Me.Label32.Text = "千円"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex12
        '
        Me.Textex12.Canma = False
        Me.Textex12.Hyozero = True
        Me.Textex12.Location = New System.Drawing.Point(223, 150)
        Me.Textex12.Name = "Textex12"
        Me.Textex12.Shoketa = 0
        Me.Textex12.Shosu = False
        Me.Textex12.Size = New System.Drawing.Size(80, 19)
        Me.Textex12.TabEnter = True
        Me.Textex12.TabIndex = 50
        Me.Textex12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex12.Value = " 0"
        Me.Textex12.Zeroketa = 0
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(173, 147)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 22)
        Me.Label31.TabIndex = 75
        Me.Label31.Text = "千円"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex11
        '
        Me.Textex11.Canma = False
        Me.Textex11.Hyozero = True
        Me.Textex11.Location = New System.Drawing.Point(87, 150)
        Me.Textex11.Name = "Textex11"
        Me.Textex11.Shoketa = 0
        Me.Textex11.Shosu = False
        Me.Textex11.Size = New System.Drawing.Size(80, 19)
        Me.Textex11.TabEnter = True
        Me.Textex11.TabIndex = 49
        Me.Textex11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex11.Value = " 0"
        Me.Textex11.Zeroketa = 0
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 147)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 22)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "５月"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(309, 122)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 22)
        Me.Label30.TabIndex = 74
        Me.Label30.Text = "千円"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex10
        '
        Me.Textex10.Canma = False
        Me.Textex10.Hyozero = True
        Me.Textex10.Location = New System.Drawing.Point(223, 125)
        Me.Textex10.Name = "Textex10"
        Me.Textex10.Shoketa = 0
        Me.Textex10.Shosu = False
        Me.Textex10.Size = New System.Drawing.Size(80, 19)
        Me.Textex10.TabEnter = True
        Me.Textex10.TabIndex = 48
        Me.Textex10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex10.Value = " 0"
        Me.Textex10.Zeroketa = 0
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(173, 122)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 22)
        Me.Label29.TabIndex = 73
        Me.Label29.Text = "千円"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex9
        '
        Me.Textex9.Canma = False
        Me.Textex9.Hyozero = True
        Me.Textex9.Location = New System.Drawing.Point(87, 125)
        Me.Textex9.Name = "Textex9"
        Me.Textex9.Shoketa = 0
        Me.Textex9.Shosu = False
        Me.Textex9.Size = New System.Drawing.Size(80, 19)
        Me.Textex9.TabEnter = True
        Me.Textex9.TabIndex = 47
        Me.Textex9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex9.Value = " 0"
        Me.Textex9.Zeroketa = 0
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 22)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "４月"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(309, 97)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 22)
        Me.Label28.TabIndex = 72
        Me.Label28.Text = "千円"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex8
        '
        Me.Textex8.Canma = False
        Me.Textex8.Hyozero = True
        Me.Textex8.Location = New System.Drawing.Point(223, 100)
        Me.Textex8.Name = "Textex8"
        Me.Textex8.Shoketa = 0
        Me.Textex8.Shosu = False
        Me.Textex8.Size = New System.Drawing.Size(80, 19)
        Me.Textex8.TabEnter = True
        Me.Textex8.TabIndex = 46
        Me.Textex8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex8.Value = " 0"
        Me.Textex8.Zeroketa = 0
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(173, 97)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 22)
        Me.Label27.TabIndex = 71
        Me.Label27.Text = "千円"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex7
        '
        Me.Textex7.Canma = False
        Me.Textex7.Hyozero = True
        Me.Textex7.Location = New System.Drawing.Point(87, 100)
        Me.Textex7.Name = "Textex7"
        Me.Textex7.Shoketa = 0
        Me.Textex7.Shosu = False
        Me.Textex7.Size = New System.Drawing.Size(80, 19)
        Me.Textex7.TabEnter = True
        Me.Textex7.TabIndex = 45
        Me.Textex7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex7.Value = " 0"
        Me.Textex7.Zeroketa = 0
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 22)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "３月"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(309, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 22)
        Me.Label26.TabIndex = 70
        Me.Label26.Text = "千円"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex6
        '
        Me.Textex6.Canma = False
        Me.Textex6.Hyozero = True
        Me.Textex6.Location = New System.Drawing.Point(223, 75)
        Me.Textex6.Name = "Textex6"
        Me.Textex6.Shoketa = 0
        Me.Textex6.Shosu = False
        Me.Textex6.Size = New System.Drawing.Size(80, 19)
        Me.Textex6.TabEnter = True
        Me.Textex6.TabIndex = 44
        Me.Textex6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex6.Value = " 0"
        Me.Textex6.Zeroketa = 0
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(173, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 22)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "千円"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex5
        '
        Me.Textex5.Canma = False
        Me.Textex5.Hyozero = True
        Me.Textex5.Location = New System.Drawing.Point(87, 75)
        Me.Textex5.Name = "Textex5"
        Me.Textex5.Shoketa = 0
        Me.Textex5.Shosu = False
        Me.Textex5.Size = New System.Drawing.Size(80, 19)
        Me.Textex5.TabEnter = True
        Me.Textex5.TabIndex = 43
        Me.Textex5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex5.Value = " 0"
        Me.Textex5.Zeroketa = 0
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 22)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "２月"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(309, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 22)
        Me.Label24.TabIndex = 68
        Me.Label24.Text = "千円"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex4
        '
        Me.Textex4.Canma = False
        Me.Textex4.Hyozero = True
        Me.Textex4.Location = New System.Drawing.Point(223, 50)
        Me.Textex4.Name = "Textex4"
        Me.Textex4.Shoketa = 0
        Me.Textex4.Shosu = False
        Me.Textex4.Size = New System.Drawing.Size(80, 19)
        Me.Textex4.TabEnter = True
        Me.Textex4.TabIndex = 42
        Me.Textex4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex4.Value = " 0"
        Me.Textex4.Zeroketa = 0
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(173, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 22)
        Me.Label23.TabIndex = 67
        Me.Label23.Text = "千円"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex3
        '
        Me.Textex3.Canma = False
        Me.Textex3.Hyozero = True
        Me.Textex3.Location = New System.Drawing.Point(87, 50)
        Me.Textex3.Name = "Textex3"
        Me.Textex3.Shoketa = 0
        Me.Textex3.Shosu = False
        Me.Textex3.Size = New System.Drawing.Size(80, 19)
        Me.Textex3.TabEnter = True
        Me.Textex3.TabIndex = 41
        Me.Textex3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex3.Value = " 0"
        Me.Textex3.Zeroketa = 0
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 22)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "１月"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(309, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 22)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "千円"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex2
        '
        Me.Textex2.Canma = False
        Me.Textex2.Hyozero = True
        Me.Textex2.Location = New System.Drawing.Point(223, 25)
        Me.Textex2.Name = "Textex2"
        Me.Textex2.Shoketa = 0
        Me.Textex2.Shosu = False
        Me.Textex2.Size = New System.Drawing.Size(80, 19)
        Me.Textex2.TabEnter = True
        Me.Textex2.TabIndex = 40
        Me.Textex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex2.Value = " 0"
        Me.Textex2.Zeroketa = 0
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(173, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 22)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "千円"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 22)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "前１２月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(309, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 22)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "単位"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(223, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 22)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "厚生年金"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(173, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 22)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "単位"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(87, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 22)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "健康保険"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 22)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "月"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label22)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label24)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label25)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label26)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label27)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label28)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label29)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label30)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label31)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label32)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label33)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label34)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label35)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label36)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label37)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex18)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label38)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex19)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label39)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex20)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label40)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex21)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label41)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex22)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label42)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label43)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex24)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label44)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex25)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label45)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex26)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label46)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(262, 74)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(362, 377)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'Textex1
        '
        Me.Textex1.Canma = False
        Me.Textex1.Hyozero = True
        Me.Textex1.Location = New System.Drawing.Point(87, 25)
        Me.Textex1.Name = "Textex1"
        Me.Textex1.Shoketa = 0
        Me.Textex1.Shosu = False
        Me.Textex1.Size = New System.Drawing.Size(80, 19)
        Me.Textex1.TabEnter = True
        Me.Textex1.TabIndex = 39
        Me.Textex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex1.Value = " 0"
        Me.Textex1.Zeroketa = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(340, 472)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 30)
        Me.Button1.TabIndex = 94
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(426, 472)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(81, 30)
        Me.Button2.TabIndex = 95
        Me.Button2.Text = "いいえ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(513, 472)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 30)
        Me.Button3.TabIndex = 96
        Me.Button3.Text = "終了"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Location = New System.Drawing.Point(32, 106)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(214, 322)
        Me.Panel1.TabIndex = 97
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(22, 75)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(176, 193)
        Me.RichTextBox1.TabIndex = 41
        Me.RichTextBox1.Text = "年金事務所に提出した「算定基礎届」を参照してデータを入力します。" & Global.Microsoft.VisualBasic.ChrW(10) & "改定月の欄に改定額を千円単位で入力します" & _
            "。" & Global.Microsoft.VisualBasic.ChrW(10) & "（注意）" & Global.Microsoft.VisualBasic.ChrW(10) & "給料の実額ではありません"
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(51, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(118, 22)
        Me.Label49.TabIndex = 40
        Me.Label49.Text = "解説"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmkohyoujun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(665, 533)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.namaehyouji)
        Me.Controls.Add(Me.nenhyouji)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmkohyoujun"
        Me.Text = "社会保険・標準報酬月額の変更"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
