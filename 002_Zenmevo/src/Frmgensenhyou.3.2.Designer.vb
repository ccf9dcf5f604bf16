Partial Class Frmgensenhyou
    Inherits System.Windows.Forms.Form

End Class
