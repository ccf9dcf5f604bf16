<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmkiso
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
        Me.lblhyou = New System.Windows.Forms.Label()
        Me.lblshano = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.datanyu1 = New NorraNex.textex()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.datanyu2 = New NorraNex.textex()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.datanyu3 = New NorraNex.textmoji()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.datanyu4 = New NorraNex.textmoji()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.datanyu5 = New NorraNex.textex()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.datanyu6 = New NorraNex.textex()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.datanyu7 = New NorraNex.textex()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.datanyu8 = New NorraNex.textmoji()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.datanyu9 = New NorraNex.textmoji()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.datanyu10 = New NorraNex.textmoji()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.datanyu11 = New NorraNex.textex()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.datanyu12 = New NorraNex.textex()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.datanyu13 = New NorraNex.textex()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.datanyu14 = New NorraNex.textex()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.datanyu15 = New NorraNex.textex()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.datanyu16 = New NorraNex.textex()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.datanyu17 = New NorraNex.textex()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.datanyu18 = New NorraNex.textex()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.datanyu19 = New NorraNex.textex()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.datanyu20 = New NorraNex.textex()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.datanyu21 = New NorraNex.textex()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.datanyu22 = New NorraNex.textex()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.datanyu23 = New NorraNex.textmoji()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.datanyu24 = New NorraNex.textex()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.datanyu25 = New NorraNex.textmoji()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.datanyu26 = New NorraNex.textmoji()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.datanyu27 = New NorraNex.textex()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.datanyu28 = New NorraNex.textmoji()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.datanyu29 = New NorraNex.textmoji()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblhyou
        '
        Me.lblhyou.Font = New System.Drawing.Font("ＭＳ 明朝", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblhyou.Location = New System.Drawing.Point(20, 12)
        Me.lblhyou.Name = "lblhyou"
        Me.lblhyou.Size = New System.Drawing.Size(300, 24)
        Me.lblhyou.Text = "個人基礎データの入力"
        '
        'lblshano
        '
        Me.lblshano.Location = New System.Drawing.Point(420, 16)
        Me.lblshano.Name = "lblshano"
        Me.lblshano.Size = New System.Drawing.Size(200, 20)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.Text = "社員コード"
        '
        'datanyu1
        '
        Me.datanyu1.Canma = False
        Me.datanyu1.hyozero = False
        Me.datanyu1.zeroketa = 0
        Me.datanyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu1.Location = New System.Drawing.Point(225, 48)
        Me.datanyu1.Name = "datanyu1"
        Me.datanyu1.Size = New System.Drawing.Size(60, 19)
        Me.datanyu1.TabEnter = True
        Me.datanyu1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.Text = "部門"
        '
        'datanyu2
        '
        Me.datanyu2.Canma = False
        Me.datanyu2.hyozero = False
        Me.datanyu2.zeroketa = 0
        Me.datanyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu2.Location = New System.Drawing.Point(225, 74)
        Me.datanyu2.Name = "datanyu2"
        Me.datanyu2.Size = New System.Drawing.Size(60, 19)
        Me.datanyu2.TabEnter = True
        Me.datanyu2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 20)
        Me.Label3.Text = "氏名"
        '
        'datanyu3
        '
        Me.datanyu3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu3.Location = New System.Drawing.Point(225, 100)
        Me.datanyu3.Name = "datanyu3"
        Me.datanyu3.Size = New System.Drawing.Size(200, 19)
        Me.datanyu3.TabEnter = True
        Me.datanyu3.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 20)
        Me.Label4.Text = "フリガナ"
        '
        'datanyu4
        '
        Me.datanyu4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu4.Location = New System.Drawing.Point(225, 126)
        Me.datanyu4.Name = "datanyu4"
        Me.datanyu4.Size = New System.Drawing.Size(200, 19)
        Me.datanyu4.TabEnter = True
        Me.datanyu4.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 20)
        Me.Label5.Text = "生年月日 元号 1明 2大 3昭 4平 5令"
        '
        'datanyu5
        '
        Me.datanyu5.Canma = False
        Me.datanyu5.hyozero = False
        Me.datanyu5.zeroketa = 0
        Me.datanyu5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu5.Location = New System.Drawing.Point(225, 152)
        Me.datanyu5.Name = "datanyu5"
        Me.datanyu5.Size = New System.Drawing.Size(60, 19)
        Me.datanyu5.TabEnter = True
        Me.datanyu5.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(20, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.Text = "生年月日 年月日(6桁)"
        '
        'datanyu6
        '
        Me.datanyu6.Canma = False
        Me.datanyu6.hyozero = True
        Me.datanyu6.zeroketa = 6
        Me.datanyu6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu6.Location = New System.Drawing.Point(225, 178)
        Me.datanyu6.Name = "datanyu6"
        Me.datanyu6.Size = New System.Drawing.Size(80, 19)
        Me.datanyu6.TabEnter = True
        Me.datanyu6.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 20)
        Me.Label7.Text = "性別 1男性 2女性"
        '
        'datanyu7
        '
        Me.datanyu7.Canma = False
        Me.datanyu7.hyozero = False
        Me.datanyu7.zeroketa = 0
        Me.datanyu7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu7.Location = New System.Drawing.Point(225, 204)
        Me.datanyu7.Name = "datanyu7"
        Me.datanyu7.Size = New System.Drawing.Size(60, 19)
        Me.datanyu7.TabEnter = True
        Me.datanyu7.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 20)
        Me.Label8.Text = "郵便番号"
        '
        'datanyu8
        '
        Me.datanyu8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu8.Location = New System.Drawing.Point(225, 230)
        Me.datanyu8.Name = "datanyu8"
        Me.datanyu8.Size = New System.Drawing.Size(200, 19)
        Me.datanyu8.TabEnter = True
        Me.datanyu8.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 259)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 20)
        Me.Label9.Text = "住所1"
        '
        'datanyu9
        '
        Me.datanyu9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu9.Location = New System.Drawing.Point(225, 256)
        Me.datanyu9.Name = "datanyu9"
        Me.datanyu9.Size = New System.Drawing.Size(200, 19)
        Me.datanyu9.TabEnter = True
        Me.datanyu9.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 285)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 20)
        Me.Label10.Text = "住所2"
        '
        'datanyu10
        '
        Me.datanyu10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu10.Location = New System.Drawing.Point(225, 282)
        Me.datanyu10.Name = "datanyu10"
        Me.datanyu10.Size = New System.Drawing.Size(200, 19)
        Me.datanyu10.TabEnter = True
        Me.datanyu10.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 311)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 20)
        Me.Label11.Text = "役職 1代表取締役 2取締役 3監査役 4社員 5アルバイト 6パート"
        '
        'datanyu11
        '
        Me.datanyu11.Canma = False
        Me.datanyu11.hyozero = False
        Me.datanyu11.zeroketa = 0
        Me.datanyu11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu11.Location = New System.Drawing.Point(225, 308)
        Me.datanyu11.Name = "datanyu11"
        Me.datanyu11.Size = New System.Drawing.Size(60, 19)
        Me.datanyu11.TabEnter = True
        Me.datanyu11.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(20, 337)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(200, 20)
        Me.Label12.Text = "給料区分 1月給 2日給 3時給"
        '
        'datanyu12
        '
        Me.datanyu12.Canma = False
        Me.datanyu12.hyozero = False
        Me.datanyu12.zeroketa = 0
        Me.datanyu12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu12.Location = New System.Drawing.Point(225, 334)
        Me.datanyu12.Name = "datanyu12"
        Me.datanyu12.Size = New System.Drawing.Size(60, 19)
        Me.datanyu12.TabEnter = True
        Me.datanyu12.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(20, 363)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 20)
        Me.Label13.Text = "税区分 1甲欄 2乙欄"
        '
        'datanyu13
        '
        Me.datanyu13.Canma = False
        Me.datanyu13.hyozero = False
        Me.datanyu13.zeroketa = 0
        Me.datanyu13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu13.Location = New System.Drawing.Point(225, 360)
        Me.datanyu13.Name = "datanyu13"
        Me.datanyu13.Size = New System.Drawing.Size(60, 19)
        Me.datanyu13.TabEnter = True
        Me.datanyu13.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(20, 389)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 20)
        Me.Label14.Text = "通勤区分"
        '
        'datanyu14
        '
        Me.datanyu14.Canma = False
        Me.datanyu14.hyozero = False
        Me.datanyu14.zeroketa = 0
        Me.datanyu14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu14.Location = New System.Drawing.Point(225, 386)
        Me.datanyu14.Name = "datanyu14"
        Me.datanyu14.Size = New System.Drawing.Size(60, 19)
        Me.datanyu14.TabEnter = True
        Me.datanyu14.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(440, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(200, 20)
        Me.Label15.Text = "社保区分 1適用 2なし"
        '
        'datanyu15
        '
        Me.datanyu15.Canma = False
        Me.datanyu15.hyozero = False
        Me.datanyu15.zeroketa = 0
        Me.datanyu15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu15.Location = New System.Drawing.Point(645, 48)
        Me.datanyu15.Name = "datanyu15"
        Me.datanyu15.Size = New System.Drawing.Size(60, 19)
        Me.datanyu15.TabEnter = True
        Me.datanyu15.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(440, 77)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(200, 20)
        Me.Label16.Text = "雇用区分 1適用 2なし"
        '
        'datanyu16
        '
        Me.datanyu16.Canma = False
        Me.datanyu16.hyozero = False
        Me.datanyu16.zeroketa = 0
        Me.datanyu16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu16.Location = New System.Drawing.Point(645, 74)
        Me.datanyu16.Name = "datanyu16"
        Me.datanyu16.Size = New System.Drawing.Size(60, 19)
        Me.datanyu16.TabEnter = True
        Me.datanyu16.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(440, 103)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(200, 20)
        Me.Label17.Text = "入社 元号"
        '
        'datanyu17
        '
        Me.datanyu17.Canma = False
        Me.datanyu17.hyozero = False
        Me.datanyu17.zeroketa = 0
        Me.datanyu17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu17.Location = New System.Drawing.Point(645, 100)
        Me.datanyu17.Name = "datanyu17"
        Me.datanyu17.Size = New System.Drawing.Size(60, 19)
        Me.datanyu17.TabEnter = True
        Me.datanyu17.TabIndex = 17
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(440, 129)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(200, 20)
        Me.Label18.Text = "入社年月日(6桁)"
        '
        'datanyu18
        '
        Me.datanyu18.Canma = False
        Me.datanyu18.hyozero = True
        Me.datanyu18.zeroketa = 6
        Me.datanyu18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu18.Location = New System.Drawing.Point(645, 126)
        Me.datanyu18.Name = "datanyu18"
        Me.datanyu18.Size = New System.Drawing.Size(80, 19)
        Me.datanyu18.TabEnter = True
        Me.datanyu18.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(440, 155)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(200, 20)
        Me.Label19.Text = "退社 元号"
        '
        'datanyu19
        '
        Me.datanyu19.Canma = False
        Me.datanyu19.hyozero = False
        Me.datanyu19.zeroketa = 0
        Me.datanyu19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu19.Location = New System.Drawing.Point(645, 152)
        Me.datanyu19.Name = "datanyu19"
        Me.datanyu19.Size = New System.Drawing.Size(60, 19)
        Me.datanyu19.TabEnter = True
        Me.datanyu19.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(440, 181)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(200, 20)
        Me.Label20.Text = "退社年月日(6桁)"
        '
        'datanyu20
        '
        Me.datanyu20.Canma = False
        Me.datanyu20.hyozero = True
        Me.datanyu20.zeroketa = 6
        Me.datanyu20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu20.Location = New System.Drawing.Point(645, 178)
        Me.datanyu20.Name = "datanyu20"
        Me.datanyu20.Size = New System.Drawing.Size(80, 19)
        Me.datanyu20.TabEnter = True
        Me.datanyu20.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(440, 207)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(200, 20)
        Me.Label21.Text = "給料科目コード"
        '
        'datanyu21
        '
        Me.datanyu21.Canma = False
        Me.datanyu21.hyozero = False
        Me.datanyu21.zeroketa = 0
        Me.datanyu21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu21.Location = New System.Drawing.Point(645, 204)
        Me.datanyu21.Name = "datanyu21"
        Me.datanyu21.Size = New System.Drawing.Size(60, 19)
        Me.datanyu21.TabEnter = True
        Me.datanyu21.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(440, 233)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(200, 20)
        Me.Label22.Text = "賞与科目コード"
        '
        'datanyu22
        '
        Me.datanyu22.Canma = False
        Me.datanyu22.hyozero = False
        Me.datanyu22.zeroketa = 0
        Me.datanyu22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu22.Location = New System.Drawing.Point(645, 230)
        Me.datanyu22.Name = "datanyu22"
        Me.datanyu22.Size = New System.Drawing.Size(60, 19)
        Me.datanyu22.TabEnter = True
        Me.datanyu22.TabIndex = 22
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(440, 259)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(200, 20)
        Me.Label23.Text = "電話番号"
        '
        'datanyu23
        '
        Me.datanyu23.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu23.Location = New System.Drawing.Point(645, 256)
        Me.datanyu23.Name = "datanyu23"
        Me.datanyu23.Size = New System.Drawing.Size(200, 19)
        Me.datanyu23.TabEnter = True
        Me.datanyu23.TabIndex = 23
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(440, 285)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(200, 20)
        Me.Label24.Text = "銀行表示区分"
        '
        'datanyu24
        '
        Me.datanyu24.Canma = False
        Me.datanyu24.hyozero = False
        Me.datanyu24.zeroketa = 0
        Me.datanyu24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu24.Location = New System.Drawing.Point(645, 282)
        Me.datanyu24.Name = "datanyu24"
        Me.datanyu24.Size = New System.Drawing.Size(60, 19)
        Me.datanyu24.TabEnter = True
        Me.datanyu24.TabIndex = 24
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(440, 311)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(200, 20)
        Me.Label25.Text = "銀行名"
        '
        'datanyu25
        '
        Me.datanyu25.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu25.Location = New System.Drawing.Point(645, 308)
        Me.datanyu25.Name = "datanyu25"
        Me.datanyu25.Size = New System.Drawing.Size(200, 19)
        Me.datanyu25.TabEnter = True
        Me.datanyu25.TabIndex = 25
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(440, 337)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(200, 20)
        Me.Label26.Text = "支店名"
        '
        'datanyu26
        '
        Me.datanyu26.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu26.Location = New System.Drawing.Point(645, 334)
        Me.datanyu26.Name = "datanyu26"
        Me.datanyu26.Size = New System.Drawing.Size(200, 19)
        Me.datanyu26.TabEnter = True
        Me.datanyu26.TabIndex = 26
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(440, 363)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(200, 20)
        Me.Label27.Text = "銀行種類"
        '
        'datanyu27
        '
        Me.datanyu27.Canma = False
        Me.datanyu27.hyozero = False
        Me.datanyu27.zeroketa = 0
        Me.datanyu27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu27.Location = New System.Drawing.Point(645, 360)
        Me.datanyu27.Name = "datanyu27"
        Me.datanyu27.Size = New System.Drawing.Size(60, 19)
        Me.datanyu27.TabEnter = True
        Me.datanyu27.TabIndex = 27
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(440, 389)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(200, 20)
        Me.Label28.Text = "口座番号"
        '
        'datanyu28
        '
        Me.datanyu28.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu28.Location = New System.Drawing.Point(645, 386)
        Me.datanyu28.Name = "datanyu28"
        Me.datanyu28.Size = New System.Drawing.Size(200, 19)
        Me.datanyu28.TabEnter = True
        Me.datanyu28.TabIndex = 28
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(440, 415)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(200, 20)
        Me.Label29.Text = "口座名義"
        '
        'datanyu29
        '
        Me.datanyu29.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.datanyu29.Location = New System.Drawing.Point(645, 412)
        Me.datanyu29.Name = "datanyu29"
        Me.datanyu29.Size = New System.Drawing.Size(200, 19)
        Me.datanyu29.TabEnter = True
        Me.datanyu29.TabIndex = 29
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(40, 450)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 28)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "登録する"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(180, 450)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 28)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "登録しない"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(420, 450)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 28)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = "科目の選択"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(560, 450)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(120, 28)
        Me.Button4.TabIndex = 33
        Me.Button4.Text = "前職データ"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'frmkiso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 500)
        Me.Controls.Add(Me.lblhyou)
        Me.Controls.Add(Me.lblshano)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.datanyu1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.datanyu2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.datanyu3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.datanyu4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.datanyu5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.datanyu6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.datanyu7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.datanyu8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.datanyu9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.datanyu10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.datanyu11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.datanyu12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.datanyu13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.datanyu14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.datanyu15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.datanyu16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.datanyu17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.datanyu18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.datanyu19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.datanyu20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.datanyu21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.datanyu22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.datanyu23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.datanyu24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.datanyu25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.datanyu26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.datanyu27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.datanyu28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.datanyu29)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Name = "frmkiso"
        Me.Text = "個人基礎データの入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblhyou As System.Windows.Forms.Label
    Friend WithEvents lblshano As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents datanyu1 As NorraNex.textex
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents datanyu2 As NorraNex.textex
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents datanyu3 As NorraNex.textmoji
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents datanyu4 As NorraNex.textmoji
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents datanyu5 As NorraNex.textex
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents datanyu6 As NorraNex.textex
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents datanyu7 As NorraNex.textex
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents datanyu8 As NorraNex.textmoji
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents datanyu9 As NorraNex.textmoji
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents datanyu10 As NorraNex.textmoji
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents datanyu11 As NorraNex.textex
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents datanyu12 As NorraNex.textex
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents datanyu13 As NorraNex.textex
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents datanyu14 As NorraNex.textex
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents datanyu15 As NorraNex.textex
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents datanyu16 As NorraNex.textex
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents datanyu17 As NorraNex.textex
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents datanyu18 As NorraNex.textex
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents datanyu19 As NorraNex.textex
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents datanyu20 As NorraNex.textex
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents datanyu21 As NorraNex.textex
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents datanyu22 As NorraNex.textex
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents datanyu23 As NorraNex.textmoji
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents datanyu24 As NorraNex.textex
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents datanyu25 As NorraNex.textmoji
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents datanyu26 As NorraNex.textmoji
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents datanyu27 As NorraNex.textex
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents datanyu28 As NorraNex.textmoji
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents datanyu29 As NorraNex.textmoji
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
