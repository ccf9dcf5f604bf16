Imports System.IO
Imports Xunit

''' <summary>033 Anouhusho: fees of the month (housyu.kyu) and the withholding tax payment slip.</summary>
Public Class PaymentSlipTests
    ''' <summary>A company with one employee and a bonus of 600,000 paid 令和7年6月30日; the month 6 entered.</summary>
    Private Function OpenJune() As Anouhusho.RemunerationForm
        ' Each call starts from a fresh work folder, so no fee rows are left from an earlier test.
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("納付太郎", "ﾉｳﾌﾀﾛｳ")
        EnterBonus(1, e, 600000)
        Dim f As New Anouhusho.RemunerationForm()
        f.Show()
        Application.DoEvents()
        Fill(f, "MonthInput", "6")
        ' Focusing PayDate0 commits the month 6 typed into MonthInput.
        Ctl(f, "PayDate0").Focus()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub FeesAreTakenFromTheFeeProgramsFile()
        Dim f = OpenJune()
        ' The fee program's export: company, date, payee, amount, tax, record count, flag.
        FileOpen(9, "c:\csvhou\7houdata.txt", OpenMode.Output)
        WriteLine(9, "テスト商事", "070610", "山田税理士事務所", "100000", "10210", "2", "1")
        WriteLine(9, "テスト商事", "070710", "七月の事務所", "50000", "5105", "2", "1")
        FileClose(9)
        Click(f, "Button3")
        Assert.Equal("山田税理士事務所", Ctl(f, "husiharaisaki0").Text.Trim())
        Assert.Equal(100000, Num(f, "hukin0"))
        Assert.Equal(10210, Num(f, "hugen0"))
        Assert.Equal("", Ctl(f, "husiharaisaki1").Text.Trim())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub NextSavesTheFeesAndPrintsTheSlip()
        Dim f = OpenJune()
        Fill(f, "PayDate0", "70615")
        Fill(f, "husiharaisaki0", "山田税理士事務所")
        Fill(f, "hukin0", "100000")
        Fill(f, "hugen0", "10210")
        ' Button1 saves the fee row and opens the slip screen, which the test looks up by form
        ' name.
        Click(f, "Button1")
        Dim slip As Form = Application.OpenForms("frmnouhusho")
        Assert.Equal("1", Ctl(slip, "BonusHeadcount").Text)
        Assert.Equal(600000, Num(slip, "siharaigaku1"))
        Assert.Equal(100000, Num(slip, "siharaigaku4"))
        Dim bonusTax = Num(slip, "gensen1")
        ' The total tax is the bonus tax plus the fee tax; for example, bonus tax B gives B +
        ' 10,210. After 500 goes into gensen9 and focus leaves it, the total becomes B + 10,710.
        Assert.Equal(bonusTax + 10210, Num(slip, "gensen10"))
        Fill(slip, "gensen9", "500")
        Ctl(slip, "gensen4").Focus()
        Application.DoEvents()
        Assert.Equal(bonusTax + 10210 + 500, Num(slip, "gensen10"))

        ' This reads back from storage, so the printed slip is checked against data that was
        ' actually saved.
        WithholdingPrintData_Reread()
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(slip, "Button1")
        Dim text = PdfText(PrintedSince(since).Last())
        Assert.Contains("源泉税納付書", text)
        Assert.Contains("山田税理士事務所", text)
        Assert.Contains("600,000", text)
        slip.Dispose()
        f.Dispose()
    End Sub

    ''' <summary>The slip of the month (1-12, 13/14 for the half-years) for the data made so far.</summary>
    Private Function OpenSlip(ByVal month As Integer) As Form
        Dim f As New Anouhusho.RemunerationForm()
        f.Show()
        Application.DoEvents()
        Fill(f, "MonthInput", CStr(month))
        Ctl(f, "PayDate0").Focus()
        Application.DoEvents()
        ' The month must be committed by the focus change before Button1, or the slip opens for
        ' the wrong month.
        Click(f, "Button1")
        Return Application.OpenForms("frmnouhusho")
    End Function

    ''' <summary>Half-years add up the months' head counts, pay and tax; a bonus counts in its pay month.</summary>
    <Fact>
    Public Sub HalfYearAddsUpTheMonths()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("納付太郎", "ﾉｳﾌﾀﾛｳ")
        ' Salary is paid in months 4, 6 and 7. Slip 13 shows a headcount of 2 and twice April's
        ' pay and tax, so month 7 is outside that half-year.
        EnterSalary(4, e, 300000)
        EnterSalary(6, e, 300000)
        EnterSalary(7, e, 300000)
        EnterBonus(1, e, 600000)
        Dim april = OpenSlip(4)
        Dim aprilPay = Num(april, "siharaigaku0")
        Dim aprilTax = Num(april, "gensen0")
        ' April's slip shows no bonus headcount; the bonus counts only in its own pay month.
        Assert.Equal(0, Num(april, "BonusHeadcount"))
        april.Dispose()
        Dim slip = OpenSlip(13)
        Assert.Equal(2, Num(slip, "SalaryHeadcount"))
        Assert.Equal(2 * aprilPay, Num(slip, "siharaigaku0"))
        Assert.Equal(2 * aprilTax, Num(slip, "gensen0"))
        Assert.Equal(1, Num(slip, "BonusHeadcount"))
        Assert.Equal(600000, Num(slip, "siharaigaku1"))
        slip.Dispose()
    End Sub

    ''' <summary>December carries the year-end adjustment: tax withheld over the year's tax is the excess, taken off the total.</summary>
    <Fact>
    Public Sub DecemberShowsTheYearEndExcess()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("納付太郎", "ﾉｳﾌﾀﾛｳ")
        EnterSalary(6, e, 300000)
        AdjustYearEnd(e)
        Dim june = OpenSlip(6)
        Dim withheld = Num(june, "gensen0")
        june.Dispose()
        Assert.True(withheld > 0)
        Dim slip = OpenSlip(12)
        ' After the year-end adjustment, December's gensen7 equals the tax withheld in June and
        ' gensen6 is 0. The total is therefore the negative of that amount; for example, 5,000
        ' withheld gives -5,000.
        Assert.Equal(withheld, Num(slip, "gensen7"))
        Assert.Equal(0, Num(slip, "gensen6"))
        Assert.Equal(-withheld, Num(slip, "gensen10"))
        slip.Dispose()
    End Sub

    Private Function Num(ByVal f As Form, ByVal name As String) As Long
        ' Thousand separators are removed before Val, and Val of empty text is 0, so blank fields
        ' read as 0.
        Return CLng(Val(Ctl(f, name).Text.Replace(",", "")))
    End Function

    ''' <summary>housyu.kyu holds the row under month 6.</summary>
    Private Sub WithholdingPrintData_Reread()
        ' The amount is zeroed first so the assert proves that Houdatanyusen(1, 6) reloaded it
        ' from the file.
        Anouhusho.WithholdingPrintData.houdata(0).kingaku = 0
        Anouhusho.WithholdingPrintData.Houdatanyusen(1, 6)
        Assert.Equal(100000D, Anouhusho.WithholdingPrintData.houdata(0).kingaku)
        Assert.Equal("山田税理士事務所", Anouhusho.WithholdingPrintData.houdata(0).siharaisaki.Trim())
    End Sub

    <Fact>
    Public Sub FeesFileWithoutTheMonthClearsTheRows()
        Dim f = OpenJune()
        Fill(f, "PayDate0", "70615")
        Fill(f, "husiharaisaki0", "山田税理士事務所")
        Fill(f, "hukin0", "100000")
        FileOpen(9, "c:\csvhou\7houdata.txt", OpenMode.Output)
        WriteLine(9, "テスト商事", "070710", "七月の事務所", "50000", "5105", "1", "1")
        FileClose(9)
        ' The file holds only a record for another month, so reading it clears row 0, including
        ' the values just typed.
        Click(f, "Button3")
        Assert.Equal("", Ctl(f, "husiharaisaki0").Text.Trim())
        Assert.Equal(0, Num(f, "hukin0"))
        f.Dispose()
    End Sub
End Class
