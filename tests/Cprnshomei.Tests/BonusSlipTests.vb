Imports Xunit

''' <summary>017 Cprnshomei: bonus slips, two to a page, for a range of employees with a confirmed bonus.</summary>
Public Class BonusSlipTests
    <Fact>
    Public Sub PrintsTwoSlipsAPage()
        NewWorkFolder()
        RegisterCompany()
        For Each n As String In {"青木一郎", "井上二郎", "上田三郎"}
            EnterBonus(1, AddEmployee(n, "ｶﾅ"), 600000)
        Next
        Dim f As New Cprnshomei.frmshomeiprn()
        f.Show()
        Application.DoEvents()
        Fill(f, "meisentaku", "1")
        Fill(f, "suutinyu1", "1")
        Assert.Equal("1.青木一郎", Ctl(f, "lblnamae1").Text.Trim())
        Fill(f, "suutinyu2", "3")
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim pdf = PrintedSince(since).Single()
        Assert.Equal(2, PdfPages(pdf))
        Dim text = PdfText(pdf)
        Assert.Contains("夏期賞与 明 細 書", text)
        Assert.Contains("上田三郎 様", text.Split(ChrW(12))(1))
        Assert.Contains("54,900", text)
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>An end code typed below the start prints the start employee alone and ends the job.</summary>
    <Fact>
    Public Sub EndBelowStartPrintsTheStartEmployeeOnly()
        NewWorkFolder()
        RegisterCompany()
        For Each n As String In {"青木一郎", "井上二郎"}
            EnterBonus(1, AddEmployee(n, "ｶﾅ"), 600000)
        Next
        Dim f As New Cprnshomei.frmshomeiprn()
        f.Show()
        Application.DoEvents()
        Fill(f, "meisentaku", "1")
        Fill(f, "suutinyu1", "2")
        Fill(f, "suutinyu2", "1")
        Dim printed = NamesPrinted(f)
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Assert.Equal({"井上二郎"}, printed)
        f.Dispose()
    End Sub
End Class
