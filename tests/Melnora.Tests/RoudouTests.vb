Imports Xunit

''' <summary>008 Melnora: the labour-insurance base-wage summary of the insurance year.</summary>
Public Class RoudouTests
    <Fact>
    Public Sub HaiPrintsTheYearWithItsPayAndTotals()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("労働花子", "ロウドウハナコ")
        EnterSalary(1, no, 254321)
        Dim f As New Melnora.Frmroudou()
        f.Show()
        Application.DoEvents()
        Ctl(f, "Button1").Focus()
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim text = PdfText(PrintedSince(t).Single())
        Console.WriteLine(text)
        Assert.Contains("254,321", text)
        Assert.Contains("製造経費", text)
        f.Dispose()
    End Sub
End Class
