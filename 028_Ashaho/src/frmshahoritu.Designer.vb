<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmshahoritu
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Textex1 = New NorraNex.textex()
        Me.Textex2 = New NorraNex.textex()
        Me.Textex3 = New NorraNex.textex()
        Me.Textex4 = New NorraNex.textex()
        Me.Textex5 = New NorraNex.textex()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Textex6 = New NorraNex.textex()
        Me.Textex7 = New NorraNex.textex()
        Me.Textex8 = New NorraNex.textex()
        Me.Textex9 = New NorraNex.textex()
        Me.Textex10 = New NorraNex.textex()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Textex11 = New NorraNex.textex()
        Me.Textex12 = New NorraNex.textex()
        Me.Textex13 = New NorraNex.textex()
        Me.Textex14 = New NorraNex.textex()
        Me.Textex15 = New NorraNex.textex()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Textex16 = New NorraNex.textex()
        Me.Textex17 = New NorraNex.textex()
        Me.Textex18 = New NorraNex.textex()
        Me.Textex19 = New NorraNex.textex()
        Me.Textex20 = New NorraNex.textex()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Textex21 = New NorraNex.textex()
        Me.Textex22 = New NorraNex.textex()
        Me.Textex23 = New NorraNex.textex()
        Me.Textex24 = New NorraNex.textex()
        Me.Textex25 = New NorraNex.textex()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Textex26 = New NorraNex.textex()
        Me.Textex27 = New NorraNex.textex()
        Me.Textex28 = New NorraNex.textex()
        Me.Textex29 = New NorraNex.textex()
        Me.Textex30 = New NorraNex.textex()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Textex31 = New NorraNex.textex()
        Me.Textex32 = New NorraNex.textex()
        Me.Textex33 = New NorraNex.textex()
        Me.Textex34 = New NorraNex.textex()
        Me.Textex35 = New NorraNex.textex()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Textex36 = New NorraNex.textex()
        Me.Textex37 = New NorraNex.textex()
        Me.Textex38 = New NorraNex.textex()
        Me.Textex39 = New NorraNex.textex()
        Me.Textex40 = New NorraNex.textex()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Textex41 = New NorraNex.textex()
        Me.Textex42 = New NorraNex.textex()
        Me.Textex43 = New NorraNex.textex()
        Me.Textex44 = New NorraNex.textex()
        Me.Textex45 = New NorraNex.textex()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Textex46 = New NorraNex.textex()
        Me.Textex47 = New NorraNex.textex()
        Me.Textex48 = New NorraNex.textex()
        Me.Textex49 = New NorraNex.textex()
        Me.Textex50 = New NorraNex.textex()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Textex51 = New NorraNex.textex()
        Me.Textex52 = New NorraNex.textex()
        Me.Textex53 = New NorraNex.textex()
        Me.Textex54 = New NorraNex.textex()
        Me.Textex55 = New NorraNex.textex()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Textex56 = New NorraNex.textex()
        Me.Textex57 = New NorraNex.textex()
        Me.Textex58 = New NorraNex.textex()
        Me.Textex59 = New NorraNex.textex()
        Me.Textex60 = New NorraNex.textex()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Textex61 = New NorraNex.textex()
        Me.Textex62 = New NorraNex.textex()
        Me.Textex63 = New NorraNex.textex()
        Me.Textex64 = New NorraNex.textex()
        Me.Textex65 = New NorraNex.textex()
        Me.nenhyouji = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex18)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex19)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex20)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex21)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex22)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex24)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex25)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex26)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex27)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex28)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex29)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex30)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex31)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex32)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex33)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex34)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex35)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex36)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex37)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex38)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex39)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex40)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex41)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex42)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex43)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex44)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex45)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex46)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex47)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex48)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex49)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex50)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex51)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex52)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex53)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex54)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex55)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex56)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex57)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex58)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex59)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex60)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex61)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex62)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex63)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex64)
        Me.FlowLayoutPanel1.Controls.Add(Me.Textex65)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(99, 115)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(601, 329)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 25)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "前１２月"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex1
        '
        Me.Textex1.Canma = False
        Me.Textex1.hyozero = False
        Me.Textex1.Location = New System.Drawing.Point(87, 3)
        Me.Textex1.Name = "Textex1"
        Me.Textex1.shoketa = 2
        Me.Textex1.Shosu = True
        Me.Textex1.Size = New System.Drawing.Size(95, 19)
        Me.Textex1.TabEnter = True
        Me.Textex1.TabIndex = 0
        Me.Textex1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex1.Value = "0"
        Me.Textex1.zeroketa = 4
        '
        'Textex2
        '
        Me.Textex2.Canma = False
        Me.Textex2.hyozero = False
        Me.Textex2.Location = New System.Drawing.Point(188, 3)
        Me.Textex2.Name = "Textex2"
        Me.Textex2.shoketa = 2
        Me.Textex2.Shosu = True
        Me.Textex2.Size = New System.Drawing.Size(95, 19)
        Me.Textex2.TabEnter = True
        Me.Textex2.TabIndex = 1
        Me.Textex2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex2.Value = "0"
        Me.Textex2.zeroketa = 4
        '
        'Textex3
        '
        Me.Textex3.Canma = False
        Me.Textex3.hyozero = False
        Me.Textex3.Location = New System.Drawing.Point(289, 3)
        Me.Textex3.Name = "Textex3"
        Me.Textex3.shoketa = 2
        Me.Textex3.Shosu = True
        Me.Textex3.Size = New System.Drawing.Size(95, 19)
        Me.Textex3.TabEnter = True
        Me.Textex3.TabIndex = 2
        Me.Textex3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex3.Value = "0"
        Me.Textex3.zeroketa = 4
        '
        'Textex4
        '
        Me.Textex4.Canma = False
        Me.Textex4.hyozero = False
        Me.Textex4.Location = New System.Drawing.Point(390, 3)
        Me.Textex4.Name = "Textex4"
        Me.Textex4.shoketa = 2
        Me.Textex4.Shosu = True
        Me.Textex4.Size = New System.Drawing.Size(95, 19)
        Me.Textex4.TabEnter = True
        Me.Textex4.TabIndex = 3
        Me.Textex4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex4.Value = "0"
        Me.Textex4.zeroketa = 4
        '
        'Textex5
        '
        Me.Textex5.Canma = False
        Me.Textex5.hyozero = False
        Me.Textex5.Location = New System.Drawing.Point(491, 3)
        Me.Textex5.Name = "Textex5"
        Me.Textex5.shoketa = 2
        Me.Textex5.Shosu = True
        Me.Textex5.Size = New System.Drawing.Size(95, 19)
        Me.Textex5.TabEnter = True
        Me.Textex5.TabIndex = 4
        Me.Textex5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex5.Value = "0"
        Me.Textex5.zeroketa = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 25)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "１月"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex6
        '
        Me.Textex6.Canma = False
        Me.Textex6.hyozero = False
        Me.Textex6.Location = New System.Drawing.Point(87, 28)
        Me.Textex6.Name = "Textex6"
        Me.Textex6.shoketa = 2
        Me.Textex6.Shosu = True
        Me.Textex6.Size = New System.Drawing.Size(95, 19)
        Me.Textex6.TabEnter = True
        Me.Textex6.TabIndex = 5
        Me.Textex6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex6.Value = "0"
        Me.Textex6.zeroketa = 4
        '
        'Textex7
        '
        Me.Textex7.Canma = False
        Me.Textex7.hyozero = False
        Me.Textex7.Location = New System.Drawing.Point(188, 28)
        Me.Textex7.Name = "Textex7"
        Me.Textex7.shoketa = 2
        Me.Textex7.Shosu = True
        Me.Textex7.Size = New System.Drawing.Size(95, 19)
        Me.Textex7.TabEnter = True
        Me.Textex7.TabIndex = 6
        Me.Textex7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex7.Value = "0"
        Me.Textex7.zeroketa = 4
        '
        'Textex8
        '
        Me.Textex8.Canma = False
        Me.Textex8.hyozero = False
        Me.Textex8.Location = New System.Drawing.Point(289, 28)
        Me.Textex8.Name = "Textex8"
        Me.Textex8.shoketa = 2
        Me.Textex8.Shosu = True
        Me.Textex8.Size = New System.Drawing.Size(95, 19)
        Me.Textex8.TabEnter = True
        Me.Textex8.TabIndex = 7
        Me.Textex8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex8.Value = "0"
        Me.Textex8.zeroketa = 4
        '
        'Textex9
        '
        Me.Textex9.Canma = False
        Me.Textex9.hyozero = False
        Me.Textex9.Location = New System.Drawing.Point(390, 28)
        Me.Textex9.Name = "Textex9"
        Me.Textex9.shoketa = 2
        Me.Textex9.Shosu = True
        Me.Textex9.Size = New System.Drawing.Size(95, 19)
        Me.Textex9.TabEnter = True
        Me.Textex9.TabIndex = 8
        Me.Textex9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex9.Value = "0"
        Me.Textex9.zeroketa = 4
        '
        'Textex10
        '
        Me.Textex10.Canma = False
        Me.Textex10.hyozero = False
        Me.Textex10.Location = New System.Drawing.Point(491, 28)
        Me.Textex10.Name = "Textex10"
        Me.Textex10.shoketa = 2
        Me.Textex10.Shosu = True
        Me.Textex10.Size = New System.Drawing.Size(95, 19)
        Me.Textex10.TabEnter = True
        Me.Textex10.TabIndex = 9
        Me.Textex10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex10.Value = "0"
        Me.Textex10.zeroketa = 4
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 25)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "２月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex11
        '
        Me.Textex11.Canma = False
        Me.Textex11.hyozero = False
        Me.Textex11.Location = New System.Drawing.Point(87, 53)
        Me.Textex11.Name = "Textex11"
        Me.Textex11.shoketa = 2
        Me.Textex11.Shosu = True
        Me.Textex11.Size = New System.Drawing.Size(95, 19)
        Me.Textex11.TabEnter = True
        Me.Textex11.TabIndex = 10
        Me.Textex11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex11.Value = "0"
        Me.Textex11.zeroketa = 4
        '
        'Textex12
        '
        Me.Textex12.Canma = False
        Me.Textex12.hyozero = False
        Me.Textex12.Location = New System.Drawing.Point(188, 53)
        Me.Textex12.Name = "Textex12"
        Me.Textex12.shoketa = 2
        Me.Textex12.Shosu = True
        Me.Textex12.Size = New System.Drawing.Size(95, 19)
        Me.Textex12.TabEnter = True
        Me.Textex12.TabIndex = 11
        Me.Textex12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex12.Value = "0"
        Me.Textex12.zeroketa = 4
        '
        'Textex13
        '
        Me.Textex13.Canma = False
        Me.Textex13.hyozero = False
        Me.Textex13.Location = New System.Drawing.Point(289, 53)
        Me.Textex13.Name = "Textex13"
        Me.Textex13.shoketa = 2
        Me.Textex13.Shosu = True
        Me.Textex13.Size = New System.Drawing.Size(95, 19)
        Me.Textex13.TabEnter = True
        Me.Textex13.TabIndex = 12
        Me.Textex13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex13.Value = "0"
        Me.Textex13.zeroketa = 4
        '
        'Textex14
        '
        Me.Textex14.Canma = False
        Me.Textex14.hyozero = False
        Me.Textex14.Location = New System.Drawing.Point(390, 53)
        Me.Textex14.Name = "Textex14"
        Me.Textex14.shoketa = 2
        Me.Textex14.Shosu = True
        Me.Textex14.Size = New System.Drawing.Size(95, 19)
        Me.Textex14.TabEnter = True
        Me.Textex14.TabIndex = 13
        Me.Textex14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex14.Value = "0"
        Me.Textex14.zeroketa = 4
        '
        'Textex15
        '
        Me.Textex15.Canma = False
        Me.Textex15.hyozero = False
        Me.Textex15.Location = New System.Drawing.Point(491, 53)
        Me.Textex15.Name = "Textex15"
        Me.Textex15.shoketa = 2
        Me.Textex15.Shosu = True
        Me.Textex15.Size = New System.Drawing.Size(95, 19)
        Me.Textex15.TabEnter = True
        Me.Textex15.TabIndex = 14
        Me.Textex15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex15.Value = "0"
        Me.Textex15.zeroketa = 4
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 25)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "３月"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex16
        '
        Me.Textex16.Canma = False
        Me.Textex16.hyozero = False
        Me.Textex16.Location = New System.Drawing.Point(87, 78)
        Me.Textex16.Name = "Textex16"
        Me.Textex16.shoketa = 2
        Me.Textex16.Shosu = True
        Me.Textex16.Size = New System.Drawing.Size(95, 19)
        Me.Textex16.TabEnter = True
        Me.Textex16.TabIndex = 15
        Me.Textex16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex16.Value = "0"
        Me.Textex16.zeroketa = 4
        '
        'Textex17
        '
        Me.Textex17.Canma = False
        Me.Textex17.hyozero = False
        Me.Textex17.Location = New System.Drawing.Point(188, 78)
        Me.Textex17.Name = "Textex17"
        Me.Textex17.shoketa = 2
        Me.Textex17.Shosu = True
        Me.Textex17.Size = New System.Drawing.Size(95, 19)
        Me.Textex17.TabEnter = True
        Me.Textex17.TabIndex = 16
        Me.Textex17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex17.Value = "0"
        Me.Textex17.zeroketa = 4
        '
        'Textex18
        '
        Me.Textex18.Canma = False
        Me.Textex18.hyozero = False
        Me.Textex18.Location = New System.Drawing.Point(289, 78)
        Me.Textex18.Name = "Textex18"
        Me.Textex18.shoketa = 2
        Me.Textex18.Shosu = True
        Me.Textex18.Size = New System.Drawing.Size(95, 19)
        Me.Textex18.TabEnter = True
        Me.Textex18.TabIndex = 17
        Me.Textex18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex18.Value = "0"
        Me.Textex18.zeroketa = 4
        '
        'Textex19
        '
        Me.Textex19.Canma = False
        Me.Textex19.hyozero = False
        Me.Textex19.Location = New System.Drawing.Point(390, 78)
        Me.Textex19.Name = "Textex19"
        Me.Textex19.shoketa = 2
        Me.Textex19.Shosu = True
        Me.Textex19.Size = New System.Drawing.Size(95, 19)
        Me.Textex19.TabEnter = True
        Me.Textex19.TabIndex = 18
        Me.Textex19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex19.Value = "0"
        Me.Textex19.zeroketa = 4
        '
        'Textex20
        '
        Me.Textex20.Canma = False
        Me.Textex20.hyozero = False
        Me.Textex20.Location = New System.Drawing.Point(491, 78)
        Me.Textex20.Name = "Textex20"
        Me.Textex20.shoketa = 2
        Me.Textex20.Shosu = True
        Me.Textex20.Size = New System.Drawing.Size(95, 19)
        Me.Textex20.TabEnter = True
        Me.Textex20.TabIndex = 19
        Me.Textex20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex20.Value = "0"
        Me.Textex20.zeroketa = 4
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 25)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "４月"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex21
        '
        Me.Textex21.Canma = False
        Me.Textex21.hyozero = False
        Me.Textex21.Location = New System.Drawing.Point(87, 103)
        Me.Textex21.Name = "Textex21"
        Me.Textex21.shoketa = 2
        Me.Textex21.Shosu = True
        Me.Textex21.Size = New System.Drawing.Size(95, 19)
        Me.Textex21.TabEnter = True
        Me.Textex21.TabIndex = 20
        Me.Textex21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex21.Value = "0"
        Me.Textex21.zeroketa = 4
        '
        'Textex22
        '
        Me.Textex22.Canma = False
        Me.Textex22.hyozero = False
        Me.Textex22.Location = New System.Drawing.Point(188, 103)
        Me.Textex22.Name = "Textex22"
        Me.Textex22.shoketa = 2
        Me.Textex22.Shosu = True
        Me.Textex22.Size = New System.Drawing.Size(95, 19)
        Me.Textex22.TabEnter = True
        Me.Textex22.TabIndex = 21
        Me.Textex22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex22.Value = "0"
        Me.Textex22.zeroketa = 4
        '
        'Textex23
        '
        Me.Textex23.Canma = False
        Me.Textex23.hyozero = False
        Me.Textex23.Location = New System.Drawing.Point(289, 103)
        Me.Textex23.Name = "Textex23"
        Me.Textex23.shoketa = 2
        Me.Textex23.Shosu = True
        Me.Textex23.Size = New System.Drawing.Size(95, 19)
        Me.Textex23.TabEnter = True
        Me.Textex23.TabIndex = 22
        Me.Textex23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex23.Value = "0"
        Me.Textex23.zeroketa = 4
        '
        'Textex24
        '
        Me.Textex24.Canma = False
        Me.Textex24.hyozero = False
        Me.Textex24.Location = New System.Drawing.Point(390, 103)
        Me.Textex24.Name = "Textex24"
        Me.Textex24.shoketa = 2
        Me.Textex24.Shosu = True
        Me.Textex24.Size = New System.Drawing.Size(95, 19)
        Me.Textex24.TabEnter = True
        Me.Textex24.TabIndex = 23
        Me.Textex24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex24.Value = "0"
        Me.Textex24.zeroketa = 4
        '
        'Textex25
        '
        Me.Textex25.Canma = False
        Me.Textex25.hyozero = False
        Me.Textex25.Location = New System.Drawing.Point(491, 103)
        Me.Textex25.Name = "Textex25"
        Me.Textex25.shoketa = 2
        Me.Textex25.Shosu = True
        Me.Textex25.Size = New System.Drawing.Size(95, 19)
        Me.Textex25.TabEnter = True
        Me.Textex25.TabIndex = 24
        Me.Textex25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex25.Value = "0"
        Me.Textex25.zeroketa = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 22)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "５月"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex26
        '
        Me.Textex26.Canma = False
        Me.Textex26.hyozero = False
        Me.Textex26.Location = New System.Drawing.Point(87, 128)
        Me.Textex26.Name = "Textex26"
        Me.Textex26.shoketa = 2
        Me.Textex26.Shosu = True
        Me.Textex26.Size = New System.Drawing.Size(95, 19)
        Me.Textex26.TabEnter = True
        Me.Textex26.TabIndex = 25
        Me.Textex26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex26.Value = "0"
        Me.Textex26.zeroketa = 4
        '
        'Textex27
        '
        Me.Textex27.Canma = False
        Me.Textex27.hyozero = False
        Me.Textex27.Location = New System.Drawing.Point(188, 128)
        Me.Textex27.Name = "Textex27"
        Me.Textex27.shoketa = 2
        Me.Textex27.Shosu = True
        Me.Textex27.Size = New System.Drawing.Size(95, 19)
        Me.Textex27.TabEnter = True
        Me.Textex27.TabIndex = 26
        Me.Textex27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex27.Value = "0"
        Me.Textex27.zeroketa = 4
        '
        'Textex28
        '
        Me.Textex28.Canma = False
        Me.Textex28.hyozero = False
        Me.Textex28.Location = New System.Drawing.Point(289, 128)
        Me.Textex28.Name = "Textex28"
        Me.Textex28.shoketa = 2
        Me.Textex28.Shosu = True
        Me.Textex28.Size = New System.Drawing.Size(95, 19)
        Me.Textex28.TabEnter = True
        Me.Textex28.TabIndex = 27
        Me.Textex28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex28.Value = "0"
        Me.Textex28.zeroketa = 4
        '
        'Textex29
        '
        Me.Textex29.Canma = False
        Me.Textex29.hyozero = False
        Me.Textex29.Location = New System.Drawing.Point(390, 128)
        Me.Textex29.Name = "Textex29"
        Me.Textex29.shoketa = 2
        Me.Textex29.Shosu = True
        Me.Textex29.Size = New System.Drawing.Size(95, 19)
        Me.Textex29.TabEnter = True
        Me.Textex29.TabIndex = 28
        Me.Textex29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex29.Value = "0"
        Me.Textex29.zeroketa = 4
        '
        'Textex30
        '
        Me.Textex30.Canma = False
        Me.Textex30.hyozero = False
        Me.Textex30.Location = New System.Drawing.Point(491, 128)
        Me.Textex30.Name = "Textex30"
        Me.Textex30.shoketa = 2
        Me.Textex30.Shosu = True
        Me.Textex30.Size = New System.Drawing.Size(95, 19)
        Me.Textex30.TabEnter = True
        Me.Textex30.TabIndex = 29
        Me.Textex30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex30.Value = "0"
        Me.Textex30.zeroketa = 4
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 150)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 25)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "６月"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex31
        '
        Me.Textex31.Canma = False
        Me.Textex31.hyozero = False
        Me.Textex31.Location = New System.Drawing.Point(87, 153)
        Me.Textex31.Name = "Textex31"
        Me.Textex31.shoketa = 2
        Me.Textex31.Shosu = True
        Me.Textex31.Size = New System.Drawing.Size(95, 19)
        Me.Textex31.TabEnter = True
        Me.Textex31.TabIndex = 30
        Me.Textex31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex31.Value = "0"
        Me.Textex31.zeroketa = 4
        '
        'Textex32
        '
        Me.Textex32.Canma = False
        Me.Textex32.hyozero = False
        Me.Textex32.Location = New System.Drawing.Point(188, 153)
        Me.Textex32.Name = "Textex32"
        Me.Textex32.shoketa = 2
        Me.Textex32.Shosu = True
        Me.Textex32.Size = New System.Drawing.Size(95, 19)
        Me.Textex32.TabEnter = True
        Me.Textex32.TabIndex = 31
        Me.Textex32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex32.Value = "0"
        Me.Textex32.zeroketa = 4
        '
        'Textex33
        '
        Me.Textex33.Canma = False
        Me.Textex33.hyozero = False
        Me.Textex33.Location = New System.Drawing.Point(289, 153)
        Me.Textex33.Name = "Textex33"
        Me.Textex33.shoketa = 2
        Me.Textex33.Shosu = True
        Me.Textex33.Size = New System.Drawing.Size(95, 19)
        Me.Textex33.TabEnter = True
        Me.Textex33.TabIndex = 32
        Me.Textex33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex33.Value = "0"
        Me.Textex33.zeroketa = 4
        '
        'Textex34
        '
        Me.Textex34.Canma = False
        Me.Textex34.hyozero = False
        Me.Textex34.Location = New System.Drawing.Point(390, 153)
        Me.Textex34.Name = "Textex34"
        Me.Textex34.shoketa = 2
        Me.Textex34.Shosu = True
        Me.Textex34.Size = New System.Drawing.Size(95, 19)
        Me.Textex34.TabEnter = True
        Me.Textex34.TabIndex = 33
        Me.Textex34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex34.Value = "0"
        Me.Textex34.zeroketa = 4
        '
        'Textex35
        '
        Me.Textex35.Canma = False
        Me.Textex35.hyozero = False
        Me.Textex35.Location = New System.Drawing.Point(491, 153)
        Me.Textex35.Name = "Textex35"
        Me.Textex35.shoketa = 2
        Me.Textex35.Shosu = True
        Me.Textex35.Size = New System.Drawing.Size(95, 19)
        Me.Textex35.TabEnter = True
        Me.Textex35.TabIndex = 34
        Me.Textex35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex35.Value = "0"
        Me.Textex35.zeroketa = 4
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 25)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "７月"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex36
        '
        Me.Textex36.Canma = False
        Me.Textex36.hyozero = False
        Me.Textex36.Location = New System.Drawing.Point(87, 178)
        Me.Textex36.Name = "Textex36"
        Me.Textex36.shoketa = 2
        Me.Textex36.Shosu = True
        Me.Textex36.Size = New System.Drawing.Size(95, 19)
        Me.Textex36.TabEnter = True
        Me.Textex36.TabIndex = 35
        Me.Textex36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex36.Value = "0"
        Me.Textex36.zeroketa = 4
        '
        'Textex37
        '
        Me.Textex37.Canma = False
        Me.Textex37.hyozero = False
        Me.Textex37.Location = New System.Drawing.Point(188, 178)
        Me.Textex37.Name = "Textex37"
        Me.Textex37.shoketa = 2
        Me.Textex37.Shosu = True
        Me.Textex37.Size = New System.Drawing.Size(95, 19)
        Me.Textex37.TabEnter = True
        Me.Textex37.TabIndex = 36
        Me.Textex37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex37.Value = "0"
        Me.Textex37.zeroketa = 4
        '
        'Textex38
        '
        Me.Textex38.Canma = False
        Me.Textex38.hyozero = False
        Me.Textex38.Location = New System.Drawing.Point(289, 178)
        Me.Textex38.Name = "Textex38"
        Me.Textex38.shoketa = 2
        Me.Textex38.Shosu = True
        Me.Textex38.Size = New System.Drawing.Size(95, 19)
        Me.Textex38.TabEnter = True
        Me.Textex38.TabIndex = 37
        Me.Textex38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex38.Value = "0"
        Me.Textex38.zeroketa = 4
        '
        'Textex39
        '
        Me.Textex39.Canma = False
        Me.Textex39.hyozero = False
        Me.Textex39.Location = New System.Drawing.Point(390, 178)
        Me.Textex39.Name = "Textex39"
        Me.Textex39.shoketa = 2
        Me.Textex39.Shosu = True
        Me.Textex39.Size = New System.Drawing.Size(95, 19)
        Me.Textex39.TabEnter = True
        Me.Textex39.TabIndex = 38
        Me.Textex39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex39.Value = "0"
        Me.Textex39.zeroketa = 4
        '
        'Textex40
        '
        Me.Textex40.Canma = False
        Me.Textex40.hyozero = False
        Me.Textex40.Location = New System.Drawing.Point(491, 178)
        Me.Textex40.Name = "Textex40"
        Me.Textex40.shoketa = 2
        Me.Textex40.Shosu = True
        Me.Textex40.Size = New System.Drawing.Size(95, 19)
        Me.Textex40.TabEnter = True
        Me.Textex40.TabIndex = 39
        Me.Textex40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex40.Value = "0"
        Me.Textex40.zeroketa = 4
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 200)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 25)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "８月"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex41
        '
        Me.Textex41.Canma = False
        Me.Textex41.hyozero = False
        Me.Textex41.Location = New System.Drawing.Point(87, 203)
        Me.Textex41.Name = "Textex41"
        Me.Textex41.shoketa = 2
        Me.Textex41.Shosu = True
        Me.Textex41.Size = New System.Drawing.Size(95, 19)
        Me.Textex41.TabEnter = True
        Me.Textex41.TabIndex = 40
        Me.Textex41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex41.Value = "0"
        Me.Textex41.zeroketa = 4
        '
        'Textex42
        '
        Me.Textex42.Canma = False
        Me.Textex42.hyozero = False
        Me.Textex42.Location = New System.Drawing.Point(188, 203)
        Me.Textex42.Name = "Textex42"
        Me.Textex42.shoketa = 2
        Me.Textex42.Shosu = True
        Me.Textex42.Size = New System.Drawing.Size(95, 19)
        Me.Textex42.TabEnter = True
        Me.Textex42.TabIndex = 41
        Me.Textex42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex42.Value = "0"
        Me.Textex42.zeroketa = 4
        '
        'Textex43
        '
        Me.Textex43.Canma = False
        Me.Textex43.hyozero = False
        Me.Textex43.Location = New System.Drawing.Point(289, 203)
        Me.Textex43.Name = "Textex43"
        Me.Textex43.shoketa = 2
        Me.Textex43.Shosu = True
        Me.Textex43.Size = New System.Drawing.Size(95, 19)
        Me.Textex43.TabEnter = True
        Me.Textex43.TabIndex = 42
        Me.Textex43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex43.Value = "0"
        Me.Textex43.zeroketa = 4
        '
        'Textex44
        '
        Me.Textex44.Canma = False
        Me.Textex44.hyozero = False
        Me.Textex44.Location = New System.Drawing.Point(390, 203)
        Me.Textex44.Name = "Textex44"
        Me.Textex44.shoketa = 2
        Me.Textex44.Shosu = True
        Me.Textex44.Size = New System.Drawing.Size(95, 19)
        Me.Textex44.TabEnter = True
        Me.Textex44.TabIndex = 43
        Me.Textex44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex44.Value = "0"
        Me.Textex44.zeroketa = 4
        '
        'Textex45
        '
        Me.Textex45.Canma = False
        Me.Textex45.hyozero = False
        Me.Textex45.Location = New System.Drawing.Point(491, 203)
        Me.Textex45.Name = "Textex45"
        Me.Textex45.shoketa = 2
        Me.Textex45.Shosu = True
        Me.Textex45.Size = New System.Drawing.Size(95, 19)
        Me.Textex45.TabEnter = True
        Me.Textex45.TabIndex = 44
        Me.Textex45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex45.Value = "0"
        Me.Textex45.zeroketa = 4
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 225)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 25)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "９月"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex46
        '
        Me.Textex46.Canma = False
        Me.Textex46.hyozero = False
        Me.Textex46.Location = New System.Drawing.Point(87, 228)
        Me.Textex46.Name = "Textex46"
        Me.Textex46.shoketa = 2
        Me.Textex46.Shosu = True
        Me.Textex46.Size = New System.Drawing.Size(95, 19)
        Me.Textex46.TabEnter = True
        Me.Textex46.TabIndex = 45
        Me.Textex46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex46.Value = "0"
        Me.Textex46.zeroketa = 4
        '
        'Textex47
        '
        Me.Textex47.Canma = False
        Me.Textex47.hyozero = False
        Me.Textex47.Location = New System.Drawing.Point(188, 228)
        Me.Textex47.Name = "Textex47"
        Me.Textex47.shoketa = 2
        Me.Textex47.Shosu = True
        Me.Textex47.Size = New System.Drawing.Size(95, 19)
        Me.Textex47.TabEnter = True
        Me.Textex47.TabIndex = 46
        Me.Textex47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex47.Value = "0"
        Me.Textex47.zeroketa = 4
        '
        'Textex48
        '
        Me.Textex48.Canma = False
        Me.Textex48.hyozero = False
        Me.Textex48.Location = New System.Drawing.Point(289, 228)
        Me.Textex48.Name = "Textex48"
        Me.Textex48.shoketa = 2
        Me.Textex48.Shosu = True
        Me.Textex48.Size = New System.Drawing.Size(95, 19)
        Me.Textex48.TabEnter = True
        Me.Textex48.TabIndex = 47
        Me.Textex48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex48.Value = "0"
        Me.Textex48.zeroketa = 4
        '
        'Textex49
        '
        Me.Textex49.Canma = False
        Me.Textex49.hyozero = False
        Me.Textex49.Location = New System.Drawing.Point(390, 228)
        Me.Textex49.Name = "Textex49"
        Me.Textex49.shoketa = 2
        Me.Textex49.Shosu = True
        Me.Textex49.Size = New System.Drawing.Size(95, 19)
        Me.Textex49.TabEnter = True
        Me.Textex49.TabIndex = 48
        Me.Textex49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex49.Value = "0"
        Me.Textex49.zeroketa = 4
        '
        'Textex50
        '
        Me.Textex50.Canma = False
        Me.Textex50.hyozero = False
        Me.Textex50.Location = New System.Drawing.Point(491, 228)
        Me.Textex50.Name = "Textex50"
        Me.Textex50.shoketa = 2
        Me.Textex50.Shosu = True
        Me.Textex50.Size = New System.Drawing.Size(95, 19)
        Me.Textex50.TabEnter = True
        Me.Textex50.TabIndex = 49
        Me.Textex50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex50.Value = "0"
        Me.Textex50.zeroketa = 4
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 250)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 25)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "１０月"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex51
        '
        Me.Textex51.Canma = False
        Me.Textex51.hyozero = False
        Me.Textex51.Location = New System.Drawing.Point(87, 253)
        Me.Textex51.Name = "Textex51"
        Me.Textex51.shoketa = 2
        Me.Textex51.Shosu = True
        Me.Textex51.Size = New System.Drawing.Size(95, 19)
        Me.Textex51.TabEnter = True
        Me.Textex51.TabIndex = 50
        Me.Textex51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex51.Value = "0"
        Me.Textex51.zeroketa = 4
        '
        'Textex52
        '
        Me.Textex52.Canma = False
        Me.Textex52.hyozero = False
        Me.Textex52.Location = New System.Drawing.Point(188, 253)
        Me.Textex52.Name = "Textex52"
        Me.Textex52.shoketa = 2
        Me.Textex52.Shosu = True
        Me.Textex52.Size = New System.Drawing.Size(95, 19)
        Me.Textex52.TabEnter = True
        Me.Textex52.TabIndex = 51
        Me.Textex52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex52.Value = "0"
        Me.Textex52.zeroketa = 4
        '
        'Textex53
        '
        Me.Textex53.Canma = False
        Me.Textex53.hyozero = False
        Me.Textex53.Location = New System.Drawing.Point(289, 253)
        Me.Textex53.Name = "Textex53"
        Me.Textex53.shoketa = 2
        Me.Textex53.Shosu = True
        Me.Textex53.Size = New System.Drawing.Size(95, 19)
        Me.Textex53.TabEnter = True
        Me.Textex53.TabIndex = 52
        Me.Textex53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex53.Value = "0"
        Me.Textex53.zeroketa = 4
        '
        'Textex54
        '
        Me.Textex54.Canma = False
        Me.Textex54.hyozero = False
        Me.Textex54.Location = New System.Drawing.Point(390, 253)
        Me.Textex54.Name = "Textex54"
        Me.Textex54.shoketa = 2
        Me.Textex54.Shosu = True
        Me.Textex54.Size = New System.Drawing.Size(95, 19)
        Me.Textex54.TabEnter = True
        Me.Textex54.TabIndex = 53
        Me.Textex54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex54.Value = "0"
        Me.Textex54.zeroketa = 4
        '
        'Textex55
        '
        Me.Textex55.Canma = False
        Me.Textex55.hyozero = False
        Me.Textex55.Location = New System.Drawing.Point(491, 253)
        Me.Textex55.Name = "Textex55"
        Me.Textex55.shoketa = 2
        Me.Textex55.Shosu = True
        Me.Textex55.Size = New System.Drawing.Size(95, 19)
        Me.Textex55.TabEnter = True
        Me.Textex55.TabIndex = 54
        Me.Textex55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex55.Value = "0"
        Me.Textex55.zeroketa = 4
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 275)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 25)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "１１月"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex56
        '
        Me.Textex56.Canma = False
        Me.Textex56.hyozero = False
        Me.Textex56.Location = New System.Drawing.Point(87, 278)
        Me.Textex56.Name = "Textex56"
        Me.Textex56.shoketa = 2
        Me.Textex56.Shosu = True
        Me.Textex56.Size = New System.Drawing.Size(95, 19)
        Me.Textex56.TabEnter = True
        Me.Textex56.TabIndex = 55
        Me.Textex56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex56.Value = "0"
        Me.Textex56.zeroketa = 4
        '
        'Textex57
        '
        Me.Textex57.Canma = False
        Me.Textex57.hyozero = False
        Me.Textex57.Location = New System.Drawing.Point(188, 278)
        Me.Textex57.Name = "Textex57"
        Me.Textex57.shoketa = 2
        Me.Textex57.Shosu = True
        Me.Textex57.Size = New System.Drawing.Size(95, 19)
        Me.Textex57.TabEnter = True
        Me.Textex57.TabIndex = 56
        Me.Textex57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex57.Value = "0"
        Me.Textex57.zeroketa = 4
        '
        'Textex58
        '
        Me.Textex58.Canma = False
        Me.Textex58.hyozero = False
        Me.Textex58.Location = New System.Drawing.Point(289, 278)
        Me.Textex58.Name = "Textex58"
        Me.Textex58.shoketa = 2
        Me.Textex58.Shosu = True
        Me.Textex58.Size = New System.Drawing.Size(95, 19)
        Me.Textex58.TabEnter = True
        Me.Textex58.TabIndex = 57
        Me.Textex58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex58.Value = "0"
        Me.Textex58.zeroketa = 4
        '
        'Textex59
        '
        Me.Textex59.Canma = False
        Me.Textex59.hyozero = False
        Me.Textex59.Location = New System.Drawing.Point(390, 278)
        Me.Textex59.Name = "Textex59"
        Me.Textex59.shoketa = 2
        Me.Textex59.Shosu = True
        Me.Textex59.Size = New System.Drawing.Size(95, 19)
        Me.Textex59.TabEnter = True
        Me.Textex59.TabIndex = 58
        Me.Textex59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex59.Value = "0"
        Me.Textex59.zeroketa = 4
        '
        'Textex60
        '
        Me.Textex60.Canma = False
        Me.Textex60.hyozero = False
        Me.Textex60.Location = New System.Drawing.Point(491, 278)
        Me.Textex60.Name = "Textex60"
        Me.Textex60.shoketa = 2
        Me.Textex60.Shosu = True
        Me.Textex60.Size = New System.Drawing.Size(95, 19)
        Me.Textex60.TabEnter = True
        Me.Textex60.TabIndex = 59
        Me.Textex60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex60.Value = "0"
        Me.Textex60.zeroketa = 4
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 300)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 25)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "１２月"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Textex61
        '
        Me.Textex61.Canma = False
        Me.Textex61.hyozero = False
        Me.Textex61.Location = New System.Drawing.Point(87, 303)
        Me.Textex61.Name = "Textex61"
        Me.Textex61.shoketa = 2
        Me.Textex61.Shosu = True
        Me.Textex61.Size = New System.Drawing.Size(95, 19)
        Me.Textex61.TabEnter = True
        Me.Textex61.TabIndex = 60
        Me.Textex61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex61.Value = "0"
        Me.Textex61.zeroketa = 4
        '
        'Textex62
        '
        Me.Textex62.Canma = False
        Me.Textex62.hyozero = False
        Me.Textex62.Location = New System.Drawing.Point(188, 303)
        Me.Textex62.Name = "Textex62"
        Me.Textex62.shoketa = 2
        Me.Textex62.Shosu = True
        Me.Textex62.Size = New System.Drawing.Size(95, 19)
        Me.Textex62.TabEnter = True
        Me.Textex62.TabIndex = 61
        Me.Textex62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex62.Value = "0"
        Me.Textex62.zeroketa = 4
        '
        'Textex63
        '
        Me.Textex63.Canma = False
        Me.Textex63.hyozero = False
        Me.Textex63.Location = New System.Drawing.Point(289, 303)
        Me.Textex63.Name = "Textex63"
        Me.Textex63.shoketa = 2
        Me.Textex63.Shosu = True
        Me.Textex63.Size = New System.Drawing.Size(95, 19)
        Me.Textex63.TabEnter = True
        Me.Textex63.TabIndex = 62
        Me.Textex63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex63.Value = "0"
        Me.Textex63.zeroketa = 4
        '
        'Textex64
        '
        Me.Textex64.Canma = False
        Me.Textex64.hyozero = False
        Me.Textex64.Location = New System.Drawing.Point(390, 303)
        Me.Textex64.Name = "Textex64"
        Me.Textex64.shoketa = 2
        Me.Textex64.Shosu = True
        Me.Textex64.Size = New System.Drawing.Size(95, 19)
        Me.Textex64.TabEnter = True
        Me.Textex64.TabIndex = 63
        Me.Textex64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex64.Value = "0"
        Me.Textex64.zeroketa = 4
        '
        'Textex65
        '
        Me.Textex65.Canma = False
        Me.Textex65.hyozero = False
        Me.Textex65.Location = New System.Drawing.Point(491, 303)
        Me.Textex65.Name = "Textex65"
        Me.Textex65.shoketa = 2
        Me.Textex65.Shosu = True
        Me.Textex65.Size = New System.Drawing.Size(95, 19)
        Me.Textex65.TabEnter = True
        Me.Textex65.TabIndex = 64
        Me.Textex65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textex65.Value = "0"
        Me.Textex65.zeroketa = 4
        '
        'nenhyouji
        '
        Me.nenhyouji.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.nenhyouji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nenhyouji.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nenhyouji.Location = New System.Drawing.Point(102, 18)
        Me.nenhyouji.Name = "nenhyouji"
        Me.nenhyouji.Size = New System.Drawing.Size(99, 27)
        Me.nenhyouji.TabIndex = 2
        Me.nenhyouji.Text = "令和　　年分"
        Me.nenhyouji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(243, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(338, 27)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "社会保険料率の変更"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label20)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label22)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(99, 82)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(601, 30)
        Me.FlowLayoutPanel3.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 25)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "月"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(87, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 25)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "健康保険"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(188, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 25)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "介護保険"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(289, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 25)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "厚生年金"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(390, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 25)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "雇用保険Ａ"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(491, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 25)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "雇用保険Ｂ"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(269, 461)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 22)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "はい"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(105, 459)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(158, 25)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "よろしいですか？"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(367, 462)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 22)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "いいえ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(465, 461)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(92, 22)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "終了"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label25)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label26)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label23)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(99, 51)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(601, 28)
        Me.FlowLayoutPanel2.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("HGS教科書体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 25)
        Me.Label1.TabIndex = 14
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(87, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 25)
        Me.Label8.TabIndex = 15
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(188, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 25)
        Me.Label25.TabIndex = 16
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(289, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 25)
        Me.Label26.TabIndex = 17
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(390, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(193, 25)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "被保険者が負担すべき額"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(590, 456)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(147, 28)
        Me.Button4.TabIndex = 19
        Me.Button4.Text = "料率一括変更"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'frmshahoritu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(802, 493)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FlowLayoutPanel3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nenhyouji)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmshahoritu"
        Me.Text = "社会保険料率の変更"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Textex1 As NorraNex.textex
    Friend WithEvents Textex2 As NorraNex.textex
    Friend WithEvents Textex3 As NorraNex.textex
    Friend WithEvents Textex4 As NorraNex.textex
    Friend WithEvents Textex5 As NorraNex.textex
    Friend WithEvents Textex6 As NorraNex.textex
    Friend WithEvents Textex7 As NorraNex.textex
    Friend WithEvents Textex8 As NorraNex.textex
    Friend WithEvents Textex9 As NorraNex.textex
    Friend WithEvents Textex10 As NorraNex.textex
    Friend WithEvents Textex11 As NorraNex.textex
    Friend WithEvents Textex12 As NorraNex.textex
    Friend WithEvents Textex13 As NorraNex.textex
    Friend WithEvents Textex14 As NorraNex.textex
    Friend WithEvents Textex15 As NorraNex.textex
    Friend WithEvents Textex16 As NorraNex.textex
    Friend WithEvents Textex17 As NorraNex.textex
    Friend WithEvents Textex18 As NorraNex.textex
    Friend WithEvents Textex19 As NorraNex.textex
    Friend WithEvents Textex20 As NorraNex.textex
    Friend WithEvents Textex21 As NorraNex.textex
    Friend WithEvents Textex22 As NorraNex.textex
    Friend WithEvents Textex23 As NorraNex.textex
    Friend WithEvents Textex24 As NorraNex.textex
    Friend WithEvents Textex25 As NorraNex.textex
    Friend WithEvents Textex26 As NorraNex.textex
    Friend WithEvents Textex27 As NorraNex.textex
    Friend WithEvents Textex28 As NorraNex.textex
    Friend WithEvents Textex29 As NorraNex.textex
    Friend WithEvents Textex30 As NorraNex.textex
    Friend WithEvents Textex31 As NorraNex.textex
    Friend WithEvents Textex32 As NorraNex.textex
    Friend WithEvents Textex33 As NorraNex.textex
    Friend WithEvents Textex34 As NorraNex.textex
    Friend WithEvents Textex35 As NorraNex.textex
    Friend WithEvents Textex36 As NorraNex.textex
    Friend WithEvents Textex37 As NorraNex.textex
    Friend WithEvents Textex38 As NorraNex.textex
    Friend WithEvents Textex39 As NorraNex.textex
    Friend WithEvents Textex40 As NorraNex.textex
    Friend WithEvents Textex41 As NorraNex.textex
    Friend WithEvents Textex42 As NorraNex.textex
    Friend WithEvents Textex43 As NorraNex.textex
    Friend WithEvents Textex44 As NorraNex.textex
    Friend WithEvents Textex45 As NorraNex.textex
    Friend WithEvents Textex46 As NorraNex.textex
    Friend WithEvents Textex47 As NorraNex.textex
    Friend WithEvents Textex48 As NorraNex.textex
    Friend WithEvents Textex49 As NorraNex.textex
    Friend WithEvents Textex50 As NorraNex.textex
    Friend WithEvents Textex51 As NorraNex.textex
    Friend WithEvents Textex52 As NorraNex.textex
    Friend WithEvents Textex53 As NorraNex.textex
    Friend WithEvents Textex54 As NorraNex.textex
    Friend WithEvents Textex55 As NorraNex.textex
    Friend WithEvents Textex56 As NorraNex.textex
    Friend WithEvents Textex57 As NorraNex.textex
    Friend WithEvents Textex58 As NorraNex.textex
    Friend WithEvents Textex59 As NorraNex.textex
    Friend WithEvents Textex60 As NorraNex.textex
    Friend WithEvents Textex61 As NorraNex.textex
    Friend WithEvents Textex62 As NorraNex.textex
    Friend WithEvents Textex63 As NorraNex.textex
    Friend WithEvents Textex64 As NorraNex.textex
    Friend WithEvents Textex65 As NorraNex.textex
    Friend WithEvents nenhyouji As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
