Imports Xunit

''' <summary>020 Cshoprniti: the bonus list, seven employees a landscape page, with a totals column.</summary>
Public Class BonusListTests
    ''' <summary>Eight employees with winter bonuses of 100,000 to 800,000, and the list opened for the winter bonus.</summary>
    Private Function OpenWinterList() As Cshoprniti.frmshoiti
        NewWorkFolder()
        RegisterCompany()
        For i As Integer = 1 To 8
            AddEmployee("社員" & i, "ｼｬｲﾝ")
        Next
        ' May's salary file (the list reads the month before the bonus) runs to the last employee.
        EnterSalary(5, 8, 300000)
        For i As Integer = 1 To 8
            EnterBonus(2, i, 100000 * i)
        Next
        Dim f As New Cshoprniti.frmshoiti()
        f.Show()
        Application.DoEvents()
        Fill(f, "meisentaku", "2")
        Return f
    End Function

    <Fact>
    Public Sub PrintsSevenAPageAndTotals()
        Dim f = OpenWinterList()
        Fill(f, "suutinyu1", "1")
        Assert.Equal("8.社員8", Ctl(f, "lblnamae8").Text.Trim())
        Fill(f, "suutinyu2", "2")
        Ctl(f, "Button1").Focus()
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim pdf = PrintedSince(since).Single()
        Dim pages = PdfText(pdf).Split(ChrW(12))
        Assert.Equal(2, PdfPages(pdf))
        Assert.Contains("冬期賞与", pages(0))
        Assert.Contains("社員7", pages(0))
        Assert.DoesNotContain("社員8", pages(0))
        Assert.Contains("社員8", pages(1))
        Assert.Contains("合計", pages(1).Replace(" ", "").Replace("　", ""))
        Assert.Contains("3,600,000", pages(1))
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartsAtTheChosenPage()
        Dim f = OpenWinterList()
        Fill(f, "suutinyu1", "2")
        Fill(f, "suutinyu2", "2")
        Ctl(f, "Button1").Focus()
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim pdf = PrintedSince(since).Single()
        Assert.Equal(1, PdfPages(pdf))
        Assert.Contains("社員8", PdfText(pdf))
        Assert.DoesNotContain("社員2", PdfText(pdf))
    End Sub

    <Fact>
    Public Sub PrintsUpToTheEndPageEachTime()
        Dim f = OpenWinterList()
        Fill(f, "suutinyu1", "1")
        Fill(f, "suutinyu2", "1")
        Ctl(f, "Button1").Focus()
        For n As Integer = 1 To 2
            ' The PDFs are told apart by their time, to the second.
            Threading.Thread.Sleep(1100)
            Dim since = DateTime.Now
            Answer(DialogResult.OK)
            Click(f, "Button1")
            Dim text = PrintedWith(since, "冬期賞与")
            Assert.Contains("社員1", text)
            Assert.DoesNotContain("社員8", text)
        Next
        f.Dispose()
    End Sub

    ''' <summary>Only bonus numbers 1 to 4 exist: 5 beeps and falls back to 1.</summary>
    <Fact>
    Public Sub NumberFiveFallsBackToOne()
        NewWorkFolder()
        RegisterCompany()
        Dim f As New Cshoprniti.frmshoiti()
        f.Show()
        Application.DoEvents()
        Fill(f, "meisentaku", "5")
        Fill(f, "suutinyu1", "1")
        Assert.Equal(1, keisantuki)
        Assert.Equal(shomeishou(1), Ctl(f, "shomei").Text)
        f.Dispose()
    End Sub
End Class
