Imports Xunit

''' <summary>023 Aprngensenbo: the withholding ledger, one landscape page per employee.</summary>
Public Class LedgerTests
    ''' <summary>The PDF printed since then that holds the text (other programs print to the same printer).</summary>
    Private Function Printed(ByVal since As DateTime, ByVal text As String) As String
        For i As Integer = 1 To 60
            Dim pdf As String = PrintedSince(since).LastOrDefault(Function(p) PdfText(p).Contains(text))
            If pdf IsNot Nothing Then Return pdf
            Threading.Thread.Sleep(1000)
        Next
        Throw New Xunit.Sdk.XunitException("nothing printed with " & text)
    End Function

    ''' <summary>Prints employees 1 to last (OK in the print dialog) and gives the PDF, found by 山田太郎's kana.</summary>
    Private Function PrintFrom1To(ByVal f As Form, ByVal last As String) As String
        Fill(f, "Textex2", "1")
        Fill(f, "Textex3", last)
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        Dim since As DateTime = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Return Printed(since, "ﾔﾏﾀﾞﾀﾛｳ")
    End Function

    <Fact>
    Public Sub PrintsOnePagePerEmployeeOfTheRange()
        NewWorkFolder()
        RegisterCompany()
        Dim no As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        AddEmployee("佐藤花子", "ｻﾄｳﾊﾅｺ")
        EnterSalary(4, no, 300000)
        EnterBonus(1, no, 500000)
        AdjustYearEnd(no)
        For i As Integer = 3 To 11
            AddEmployee("社員" & i, "ｼｬｲﾝ" & i)
        Next

        Dim f As New Aprngensenbo.frmgensenbo()
        f.Show()
        Application.DoEvents()
        Ctl(f, "Textex2").Focus()
        Application.DoEvents()
        PressKey(f, "Textex2", Keys.Right)
        Assert.StartsWith(" 11.", Ctl(f, "lblnamae1").Text)
        PressKey(f, "Textex2", Keys.Left)
        Assert.Contains("山田太郎", Ctl(f, "lblnamae1").Text)

        Dim pdf As String = PrintFrom1To(f, "2")
        Assert.Equal(2, PdfPages(pdf))
        Dim pages() As String = PdfText(pdf).Split(ChrW(12))
        Assert.Contains("山田太郎", pages(0))
        Assert.Contains("300,000", pages(0))
        Assert.Contains("500,000", pages(0))
        ' The second employee has no pay: nothing of the first carries over to that page.
        Assert.DoesNotMatch("(?<![0-9,])500,000", pages(1))

        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>山田太郎 hired and leaving in 令和7 (era code 5, as 005's entry screen takes it): both dates print with R.</summary>
    <Fact>
    Public Sub PrintsHireAndLeaveInReiwa()
        NewWorkFolder()
        RegisterCompany()
        EnterHireAndLeave(AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ"), "5", "070401", "070930")
        Dim f As New Aprngensenbo.frmgensenbo()
        f.Show()
        Application.DoEvents()
        Dim page As String = PdfText(PrintFrom1To(f, "1"))
        Assert.Matches("入社：R\.\S\S\.", page)
        Assert.Matches("退社：R\.\S\S\.", page)
        f.Dispose()
    End Sub
End Class
