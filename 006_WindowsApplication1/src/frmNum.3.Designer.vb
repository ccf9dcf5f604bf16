Partial Class frmNum
    Inherits System.Windows.Forms.Form

End Class
