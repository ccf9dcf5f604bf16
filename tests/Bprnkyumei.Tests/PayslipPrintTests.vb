Imports Xunit

''' <summary>009 Bprnkyumei: the month's payslips, two a page, for the employees with a saved record.</summary>
Public Class PayslipPrintTests
    ''' <summary>The print screen with the month typed.</summary>
    Private Function OpenMonth(ByVal month As String) As Bprnkyumei.frmmeipr
        Dim f As New Bprnkyumei.frmmeipr()
        f.Show()
        Application.DoEvents()
        Fill(f, "Textex1", month)
        Return f
    End Function

    ''' <summary>はい, and OK in the print dialog.</summary>
    Private Sub PrintSlips(ByVal f As Form)
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        Answer(DialogResult.OK)
        Click(f, "Button1")
    End Sub

    <Fact>
    Public Sub PrintsTwoSlipsAPageWithRates()
        NewWorkFolder()
        RegisterCompany()
        For i As Integer = 1 To 3
            EnterSalary(4, AddEmployee("社員" & i, "ｼｬｲﾝ"), 250000)
        Next
        AddEmployee("未入力", "ﾐﾆｭｳﾘｮｸ")
        Dim f = OpenMonth("4")
        Fill(f, "Textex2", "1")
        ' Only the three employees with a saved April record are listed.
        Assert.Equal("3.社員3", Ctl(f, "lblnamae3").Text.Trim())
        Assert.Equal("", Ctl(f, "lblnamae4").Text)
        Fill(f, "Textex3", "3")
        Dim since = DateTime.Now
        PrintSlips(f)
        Dim pdf = PrintedSince(since).Single()
        Dim pages = PdfText(pdf).Split(ChrW(12))
        Assert.Equal(2, PdfPages(pdf))
        Assert.Contains("社員1", pages(0))
        Assert.Contains("社員2", pages(0))
        Assert.Contains("社員3", pages(1))
        Assert.Contains("給料明細書", pages(1).Replace(" ", ""))
        Assert.Contains("250,000", pages(1))
        Assert.Contains("勤務日数", pages(1))
        Assert.Contains("健康保険料率", pages(1))
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>Holiday hours are kept as hours * 100 + minutes (011's holiday screen): 7 h 50 min prints as 7:50.</summary>
    <Fact>
    Public Sub HolidayHoursPrintAsEntered()
        NewWorkFolder()
        RegisterCompany()
        EnterSalary(4, AddEmployee("日曜出勤者", "ﾆﾁﾖｳ"), 250000, onHoliday:=Sub(h)
                                                                             Fill(h, "suutinyu0", "7")
                                                                             Fill(h, "suutinyu1", "50")
                                                                             Fill(h, "suutinyu2", "1200")
                                                                             Ctl(h, "Button1").Focus()
                                                                         End Sub)
        Dim f = OpenMonth("4")
        Fill(f, "Textex2", "1")
        Fill(f, "Textex3", "1")
        Dim since = DateTime.Now
        PrintSlips(f)
        Assert.Contains("7:50", PrintedWith(since, "日曜出勤者").Replace(" ", ""))
    End Sub

    ''' <summary>A start number typed after a lower end number prints the start employee alone and ends the job.</summary>
    <Fact>
    Public Sub StartTypedAboveTheEndPrintsTheStartEmployeeOnly()
        NewWorkFolder()
        RegisterCompany()
        EnterSalary(4, AddEmployee("社員1", "ｼｬｲﾝ"), 250000)
        EnterSalary(4, AddEmployee("社員2", "ｼｬｲﾝ"), 250000)
        Dim f = OpenMonth("4")
        Fill(f, "Textex2", "1")
        Fill(f, "Textex3", "1")
        Fill(f, "Textex2", "2")
        Dim printed = NamesPrinted(f)
        PrintSlips(f)
        Assert.Equal({"社員2"}, printed)
        f.Dispose()
    End Sub
End Class
