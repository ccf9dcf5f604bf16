Partial Class frmgensenhyou
    Inherits System.Windows.Forms.Form

End Class
