Imports Xunit

''' <summary>008 Melnora: the labour-insurance base-wage summary of the insurance year.</summary>
Public Class RoudouTests
    ''' <summary>Makes the employee a regular employee (役職 4 社員) through 005's entry screen, born as given (era code, yymmdd).</summary>
    Private Sub MakeRegular(ByVal no As Integer, Optional ByVal era As String = "3", Optional ByVal born As String = "630415")
        Dim k As Form = OpenEmployee(no)
        Fill(k, "datanyu5", era)
        Fill(k, "datanyu6", born)
        Fill(k, "datanyu11", "4")
        Click(k, "Button1")
        CloseBkisonyu()
    End Sub

    ''' <summary>Shows the summary, prints it (OK in the print dialog) and gives the text printed.</summary>
    Private Function PrintSummary(ByVal f As Melnora.Frmroudou) As String
        f.Show()
        Application.DoEvents()
        Ctl(f, "Button1").Focus()
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Return PrintedWith(t, "製造経費")
    End Function

    <Fact>
    Public Sub HaiPrintsTheYearWithItsPayAndTotals()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("労働花子", "ロウドウハナコ")
        MakeRegular(no)
        EnterSalary(1, no, 254321)
        EnterBonus(1, no, 400000, #3/31/2025#)
        Dim f As New Melnora.Frmroudou()
        Dim text = PrintSummary(f)
        Assert.Matches("7年\s*1月\s+1\s+254,321", text)
        Assert.Matches("賞与\s*7年\s*3月\s+1\s+400,000", text)
        Assert.Matches("合\s+計\s+1\s+654,321", text)
        Assert.Contains("一般経費", text)
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>An employee born in 平成 after one born in 昭和5 is not counted as an exempt older worker (免除高年齢労働者, the last two columns).</summary>
    <Fact>
    Public Sub AnEmployeeOfAnotherEraIsNotTakenAsOldAsTheOneBefore()
        NewWorkFolder()
        RegisterCompany()
        Dim older = AddEmployee("昭和太郎", "ショウワタロウ")
        Dim younger = AddEmployee("平成次郎", "ヘイセイジロウ")
        MakeRegular(older, "3", "050515")
        MakeRegular(younger, "4", "020415")
        EnterSalary(1, older, 300000)
        EnterSalary(1, younger, 200000)
        Dim f As New Melnora.Frmroudou()
        Assert.Matches("(?m)7年\s*1月\s+2\s+500,000.*\s1\s+300,000\s*$", PrintSummary(f))
        Click(f, "Button2")
    End Sub
End Class
