Namespace Payslip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgenkeisan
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
        Me.Label8 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.kamoku0 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.datanyu1 = New NorraNex.textex
        Me.datanyu2 = New NorraNex.textex
        Me.datanyu3 = New NorraNex.textex
        Me.datanyu4 = New NorraNex.textex
        Me.datanyu5 = New NorraNex.textex
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(33, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 25)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "源泉税の計算"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.kamoku0)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu1)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu2)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu3)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu4)
        Me.FlowLayoutPanel1.Controls.Add(Me.datanyu5)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(33, 51)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(271, 144)
        Me.FlowLayoutPanel1.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(146, 26)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "前回の定額減税の残高"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kamoku0
        '
        Me.kamoku0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kamoku0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kamoku0.Location = New System.Drawing.Point(3, 26)
        Me.kamoku0.Name = "kamoku0"
        Me.kamoku0.Size = New System.Drawing.Size(146, 26)
        Me.kamoku0.TabIndex = 4
        Me.kamoku0.Text = "控除前の源泉税額"
        Me.kamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 26)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "今回控除額"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 26)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "差引源泉税額"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(146, 26)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "今回の定額減税の残高"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datanyu1
        '
        Me.datanyu1.Canma = True
        Me.datanyu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu1.hyozero = False
        Me.datanyu1.Location = New System.Drawing.Point(155, 3)
        Me.datanyu1.Name = "datanyu1"
        Me.datanyu1.shoketa = 0
        Me.datanyu1.Shosu = False
        Me.datanyu1.Size = New System.Drawing.Size(107, 19)
        Me.datanyu1.TabEnter = False
        Me.datanyu1.TabIndex = 0
        Me.datanyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu1.Value = "0"
        Me.datanyu1.zeroketa = 4
        '
        'datanyu2
        '
        Me.datanyu2.Canma = True
        Me.datanyu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu2.hyozero = False
        Me.datanyu2.Location = New System.Drawing.Point(155, 28)
        Me.datanyu2.Name = "datanyu2"
        Me.datanyu2.shoketa = 0
        Me.datanyu2.Shosu = False
        Me.datanyu2.Size = New System.Drawing.Size(107, 19)
        Me.datanyu2.TabEnter = False
        Me.datanyu2.TabIndex = 1
        Me.datanyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu2.Value = "0"
        Me.datanyu2.zeroketa = 4
        '
        'datanyu3
        '
        Me.datanyu3.Canma = True
        Me.datanyu3.Enabled = False
        Me.datanyu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu3.hyozero = False
        Me.datanyu3.Location = New System.Drawing.Point(155, 53)
        Me.datanyu3.Name = "datanyu3"
        Me.datanyu3.shoketa = 0
        Me.datanyu3.Shosu = False
        Me.datanyu3.Size = New System.Drawing.Size(107, 19)
        Me.datanyu3.TabEnter = True
        Me.datanyu3.TabIndex = 9
        Me.datanyu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu3.Value = "0"
        Me.datanyu3.zeroketa = 4
        '
        'datanyu4
        '
        Me.datanyu4.Canma = True
        Me.datanyu4.Enabled = False
        Me.datanyu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu4.hyozero = False
        Me.datanyu4.Location = New System.Drawing.Point(155, 78)
        Me.datanyu4.Name = "datanyu4"
        Me.datanyu4.shoketa = 0
        Me.datanyu4.Shosu = False
        Me.datanyu4.Size = New System.Drawing.Size(107, 19)
        Me.datanyu4.TabEnter = True
        Me.datanyu4.TabIndex = 19
        Me.datanyu4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu4.Value = "0"
        Me.datanyu4.zeroketa = 4
        '
        'datanyu5
        '
        Me.datanyu5.Canma = True
        Me.datanyu5.Enabled = False
        Me.datanyu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.datanyu5.hyozero = False
        Me.datanyu5.Location = New System.Drawing.Point(155, 103)
        Me.datanyu5.Name = "datanyu5"
        Me.datanyu5.shoketa = 0
        Me.datanyu5.Shosu = False
        Me.datanyu5.Size = New System.Drawing.Size(107, 19)
        Me.datanyu5.TabEnter = True
        Me.datanyu5.TabIndex = 17
        Me.datanyu5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.datanyu5.Value = "0"
        Me.datanyu5.zeroketa = 4
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Yellow
        Me.Button1.Location = New System.Drawing.Point(197, 201)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 28)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "確認終了"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(33, 201)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 28)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "入力する"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'frmgenkeisan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(327, 229)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmgenkeisan"
        Me.Text = "源泉税の計算"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents kamoku0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents datanyu5 As NorraNex.textex
    Friend WithEvents datanyu1 As NorraNex.textex
    Friend WithEvents datanyu2 As NorraNex.textex
    Friend WithEvents datanyu3 As NorraNex.textex
    Friend WithEvents datanyu4 As NorraNex.textex
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
End Namespace
