Namespace Payslip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnamaekyu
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
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.suutinyu = New NorraNex.textex
        Me.Button1 = New System.Windows.Forms.Button
        Me.StatusLabel10 = New System.Windows.Forms.Label
        Me.StatusLabel9 = New System.Windows.Forms.Label
        Me.StatusLabel8 = New System.Windows.Forms.Label
        Me.StatusLabel7 = New System.Windows.Forms.Label
        Me.StatusLabel6 = New System.Windows.Forms.Label
        Me.lblnamae10 = New System.Windows.Forms.Label
        Me.lblnamae9 = New System.Windows.Forms.Label
        Me.lblnamae8 = New System.Windows.Forms.Label
        Me.lblnamae7 = New System.Windows.Forms.Label
        Me.lblnamae6 = New System.Windows.Forms.Label
        Me.StatusLabel5 = New System.Windows.Forms.Label
        Me.StatusLabel4 = New System.Windows.Forms.Label
        Me.StatusLabel3 = New System.Windows.Forms.Label
        Me.StatusLabel2 = New System.Windows.Forms.Label
        Me.StatusLabel1 = New System.Windows.Forms.Label
        Me.lblnamae5 = New System.Windows.Forms.Label
        Me.lblnamae4 = New System.Windows.Forms.Label
        Me.lblnamae3 = New System.Windows.Forms.Label
        Me.lblnamae2 = New System.Windows.Forms.Label
        Me.lblnamae1 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.midasi0 = New System.Windows.Forms.Label
        Me.midasi1 = New System.Windows.Forms.Label
        Me.PayDateLabel = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Red
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(95, 330)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(239, 27)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "前画面Pageup 次画面PageDn"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(298, 308)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 22)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "選択"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'suutinyu
        '
        Me.suutinyu.Canma = True
        Me.suutinyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu.hyozero = False
        Me.suutinyu.Location = New System.Drawing.Point(384, 309)
        Me.suutinyu.Name = "suutinyu"
        Me.suutinyu.shoketa = 0
        Me.suutinyu.Shosu = False
        Me.suutinyu.Size = New System.Drawing.Size(79, 19)
        Me.suutinyu.TabEnter = False
        Me.suutinyu.TabIndex = 8
        Me.suutinyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu.Value = "0"
        Me.suutinyu.zeroketa = 4
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(479, 309)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 21)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "終了(ESC)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'StatusLabel10
        '
        Me.StatusLabel10.BackColor = System.Drawing.Color.White
        Me.StatusLabel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel10.Location = New System.Drawing.Point(443, 156)
        Me.StatusLabel10.Name = "StatusLabel10"
        Me.StatusLabel10.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel10.TabIndex = 19
        Me.StatusLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel9
        '
        Me.StatusLabel9.BackColor = System.Drawing.Color.White
        Me.StatusLabel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel9.Location = New System.Drawing.Point(443, 117)
        Me.StatusLabel9.Name = "StatusLabel9"
        Me.StatusLabel9.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel9.TabIndex = 18
        Me.StatusLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel8
        '
        Me.StatusLabel8.BackColor = System.Drawing.Color.White
        Me.StatusLabel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel8.Location = New System.Drawing.Point(443, 78)
        Me.StatusLabel8.Name = "StatusLabel8"
        Me.StatusLabel8.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel8.TabIndex = 17
        Me.StatusLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel7
        '
        Me.StatusLabel7.BackColor = System.Drawing.Color.White
        Me.StatusLabel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel7.Location = New System.Drawing.Point(443, 39)
        Me.StatusLabel7.Name = "StatusLabel7"
        Me.StatusLabel7.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel7.TabIndex = 16
        Me.StatusLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel6
        '
        Me.StatusLabel6.BackColor = System.Drawing.Color.White
        Me.StatusLabel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel6.Location = New System.Drawing.Point(443, 0)
        Me.StatusLabel6.Name = "StatusLabel6"
        Me.StatusLabel6.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel6.TabIndex = 15
        Me.StatusLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'StatusLabel5
        '
        Me.StatusLabel5.BackColor = System.Drawing.Color.White
        Me.StatusLabel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel5.Location = New System.Drawing.Point(198, 156)
        Me.StatusLabel5.Name = "StatusLabel5"
        Me.StatusLabel5.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel5.TabIndex = 9
        Me.StatusLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel4
        '
        Me.StatusLabel4.BackColor = System.Drawing.Color.White
        Me.StatusLabel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel4.Location = New System.Drawing.Point(198, 117)
        Me.StatusLabel4.Name = "StatusLabel4"
        Me.StatusLabel4.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel4.TabIndex = 8
        Me.StatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel3
        '
        Me.StatusLabel3.BackColor = System.Drawing.Color.White
        Me.StatusLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel3.Location = New System.Drawing.Point(198, 78)
        Me.StatusLabel3.Name = "StatusLabel3"
        Me.StatusLabel3.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel3.TabIndex = 7
        Me.StatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel2
        '
        Me.StatusLabel2.BackColor = System.Drawing.Color.White
        Me.StatusLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel2.Location = New System.Drawing.Point(198, 39)
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.StatusLabel2.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel2.TabIndex = 6
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel1
        '
        Me.StatusLabel1.BackColor = System.Drawing.Color.White
        Me.StatusLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel1.Location = New System.Drawing.Point(198, 0)
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(44, 39)
        Me.StatusLabel1.TabIndex = 5
        Me.StatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae1)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae2)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae3)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae4)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae5)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae6)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae7)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae8)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae9)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblnamae10)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.StatusLabel10)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(120, 104)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(492, 201)
        Me.FlowLayoutPanel1.TabIndex = 6
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(195, 18)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(304, 40)
        Me.midasi0.TabIndex = 4
        Me.midasi0.Text = "給料計算・氏名の選択"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'midasi1
        '
        Me.midasi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.midasi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi1.ForeColor = System.Drawing.Color.Maroon
        Me.midasi1.Location = New System.Drawing.Point(79, 71)
        Me.midasi1.Name = "midasi1"
        Me.midasi1.Size = New System.Drawing.Size(272, 30)
        Me.midasi1.TabIndex = 15
        Me.midasi1.Text = "令和　年　月分　給料明細"
        Me.midasi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PayDateLabel
        '
        Me.PayDateLabel.BackColor = System.Drawing.Color.White
        Me.PayDateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PayDateLabel.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PayDateLabel.ForeColor = System.Drawing.Color.Black
        Me.PayDateLabel.Location = New System.Drawing.Point(384, 71)
        Me.PayDateLabel.Name = "PayDateLabel"
        Me.PayDateLabel.Size = New System.Drawing.Size(272, 30)
        Me.PayDateLabel.TabIndex = 16
        Me.PayDateLabel.Text = "支給日：令和　年　月　日"
        Me.PayDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NameSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(724, 363)
        Me.Controls.Add(Me.PayDateLabel)
        Me.Controls.Add(Me.midasi1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.suutinyu)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.midasi0)
        Me.Name = "NameSelectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "氏名の選択"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents suutinyu As NorraNex.textex
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StatusLabel10 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel9 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel8 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel7 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel6 As System.Windows.Forms.Label
    Friend WithEvents lblnamae10 As System.Windows.Forms.Label
    Friend WithEvents lblnamae9 As System.Windows.Forms.Label
    Friend WithEvents lblnamae8 As System.Windows.Forms.Label
    Friend WithEvents lblnamae7 As System.Windows.Forms.Label
    Friend WithEvents lblnamae6 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel5 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel4 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel3 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel1 As System.Windows.Forms.Label
    Friend WithEvents lblnamae5 As System.Windows.Forms.Label
    Friend WithEvents lblnamae4 As System.Windows.Forms.Label
    Friend WithEvents lblnamae3 As System.Windows.Forms.Label
    Friend WithEvents lblnamae2 As System.Windows.Forms.Label
    Friend WithEvents lblnamae1 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents midasi1 As System.Windows.Forms.Label
    Friend WithEvents PayDateLabel As System.Windows.Forms.Label
End Class
End Namespace
