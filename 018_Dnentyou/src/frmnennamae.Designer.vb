<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnennamae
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblnamae1 = New System.Windows.Forms.Label()
        Me.lblnamae2 = New System.Windows.Forms.Label()
        Me.lblnamae3 = New System.Windows.Forms.Label()
        Me.lblnamae4 = New System.Windows.Forms.Label()
        Me.lblnamae5 = New System.Windows.Forms.Label()
        Me.lblnamae6 = New System.Windows.Forms.Label()
        Me.lblnamae7 = New System.Windows.Forms.Label()
        Me.lblnamae8 = New System.Windows.Forms.Label()
        Me.lblnamae9 = New System.Windows.Forms.Label()
        Me.lblnamae10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.suutinyu = New NorraNex.textex()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("ＭＳ 明朝", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(74, 30)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(492, 40)
        Me.midasi0.TabIndex = 0
        Me.midasi0.Text = "年末調整・氏名の選択"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae1)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae2)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae3)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae4)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae5)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae6)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae7)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae8)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae9)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae10)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(74, 85)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(492, 201)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'lblnamae1
        '
        Me.lblnamae1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae1.Location = New System.Drawing.Point(3, 0)
        Me.lblnamae1.Name = "lblnamae1"
        Me.lblnamae1.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae1.TabIndex = 0
        Me.lblnamae1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae2
        '
        Me.lblnamae2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae2.Location = New System.Drawing.Point(3, 39)
        Me.lblnamae2.Name = "lblnamae2"
        Me.lblnamae2.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae2.TabIndex = 1
        Me.lblnamae2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae3
        '
        Me.lblnamae3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae3.Location = New System.Drawing.Point(3, 78)
        Me.lblnamae3.Name = "lblnamae3"
        Me.lblnamae3.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae3.TabIndex = 2
        Me.lblnamae3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae4
        '
        Me.lblnamae4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae4.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae4.Location = New System.Drawing.Point(3, 117)
        Me.lblnamae4.Name = "lblnamae4"
        Me.lblnamae4.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae4.TabIndex = 3
        Me.lblnamae4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae5
        '
        Me.lblnamae5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae5.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae5.Location = New System.Drawing.Point(3, 156)
        Me.lblnamae5.Name = "lblnamae5"
        Me.lblnamae5.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae5.TabIndex = 4
        Me.lblnamae5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae6
        '
        Me.lblnamae6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae6.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae6.Location = New System.Drawing.Point(248, 0)
        Me.lblnamae6.Name = "lblnamae6"
        Me.lblnamae6.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae6.TabIndex = 5
        Me.lblnamae6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae7
        '
        Me.lblnamae7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae7.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae7.Location = New System.Drawing.Point(248, 39)
        Me.lblnamae7.Name = "lblnamae7"
        Me.lblnamae7.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae7.TabIndex = 6
        Me.lblnamae7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae8
        '
        Me.lblnamae8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae8.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae8.Location = New System.Drawing.Point(248, 78)
        Me.lblnamae8.Name = "lblnamae8"
        Me.lblnamae8.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae8.TabIndex = 7
        Me.lblnamae8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae9
        '
        Me.lblnamae9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae9.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae9.Location = New System.Drawing.Point(248, 117)
        Me.lblnamae9.Name = "lblnamae9"
        Me.lblnamae9.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae9.TabIndex = 8
        Me.lblnamae9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae10
        '
        Me.lblnamae10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnamae10.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae10.Location = New System.Drawing.Point(248, 156)
        Me.lblnamae10.Name = "lblnamae10"
        Me.lblnamae10.Size = New System.Drawing.Size(239, 39)
        Me.lblnamae10.TabIndex = 9
        Me.lblnamae10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "前画面← 次画面→"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(252, 292)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 22)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "選択"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suutinyu
        '
        Me.suutinyu.Canma = False
        Me.suutinyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu.hyozero = False
        Me.suutinyu.Location = New System.Drawing.Point(338, 293)
        Me.suutinyu.Name = "suutinyu"
        Me.suutinyu.shoketa = 0
        Me.suutinyu.Shosu = False
        Me.suutinyu.Size = New System.Drawing.Size(79, 19)
        Me.suutinyu.TabEnter = True
        Me.suutinyu.TabIndex = 4
        Me.suutinyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu.Value = "0"
        Me.suutinyu.zeroketa = 4
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(433, 292)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 21)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "終了"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frmnennamae
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 357)
        Me.Controls.Add(Me.midasi0)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.suutinyu)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmnennamae"
        Me.Text = "年末調整・氏名の選択"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblnamae1 As System.Windows.Forms.Label
    Friend WithEvents lblnamae2 As System.Windows.Forms.Label
    Friend WithEvents lblnamae3 As System.Windows.Forms.Label
    Friend WithEvents lblnamae4 As System.Windows.Forms.Label
    Friend WithEvents lblnamae5 As System.Windows.Forms.Label
    Friend WithEvents lblnamae6 As System.Windows.Forms.Label
    Friend WithEvents lblnamae7 As System.Windows.Forms.Label
    Friend WithEvents lblnamae8 As System.Windows.Forms.Label
    Friend WithEvents lblnamae9 As System.Windows.Forms.Label
    Friend WithEvents lblnamae10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents suutinyu As NorraNex.textex
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
