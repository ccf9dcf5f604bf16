Partial Class VoucherPrintForm
    Inherits System.Windows.Forms.Form

End Class
