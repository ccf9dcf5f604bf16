Imports System.IO
Imports Xunit

''' <summary>002 Zenmevo: withholding slips (源泉徴収票) and the e-filing CSVs, for the year's pay of the suite's own data.</summary>
Public Class SlipTests
    ''' <summary>
    ''' A company with 徴収一郎 (pay of 300,000 in June, a bonus of 600,000) and 高橋次郎 (pay of
    ''' 5,100,000 in June), the year-end adjustment done for both.
    ''' </summary>
    Private Sub MakeYear()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("徴収一郎", "ﾁｮｳｼｭｳｲﾁﾛｳ")
        Dim e2 As Integer = AddEmployee("高橋次郎", "ﾀｶﾊｼｼﾞﾛｳ")
        EnterSalary(6, e, 300000)
        EnterSalary(6, e2, 5100000)
        EnterBonus(1, e, 600000)
        AdjustYearEnd(e)
        AdjustYearEnd(e2)
    End Sub

    ''' <summary>Starts the program, picks the slip kind and the employee range first to last.</summary>
    Private Function Choose(ByVal kind As String, Optional ByVal last As Integer = 1) As Zenmevo.frmgensenhyou
        Dim f As New Zenmevo.frmgensenhyou()
        f.Show()
        Application.DoEvents()
        Click(f, kind)
        Fill(f, "suutinyu0", "1")
        Fill(f, "suutinyu1", CStr(last))
        Ctl(f, "insatukaku1").Focus()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Writes 国税.csv, then 地方税.csv, for employees 1 to 2 (the mode button, the range, CSV書き込み).</summary>
    Private Function WriteBothCsvs() As Zenmevo.frmgensenhyou
        Dim f = Choose("senbtn6", 2)
        Click(f, "Button3")
        Click(f, "senbtn7")
        Fill(f, "suutinyu0", "1")
        Fill(f, "suutinyu1", "2")
        Ctl(f, "Button3").Focus()
        Click(f, "Button3")
        Return f
    End Function

    ''' <summary>The text of the PDF printed since then that holds the marker (other programs may print meanwhile).</summary>
    Private Function Printed(ByVal since As DateTime, ByVal marker As String) As String
        For i As Integer = 1 To 60
            Dim t = PrintedSince(since).Select(Function(p) PdfText(p)).FirstOrDefault(Function(x) x.Contains(marker))
            If t IsNot Nothing Then Return t
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub PreviewsAndPrintsTheEmployeeSlip()
        MakeYear()
        Dim f = Choose("senbtn0")
        Answer(DialogResult.Cancel)
        Click(f, "Button4")
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "insatukaku1")
        Dim text = Printed(since, "ﾁｮｳｼｭｳｲﾁﾛｳ")
        Assert.Contains("徴収一郎", text)
        Assert.Contains("900,000", text)
        Assert.Contains("350,000", text)
        f.Dispose()
    End Sub

    ''' <summary>国税 takes only pay over 5,000,000 (over 1,500,000 for officers); 地方税 takes everyone.</summary>
    <Fact>
    Public Sub WritesTheNationalAndLocalTaxCsv()
        MakeYear()
        Dim f = WriteBothCsvs()
        Dim kokuzei = File.ReadAllText(Fname & "\国税.csv", Text.Encoding.UTF8)
        Dim chihou = File.ReadAllText(Fname & "\地方税.csv", Text.Encoding.UTF8)
        Assert.DoesNotContain("徴収一郎", kokuzei)
        Assert.Contains("高橋次郎", kokuzei)
        Assert.Contains("5100000", kokuzei)
        Assert.Contains("徴収一郎", chihou)
        Assert.Contains("高橋次郎", chihou)
        f.Dispose()
    End Sub

    ''' <summary>高橋次郎 hired 令和7年4月1日 (era code 5, as 005's entry screen takes it): both CSVs mark 中途就職 1 with 7, 4, 1.</summary>
    <Fact>
    Public Sub BothCsvsMarkAHireInReiwa()
        MakeYear()
        EnterHireAndLeave(2, "5", "070401")
        Dim f = WriteBothCsvs()
        Assert.Contains(",1,""7 "",4,1,", File.ReadAllText(Fname & "\国税.csv", Text.Encoding.UTF8))
        Assert.Contains(",1,""7 "",4,1,", File.ReadAllLines(Fname & "\地方税.csv", Text.Encoding.UTF8).Last())
        f.Dispose()
    End Sub

    ''' <summary>An employee without a year-end record (no adjustment done yet) goes into 地方税 with the year's pay totals.</summary>
    <Fact>
    Public Sub WritesTheLocalTaxCsvForAnEmployeeNotAdjusted()
        NewWorkFolder()
        RegisterCompany()
        EnterSalary(6, AddEmployee("高橋次郎", "ﾀｶﾊｼｼﾞﾛｳ"), 5100000)
        Dim f = Choose("senbtn7")
        Click(f, "Button3")
        Dim chihou = File.ReadAllText(Fname & "\地方税.csv", Text.Encoding.UTF8)
        Assert.Contains("高橋次郎", chihou)
        Assert.Contains("5100000", chihou)
        f.Dispose()
    End Sub

    ''' <summary>
    ''' An employee added after the year-end adjustment has no record in nentyousei.kyu: with pay
    ''' under 5,000,000 he gets no tax office slip, not one with the previous employee's figures.
    ''' </summary>
    <Fact>
    Public Sub TaxOfficeCopySkipsAnEmployeeAddedAfterTheAdjustment()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("高橋次郎", "ﾀｶﾊｼｼﾞﾛｳ")
        EnterSalary(6, e, 5100000)
        AdjustYearEnd(e)
        EnterSalary(6, AddEmployee("徴収一郎", "ﾁｮｳｼｭｳｲﾁﾛｳ"), 300000)
        Dim f = Choose("senbtn1", 2)
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "insatukaku1")
        Dim text = Printed(since, "高橋次郎")
        Assert.Contains("5,100,000", text)
        Assert.DoesNotContain("徴収一郎", text)
        f.Dispose()
    End Sub

    ''' <summary>An end number typed below the start prints the start employee alone and ends the job.</summary>
    <Fact>
    Public Sub EndBelowStartPrintsTheStartEmployeeOnly()
        NewWorkFolder()
        RegisterCompany()
        EnterSalary(6, AddEmployee("徴収一郎", "ﾁｮｳｼｭｳｲﾁﾛｳ"), 300000)
        EnterSalary(6, AddEmployee("高橋次郎", "ﾀｶﾊｼｼﾞﾛｳ"), 300000)
        Dim f = Choose("senbtn0")
        Fill(f, "suutinyu0", "2")
        Fill(f, "suutinyu1", "1")
        Ctl(f, "insatukaku1").Focus()
        Dim printed = NamesPrinted(f)
        Answer(DialogResult.OK)
        Click(f, "insatukaku1")
        Assert.Equal({"高橋次郎"}, printed)
        f.Dispose()
    End Sub

    ''' <summary>Born in 平成 (era code 4 on the employee screen): the slip prints 平成 for the birth date.</summary>
    <Fact>
    Public Sub PrintsAHeiseiBirthDateAsHeisei()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("山田花子", "ﾔﾏﾀﾞﾊﾅｺ")
        Dim k As Form = OpenEmployee(e)
        Fill(k, "datanyu5", "4")
        Fill(k, "datanyu6", "100520")
        Click(k, "Button1")
        CloseBkisonyu()
        EnterSalary(6, e, 300000)
        Dim f = Choose("senbtn0")
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "insatukaku1")
        Assert.Contains("平成", Printed(since, "ﾔﾏﾀﾞﾊﾅｺ"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EndCloses()
        MakeYear()
        Dim f = Choose("senbtn0")
        Click(f, "insatukaku3")
        Assert.True(f.IsDisposed)
    End Sub
End Class
