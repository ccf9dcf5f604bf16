<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmkohokenprn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmkohokenprn))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.kubun0 = New System.Windows.Forms.Button()
        Me.no0 = New System.Windows.Forms.Label()
        Me.simei0 = New System.Windows.Forms.Label()
        Me.nyunen0 = New System.Windows.Forms.Label()
        Me.tainen0 = New System.Windows.Forms.Label()
        Me.kubun1 = New System.Windows.Forms.Button()
        Me.no1 = New System.Windows.Forms.Label()
        Me.simei1 = New System.Windows.Forms.Label()
        Me.nyunen1 = New System.Windows.Forms.Label()
        Me.tainen1 = New System.Windows.Forms.Label()
        Me.kubun2 = New System.Windows.Forms.Button()
        Me.no2 = New System.Windows.Forms.Label()
        Me.simei2 = New System.Windows.Forms.Label()
        Me.nyunen2 = New System.Windows.Forms.Label()
        Me.tainen2 = New System.Windows.Forms.Label()
        Me.kubun3 = New System.Windows.Forms.Button()
        Me.no3 = New System.Windows.Forms.Label()
        Me.simei3 = New System.Windows.Forms.Label()
        Me.nyunen3 = New System.Windows.Forms.Label()
        Me.tainen3 = New System.Windows.Forms.Label()
        Me.kubun4 = New System.Windows.Forms.Button()
        Me.no4 = New System.Windows.Forms.Label()
        Me.simei4 = New System.Windows.Forms.Label()
        Me.nyunen4 = New System.Windows.Forms.Label()
        Me.tainen4 = New System.Windows.Forms.Label()
        Me.kubun5 = New System.Windows.Forms.Button()
        Me.no5 = New System.Windows.Forms.Label()
        Me.simei5 = New System.Windows.Forms.Label()
        Me.nyunen5 = New System.Windows.Forms.Label()
        Me.tainen5 = New System.Windows.Forms.Label()
        Me.kubun6 = New System.Windows.Forms.Button()
        Me.no6 = New System.Windows.Forms.Label()
        Me.simei6 = New System.Windows.Forms.Label()
        Me.nyunen6 = New System.Windows.Forms.Label()
        Me.tainen6 = New System.Windows.Forms.Label()
        Me.kubun7 = New System.Windows.Forms.Button()
        Me.no7 = New System.Windows.Forms.Label()
        Me.simei7 = New System.Windows.Forms.Label()
        Me.nyunen7 = New System.Windows.Forms.Label()
        Me.tainen7 = New System.Windows.Forms.Label()
        Me.kubun8 = New System.Windows.Forms.Button()
        Me.no8 = New System.Windows.Forms.Label()
        Me.simei8 = New System.Windows.Forms.Label()
        Me.nyunen8 = New System.Windows.Forms.Label()
        Me.tainen8 = New System.Windows.Forms.Label()
        Me.kubun9 = New System.Windows.Forms.Button()
        Me.no9 = New System.Windows.Forms.Label()
        Me.simei9 = New System.Windows.Forms.Label()
        Me.nyunen9 = New System.Windows.Forms.Label()
        Me.tainen9 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.CsmDocument1 = New NorraNex.CsmDocument()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dentukinyu = New NorraNex.Textex()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(51, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 21)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "NO"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Location = New System.Drawing.Point(54, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(587, 341)
        Me.Panel1.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(70, 307)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(463, 25)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "印刷する社員＝○　しない社員＝×　スペースまたはクリックで選択"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label45)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun0)
        Me.FlowLayoutPanel1.Controls.Add(Me.no0)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei0)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen0)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen0)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun1)
        Me.FlowLayoutPanel1.Controls.Add(Me.no1)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei1)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen1)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen1)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun2)
        Me.FlowLayoutPanel1.Controls.Add(Me.no2)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei2)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen2)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen2)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun3)
        Me.FlowLayoutPanel1.Controls.Add(Me.no3)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei3)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen3)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen3)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun4)
        Me.FlowLayoutPanel1.Controls.Add(Me.no4)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei4)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen4)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen4)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun5)
        Me.FlowLayoutPanel1.Controls.Add(Me.no5)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei5)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen5)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen5)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun6)
        Me.FlowLayoutPanel1.Controls.Add(Me.no6)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei6)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen6)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen6)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun7)
        Me.FlowLayoutPanel1.Controls.Add(Me.no7)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei7)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen7)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen7)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun8)
        Me.FlowLayoutPanel1.Controls.Add(Me.no8)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei8)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen8)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen8)
        Me.FlowLayoutPanel1.Controls.Add(Me.kubun9)
        Me.FlowLayoutPanel1.Controls.Add(Me.no9)
        Me.FlowLayoutPanel1.Controls.Add(Me.simei9)
        Me.FlowLayoutPanel1.Controls.Add(Me.nyunen9)
        Me.FlowLayoutPanel1.Controls.Add(Me.tainen9)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(70, 28)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(488, 266)
        Me.FlowLayoutPanel1.TabIndex = 7
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(3, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(42, 21)
        Me.Label45.TabIndex = 56
        Me.Label45.Text = "区分"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(88, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(155, 21)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "氏名"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(249, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 21)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "入社年月日"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(363, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 21)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "退社年月日"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun0
        '
        Me.kubun0.Location = New System.Drawing.Point(3, 24)
        Me.kubun0.Name = "kubun0"
        Me.kubun0.Size = New System.Drawing.Size(42, 18)
        Me.kubun0.TabIndex = 11
        Me.kubun0.Text = "Button7"
        Me.kubun0.UseVisualStyleBackColor = True
        '
        'no0
        '
        Me.no0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no0.Location = New System.Drawing.Point(51, 21)
        Me.no0.Name = "no0"
        Me.no0.Size = New System.Drawing.Size(31, 21)
        Me.no0.TabIndex = 20
        Me.no0.Text = "Label9"
        Me.no0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei0
        '
        Me.simei0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei0.Location = New System.Drawing.Point(88, 21)
        Me.simei0.Name = "simei0"
        Me.simei0.Size = New System.Drawing.Size(155, 21)
        Me.simei0.TabIndex = 29
        Me.simei0.Text = "Label18"
        Me.simei0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen0
        '
        Me.nyunen0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen0.Location = New System.Drawing.Point(249, 21)
        Me.nyunen0.Name = "nyunen0"
        Me.nyunen0.Size = New System.Drawing.Size(108, 21)
        Me.nyunen0.TabIndex = 39
        Me.nyunen0.Text = "Label28"
        Me.nyunen0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen0
        '
        Me.tainen0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen0.Location = New System.Drawing.Point(363, 21)
        Me.tainen0.Name = "tainen0"
        Me.tainen0.Size = New System.Drawing.Size(108, 21)
        Me.tainen0.TabIndex = 38
        Me.tainen0.Text = "Label27"
        Me.tainen0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun1
        '
        Me.kubun1.Location = New System.Drawing.Point(3, 48)
        Me.kubun1.Name = "kubun1"
        Me.kubun1.Size = New System.Drawing.Size(42, 18)
        Me.kubun1.TabIndex = 12
        Me.kubun1.Text = "Button8"
        Me.kubun1.UseVisualStyleBackColor = True
        '
        'no1
        '
        Me.no1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no1.Location = New System.Drawing.Point(51, 45)
        Me.no1.Name = "no1"
        Me.no1.Size = New System.Drawing.Size(31, 21)
        Me.no1.TabIndex = 21
        Me.no1.Text = "Label10"
        Me.no1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei1
        '
        Me.simei1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei1.Location = New System.Drawing.Point(88, 45)
        Me.simei1.Name = "simei1"
        Me.simei1.Size = New System.Drawing.Size(155, 21)
        Me.simei1.TabIndex = 30
        Me.simei1.Text = "Label19"
        Me.simei1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen1
        '
        Me.nyunen1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen1.Location = New System.Drawing.Point(249, 45)
        Me.nyunen1.Name = "nyunen1"
        Me.nyunen1.Size = New System.Drawing.Size(108, 21)
        Me.nyunen1.TabIndex = 40
        Me.nyunen1.Text = "Label29"
        Me.nyunen1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen1
        '
        Me.tainen1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen1.Location = New System.Drawing.Point(363, 45)
        Me.tainen1.Name = "tainen1"
        Me.tainen1.Size = New System.Drawing.Size(108, 21)
        Me.tainen1.TabIndex = 46
        Me.tainen1.Text = "Label35"
        Me.tainen1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun2
        '
        Me.kubun2.Location = New System.Drawing.Point(3, 72)
        Me.kubun2.Name = "kubun2"
        Me.kubun2.Size = New System.Drawing.Size(42, 18)
        Me.kubun2.TabIndex = 14
        Me.kubun2.Text = "Button10"
        Me.kubun2.UseVisualStyleBackColor = True
        '
        'no2
        '
        Me.no2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no2.Location = New System.Drawing.Point(51, 69)
        Me.no2.Name = "no2"
        Me.no2.Size = New System.Drawing.Size(31, 21)
        Me.no2.TabIndex = 22
        Me.no2.Text = "Label11"
        Me.no2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei2
        '
        Me.simei2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei2.Location = New System.Drawing.Point(88, 69)
        Me.simei2.Name = "simei2"
        Me.simei2.Size = New System.Drawing.Size(155, 21)
        Me.simei2.TabIndex = 31
        Me.simei2.Text = "Label20"
        Me.simei2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen2
        '
        Me.nyunen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen2.Location = New System.Drawing.Point(249, 69)
        Me.nyunen2.Name = "nyunen2"
        Me.nyunen2.Size = New System.Drawing.Size(108, 21)
        Me.nyunen2.TabIndex = 42
        Me.nyunen2.Text = "Label31"
        Me.nyunen2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen2
        '
        Me.tainen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen2.Location = New System.Drawing.Point(363, 69)
        Me.tainen2.Name = "tainen2"
        Me.tainen2.Size = New System.Drawing.Size(108, 21)
        Me.tainen2.TabIndex = 41
        Me.tainen2.Text = "Label30"
        Me.tainen2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun3
        '
        Me.kubun3.Location = New System.Drawing.Point(3, 96)
        Me.kubun3.Name = "kubun3"
        Me.kubun3.Size = New System.Drawing.Size(42, 18)
        Me.kubun3.TabIndex = 13
        Me.kubun3.Text = "Button9"
        Me.kubun3.UseVisualStyleBackColor = True
        '
        'no3
        '
        Me.no3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no3.Location = New System.Drawing.Point(51, 93)
        Me.no3.Name = "no3"
        Me.no3.Size = New System.Drawing.Size(31, 21)
        Me.no3.TabIndex = 23
        Me.no3.Text = "Label12"
        Me.no3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei3
        '
        Me.simei3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei3.Location = New System.Drawing.Point(88, 93)
        Me.simei3.Name = "simei3"
        Me.simei3.Size = New System.Drawing.Size(155, 21)
        Me.simei3.TabIndex = 32
        Me.simei3.Text = "Label21"
        Me.simei3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen3
        '
        Me.nyunen3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen3.Location = New System.Drawing.Point(249, 93)
        Me.nyunen3.Name = "nyunen3"
        Me.nyunen3.Size = New System.Drawing.Size(108, 21)
        Me.nyunen3.TabIndex = 43
        Me.nyunen3.Text = "Label32"
        Me.nyunen3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen3
        '
        Me.tainen3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen3.Location = New System.Drawing.Point(363, 93)
        Me.tainen3.Name = "tainen3"
        Me.tainen3.Size = New System.Drawing.Size(108, 21)
        Me.tainen3.TabIndex = 44
        Me.tainen3.Text = "Label33"
        Me.tainen3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun4
        '
        Me.kubun4.Location = New System.Drawing.Point(3, 120)
        Me.kubun4.Name = "kubun4"
        Me.kubun4.Size = New System.Drawing.Size(42, 18)
        Me.kubun4.TabIndex = 15
        Me.kubun4.Text = "Button11"
        Me.kubun4.UseVisualStyleBackColor = True
        '
        'no4
        '
        Me.no4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no4.Location = New System.Drawing.Point(51, 117)
        Me.no4.Name = "no4"
        Me.no4.Size = New System.Drawing.Size(31, 21)
        Me.no4.TabIndex = 24
        Me.no4.Text = "Label13"
        Me.no4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei4
        '
        Me.simei4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei4.Location = New System.Drawing.Point(88, 117)
        Me.simei4.Name = "simei4"
        Me.simei4.Size = New System.Drawing.Size(155, 21)
        Me.simei4.TabIndex = 33
        Me.simei4.Text = "Label22"
        Me.simei4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen4
        '
        Me.nyunen4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen4.Location = New System.Drawing.Point(249, 117)
        Me.nyunen4.Name = "nyunen4"
        Me.nyunen4.Size = New System.Drawing.Size(108, 21)
        Me.nyunen4.TabIndex = 45
        Me.nyunen4.Text = "Label34"
        Me.nyunen4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen4
        '
        Me.tainen4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen4.Location = New System.Drawing.Point(363, 117)
        Me.tainen4.Name = "tainen4"
        Me.tainen4.Size = New System.Drawing.Size(108, 21)
        Me.tainen4.TabIndex = 47
        Me.tainen4.Text = "Label36"
        Me.tainen4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun5
        '
        Me.kubun5.Location = New System.Drawing.Point(3, 144)
        Me.kubun5.Name = "kubun5"
        Me.kubun5.Size = New System.Drawing.Size(42, 18)
        Me.kubun5.TabIndex = 17
        Me.kubun5.Text = "Button13"
        Me.kubun5.UseVisualStyleBackColor = True
        '
        'no5
        '
        Me.no5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no5.Location = New System.Drawing.Point(51, 141)
        Me.no5.Name = "no5"
        Me.no5.Size = New System.Drawing.Size(31, 21)
        Me.no5.TabIndex = 25
        Me.no5.Text = "Label14"
        Me.no5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei5
        '
        Me.simei5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei5.Location = New System.Drawing.Point(88, 141)
        Me.simei5.Name = "simei5"
        Me.simei5.Size = New System.Drawing.Size(155, 21)
        Me.simei5.TabIndex = 34
        Me.simei5.Text = "Label23"
        Me.simei5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen5
        '
        Me.nyunen5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen5.Location = New System.Drawing.Point(249, 141)
        Me.nyunen5.Name = "nyunen5"
        Me.nyunen5.Size = New System.Drawing.Size(108, 21)
        Me.nyunen5.TabIndex = 48
        Me.nyunen5.Text = "Label37"
        Me.nyunen5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen5
        '
        Me.tainen5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen5.Location = New System.Drawing.Point(363, 141)
        Me.tainen5.Name = "tainen5"
        Me.tainen5.Size = New System.Drawing.Size(108, 21)
        Me.tainen5.TabIndex = 49
        Me.tainen5.Text = "Label38"
        Me.tainen5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun6
        '
        Me.kubun6.Location = New System.Drawing.Point(3, 168)
        Me.kubun6.Name = "kubun6"
        Me.kubun6.Size = New System.Drawing.Size(42, 18)
        Me.kubun6.TabIndex = 16
        Me.kubun6.Text = "Button12"
        Me.kubun6.UseVisualStyleBackColor = True
        '
        'no6
        '
        Me.no6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no6.Location = New System.Drawing.Point(51, 165)
        Me.no6.Name = "no6"
        Me.no6.Size = New System.Drawing.Size(31, 21)
        Me.no6.TabIndex = 26
        Me.no6.Text = "Label15"
        Me.no6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei6
        '
        Me.simei6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei6.Location = New System.Drawing.Point(88, 165)
        Me.simei6.Name = "simei6"
        Me.simei6.Size = New System.Drawing.Size(155, 21)
        Me.simei6.TabIndex = 35
        Me.simei6.Text = "Label24"
        Me.simei6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen6
        '
        Me.nyunen6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen6.Location = New System.Drawing.Point(249, 165)
        Me.nyunen6.Name = "nyunen6"
        Me.nyunen6.Size = New System.Drawing.Size(108, 21)
        Me.nyunen6.TabIndex = 50
        Me.nyunen6.Text = "Label39"
        Me.nyunen6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen6
        '
        Me.tainen6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen6.Location = New System.Drawing.Point(363, 165)
        Me.tainen6.Name = "tainen6"
        Me.tainen6.Size = New System.Drawing.Size(108, 21)
        Me.tainen6.TabIndex = 52
        Me.tainen6.Text = "Label41"
        Me.tainen6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun7
        '
        Me.kubun7.Location = New System.Drawing.Point(3, 192)
        Me.kubun7.Name = "kubun7"
        Me.kubun7.Size = New System.Drawing.Size(42, 18)
        Me.kubun7.TabIndex = 18
        Me.kubun7.Text = "Button14"
        Me.kubun7.UseVisualStyleBackColor = True
        '
        'no7
        '
        Me.no7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no7.Location = New System.Drawing.Point(51, 189)
        Me.no7.Name = "no7"
        Me.no7.Size = New System.Drawing.Size(31, 21)
        Me.no7.TabIndex = 27
        Me.no7.Text = "Label16"
        Me.no7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei7
        '
        Me.simei7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei7.Location = New System.Drawing.Point(88, 189)
        Me.simei7.Name = "simei7"
        Me.simei7.Size = New System.Drawing.Size(155, 21)
        Me.simei7.TabIndex = 36
        Me.simei7.Text = "Label25"
        Me.simei7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen7
        '
        Me.nyunen7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen7.Location = New System.Drawing.Point(249, 189)
        Me.nyunen7.Name = "nyunen7"
        Me.nyunen7.Size = New System.Drawing.Size(108, 21)
        Me.nyunen7.TabIndex = 51
        Me.nyunen7.Text = "Label40"
        Me.nyunen7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen7
        '
        Me.tainen7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen7.Location = New System.Drawing.Point(363, 189)
        Me.tainen7.Name = "tainen7"
        Me.tainen7.Size = New System.Drawing.Size(108, 21)
        Me.tainen7.TabIndex = 54
        Me.tainen7.Text = "Label43"
        Me.tainen7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun8
        '
        Me.kubun8.Location = New System.Drawing.Point(3, 216)
        Me.kubun8.Name = "kubun8"
        Me.kubun8.Size = New System.Drawing.Size(42, 18)
        Me.kubun8.TabIndex = 19
        Me.kubun8.Text = "Button15"
        Me.kubun8.UseVisualStyleBackColor = True
        '
        'no8
        '
        Me.no8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no8.Location = New System.Drawing.Point(51, 213)
        Me.no8.Name = "no8"
        Me.no8.Size = New System.Drawing.Size(31, 21)
        Me.no8.TabIndex = 28
        Me.no8.Text = "Label17"
        Me.no8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei8
        '
        Me.simei8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei8.Location = New System.Drawing.Point(88, 213)
        Me.simei8.Name = "simei8"
        Me.simei8.Size = New System.Drawing.Size(155, 21)
        Me.simei8.TabIndex = 37
        Me.simei8.Text = "Label26"
        Me.simei8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen8
        '
        Me.nyunen8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen8.Location = New System.Drawing.Point(249, 213)
        Me.nyunen8.Name = "nyunen8"
        Me.nyunen8.Size = New System.Drawing.Size(108, 21)
        Me.nyunen8.TabIndex = 53
        Me.nyunen8.Text = "Label42"
        Me.nyunen8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen8
        '
        Me.tainen8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen8.Location = New System.Drawing.Point(363, 213)
        Me.tainen8.Name = "tainen8"
        Me.tainen8.Size = New System.Drawing.Size(108, 21)
        Me.tainen8.TabIndex = 55
        Me.tainen8.Text = "Label44"
        Me.tainen8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kubun9
        '
        Me.kubun9.Location = New System.Drawing.Point(3, 240)
        Me.kubun9.Name = "kubun9"
        Me.kubun9.Size = New System.Drawing.Size(42, 18)
        Me.kubun9.TabIndex = 6
        Me.kubun9.Text = "Button6"
        Me.kubun9.UseVisualStyleBackColor = True
        '
        'no9
        '
        Me.no9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.no9.Location = New System.Drawing.Point(51, 237)
        Me.no9.Name = "no9"
        Me.no9.Size = New System.Drawing.Size(31, 21)
        Me.no9.TabIndex = 57
        Me.no9.Text = "Label46"
        Me.no9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'simei9
        '
        Me.simei9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.simei9.Location = New System.Drawing.Point(88, 237)
        Me.simei9.Name = "simei9"
        Me.simei9.Size = New System.Drawing.Size(155, 21)
        Me.simei9.TabIndex = 58
        Me.simei9.Text = "Label47"
        Me.simei9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nyunen9
        '
        Me.nyunen9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nyunen9.Location = New System.Drawing.Point(249, 237)
        Me.nyunen9.Name = "nyunen9"
        Me.nyunen9.Size = New System.Drawing.Size(108, 21)
        Me.nyunen9.TabIndex = 59
        Me.nyunen9.Text = "Label48"
        Me.nyunen9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tainen9
        '
        Me.tainen9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tainen9.Location = New System.Drawing.Point(363, 237)
        Me.tainen9.Name = "tainen9"
        Me.tainen9.Size = New System.Drawing.Size(108, 21)
        Me.tainen9.TabIndex = 60
        Me.tainen9.Text = "Label49"
        Me.tainen9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(22, 200)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 61)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "↓"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(22, 74)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(28, 61)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "↑"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(29, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "プレビュー"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(284, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(69, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "終了"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Location = New System.Drawing.Point(129, 482)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(412, 30)
        Me.Panel2.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(161, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(69, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "印刷"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(168, -61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(215, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "給料データの次年度繰越"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.dentukinyu)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Location = New System.Drawing.Point(54, 401)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(587, 75)
        Me.Panel3.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(72, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(275, 27)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "・・・チェックなしの場合は、個人保険料一覧を印刷"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(434, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 27)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "月　届出"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dentukinyu
        '
        Me.dentukinyu.Canma = True
        Me.dentukinyu.Hyozero = False
        Me.dentukinyu.Location = New System.Drawing.Point(402, 21)
        Me.dentukinyu.Name = "dentukinyu"
        Me.dentukinyu.Shoketa = 0
        Me.dentukinyu.Shosu = False
        Me.dentukinyu.Size = New System.Drawing.Size(26, 19)
        Me.dentukinyu.TabEnter = True
        Me.dentukinyu.TabIndex = 0
        Me.dentukinyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.dentukinyu.Value = "0"
        Me.dentukinyu.Zeroketa = 4
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(70, 25)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox2.TabIndex = 32
        Me.CheckBox2.Text = "月額変更"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(148, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(241, 27)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "・・・固定賃金変更者を選択し、届出月を入力"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(70, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1.TabIndex = 31
        Me.CheckBox1.Text = "算定基礎"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(647, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 21)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.CheckBox3)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(54, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(587, 49)
        Me.Panel4.TabIndex = 33
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(461, 18)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(81, 16)
        Me.CheckBox3.TabIndex = 32
        Me.CheckBox3.Text = "コメント印刷"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Yellow
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(159, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(280, 27)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "個人別保険料の印刷"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frmkohokenprn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 535)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmkohokenprn"
        Me.Text = "社会保険料の印刷"
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
