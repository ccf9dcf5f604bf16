Imports System.Drawing.Printing
Imports Xunit

''' <summary>012 Aprntinginbo: the wage ledger, one landscape page per employee with the year's months and bonuses.</summary>
Public Class WageLedgerTests
    ''' <summary>Two employees: 社員1 paid in April and May and a summer bonus, 社員2 paid in April.</summary>
    Private Function OpenLedger() As Aprntinginbo.frmtinginbo
        NewWorkFolder()
        RegisterCompany()
        Dim a As Integer = AddEmployee("社員1", "ｼｬｲﾝ")
        Dim b As Integer = AddEmployee("社員2", "ｼｬｲﾝ")
        EnterSalary(4, a, 250000)
        EnterSalary(5, a, 260000)
        EnterSalary(4, b, 230000)
        EnterBonus(1, a, 400000)
        Dim f As New Aprntinginbo.frmtinginbo()
        f.Show()
        Application.DoEvents()
        Fill(f, "Textex2", "1")
        Assert.Equal("2.社員2", Ctl(f, "lblnamae2").Text.Trim())
        Fill(f, "Textex3", "2")
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Prints (OK in the print dialog) and gives the text of 社員1's page.</summary>
    Private Function PrintFirstPage(ByVal f As Form) As String
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Return PrintedWith(since, "社員1").Split(ChrW(12))(0)
    End Function

    <Fact>
    Public Sub PrintsAPagePerEmployeeWithMonthsAndBonuses()
        Dim f = OpenLedger()
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim pdf = PrintedSince(since).Single()
        Dim pages = PdfText(pdf).Split(ChrW(12))
        Assert.Equal(2, PdfPages(pdf))
        Assert.Contains("令和7年分", pages(0).Replace(" ", ""))
        Assert.Contains("社員1", pages(0))
        Assert.Contains("250,000", pages(0))
        Assert.Contains("260,000", pages(0))
        Assert.Contains("400,000", pages(0))
        Assert.Contains("社員2", pages(1))
        Assert.Contains("230,000", pages(1))
        Assert.DoesNotContain("400,000", pages(1))
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>The pay dates of April and May and the bonus date (令和7年) print with the R era prefix.</summary>
    <Fact>
    Public Sub PrintsPayDatesInReiwa()
        Dim f = OpenLedger()
        Dim page = PrintFirstPage(f)
        ' Digits of these dates come out of the PDF text as other letters; the era letter and dots stay.
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(page, "R\S\S\.\S+\.\S+").Count)
        Assert.DoesNotMatch("H\S\S\.\S+\.", page)
        f.Dispose()
    End Sub

    ''' <summary>社員1 hired and leaving in 令和7 (era code 5, as 005's entry screen takes it): both dates print with R.</summary>
    <Fact>
    Public Sub PrintsHireAndLeaveInReiwa()
        Dim f = OpenLedger()
        EnterHireAndLeave(1, "5", "070401", "070930")
        Dim page = PrintFirstPage(f)
        Assert.Matches("入社：R\.\S\S\.", page)
        Assert.Matches("退社：R\.\S\S\.", page)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub PreviewShowsTheSamePages()
        Dim f = OpenLedger()
        Dim doc = Document(f)
        Dim printed As New List(Of String)
        AddHandler doc.PrintPage, Sub(s, e) printed.Add(Trim(kojindata.shanamae))
        Answer(DialogResult.Cancel)
        Click(f, "Button3")
        ' Mono renders the preview again as the window closes: each rendering holds the same two pages.
        Assert.NotEmpty(printed)
        Assert.Equal(Enumerable.Repeat({"社員1", "社員2"}, printed.Count \ 2).SelectMany(Function(p) p), printed)
    End Sub

    <Fact>
    Public Sub PrintsAfterPreview()
        Dim f = OpenLedger()
        Answer(DialogResult.Cancel)
        Click(f, "Button3")
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Assert.Contains("260,000", PrintedWith(since, "社員1"))
    End Sub

    <Fact>
    Public Sub PreviewAfterPrintDrawsOnScreen()
        Dim f = OpenLedger()
        ' OK pressed on the print dialog itself, as a person does (Answer only closes it): Mono's dialog wraps the document's controller then.
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal)
                               If d IsNot Nothing Then t.Stop() : DirectCast(d.AcceptButton, Button).PerformClick()
                           End Sub
        t.Start()
        Click(f, "Button1")
        Dim doc = Document(f)
        Dim previewed As New List(Of Boolean)
        AddHandler doc.PrintPage, Sub(s, e) previewed.Add(doc.PrintController.IsPreview)
        Answer(DialogResult.Cancel)
        Click(f, "Button3")
        Assert.NotEmpty(previewed)
        Assert.DoesNotContain(False, previewed)
    End Sub
End Class
