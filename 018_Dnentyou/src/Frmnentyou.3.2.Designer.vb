Partial Class Frmnentyou
    Inherits System.Windows.Forms.Form

End Class
