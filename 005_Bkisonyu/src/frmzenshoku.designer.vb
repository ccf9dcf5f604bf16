<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmzenshoku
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
        Me.zenjyunyu = New NorraNex.textmoji()
        Me.zenkainyu = New NorraNex.textmoji()
        Me.zendatanyu3 = New NorraNex.textex()
        Me.zendatanyu2 = New NorraNex.textex()
        Me.zendatanyu1 = New NorraNex.textex()
        Me.zenbtn3 = New System.Windows.Forms.Button()
        Me.zenbtn2 = New System.Windows.Forms.Button()
        Me.zenbtn1 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Textex2 = New NorraNex.textex()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.picture1 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Textmoji1 = New NorraNex.textmoji()
        Me.picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Textex1
        '
        Me.Textex1.Canma = True
        Me.Textex1.hyozero = False
        Me.Textex1.Location = New System.Drawing.Point(594, 17)
        Me.Textex1.Name = "Textex1"
        Me.Textex1.shoketa = 0
        Me.Textex1.Shosu = False
        Me.Textex1.Size = New System.Drawing.Size(33, 11)
        Me.Textex1.TabEnter = True
        Me.Textex1.TabIndex = 0
        Me.Textex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex1.Value = "0"
        Me.Textex1.zeroketa = 4
        '
        'zenjyunyu
        '
        Me.zenjyunyu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.zenjyunyu.Location = New System.Drawing.Point(169, 108)
        Me.zenjyunyu.Name = "zenjyunyu"
        Me.zenjyunyu.Size = New System.Drawing.Size(240, 19)
        Me.zenjyunyu.TabEnter = True
        Me.zenjyunyu.TabIndex = 1
        '
        'zenkainyu
        '
        Me.zenkainyu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.zenkainyu.Location = New System.Drawing.Point(169, 79)
        Me.zenkainyu.Name = "zenkainyu"
        Me.zenkainyu.Size = New System.Drawing.Size(151, 19)
        Me.zenkainyu.TabEnter = True
        Me.zenkainyu.TabIndex = 0
        '
        'zendatanyu3
        '
        Me.zendatanyu3.Canma = True
        Me.zendatanyu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendatanyu3.hyozero = False
        Me.zendatanyu3.Location = New System.Drawing.Point(302, 176)
        Me.zendatanyu3.Name = "zendatanyu3"
        Me.zendatanyu3.shoketa = 0
        Me.zendatanyu3.Shosu = False
        Me.zendatanyu3.Size = New System.Drawing.Size(128, 19)
        Me.zendatanyu3.TabEnter = True
        Me.zendatanyu3.TabIndex = 4
        Me.zendatanyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendatanyu3.Value = "0"
        Me.zendatanyu3.zeroketa = 0
        '
        'zendatanyu2
        '
        Me.zendatanyu2.Canma = True
        Me.zendatanyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendatanyu2.hyozero = False
        Me.zendatanyu2.Location = New System.Drawing.Point(169, 176)
        Me.zendatanyu2.Name = "zendatanyu2"
        Me.zendatanyu2.shoketa = 0
        Me.zendatanyu2.Shosu = False
        Me.zendatanyu2.Size = New System.Drawing.Size(128, 19)
        Me.zendatanyu2.TabEnter = True
        Me.zendatanyu2.TabIndex = 3
        Me.zendatanyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendatanyu2.Value = "0"
        Me.zendatanyu2.zeroketa = 0
        '
        'zendatanyu1
        '
        Me.zendatanyu1.Canma = True
        Me.zendatanyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.zendatanyu1.hyozero = False
        Me.zendatanyu1.Location = New System.Drawing.Point(34, 176)
        Me.zendatanyu1.Name = "zendatanyu1"
        Me.zendatanyu1.shoketa = 0
        Me.zendatanyu1.Shosu = False
        Me.zendatanyu1.Size = New System.Drawing.Size(128, 19)
        Me.zendatanyu1.TabEnter = True
        Me.zendatanyu1.TabIndex = 2
        Me.zendatanyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.zendatanyu1.Value = "0"
        Me.zendatanyu1.zeroketa = 0
        '
        'zenbtn3
        '
        Me.zenbtn3.Location = New System.Drawing.Point(302, 214)
        Me.zenbtn3.Name = "zenbtn3"
        Me.zenbtn3.Size = New System.Drawing.Size(100, 22)
        Me.zenbtn3.TabIndex = 33
        Me.zenbtn3.Text = "登録を消去する"
        Me.zenbtn3.UseVisualStyleBackColor = True
        '
        'zenbtn2
        '
        Me.zenbtn2.Location = New System.Drawing.Point(179, 214)
        Me.zenbtn2.Name = "zenbtn2"
        Me.zenbtn2.Size = New System.Drawing.Size(100, 22)
        Me.zenbtn2.TabIndex = 32
        Me.zenbtn2.Text = "登録しない"
        Me.zenbtn2.UseVisualStyleBackColor = True
        '
        'zenbtn1
        '
        Me.zenbtn1.Location = New System.Drawing.Point(62, 214)
        Me.zenbtn1.Name = "zenbtn1"
        Me.zenbtn1.Size = New System.Drawing.Size(100, 22)
        Me.zenbtn1.TabIndex = 5
        Me.zenbtn1.Text = "登録する"
        Me.zenbtn1.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(168, 147)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(128, 26)
        Me.Label43.TabIndex = 29
        Me.Label43.Text = "社会保険料額"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(302, 147)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(128, 26)
        Me.Label44.TabIndex = 30
        Me.Label44.Text = "源泉税額"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex2
        '
        Me.Textex2.Canma = True
        Me.Textex2.hyozero = False
        Me.Textex2.Location = New System.Drawing.Point(676, 33)
        Me.Textex2.Name = "Textex2"
        Me.Textex2.shoketa = 0
        Me.Textex2.Shosu = False
        Me.Textex2.Size = New System.Drawing.Size(37, 11)
        Me.Textex2.TabEnter = True
        Me.Textex2.TabIndex = 14
        Me.Textex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex2.Value = "0"
        Me.Textex2.zeroketa = 4
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(34, 147)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(128, 26)
        Me.Label42.TabIndex = 28
        Me.Label42.Text = "支払総額"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(34, 102)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(128, 26)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "会社の住所"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(34, 74)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(128, 26)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "会社名"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picture1
        '
        Me.picture1.Controls.Add(Me.zenjyunyu)
        Me.picture1.Controls.Add(Me.zenkainyu)
        Me.picture1.Controls.Add(Me.zendatanyu3)
        Me.picture1.Controls.Add(Me.zendatanyu2)
        Me.picture1.Controls.Add(Me.zendatanyu1)
        Me.picture1.Controls.Add(Me.zenbtn3)
        Me.picture1.Controls.Add(Me.zenbtn2)
        Me.picture1.Controls.Add(Me.zenbtn1)
        Me.picture1.Controls.Add(Me.Label44)
        Me.picture1.Controls.Add(Me.Label43)
        Me.picture1.Controls.Add(Me.Label42)
        Me.picture1.Controls.Add(Me.Label41)
        Me.picture1.Controls.Add(Me.Label40)
        Me.picture1.Controls.Add(Me.Label39)
        Me.picture1.Location = New System.Drawing.Point(39, 33)
        Me.picture1.Name = "picture1"
        Me.picture1.Size = New System.Drawing.Size(466, 282)
        Me.picture1.TabIndex = 16
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(91, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(235, 37)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "前職データの入力"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textmoji1
        '
        Me.Textmoji1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Textmoji1.Location = New System.Drawing.Point(679, 67)
        Me.Textmoji1.Name = "Textmoji1"
        Me.Textmoji1.Size = New System.Drawing.Size(33, 8)
        Me.Textmoji1.TabEnter = True
        Me.Textmoji1.TabIndex = 15
        '
        'frmzenshoku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 341)
        Me.Controls.Add(Me.Textex2)
        Me.Controls.Add(Me.picture1)
        Me.Controls.Add(Me.Textmoji1)
        Me.Controls.Add(Me.Textex1)
        Me.Name = "frmzenshoku"
        Me.Text = "前職データの入力"
        Me.picture1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Textex1 As NorraNex.textex
    Friend WithEvents zenjyunyu As NorraNex.textmoji
    Friend WithEvents zenkainyu As NorraNex.textmoji
    Friend WithEvents zendatanyu3 As NorraNex.textex
    Friend WithEvents zendatanyu2 As NorraNex.textex
    Friend WithEvents zendatanyu1 As NorraNex.textex
    Friend WithEvents zenbtn3 As System.Windows.Forms.Button
    Friend WithEvents zenbtn2 As System.Windows.Forms.Button
    Friend WithEvents zenbtn1 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Textex2 As NorraNex.textex
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents picture1 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Textmoji1 As NorraNex.textmoji
End Class
