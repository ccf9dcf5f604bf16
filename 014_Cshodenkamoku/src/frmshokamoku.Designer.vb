<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmshokamoku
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.kyukoumoku1 = New System.Windows.Forms.Label()
        Me.Textex1 = New NorraNex.textex()
        Me.sekamokumei1 = New System.Windows.Forms.Label()
        Me.kyukoumoku2 = New System.Windows.Forms.Label()
        Me.Textex2 = New NorraNex.textex()
        Me.sekamokumei2 = New System.Windows.Forms.Label()
        Me.kyukoumoku3 = New System.Windows.Forms.Label()
        Me.Textex3 = New NorraNex.textex()
        Me.sekamokumei3 = New System.Windows.Forms.Label()
        Me.kyukoumoku4 = New System.Windows.Forms.Label()
        Me.Textex4 = New NorraNex.textex()
        Me.sekamokumei4 = New System.Windows.Forms.Label()
        Me.kyukoumoku5 = New System.Windows.Forms.Label()
        Me.Textex5 = New NorraNex.textex()
        Me.sekamokumei5 = New System.Windows.Forms.Label()
        Me.kyukoumoku6 = New System.Windows.Forms.Label()
        Me.Textex6 = New NorraNex.textex()
        Me.sekamokumei6 = New System.Windows.Forms.Label()
        Me.kyukoumoku7 = New System.Windows.Forms.Label()
        Me.Textex7 = New NorraNex.textex()
        Me.sekamokumei7 = New System.Windows.Forms.Label()
        Me.kyukoumoku8 = New System.Windows.Forms.Label()
        Me.Textex8 = New NorraNex.textex()
        Me.sekamokumei8 = New System.Windows.Forms.Label()
        Me.kyukoumoku9 = New System.Windows.Forms.Label()
        Me.Textex9 = New NorraNex.textex()
        Me.sekamokumei9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pickamoku = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblkamoku1 = New System.Windows.Forms.Label()
        Me.lblkamoku6 = New System.Windows.Forms.Label()
        Me.lblkamoku11 = New System.Windows.Forms.Label()
        Me.lblkamoku2 = New System.Windows.Forms.Label()
        Me.lblkamoku7 = New System.Windows.Forms.Label()
        Me.lblkamoku12 = New System.Windows.Forms.Label()
        Me.lblkamoku3 = New System.Windows.Forms.Label()
        Me.lblkamoku8 = New System.Windows.Forms.Label()
        Me.lblkamoku13 = New System.Windows.Forms.Label()
        Me.lblkamoku4 = New System.Windows.Forms.Label()
        Me.lblkamoku9 = New System.Windows.Forms.Label()
        Me.lblkamoku14 = New System.Windows.Forms.Label()
        Me.lblkamoku5 = New System.Windows.Forms.Label()
        Me.lblkamoku10 = New System.Windows.Forms.Label()
        Me.lblkamoku15 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.pickamohen = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.kamomeinyu = New NorraNex.textmoji()
        Me.kamocodenyu = New NorraNex.textex()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.kakuninbtn2 = New System.Windows.Forms.Button()
        Me.kakuninbtn1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pickamoku.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.pickamohen.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Location = New System.Drawing.Point(34, 163)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(539, 330)
        Me.Panel1.TabIndex = 3
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku1)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex1)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei1)
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku2)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex2)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei2)
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku3)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex3)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei3)
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku4)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex4)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei4)
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku5)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex5)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei5)
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku6)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex6)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei6)
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku7)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex7)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei7)
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku8)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex8)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei8)
        Me.FlowLayoutPanel2.Controls.Add(Me.kyukoumoku9)
        Me.FlowLayoutPanel2.Controls.Add(Me.Textex9)
        Me.FlowLayoutPanel2.Controls.Add(Me.sekamokumei9)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(85, 77)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(389, 239)
        Me.FlowLayoutPanel2.TabIndex = 3
        '
        'kyukoumoku1
        '
        Me.kyukoumoku1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku1.Location = New System.Drawing.Point(3, 0)
        Me.kyukoumoku1.Name = "kyukoumoku1"
        Me.kyukoumoku1.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku1.TabIndex = 4
        Me.kyukoumoku1.Text = "健康保険"
        Me.kyukoumoku1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex1
        '
        Me.Textex1.Canma = True
        Me.Textex1.hyozero = False
        Me.Textex1.Location = New System.Drawing.Point(126, 3)
        Me.Textex1.Name = "Textex1"
        Me.Textex1.shoketa = 0
        Me.Textex1.Shosu = False
        Me.Textex1.Size = New System.Drawing.Size(117, 19)
        Me.Textex1.TabEnter = True
        Me.Textex1.TabIndex = 53
        Me.Textex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex1.Value = "0"
        Me.Textex1.zeroketa = 4
        '
        'sekamokumei1
        '
        Me.sekamokumei1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei1.Location = New System.Drawing.Point(249, 0)
        Me.sekamokumei1.Name = "sekamokumei1"
        Me.sekamokumei1.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei1.TabIndex = 29
        Me.sekamokumei1.Text = "科目名"
        Me.sekamokumei1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kyukoumoku2
        '
        Me.kyukoumoku2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku2.Location = New System.Drawing.Point(3, 25)
        Me.kyukoumoku2.Name = "kyukoumoku2"
        Me.kyukoumoku2.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku2.TabIndex = 5
        Me.kyukoumoku2.Text = "厚生年金"
        Me.kyukoumoku2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex2
        '
        Me.Textex2.Canma = True
        Me.Textex2.hyozero = False
        Me.Textex2.Location = New System.Drawing.Point(126, 28)
        Me.Textex2.Name = "Textex2"
        Me.Textex2.shoketa = 0
        Me.Textex2.Shosu = False
        Me.Textex2.Size = New System.Drawing.Size(117, 19)
        Me.Textex2.TabEnter = True
        Me.Textex2.TabIndex = 54
        Me.Textex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex2.Value = "0"
        Me.Textex2.zeroketa = 4
        '
        'sekamokumei2
        '
        Me.sekamokumei2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei2.Location = New System.Drawing.Point(249, 25)
        Me.sekamokumei2.Name = "sekamokumei2"
        Me.sekamokumei2.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei2.TabIndex = 30
        Me.sekamokumei2.Text = "科目名"
        Me.sekamokumei2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kyukoumoku3
        '
        Me.kyukoumoku3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku3.Location = New System.Drawing.Point(3, 50)
        Me.kyukoumoku3.Name = "kyukoumoku3"
        Me.kyukoumoku3.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku3.TabIndex = 6
        Me.kyukoumoku3.Text = "雇用保険"
        Me.kyukoumoku3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex3
        '
        Me.Textex3.Canma = True
        Me.Textex3.hyozero = False
        Me.Textex3.Location = New System.Drawing.Point(126, 53)
        Me.Textex3.Name = "Textex3"
        Me.Textex3.shoketa = 0
        Me.Textex3.Shosu = False
        Me.Textex3.Size = New System.Drawing.Size(117, 19)
        Me.Textex3.TabEnter = True
        Me.Textex3.TabIndex = 55
        Me.Textex3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex3.Value = "0"
        Me.Textex3.zeroketa = 4
        '
        'sekamokumei3
        '
        Me.sekamokumei3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei3.Location = New System.Drawing.Point(249, 50)
        Me.sekamokumei3.Name = "sekamokumei3"
        Me.sekamokumei3.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei3.TabIndex = 31
        Me.sekamokumei3.Text = "科目名"
        Me.sekamokumei3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kyukoumoku4
        '
        Me.kyukoumoku4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku4.Location = New System.Drawing.Point(3, 75)
        Me.kyukoumoku4.Name = "kyukoumoku4"
        Me.kyukoumoku4.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku4.TabIndex = 7
        Me.kyukoumoku4.Text = "雇用保険（製造）"
        Me.kyukoumoku4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex4
        '
        Me.Textex4.Canma = True
        Me.Textex4.hyozero = False
        Me.Textex4.Location = New System.Drawing.Point(126, 78)
        Me.Textex4.Name = "Textex4"
        Me.Textex4.shoketa = 0
        Me.Textex4.Shosu = False
        Me.Textex4.Size = New System.Drawing.Size(117, 19)
        Me.Textex4.TabEnter = True
        Me.Textex4.TabIndex = 56
        Me.Textex4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex4.Value = "0"
        Me.Textex4.zeroketa = 4
        '
        'sekamokumei4
        '
        Me.sekamokumei4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei4.Location = New System.Drawing.Point(249, 75)
        Me.sekamokumei4.Name = "sekamokumei4"
        Me.sekamokumei4.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei4.TabIndex = 32
        Me.sekamokumei4.Text = "科目名"
        Me.sekamokumei4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kyukoumoku5
        '
        Me.kyukoumoku5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku5.Location = New System.Drawing.Point(3, 100)
        Me.kyukoumoku5.Name = "kyukoumoku5"
        Me.kyukoumoku5.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku5.TabIndex = 8
        Me.kyukoumoku5.Text = "源泉税"
        Me.kyukoumoku5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex5
        '
        Me.Textex5.Canma = True
        Me.Textex5.hyozero = False
        Me.Textex5.Location = New System.Drawing.Point(126, 103)
        Me.Textex5.Name = "Textex5"
        Me.Textex5.shoketa = 0
        Me.Textex5.Shosu = False
        Me.Textex5.Size = New System.Drawing.Size(117, 19)
        Me.Textex5.TabEnter = True
        Me.Textex5.TabIndex = 57
        Me.Textex5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex5.Value = "0"
        Me.Textex5.zeroketa = 4
        '
        'sekamokumei5
        '
        Me.sekamokumei5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei5.Location = New System.Drawing.Point(249, 100)
        Me.sekamokumei5.Name = "sekamokumei5"
        Me.sekamokumei5.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei5.TabIndex = 33
        Me.sekamokumei5.Text = "科目名"
        Me.sekamokumei5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kyukoumoku6
        '
        Me.kyukoumoku6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku6.Location = New System.Drawing.Point(3, 125)
        Me.kyukoumoku6.Name = "kyukoumoku6"
        Me.kyukoumoku6.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku6.TabIndex = 9
        Me.kyukoumoku6.Text = "控除１"
        Me.kyukoumoku6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex6
        '
        Me.Textex6.Canma = True
        Me.Textex6.hyozero = False
        Me.Textex6.Location = New System.Drawing.Point(126, 128)
        Me.Textex6.Name = "Textex6"
        Me.Textex6.shoketa = 0
        Me.Textex6.Shosu = False
        Me.Textex6.Size = New System.Drawing.Size(117, 19)
        Me.Textex6.TabEnter = True
        Me.Textex6.TabIndex = 58
        Me.Textex6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex6.Value = "0"
        Me.Textex6.zeroketa = 4
        '
        'sekamokumei6
        '
        Me.sekamokumei6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei6.Location = New System.Drawing.Point(249, 125)
        Me.sekamokumei6.Name = "sekamokumei6"
        Me.sekamokumei6.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei6.TabIndex = 34
        Me.sekamokumei6.Text = "科目名"
        Me.sekamokumei6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kyukoumoku7
        '
        Me.kyukoumoku7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku7.Location = New System.Drawing.Point(3, 150)
        Me.kyukoumoku7.Name = "kyukoumoku7"
        Me.kyukoumoku7.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku7.TabIndex = 10
        Me.kyukoumoku7.Text = "控除２"
        Me.kyukoumoku7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex7
        '
        Me.Textex7.Canma = True
        Me.Textex7.hyozero = False
        Me.Textex7.Location = New System.Drawing.Point(126, 153)
        Me.Textex7.Name = "Textex7"
        Me.Textex7.shoketa = 0
        Me.Textex7.Shosu = False
        Me.Textex7.Size = New System.Drawing.Size(117, 19)
        Me.Textex7.TabEnter = True
        Me.Textex7.TabIndex = 59
        Me.Textex7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex7.Value = "0"
        Me.Textex7.zeroketa = 4
        '
        'sekamokumei7
        '
        Me.sekamokumei7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei7.Location = New System.Drawing.Point(249, 150)
        Me.sekamokumei7.Name = "sekamokumei7"
        Me.sekamokumei7.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei7.TabIndex = 35
        Me.sekamokumei7.Text = "科目名"
        Me.sekamokumei7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kyukoumoku8
        '
        Me.kyukoumoku8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku8.Location = New System.Drawing.Point(3, 175)
        Me.kyukoumoku8.Name = "kyukoumoku8"
        Me.kyukoumoku8.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku8.TabIndex = 11
        Me.kyukoumoku8.Text = "控除３"
        Me.kyukoumoku8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex8
        '
        Me.Textex8.Canma = True
        Me.Textex8.hyozero = False
        Me.Textex8.Location = New System.Drawing.Point(126, 178)
        Me.Textex8.Name = "Textex8"
        Me.Textex8.shoketa = 0
        Me.Textex8.Shosu = False
        Me.Textex8.Size = New System.Drawing.Size(117, 19)
        Me.Textex8.TabEnter = True
        Me.Textex8.TabIndex = 60
        Me.Textex8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex8.Value = "0"
        Me.Textex8.zeroketa = 4
        '
        'sekamokumei8
        '
        Me.sekamokumei8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei8.Location = New System.Drawing.Point(249, 175)
        Me.sekamokumei8.Name = "sekamokumei8"
        Me.sekamokumei8.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei8.TabIndex = 36
        Me.sekamokumei8.Text = "科目名"
        Me.sekamokumei8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kyukoumoku9
        '
        Me.kyukoumoku9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kyukoumoku9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kyukoumoku9.Location = New System.Drawing.Point(3, 200)
        Me.kyukoumoku9.Name = "kyukoumoku9"
        Me.kyukoumoku9.Size = New System.Drawing.Size(117, 24)
        Me.kyukoumoku9.TabIndex = 12
        Me.kyukoumoku9.Text = "差引支給額"
        Me.kyukoumoku9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex9
        '
        Me.Textex9.Canma = True
        Me.Textex9.hyozero = False
        Me.Textex9.Location = New System.Drawing.Point(126, 203)
        Me.Textex9.Name = "Textex9"
        Me.Textex9.shoketa = 0
        Me.Textex9.Shosu = False
        Me.Textex9.Size = New System.Drawing.Size(117, 19)
        Me.Textex9.TabEnter = True
        Me.Textex9.TabIndex = 61
        Me.Textex9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex9.Value = "0"
        Me.Textex9.zeroketa = 4
        '
        'sekamokumei9
        '
        Me.sekamokumei9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sekamokumei9.Location = New System.Drawing.Point(249, 200)
        Me.sekamokumei9.Name = "sekamokumei9"
        Me.sekamokumei9.Size = New System.Drawing.Size(117, 24)
        Me.sekamokumei9.TabIndex = 37
        Me.sekamokumei9.Text = "科目名"
        Me.sekamokumei9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(155, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 29)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "伝票科目の設定"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(85, 43)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(389, 28)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "給料項目"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(126, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "科目コード"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(249, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 24)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "科目名"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pickamoku
        '
        Me.pickamoku.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pickamoku.Controls.Add(Me.Label33)
        Me.pickamoku.Controls.Add(Me.Label66)
        Me.pickamoku.Controls.Add(Me.FlowLayoutPanel3)
        Me.pickamoku.Controls.Add(Me.Label50)
        Me.pickamoku.Location = New System.Drawing.Point(75, 8)
        Me.pickamoku.Name = "pickamoku"
        Me.pickamoku.Size = New System.Drawing.Size(510, 149)
        Me.pickamoku.TabIndex = 72
        Me.pickamoku.Visible = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(333, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(145, 19)
        Me.Label33.TabIndex = 45
        Me.Label33.Text = "前項目=←　次項目=→"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label66.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(28, 6)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(104, 19)
        Me.Label66.TabIndex = 44
        Me.Label66.Text = "科目登録=F1"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku1)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku6)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku11)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku2)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku7)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku12)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku3)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku8)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku13)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku4)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku9)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku14)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku5)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku10)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblkamoku15)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(28, 28)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(459, 109)
        Me.FlowLayoutPanel3.TabIndex = 43
        '
        'lblkamoku1
        '
        Me.lblkamoku1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku1.Location = New System.Drawing.Point(3, 0)
        Me.lblkamoku1.Name = "lblkamoku1"
        Me.lblkamoku1.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku1.TabIndex = 29
        Me.lblkamoku1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku6
        '
        Me.lblkamoku6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku6.Location = New System.Drawing.Point(154, 0)
        Me.lblkamoku6.Name = "lblkamoku6"
        Me.lblkamoku6.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku6.TabIndex = 30
        Me.lblkamoku6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku11
        '
        Me.lblkamoku11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku11.Location = New System.Drawing.Point(305, 0)
        Me.lblkamoku11.Name = "lblkamoku11"
        Me.lblkamoku11.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku11.TabIndex = 31
        Me.lblkamoku11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku2
        '
        Me.lblkamoku2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku2.Location = New System.Drawing.Point(3, 20)
        Me.lblkamoku2.Name = "lblkamoku2"
        Me.lblkamoku2.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku2.TabIndex = 32
        Me.lblkamoku2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku7
        '
        Me.lblkamoku7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku7.Location = New System.Drawing.Point(154, 20)
        Me.lblkamoku7.Name = "lblkamoku7"
        Me.lblkamoku7.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku7.TabIndex = 33
        Me.lblkamoku7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku12
        '
        Me.lblkamoku12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku12.Location = New System.Drawing.Point(305, 20)
        Me.lblkamoku12.Name = "lblkamoku12"
        Me.lblkamoku12.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku12.TabIndex = 34
        Me.lblkamoku12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku3
        '
        Me.lblkamoku3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku3.Location = New System.Drawing.Point(3, 40)
        Me.lblkamoku3.Name = "lblkamoku3"
        Me.lblkamoku3.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku3.TabIndex = 35
        Me.lblkamoku3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku8
        '
        Me.lblkamoku8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku8.Location = New System.Drawing.Point(154, 40)
        Me.lblkamoku8.Name = "lblkamoku8"
        Me.lblkamoku8.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku8.TabIndex = 36
        Me.lblkamoku8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku13
        '
        Me.lblkamoku13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku13.Location = New System.Drawing.Point(305, 40)
        Me.lblkamoku13.Name = "lblkamoku13"
        Me.lblkamoku13.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku13.TabIndex = 37
        Me.lblkamoku13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku4
        '
        Me.lblkamoku4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku4.Location = New System.Drawing.Point(3, 60)
        Me.lblkamoku4.Name = "lblkamoku4"
        Me.lblkamoku4.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku4.TabIndex = 38
        Me.lblkamoku4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku9
        '
        Me.lblkamoku9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku9.Location = New System.Drawing.Point(154, 60)
        Me.lblkamoku9.Name = "lblkamoku9"
        Me.lblkamoku9.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku9.TabIndex = 39
        Me.lblkamoku9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku14
        '
        Me.lblkamoku14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku14.Location = New System.Drawing.Point(305, 60)
        Me.lblkamoku14.Name = "lblkamoku14"
        Me.lblkamoku14.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku14.TabIndex = 40
        Me.lblkamoku14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku5
        '
        Me.lblkamoku5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku5.Location = New System.Drawing.Point(3, 80)
        Me.lblkamoku5.Name = "lblkamoku5"
        Me.lblkamoku5.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku5.TabIndex = 41
        Me.lblkamoku5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku10
        '
        Me.lblkamoku10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku10.Location = New System.Drawing.Point(154, 80)
        Me.lblkamoku10.Name = "lblkamoku10"
        Me.lblkamoku10.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku10.TabIndex = 42
        Me.lblkamoku10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblkamoku15
        '
        Me.lblkamoku15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblkamoku15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkamoku15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkamoku15.Location = New System.Drawing.Point(305, 80)
        Me.lblkamoku15.Name = "lblkamoku15"
        Me.lblkamoku15.Size = New System.Drawing.Size(145, 20)
        Me.lblkamoku15.TabIndex = 43
        Me.lblkamoku15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(163, 4)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(155, 21)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "勘定科目"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pickamohen
        '
        Me.pickamohen.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pickamohen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pickamohen.Controls.Add(Me.Button2)
        Me.pickamohen.Controls.Add(Me.Button1)
        Me.pickamohen.Controls.Add(Me.kamomeinyu)
        Me.pickamohen.Controls.Add(Me.kamocodenyu)
        Me.pickamohen.Controls.Add(Me.Label37)
        Me.pickamohen.Controls.Add(Me.Label36)
        Me.pickamohen.Controls.Add(Me.Label35)
        Me.pickamohen.Controls.Add(Me.Label34)
        Me.pickamohen.Location = New System.Drawing.Point(593, 165)
        Me.pickamohen.Name = "pickamohen"
        Me.pickamohen.Size = New System.Drawing.Size(243, 174)
        Me.pickamohen.TabIndex = 74
        Me.pickamohen.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(173, 129)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(43, 20)
        Me.Button2.TabIndex = 57
        Me.Button2.Text = "中止"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(124, 129)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(43, 20)
        Me.Button1.TabIndex = 56
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'kamomeinyu
        '
        Me.kamomeinyu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.kamomeinyu.Location = New System.Drawing.Point(99, 84)
        Me.kamomeinyu.Name = "kamomeinyu"
        Me.kamomeinyu.Size = New System.Drawing.Size(139, 19)
        Me.kamomeinyu.TabEnter = True
        Me.kamomeinyu.TabIndex = 55
        '
        'kamocodenyu
        '
        Me.kamocodenyu.Canma = True
        Me.kamocodenyu.hyozero = False
        Me.kamocodenyu.Location = New System.Drawing.Point(98, 44)
        Me.kamocodenyu.Name = "kamocodenyu"
        Me.kamocodenyu.shoketa = 0
        Me.kamocodenyu.Shosu = False
        Me.kamocodenyu.Size = New System.Drawing.Size(60, 19)
        Me.kamocodenyu.TabEnter = True
        Me.kamocodenyu.TabIndex = 54
        Me.kamocodenyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.kamocodenyu.Value = "0"
        Me.kamocodenyu.zeroketa = 4
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(16, 133)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(117, 22)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "よろしいですか？"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(16, 81)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 22)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "勘定科目名"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(16, 41)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(66, 22)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "科目コード"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(31, 11)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(155, 21)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "勘定科目の変更"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.kakuninbtn2)
        Me.Panel2.Controls.Add(Me.kakuninbtn1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(593, 417)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(243, 72)
        Me.Panel2.TabIndex = 75
        '
        'kakuninbtn2
        '
        Me.kakuninbtn2.Location = New System.Drawing.Point(175, 28)
        Me.kakuninbtn2.Name = "kakuninbtn2"
        Me.kakuninbtn2.Size = New System.Drawing.Size(43, 20)
        Me.kakuninbtn2.TabIndex = 57
        Me.kakuninbtn2.Text = "中止"
        Me.kakuninbtn2.UseVisualStyleBackColor = True
        '
        'kakuninbtn1
        '
        Me.kakuninbtn1.Location = New System.Drawing.Point(126, 28)
        Me.kakuninbtn1.Name = "kakuninbtn1"
        Me.kakuninbtn1.Size = New System.Drawing.Size(43, 20)
        Me.kakuninbtn1.TabIndex = 56
        Me.kakuninbtn1.Text = "はい"
        Me.kakuninbtn1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 22)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "よろしいですか？"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 24)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "健康保険"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmshokamoku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(805, 505)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pickamohen)
        Me.Controls.Add(Me.pickamoku)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmshokamoku"
        Me.Text = "賞与科目の設定"
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pickamoku.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.pickamohen.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents kyukoumoku1 As System.Windows.Forms.Label
    Friend WithEvents Textex1 As NorraNex.textex
    Friend WithEvents sekamokumei1 As System.Windows.Forms.Label
    Friend WithEvents kyukoumoku2 As System.Windows.Forms.Label
    Friend WithEvents Textex3 As NorraNex.textex
    Friend WithEvents sekamokumei2 As System.Windows.Forms.Label
    Friend WithEvents kyukoumoku3 As System.Windows.Forms.Label
    Friend WithEvents Textex4 As NorraNex.textex
    Friend WithEvents sekamokumei3 As System.Windows.Forms.Label
    Friend WithEvents kyukoumoku4 As System.Windows.Forms.Label
    Friend WithEvents Textex5 As NorraNex.textex
    Friend WithEvents sekamokumei4 As System.Windows.Forms.Label
    Friend WithEvents kyukoumoku5 As System.Windows.Forms.Label
    Friend WithEvents Textex6 As NorraNex.textex
    Friend WithEvents sekamokumei5 As System.Windows.Forms.Label
    Friend WithEvents kyukoumoku6 As System.Windows.Forms.Label
    Friend WithEvents Textex7 As NorraNex.textex
    Friend WithEvents sekamokumei6 As System.Windows.Forms.Label
    Friend WithEvents kyukoumoku7 As System.Windows.Forms.Label
    Friend WithEvents Textex8 As NorraNex.textex
    Friend WithEvents sekamokumei7 As System.Windows.Forms.Label
    Friend WithEvents kyukoumoku8 As System.Windows.Forms.Label
    Friend WithEvents Textex9 As NorraNex.textex
    Friend WithEvents sekamokumei8 As System.Windows.Forms.Label
    Friend WithEvents kyukoumoku9 As System.Windows.Forms.Label
    Friend WithEvents sekamokumei9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pickamoku As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Public WithEvents lblkamoku1 As System.Windows.Forms.Label
    Public WithEvents lblkamoku6 As System.Windows.Forms.Label
    Public WithEvents lblkamoku11 As System.Windows.Forms.Label
    Public WithEvents lblkamoku2 As System.Windows.Forms.Label
    Public WithEvents lblkamoku7 As System.Windows.Forms.Label
    Public WithEvents lblkamoku12 As System.Windows.Forms.Label
    Public WithEvents lblkamoku3 As System.Windows.Forms.Label
    Public WithEvents lblkamoku8 As System.Windows.Forms.Label
    Public WithEvents lblkamoku13 As System.Windows.Forms.Label
    Public WithEvents lblkamoku4 As System.Windows.Forms.Label
    Public WithEvents lblkamoku9 As System.Windows.Forms.Label
    Public WithEvents lblkamoku14 As System.Windows.Forms.Label
    Public WithEvents lblkamoku5 As System.Windows.Forms.Label
    Public WithEvents lblkamoku10 As System.Windows.Forms.Label
    Public WithEvents lblkamoku15 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents pickamohen As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents kamomeinyu As NorraNex.textmoji
    Friend WithEvents kamocodenyu As NorraNex.textex
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents kakuninbtn2 As System.Windows.Forms.Button
    Friend WithEvents kakuninbtn1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Textex2 As NorraNex.textex
End Class
