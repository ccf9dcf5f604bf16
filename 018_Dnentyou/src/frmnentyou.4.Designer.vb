Partial Class frmnentyou
    Inherits System.Windows.Forms.Form

End Class
