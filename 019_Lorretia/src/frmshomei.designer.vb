<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmshomei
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
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.pickakunin = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.shikyuwaku = New System.Windows.Forms.Label()
        Me.namaehyouji = New System.Windows.Forms.Label()
        Me.suutinyu19 = New NorraNex.textex()
        Me.suutinyu18 = New NorraNex.textex()
        Me.suutinyu17 = New NorraNex.textex()
        Me.suutinyu16 = New NorraNex.textex()
        Me.suutinyu15 = New NorraNex.textex()
        Me.zensuu19 = New NorraNex.textex()
        Me.zensuu18 = New NorraNex.textex()
        Me.zensuu17 = New NorraNex.textex()
        Me.zensuu16 = New NorraNex.textex()
        Me.zensuu15 = New NorraNex.textex()
        Me.kamoku19 = New System.Windows.Forms.Label()
        Me.kamoku18 = New System.Windows.Forms.Label()
        Me.kamoku17 = New System.Windows.Forms.Label()
        Me.kamoku16 = New System.Windows.Forms.Label()
        Me.kamoku15 = New System.Windows.Forms.Label()
        Me.suutinyu14 = New NorraNex.textex()
        Me.suutinyu13 = New NorraNex.textex()
        Me.suutinyu12 = New NorraNex.textex()
        Me.suutinyu11 = New NorraNex.textex()
        Me.suutinyu10 = New NorraNex.textex()
        Me.zensuu14 = New NorraNex.textex()
        Me.zensuu13 = New NorraNex.textex()
        Me.zensuu12 = New NorraNex.textex()
        Me.zensuu11 = New NorraNex.textex()
        Me.zensuu10 = New NorraNex.textex()
        Me.kamoku14 = New System.Windows.Forms.Label()
        Me.kamoku13 = New System.Windows.Forms.Label()
        Me.kamoku12 = New System.Windows.Forms.Label()
        Me.kamoku11 = New System.Windows.Forms.Label()
        Me.kamoku10 = New System.Windows.Forms.Label()
        Me.suutinyu9 = New NorraNex.textex()
        Me.suutinyu8 = New NorraNex.textex()
        Me.suutinyu7 = New NorraNex.textex()
        Me.suutinyu6 = New NorraNex.textex()
        Me.suutinyu5 = New NorraNex.textex()
        Me.zensuu9 = New NorraNex.textex()
        Me.zensuu8 = New NorraNex.textex()
        Me.zensuu7 = New NorraNex.textex()
        Me.zensuu6 = New NorraNex.textex()
        Me.zensuu5 = New NorraNex.textex()
        Me.kamoku9 = New System.Windows.Forms.Label()
        Me.kamoku8 = New System.Windows.Forms.Label()
        Me.kamoku7 = New System.Windows.Forms.Label()
        Me.kamoku6 = New System.Windows.Forms.Label()
        Me.kamoku5 = New System.Windows.Forms.Label()
        Me.suutinyu4 = New NorraNex.textex()
        Me.suutinyu3 = New NorraNex.textex()
        Me.suutinyu2 = New NorraNex.textex()
        Me.suutinyu1 = New NorraNex.textex()
        Me.suutinyu0 = New NorraNex.textex()
        Me.zensuu4 = New NorraNex.textex()
        Me.zensuu3 = New NorraNex.textex()
        Me.zensuu2 = New NorraNex.textex()
        Me.zensuu1 = New NorraNex.textex()
        Me.zensuu0 = New NorraNex.textex()
        Me.kamoku4 = New System.Windows.Forms.Label()
        Me.kamoku3 = New System.Windows.Forms.Label()
        Me.kamoku2 = New System.Windows.Forms.Label()
        Me.kamoku1 = New System.Windows.Forms.Label()
        Me.kamoku0 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pickakunin.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.Maroon
        Me.midasi0.Location = New System.Drawing.Point(252, 10)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(316, 40)
        Me.midasi0.TabIndex = 12
        Me.midasi0.Text = "夏期賞与明細"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pickakunin
        '
        Me.pickakunin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pickakunin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pickakunin.Controls.Add(Me.Button3)
        Me.pickakunin.Controls.Add(Me.Button2)
        Me.pickakunin.Controls.Add(Me.Button1)
        Me.pickakunin.Controls.Add(Me.Label26)
        Me.pickakunin.Location = New System.Drawing.Point(367, 390)
        Me.pickakunin.Name = "pickakunin"
        Me.pickakunin.Size = New System.Drawing.Size(345, 36)
        Me.pickakunin.TabIndex = 16
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(261, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 22)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "中止"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Yellow
        Me.Button2.Location = New System.Drawing.Point(182, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 22)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "いいえ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Lime
        Me.Button1.Location = New System.Drawing.Point(103, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 22)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(16, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(92, 22)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "よろしいですか？"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'shikyuwaku
        '
        Me.shikyuwaku.BackColor = System.Drawing.Color.Cyan
        Me.shikyuwaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shikyuwaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.shikyuwaku.ForeColor = System.Drawing.Color.Red
        Me.shikyuwaku.Location = New System.Drawing.Point(510, 55)
        Me.shikyuwaku.Name = "shikyuwaku"
        Me.shikyuwaku.Size = New System.Drawing.Size(210, 29)
        Me.shikyuwaku.TabIndex = 14
        Me.shikyuwaku.Text = "支給日：令和　年　月　日"
        Me.shikyuwaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'namaehyouji
        '
        Me.namaehyouji.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.namaehyouji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.namaehyouji.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.namaehyouji.ForeColor = System.Drawing.Color.Red
        Me.namaehyouji.Location = New System.Drawing.Point(45, 55)
        Me.namaehyouji.Name = "namaehyouji"
        Me.namaehyouji.Size = New System.Drawing.Size(210, 29)
        Me.namaehyouji.TabIndex = 13
        Me.namaehyouji.Text = "氏名"
        Me.namaehyouji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suutinyu19
        '
        Me.suutinyu19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.suutinyu19.Canma = True
        Me.suutinyu19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu19.hyozero = False
        Me.suutinyu19.Location = New System.Drawing.Point(536, 263)
        Me.suutinyu19.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu19.Multiline = True
        Me.suutinyu19.Name = "suutinyu19"
        Me.suutinyu19.shoketa = 0
        Me.suutinyu19.Shosu = False
        Me.suutinyu19.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu19.TabEnter = True
        Me.suutinyu19.TabIndex = 10
        Me.suutinyu19.TabStop = False
        Me.suutinyu19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu19.Value = "0"
        Me.suutinyu19.zeroketa = 4
        '
        'suutinyu18
        '
        Me.suutinyu18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.suutinyu18.Canma = True
        Me.suutinyu18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu18.hyozero = False
        Me.suutinyu18.Location = New System.Drawing.Point(402, 263)
        Me.suutinyu18.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu18.Multiline = True
        Me.suutinyu18.Name = "suutinyu18"
        Me.suutinyu18.shoketa = 0
        Me.suutinyu18.Shosu = False
        Me.suutinyu18.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu18.TabEnter = True
        Me.suutinyu18.TabIndex = 9
        Me.suutinyu18.TabStop = False
        Me.suutinyu18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu18.Value = "0"
        Me.suutinyu18.zeroketa = 4
        '
        'suutinyu17
        '
        Me.suutinyu17.Canma = True
        Me.suutinyu17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu17.hyozero = False
        Me.suutinyu17.Location = New System.Drawing.Point(268, 263)
        Me.suutinyu17.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu17.Multiline = True
        Me.suutinyu17.Name = "suutinyu17"
        Me.suutinyu17.shoketa = 0
        Me.suutinyu17.Shosu = False
        Me.suutinyu17.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu17.TabEnter = True
        Me.suutinyu17.TabIndex = 13
        Me.suutinyu17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu17.Value = "0"
        Me.suutinyu17.zeroketa = 4
        '
        'suutinyu16
        '
        Me.suutinyu16.Canma = True
        Me.suutinyu16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu16.hyozero = False
        Me.suutinyu16.Location = New System.Drawing.Point(134, 263)
        Me.suutinyu16.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu16.Multiline = True
        Me.suutinyu16.Name = "suutinyu16"
        Me.suutinyu16.shoketa = 0
        Me.suutinyu16.Shosu = False
        Me.suutinyu16.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu16.TabEnter = True
        Me.suutinyu16.TabIndex = 12
        Me.suutinyu16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu16.Value = "0"
        Me.suutinyu16.zeroketa = 4
        '
        'suutinyu15
        '
        Me.suutinyu15.Canma = True
        Me.suutinyu15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu15.hyozero = False
        Me.suutinyu15.Location = New System.Drawing.Point(0, 263)
        Me.suutinyu15.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu15.Multiline = True
        Me.suutinyu15.Name = "suutinyu15"
        Me.suutinyu15.shoketa = 0
        Me.suutinyu15.Shosu = False
        Me.suutinyu15.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu15.TabEnter = True
        Me.suutinyu15.TabIndex = 11
        Me.suutinyu15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu15.Value = "0"
        Me.suutinyu15.zeroketa = 4
        '
        'zensuu19
        '
        Me.zensuu19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu19.Canma = True
        Me.zensuu19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu19.hyozero = False
        Me.zensuu19.Location = New System.Drawing.Point(536, 242)
        Me.zensuu19.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu19.Multiline = True
        Me.zensuu19.Name = "zensuu19"
        Me.zensuu19.shoketa = 0
        Me.zensuu19.Shosu = False
        Me.zensuu19.Size = New System.Drawing.Size(134, 21)
        Me.zensuu19.TabEnter = True
        Me.zensuu19.TabIndex = 54
        Me.zensuu19.TabStop = False
        Me.zensuu19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu19.Value = "0"
        Me.zensuu19.zeroketa = 4
        '
        'zensuu18
        '
        Me.zensuu18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu18.Canma = True
        Me.zensuu18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu18.hyozero = False
        Me.zensuu18.Location = New System.Drawing.Point(402, 242)
        Me.zensuu18.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu18.Multiline = True
        Me.zensuu18.Name = "zensuu18"
        Me.zensuu18.shoketa = 0
        Me.zensuu18.Shosu = False
        Me.zensuu18.Size = New System.Drawing.Size(134, 21)
        Me.zensuu18.TabEnter = True
        Me.zensuu18.TabIndex = 53
        Me.zensuu18.TabStop = False
        Me.zensuu18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu18.Value = "0"
        Me.zensuu18.zeroketa = 4
        '
        'zensuu17
        '
        Me.zensuu17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu17.Canma = True
        Me.zensuu17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu17.hyozero = False
        Me.zensuu17.Location = New System.Drawing.Point(268, 242)
        Me.zensuu17.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu17.Multiline = True
        Me.zensuu17.Name = "zensuu17"
        Me.zensuu17.shoketa = 0
        Me.zensuu17.Shosu = False
        Me.zensuu17.Size = New System.Drawing.Size(134, 21)
        Me.zensuu17.TabEnter = True
        Me.zensuu17.TabIndex = 52
        Me.zensuu17.TabStop = False
        Me.zensuu17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu17.Value = "0"
        Me.zensuu17.zeroketa = 4
        '
        'zensuu16
        '
        Me.zensuu16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu16.Canma = True
        Me.zensuu16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu16.hyozero = False
        Me.zensuu16.Location = New System.Drawing.Point(134, 242)
        Me.zensuu16.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu16.Multiline = True
        Me.zensuu16.Name = "zensuu16"
        Me.zensuu16.shoketa = 0
        Me.zensuu16.Shosu = False
        Me.zensuu16.Size = New System.Drawing.Size(134, 21)
        Me.zensuu16.TabEnter = True
        Me.zensuu16.TabIndex = 51
        Me.zensuu16.TabStop = False
        Me.zensuu16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu16.Value = "0"
        Me.zensuu16.zeroketa = 4
        '
        'zensuu15
        '
        Me.zensuu15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu15.Canma = True
        Me.zensuu15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu15.hyozero = False
        Me.zensuu15.Location = New System.Drawing.Point(0, 242)
        Me.zensuu15.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu15.Multiline = True
        Me.zensuu15.Name = "zensuu15"
        Me.zensuu15.shoketa = 0
        Me.zensuu15.Shosu = False
        Me.zensuu15.Size = New System.Drawing.Size(134, 21)
        Me.zensuu15.TabEnter = True
        Me.zensuu15.TabIndex = 50
        Me.zensuu15.TabStop = False
        Me.zensuu15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu15.Value = "0"
        Me.zensuu15.zeroketa = 4
        '
        'kamoku19
        '
        Me.kamoku19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku19.Location = New System.Drawing.Point(536, 213)
        Me.kamoku19.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku19.Name = "kamoku19"
        Me.kamoku19.Size = New System.Drawing.Size(134, 29)
        Me.kamoku19.TabIndex = 49
        Me.kamoku19.Tag = "1"
        Me.kamoku19.Text = "支給額"
        Me.kamoku19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku18
        '
        Me.kamoku18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku18.Location = New System.Drawing.Point(402, 213)
        Me.kamoku18.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku18.Name = "kamoku18"
        Me.kamoku18.Size = New System.Drawing.Size(134, 29)
        Me.kamoku18.TabIndex = 48
        Me.kamoku18.Tag = "1"
        Me.kamoku18.Text = "控除計"
        Me.kamoku18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku17
        '
        Me.kamoku17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku17.Location = New System.Drawing.Point(268, 213)
        Me.kamoku17.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku17.Name = "kamoku17"
        Me.kamoku17.Size = New System.Drawing.Size(134, 29)
        Me.kamoku17.TabIndex = 47
        Me.kamoku17.Tag = "1"
        Me.kamoku17.Text = "控除３"
        Me.kamoku17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku16
        '
        Me.kamoku16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku16.Location = New System.Drawing.Point(134, 213)
        Me.kamoku16.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku16.Name = "kamoku16"
        Me.kamoku16.Size = New System.Drawing.Size(134, 29)
        Me.kamoku16.TabIndex = 46
        Me.kamoku16.Tag = "1"
        Me.kamoku16.Text = "控除２"
        Me.kamoku16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku15
        '
        Me.kamoku15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku15.Location = New System.Drawing.Point(0, 213)
        Me.kamoku15.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku15.Name = "kamoku15"
        Me.kamoku15.Size = New System.Drawing.Size(134, 29)
        Me.kamoku15.TabIndex = 45
        Me.kamoku15.Tag = "1"
        Me.kamoku15.Text = "控除１"
        Me.kamoku15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suutinyu14
        '
        Me.suutinyu14.Canma = True
        Me.suutinyu14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu14.hyozero = False
        Me.suutinyu14.Location = New System.Drawing.Point(536, 192)
        Me.suutinyu14.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu14.Multiline = True
        Me.suutinyu14.Name = "suutinyu14"
        Me.suutinyu14.shoketa = 0
        Me.suutinyu14.Shosu = False
        Me.suutinyu14.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu14.TabEnter = True
        Me.suutinyu14.TabIndex = 10
        Me.suutinyu14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu14.Value = "0"
        Me.suutinyu14.zeroketa = 4
        '
        'suutinyu13
        '
        Me.suutinyu13.Canma = True
        Me.suutinyu13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu13.hyozero = False
        Me.suutinyu13.Location = New System.Drawing.Point(402, 192)
        Me.suutinyu13.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu13.Multiline = True
        Me.suutinyu13.Name = "suutinyu13"
        Me.suutinyu13.shoketa = 3
        Me.suutinyu13.Shosu = True
        Me.suutinyu13.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu13.TabEnter = True
        Me.suutinyu13.TabIndex = 9
        Me.suutinyu13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu13.Value = "0"
        Me.suutinyu13.zeroketa = 4
        '
        'suutinyu12
        '
        Me.suutinyu12.Canma = True
        Me.suutinyu12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu12.hyozero = True
        Me.suutinyu12.Location = New System.Drawing.Point(268, 192)
        Me.suutinyu12.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu12.Multiline = True
        Me.suutinyu12.Name = "suutinyu12"
        Me.suutinyu12.shoketa = 0
        Me.suutinyu12.Shosu = False
        Me.suutinyu12.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu12.TabEnter = True
        Me.suutinyu12.TabIndex = 8
        Me.suutinyu12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu12.Value = " 0"
        Me.suutinyu12.zeroketa = 1
        '
        'suutinyu11
        '
        Me.suutinyu11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.suutinyu11.Canma = True
        Me.suutinyu11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu11.hyozero = False
        Me.suutinyu11.Location = New System.Drawing.Point(134, 192)
        Me.suutinyu11.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu11.Multiline = True
        Me.suutinyu11.Name = "suutinyu11"
        Me.suutinyu11.shoketa = 0
        Me.suutinyu11.Shosu = False
        Me.suutinyu11.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu11.TabEnter = True
        Me.suutinyu11.TabIndex = 17
        Me.suutinyu11.TabStop = False
        Me.suutinyu11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu11.Value = "0"
        Me.suutinyu11.zeroketa = 4
        '
        'suutinyu10
        '
        Me.suutinyu10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.suutinyu10.Canma = True
        Me.suutinyu10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu10.hyozero = False
        Me.suutinyu10.Location = New System.Drawing.Point(0, 192)
        Me.suutinyu10.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu10.Multiline = True
        Me.suutinyu10.Name = "suutinyu10"
        Me.suutinyu10.shoketa = 0
        Me.suutinyu10.Shosu = False
        Me.suutinyu10.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu10.TabEnter = True
        Me.suutinyu10.TabIndex = 19
        Me.suutinyu10.TabStop = False
        Me.suutinyu10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu10.Value = "0"
        Me.suutinyu10.zeroketa = 4
        '
        'zensuu14
        '
        Me.zensuu14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu14.Canma = True
        Me.zensuu14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu14.hyozero = False
        Me.zensuu14.Location = New System.Drawing.Point(536, 171)
        Me.zensuu14.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu14.Multiline = True
        Me.zensuu14.Name = "zensuu14"
        Me.zensuu14.shoketa = 0
        Me.zensuu14.Shosu = False
        Me.zensuu14.Size = New System.Drawing.Size(134, 21)
        Me.zensuu14.TabEnter = True
        Me.zensuu14.TabIndex = 39
        Me.zensuu14.TabStop = False
        Me.zensuu14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu14.Value = "0"
        Me.zensuu14.zeroketa = 4
        '
        'zensuu13
        '
        Me.zensuu13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu13.Canma = True
        Me.zensuu13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu13.hyozero = False
        Me.zensuu13.Location = New System.Drawing.Point(402, 171)
        Me.zensuu13.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu13.Multiline = True
        Me.zensuu13.Name = "zensuu13"
        Me.zensuu13.shoketa = 3
        Me.zensuu13.Shosu = True
        Me.zensuu13.Size = New System.Drawing.Size(134, 21)
        Me.zensuu13.TabEnter = True
        Me.zensuu13.TabIndex = 38
        Me.zensuu13.TabStop = False
        Me.zensuu13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu13.Value = "0"
        Me.zensuu13.zeroketa = 4
        '
        'zensuu12
        '
        Me.zensuu12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu12.Canma = True
        Me.zensuu12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu12.hyozero = False
        Me.zensuu12.Location = New System.Drawing.Point(268, 171)
        Me.zensuu12.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu12.Multiline = True
        Me.zensuu12.Name = "zensuu12"
        Me.zensuu12.shoketa = 0
        Me.zensuu12.Shosu = False
        Me.zensuu12.Size = New System.Drawing.Size(134, 21)
        Me.zensuu12.TabEnter = True
        Me.zensuu12.TabIndex = 37
        Me.zensuu12.TabStop = False
        Me.zensuu12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu12.Value = "0"
        Me.zensuu12.zeroketa = 4
        '
        'zensuu11
        '
        Me.zensuu11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu11.Canma = True
        Me.zensuu11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu11.hyozero = False
        Me.zensuu11.Location = New System.Drawing.Point(134, 171)
        Me.zensuu11.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu11.Multiline = True
        Me.zensuu11.Name = "zensuu11"
        Me.zensuu11.shoketa = 0
        Me.zensuu11.Shosu = False
        Me.zensuu11.Size = New System.Drawing.Size(134, 21)
        Me.zensuu11.TabEnter = True
        Me.zensuu11.TabIndex = 36
        Me.zensuu11.TabStop = False
        Me.zensuu11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu11.Value = "0"
        Me.zensuu11.zeroketa = 4
        '
        'zensuu10
        '
        Me.zensuu10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu10.Canma = True
        Me.zensuu10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu10.hyozero = False
        Me.zensuu10.Location = New System.Drawing.Point(0, 171)
        Me.zensuu10.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu10.Multiline = True
        Me.zensuu10.Name = "zensuu10"
        Me.zensuu10.shoketa = 0
        Me.zensuu10.Shosu = False
        Me.zensuu10.Size = New System.Drawing.Size(134, 21)
        Me.zensuu10.TabEnter = True
        Me.zensuu10.TabIndex = 35
        Me.zensuu10.TabStop = False
        Me.zensuu10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu10.Value = "0"
        Me.zensuu10.zeroketa = 4
        '
        'kamoku14
        '
        Me.kamoku14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku14.Location = New System.Drawing.Point(536, 142)
        Me.kamoku14.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku14.Name = "kamoku14"
        Me.kamoku14.Size = New System.Drawing.Size(134, 29)
        Me.kamoku14.TabIndex = 34
        Me.kamoku14.Tag = "1"
        Me.kamoku14.Text = "所得税"
        Me.kamoku14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku13
        '
        Me.kamoku13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku13.Location = New System.Drawing.Point(402, 142)
        Me.kamoku13.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku13.Name = "kamoku13"
        Me.kamoku13.Size = New System.Drawing.Size(134, 29)
        Me.kamoku13.TabIndex = 33
        Me.kamoku13.Tag = "1"
        Me.kamoku13.Text = "税率"
        Me.kamoku13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku12
        '
        Me.kamoku12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kamoku12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku12.Location = New System.Drawing.Point(268, 142)
        Me.kamoku12.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku12.Name = "kamoku12"
        Me.kamoku12.Size = New System.Drawing.Size(134, 29)
        Me.kamoku12.TabIndex = 32
        Me.kamoku12.Tag = "1"
        Me.kamoku12.Text = "扶養人数"
        Me.kamoku12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku11
        '
        Me.kamoku11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku11.Location = New System.Drawing.Point(134, 142)
        Me.kamoku11.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku11.Name = "kamoku11"
        Me.kamoku11.Size = New System.Drawing.Size(134, 29)
        Me.kamoku11.TabIndex = 31
        Me.kamoku11.Tag = "1"
        Me.kamoku11.Text = "課税賞与"
        Me.kamoku11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku10
        '
        Me.kamoku10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku10.Location = New System.Drawing.Point(0, 142)
        Me.kamoku10.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku10.Name = "kamoku10"
        Me.kamoku10.Size = New System.Drawing.Size(134, 29)
        Me.kamoku10.TabIndex = 30
        Me.kamoku10.Tag = "1"
        Me.kamoku10.Text = "社保計"
        Me.kamoku10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suutinyu9
        '
        Me.suutinyu9.Canma = True
        Me.suutinyu9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu9.hyozero = False
        Me.suutinyu9.Location = New System.Drawing.Point(536, 121)
        Me.suutinyu9.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu9.Multiline = True
        Me.suutinyu9.Name = "suutinyu9"
        Me.suutinyu9.shoketa = 0
        Me.suutinyu9.Shosu = False
        Me.suutinyu9.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu9.TabEnter = True
        Me.suutinyu9.TabIndex = 7
        Me.suutinyu9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu9.Value = "0"
        Me.suutinyu9.zeroketa = 4
        '
        'suutinyu8
        '
        Me.suutinyu8.Canma = True
        Me.suutinyu8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu8.hyozero = False
        Me.suutinyu8.Location = New System.Drawing.Point(402, 121)
        Me.suutinyu8.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu8.Multiline = True
        Me.suutinyu8.Name = "suutinyu8"
        Me.suutinyu8.shoketa = 0
        Me.suutinyu8.Shosu = False
        Me.suutinyu8.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu8.TabEnter = True
        Me.suutinyu8.TabIndex = 6
        Me.suutinyu8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu8.Value = "0"
        Me.suutinyu8.zeroketa = 4
        '
        'suutinyu7
        '
        Me.suutinyu7.Canma = True
        Me.suutinyu7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu7.hyozero = False
        Me.suutinyu7.Location = New System.Drawing.Point(268, 121)
        Me.suutinyu7.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu7.Multiline = True
        Me.suutinyu7.Name = "suutinyu7"
        Me.suutinyu7.shoketa = 0
        Me.suutinyu7.Shosu = False
        Me.suutinyu7.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu7.TabEnter = True
        Me.suutinyu7.TabIndex = 5
        Me.suutinyu7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu7.Value = "0"
        Me.suutinyu7.zeroketa = 4
        '
        'suutinyu6
        '
        Me.suutinyu6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.suutinyu6.Canma = True
        Me.suutinyu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu6.hyozero = False
        Me.suutinyu6.Location = New System.Drawing.Point(134, 121)
        Me.suutinyu6.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu6.Multiline = True
        Me.suutinyu6.Name = "suutinyu6"
        Me.suutinyu6.shoketa = 0
        Me.suutinyu6.Shosu = False
        Me.suutinyu6.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu6.TabEnter = True
        Me.suutinyu6.TabIndex = 3
        Me.suutinyu6.TabStop = False
        Me.suutinyu6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu6.Value = "0"
        Me.suutinyu6.zeroketa = 4
        '
        'suutinyu5
        '
        Me.suutinyu5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.suutinyu5.Canma = True
        Me.suutinyu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu5.hyozero = False
        Me.suutinyu5.Location = New System.Drawing.Point(0, 121)
        Me.suutinyu5.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu5.Multiline = True
        Me.suutinyu5.Name = "suutinyu5"
        Me.suutinyu5.shoketa = 0
        Me.suutinyu5.Shosu = False
        Me.suutinyu5.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu5.TabEnter = True
        Me.suutinyu5.TabIndex = 2
        Me.suutinyu5.TabStop = False
        Me.suutinyu5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu5.Value = "0"
        Me.suutinyu5.zeroketa = 4
        '
        'zensuu9
        '
        Me.zensuu9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu9.Canma = True
        Me.zensuu9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu9.hyozero = False
        Me.zensuu9.Location = New System.Drawing.Point(536, 100)
        Me.zensuu9.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu9.Multiline = True
        Me.zensuu9.Name = "zensuu9"
        Me.zensuu9.shoketa = 0
        Me.zensuu9.Shosu = False
        Me.zensuu9.Size = New System.Drawing.Size(134, 21)
        Me.zensuu9.TabEnter = True
        Me.zensuu9.TabIndex = 24
        Me.zensuu9.TabStop = False
        Me.zensuu9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu9.Value = "0"
        Me.zensuu9.zeroketa = 4
        '
        'zensuu8
        '
        Me.zensuu8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu8.Canma = True
        Me.zensuu8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu8.hyozero = False
        Me.zensuu8.Location = New System.Drawing.Point(402, 100)
        Me.zensuu8.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu8.Multiline = True
        Me.zensuu8.Name = "zensuu8"
        Me.zensuu8.shoketa = 0
        Me.zensuu8.Shosu = False
        Me.zensuu8.Size = New System.Drawing.Size(134, 21)
        Me.zensuu8.TabEnter = True
        Me.zensuu8.TabIndex = 23
        Me.zensuu8.TabStop = False
        Me.zensuu8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu8.Value = "0"
        Me.zensuu8.zeroketa = 4
        '
        'zensuu7
        '
        Me.zensuu7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu7.Canma = True
        Me.zensuu7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu7.hyozero = False
        Me.zensuu7.Location = New System.Drawing.Point(268, 100)
        Me.zensuu7.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu7.Multiline = True
        Me.zensuu7.Name = "zensuu7"
        Me.zensuu7.shoketa = 0
        Me.zensuu7.Shosu = False
        Me.zensuu7.Size = New System.Drawing.Size(134, 21)
        Me.zensuu7.TabEnter = True
        Me.zensuu7.TabIndex = 22
        Me.zensuu7.TabStop = False
        Me.zensuu7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu7.Value = "0"
        Me.zensuu7.zeroketa = 4
        '
        'zensuu6
        '
        Me.zensuu6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu6.Canma = True
        Me.zensuu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu6.hyozero = False
        Me.zensuu6.Location = New System.Drawing.Point(134, 100)
        Me.zensuu6.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu6.Multiline = True
        Me.zensuu6.Name = "zensuu6"
        Me.zensuu6.shoketa = 0
        Me.zensuu6.Shosu = False
        Me.zensuu6.Size = New System.Drawing.Size(134, 21)
        Me.zensuu6.TabEnter = True
        Me.zensuu6.TabIndex = 21
        Me.zensuu6.TabStop = False
        Me.zensuu6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu6.Value = "0"
        Me.zensuu6.zeroketa = 4
        '
        'zensuu5
        '
        Me.zensuu5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu5.Canma = True
        Me.zensuu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu5.hyozero = False
        Me.zensuu5.Location = New System.Drawing.Point(0, 100)
        Me.zensuu5.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu5.Multiline = True
        Me.zensuu5.Name = "zensuu5"
        Me.zensuu5.shoketa = 0
        Me.zensuu5.Shosu = False
        Me.zensuu5.Size = New System.Drawing.Size(134, 21)
        Me.zensuu5.TabEnter = True
        Me.zensuu5.TabIndex = 20
        Me.zensuu5.TabStop = False
        Me.zensuu5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu5.Value = "0"
        Me.zensuu5.zeroketa = 4
        '
        'kamoku9
        '
        Me.kamoku9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku9.Location = New System.Drawing.Point(536, 71)
        Me.kamoku9.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku9.Name = "kamoku9"
        Me.kamoku9.Size = New System.Drawing.Size(134, 29)
        Me.kamoku9.TabIndex = 19
        Me.kamoku9.Tag = "1"
        Me.kamoku9.Text = "雇用保険"
        Me.kamoku9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku8
        '
        Me.kamoku8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku8.Location = New System.Drawing.Point(402, 71)
        Me.kamoku8.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku8.Name = "kamoku8"
        Me.kamoku8.Size = New System.Drawing.Size(134, 29)
        Me.kamoku8.TabIndex = 18
        Me.kamoku8.Tag = "1"
        Me.kamoku8.Text = "厚生年金"
        Me.kamoku8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku7
        '
        Me.kamoku7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku7.Location = New System.Drawing.Point(268, 71)
        Me.kamoku7.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku7.Name = "kamoku7"
        Me.kamoku7.Size = New System.Drawing.Size(134, 29)
        Me.kamoku7.TabIndex = 17
        Me.kamoku7.Tag = "1"
        Me.kamoku7.Text = "健康保険"
        Me.kamoku7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku6
        '
        Me.kamoku6.BackColor = System.Drawing.Color.Cyan
        Me.kamoku6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku6.Location = New System.Drawing.Point(134, 71)
        Me.kamoku6.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku6.Name = "kamoku6"
        Me.kamoku6.Size = New System.Drawing.Size(134, 29)
        Me.kamoku6.TabIndex = 16
        Me.kamoku6.Tag = "1"
        Me.kamoku6.Text = "総支給額"
        Me.kamoku6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku5
        '
        Me.kamoku5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku5.Location = New System.Drawing.Point(0, 71)
        Me.kamoku5.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku5.Name = "kamoku5"
        Me.kamoku5.Size = New System.Drawing.Size(134, 29)
        Me.kamoku5.TabIndex = 15
        Me.kamoku5.Tag = "1"
        Me.kamoku5.Text = "勤怠額（内訳）"
        Me.kamoku5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suutinyu4
        '
        Me.suutinyu4.Canma = True
        Me.suutinyu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu4.hyozero = False
        Me.suutinyu4.Location = New System.Drawing.Point(536, 50)
        Me.suutinyu4.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu4.Multiline = True
        Me.suutinyu4.Name = "suutinyu4"
        Me.suutinyu4.shoketa = 0
        Me.suutinyu4.Shosu = False
        Me.suutinyu4.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu4.TabEnter = True
        Me.suutinyu4.TabIndex = 4
        Me.suutinyu4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu4.Value = "0"
        Me.suutinyu4.zeroketa = 4
        '
        'suutinyu3
        '
        Me.suutinyu3.Canma = True
        Me.suutinyu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu3.hyozero = False
        Me.suutinyu3.Location = New System.Drawing.Point(402, 50)
        Me.suutinyu3.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu3.Multiline = True
        Me.suutinyu3.Name = "suutinyu3"
        Me.suutinyu3.shoketa = 0
        Me.suutinyu3.Shosu = False
        Me.suutinyu3.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu3.TabEnter = True
        Me.suutinyu3.TabIndex = 3
        Me.suutinyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu3.Value = "0"
        Me.suutinyu3.zeroketa = 4
        '
        'suutinyu2
        '
        Me.suutinyu2.Canma = True
        Me.suutinyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu2.hyozero = False
        Me.suutinyu2.Location = New System.Drawing.Point(268, 50)
        Me.suutinyu2.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu2.Multiline = True
        Me.suutinyu2.Name = "suutinyu2"
        Me.suutinyu2.shoketa = 0
        Me.suutinyu2.Shosu = False
        Me.suutinyu2.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu2.TabEnter = True
        Me.suutinyu2.TabIndex = 2
        Me.suutinyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu2.Value = "0"
        Me.suutinyu2.zeroketa = 4
        '
        'suutinyu1
        '
        Me.suutinyu1.Canma = True
        Me.suutinyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu1.hyozero = False
        Me.suutinyu1.Location = New System.Drawing.Point(134, 50)
        Me.suutinyu1.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu1.Multiline = True
        Me.suutinyu1.Name = "suutinyu1"
        Me.suutinyu1.shoketa = 0
        Me.suutinyu1.Shosu = False
        Me.suutinyu1.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu1.TabEnter = True
        Me.suutinyu1.TabIndex = 0
        Me.suutinyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu1.Value = "0"
        Me.suutinyu1.zeroketa = 4
        '
        'suutinyu0
        '
        Me.suutinyu0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.suutinyu0.Canma = True
        Me.suutinyu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu0.hyozero = False
        Me.suutinyu0.Location = New System.Drawing.Point(0, 50)
        Me.suutinyu0.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu0.Multiline = True
        Me.suutinyu0.Name = "suutinyu0"
        Me.suutinyu0.shoketa = 0
        Me.suutinyu0.Shosu = False
        Me.suutinyu0.Size = New System.Drawing.Size(134, 21)
        Me.suutinyu0.TabEnter = True
        Me.suutinyu0.TabIndex = 14
        Me.suutinyu0.TabStop = False
        Me.suutinyu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu0.Value = "0"
        Me.suutinyu0.zeroketa = 4
        '
        'zensuu4
        '
        Me.zensuu4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu4.Canma = True
        Me.zensuu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu4.hyozero = False
        Me.zensuu4.Location = New System.Drawing.Point(536, 29)
        Me.zensuu4.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu4.Multiline = True
        Me.zensuu4.Name = "zensuu4"
        Me.zensuu4.shoketa = 0
        Me.zensuu4.Shosu = False
        Me.zensuu4.Size = New System.Drawing.Size(134, 21)
        Me.zensuu4.TabEnter = True
        Me.zensuu4.TabIndex = 20
        Me.zensuu4.TabStop = False
        Me.zensuu4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu4.Value = "0"
        Me.zensuu4.zeroketa = 4
        '
        'zensuu3
        '
        Me.zensuu3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu3.Canma = True
        Me.zensuu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu3.hyozero = False
        Me.zensuu3.Location = New System.Drawing.Point(402, 29)
        Me.zensuu3.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu3.Multiline = True
        Me.zensuu3.Name = "zensuu3"
        Me.zensuu3.shoketa = 0
        Me.zensuu3.Shosu = False
        Me.zensuu3.Size = New System.Drawing.Size(134, 21)
        Me.zensuu3.TabEnter = True
        Me.zensuu3.TabIndex = 19
        Me.zensuu3.TabStop = False
        Me.zensuu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu3.Value = "0"
        Me.zensuu3.zeroketa = 4
        '
        'zensuu2
        '
        Me.zensuu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu2.Canma = True
        Me.zensuu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu2.hyozero = False
        Me.zensuu2.Location = New System.Drawing.Point(268, 29)
        Me.zensuu2.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu2.Multiline = True
        Me.zensuu2.Name = "zensuu2"
        Me.zensuu2.shoketa = 0
        Me.zensuu2.Shosu = False
        Me.zensuu2.Size = New System.Drawing.Size(134, 21)
        Me.zensuu2.TabEnter = True
        Me.zensuu2.TabIndex = 7
        Me.zensuu2.TabStop = False
        Me.zensuu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu2.Value = "0"
        Me.zensuu2.zeroketa = 4
        '
        'zensuu1
        '
        Me.zensuu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu1.Canma = True
        Me.zensuu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu1.hyozero = False
        Me.zensuu1.Location = New System.Drawing.Point(134, 29)
        Me.zensuu1.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu1.Multiline = True
        Me.zensuu1.Name = "zensuu1"
        Me.zensuu1.shoketa = 0
        Me.zensuu1.Shosu = False
        Me.zensuu1.Size = New System.Drawing.Size(134, 21)
        Me.zensuu1.TabEnter = True
        Me.zensuu1.TabIndex = 6
        Me.zensuu1.TabStop = False
        Me.zensuu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu1.Value = "0"
        Me.zensuu1.zeroketa = 4
        '
        'zensuu0
        '
        Me.zensuu0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zensuu0.Canma = True
        Me.zensuu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zensuu0.hyozero = False
        Me.zensuu0.Location = New System.Drawing.Point(0, 29)
        Me.zensuu0.Margin = New System.Windows.Forms.Padding(0)
        Me.zensuu0.Multiline = True
        Me.zensuu0.Name = "zensuu0"
        Me.zensuu0.shoketa = 0
        Me.zensuu0.Shosu = False
        Me.zensuu0.Size = New System.Drawing.Size(134, 21)
        Me.zensuu0.TabEnter = True
        Me.zensuu0.TabIndex = 5
        Me.zensuu0.TabStop = False
        Me.zensuu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zensuu0.Value = "0"
        Me.zensuu0.zeroketa = 4
        '
        'kamoku4
        '
        Me.kamoku4.BackColor = System.Drawing.Color.Cyan
        Me.kamoku4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku4.Location = New System.Drawing.Point(536, 0)
        Me.kamoku4.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku4.Name = "kamoku4"
        Me.kamoku4.Size = New System.Drawing.Size(134, 29)
        Me.kamoku4.TabIndex = 4
        Me.kamoku4.Tag = "1"
        Me.kamoku4.Text = "手当４"
        Me.kamoku4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku3
        '
        Me.kamoku3.BackColor = System.Drawing.Color.Cyan
        Me.kamoku3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku3.Location = New System.Drawing.Point(402, 0)
        Me.kamoku3.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku3.Name = "kamoku3"
        Me.kamoku3.Size = New System.Drawing.Size(134, 29)
        Me.kamoku3.TabIndex = 3
        Me.kamoku3.Tag = "1"
        Me.kamoku3.Text = "手当３"
        Me.kamoku3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku2
        '
        Me.kamoku2.BackColor = System.Drawing.Color.Cyan
        Me.kamoku2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku2.Location = New System.Drawing.Point(268, 0)
        Me.kamoku2.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku2.Name = "kamoku2"
        Me.kamoku2.Size = New System.Drawing.Size(134, 29)
        Me.kamoku2.TabIndex = 2
        Me.kamoku2.Tag = "1"
        Me.kamoku2.Text = "手当２"
        Me.kamoku2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku1
        '
        Me.kamoku1.BackColor = System.Drawing.Color.Cyan
        Me.kamoku1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku1.Location = New System.Drawing.Point(134, 0)
        Me.kamoku1.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku1.Name = "kamoku1"
        Me.kamoku1.Size = New System.Drawing.Size(134, 29)
        Me.kamoku1.TabIndex = 1
        Me.kamoku1.Tag = "1"
        Me.kamoku1.Text = "手当１"
        Me.kamoku1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku0
        '
        Me.kamoku0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku0.Location = New System.Drawing.Point(0, 0)
        Me.kamoku0.Margin = New System.Windows.Forms.Padding(0)
        Me.kamoku0.Name = "kamoku0"
        Me.kamoku0.Size = New System.Drawing.Size(134, 29)
        Me.kamoku0.TabIndex = 0
        Me.kamoku0.Tag = "1"
        Me.kamoku0.Text = "基本手当（内訳）"
        Me.kamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku0)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku1)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku2)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku3)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku4)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu0)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu1)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu2)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu3)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu4)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu5)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu6)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu7)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu8)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu9)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu10)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu11)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu12)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu13)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu14)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu15)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu16)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu17)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu18)
        Me.FlowLayoutPanel1.Controls.Add(Me.zensuu19)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu15)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu16)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu17)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu18)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu19)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(45, 86)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(690, 298)
        Me.FlowLayoutPanel1.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(43, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 12)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Label1"
        '
        'frmshomei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 437)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.midasi0)
        Me.Controls.Add(Me.pickakunin)
        Me.Controls.Add(Me.shikyuwaku)
        Me.Controls.Add(Me.namaehyouji)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmshomei"
        Me.Text = "賞与明細入力"
        Me.pickakunin.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents pickakunin As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents shikyuwaku As System.Windows.Forms.Label
    Friend WithEvents namaehyouji As System.Windows.Forms.Label
    Friend WithEvents suutinyu19 As NorraNex.textex
    Friend WithEvents suutinyu18 As NorraNex.textex
    Friend WithEvents suutinyu17 As NorraNex.textex
    Friend WithEvents suutinyu16 As NorraNex.textex
    Friend WithEvents suutinyu15 As NorraNex.textex
    Friend WithEvents zensuu19 As NorraNex.textex
    Friend WithEvents zensuu18 As NorraNex.textex
    Friend WithEvents zensuu17 As NorraNex.textex
    Friend WithEvents zensuu16 As NorraNex.textex
    Friend WithEvents zensuu15 As NorraNex.textex
    Friend WithEvents kamoku19 As System.Windows.Forms.Label
    Friend WithEvents kamoku18 As System.Windows.Forms.Label
    Friend WithEvents kamoku17 As System.Windows.Forms.Label
    Friend WithEvents kamoku16 As System.Windows.Forms.Label
    Friend WithEvents kamoku15 As System.Windows.Forms.Label
    Friend WithEvents suutinyu14 As NorraNex.textex
    Friend WithEvents suutinyu13 As NorraNex.textex
    Friend WithEvents suutinyu12 As NorraNex.textex
    Friend WithEvents suutinyu11 As NorraNex.textex
    Friend WithEvents suutinyu10 As NorraNex.textex
    Friend WithEvents zensuu14 As NorraNex.textex
    Friend WithEvents zensuu13 As NorraNex.textex
    Friend WithEvents zensuu12 As NorraNex.textex
    Friend WithEvents zensuu11 As NorraNex.textex
    Friend WithEvents zensuu10 As NorraNex.textex
    Friend WithEvents kamoku14 As System.Windows.Forms.Label
    Friend WithEvents kamoku13 As System.Windows.Forms.Label
    Friend WithEvents kamoku12 As System.Windows.Forms.Label
    Friend WithEvents kamoku11 As System.Windows.Forms.Label
    Friend WithEvents kamoku10 As System.Windows.Forms.Label
    Friend WithEvents suutinyu9 As NorraNex.textex
    Friend WithEvents suutinyu8 As NorraNex.textex
    Friend WithEvents suutinyu7 As NorraNex.textex
    Friend WithEvents suutinyu6 As NorraNex.textex
    Friend WithEvents suutinyu5 As NorraNex.textex
    Friend WithEvents zensuu9 As NorraNex.textex
    Friend WithEvents zensuu8 As NorraNex.textex
    Friend WithEvents zensuu7 As NorraNex.textex
    Friend WithEvents zensuu6 As NorraNex.textex
    Friend WithEvents zensuu5 As NorraNex.textex
    Friend WithEvents kamoku9 As System.Windows.Forms.Label
    Friend WithEvents kamoku8 As System.Windows.Forms.Label
    Friend WithEvents kamoku7 As System.Windows.Forms.Label
    Friend WithEvents kamoku6 As System.Windows.Forms.Label
    Friend WithEvents kamoku5 As System.Windows.Forms.Label
    Friend WithEvents suutinyu4 As NorraNex.textex
    Friend WithEvents suutinyu3 As NorraNex.textex
    Friend WithEvents suutinyu2 As NorraNex.textex
    Friend WithEvents suutinyu1 As NorraNex.textex
    Friend WithEvents suutinyu0 As NorraNex.textex
    Friend WithEvents zensuu4 As NorraNex.textex
    Friend WithEvents zensuu3 As NorraNex.textex
    Friend WithEvents zensuu2 As NorraNex.textex
    Friend WithEvents zensuu1 As NorraNex.textex
    Friend WithEvents zensuu0 As NorraNex.textex
    Friend WithEvents kamoku4 As System.Windows.Forms.Label
    Friend WithEvents kamoku3 As System.Windows.Forms.Label
    Friend WithEvents kamoku2 As System.Windows.Forms.Label
    Friend WithEvents kamoku1 As System.Windows.Forms.Label
    Friend WithEvents kamoku0 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
