<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmshokintai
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
        Me.midasi1 = New System.Windows.Forms.Label()
        Me.shikyuwaku = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.namaehyouji = New System.Windows.Forms.Label()
        Me.zendata3 = New NorraNex.textex()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.zendata4 = New NorraNex.textex()
        Me.zendata5 = New NorraNex.textex()
        Me.suutinyu3 = New NorraNex.textex()
        Me.suutinyu4 = New NorraNex.textex()
        Me.suutinyu5 = New NorraNex.textex()
        Me.FlowLayoutPanel1.SuspendLayout
        Me.SuspendLayout
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("MS UI Gothic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(196, 29)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(304, 29)
        Me.midasi0.TabIndex = 24
        Me.midasi0.Text = "☆☆　賞与・勤怠額の入力　☆☆"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'midasi1
        '
        Me.midasi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.midasi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi1.Font = New System.Drawing.Font("ＭＳ 明朝", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.midasi1.ForeColor = System.Drawing.Color.Maroon
        Me.midasi1.Location = New System.Drawing.Point(66, 65)
        Me.midasi1.Name = "midasi1"
        Me.midasi1.Size = New System.Drawing.Size(272, 30)
        Me.midasi1.TabIndex = 26
        Me.midasi1.Text = "夏期賞与"
        Me.midasi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shikyuwaku
        '
        Me.shikyuwaku.BackColor = System.Drawing.Color.White
        Me.shikyuwaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shikyuwaku.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.shikyuwaku.ForeColor = System.Drawing.Color.Black
        Me.shikyuwaku.Location = New System.Drawing.Point(371, 65)
        Me.shikyuwaku.Name = "shikyuwaku"
        Me.shikyuwaku.Size = New System.Drawing.Size(272, 30)
        Me.shikyuwaku.TabIndex = 27
        Me.shikyuwaku.Text = "支給日：令和　年　月　日"
        Me.shikyuwaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 29)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "勤怠控除単価"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label7.Location = New System.Drawing.Point(125, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 29)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "勤怠控除数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Red
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(66, 278)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 27)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "上段は前月分"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label8.Location = New System.Drawing.Point(208, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 29)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "勤怠控除額"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(425, 272)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 38)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "次の画面へ"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'namaehyouji
        '
        Me.namaehyouji.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.namaehyouji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.namaehyouji.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.namaehyouji.ForeColor = System.Drawing.Color.Red
        Me.namaehyouji.Location = New System.Drawing.Point(120, 108)
        Me.namaehyouji.Name = "namaehyouji"
        Me.namaehyouji.Size = New System.Drawing.Size(210, 29)
        Me.namaehyouji.TabIndex = 25
        Me.namaehyouji.Text = "氏名"
        Me.namaehyouji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'zendata3
        '
        Me.zendata3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.zendata3.Canma = true
        Me.zendata3.hyozero = false
        Me.zendata3.Location = New System.Drawing.Point(0, 29)
        Me.zendata3.Margin = New System.Windows.Forms.Padding(0)
        Me.zendata3.Name = "zendata3"
        Me.zendata3.shoketa = 0
        Me.zendata3.Shosu = false
        Me.zendata3.Size = New System.Drawing.Size(125, 19)
        Me.zendata3.TabEnter = true
        Me.zendata3.TabIndex = 32
        Me.zendata3.TabStop = false
        Me.zendata3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata3.Value = "0"
        Me.zendata3.zeroketa = 4
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata3)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata4)
        Me.FlowLayoutPanel1.Controls.Add(Me.zendata5)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu3)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu4)
        Me.FlowLayoutPanel1.Controls.Add(Me.suutinyu5)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(171, 159)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(373, 79)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'zendata4
        '
        Me.zendata4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.zendata4.Canma = true
        Me.zendata4.hyozero = false
        Me.zendata4.Location = New System.Drawing.Point(125, 29)
        Me.zendata4.Margin = New System.Windows.Forms.Padding(0)
        Me.zendata4.Name = "zendata4"
        Me.zendata4.shoketa = 0
        Me.zendata4.Shosu = false
        Me.zendata4.Size = New System.Drawing.Size(83, 19)
        Me.zendata4.TabEnter = true
        Me.zendata4.TabIndex = 34
        Me.zendata4.TabStop = false
        Me.zendata4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata4.Value = "0"
        Me.zendata4.zeroketa = 4
        '
        'zendata5
        '
        Me.zendata5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.zendata5.Canma = true
        Me.zendata5.hyozero = false
        Me.zendata5.Location = New System.Drawing.Point(208, 29)
        Me.zendata5.Margin = New System.Windows.Forms.Padding(0)
        Me.zendata5.Name = "zendata5"
        Me.zendata5.shoketa = 0
        Me.zendata5.Shosu = false
        Me.zendata5.Size = New System.Drawing.Size(142, 19)
        Me.zendata5.TabEnter = true
        Me.zendata5.TabIndex = 35
        Me.zendata5.TabStop = false
        Me.zendata5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendata5.Value = "0"
        Me.zendata5.zeroketa = 4
        '
        'suutinyu3
        '
        Me.suutinyu3.Canma = true
        Me.suutinyu3.hyozero = false
        Me.suutinyu3.Location = New System.Drawing.Point(0, 48)
        Me.suutinyu3.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu3.Name = "suutinyu3"
        Me.suutinyu3.shoketa = 0
        Me.suutinyu3.Shosu = false
        Me.suutinyu3.Size = New System.Drawing.Size(125, 19)
        Me.suutinyu3.TabEnter = true
        Me.suutinyu3.TabIndex = 0
        Me.suutinyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu3.Value = "0"
        Me.suutinyu3.zeroketa = 4
        '
        'suutinyu4
        '
        Me.suutinyu4.Canma = true
        Me.suutinyu4.hyozero = false
        Me.suutinyu4.Location = New System.Drawing.Point(125, 48)
        Me.suutinyu4.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu4.Name = "suutinyu4"
        Me.suutinyu4.shoketa = 0
        Me.suutinyu4.Shosu = false
        Me.suutinyu4.Size = New System.Drawing.Size(83, 19)
        Me.suutinyu4.TabEnter = true
        Me.suutinyu4.TabIndex = 1
        Me.suutinyu4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu4.Value = "0"
        Me.suutinyu4.zeroketa = 4
        '
        'suutinyu5
        '
        Me.suutinyu5.Canma = true
        Me.suutinyu5.hyozero = false
        Me.suutinyu5.Location = New System.Drawing.Point(208, 48)
        Me.suutinyu5.Margin = New System.Windows.Forms.Padding(0)
        Me.suutinyu5.Name = "suutinyu5"
        Me.suutinyu5.shoketa = 0
        Me.suutinyu5.Shosu = false
        Me.suutinyu5.Size = New System.Drawing.Size(142, 19)
        Me.suutinyu5.TabEnter = true
        Me.suutinyu5.TabIndex = 2
        Me.suutinyu5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu5.Value = "0"
        Me.suutinyu5.zeroketa = 4
        '
        'frmshokintai
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 359)
        Me.Controls.Add(Me.midasi0)
        Me.Controls.Add(Me.midasi1)
        Me.Controls.Add(Me.shikyuwaku)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.namaehyouji)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmshokintai"
        Me.Text = "勤怠額の入力"
        Me.FlowLayoutPanel1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents midasi1 As System.Windows.Forms.Label
    Friend WithEvents shikyuwaku As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents namaehyouji As System.Windows.Forms.Label
    Friend WithEvents zendata3 As NorraNex.textex
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents zendata4 As NorraNex.textex
    Friend WithEvents zendata5 As NorraNex.textex
    Friend WithEvents suutinyu3 As NorraNex.textex
    Friend WithEvents suutinyu4 As NorraNex.textex
    Friend WithEvents suutinyu5 As NorraNex.textex
End Class
