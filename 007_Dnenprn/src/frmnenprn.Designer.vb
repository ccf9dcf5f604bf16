<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnenprn
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmnenprn))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.insatukakunin2 = New System.Windows.Forms.Button()
        Me.insatukakunin1 = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.insatukakunin3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Textex3 = New NorraNex.textex()
        Me.Textex2 = New NorraNex.textex()
        Me.insatukakunin4 = New System.Windows.Forms.Button()
        Me.lblnamae10 = New System.Windows.Forms.Label()
        Me.lblnamae9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblnamae8 = New System.Windows.Forms.Label()
        Me.lblnamae7 = New System.Windows.Forms.Label()
        Me.lblnamae6 = New System.Windows.Forms.Label()
        Me.lblnamae5 = New System.Windows.Forms.Label()
        Me.lblnamae4 = New System.Windows.Forms.Label()
        Me.lblnamae3 = New System.Windows.Forms.Label()
        Me.lblnamae2 = New System.Windows.Forms.Label()
        Me.lblnamae1 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ｌlblhyou = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CsmDocument1 = New NorraNex.CsmDocument()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(147, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 22)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "令和　年分"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'insatukakunin2
        '
        Me.insatukakunin2.Location = New System.Drawing.Point(23, 138)
        Me.insatukakunin2.Name = "insatukakunin2"
        Me.insatukakunin2.Size = New System.Drawing.Size(286, 25)
        Me.insatukakunin2.TabIndex = 6
        Me.insatukakunin2.Text = "年末調整計算書の印刷（個人別）"
        Me.insatukakunin2.UseVisualStyleBackColor = True
        '
        'insatukakunin1
        '
        Me.insatukakunin1.Location = New System.Drawing.Point(23, 107)
        Me.insatukakunin1.Name = "insatukakunin1"
        Me.insatukakunin1.Size = New System.Drawing.Size(286, 25)
        Me.insatukakunin1.TabIndex = 5
        Me.insatukakunin1.Text = "年末調整一覧表の印刷（会社別）"
        Me.insatukakunin1.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(109, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 27)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "年末調整資料の印刷"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(338, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 27)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "まで"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(200, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 27)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "から"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 27)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "社員コード"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.insatukakunin3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Textex3)
        Me.Panel3.Controls.Add(Me.Textex2)
        Me.Panel3.Controls.Add(Me.insatukakunin4)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.insatukakunin2)
        Me.Panel3.Controls.Add(Me.insatukakunin1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(135, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(446, 202)
        Me.Panel3.TabIndex = 9
        '
        'insatukakunin3
        '
        Me.insatukakunin3.Location = New System.Drawing.Point(23, 169)
        Me.insatukakunin3.Name = "insatukakunin3"
        Me.insatukakunin3.Size = New System.Drawing.Size(286, 25)
        Me.insatukakunin3.TabIndex = 14
        Me.insatukakunin3.Text = "来年度の住民税の計算書の印刷（個人別）"
        Me.insatukakunin3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(267, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 27)
        Me.Label2.TabIndex = 13
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex3
        '
        Me.Textex3.Canma = True
        Me.Textex3.hyozero = False
        Me.Textex3.Location = New System.Drawing.Point(267, 79)
        Me.Textex3.Name = "Textex3"
        Me.Textex3.shoketa = 0
        Me.Textex3.Shosu = False
        Me.Textex3.Size = New System.Drawing.Size(42, 19)
        Me.Textex3.TabEnter = True
        Me.Textex3.TabIndex = 4
        Me.Textex3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex3.Value = "0"
        Me.Textex3.zeroketa = 4
        '
        'Textex2
        '
        Me.Textex2.Canma = True
        Me.Textex2.hyozero = False
        Me.Textex2.Location = New System.Drawing.Point(152, 79)
        Me.Textex2.Name = "Textex2"
        Me.Textex2.shoketa = 0
        Me.Textex2.Shosu = False
        Me.Textex2.Size = New System.Drawing.Size(42, 19)
        Me.Textex2.TabEnter = True
        Me.Textex2.TabIndex = 3
        Me.Textex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex2.Value = "0"
        Me.Textex2.zeroketa = 4
        '
        'insatukakunin4
        '
        Me.insatukakunin4.Location = New System.Drawing.Point(326, 107)
        Me.insatukakunin4.Name = "insatukakunin4"
        Me.insatukakunin4.Size = New System.Drawing.Size(97, 56)
        Me.insatukakunin4.TabIndex = 7
        Me.insatukakunin4.Text = "終了"
        Me.insatukakunin4.UseVisualStyleBackColor = True
        '
        'lblnamae10
        '
        Me.lblnamae10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae10.Location = New System.Drawing.Point(238, 126)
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
        Me.lblnamae9.Location = New System.Drawing.Point(238, 100)
        Me.lblnamae9.Name = "lblnamae9"
        Me.lblnamae9.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae9.TabIndex = 37
        Me.lblnamae9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(301, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(205, 20)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "前画面＝←　次画面＝→"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.Panel2.Size = New System.Drawing.Size(413, 165)
        Me.Panel2.TabIndex = 19
        '
        'lblnamae8
        '
        Me.lblnamae8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblnamae8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnamae8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblnamae8.Location = New System.Drawing.Point(238, 74)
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
        Me.lblnamae7.Location = New System.Drawing.Point(238, 48)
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
        Me.lblnamae6.Location = New System.Drawing.Point(238, 22)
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
        Me.lblnamae5.Location = New System.Drawing.Point(37, 126)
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
        Me.lblnamae4.Location = New System.Drawing.Point(37, 100)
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
        Me.lblnamae3.Location = New System.Drawing.Point(37, 74)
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
        Me.lblnamae2.Location = New System.Drawing.Point(37, 48)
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
        Me.lblnamae1.Location = New System.Drawing.Point(37, 22)
        Me.lblnamae1.Name = "lblnamae1"
        Me.lblnamae1.Size = New System.Drawing.Size(128, 26)
        Me.lblnamae1.TabIndex = 29
        Me.lblnamae1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ｌlblhyou
        '
        Me.ｌlblhyou.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ｌlblhyou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ｌlblhyou.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ｌlblhyou.Location = New System.Drawing.Point(116, 9)
        Me.ｌlblhyou.Name = "ｌlblhyou"
        Me.ｌlblhyou.Size = New System.Drawing.Size(235, 33)
        Me.ｌlblhyou.TabIndex = 4
        Me.ｌlblhyou.Text = "社員氏名一覧"
        Me.ｌlblhyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.ｌlblhyou)
        Me.Panel1.Location = New System.Drawing.Point(93, 211)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(547, 243)
        Me.Panel1.TabIndex = 8
        '
        'CsmDocument1
        '
        CType(Me.CsmDocument1, System.Drawing.Printing.PrintDocument).DocumentName = "印刷"
        '
        'frmnenprn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 470)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmnenprn"
        Me.Text = "年末調整資料の印刷"
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents insatukakunin2 As System.Windows.Forms.Button
    Friend WithEvents insatukakunin1 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents insatukakunin4 As System.Windows.Forms.Button
    Friend WithEvents lblnamae10 As System.Windows.Forms.Label
    Friend WithEvents lblnamae9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblnamae8 As System.Windows.Forms.Label
    Friend WithEvents lblnamae7 As System.Windows.Forms.Label
    Friend WithEvents lblnamae6 As System.Windows.Forms.Label
    Friend WithEvents lblnamae5 As System.Windows.Forms.Label
    Friend WithEvents lblnamae4 As System.Windows.Forms.Label
    Friend WithEvents lblnamae3 As System.Windows.Forms.Label
    Friend WithEvents lblnamae2 As System.Windows.Forms.Label
    Friend WithEvents lblnamae1 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ｌlblhyou As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Textex3 As NorraNex.textex
    Friend WithEvents Textex2 As NorraNex.textex
    Friend WithEvents CsmDocument1 As NorraNex.CsmDocument
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents insatukakunin3 As System.Windows.Forms.Button
End Class
