<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnouhusho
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hyoudai1 = New System.Windows.Forms.Label()
        Me.hyoudai2 = New System.Windows.Forms.Label()
        Me.hyoudai3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.siharai10 = New NorraNex.textex()
        Me.siharai20 = New NorraNex.textex()
        Me.SalaryHeadcount = New NorraNex.textex()
        Me.siharaigaku0 = New NorraNex.textex()
        Me.gensen0 = New NorraNex.textex()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.siharai11 = New NorraNex.textex()
        Me.siharai21 = New NorraNex.textex()
        Me.BonusHeadcount = New NorraNex.textex()
        Me.siharaigaku1 = New NorraNex.textex()
        Me.gensen1 = New NorraNex.textex()
        Me.PeriodFromLabel = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.siharai12 = New NorraNex.textex()
        Me.siharai22 = New NorraNex.textex()
        Me.DayLaborHeadcount = New NorraNex.textex()
        Me.siharaigaku2 = New NorraNex.textex()
        Me.gensen2 = New NorraNex.textex()
        Me.PeriodToLabel = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.siharai13 = New NorraNex.textex()
        Me.siharai23 = New NorraNex.textex()
        Me.RetirementHeadcount = New NorraNex.textex()
        Me.siharaigaku3 = New NorraNex.textex()
        Me.gensen3 = New NorraNex.textex()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.siharai14 = New NorraNex.textex()
        Me.siharai24 = New NorraNex.textex()
        Me.AccountantHeadcount = New NorraNex.textex()
        Me.siharaigaku4 = New NorraNex.textex()
        Me.gensen4 = New NorraNex.textex()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.siharai15 = New NorraNex.textex()
        Me.siharai25 = New NorraNex.textex()
        Me.ProfitBonusHeadcount = New NorraNex.textex()
        Me.siharaigaku5 = New NorraNex.textex()
        Me.gensen5 = New NorraNex.textex()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.denwa = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.gensen6 = New NorraNex.textex()
        Me.jusho1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.gensen7 = New NorraNex.textex()
        Me.jusho2 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.gensen8 = New NorraNex.textex()
        Me.kaishamei = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.gensen9 = New NorraNex.textex()
        Me.RemarksLabel = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.gensen10 = New NorraNex.textex()
        Me.RemarksTextBox = New NorraNex.textmoji()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CsmDocument1 = New NorraNex.CsmDocument()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.hyoudai1)
        Me.FlowLayoutPanel1.Controls.Add(Me.hyoudai2)
        Me.FlowLayoutPanel1.Controls.Add(Me.hyoudai3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai10)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai20)
        Me.FlowLayoutPanel1.Controls.Add(Me.SalaryHeadcount)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharaigaku0)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen0)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai11)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai21)
        Me.FlowLayoutPanel1.Controls.Add(Me.BonusHeadcount)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharaigaku1)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen1)
        Me.FlowLayoutPanel1.Controls.Add(Me.PeriodFromLabel)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai12)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai22)
        Me.FlowLayoutPanel1.Controls.Add(Me.DayLaborHeadcount)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharaigaku2)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen2)
        Me.FlowLayoutPanel1.Controls.Add(Me.PeriodToLabel)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai13)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai23)
        Me.FlowLayoutPanel1.Controls.Add(Me.RetirementHeadcount)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharaigaku3)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label20)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai14)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai24)
        Me.FlowLayoutPanel1.Controls.Add(Me.AccountantHeadcount)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharaigaku4)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai15)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharai25)
        Me.FlowLayoutPanel1.Controls.Add(Me.ProfitBonusHeadcount)
        Me.FlowLayoutPanel1.Controls.Add(Me.siharaigaku5)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label31)
        Me.FlowLayoutPanel1.Controls.Add(Me.denwa)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label22)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen6)
        Me.FlowLayoutPanel1.Controls.Add(Me.jusho1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label24)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen7)
        Me.FlowLayoutPanel1.Controls.Add(Me.jusho2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label25)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen8)
        Me.FlowLayoutPanel1.Controls.Add(Me.kaishamei)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label26)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen9)
        Me.FlowLayoutPanel1.Controls.Add(Me.RemarksLabel)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label27)
        Me.FlowLayoutPanel1.Controls.Add(Me.gensen10)
        Me.FlowLayoutPanel1.Controls.Add(Me.RemarksTextBox)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(41, 58)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(734, 393)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(710, 28)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "源泉税納付書"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hyoudai1
        '
        Me.hyoudai1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hyoudai1.Location = New System.Drawing.Point(3, 28)
        Me.hyoudai1.Name = "hyoudai1"
        Me.hyoudai1.Size = New System.Drawing.Size(157, 28)
        Me.hyoudai1.TabIndex = 2
        Me.hyoudai1.Text = "令和　年度"
        Me.hyoudai1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hyoudai2
        '
        Me.hyoudai2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hyoudai2.Location = New System.Drawing.Point(166, 28)
        Me.hyoudai2.Name = "hyoudai2"
        Me.hyoudai2.Size = New System.Drawing.Size(191, 28)
        Me.hyoudai2.TabIndex = 3
        Me.hyoudai2.Text = "税務署"
        Me.hyoudai2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hyoudai3
        '
        Me.hyoudai3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hyoudai3.Location = New System.Drawing.Point(363, 28)
        Me.hyoudai3.Name = "hyoudai3"
        Me.hyoudai3.Size = New System.Drawing.Size(146, 28)
        Me.hyoudai3.TabIndex = 4
        Me.hyoudai3.Text = "整理番号"
        Me.hyoudai3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(515, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(198, 28)
        Me.Label6.TabIndex = 5
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(3, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(157, 28)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "区分"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(166, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 28)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "支払日"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(310, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 28)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "人数"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(366, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 28)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "支払金額"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(485, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 28)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "源泉税額"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(602, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 28)
        Me.Label12.TabIndex = 11
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(3, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(157, 22)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "俸給・給料等（０１）"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'siharai10
        '
        Me.siharai10.Canma = False
        Me.siharai10.hyozero = False
        Me.siharai10.Location = New System.Drawing.Point(166, 87)
        Me.siharai10.Name = "siharai10"
        Me.siharai10.shoketa = 0
        Me.siharai10.Shosu = False
        Me.siharai10.Size = New System.Drawing.Size(66, 19)
        Me.siharai10.TabEnter = True
        Me.siharai10.TabIndex = 27
        Me.siharai10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai10.Value = "0"
        Me.siharai10.zeroketa = 4
        '
        'siharai20
        '
        Me.siharai20.Canma = False
        Me.siharai20.hyozero = False
        Me.siharai20.Location = New System.Drawing.Point(238, 87)
        Me.siharai20.Name = "siharai20"
        Me.siharai20.shoketa = 0
        Me.siharai20.Shosu = False
        Me.siharai20.Size = New System.Drawing.Size(66, 19)
        Me.siharai20.TabEnter = True
        Me.siharai20.TabIndex = 40
        Me.siharai20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai20.Value = "0"
        Me.siharai20.zeroketa = 4
        '
        'SalaryHeadcount
        '
        Me.SalaryHeadcount.Canma = True
        Me.SalaryHeadcount.hyozero = False
        Me.SalaryHeadcount.Location = New System.Drawing.Point(310, 87)
        Me.SalaryHeadcount.Name = "SalaryHeadcount"
        Me.SalaryHeadcount.shoketa = 0
        Me.SalaryHeadcount.Shosu = False
        Me.SalaryHeadcount.Size = New System.Drawing.Size(50, 19)
        Me.SalaryHeadcount.TabEnter = True
        Me.SalaryHeadcount.TabIndex = 41
        Me.SalaryHeadcount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SalaryHeadcount.Value = "0"
        Me.SalaryHeadcount.zeroketa = 4
        '
        'siharaigaku0
        '
        Me.siharaigaku0.Canma = True
        Me.siharaigaku0.hyozero = False
        Me.siharaigaku0.Location = New System.Drawing.Point(366, 87)
        Me.siharaigaku0.Name = "siharaigaku0"
        Me.siharaigaku0.shoketa = 0
        Me.siharaigaku0.Shosu = False
        Me.siharaigaku0.Size = New System.Drawing.Size(113, 19)
        Me.siharaigaku0.TabEnter = True
        Me.siharaigaku0.TabIndex = 28
        Me.siharaigaku0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharaigaku0.Value = "0"
        Me.siharaigaku0.zeroketa = 4
        '
        'gensen0
        '
        Me.gensen0.Canma = True
        Me.gensen0.hyozero = False
        Me.gensen0.Location = New System.Drawing.Point(485, 87)
        Me.gensen0.Name = "gensen0"
        Me.gensen0.shoketa = 0
        Me.gensen0.Shosu = False
        Me.gensen0.Size = New System.Drawing.Size(111, 19)
        Me.gensen0.TabEnter = True
        Me.gensen0.TabIndex = 29
        Me.gensen0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen0.Value = "0"
        Me.gensen0.zeroketa = 4
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(602, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 22)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "納付の目的"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(3, 109)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(157, 22)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "損金処分賞与（０２）"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'siharai11
        '
        Me.siharai11.Canma = False
        Me.siharai11.hyozero = False
        Me.siharai11.Location = New System.Drawing.Point(166, 112)
        Me.siharai11.Name = "siharai11"
        Me.siharai11.shoketa = 0
        Me.siharai11.Shosu = False
        Me.siharai11.Size = New System.Drawing.Size(66, 19)
        Me.siharai11.TabEnter = True
        Me.siharai11.TabIndex = 42
        Me.siharai11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai11.Value = "0"
        Me.siharai11.zeroketa = 4
        '
        'siharai21
        '
        Me.siharai21.Canma = False
        Me.siharai21.hyozero = False
        Me.siharai21.Location = New System.Drawing.Point(238, 112)
        Me.siharai21.Name = "siharai21"
        Me.siharai21.shoketa = 0
        Me.siharai21.Shosu = False
        Me.siharai21.Size = New System.Drawing.Size(66, 19)
        Me.siharai21.TabEnter = True
        Me.siharai21.TabIndex = 43
        Me.siharai21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai21.Value = "0"
        Me.siharai21.zeroketa = 4
        '
        'BonusHeadcount
        '
        Me.BonusHeadcount.Canma = True
        Me.BonusHeadcount.hyozero = False
        Me.BonusHeadcount.Location = New System.Drawing.Point(310, 112)
        Me.BonusHeadcount.Name = "BonusHeadcount"
        Me.BonusHeadcount.shoketa = 0
        Me.BonusHeadcount.Shosu = False
        Me.BonusHeadcount.Size = New System.Drawing.Size(50, 19)
        Me.BonusHeadcount.TabEnter = True
        Me.BonusHeadcount.TabIndex = 46
        Me.BonusHeadcount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BonusHeadcount.Value = "0"
        Me.BonusHeadcount.zeroketa = 4
        '
        'siharaigaku1
        '
        Me.siharaigaku1.Canma = True
        Me.siharaigaku1.hyozero = False
        Me.siharaigaku1.Location = New System.Drawing.Point(366, 112)
        Me.siharaigaku1.Name = "siharaigaku1"
        Me.siharaigaku1.shoketa = 0
        Me.siharaigaku1.Shosu = False
        Me.siharaigaku1.Size = New System.Drawing.Size(113, 19)
        Me.siharaigaku1.TabEnter = True
        Me.siharaigaku1.TabIndex = 48
        Me.siharaigaku1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharaigaku1.Value = "0"
        Me.siharaigaku1.zeroketa = 4
        '
        'gensen1
        '
        Me.gensen1.Canma = True
        Me.gensen1.hyozero = False
        Me.gensen1.Location = New System.Drawing.Point(485, 112)
        Me.gensen1.Name = "gensen1"
        Me.gensen1.shoketa = 0
        Me.gensen1.Shosu = False
        Me.gensen1.Size = New System.Drawing.Size(111, 19)
        Me.gensen1.TabEnter = True
        Me.gensen1.TabIndex = 50
        Me.gensen1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen1.Value = "0"
        Me.gensen1.zeroketa = 4
        '
        'PeriodFromLabel
        '
        Me.PeriodFromLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PeriodFromLabel.Location = New System.Drawing.Point(602, 109)
        Me.PeriodFromLabel.Name = "PeriodFromLabel"
        Me.PeriodFromLabel.Size = New System.Drawing.Size(111, 22)
        Me.PeriodFromLabel.TabIndex = 15
        Me.PeriodFromLabel.Text = "令和年月から"
        Me.PeriodFromLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(3, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(157, 22)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "日雇い賃金"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'siharai12
        '
        Me.siharai12.Canma = False
        Me.siharai12.hyozero = False
        Me.siharai12.Location = New System.Drawing.Point(166, 137)
        Me.siharai12.Name = "siharai12"
        Me.siharai12.shoketa = 0
        Me.siharai12.Shosu = False
        Me.siharai12.Size = New System.Drawing.Size(66, 19)
        Me.siharai12.TabEnter = True
        Me.siharai12.TabIndex = 44
        Me.siharai12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai12.Value = "0"
        Me.siharai12.zeroketa = 4
        '
        'siharai22
        '
        Me.siharai22.Canma = False
        Me.siharai22.hyozero = False
        Me.siharai22.Location = New System.Drawing.Point(238, 137)
        Me.siharai22.Name = "siharai22"
        Me.siharai22.shoketa = 0
        Me.siharai22.Shosu = False
        Me.siharai22.Size = New System.Drawing.Size(66, 19)
        Me.siharai22.TabEnter = True
        Me.siharai22.TabIndex = 45
        Me.siharai22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai22.Value = "0"
        Me.siharai22.zeroketa = 4
        '
        'DayLaborHeadcount
        '
        Me.DayLaborHeadcount.Canma = True
        Me.DayLaborHeadcount.hyozero = False
        Me.DayLaborHeadcount.Location = New System.Drawing.Point(310, 137)
        Me.DayLaborHeadcount.Name = "DayLaborHeadcount"
        Me.DayLaborHeadcount.shoketa = 0
        Me.DayLaborHeadcount.Shosu = False
        Me.DayLaborHeadcount.Size = New System.Drawing.Size(50, 19)
        Me.DayLaborHeadcount.TabEnter = True
        Me.DayLaborHeadcount.TabIndex = 47
        Me.DayLaborHeadcount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DayLaborHeadcount.Value = "0"
        Me.DayLaborHeadcount.zeroketa = 4
        '
        'siharaigaku2
        '
        Me.siharaigaku2.Canma = True
        Me.siharaigaku2.hyozero = False
        Me.siharaigaku2.Location = New System.Drawing.Point(366, 137)
        Me.siharaigaku2.Name = "siharaigaku2"
        Me.siharaigaku2.shoketa = 0
        Me.siharaigaku2.Shosu = False
        Me.siharaigaku2.Size = New System.Drawing.Size(113, 19)
        Me.siharaigaku2.TabEnter = True
        Me.siharaigaku2.TabIndex = 49
        Me.siharaigaku2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharaigaku2.Value = "0"
        Me.siharaigaku2.zeroketa = 4
        '
        'gensen2
        '
        Me.gensen2.Canma = True
        Me.gensen2.hyozero = False
        Me.gensen2.Location = New System.Drawing.Point(485, 137)
        Me.gensen2.Name = "gensen2"
        Me.gensen2.shoketa = 0
        Me.gensen2.Shosu = False
        Me.gensen2.Size = New System.Drawing.Size(111, 19)
        Me.gensen2.TabEnter = True
        Me.gensen2.TabIndex = 51
        Me.gensen2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen2.Value = "0"
        Me.gensen2.zeroketa = 4
        '
        'PeriodToLabel
        '
        Me.PeriodToLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PeriodToLabel.Location = New System.Drawing.Point(602, 134)
        Me.PeriodToLabel.Name = "PeriodToLabel"
        Me.PeriodToLabel.Size = New System.Drawing.Size(111, 22)
        Me.PeriodToLabel.TabIndex = 17
        Me.PeriodToLabel.Text = "令和年月まで"
        Me.PeriodToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(3, 159)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(157, 22)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "退職手当等"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'siharai13
        '
        Me.siharai13.Canma = False
        Me.siharai13.hyozero = False
        Me.siharai13.Location = New System.Drawing.Point(166, 162)
        Me.siharai13.Name = "siharai13"
        Me.siharai13.shoketa = 0
        Me.siharai13.Shosu = False
        Me.siharai13.Size = New System.Drawing.Size(66, 19)
        Me.siharai13.TabEnter = True
        Me.siharai13.TabIndex = 52
        Me.siharai13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai13.Value = "0"
        Me.siharai13.zeroketa = 4
        '
        'siharai23
        '
        Me.siharai23.Canma = False
        Me.siharai23.hyozero = False
        Me.siharai23.Location = New System.Drawing.Point(238, 162)
        Me.siharai23.Name = "siharai23"
        Me.siharai23.shoketa = 0
        Me.siharai23.Shosu = False
        Me.siharai23.Size = New System.Drawing.Size(66, 19)
        Me.siharai23.TabEnter = True
        Me.siharai23.TabIndex = 53
        Me.siharai23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai23.Value = "0"
        Me.siharai23.zeroketa = 4
        '
        'RetirementHeadcount
        '
        Me.RetirementHeadcount.Canma = True
        Me.RetirementHeadcount.hyozero = False
        Me.RetirementHeadcount.Location = New System.Drawing.Point(310, 162)
        Me.RetirementHeadcount.Name = "RetirementHeadcount"
        Me.RetirementHeadcount.shoketa = 0
        Me.RetirementHeadcount.Shosu = False
        Me.RetirementHeadcount.Size = New System.Drawing.Size(50, 19)
        Me.RetirementHeadcount.TabEnter = True
        Me.RetirementHeadcount.TabIndex = 56
        Me.RetirementHeadcount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RetirementHeadcount.Value = "0"
        Me.RetirementHeadcount.zeroketa = 4
        '
        'siharaigaku3
        '
        Me.siharaigaku3.Canma = True
        Me.siharaigaku3.hyozero = False
        Me.siharaigaku3.Location = New System.Drawing.Point(366, 162)
        Me.siharaigaku3.Name = "siharaigaku3"
        Me.siharaigaku3.shoketa = 0
        Me.siharaigaku3.Shosu = False
        Me.siharaigaku3.Size = New System.Drawing.Size(113, 19)
        Me.siharaigaku3.TabEnter = True
        Me.siharaigaku3.TabIndex = 60
        Me.siharaigaku3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharaigaku3.Value = "0"
        Me.siharaigaku3.zeroketa = 4
        '
        'gensen3
        '
        Me.gensen3.Canma = True
        Me.gensen3.hyozero = False
        Me.gensen3.Location = New System.Drawing.Point(485, 162)
        Me.gensen3.Name = "gensen3"
        Me.gensen3.shoketa = 0
        Me.gensen3.Shosu = False
        Me.gensen3.Size = New System.Drawing.Size(111, 19)
        Me.gensen3.TabEnter = True
        Me.gensen3.TabIndex = 59
        Me.gensen3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen3.Value = "0"
        Me.gensen3.zeroketa = 4
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(3, 184)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(157, 22)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "税理士等の報酬"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'siharai14
        '
        Me.siharai14.Canma = False
        Me.siharai14.hyozero = False
        Me.siharai14.Location = New System.Drawing.Point(166, 187)
        Me.siharai14.Name = "siharai14"
        Me.siharai14.shoketa = 0
        Me.siharai14.Shosu = False
        Me.siharai14.Size = New System.Drawing.Size(66, 19)
        Me.siharai14.TabEnter = True
        Me.siharai14.TabIndex = 54
        Me.siharai14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai14.Value = "0"
        Me.siharai14.zeroketa = 4
        '
        'siharai24
        '
        Me.siharai24.Canma = False
        Me.siharai24.hyozero = False
        Me.siharai24.Location = New System.Drawing.Point(238, 187)
        Me.siharai24.Name = "siharai24"
        Me.siharai24.shoketa = 0
        Me.siharai24.Shosu = False
        Me.siharai24.Size = New System.Drawing.Size(66, 19)
        Me.siharai24.TabEnter = True
        Me.siharai24.TabIndex = 55
        Me.siharai24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai24.Value = "0"
        Me.siharai24.zeroketa = 4
        '
        'AccountantHeadcount
        '
        Me.AccountantHeadcount.Canma = True
        Me.AccountantHeadcount.hyozero = False
        Me.AccountantHeadcount.Location = New System.Drawing.Point(310, 187)
        Me.AccountantHeadcount.Name = "AccountantHeadcount"
        Me.AccountantHeadcount.shoketa = 0
        Me.AccountantHeadcount.Shosu = False
        Me.AccountantHeadcount.Size = New System.Drawing.Size(50, 19)
        Me.AccountantHeadcount.TabEnter = True
        Me.AccountantHeadcount.TabIndex = 57
        Me.AccountantHeadcount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AccountantHeadcount.Value = "0"
        Me.AccountantHeadcount.zeroketa = 4
        '
        'siharaigaku4
        '
        Me.siharaigaku4.Canma = True
        Me.siharaigaku4.hyozero = False
        Me.siharaigaku4.Location = New System.Drawing.Point(366, 187)
        Me.siharaigaku4.Name = "siharaigaku4"
        Me.siharaigaku4.shoketa = 0
        Me.siharaigaku4.Shosu = False
        Me.siharaigaku4.Size = New System.Drawing.Size(113, 19)
        Me.siharaigaku4.TabEnter = True
        Me.siharaigaku4.TabIndex = 61
        Me.siharaigaku4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharaigaku4.Value = "0"
        Me.siharaigaku4.zeroketa = 4
        '
        'gensen4
        '
        Me.gensen4.Canma = True
        Me.gensen4.hyozero = False
        Me.gensen4.Location = New System.Drawing.Point(485, 187)
        Me.gensen4.Name = "gensen4"
        Me.gensen4.shoketa = 0
        Me.gensen4.Shosu = False
        Me.gensen4.Size = New System.Drawing.Size(111, 19)
        Me.gensen4.TabEnter = True
        Me.gensen4.TabIndex = 62
        Me.gensen4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen4.Value = "0"
        Me.gensen4.zeroketa = 4
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(3, 209)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(157, 28)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "益金処分賞与等"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'siharai15
        '
        Me.siharai15.Canma = False
        Me.siharai15.hyozero = False
        Me.siharai15.Location = New System.Drawing.Point(166, 212)
        Me.siharai15.Name = "siharai15"
        Me.siharai15.shoketa = 0
        Me.siharai15.Shosu = False
        Me.siharai15.Size = New System.Drawing.Size(66, 19)
        Me.siharai15.TabEnter = True
        Me.siharai15.TabIndex = 67
        Me.siharai15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai15.Value = "0"
        Me.siharai15.zeroketa = 4
        '
        'siharai25
        '
        Me.siharai25.Canma = False
        Me.siharai25.hyozero = False
        Me.siharai25.Location = New System.Drawing.Point(238, 212)
        Me.siharai25.Name = "siharai25"
        Me.siharai25.shoketa = 0
        Me.siharai25.Shosu = False
        Me.siharai25.Size = New System.Drawing.Size(66, 19)
        Me.siharai25.TabEnter = True
        Me.siharai25.TabIndex = 68
        Me.siharai25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharai25.Value = "0"
        Me.siharai25.zeroketa = 4
        '
        'ProfitBonusHeadcount
        '
        Me.ProfitBonusHeadcount.Canma = True
        Me.ProfitBonusHeadcount.hyozero = False
        Me.ProfitBonusHeadcount.Location = New System.Drawing.Point(310, 212)
        Me.ProfitBonusHeadcount.Name = "ProfitBonusHeadcount"
        Me.ProfitBonusHeadcount.shoketa = 0
        Me.ProfitBonusHeadcount.Shosu = False
        Me.ProfitBonusHeadcount.Size = New System.Drawing.Size(50, 19)
        Me.ProfitBonusHeadcount.TabEnter = True
        Me.ProfitBonusHeadcount.TabIndex = 58
        Me.ProfitBonusHeadcount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ProfitBonusHeadcount.Value = "0"
        Me.ProfitBonusHeadcount.zeroketa = 4
        '
        'siharaigaku5
        '
        Me.siharaigaku5.Canma = True
        Me.siharaigaku5.hyozero = False
        Me.siharaigaku5.Location = New System.Drawing.Point(366, 212)
        Me.siharaigaku5.Name = "siharaigaku5"
        Me.siharaigaku5.shoketa = 0
        Me.siharaigaku5.Shosu = False
        Me.siharaigaku5.Size = New System.Drawing.Size(113, 19)
        Me.siharaigaku5.TabEnter = True
        Me.siharaigaku5.TabIndex = 63
        Me.siharaigaku5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.siharaigaku5.Value = "0"
        Me.siharaigaku5.zeroketa = 4
        '
        'gensen5
        '
        Me.gensen5.Canma = True
        Me.gensen5.hyozero = False
        Me.gensen5.Location = New System.Drawing.Point(485, 212)
        Me.gensen5.Name = "gensen5"
        Me.gensen5.shoketa = 0
        Me.gensen5.Shosu = False
        Me.gensen5.Size = New System.Drawing.Size(111, 19)
        Me.gensen5.TabEnter = True
        Me.gensen5.TabIndex = 64
        Me.gensen5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen5.Value = "0"
        Me.gensen5.zeroketa = 4
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(3, 237)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(202, 22)
        Me.Label31.TabIndex = 70
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'denwa
        '
        Me.denwa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.denwa.Location = New System.Drawing.Point(211, 237)
        Me.denwa.Name = "denwa"
        Me.denwa.Size = New System.Drawing.Size(149, 22)
        Me.denwa.TabIndex = 71
        Me.denwa.Text = "電話番号"
        Me.denwa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(366, 237)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(113, 22)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "年末調整不測額"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gensen6
        '
        Me.gensen6.Canma = True
        Me.gensen6.hyozero = False
        Me.gensen6.Location = New System.Drawing.Point(485, 240)
        Me.gensen6.Name = "gensen6"
        Me.gensen6.shoketa = 0
        Me.gensen6.Shosu = False
        Me.gensen6.Size = New System.Drawing.Size(111, 19)
        Me.gensen6.TabEnter = True
        Me.gensen6.TabIndex = 72
        Me.gensen6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen6.Value = "0"
        Me.gensen6.zeroketa = 4
        '
        'jusho1
        '
        Me.jusho1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.jusho1.Location = New System.Drawing.Point(3, 262)
        Me.jusho1.Name = "jusho1"
        Me.jusho1.Size = New System.Drawing.Size(357, 22)
        Me.jusho1.TabIndex = 76
        Me.jusho1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(366, 262)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 22)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "年末調整超過額"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(476, 262)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 22)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "▲"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gensen7
        '
        Me.gensen7.Canma = True
        Me.gensen7.hyozero = False
        Me.gensen7.Location = New System.Drawing.Point(501, 265)
        Me.gensen7.Name = "gensen7"
        Me.gensen7.shoketa = 0
        Me.gensen7.Shosu = False
        Me.gensen7.Size = New System.Drawing.Size(95, 19)
        Me.gensen7.TabEnter = True
        Me.gensen7.TabIndex = 73
        Me.gensen7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen7.Value = "0"
        Me.gensen7.zeroketa = 4
        '
        'jusho2
        '
        Me.jusho2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.jusho2.Location = New System.Drawing.Point(3, 287)
        Me.jusho2.Name = "jusho2"
        Me.jusho2.Size = New System.Drawing.Size(357, 22)
        Me.jusho2.TabIndex = 81
        Me.jusho2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(366, 287)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(113, 22)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "本税"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gensen8
        '
        Me.gensen8.Canma = True
        Me.gensen8.hyozero = False
        Me.gensen8.Location = New System.Drawing.Point(485, 290)
        Me.gensen8.Name = "gensen8"
        Me.gensen8.shoketa = 0
        Me.gensen8.Shosu = False
        Me.gensen8.Size = New System.Drawing.Size(111, 19)
        Me.gensen8.TabEnter = True
        Me.gensen8.TabIndex = 74
        Me.gensen8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen8.Value = "0"
        Me.gensen8.zeroketa = 4
        '
        'kaishamei
        '
        Me.kaishamei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kaishamei.Location = New System.Drawing.Point(3, 312)
        Me.kaishamei.Name = "kaishamei"
        Me.kaishamei.Size = New System.Drawing.Size(357, 22)
        Me.kaishamei.TabIndex = 82
        Me.kaishamei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(366, 312)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(113, 22)
        Me.Label26.TabIndex = 25
        Me.Label26.Text = "延滞税"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gensen9
        '
        Me.gensen9.Canma = True
        Me.gensen9.hyozero = False
        Me.gensen9.Location = New System.Drawing.Point(485, 315)
        Me.gensen9.Name = "gensen9"
        Me.gensen9.shoketa = 0
        Me.gensen9.Shosu = False
        Me.gensen9.Size = New System.Drawing.Size(111, 19)
        Me.gensen9.TabEnter = True
        Me.gensen9.TabIndex = 75
        Me.gensen9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen9.Value = "0"
        Me.gensen9.zeroketa = 4
        '
        'RemarksLabel
        '
        Me.RemarksLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RemarksLabel.Location = New System.Drawing.Point(3, 337)
        Me.RemarksLabel.Name = "RemarksLabel"
        Me.RemarksLabel.Size = New System.Drawing.Size(357, 22)
        Me.RemarksLabel.TabIndex = 83
        Me.RemarksLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(366, 337)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(113, 22)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "合計額"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gensen10
        '
        Me.gensen10.Canma = True
        Me.gensen10.hyozero = False
        Me.gensen10.Location = New System.Drawing.Point(485, 340)
        Me.gensen10.Name = "gensen10"
        Me.gensen10.shoketa = 0
        Me.gensen10.Shosu = False
        Me.gensen10.Size = New System.Drawing.Size(111, 19)
        Me.gensen10.TabEnter = True
        Me.gensen10.TabIndex = 84
        Me.gensen10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gensen10.Value = "0"
        Me.gensen10.zeroketa = 4
        '
        'RemarksTextBox
        '
        Me.RemarksTextBox.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.RemarksTextBox.Location = New System.Drawing.Point(3, 365)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(357, 19)
        Me.RemarksTextBox.TabEnter = True
        Me.RemarksTextBox.TabIndex = 23
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(408, 469)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(129, 47)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "印刷"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CsmDocument1
        '
        Me.CsmDocument1.DocumentName = "印刷"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(579, 469)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(116, 47)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "終了"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(228, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(338, 28)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "源泉税納付書の印刷"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(603, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 22)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "支給対象月で集計"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmnouhusho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 547)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmnouhusho"
        Me.Text = "源泉税納付書の印刷"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hyoudai1 As System.Windows.Forms.Label
    Friend WithEvents hyoudai2 As System.Windows.Forms.Label
    Friend WithEvents hyoudai3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents siharai10 As NorraNex.textex
    Friend WithEvents siharai20 As NorraNex.textex
    Friend WithEvents SalaryHeadcount As NorraNex.textex
    Friend WithEvents siharaigaku0 As NorraNex.textex
    Friend WithEvents gensen0 As NorraNex.textex
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents siharai11 As NorraNex.textex
    Friend WithEvents siharai21 As NorraNex.textex
    Friend WithEvents BonusHeadcount As NorraNex.textex
    Friend WithEvents siharaigaku1 As NorraNex.textex
    Friend WithEvents gensen1 As NorraNex.textex
    Friend WithEvents PeriodFromLabel As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents siharai12 As NorraNex.textex
    Friend WithEvents siharai22 As NorraNex.textex
    Friend WithEvents DayLaborHeadcount As NorraNex.textex
    Friend WithEvents siharaigaku2 As NorraNex.textex
    Friend WithEvents gensen2 As NorraNex.textex
    Friend WithEvents PeriodToLabel As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents siharai13 As NorraNex.textex
    Friend WithEvents siharai23 As NorraNex.textex
    Friend WithEvents RetirementHeadcount As NorraNex.textex
    Friend WithEvents siharaigaku3 As NorraNex.textex
    Friend WithEvents gensen3 As NorraNex.textex
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents siharai14 As NorraNex.textex
    Friend WithEvents siharai24 As NorraNex.textex
    Friend WithEvents AccountantHeadcount As NorraNex.textex
    Friend WithEvents siharaigaku4 As NorraNex.textex
    Friend WithEvents gensen4 As NorraNex.textex
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents siharai15 As NorraNex.textex
    Friend WithEvents siharai25 As NorraNex.textex
    Friend WithEvents ProfitBonusHeadcount As NorraNex.textex
    Friend WithEvents siharaigaku5 As NorraNex.textex
    Friend WithEvents gensen5 As NorraNex.textex
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents denwa As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents gensen6 As NorraNex.textex
    Friend WithEvents jusho1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents gensen7 As NorraNex.textex
    Friend WithEvents jusho2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents gensen8 As NorraNex.textex
    Friend WithEvents kaishamei As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents gensen9 As NorraNex.textex
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents gensen10 As NorraNex.textex
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CsmDocument1 As NorraNex.CsmDocument
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RemarksLabel As System.Windows.Forms.Label
    Friend WithEvents RemarksTextBox As NorraNex.textmoji
End Class
