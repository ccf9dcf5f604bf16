Imports System.IO
Imports Xunit

''' <summary>002 Zenmevo: withholding slips (源泉徴収票) and the e-filing CSVs, for the year's pay of the suite's own data.</summary>
Public Class SlipTests
    ''' <summary>A company with one employee, a bonus of 600,000 paid in June and the year-end adjustment done.</summary>
    Private Function MakeYear() As Integer
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        EnterBonus(1, e, 600000)
        AdjustYearEnd(e)
        Return e
    End Function

    ''' <summary>Starts the program, picks the slip kind and the employee range 1 to 1.</summary>
    Private Function Choose(ByVal kind As String) As Zenmevo.frmgensenhyou
        Dim f As New Zenmevo.frmgensenhyou()
        f.Show()
        Application.DoEvents()
        Click(f, kind)
        Fill(f, "suutinyu0", "1")
        Fill(f, "suutinyu1", "1")
        Ctl(f, "insatukaku1").Focus()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub PrintsTheEmployeeSlip()
        MakeYear()
        Dim f = Choose("senbtn0")
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "insatukaku1")
        Dim text = PdfText(PrintedSince(since).Last())
        Assert.Contains("給与所得の源泉徴収票", text)
        Assert.Contains("山田太郎", text)
        Assert.Contains("600,000", text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub WritesTheNationalTaxCsv()
        MakeYear()
        Dim f = Choose("senbtn6")
        Click(f, "Button3")
        Dim csv = File.ReadAllText(Fname & "\国税.csv", Text.Encoding.GetEncoding(932))
        Assert.Contains("山田太郎", csv)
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
