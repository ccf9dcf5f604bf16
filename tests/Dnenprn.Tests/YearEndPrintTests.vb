Imports Xunit

''' <summary>007 Dnenprn: the year-end adjustment prints (list, calculation sheets, next year's resident tax).</summary>
Public Class YearEndPrintTests
    ''' <summary>
    ''' 18 employees: 山田太郎 (salary and bonus, 200,000 小規模共済等掛金) and 佐藤花子 (salary) adjusted, the others not.
    ''' Returns frmnenprn open with the range 1 to 18 chosen.
    ''' </summary>
    Private Function Open() As Dnenprn.frmnenprn
        NewWorkFolder()
        RegisterCompany()
        Dim yamada As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        Dim sato As Integer = AddEmployee("佐藤花子", "ｻﾄｳﾊﾅｺ")
        For i As Integer = 3 To 18
            AddEmployee(Worker(i), "ｼｬｲﾝ")
        Next
        EnterSalary(4, yamada, 300000)
        EnterSalary(4, sato, 250000)
        EnterBonus(1, yamada, 500000)
        Dim nen As Form = OpenNentyou(yamada)
        Fill(nen, "Textex2", "200000")
        Ctl(nen, "Textex35").Focus()
        Ctl(nen, "kakunin1").Focus()
        Click(nen, "kakunin1")
        CloseDnentyou()
        AdjustYearEnd(sato)
        datateigi.datashoki(0) ' no company in memory, as when Dnenprn starts
        Dim f As New Dnenprn.frmnenprn()
        f.Show()
        Application.DoEvents()
        Fill(f, "Textex2", "1")
        Fill(f, "Textex3", "18")
        Return f
    End Function

    ''' <summary>The name of employee i (no digits: the PDF text of digits is not reliable).</summary>
    Private Function Worker(ByVal i As Integer) As String
        Return "社員" & "アイウエオカキクケコサシスセソタチツテト".Substring(i - 1, 1)
    End Function

    ''' <summary>Prints with the button and returns the text of the PDF pages (other programs print to the same printer).</summary>
    Private Function Print(ByVal f As Form, ByVal button As String, ByVal marker As String) As String()
        Dim since As DateTime = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, button)
        For i As Integer = 1 To 60
            Dim pdf As String = PrintedSince(since).LastOrDefault(Function(p) PdfText(p).Contains(marker))
            If pdf IsNot Nothing Then Return PdfText(pdf).Split(ChrW(12)).Where(Function(pg) pg.Trim().Length > 0).ToArray()
            Threading.Thread.Sleep(1000)
        Next
        Throw New Xunit.Sdk.XunitException("nothing printed with " & marker)
    End Function

    <Fact>
    Public Sub ArrowKeysPageTheListAndTheListPrintsSeventeenAPageWithTotals()
        Dim f As Form = Open()
        Try
            Ctl(f, "Textex2").Focus()
            Application.DoEvents()
            PressKey(f, "Textex2", Keys.Right)
            Assert.StartsWith(" 11.", Ctl(f, "lblnamae1").Text)
            PressKey(f, "Textex2", Keys.Left)
            Assert.Contains("山田太郎", Ctl(f, "lblnamae1").Text)
            Fill(f, "Textex2", "1")
            Fill(f, "Textex3", "18")
            Dim pages() As String = Print(f, "insatukakunin1", "年末調整一覧表")
            Assert.Equal(2, pages.Length)
            Assert.Contains("山田太郎", pages(0))
            Assert.Contains(Worker(17), pages(0))
            Assert.DoesNotContain(Worker(18), pages(0))
            Assert.Contains(Worker(18), pages(1))
            Assert.Matches("合\s*計", pages(1))
            Assert.Matches("令和\s*7\s*年分", pages(0))
            ' 社会保険料控除額 of the totals row: 山田太郎 275,500 (with the 小規模) + 佐藤花子 1,500
            Assert.Contains("277,000", pages(1))
        Finally
            f.Dispose()
        End Try
    End Sub

    ''' <summary>Adjusts 佐藤花子 again with a 定額減税 of 31,000 (her tax is 0: all of it is left over).</summary>
    Private Sub ReduceSato()
        Dim nen As Form = OpenNentyou(2)
        Fill(nen, "Textex36", "31000")
        Ctl(nen, "Textex35").Focus()
        Ctl(nen, "kakunin1").Focus()
        Click(nen, "kakunin1")
        CloseDnentyou()
    End Sub

    ''' <summary>How often 31,000 stands in the list of employees 2 (佐藤花子, reduced) to last.</summary>
    Private Function Count31000From2To(ByVal last As String) As Integer
        Dim f As Form = Open()
        Try
            ReduceSato()
            Fill(f, "Textex2", "2")
            Fill(f, "Textex3", last)
            Return Text.RegularExpressions.Regex.Matches(Print(f, "insatukakunin1", "年末調整一覧表")(0), "(?<![\d,])31,000").Count
        Finally
            f.Dispose()
        End Try
    End Function

    <Fact>
    Public Sub ListTotalsOfTheReductionPrintThoughTheLastEmployeeUsedNone()
        ' Her row and the totals row: 減税額 and 控除しきれない額 31,000 each.
        Assert.Equal(4, Count31000From2To("2"))
    End Sub

    <Fact>
    Public Sub ListTotalsAddNoReductionForAnUnadjustedEmployee()
        ' 社員ウ (not adjusted) follows her: the totals stay 31,000, not 62,000.
        Assert.Equal(4, Count31000From2To("3"))
    End Sub

    <Fact>
    Public Sub CalculationSheetsOfTheAdjustedTwoAPage()
        Dim f As Form = Open()
        Try
            Dim pages() As String = Print(f, "insatukakunin2", "年分年末調整計算書")
            Assert.Single(pages)
            Assert.Contains("山田太郎", pages(0))
            Assert.Contains("佐藤花子", pages(0))
            Assert.DoesNotContain(Worker(3), pages(0))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub NextYearsResidentTaxSheetsOfTheAdjustedTwoAPage()
        Dim f As Form = Open()
        Try
            Dim pages() As String = Print(f, "insatukakunin3", "住民税計算書")
            Assert.Single(pages)
            Assert.Matches("令和\s*8\s*年分", pages(0))
            Assert.Contains("山田太郎", pages(0))
            Assert.Contains("佐藤花子", pages(0))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ResidentTaxWithAnUnusedHousingCreditAndOfAnUnlistedArea()
        Dim f As Form = Open()
        Try
            ' 山田太郎 lives in a listed area (〒100) and has a housing loan credit beyond his income tax, 佐藤花子 in no listed area.
            Dim k As Form = OpenEmployee(1)
            Fill(k, "datanyu8", "100-0001")
            Click(k, "Button1")
            CloseBkisonyu()
            Dim nen As Form = OpenNentyou(1)
            Fill(nen, "Textex30", "100000")
            Ctl(nen, "Textex35").Focus()
            Ctl(nen, "kakunin1").Focus()
            Click(nen, "kakunin1")
            CloseDnentyou()
            Dim pages() As String = Print(f, "insatukakunin3", "住民税計算書")
            ' His ward tax: 0 - 1,500 + 3,500, no credit on a taxable income of 0; her sheet has none of his 均等割 3,500.
            Assert.Matches("合計\s+2,000", pages(0))
            Assert.Single(Text.RegularExpressions.Regex.Matches(pages(0), "3,500"))
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
