Namespace Payslip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtuukinhi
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.midasi0 = New System.Windows.Forms.Label()
        Me.SettingsButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CommuteFareInput = New NorraNex.textex()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.suutinyu1 = New NorraNex.textex()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.datanyu = New NorraNex.textex()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'midasi0
        '
        Me.midasi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.midasi0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.midasi0.ForeColor = System.Drawing.Color.White
        Me.midasi0.Location = New System.Drawing.Point(15, 9)
        Me.midasi0.Name = "midasi0"
        Me.midasi0.Size = New System.Drawing.Size(190, 23)
        Me.midasi0.TabIndex = 4
        Me.midasi0.Text = "通勤費・非課税区分表"
        Me.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SettingsButton
        '
        Me.SettingsButton.BackColor = System.Drawing.Color.Lime
        Me.SettingsButton.Location = New System.Drawing.Point(218, 328)
        Me.SettingsButton.Name = "SettingsButton"
        Me.SettingsButton.Size = New System.Drawing.Size(244, 34)
        Me.SettingsButton.TabIndex = 3
        Me.SettingsButton.Text = "設定"
        Me.SettingsButton.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(215, 252)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "非課税区分＝"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommuteFareInput
        '
        Me.CommuteFareInput.Canma = True
        Me.CommuteFareInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CommuteFareInput.hyozero = False
        Me.CommuteFareInput.Location = New System.Drawing.Point(328, 251)
        Me.CommuteFareInput.Name = "CommuteFareInput"
        Me.CommuteFareInput.shoketa = 0
        Me.CommuteFareInput.Shosu = False
        Me.CommuteFareInput.Size = New System.Drawing.Size(51, 19)
        Me.CommuteFareInput.TabEnter = True
        Me.CommuteFareInput.TabIndex = 0
        Me.CommuteFareInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CommuteFareInput.Value = "0"
        Me.CommuteFareInput.zeroketa = 4
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 35)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(505, 210)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(502, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "０．未入力"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(3, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(502, 20)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "１．交通機関を利用する人　合理的な運賃等の額（最高限度額150,000円）"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(3, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(502, 20)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "２．自動車等を利用する人　片道55km以上（最高限度額　31,600円）"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(3, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(502, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "３．自動車等を利用する人　片道45km以上55Km未満（最高限度額　28,000円）"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(3, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(502, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "４．自動車等を利用する人　片道35km以上45km未満（最高限度額　24,400円）"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(3, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(502, 20)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "５．自動車等を利用する人　片道25km以上35km未満（最高限度額　18,700円）"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(3, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(502, 20)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "６．自動車等を利用する人　片道15km以上25km未満（最高限度額　12,900円）"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(3, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(502, 20)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "７．自動車等を利用する人　片道10km以上15km未満（最高限度額　7,100円）"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(3, 160)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(502, 20)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "８．自動車等を利用する人　片道2km以上10km未満（最高限度額　4,200円）"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(3, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(502, 20)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "９．自動車等を利用する人　片道2km未満　全額課税"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'suutinyu1
        '
        Me.suutinyu1.Canma = True
        Me.suutinyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.suutinyu1.hyozero = False
        Me.suutinyu1.Location = New System.Drawing.Point(328, 276)
        Me.suutinyu1.Name = "suutinyu1"
        Me.suutinyu1.shoketa = 0
        Me.suutinyu1.Shosu = False
        Me.suutinyu1.Size = New System.Drawing.Size(134, 19)
        Me.suutinyu1.TabEnter = True
        Me.suutinyu1.TabIndex = 1
        Me.suutinyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.suutinyu1.Value = "0"
        Me.suutinyu1.zeroketa = 4
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(215, 277)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 20)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "通勤費支出額＝"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'datanyu
        '
        Me.datanyu.Canma = True
        Me.datanyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu.hyozero = False
        Me.datanyu.Location = New System.Drawing.Point(328, 303)
        Me.datanyu.Name = "datanyu"
        Me.datanyu.shoketa = 0
        Me.datanyu.Shosu = False
        Me.datanyu.Size = New System.Drawing.Size(56, 19)
        Me.datanyu.TabEnter = True
        Me.datanyu.TabIndex = 2
        Me.datanyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu.Value = "0"
        Me.datanyu.zeroketa = 4
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(399, 301)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 26)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "ヶ月分"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(215, 305)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 20)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "月数＝"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CommuteAllowanceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(529, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.datanyu)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.suutinyu1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.CommuteFareInput)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SettingsButton)
        Me.Controls.Add(Me.midasi0)
        Me.Name = "CommuteAllowanceForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "通勤費"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents SettingsButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CommuteFareInput As NorraNex.textex
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents suutinyu1 As NorraNex.textex
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents datanyu As NorraNex.textex
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
End Namespace
