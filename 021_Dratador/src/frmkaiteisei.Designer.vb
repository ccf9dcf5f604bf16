<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmkaiteisei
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
        Me.Textex1 = New NorraNex.textex()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Textex6 = New NorraNex.textex()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Textex7 = New NorraNex.textex()
        Me.Textmoji5 = New NorraNex.textmoji()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Textex9 = New NorraNex.textex()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Textex8 = New NorraNex.textex()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Textmoji4 = New NorraNex.textmoji()
        Me.Textmoji3 = New NorraNex.textmoji()
        Me.Textmoji1 = New NorraNex.textmoji()
        Me.Textex5 = New NorraNex.textex()
        Me.Textex4 = New NorraNex.textex()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Textex3 = New NorraNex.textex()
        Me.Textex2 = New NorraNex.textex()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Textex10 = New NorraNex.textex()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Textmoji2 = New NorraNex.textmoji()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Textex1
        '
        Me.Textex1.Canma = True
        Me.Textex1.hyozero = False
        Me.Textex1.Location = New System.Drawing.Point(294, 9)
        Me.Textex1.Name = "Textex1"
        Me.Textex1.shoketa = 0
        Me.Textex1.Shosu = False
        Me.Textex1.Size = New System.Drawing.Size(40, 21)
        Me.Textex1.TabEnter = True
        Me.Textex1.TabIndex = 0
        Me.Textex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex1.Value = "0"
        Me.Textex1.zeroketa = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(245, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 36)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "会社データの訂正"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Red
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(6, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(146, 25)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "項目"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(357, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 21)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "マイナンバー"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex6
        '
        Me.Textex6.Canma = False
        Me.Textex6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Textex6.hyozero = False
        Me.Textex6.Location = New System.Drawing.Point(455, 11)
        Me.Textex6.MaxLength = 13
        Me.Textex6.Name = "Textex6"
        Me.Textex6.shoketa = 0
        Me.Textex6.Shosu = False
        Me.Textex6.Size = New System.Drawing.Size(112, 19)
        Me.Textex6.TabEnter = True
        Me.Textex6.TabIndex = 1
        Me.Textex6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex6.Value = "0"
        Me.Textex6.zeroketa = 13
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(6, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(146, 25)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "コメント１"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textex7
        '
        Me.Textex7.Canma = False
        Me.Textex7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Textex7.hyozero = False
        Me.Textex7.Location = New System.Drawing.Point(457, 242)
        Me.Textex7.MaxLength = 4
        Me.Textex7.Name = "Textex7"
        Me.Textex7.shoketa = 0
        Me.Textex7.Shosu = False
        Me.Textex7.Size = New System.Drawing.Size(79, 19)
        Me.Textex7.TabEnter = True
        Me.Textex7.TabIndex = 12
        Me.Textex7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex7.Value = "0"
        Me.Textex7.zeroketa = 6
        '
        'Textmoji5
        '
        Me.Textmoji5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Textmoji5.Location = New System.Drawing.Point(168, 148)
        Me.Textmoji5.Name = "Textmoji5"
        Me.Textmoji5.Size = New System.Drawing.Size(125, 19)
        Me.Textmoji5.TabEnter = True
        Me.Textmoji5.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Location = New System.Drawing.Point(122, 345)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 49)
        Me.Panel1.TabIndex = 34
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(304, 13)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 23)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "終了"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(233, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "いいえ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(158, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(21, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 25)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "登録しますか"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(342, 242)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 25)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "法定調書の署番号"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(14, 120)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(139, 25)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "住所-2"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(6, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(146, 25)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "コメント２"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textex9
        '
        Me.Textex9.Canma = False
        Me.Textex9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Textex9.hyozero = True
        Me.Textex9.Location = New System.Drawing.Point(228, 73)
        Me.Textex9.MaxLength = 5
        Me.Textex9.Name = "Textex9"
        Me.Textex9.shoketa = 0
        Me.Textex9.Shosu = False
        Me.Textex9.Size = New System.Drawing.Size(49, 19)
        Me.Textex9.TabEnter = True
        Me.Textex9.TabIndex = 3
        Me.Textex9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex9.Value = " 0"
        Me.Textex9.zeroketa = 4
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(6, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(146, 25)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "コメント３"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textex8
        '
        Me.Textex8.Canma = False
        Me.Textex8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Textex8.hyozero = False
        Me.Textex8.Location = New System.Drawing.Point(168, 73)
        Me.Textex8.MaxLength = 4
        Me.Textex8.Name = "Textex8"
        Me.Textex8.shoketa = 0
        Me.Textex8.Shosu = False
        Me.Textex8.Size = New System.Drawing.Size(49, 19)
        Me.Textex8.TabEnter = True
        Me.Textex8.TabIndex = 2
        Me.Textex8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex8.Value = "0"
        Me.Textex8.zeroketa = 3
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ 明朝", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(203, 198)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(270, 20)
        Me.Label19.TabIndex = 29
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ 明朝", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(463, 170)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 19)
        Me.Label18.TabIndex = 28
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(14, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "令和年分"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ 明朝", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(203, 170)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(107, 22)
        Me.Label17.TabIndex = 27
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textmoji4
        '
        Me.Textmoji4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji4.Location = New System.Drawing.Point(168, 123)
        Me.Textmoji4.Name = "Textmoji4"
        Me.Textmoji4.Size = New System.Drawing.Size(220, 19)
        Me.Textmoji4.TabEnter = True
        Me.Textmoji4.TabIndex = 5
        '
        'Textmoji3
        '
        Me.Textmoji3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji3.Location = New System.Drawing.Point(168, 101)
        Me.Textmoji3.Name = "Textmoji3"
        Me.Textmoji3.Size = New System.Drawing.Size(220, 19)
        Me.Textmoji3.TabEnter = True
        Me.Textmoji3.TabIndex = 4
        '
        'Textmoji1
        '
        Me.Textmoji1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji1.Location = New System.Drawing.Point(168, 48)
        Me.Textmoji1.Name = "Textmoji1"
        Me.Textmoji1.Size = New System.Drawing.Size(166, 19)
        Me.Textmoji1.TabEnter = True
        Me.Textmoji1.TabIndex = 1
        '
        'Textex5
        '
        Me.Textex5.Canma = False
        Me.Textex5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Textex5.hyozero = True
        Me.Textex5.Location = New System.Drawing.Point(168, 223)
        Me.Textex5.MaxLength = 8
        Me.Textex5.Name = "Textex5"
        Me.Textex5.shoketa = 0
        Me.Textex5.Shosu = False
        Me.Textex5.Size = New System.Drawing.Size(81, 19)
        Me.Textex5.TabEnter = True
        Me.Textex5.TabIndex = 10
        Me.Textex5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex5.Value = " 0"
        Me.Textex5.zeroketa = 0
        '
        'Textex4
        '
        Me.Textex4.Canma = False
        Me.Textex4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Textex4.hyozero = True
        Me.Textex4.Location = New System.Drawing.Point(168, 198)
        Me.Textex4.Name = "Textex4"
        Me.Textex4.shoketa = 0
        Me.Textex4.Shosu = False
        Me.Textex4.Size = New System.Drawing.Size(29, 19)
        Me.Textex4.TabEnter = True
        Me.Textex4.TabIndex = 9
        Me.Textex4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex4.Value = " 0"
        Me.Textex4.zeroketa = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Location = New System.Drawing.Point(17, 261)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(163, 111)
        Me.Panel2.TabIndex = 35
        Me.Panel2.Visible = False
        '
        'Textex3
        '
        Me.Textex3.Canma = True
        Me.Textex3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Textex3.hyozero = False
        Me.Textex3.Location = New System.Drawing.Point(424, 170)
        Me.Textex3.Name = "Textex3"
        Me.Textex3.shoketa = 0
        Me.Textex3.Shosu = False
        Me.Textex3.Size = New System.Drawing.Size(33, 19)
        Me.Textex3.TabEnter = True
        Me.Textex3.TabIndex = 8
        Me.Textex3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex3.Value = "0"
        Me.Textex3.zeroketa = 0
        '
        'Textex2
        '
        Me.Textex2.Canma = True
        Me.Textex2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Textex2.hyozero = False
        Me.Textex2.Location = New System.Drawing.Point(168, 173)
        Me.Textex2.Name = "Textex2"
        Me.Textex2.shoketa = 0
        Me.Textex2.Shosu = False
        Me.Textex2.Size = New System.Drawing.Size(29, 19)
        Me.Textex2.TabEnter = True
        Me.Textex2.TabIndex = 7
        Me.Textex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex2.Value = "0"
        Me.Textex2.zeroketa = 0
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(342, 220)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(107, 25)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "税務署名"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 220)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(139, 25)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "整理番号（法源番号）"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Textex6)
        Me.Panel3.Controls.Add(Me.Textex7)
        Me.Panel3.Controls.Add(Me.Textmoji5)
        Me.Panel3.Controls.Add(Me.Textex1)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Textex9)
        Me.Panel3.Controls.Add(Me.Textex8)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Textmoji4)
        Me.Panel3.Controls.Add(Me.Textmoji3)
        Me.Panel3.Controls.Add(Me.Textmoji1)
        Me.Panel3.Controls.Add(Me.Textex5)
        Me.Panel3.Controls.Add(Me.Textex4)
        Me.Panel3.Controls.Add(Me.Textex3)
        Me.Panel3.Controls.Add(Me.Textex2)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Textmoji2)
        Me.Panel3.Location = New System.Drawing.Point(27, 61)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(586, 278)
        Me.Panel3.TabIndex = 33
        '
        'Textex10
        '
        Me.Textex10.Canma = False
        Me.Textex10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Textex10.hyozero = False
        Me.Textex10.Location = New System.Drawing.Point(500, 16)
        Me.Textex10.Name = "Textex10"
        Me.Textex10.shoketa = 0
        Me.Textex10.Shosu = False
        Me.Textex10.Size = New System.Drawing.Size(49, 19)
        Me.Textex10.TabEnter = True
        Me.Textex10.TabIndex = 0
        Me.Textex10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex10.Value = "0"
        Me.Textex10.Visible = False
        Me.Textex10.zeroketa = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(14, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 25)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "社会保険の適用"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(316, 167)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 25)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "雇用保険料率"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 25)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "雇用保険"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(14, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 25)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "電話番号"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(14, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 25)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "住所-1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(14, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 25)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "郵便番号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(14, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "会社名"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(185, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 25)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "会社コード"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textmoji2
        '
        Me.Textmoji2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji2.Location = New System.Drawing.Point(457, 223)
        Me.Textmoji2.Name = "Textmoji2"
        Me.Textmoji2.Size = New System.Drawing.Size(79, 19)
        Me.Textmoji2.TabEnter = True
        Me.Textmoji2.TabIndex = 11
        '
        'frmkaiteisei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 400)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Textex10)
        Me.Name = "frmkaiteisei"
        Me.Text = "会社データの訂正"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Textex1 As NorraNex.textex
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Textex6 As NorraNex.textex
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Textex7 As NorraNex.textex
    Friend WithEvents Textmoji5 As NorraNex.textmoji
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Textex9 As NorraNex.textex
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Textex8 As NorraNex.textex
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Textmoji4 As NorraNex.textmoji
    Friend WithEvents Textmoji3 As NorraNex.textmoji
    Friend WithEvents Textmoji1 As NorraNex.textmoji
    Friend WithEvents Textex5 As NorraNex.textex
    Friend WithEvents Textex4 As NorraNex.textex
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Textex3 As NorraNex.textex
    Friend WithEvents Textex2 As NorraNex.textex
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Textex10 As NorraNex.textex
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Textmoji2 As NorraNex.textmoji
End Class
