<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNum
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
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.rangaikoumoku = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rangai = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ｌlblhyou = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xcmdbtn3 = New System.Windows.Forms.Button()
        Me.xcmdbtn2 = New System.Windows.Forms.Button()
        Me.xcmdbtn1 = New System.Windows.Forms.Button()
        Me.pickakunin = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.datanamae1 = New NorraNex.Textmoji()
        Me.datahuri1 = New NorraNex.Textmoji()
        Me.datanumber1 = New NorraNex.Textex()
        Me.datakubun1 = New NorraNex.Textex()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.datanamae2 = New NorraNex.Textmoji()
        Me.datahuri2 = New NorraNex.Textmoji()
        Me.datanumber2 = New NorraNex.Textex()
        Me.datakubun2 = New NorraNex.Textex()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.datanamae3 = New NorraNex.Textmoji()
        Me.datahuri3 = New NorraNex.Textmoji()
        Me.datanumber3 = New NorraNex.Textex()
        Me.datakubun3 = New NorraNex.Textex()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.datanamae4 = New NorraNex.Textmoji()
        Me.datahuri4 = New NorraNex.Textmoji()
        Me.datanumber4 = New NorraNex.Textex()
        Me.datakubun4 = New NorraNex.Textex()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.datanamae5 = New NorraNex.Textmoji()
        Me.datahuri5 = New NorraNex.Textmoji()
        Me.datanumber5 = New NorraNex.Textex()
        Me.datakubun5 = New NorraNex.Textex()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.datanamae6 = New NorraNex.Textmoji()
        Me.datahuri6 = New NorraNex.Textmoji()
        Me.datanumber6 = New NorraNex.Textex()
        Me.datakubun6 = New NorraNex.Textex()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.datanamae7 = New NorraNex.Textmoji()
        Me.datahuri7 = New NorraNex.Textmoji()
        Me.datanumber7 = New NorraNex.Textex()
        Me.datakubun7 = New NorraNex.Textex()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.datanamae8 = New NorraNex.Textmoji()
        Me.datahuri8 = New NorraNex.Textmoji()
        Me.datanumber8 = New NorraNex.Textex()
        Me.datakubun8 = New NorraNex.Textex()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.datanamae9 = New NorraNex.Textmoji()
        Me.datahuri9 = New NorraNex.Textmoji()
        Me.datanumber9 = New NorraNex.Textex()
        Me.datakubun9 = New NorraNex.Textex()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.datanamae10 = New NorraNex.Textmoji()
        Me.datahuri10 = New NorraNex.Textmoji()
        Me.datanumber10 = New NorraNex.Textex()
        Me.datakubun10 = New NorraNex.Textex()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.datanamae11 = New NorraNex.Textmoji()
        Me.datahuri11 = New NorraNex.Textmoji()
        Me.datanumber11 = New NorraNex.Textex()
        Me.datakubun11 = New NorraNex.Textex()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.datanamae12 = New NorraNex.Textmoji()
        Me.datahuri12 = New NorraNex.Textmoji()
        Me.datanumber12 = New NorraNex.Textex()
        Me.datakubun12 = New NorraNex.Textex()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.datanamae13 = New NorraNex.Textmoji()
        Me.datahuri13 = New NorraNex.Textmoji()
        Me.datanumber13 = New NorraNex.Textex()
        Me.datakubun13 = New NorraNex.Textex()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.datanamae14 = New NorraNex.Textmoji()
        Me.datahuri14 = New NorraNex.Textmoji()
        Me.datanumber14 = New NorraNex.Textex()
        Me.datakubun14 = New NorraNex.Textex()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.datanamae15 = New NorraNex.Textmoji()
        Me.datahuri15 = New NorraNex.Textmoji()
        Me.datanumber15 = New NorraNex.Textex()
        Me.datakubun15 = New NorraNex.Textex()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.rangai.SuspendLayout()
        Me.pickakunin.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(3, 53)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(189, 93)
        Me.RichTextBox2.TabIndex = 33
        Me.RichTextBox2.Text = ""
        '
        'rangaikoumoku
        '
        Me.rangaikoumoku.BackColor = System.Drawing.Color.Lime
        Me.rangaikoumoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.rangaikoumoku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rangaikoumoku.Location = New System.Drawing.Point(3, 26)
        Me.rangaikoumoku.Name = "rangaikoumoku"
        Me.rangaikoumoku.Size = New System.Drawing.Size(115, 26)
        Me.rangaikoumoku.TabIndex = 27
        Me.rangaikoumoku.Text = "項目名"
        Me.rangaikoumoku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(76, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 19)
        Me.Label21.TabIndex = 115
        Me.Label21.Text = "Label21"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rangai
        '
        Me.rangai.BackColor = System.Drawing.Color.Red
        Me.rangai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rangai.Controls.Add(Me.RichTextBox2)
        Me.rangai.Controls.Add(Me.Label51)
        Me.rangai.Controls.Add(Me.Label45)
        Me.rangai.Controls.Add(Me.RichTextBox1)
        Me.rangai.Controls.Add(Me.rangaikoumoku)
        Me.rangai.Location = New System.Drawing.Point(16, 78)
        Me.rangai.Name = "rangai"
        Me.rangai.Size = New System.Drawing.Size(227, 296)
        Me.rangai.TabIndex = 113
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(-1, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(115, 26)
        Me.Label51.TabIndex = 32
        Me.Label51.Text = "選択"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(4, 157)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(114, 26)
        Me.Label45.TabIndex = 31
        Me.Label45.Text = "説明"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 194)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(189, 93)
        Me.RichTextBox1.TabIndex = 30
        Me.RichTextBox1.Text = ""
        '
        'ｌlblhyou
        '
        Me.ｌlblhyou.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ｌlblhyou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ｌlblhyou.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ｌlblhyou.Location = New System.Drawing.Point(266, 9)
        Me.ｌlblhyou.Name = "ｌlblhyou"
        Me.ｌlblhyou.Size = New System.Drawing.Size(340, 37)
        Me.ｌlblhyou.TabIndex = 111
        Me.ｌlblhyou.Text = "個人マイナンバーの登録"
        Me.ｌlblhyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 26)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "項目"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xcmdbtn3
        '
        Me.xcmdbtn3.Location = New System.Drawing.Point(286, 11)
        Me.xcmdbtn3.Name = "xcmdbtn3"
        Me.xcmdbtn3.Size = New System.Drawing.Size(51, 22)
        Me.xcmdbtn3.TabIndex = 59
        Me.xcmdbtn3.Text = "中止"
        Me.xcmdbtn3.UseVisualStyleBackColor = True
        '
        'xcmdbtn2
        '
        Me.xcmdbtn2.Location = New System.Drawing.Point(229, 11)
        Me.xcmdbtn2.Name = "xcmdbtn2"
        Me.xcmdbtn2.Size = New System.Drawing.Size(51, 22)
        Me.xcmdbtn2.TabIndex = 58
        Me.xcmdbtn2.Text = "いいえ"
        Me.xcmdbtn2.UseVisualStyleBackColor = True
        '
        'xcmdbtn1
        '
        Me.xcmdbtn1.Location = New System.Drawing.Point(172, 11)
        Me.xcmdbtn1.Name = "xcmdbtn1"
        Me.xcmdbtn1.Size = New System.Drawing.Size(51, 22)
        Me.xcmdbtn1.TabIndex = 57
        Me.xcmdbtn1.Text = "はい"
        Me.xcmdbtn1.UseVisualStyleBackColor = True
        '
        'pickakunin
        '
        Me.pickakunin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pickakunin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pickakunin.Controls.Add(Me.xcmdbtn3)
        Me.pickakunin.Controls.Add(Me.xcmdbtn2)
        Me.pickakunin.Controls.Add(Me.xcmdbtn1)
        Me.pickakunin.Controls.Add(Me.Label26)
        Me.pickakunin.Location = New System.Drawing.Point(672, 513)
        Me.pickakunin.Name = "pickakunin"
        Me.pickakunin.Size = New System.Drawing.Size(380, 42)
        Me.pickakunin.TabIndex = 114
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(18, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 26)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "よろしいですか"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae1)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri1)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber1)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae2)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri2)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber2)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae3)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri3)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber3)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae4)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri4)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber4)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae5)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri5)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber5)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae6)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri6)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber6)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae7)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri7)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber7)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae8)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri8)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber8)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae9)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri9)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber9)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae10)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri10)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber10)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae11)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri11)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber11)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae12)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri12)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber12)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae13)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri13)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber13)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae14)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri14)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber14)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label20)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanamae15)
        Me.FlowLayoutPanel1.Controls.Add(Me.datahuri15)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanumber15)
        Me.FlowLayoutPanel1.Controls.Add(Me.datakubun15)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(249, 55)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(803, 443)
        Me.FlowLayoutPanel1.TabIndex = 112
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(162, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(188, 26)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "氏名"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(356, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(167, 26)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "フリガナ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(529, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(204, 26)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "マイナンバー"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(739, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 26)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "区分"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(153, 22)
        Me.Label17.TabIndex = 91
        Me.Label17.Text = "本人"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae1
        '
        Me.datanamae1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.datanamae1.Enabled = False
        Me.datanamae1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae1.Location = New System.Drawing.Point(162, 29)
        Me.datanamae1.Name = "datanamae1"
        Me.datanamae1.Size = New System.Drawing.Size(188, 21)
        Me.datanamae1.TabEnter = True
        Me.datanamae1.TabIndex = 106
        Me.datanamae1.Tag = "1"
        '
        'datahuri1
        '
        Me.datahuri1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.datahuri1.Enabled = False
        Me.datahuri1.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri1.Location = New System.Drawing.Point(356, 29)
        Me.datahuri1.Name = "datahuri1"
        Me.datahuri1.Size = New System.Drawing.Size(167, 21)
        Me.datahuri1.TabEnter = True
        Me.datahuri1.TabIndex = 107
        Me.datahuri1.Tag = "2"
        Me.datahuri1.Text = " "
        '
        'datanumber1
        '
        Me.datanumber1.Canma = False
        Me.datanumber1.Hyozero = False
        Me.datanumber1.Location = New System.Drawing.Point(529, 29)
        Me.datanumber1.MaxLength = 12
        Me.datanumber1.Name = "datanumber1"
        Me.datanumber1.Shoketa = 0
        Me.datanumber1.Shosu = False
        Me.datanumber1.Size = New System.Drawing.Size(204, 21)
        Me.datanumber1.TabEnter = True
        Me.datanumber1.TabIndex = 0
        Me.datanumber1.Tag = "3"
        Me.datanumber1.Text = " "
        Me.datanumber1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber1.Value = " "
        Me.datanumber1.Zeroketa = 12
        '
        'datakubun1
        '
        Me.datakubun1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.datakubun1.Canma = True
        Me.datakubun1.Enabled = False
        Me.datakubun1.Hyozero = False
        Me.datakubun1.Location = New System.Drawing.Point(739, 29)
        Me.datakubun1.MaxLength = 1
        Me.datakubun1.Name = "datakubun1"
        Me.datakubun1.Shoketa = 0
        Me.datakubun1.Shosu = False
        Me.datakubun1.Size = New System.Drawing.Size(48, 21)
        Me.datakubun1.TabEnter = True
        Me.datakubun1.TabIndex = 109
        Me.datakubun1.Tag = "4"
        Me.datakubun1.Text = " "
        Me.datakubun1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun1.Value = " "
        Me.datakubun1.Zeroketa = 4
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 22)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "配偶者(特別)控除対象者"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae2
        '
        Me.datanamae2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae2.Location = New System.Drawing.Point(162, 56)
        Me.datanamae2.Name = "datanamae2"
        Me.datanamae2.Size = New System.Drawing.Size(188, 21)
        Me.datanamae2.TabEnter = True
        Me.datanamae2.TabIndex = 1
        Me.datanamae2.Tag = "1"
        Me.datanamae2.Text = " "
        '
        'datahuri2
        '
        Me.datahuri2.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri2.Location = New System.Drawing.Point(356, 56)
        Me.datahuri2.Name = "datahuri2"
        Me.datahuri2.Size = New System.Drawing.Size(167, 21)
        Me.datahuri2.TabEnter = True
        Me.datahuri2.TabIndex = 2
        Me.datahuri2.Tag = "2"
        Me.datahuri2.Text = " "
        '
        'datanumber2
        '
        Me.datanumber2.Canma = False
        Me.datanumber2.Hyozero = False
        Me.datanumber2.Location = New System.Drawing.Point(529, 56)
        Me.datanumber2.MaxLength = 12
        Me.datanumber2.Name = "datanumber2"
        Me.datanumber2.Shoketa = 0
        Me.datanumber2.Shosu = False
        Me.datanumber2.Size = New System.Drawing.Size(204, 21)
        Me.datanumber2.TabEnter = True
        Me.datanumber2.TabIndex = 3
        Me.datanumber2.Tag = "3"
        Me.datanumber2.Text = " "
        Me.datanumber2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber2.Value = " "
        Me.datanumber2.Zeroketa = 12
        '
        'datakubun2
        '
        Me.datakubun2.Canma = True
        Me.datakubun2.Hyozero = False
        Me.datakubun2.Location = New System.Drawing.Point(739, 56)
        Me.datakubun2.MaxLength = 1
        Me.datakubun2.Name = "datakubun2"
        Me.datakubun2.Shoketa = 0
        Me.datakubun2.Shosu = False
        Me.datakubun2.Size = New System.Drawing.Size(48, 21)
        Me.datakubun2.TabEnter = True
        Me.datakubun2.TabIndex = 4
        Me.datakubun2.Tag = "4"
        Me.datakubun2.Text = " "
        Me.datakubun2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun2.Value = " "
        Me.datakubun2.Zeroketa = 4
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(153, 22)
        Me.Label7.TabIndex = 93
        Me.Label7.Text = "予　備　枠"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae3
        '
        Me.datanamae3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae3.Location = New System.Drawing.Point(162, 83)
        Me.datanamae3.Name = "datanamae3"
        Me.datanamae3.Size = New System.Drawing.Size(188, 21)
        Me.datanamae3.TabEnter = True
        Me.datanamae3.TabIndex = 5
        Me.datanamae3.Tag = "1"
        Me.datanamae3.Text = " "
        '
        'datahuri3
        '
        Me.datahuri3.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri3.Location = New System.Drawing.Point(356, 83)
        Me.datahuri3.Name = "datahuri3"
        Me.datahuri3.Size = New System.Drawing.Size(167, 21)
        Me.datahuri3.TabEnter = True
        Me.datahuri3.TabIndex = 6
        Me.datahuri3.Tag = "2"
        Me.datahuri3.Text = " "
        '
        'datanumber3
        '
        Me.datanumber3.Canma = False
        Me.datanumber3.Hyozero = False
        Me.datanumber3.Location = New System.Drawing.Point(529, 83)
        Me.datanumber3.MaxLength = 12
        Me.datanumber3.Name = "datanumber3"
        Me.datanumber3.Shoketa = 0
        Me.datanumber3.Shosu = False
        Me.datanumber3.Size = New System.Drawing.Size(204, 21)
        Me.datanumber3.TabEnter = True
        Me.datanumber3.TabIndex = 7
        Me.datanumber3.Tag = "3"
        Me.datanumber3.Text = " "
        Me.datanumber3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber3.Value = " "
        Me.datanumber3.Zeroketa = 12
        '
        'datakubun3
        '
        Me.datakubun3.Canma = True
        Me.datakubun3.Hyozero = False
        Me.datakubun3.Location = New System.Drawing.Point(739, 83)
        Me.datakubun3.MaxLength = 1
        Me.datakubun3.Name = "datakubun3"
        Me.datakubun3.Shoketa = 0
        Me.datakubun3.Shosu = False
        Me.datakubun3.Size = New System.Drawing.Size(48, 21)
        Me.datakubun3.TabEnter = True
        Me.datakubun3.TabIndex = 8
        Me.datakubun3.Tag = "4"
        Me.datakubun3.Text = " "
        Me.datakubun3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun3.Value = " "
        Me.datakubun3.Zeroketa = 4
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(153, 22)
        Me.Label8.TabIndex = 94
        Me.Label8.Text = "扶養控除対象者-1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae4
        '
        Me.datanamae4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae4.Location = New System.Drawing.Point(162, 110)
        Me.datanamae4.Name = "datanamae4"
        Me.datanamae4.Size = New System.Drawing.Size(188, 21)
        Me.datanamae4.TabEnter = True
        Me.datanamae4.TabIndex = 9
        Me.datanamae4.Tag = "1"
        Me.datanamae4.Text = " "
        '
        'datahuri4
        '
        Me.datahuri4.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri4.Location = New System.Drawing.Point(356, 110)
        Me.datahuri4.Name = "datahuri4"
        Me.datahuri4.Size = New System.Drawing.Size(167, 21)
        Me.datahuri4.TabEnter = True
        Me.datahuri4.TabIndex = 10
        Me.datahuri4.Tag = "2"
        Me.datahuri4.Text = " "
        '
        'datanumber4
        '
        Me.datanumber4.Canma = False
        Me.datanumber4.Hyozero = False
        Me.datanumber4.Location = New System.Drawing.Point(529, 110)
        Me.datanumber4.MaxLength = 12
        Me.datanumber4.Name = "datanumber4"
        Me.datanumber4.Shoketa = 0
        Me.datanumber4.Shosu = False
        Me.datanumber4.Size = New System.Drawing.Size(204, 21)
        Me.datanumber4.TabEnter = True
        Me.datanumber4.TabIndex = 11
        Me.datanumber4.Tag = "3"
        Me.datanumber4.Text = " "
        Me.datanumber4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber4.Value = " "
        Me.datanumber4.Zeroketa = 12
        '
        'datakubun4
        '
        Me.datakubun4.Canma = True
        Me.datakubun4.Hyozero = False
        Me.datakubun4.Location = New System.Drawing.Point(739, 110)
        Me.datakubun4.MaxLength = 1
        Me.datakubun4.Name = "datakubun4"
        Me.datakubun4.Shoketa = 0
        Me.datakubun4.Shosu = False
        Me.datakubun4.Size = New System.Drawing.Size(48, 21)
        Me.datakubun4.TabEnter = True
        Me.datakubun4.TabIndex = 12
        Me.datakubun4.Tag = "4"
        Me.datakubun4.Text = " "
        Me.datakubun4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun4.Value = " "
        Me.datakubun4.Zeroketa = 4
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(153, 22)
        Me.Label9.TabIndex = 95
        Me.Label9.Text = "扶養控除対象者-2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae5
        '
        Me.datanamae5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae5.Location = New System.Drawing.Point(162, 137)
        Me.datanamae5.Name = "datanamae5"
        Me.datanamae5.Size = New System.Drawing.Size(188, 21)
        Me.datanamae5.TabEnter = True
        Me.datanamae5.TabIndex = 13
        Me.datanamae5.Tag = "1"
        Me.datanamae5.Text = " "
        '
        'datahuri5
        '
        Me.datahuri5.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri5.Location = New System.Drawing.Point(356, 137)
        Me.datahuri5.Name = "datahuri5"
        Me.datahuri5.Size = New System.Drawing.Size(167, 21)
        Me.datahuri5.TabEnter = True
        Me.datahuri5.TabIndex = 14
        Me.datahuri5.Tag = "2"
        Me.datahuri5.Text = " "
        '
        'datanumber5
        '
        Me.datanumber5.Canma = False
        Me.datanumber5.Hyozero = False
        Me.datanumber5.Location = New System.Drawing.Point(529, 137)
        Me.datanumber5.MaxLength = 12
        Me.datanumber5.Name = "datanumber5"
        Me.datanumber5.Shoketa = 0
        Me.datanumber5.Shosu = False
        Me.datanumber5.Size = New System.Drawing.Size(204, 19)
        Me.datanumber5.TabEnter = True
        Me.datanumber5.TabIndex = 15
        Me.datanumber5.Tag = "3"
        Me.datanumber5.Text = " "
        Me.datanumber5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber5.Value = " "
        Me.datanumber5.Zeroketa = 12
        '
        'datakubun5
        '
        Me.datakubun5.Canma = True
        Me.datakubun5.Hyozero = False
        Me.datakubun5.Location = New System.Drawing.Point(739, 137)
        Me.datakubun5.MaxLength = 1
        Me.datakubun5.Name = "datakubun5"
        Me.datakubun5.Shoketa = 0
        Me.datakubun5.Shosu = False
        Me.datakubun5.Size = New System.Drawing.Size(48, 21)
        Me.datakubun5.TabEnter = True
        Me.datakubun5.TabIndex = 16
        Me.datakubun5.Tag = "4"
        Me.datakubun5.Text = " "
        Me.datakubun5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun5.Value = " "
        Me.datakubun5.Zeroketa = 4
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 161)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 22)
        Me.Label10.TabIndex = 96
        Me.Label10.Text = "扶養控除対象者-3"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae6
        '
        Me.datanamae6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae6.Location = New System.Drawing.Point(162, 164)
        Me.datanamae6.Name = "datanamae6"
        Me.datanamae6.Size = New System.Drawing.Size(188, 21)
        Me.datanamae6.TabEnter = True
        Me.datanamae6.TabIndex = 17
        Me.datanamae6.Tag = "1"
        Me.datanamae6.Text = " "
        '
        'datahuri6
        '
        Me.datahuri6.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri6.Location = New System.Drawing.Point(356, 164)
        Me.datahuri6.Name = "datahuri6"
        Me.datahuri6.Size = New System.Drawing.Size(167, 21)
        Me.datahuri6.TabEnter = True
        Me.datahuri6.TabIndex = 18
        Me.datahuri6.Tag = "2"
        Me.datahuri6.Text = " "
        '
        'datanumber6
        '
        Me.datanumber6.Canma = False
        Me.datanumber6.Hyozero = False
        Me.datanumber6.Location = New System.Drawing.Point(529, 164)
        Me.datanumber6.MaxLength = 12
        Me.datanumber6.Name = "datanumber6"
        Me.datanumber6.Shoketa = 0
        Me.datanumber6.Shosu = False
        Me.datanumber6.Size = New System.Drawing.Size(204, 21)
        Me.datanumber6.TabEnter = True
        Me.datanumber6.TabIndex = 19
        Me.datanumber6.Tag = "3"
        Me.datanumber6.Text = " "
        Me.datanumber6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber6.Value = " "
        Me.datanumber6.Zeroketa = 12
        '
        'datakubun6
        '
        Me.datakubun6.Canma = True
        Me.datakubun6.Hyozero = False
        Me.datakubun6.Location = New System.Drawing.Point(739, 164)
        Me.datakubun6.MaxLength = 1
        Me.datakubun6.Name = "datakubun6"
        Me.datakubun6.Shoketa = 0
        Me.datakubun6.Shosu = False
        Me.datakubun6.Size = New System.Drawing.Size(48, 21)
        Me.datakubun6.TabEnter = True
        Me.datakubun6.TabIndex = 20
        Me.datakubun6.Tag = "4"
        Me.datakubun6.Text = " "
        Me.datakubun6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun6.Value = " "
        Me.datakubun6.Zeroketa = 4
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 188)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(153, 22)
        Me.Label11.TabIndex = 97
        Me.Label11.Text = "扶養控除対象者-4"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae7
        '
        Me.datanamae7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae7.Location = New System.Drawing.Point(162, 191)
        Me.datanamae7.Name = "datanamae7"
        Me.datanamae7.Size = New System.Drawing.Size(188, 21)
        Me.datanamae7.TabEnter = True
        Me.datanamae7.TabIndex = 21
        Me.datanamae7.Tag = "1"
        Me.datanamae7.Text = " "
        '
        'datahuri7
        '
        Me.datahuri7.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri7.Location = New System.Drawing.Point(356, 191)
        Me.datahuri7.Name = "datahuri7"
        Me.datahuri7.Size = New System.Drawing.Size(167, 21)
        Me.datahuri7.TabEnter = True
        Me.datahuri7.TabIndex = 22
        Me.datahuri7.Tag = "2"
        Me.datahuri7.Text = " "
        '
        'datanumber7
        '
        Me.datanumber7.Canma = False
        Me.datanumber7.Hyozero = False
        Me.datanumber7.Location = New System.Drawing.Point(529, 191)
        Me.datanumber7.MaxLength = 12
        Me.datanumber7.Name = "datanumber7"
        Me.datanumber7.Shoketa = 0
        Me.datanumber7.Shosu = False
        Me.datanumber7.Size = New System.Drawing.Size(204, 21)
        Me.datanumber7.TabEnter = True
        Me.datanumber7.TabIndex = 23
        Me.datanumber7.Tag = "3"
        Me.datanumber7.Text = " "
        Me.datanumber7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber7.Value = " "
        Me.datanumber7.Zeroketa = 12
        '
        'datakubun7
        '
        Me.datakubun7.Canma = True
        Me.datakubun7.Hyozero = False
        Me.datakubun7.Location = New System.Drawing.Point(739, 191)
        Me.datakubun7.MaxLength = 1
        Me.datakubun7.Name = "datakubun7"
        Me.datakubun7.Shoketa = 0
        Me.datakubun7.Shosu = False
        Me.datakubun7.Size = New System.Drawing.Size(48, 21)
        Me.datakubun7.TabEnter = True
        Me.datakubun7.TabIndex = 24
        Me.datakubun7.Tag = "4"
        Me.datakubun7.Text = " "
        Me.datakubun7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun7.Value = " "
        Me.datakubun7.Zeroketa = 4
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 215)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(153, 22)
        Me.Label12.TabIndex = 98
        Me.Label12.Text = "扶養控除対象者-5"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae8
        '
        Me.datanamae8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae8.Location = New System.Drawing.Point(162, 218)
        Me.datanamae8.Name = "datanamae8"
        Me.datanamae8.Size = New System.Drawing.Size(188, 21)
        Me.datanamae8.TabEnter = True
        Me.datanamae8.TabIndex = 25
        Me.datanamae8.Tag = "1"
        Me.datanamae8.Text = " "
        '
        'datahuri8
        '
        Me.datahuri8.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri8.Location = New System.Drawing.Point(356, 218)
        Me.datahuri8.Name = "datahuri8"
        Me.datahuri8.Size = New System.Drawing.Size(167, 21)
        Me.datahuri8.TabEnter = True
        Me.datahuri8.TabIndex = 26
        Me.datahuri8.Tag = "2"
        Me.datahuri8.Text = " "
        '
        'datanumber8
        '
        Me.datanumber8.Canma = False
        Me.datanumber8.Hyozero = False
        Me.datanumber8.Location = New System.Drawing.Point(529, 218)
        Me.datanumber8.MaxLength = 12
        Me.datanumber8.Name = "datanumber8"
        Me.datanumber8.Shoketa = 0
        Me.datanumber8.Shosu = False
        Me.datanumber8.Size = New System.Drawing.Size(204, 21)
        Me.datanumber8.TabEnter = True
        Me.datanumber8.TabIndex = 27
        Me.datanumber8.Tag = "3"
        Me.datanumber8.Text = " "
        Me.datanumber8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber8.Value = " "
        Me.datanumber8.Zeroketa = 12
        '
        'datakubun8
        '
        Me.datakubun8.Canma = True
        Me.datakubun8.Hyozero = False
        Me.datakubun8.Location = New System.Drawing.Point(739, 218)
        Me.datakubun8.MaxLength = 1
        Me.datakubun8.Name = "datakubun8"
        Me.datakubun8.Shoketa = 0
        Me.datakubun8.Shosu = False
        Me.datakubun8.Size = New System.Drawing.Size(48, 21)
        Me.datakubun8.TabEnter = True
        Me.datakubun8.TabIndex = 28
        Me.datakubun8.Tag = "4"
        Me.datakubun8.Text = " "
        Me.datakubun8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun8.Value = " "
        Me.datakubun8.Zeroketa = 4
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 242)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(153, 22)
        Me.Label13.TabIndex = 99
        Me.Label13.Text = "扶養控除対象者-6"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae9
        '
        Me.datanamae9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae9.Location = New System.Drawing.Point(162, 245)
        Me.datanamae9.Name = "datanamae9"
        Me.datanamae9.Size = New System.Drawing.Size(188, 21)
        Me.datanamae9.TabEnter = True
        Me.datanamae9.TabIndex = 29
        Me.datanamae9.Tag = "1"
        Me.datanamae9.Text = " "
        '
        'datahuri9
        '
        Me.datahuri9.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri9.Location = New System.Drawing.Point(356, 245)
        Me.datahuri9.Name = "datahuri9"
        Me.datahuri9.Size = New System.Drawing.Size(167, 21)
        Me.datahuri9.TabEnter = True
        Me.datahuri9.TabIndex = 30
        Me.datahuri9.Tag = "2"
        Me.datahuri9.Text = " "
        '
        'datanumber9
        '
        Me.datanumber9.Canma = False
        Me.datanumber9.Hyozero = False
        Me.datanumber9.Location = New System.Drawing.Point(529, 245)
        Me.datanumber9.MaxLength = 12
        Me.datanumber9.Name = "datanumber9"
        Me.datanumber9.Shoketa = 0
        Me.datanumber9.Shosu = False
        Me.datanumber9.Size = New System.Drawing.Size(204, 21)
        Me.datanumber9.TabEnter = True
        Me.datanumber9.TabIndex = 31
        Me.datanumber9.Tag = "3"
        Me.datanumber9.Text = " "
        Me.datanumber9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber9.Value = " "
        Me.datanumber9.Zeroketa = 12
        '
        'datakubun9
        '
        Me.datakubun9.Canma = True
        Me.datakubun9.Hyozero = False
        Me.datakubun9.Location = New System.Drawing.Point(739, 245)
        Me.datakubun9.MaxLength = 1
        Me.datakubun9.Name = "datakubun9"
        Me.datakubun9.Shoketa = 0
        Me.datakubun9.Shosu = False
        Me.datakubun9.Size = New System.Drawing.Size(48, 21)
        Me.datakubun9.TabEnter = True
        Me.datakubun9.TabIndex = 32
        Me.datakubun9.Tag = "4"
        Me.datakubun9.Text = " "
        Me.datakubun9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun9.Value = " "
        Me.datakubun9.Zeroketa = 4
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 269)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(153, 22)
        Me.Label14.TabIndex = 100
        Me.Label14.Text = "１６歳未満扶養親族-1"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae10
        '
        Me.datanamae10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae10.Location = New System.Drawing.Point(162, 272)
        Me.datanamae10.Name = "datanamae10"
        Me.datanamae10.Size = New System.Drawing.Size(188, 21)
        Me.datanamae10.TabEnter = True
        Me.datanamae10.TabIndex = 33
        Me.datanamae10.Tag = "1"
        Me.datanamae10.Text = " "
        '
        'datahuri10
        '
        Me.datahuri10.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri10.Location = New System.Drawing.Point(356, 272)
        Me.datahuri10.Name = "datahuri10"
        Me.datahuri10.Size = New System.Drawing.Size(167, 21)
        Me.datahuri10.TabEnter = True
        Me.datahuri10.TabIndex = 34
        Me.datahuri10.Tag = "2"
        Me.datahuri10.Text = " "
        '
        'datanumber10
        '
        Me.datanumber10.Canma = False
        Me.datanumber10.Hyozero = False
        Me.datanumber10.Location = New System.Drawing.Point(529, 272)
        Me.datanumber10.MaxLength = 12
        Me.datanumber10.Name = "datanumber10"
        Me.datanumber10.Shoketa = 0
        Me.datanumber10.Shosu = False
        Me.datanumber10.Size = New System.Drawing.Size(204, 21)
        Me.datanumber10.TabEnter = True
        Me.datanumber10.TabIndex = 35
        Me.datanumber10.Tag = "3"
        Me.datanumber10.Text = " "
        Me.datanumber10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber10.Value = " "
        Me.datanumber10.Zeroketa = 12
        '
        'datakubun10
        '
        Me.datakubun10.Canma = True
        Me.datakubun10.Hyozero = False
        Me.datakubun10.Location = New System.Drawing.Point(739, 272)
        Me.datakubun10.MaxLength = 1
        Me.datakubun10.Name = "datakubun10"
        Me.datakubun10.Shoketa = 0
        Me.datakubun10.Shosu = False
        Me.datakubun10.Size = New System.Drawing.Size(48, 21)
        Me.datakubun10.TabEnter = True
        Me.datakubun10.TabIndex = 36
        Me.datakubun10.Tag = "4"
        Me.datakubun10.Text = " "
        Me.datakubun10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun10.Value = " "
        Me.datakubun10.Zeroketa = 4
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 296)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(153, 22)
        Me.Label15.TabIndex = 101
        Me.Label15.Text = "１６歳未満扶養親族-2"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae11
        '
        Me.datanamae11.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae11.Location = New System.Drawing.Point(162, 299)
        Me.datanamae11.Name = "datanamae11"
        Me.datanamae11.Size = New System.Drawing.Size(188, 21)
        Me.datanamae11.TabEnter = True
        Me.datanamae11.TabIndex = 37
        Me.datanamae11.Tag = "1"
        Me.datanamae11.Text = " "
        '
        'datahuri11
        '
        Me.datahuri11.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri11.Location = New System.Drawing.Point(356, 299)
        Me.datahuri11.Name = "datahuri11"
        Me.datahuri11.Size = New System.Drawing.Size(167, 21)
        Me.datahuri11.TabEnter = True
        Me.datahuri11.TabIndex = 38
        Me.datahuri11.Tag = "2"
        Me.datahuri11.Text = " "
        '
        'datanumber11
        '
        Me.datanumber11.Canma = False
        Me.datanumber11.Hyozero = False
        Me.datanumber11.Location = New System.Drawing.Point(529, 299)
        Me.datanumber11.MaxLength = 12
        Me.datanumber11.Name = "datanumber11"
        Me.datanumber11.Shoketa = 0
        Me.datanumber11.Shosu = False
        Me.datanumber11.Size = New System.Drawing.Size(204, 21)
        Me.datanumber11.TabEnter = True
        Me.datanumber11.TabIndex = 39
        Me.datanumber11.Tag = "3"
        Me.datanumber11.Text = " "
        Me.datanumber11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber11.Value = " "
        Me.datanumber11.Zeroketa = 12
        '
        'datakubun11
        '
        Me.datakubun11.Canma = True
        Me.datakubun11.Hyozero = False
        Me.datakubun11.Location = New System.Drawing.Point(739, 299)
        Me.datakubun11.MaxLength = 1
        Me.datakubun11.Name = "datakubun11"
        Me.datakubun11.Shoketa = 0
        Me.datakubun11.Shosu = False
        Me.datakubun11.Size = New System.Drawing.Size(48, 21)
        Me.datakubun11.TabEnter = True
        Me.datakubun11.TabIndex = 40
        Me.datakubun11.Tag = "4"
        Me.datakubun11.Text = " "
        Me.datakubun11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun11.Value = " "
        Me.datakubun11.Zeroketa = 4
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 323)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(153, 22)
        Me.Label16.TabIndex = 102
        Me.Label16.Text = "１６歳未満扶養親族-3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae12
        '
        Me.datanamae12.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae12.Location = New System.Drawing.Point(162, 326)
        Me.datanamae12.Name = "datanamae12"
        Me.datanamae12.Size = New System.Drawing.Size(188, 21)
        Me.datanamae12.TabEnter = True
        Me.datanamae12.TabIndex = 41
        Me.datanamae12.Tag = "1"
        Me.datanamae12.Text = " "
        '
        'datahuri12
        '
        Me.datahuri12.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri12.Location = New System.Drawing.Point(356, 326)
        Me.datahuri12.Name = "datahuri12"
        Me.datahuri12.Size = New System.Drawing.Size(167, 21)
        Me.datahuri12.TabEnter = True
        Me.datahuri12.TabIndex = 42
        Me.datahuri12.Tag = "2"
        Me.datahuri12.Text = " "
        '
        'datanumber12
        '
        Me.datanumber12.Canma = False
        Me.datanumber12.Hyozero = False
        Me.datanumber12.Location = New System.Drawing.Point(529, 326)
        Me.datanumber12.MaxLength = 12
        Me.datanumber12.Name = "datanumber12"
        Me.datanumber12.Shoketa = 0
        Me.datanumber12.Shosu = False
        Me.datanumber12.Size = New System.Drawing.Size(204, 21)
        Me.datanumber12.TabEnter = True
        Me.datanumber12.TabIndex = 43
        Me.datanumber12.Tag = "3"
        Me.datanumber12.Text = " "
        Me.datanumber12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber12.Value = " "
        Me.datanumber12.Zeroketa = 12
        '
        'datakubun12
        '
        Me.datakubun12.Canma = True
        Me.datakubun12.Hyozero = False
        Me.datakubun12.Location = New System.Drawing.Point(739, 326)
        Me.datakubun12.MaxLength = 1
        Me.datakubun12.Name = "datakubun12"
        Me.datakubun12.Shoketa = 0
        Me.datakubun12.Shosu = False
        Me.datakubun12.Size = New System.Drawing.Size(48, 21)
        Me.datakubun12.TabEnter = True
        Me.datakubun12.TabIndex = 44
        Me.datakubun12.Tag = "4"
        Me.datakubun12.Text = " "
        Me.datakubun12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun12.Value = " "
        Me.datakubun12.Zeroketa = 4
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 350)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(153, 22)
        Me.Label18.TabIndex = 103
        Me.Label18.Text = "１６歳未満扶養親族-4"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae13
        '
        Me.datanamae13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae13.Location = New System.Drawing.Point(162, 353)
        Me.datanamae13.Name = "datanamae13"
        Me.datanamae13.Size = New System.Drawing.Size(188, 21)
        Me.datanamae13.TabEnter = True
        Me.datanamae13.TabIndex = 45
        Me.datanamae13.Tag = "1"
        Me.datanamae13.Text = " "
        '
        'datahuri13
        '
        Me.datahuri13.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri13.Location = New System.Drawing.Point(356, 353)
        Me.datahuri13.Name = "datahuri13"
        Me.datahuri13.Size = New System.Drawing.Size(167, 21)
        Me.datahuri13.TabEnter = True
        Me.datahuri13.TabIndex = 46
        Me.datahuri13.Tag = "2"
        Me.datahuri13.Text = " "
        '
        'datanumber13
        '
        Me.datanumber13.Canma = False
        Me.datanumber13.Hyozero = False
        Me.datanumber13.Location = New System.Drawing.Point(529, 353)
        Me.datanumber13.MaxLength = 12
        Me.datanumber13.Name = "datanumber13"
        Me.datanumber13.Shoketa = 0
        Me.datanumber13.Shosu = False
        Me.datanumber13.Size = New System.Drawing.Size(204, 21)
        Me.datanumber13.TabEnter = True
        Me.datanumber13.TabIndex = 47
        Me.datanumber13.Tag = "3"
        Me.datanumber13.Text = "  "
        Me.datanumber13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber13.Value = "  "
        Me.datanumber13.Zeroketa = 12
        '
        'datakubun13
        '
        Me.datakubun13.Canma = True
        Me.datakubun13.Hyozero = False
        Me.datakubun13.Location = New System.Drawing.Point(739, 353)
        Me.datakubun13.MaxLength = 1
        Me.datakubun13.Name = "datakubun13"
        Me.datakubun13.Shoketa = 0
        Me.datakubun13.Shosu = False
        Me.datakubun13.Size = New System.Drawing.Size(48, 21)
        Me.datakubun13.TabEnter = True
        Me.datakubun13.TabIndex = 48
        Me.datakubun13.Tag = "4"
        Me.datakubun13.Text = " "
        Me.datakubun13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun13.Value = " "
        Me.datakubun13.Zeroketa = 4
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 377)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(153, 22)
        Me.Label19.TabIndex = 104
        Me.Label19.Text = "１６歳未満扶養親族-5"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae14
        '
        Me.datanamae14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae14.Location = New System.Drawing.Point(162, 380)
        Me.datanamae14.Name = "datanamae14"
        Me.datanamae14.Size = New System.Drawing.Size(188, 21)
        Me.datanamae14.TabEnter = True
        Me.datanamae14.TabIndex = 49
        Me.datanamae14.Tag = "1"
        Me.datanamae14.Text = " "
        '
        'datahuri14
        '
        Me.datahuri14.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri14.Location = New System.Drawing.Point(356, 380)
        Me.datahuri14.Name = "datahuri14"
        Me.datahuri14.Size = New System.Drawing.Size(167, 21)
        Me.datahuri14.TabEnter = True
        Me.datahuri14.TabIndex = 50
        Me.datahuri14.Tag = "2"
        Me.datahuri14.Text = " "
        '
        'datanumber14
        '
        Me.datanumber14.Canma = False
        Me.datanumber14.Hyozero = False
        Me.datanumber14.Location = New System.Drawing.Point(529, 380)
        Me.datanumber14.MaxLength = 12
        Me.datanumber14.Name = "datanumber14"
        Me.datanumber14.Shoketa = 0
        Me.datanumber14.Shosu = False
        Me.datanumber14.Size = New System.Drawing.Size(204, 21)
        Me.datanumber14.TabEnter = True
        Me.datanumber14.TabIndex = 52
        Me.datanumber14.Tag = "3"
        Me.datanumber14.Text = " "
        Me.datanumber14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber14.Value = " "
        Me.datanumber14.Zeroketa = 12
        '
        'datakubun14
        '
        Me.datakubun14.Canma = True
        Me.datakubun14.Hyozero = False
        Me.datakubun14.Location = New System.Drawing.Point(739, 380)
        Me.datakubun14.MaxLength = 1
        Me.datakubun14.Name = "datakubun14"
        Me.datakubun14.Shoketa = 0
        Me.datakubun14.Shosu = False
        Me.datakubun14.Size = New System.Drawing.Size(48, 21)
        Me.datakubun14.TabEnter = True
        Me.datakubun14.TabIndex = 53
        Me.datakubun14.Tag = "4"
        Me.datakubun14.Text = " "
        Me.datakubun14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun14.Value = " "
        Me.datakubun14.Zeroketa = 4
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 404)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(153, 22)
        Me.Label20.TabIndex = 105
        Me.Label20.Text = "１６歳未満扶養親族-6"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanamae15
        '
        Me.datanamae15.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanamae15.Location = New System.Drawing.Point(162, 407)
        Me.datanamae15.Name = "datanamae15"
        Me.datanamae15.Size = New System.Drawing.Size(188, 21)
        Me.datanamae15.TabEnter = True
        Me.datanamae15.TabIndex = 53
        Me.datanamae15.Tag = "1"
        Me.datanamae15.Text = " "
        '
        'datahuri15
        '
        Me.datahuri15.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.datahuri15.Location = New System.Drawing.Point(356, 407)
        Me.datahuri15.Name = "datahuri15"
        Me.datahuri15.Size = New System.Drawing.Size(167, 21)
        Me.datahuri15.TabEnter = True
        Me.datahuri15.TabIndex = 54
        Me.datahuri15.Tag = "2"
        Me.datahuri15.Text = " "
        '
        'datanumber15
        '
        Me.datanumber15.Canma = False
        Me.datanumber15.Hyozero = False
        Me.datanumber15.Location = New System.Drawing.Point(529, 407)
        Me.datanumber15.MaxLength = 12
        Me.datanumber15.Name = "datanumber15"
        Me.datanumber15.Shoketa = 0
        Me.datanumber15.Shosu = False
        Me.datanumber15.Size = New System.Drawing.Size(204, 21)
        Me.datanumber15.TabEnter = True
        Me.datanumber15.TabIndex = 55
        Me.datanumber15.Text = " "
        Me.datanumber15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanumber15.Value = " "
        Me.datanumber15.Zeroketa = 12
        '
        'datakubun15
        '
        Me.datakubun15.Canma = True
        Me.datakubun15.Hyozero = False
        Me.datakubun15.Location = New System.Drawing.Point(739, 407)
        Me.datakubun15.MaxLength = 1
        Me.datakubun15.Name = "datakubun15"
        Me.datakubun15.Shoketa = 0
        Me.datakubun15.Shosu = False
        Me.datakubun15.Size = New System.Drawing.Size(48, 21)
        Me.datakubun15.TabEnter = True
        Me.datakubun15.TabIndex = 56
        Me.datakubun15.Tag = "4"
        Me.datakubun15.Text = " "
        Me.datakubun15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datakubun15.Value = " "
        Me.datakubun15.Zeroketa = 4
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(43, 513)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(347, 22)
        Me.Label22.TabIndex = 116
        Me.Label22.Text = "１６歳未満扶養親族-4"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmNum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 566)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.rangai)
        Me.Controls.Add(Me.ｌlblhyou)
        Me.Controls.Add(Me.pickakunin)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label22)
        Me.Name = "frmNum"
        Me.Text = "個人マイナンバーの登録"
        Me.rangai.ResumeLayout(False)
        Me.pickakunin.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
