<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmshokihon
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
        Me.midasi1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.namaehyouji = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.zendata0 = New NorraNex.textex()
        Me.zendata1 = New NorraNex.textex()
        Me.zendata2 = New NorraNex.textex()
        Me.suutinyu0 = New NorraNex.textex()
        Me.suutinyu1 = New NorraNex.textex()
        Me.suutinyu2 = New NorraNex.textex()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.shikyuwaku = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.zenkihon = New NorraNex.textex()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'midasi1
        '
        Me.midasi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.midasi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi1.ForeColor = System.Drawing.Color.Maroon
        Me.midasi1.Location = New System.Drawing.Point(39, 55)
        Me.midasi1.Name = "midasi1"
        Me.midasi1.Size = New System.Drawing.Size(272, 30)
        Me.midasi1.TabIndex = 16
        Me.midasi1.Text = "夏期賞与"
        Me.midasi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(437, 308)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 38)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "次の画面へ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 29)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "基本金額"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(157, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 29)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "倍率"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(268, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(254, 29)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "賞与基本額"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'namaehyouji
        '
        Me.namaehyouji.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.namaehyouji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.namaehyouji.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.namaehyouji.ForeColor = System.Drawing.Color.Red
        Me.namaehyouji.Location = New System.Drawing.Point(93, 98)
        Me.namaehyouji.Name = "namaehyouji"
        Me.namaehyouji.Size = New System.Drawing.Size(210, 29)
        Me.namaehyouji.TabIndex = 15
        Me.namaehyouji.Text = "氏名"
        Me.namaehyouji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata0)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata1)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata2)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu0)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu1)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu2)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(82, 130)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(534, 79)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'zendata0
        '
        Me.zendata0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata0.Canma = True
        Me.zendata0.hyozero = False
        Me.zendata0.Location = New System.Drawing.Point(0, 29)
        Me.zendata0.Margin = New System.Windows.Forms.Padding(0)
        Me.zendata0.Name = "zendata0"
        Me.zendata0.shoketa = 0
        Me.zendata0.Shosu = False
        Me.zendata0.Size = New System.Drawing.Size(157, 19)
        Me.zendata0.TabEnter = True
        Me.zendata0.TabIndex = 27
        Me.zendata0.TabStop = False
        Me.zendata0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata0.Value = "0"
        Me.zendata0.zeroketa = 4
        '
        'zendata1
        '
        Me.zendata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata1.Canma = False
        Me.zendata1.hyozero = True
        Me.zendata1.Location = New System.Drawing.Point(157, 29)
        Me.zendata1.Margin = New System.Windows.Forms.Padding(0)
        Me.zendata1.Name = "zendata1"
        Me.zendata1.shoketa = 2
        Me.zendata1.Shosu = True
        Me.zendata1.Size = New System.Drawing.Size(111, 19)
        Me.zendata1.TabEnter = True
        Me.zendata1.TabIndex = 28
        Me.zendata1.TabStop = False
        Me.zendata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata1.Value = " 0"
        Me.zendata1.zeroketa = 2
        '
        'zendata2
        '
        Me.zendata2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zendata2.Canma = True
        Me.zendata2.hyozero = False
        Me.zendata2.Location = New System.Drawing.Point(268, 29)
        Me.zendata2.Margin = New System.Windows.Forms.Padding(0)
        Me.zendata2.Name = "zendata2"
        Me.zendata2.shoketa = 0
        Me.zendata2.Shosu = False
        Me.zendata2.Size = New System.Drawing.Size(254, 19)
        Me.zendata2.TabEnter = True
        Me.zendata2.TabIndex = 29
        Me.zendata2.TabStop = False
        Me.zendata2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata2.Value = "0"
        Me.zendata2.zeroketa = 4
        '
        'suutinyu0
        '
        Me.suutinyu0.Canma = True
        Me.suutinyu0.hyozero = False
        Me.suutinyu0.Location = New System.Drawing.Point(0, 48)
        Me.suutinyu0.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu0.Name = "suutinyu0"
        Me.suutinyu0.shoketa = 0
        Me.suutinyu0.Shosu = False
        Me.suutinyu0.Size = New System.Drawing.Size(157, 19)
        Me.suutinyu0.TabEnter = True
        Me.suutinyu0.TabIndex = 0
        Me.suutinyu0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu0.Value = "0"
        Me.suutinyu0.zeroketa = 4
        '
        'suutinyu1
        '
        Me.suutinyu1.Canma = False
        Me.suutinyu1.hyozero = True
        Me.suutinyu1.Location = New System.Drawing.Point(157, 48)
        Me.suutinyu1.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu1.Name = "suutinyu1"
        Me.suutinyu1.shoketa = 2
        Me.suutinyu1.Shosu = True
        Me.suutinyu1.Size = New System.Drawing.Size(111, 19)
        Me.suutinyu1.TabEnter = True
        Me.suutinyu1.TabIndex = 1
        Me.suutinyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu1.Value = " 0"
        Me.suutinyu1.zeroketa = 2
        '
        'suutinyu2
        '
        Me.suutinyu2.Canma = True
        Me.suutinyu2.hyozero = False
        Me.suutinyu2.Location = New System.Drawing.Point(268, 48)
        Me.suutinyu2.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu2.Name = "suutinyu2"
        Me.suutinyu2.shoketa = 0
        Me.suutinyu2.Shosu = False
        Me.suutinyu2.Size = New System.Drawing.Size(254, 19)
        Me.suutinyu2.TabEnter = True
        Me.suutinyu2.TabIndex = 2
        Me.suutinyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu2.Value = "0"
        Me.suutinyu2.zeroketa = 4
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Red
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(39, 258)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 27)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "上段は前月分"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(169, 19)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(304, 29)
        Me.midasi0.TabIndex = 13
        Me.midasi0.Text = "☆☆　賞与・基本額の入力　☆☆"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shikyuwaku
        '
        Me.shikyuwaku.BackColor = System.Drawing.Color.White
        Me.shikyuwaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shikyuwaku.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.shikyuwaku.ForeColor = System.Drawing.Color.Black
        Me.shikyuwaku.Location = New System.Drawing.Point(344, 55)
        Me.shikyuwaku.Name = "shikyuwaku"
        Me.shikyuwaku.Size = New System.Drawing.Size(272, 30)
        Me.shikyuwaku.TabIndex = 18
        Me.shikyuwaku.Text = "支給日：令和　年　月　日"
        Me.shikyuwaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel2.Controls.Add(Me.zenkihon)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(251, 231)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(322, 27)
        Me.FlowLayoutPanel2.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 29)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "前月分給料基本額"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'zenkihon
        '
        Me.zenkihon.Canma = True
        Me.zenkihon.hyozero = False
        Me.zenkihon.Location = New System.Drawing.Point(166, 3)
        Me.zenkihon.Name = "zenkihon"
        Me.zenkihon.shoketa = 0
        Me.zenkihon.Shosu = False
        Me.zenkihon.Size = New System.Drawing.Size(143, 19)
        Me.zenkihon.TabEnter = True
        Me.zenkihon.TabIndex = 28
        Me.zenkihon.TabStop = False
        Me.zenkihon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zenkihon.Value = "0"
        Me.zenkihon.zeroketa = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(55, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Label5"
        Me.Label5.Visible = False
        '
        'frmshokihon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 364)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.midasi1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.namaehyouji)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.midasi0)
        Me.Controls.Add(Me.shikyuwaku)
        Me.Name = "frmshokihon"
        Me.Text = "賞与基本額・勤怠額の入力"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents midasi1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents namaehyouji As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents shikyuwaku As System.Windows.Forms.Label
    Friend WithEvents zendata0 As NorraNex.textex
    Friend WithEvents zendata1 As NorraNex.textex
    Friend WithEvents zendata2 As NorraNex.textex
    Friend WithEvents suutinyu0 As NorraNex.textex
    Friend WithEvents suutinyu1 As NorraNex.textex
    Friend WithEvents suutinyu2 As NorraNex.textex
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents zenkihon As NorraNex.textex
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
