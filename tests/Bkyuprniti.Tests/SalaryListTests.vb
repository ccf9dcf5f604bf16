Imports Xunit

''' <summary>015 Bkyuprniti: the month's salary list, seven employees a landscape page, with a totals column.</summary>
Public Class SalaryListTests
    ''' <summary>Eight employees paid in April, and the list opened for April from page 1.</summary>
    Private Function OpenAprilList() As Bkyuprniti.frmitipr
        ' Each of the eight employees gets an April salary of 300,000, using the number
        ' AddEmployee returns; the list is then set to month 4 in Textex1 and start page 1 in
        ' Textex2.
        NewWorkFolder()
        RegisterCompany()
        For i As Integer = 1 To 8
            EnterSalary(4, AddEmployee("社員" & i, "ｼｬｲﾝ"), 300000)
        Next
        Dim f As New Bkyuprniti.frmitipr()
        f.Show()
        Application.DoEvents()
        Fill(f, "Textex1", "4")
        Fill(f, "Textex2", "1")
        Return f
    End Function

    <Fact>
    Public Sub PrintsSevenAPageAndTotals()
        Dim f = OpenAprilList()
        ' Eight employees at seven a page make two pages, as Label12 shows; Textex3 gets 2 as the
        ' end page.
        Assert.Equal("8.社員8", Ctl(f, "lblnamae8").Text.Trim())
        Assert.Equal("2ページ", Ctl(f, "Label12").Text.Trim())
        Fill(f, "Textex3", "2")
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim pdf = PrintedSince(since).Single()
        ' The PDF text is split into pages on form feed (character 12): page one holds 社員7 but not
        ' 社員8, and page two holds 社員8 and the total 2,400,000, which is 8 x 300,000.
        Dim pages = PdfText(pdf).Split(ChrW(12))
        Assert.Equal(2, PdfPages(pdf))
        Assert.Contains("給料明細一覧表", pages(0).Replace(" ", ""))
        Assert.Contains("社員7", pages(0))
        Assert.DoesNotContain("社員8", pages(0))
        Assert.Contains("社員8", pages(1))
        Assert.Contains("合計", pages(1).Replace(" ", "").Replace("　", ""))
        Assert.Contains("2,400,000", pages(1))
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PrintsUpToTheEndPageEachTime()
        Dim f = OpenAprilList()
        Fill(f, "Textex3", "1")
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        ' The list is printed twice with end page 1, and each print must hold exactly one
        ' non-empty page with 社員1 and without 社員8.
        For n As Integer = 1 To 2
            ' The PDFs are told apart by their time, to the second.
            Threading.Thread.Sleep(1100)
            Dim since = DateTime.Now
            Answer(DialogResult.OK)
            Click(f, "Button1")
            Dim text = PrintedWith(since, "明 細 一 覧")
            Assert.Equal(1, text.Split(ChrW(12)).Count(Function(pg) pg.Trim().Length > 0))
            Assert.Contains("社員1", text)
            Assert.DoesNotContain("社員8", text)
        Next
        f.Dispose()
    End Sub
End Class
