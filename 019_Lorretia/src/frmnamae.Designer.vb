<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnamae
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.lblnamae1 = New System.Windows.Forms.Label()
        Me.lblnamae2 = New System.Windows.Forms.Label()
        Me.lblnamae3 = New System.Windows.Forms.Label()
        Me.lblnamae4 = New System.Windows.Forms.Label()
        Me.lblnamae5 = New System.Windows.Forms.Label()
        Me.xlblsumi1 = New System.Windows.Forms.Label()
        Me.xlblsumi2 = New System.Windows.Forms.Label()
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.xlblsumi3 = New System.Windows.Forms.Label()
        Me.xlblsumi4 = New System.Windows.Forms.Label()
        Me.xlblsumi5 = New System.Windows.Forms.Label()
        Me.midasi1 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblnamae6 = New System.Windows.Forms.Label()
        Me.lblnamae7 = New System.Windows.Forms.Label()
        Me.lblnamae8 = New System.Windows.Forms.Label()
        Me.lblnamae9 = New System.Windows.Forms.Label()
        Me.lblnamae10 = New System.Windows.Forms.Label()
        Me.xlblsumi6 = New System.Windows.Forms.Label()
        Me.xlblsumi7 = New System.Windows.Forms.Label()
        Me.xlblsumi8 = New System.Windows.Forms.Label()
        Me.xlblsumi9 = New System.Windows.Forms.Label()
        Me.xlblsumi10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.suutinyu = New NorraNex.textex()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.shikyuwaku = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblnamae1
        '
        Me.lblnamae1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae1.Location = New System.Drawing.Point(3, 0)
        Me.lblnamae1.Name = "lblnamae1"
        Me.lblnamae1.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae1.TabIndex = 0
        Me.lblnamae1.Text = "Label1"
        Me.lblnamae1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae2
        '
        Me.lblnamae2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae2.Location = New System.Drawing.Point(3, 39)
        Me.lblnamae2.Name = "lblnamae2"
        Me.lblnamae2.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae2.TabIndex = 1
        Me.lblnamae2.Text = "Label2"
        Me.lblnamae2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae3
        '
        Me.lblnamae3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae3.Location = New System.Drawing.Point(3, 78)
        Me.lblnamae3.Name = "lblnamae3"
        Me.lblnamae3.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae3.TabIndex = 2
        Me.lblnamae3.Text = "Label3"
        Me.lblnamae3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae4
        '
        Me.lblnamae4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae4.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae4.Location = New System.Drawing.Point(3, 117)
        Me.lblnamae4.Name = "lblnamae4"
        Me.lblnamae4.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae4.TabIndex = 3
        Me.lblnamae4.Text = "Label4"
        Me.lblnamae4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae5
        '
        Me.lblnamae5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae5.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae5.Location = New System.Drawing.Point(3, 156)
        Me.lblnamae5.Name = "lblnamae5"
        Me.lblnamae5.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae5.TabIndex = 4
        Me.lblnamae5.Text = "Label5"
        Me.lblnamae5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xlblsumi1
        '
        Me.xlblsumi1.BackColor = System.Drawing.Color.White
        Me.xlblsumi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi1.Location = New System.Drawing.Point(198, 0)
        Me.xlblsumi1.Name = "xlblsumi1"
        Me.xlblsumi1.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi1.TabIndex = 5
        Me.xlblsumi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xlblsumi2
        '
        Me.xlblsumi2.BackColor = System.Drawing.Color.White
        Me.xlblsumi2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi2.Location = New System.Drawing.Point(198, 39)
        Me.xlblsumi2.Name = "xlblsumi2"
        Me.xlblsumi2.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi2.TabIndex = 6
        Me.xlblsumi2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(149, 9)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(304, 40)
        Me.midasi0.TabIndex = 17
        Me.midasi0.Text = "賞与計算・氏名の選択"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xlblsumi3
        '
        Me.xlblsumi3.BackColor = System.Drawing.Color.White
        Me.xlblsumi3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi3.Location = New System.Drawing.Point(198, 78)
        Me.xlblsumi3.Name = "xlblsumi3"
        Me.xlblsumi3.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi3.TabIndex = 7
        Me.xlblsumi3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xlblsumi4
        '
        Me.xlblsumi4.BackColor = System.Drawing.Color.White
        Me.xlblsumi4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi4.Location = New System.Drawing.Point(198, 117)
        Me.xlblsumi4.Name = "xlblsumi4"
        Me.xlblsumi4.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi4.TabIndex = 8
        Me.xlblsumi4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xlblsumi5
        '
        Me.xlblsumi5.BackColor = System.Drawing.Color.White
        Me.xlblsumi5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi5.Location = New System.Drawing.Point(198, 156)
        Me.xlblsumi5.Name = "xlblsumi5"
        Me.xlblsumi5.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi5.TabIndex = 9
        Me.xlblsumi5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'midasi1
        '
        Me.midasi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.midasi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi1.ForeColor = System.Drawing.Color.Maroon
        Me.midasi1.Location = New System.Drawing.Point(33, 62)
        Me.midasi1.Name = "midasi1"
        Me.midasi1.Size = New System.Drawing.Size(272, 30)
        Me.midasi1.TabIndex = 23
        Me.midasi1.Text = "夏期賞与"
        Me.midasi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae1)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae2)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae3)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae4)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae5)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi1)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi2)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi3)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi4)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi5)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae6)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae7)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae8)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae9)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae10)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi6)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi7)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi8)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi9)
        Me.FlowLayoutPanel1.Controls.Add(Me.xlblsumi10)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(74, 95)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(492, 201)
        Me.FlowLayoutPanel1.TabIndex = 19
        '
        'lblnamae6
        '
        Me.lblnamae6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae6.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae6.Location = New System.Drawing.Point(248, 0)
        Me.lblnamae6.Name = "lblnamae6"
        Me.lblnamae6.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae6.TabIndex = 10
        Me.lblnamae6.Text = "Label12"
        Me.lblnamae6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae7
        '
        Me.lblnamae7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae7.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae7.Location = New System.Drawing.Point(248, 39)
        Me.lblnamae7.Name = "lblnamae7"
        Me.lblnamae7.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae7.TabIndex = 11
        Me.lblnamae7.Text = "Label13"
        Me.lblnamae7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae8
        '
        Me.lblnamae8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae8.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae8.Location = New System.Drawing.Point(248, 78)
        Me.lblnamae8.Name = "lblnamae8"
        Me.lblnamae8.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae8.TabIndex = 12
        Me.lblnamae8.Text = "Label14"
        Me.lblnamae8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae9
        '
        Me.lblnamae9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae9.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae9.Location = New System.Drawing.Point(248, 117)
        Me.lblnamae9.Name = "lblnamae9"
        Me.lblnamae9.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae9.TabIndex = 13
        Me.lblnamae9.Text = "Label15"
        Me.lblnamae9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae10
        '
        Me.lblnamae10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae10.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae10.Location = New System.Drawing.Point(248, 156)
        Me.lblnamae10.Name = "lblnamae10"
        Me.lblnamae10.Size = New System.Drawing.Size(189, 39)
        Me.lblnamae10.TabIndex = 14
        Me.lblnamae10.Text = "Label16"
        Me.lblnamae10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xlblsumi6
        '
        Me.xlblsumi6.BackColor = System.Drawing.Color.White
        Me.xlblsumi6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi6.Location = New System.Drawing.Point(443, 0)
        Me.xlblsumi6.Name = "xlblsumi6"
        Me.xlblsumi6.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi6.TabIndex = 15
        Me.xlblsumi6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xlblsumi7
        '
        Me.xlblsumi7.BackColor = System.Drawing.Color.White
        Me.xlblsumi7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi7.Location = New System.Drawing.Point(443, 39)
        Me.xlblsumi7.Name = "xlblsumi7"
        Me.xlblsumi7.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi7.TabIndex = 16
        Me.xlblsumi7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xlblsumi8
        '
        Me.xlblsumi8.BackColor = System.Drawing.Color.White
        Me.xlblsumi8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi8.Location = New System.Drawing.Point(443, 78)
        Me.xlblsumi8.Name = "xlblsumi8"
        Me.xlblsumi8.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi8.TabIndex = 17
        Me.xlblsumi8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xlblsumi9
        '
        Me.xlblsumi9.BackColor = System.Drawing.Color.White
        Me.xlblsumi9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi9.Location = New System.Drawing.Point(443, 117)
        Me.xlblsumi9.Name = "xlblsumi9"
        Me.xlblsumi9.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi9.TabIndex = 18
        Me.xlblsumi9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xlblsumi10
        '
        Me.xlblsumi10.BackColor = System.Drawing.Color.White
        Me.xlblsumi10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xlblsumi10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.xlblsumi10.Location = New System.Drawing.Point(443, 156)
        Me.xlblsumi10.Name = "xlblsumi10"
        Me.xlblsumi10.Size = New System.Drawing.Size(44, 39)
        Me.xlblsumi10.TabIndex = 19
        Me.xlblsumi10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Red
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(49, 321)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(239, 27)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "前画面Pageup 次画面PageDn"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(433, 300)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 21)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "終了"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'suutinyu
        '
        Me.suutinyu.Canma = True
        Me.suutinyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu.hyozero = False
        Me.suutinyu.Location = New System.Drawing.Point(338, 300)
        Me.suutinyu.Name = "suutinyu"
        Me.suutinyu.shoketa = 0
        Me.suutinyu.Shosu = False
        Me.suutinyu.Size = New System.Drawing.Size(79, 19)
        Me.suutinyu.TabEnter = True
        Me.suutinyu.TabIndex = 21
        Me.suutinyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu.Value = "0"
        Me.suutinyu.zeroketa = 4
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(252, 299)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 22)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "選択"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shikyuwaku
        '
        Me.shikyuwaku.BackColor = System.Drawing.Color.White
        Me.shikyuwaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shikyuwaku.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.shikyuwaku.ForeColor = System.Drawing.Color.Black
        Me.shikyuwaku.Location = New System.Drawing.Point(338, 62)
        Me.shikyuwaku.Name = "shikyuwaku"
        Me.shikyuwaku.Size = New System.Drawing.Size(272, 30)
        Me.shikyuwaku.TabIndex = 24
        Me.shikyuwaku.Text = "支給日：令和　年　月　日"
        Me.shikyuwaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmnamae
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 357)
        Me.Controls.Add(Me.midasi0)
        Me.Controls.Add(Me.midasi1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.suutinyu)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.shikyuwaku)
        Me.Name = "frmnamae"
        Me.Text = "賞与計算・氏名の選択"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblnamae1 As System.Windows.Forms.Label
    Friend WithEvents lblnamae2 As System.Windows.Forms.Label
    Friend WithEvents lblnamae3 As System.Windows.Forms.Label
    Friend WithEvents lblnamae4 As System.Windows.Forms.Label
    Friend WithEvents lblnamae5 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi1 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi2 As System.Windows.Forms.Label
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi3 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi4 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi5 As System.Windows.Forms.Label
    Friend WithEvents midasi1 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblnamae6 As System.Windows.Forms.Label
    Friend WithEvents lblnamae7 As System.Windows.Forms.Label
    Friend WithEvents lblnamae8 As System.Windows.Forms.Label
    Friend WithEvents lblnamae9 As System.Windows.Forms.Label
    Friend WithEvents lblnamae10 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi6 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi7 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi8 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi9 As System.Windows.Forms.Label
    Friend WithEvents xlblsumi10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents suutinyu As NorraNex.textex
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents shikyuwaku As System.Windows.Forms.Label
End Class
