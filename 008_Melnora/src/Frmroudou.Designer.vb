<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmroudou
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
    Me.Button2 = New System.Windows.Forms.Button
    Me.Button1 = New System.Windows.Forms.Button
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.CsmDocument1 = New NorraNex.CsmDocument
    Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
    Me.SuspendLayout()
    '
    'Button2
    '
    Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.Button2.Location = New System.Drawing.Point(384, 208)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(100, 39)
    Me.Button2.TabIndex = 9
    Me.Button2.Text = "終了"
    Me.Button2.UseVisualStyleBackColor = False
    '
    'Button1
    '
    Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.Button1.Location = New System.Drawing.Point(256, 208)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(100, 39)
    Me.Button1.TabIndex = 8
    Me.Button1.Text = "はい"
    Me.Button1.UseVisualStyleBackColor = False
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(93, 208)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(176, 40)
    Me.Label3.TabIndex = 7
    Me.Label3.Text = "よろしいでしょうか？"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label2.Location = New System.Drawing.Point(162, 110)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(282, 40)
    Me.Label2.TabIndex = 6
    Me.Label2.Text = "労働保険料の計算基礎を印刷します"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label1.Location = New System.Drawing.Point(162, 49)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(282, 40)
    Me.Label1.TabIndex = 5
    Me.Label1.Text = "労働保険料の計算基礎の印刷"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'CsmDocument1
    '
    Me.CsmDocument1.DocumentName = "労働基礎印刷"
    '
    'PrintDialog1
    '
    Me.PrintDialog1.UseEXDialog = True
    '
    'frmroudou
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(656, 327)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Name = "frmroudou"
    Me.Text = "労働保険料の基礎の印刷"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents CsmDocument1 As NorraNex.CsmDocument
  Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

End Class
