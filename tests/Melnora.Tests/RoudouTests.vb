Imports Xunit

''' <summary>008 Melnora: the labour-insurance base-wage summary of the insurance year.</summary>
Public Class RoudouTests
    ''' <summary>Makes the (only) employee a regular employee (役職 4 社員) through 005's entry screen.</summary>
    Private Sub MakeRegular(ByVal no As Integer)
        Dim k As Form = OpenEmployee(no)
        Fill(k, "datanyu11", "4")
        Click(k, "Button1")
        CloseBkisonyu()
    End Sub

    <Fact>
    Public Sub HaiPrintsTheYearWithItsPayAndTotals()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("労働花子", "ロウドウハナコ")
        MakeRegular(no)
        EnterSalary(1, no, 254321)
        EnterBonus(1, no, 400000, #3/31/2025#)
        Dim f As New Melnora.Frmroudou()
        f.Show()
        Application.DoEvents()
        Ctl(f, "Button1").Focus()
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim text = PrintedWith(t, "製造経費")
        Assert.Matches("7年\s*1月\s+1\s+254,321", text)
        Assert.Matches("賞与\s*7年\s*3月\s+1\s+400,000", text)
        Assert.Matches("合\s+計\s+1\s+654,321", text)
        Assert.Contains("一般経費", text)
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub
End Class
