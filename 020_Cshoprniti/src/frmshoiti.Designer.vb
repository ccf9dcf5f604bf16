<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmshoiti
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblnamae14 = New System.Windows.Forms.Label()
        Me.lblnamae13 = New System.Windows.Forms.Label()
        Me.lblnamae12 = New System.Windows.Forms.Label()
        Me.lblnamae11 = New System.Windows.Forms.Label()
        Me.lblnamae10 = New System.Windows.Forms.Label()
        Me.lblnamae9 = New System.Windows.Forms.Label()
        Me.lblnamae8 = New System.Windows.Forms.Label()
        Me.lblnamae7 = New System.Windows.Forms.Label()
        Me.lblnamae6 = New System.Windows.Forms.Label()
        Me.lblnamae5 = New System.Windows.Forms.Label()
        Me.lblnamae4 = New System.Windows.Forms.Label()
        Me.lblnamae3 = New System.Windows.Forms.Label()
        Me.lblnamae2 = New System.Windows.Forms.Label()
        Me.lblnamae1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.suutinyu2 = New NorraNex.textex()
        Me.suutinyu1 = New NorraNex.textex()
        Me.meisentaku = New NorraNex.textex()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.shomei = New System.Windows.Forms.Label()
        Me.CsmDocument1 = New NorraNex.CsmDocument()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.meisyou4 = New System.Windows.Forms.Label()
        Me.meisyou3 = New System.Windows.Forms.Label()
        Me.meisyou2 = New System.Windows.Forms.Label()
        Me.meisyou1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(89, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 27)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "ページ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(22, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 22)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "令和　年分"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(312, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(205, 20)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "前画面＝Pageup　次画面＝PageDown"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblnamae14)
        Me.Panel2.Controls.Add(Me.lblnamae13)
        Me.Panel2.Controls.Add(Me.lblnamae12)
        Me.Panel2.Controls.Add(Me.lblnamae11)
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
        Me.Panel2.Location = New System.Drawing.Point(43, 54)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(413, 204)
        Me.Panel2.TabIndex = 19
        '
        'lblnamae14
        '
        Me.lblnamae14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae14.Location = New System.Drawing.Point(238, 166)
        Me.lblnamae14.Name = "lblnamae14"
        Me.lblnamae14.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae14.TabIndex = 42
        Me.lblnamae14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae13
        '
        Me.lblnamae13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae13.Location = New System.Drawing.Point(238, 140)
        Me.lblnamae13.Name = "lblnamae13"
        Me.lblnamae13.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae13.TabIndex = 41
        Me.lblnamae13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae12
        '
        Me.lblnamae12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae12.Location = New System.Drawing.Point(238, 114)
        Me.lblnamae12.Name = "lblnamae12"
        Me.lblnamae12.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae12.TabIndex = 40
        Me.lblnamae12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae11
        '
        Me.lblnamae11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae11.Location = New System.Drawing.Point(238, 88)
        Me.lblnamae11.Name = "lblnamae11"
        Me.lblnamae11.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae11.TabIndex = 39
        Me.lblnamae11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae10
        '
        Me.lblnamae10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae10.Location = New System.Drawing.Point(238, 62)
        Me.lblnamae10.Name = "lblnamae10"
        Me.lblnamae10.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae10.TabIndex = 38
        Me.lblnamae10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae9
        '
        Me.lblnamae9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae9.Location = New System.Drawing.Point(238, 36)
        Me.lblnamae9.Name = "lblnamae9"
        Me.lblnamae9.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae9.TabIndex = 37
        Me.lblnamae9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae8
        '
        Me.lblnamae8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae8.Location = New System.Drawing.Point(238, 10)
        Me.lblnamae8.Name = "lblnamae8"
        Me.lblnamae8.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae8.TabIndex = 36
        Me.lblnamae8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae7
        '
        Me.lblnamae7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae7.Location = New System.Drawing.Point(37, 166)
        Me.lblnamae7.Name = "lblnamae7"
        Me.lblnamae7.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae7.TabIndex = 35
        Me.lblnamae7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae6
        '
        Me.lblnamae6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae6.Location = New System.Drawing.Point(37, 140)
        Me.lblnamae6.Name = "lblnamae6"
        Me.lblnamae6.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae6.TabIndex = 34
        Me.lblnamae6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae5
        '
        Me.lblnamae5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae5.Location = New System.Drawing.Point(37, 114)
        Me.lblnamae5.Name = "lblnamae5"
        Me.lblnamae5.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae5.TabIndex = 33
        Me.lblnamae5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae4
        '
        Me.lblnamae4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae4.Location = New System.Drawing.Point(37, 88)
        Me.lblnamae4.Name = "lblnamae4"
        Me.lblnamae4.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae4.TabIndex = 32
        Me.lblnamae4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae3
        '
        Me.lblnamae3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae3.Location = New System.Drawing.Point(37, 62)
        Me.lblnamae3.Name = "lblnamae3"
        Me.lblnamae3.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae3.TabIndex = 31
        Me.lblnamae3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae2
        '
        Me.lblnamae2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae2.Location = New System.Drawing.Point(37, 36)
        Me.lblnamae2.Name = "lblnamae2"
        Me.lblnamae2.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae2.TabIndex = 30
        Me.lblnamae2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblnamae1
        '
        Me.lblnamae1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae1.Location = New System.Drawing.Point(37, 10)
        Me.lblnamae1.Name = "lblnamae1"
        Me.lblnamae1.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae1.TabIndex = 29
        Me.lblnamae1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(300, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 27)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "ページ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(48, 187)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(547, 268)
        Me.Panel1.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(206, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 27)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "ページから"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.suutinyu2)
        Me.Panel3.Controls.Add(Me.suutinyu1)
        Me.Panel3.Controls.Add(Me.meisentaku)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.shomei)
        Me.Panel3.Location = New System.Drawing.Point(48, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(393, 169)
        Me.Panel3.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(22, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 22)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "印刷ページの選択"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suutinyu2
        '
        Me.suutinyu2.Canma = True
        Me.suutinyu2.hyozero = False
        Me.suutinyu2.Location = New System.Drawing.Point(282, 85)
        Me.suutinyu2.Name = "suutinyu2"
        Me.suutinyu2.shoketa = 0
        Me.suutinyu2.Shosu = False
        Me.suutinyu2.Size = New System.Drawing.Size(30, 19)
        Me.suutinyu2.TabEnter = True
        Me.suutinyu2.TabIndex = 2
        Me.suutinyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu2.Value = "0"
        Me.suutinyu2.zeroketa = 4
        '
        'suutinyu1
        '
        Me.suutinyu1.Canma = True
        Me.suutinyu1.hyozero = False
        Me.suutinyu1.Location = New System.Drawing.Point(170, 85)
        Me.suutinyu1.Name = "suutinyu1"
        Me.suutinyu1.shoketa = 0
        Me.suutinyu1.Shosu = False
        Me.suutinyu1.Size = New System.Drawing.Size(30, 19)
        Me.suutinyu1.TabEnter = True
        Me.suutinyu1.TabIndex = 1
        Me.suutinyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu1.Value = "0"
        Me.suutinyu1.zeroketa = 4
        '
        'meisentaku
        '
        Me.meisentaku.Canma = True
        Me.meisentaku.hyozero = False
        Me.meisentaku.Location = New System.Drawing.Point(170, 51)
        Me.meisentaku.Name = "meisentaku"
        Me.meisentaku.shoketa = 0
        Me.meisentaku.Shosu = False
        Me.meisentaku.Size = New System.Drawing.Size(30, 19)
        Me.meisentaku.TabEnter = True
        Me.meisentaku.TabIndex = 0
        Me.meisentaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.meisentaku.Value = "0"
        Me.meisentaku.zeroketa = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(23, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 22)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "賞与名称の選択"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(259, 129)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 25)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "終了"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(152, 129)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 25)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(142, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 27)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "賞与一覧表の印刷"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(23, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 27)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "よろしいですか？"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(304, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 27)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "ページまで"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shomei
        '
        Me.shomei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shomei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.shomei.Location = New System.Drawing.Point(209, 49)
        Me.shomei.Name = "shomei"
        Me.shomei.Size = New System.Drawing.Size(171, 21)
        Me.shomei.TabIndex = 1
        Me.shomei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsmDocument1
        '
        Me.CsmDocument1.DocumentName = "印刷"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.meisyou4)
        Me.Panel5.Controls.Add(Me.meisyou3)
        Me.Panel5.Controls.Add(Me.meisyou2)
        Me.Panel5.Controls.Add(Me.meisyou1)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Location = New System.Drawing.Point(448, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(183, 169)
        Me.Panel5.TabIndex = 15
        '
        'meisyou4
        '
        Me.meisyou4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.meisyou4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.meisyou4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.meisyou4.Location = New System.Drawing.Point(17, 127)
        Me.meisyou4.Name = "meisyou4"
        Me.meisyou4.Size = New System.Drawing.Size(155, 27)
        Me.meisyou4.TabIndex = 11
        Me.meisyou4.Text = "４．特別賞与"
        Me.meisyou4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'meisyou3
        '
        Me.meisyou3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.meisyou3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.meisyou3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.meisyou3.Location = New System.Drawing.Point(17, 100)
        Me.meisyou3.Name = "meisyou3"
        Me.meisyou3.Size = New System.Drawing.Size(155, 27)
        Me.meisyou3.TabIndex = 10
        Me.meisyou3.Text = "３．決算賞与"
        Me.meisyou3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'meisyou2
        '
        Me.meisyou2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.meisyou2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.meisyou2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.meisyou2.Location = New System.Drawing.Point(17, 73)
        Me.meisyou2.Name = "meisyou2"
        Me.meisyou2.Size = New System.Drawing.Size(155, 27)
        Me.meisyou2.TabIndex = 9
        Me.meisyou2.Text = "２．冬期賞与"
        Me.meisyou2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'meisyou1
        '
        Me.meisyou1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.meisyou1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.meisyou1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.meisyou1.Location = New System.Drawing.Point(17, 48)
        Me.meisyou1.Name = "meisyou1"
        Me.meisyou1.Size = New System.Drawing.Size(155, 27)
        Me.meisyou1.TabIndex = 8
        Me.meisyou1.Text = "１．夏期賞与"
        Me.meisyou1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(33, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(121, 27)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "賞与名称"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmshoiti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 455)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmshoiti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "賞与一覧表の印刷"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblnamae14 As System.Windows.Forms.Label
    Friend WithEvents lblnamae13 As System.Windows.Forms.Label
    Friend WithEvents lblnamae12 As System.Windows.Forms.Label
    Friend WithEvents lblnamae11 As System.Windows.Forms.Label
    Friend WithEvents lblnamae10 As System.Windows.Forms.Label
    Friend WithEvents lblnamae9 As System.Windows.Forms.Label
    Friend WithEvents lblnamae8 As System.Windows.Forms.Label
    Friend WithEvents lblnamae7 As System.Windows.Forms.Label
    Friend WithEvents lblnamae6 As System.Windows.Forms.Label
    Friend WithEvents lblnamae5 As System.Windows.Forms.Label
    Friend WithEvents lblnamae4 As System.Windows.Forms.Label
    Friend WithEvents lblnamae3 As System.Windows.Forms.Label
    Friend WithEvents lblnamae2 As System.Windows.Forms.Label
    Friend WithEvents lblnamae1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents shomei As System.Windows.Forms.Label
    Friend WithEvents CsmDocument1 As NorraNex.CsmDocument
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents suutinyu2 As NorraNex.textex
    Friend WithEvents suutinyu1 As NorraNex.textex
    Friend WithEvents meisentaku As NorraNex.textex
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents meisyou4 As System.Windows.Forms.Label
    Friend WithEvents meisyou3 As System.Windows.Forms.Label
    Friend WithEvents meisyou2 As System.Windows.Forms.Label
    Friend WithEvents meisyou1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
