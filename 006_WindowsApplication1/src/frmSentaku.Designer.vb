<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSentaku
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
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblnamae10 = New System.Windows.Forms.Label()
        Me.lblnamae9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblnamae8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblnamae7 = New System.Windows.Forms.Label()
        Me.lblnamae6 = New System.Windows.Forms.Label()
        Me.lblnamae5 = New System.Windows.Forms.Label()
        Me.lblnamae4 = New System.Windows.Forms.Label()
        Me.lblnamae3 = New System.Windows.Forms.Label()
        Me.lblnamae2 = New System.Windows.Forms.Label()
        Me.lblnamae1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.suutinyu = New NorraNex.textex()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ｌlblhyou = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(91, 169)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(205, 20)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "前画面＝←　次画面＝→"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblnamae10
        '
        Me.lblnamae10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae10.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae10.Location = New System.Drawing.Point(238, 126)
        Me.lblnamae10.Name = "lblnamae10"
        Me.lblnamae10.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae10.TabIndex = 38
        Me.lblnamae10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae9
        '
        Me.lblnamae9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae9.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae9.Location = New System.Drawing.Point(238, 100)
        Me.lblnamae9.Name = "lblnamae9"
        Me.lblnamae9.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae9.TabIndex = 37
        Me.lblnamae9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(406, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 18)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Label2"
        '
        'lblnamae8
        '
        Me.lblnamae8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae8.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae8.Location = New System.Drawing.Point(238, 74)
        Me.lblnamae8.Name = "lblnamae8"
        Me.lblnamae8.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae8.TabIndex = 36
        Me.lblnamae8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(50, 285)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(186, 28)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "新規入力は０を選択してください"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(293, 285)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 28)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "選択＝"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.lblnamae10)
        Me.Panel2.Controls.Add(Me.lblnamae9)
        Me.Panel2.Controls.Add(Me.lblnamae8)
        Me.Panel2.Controls.Add(Me.lblnamae7)
        Me.Panel2.Controls.Add(Me.lblnamae6)
        Me.Panel2.Controls.Add(Me.lblnamae5)
        Me.Panel2.Controls.Add(Me.lblnamae4)
        Me.Panel2.Controls.Add(Me.lblnamae3)
        Me.Panel2.Controls.Add(Me.lblnamae2)
        Me.Panel2.Controls.Add(Me.lblnamae1)
        Me.Panel2.Location = New System.Drawing.Point(52, 65)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(453, 200)
        Me.Panel2.TabIndex = 19
        '
        'lblnamae7
        '
        Me.lblnamae7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae7.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae7.Location = New System.Drawing.Point(238, 48)
        Me.lblnamae7.Name = "lblnamae7"
        Me.lblnamae7.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae7.TabIndex = 35
        Me.lblnamae7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae6
        '
        Me.lblnamae6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae6.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae6.Location = New System.Drawing.Point(238, 22)
        Me.lblnamae6.Name = "lblnamae6"
        Me.lblnamae6.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae6.TabIndex = 34
        Me.lblnamae6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae5
        '
        Me.lblnamae5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae5.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae5.Location = New System.Drawing.Point(37, 126)
        Me.lblnamae5.Name = "lblnamae5"
        Me.lblnamae5.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae5.TabIndex = 33
        Me.lblnamae5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae4
        '
        Me.lblnamae4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae4.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae4.Location = New System.Drawing.Point(37, 100)
        Me.lblnamae4.Name = "lblnamae4"
        Me.lblnamae4.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae4.TabIndex = 32
        Me.lblnamae4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae3
        '
        Me.lblnamae3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae3.Location = New System.Drawing.Point(37, 74)
        Me.lblnamae3.Name = "lblnamae3"
        Me.lblnamae3.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae3.TabIndex = 31
        Me.lblnamae3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae2
        '
        Me.lblnamae2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae2.Location = New System.Drawing.Point(37, 48)
        Me.lblnamae2.Name = "lblnamae2"
        Me.lblnamae2.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae2.TabIndex = 30
        Me.lblnamae2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae1
        '
        Me.lblnamae1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnamae1.Location = New System.Drawing.Point(37, 22)
        Me.lblnamae1.Name = "lblnamae1"
        Me.lblnamae1.Size = New System.Drawing.Size(180, 26)
        Me.lblnamae1.TabIndex = 29
        Me.lblnamae1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(491, 379)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 27)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "終了"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 23)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'suutinyu
        '
        Me.suutinyu.Canma = True
        Me.suutinyu.hyozero = False
        Me.suutinyu.Location = New System.Drawing.Point(367, 293)
        Me.suutinyu.Name = "suutinyu"
        Me.suutinyu.shoketa = 0
        Me.suutinyu.Shosu = False
        Me.suutinyu.Size = New System.Drawing.Size(61, 19)
        Me.suutinyu.TabEnter = False
        Me.suutinyu.TabIndex = 0
        Me.suutinyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu.Value = "0"
        Me.suutinyu.zeroketa = 4
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.suutinyu)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.ｌlblhyou)
        Me.Panel1.Location = New System.Drawing.Point(68, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(547, 328)
        Me.Panel1.TabIndex = 13
        '
        'ｌlblhyou
        '
        Me.ｌlblhyou.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ｌlblhyou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ｌlblhyou.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ｌlblhyou.Location = New System.Drawing.Point(149, 16)
        Me.ｌlblhyou.Name = "ｌlblhyou"
        Me.ｌlblhyou.Size = New System.Drawing.Size(235, 37)
        Me.ｌlblhyou.TabIndex = 4
        Me.ｌlblhyou.Text = "氏名の選択"
        Me.ｌlblhyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSentaku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 416)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmSentaku"
        Me.Text = "マイナンバー氏名の選択"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblnamae10 As System.Windows.Forms.Label
    Friend WithEvents lblnamae9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblnamae8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblnamae7 As System.Windows.Forms.Label
    Friend WithEvents lblnamae6 As System.Windows.Forms.Label
    Friend WithEvents lblnamae5 As System.Windows.Forms.Label
    Friend WithEvents lblnamae4 As System.Windows.Forms.Label
    Friend WithEvents lblnamae3 As System.Windows.Forms.Label
    Friend WithEvents lblnamae2 As System.Windows.Forms.Label
    Friend WithEvents lblnamae1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents suutinyu As NorraNex.textex
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ｌlblhyou As System.Windows.Forms.Label
End Class
