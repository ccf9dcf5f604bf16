Imports Xunit

''' <summary>004 Bprnkiso: the employee basic-data list, printed through NorraNex.CsmDocument to the PDF printer.</summary>
Public Class EmployeeListPrintTests
    ''' <summary>
    ''' Runs pdfinfo with the path quoted, reads all its output before WaitForExit so a full pipe
    ''' cannot stall it, and returns the "Page size:" line; First throws if there is no such line.
    ''' </summary>
    Private Function PageSize(ByVal pdf As String) As String
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo("pdfinfo", """" & pdf & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.Start()
        Dim s As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return s.Split(ChrW(10)).First(Function(l) l.StartsWith("Page size:"))
    End Function

    <Fact>
    Public Sub PrintsLandscapePagesOfTenEmployeesWithTheCompanyName()
        NewWorkFolder()
        RegisterCompany()
        ' Eleven employees at ten a page give two pages, so the tenth, 佐藤十郎, ends page one and
        ' 清水花子 is alone on page two.
        Dim names() As String = {"青木一郎", "井上二郎", "上田三郎", "江藤四郎", "大野五郎", "加藤六郎", "木村七郎", "工藤八郎", "小林九郎", "佐藤十郎", "清水花子"}
        For Each n As String In names
            AddEmployee(n, "カナ")
        Next
        Dim f As New Bprnkiso.frmkoprn()
        f.Show()
        Application.DoEvents()
        Dim since As DateTime = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        ' The last of the PDFs written since the start time is the one checked.
        Dim pdf As String = PrintedSince(since).Last()
        Dim pages() As String = PdfText(pdf).Split(ChrW(12))
        Assert.Equal(2, PdfPages(pdf))
        ' A width of 84x by a height of 595 points is a landscape A4 page; the pattern lets the
        ' last digit of the width vary.
        Assert.Matches("Page size:\s+84\d x 595", PageSize(pdf))
        Assert.Contains("給料基礎データの一覧表", pages(0))
        Assert.Contains("商号：株式会社テスト商事", pages(0))
        Assert.Contains("佐藤十郎", pages(0))
        Assert.Contains("月給", pages(0))
        Assert.Contains("甲欄", pages(0))
        Assert.Contains("給与手当", pages(0))
        Assert.Contains("S.63.", pages(0))
        Assert.DoesNotContain("清水花子", pages(0))
        Assert.Contains("清水花子", pages(1))
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PrintsOnePageWhenTheCompanyHasNoEmployees()
        NewWorkFolder()
        RegisterCompany()
        Dim f As New Bprnkiso.frmkoprn()
        f.Show()
        Application.DoEvents()
        ' PrintedSince allows a second for the file times, so the other test's list must be older than that.
        Threading.Thread.Sleep(1100)
        Dim since As DateTime = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim text As String = PrintedWith(since, "給料基礎データの一覧表")
        ' With no employees the list still prints one page with text; empty pieces between form
        ' feeds are not counted.
        Assert.Equal(1, text.Split(ChrW(12)).Count(Function(pg) pg.Trim().Length > 0))
        f.Dispose()
    End Sub
End Class
