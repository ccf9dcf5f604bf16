''' <summary>
''' Constructing an instance runs InitializeComponent, which sets up its components before use.
''' </summary>
Public Class CsmkihonA

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
