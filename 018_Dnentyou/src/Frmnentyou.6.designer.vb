<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmnentyou
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
