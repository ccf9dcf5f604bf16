Imports Xunit

''' <summary>003 Aprnteigen: the 定額減税 list (kyuteigenzei.kyu, gztukikyuyogenzei.tN, gzshouyogenzei.kN).</summary>
Public Class TeigenListTests
    ''' <summary>Prints the list (定額減税の一覧表の印刷): the text of the PDF that holds the marker.</summary>
    Private Function PrintList(ByVal marker As String) As String
        Dim f As New Aprnteigen.PrintForm()
        f.Show()
        Application.DoEvents()
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "insatukakunin1")
        Dim text = PrintedWith(since, marker)
        f.Dispose()
        Return text
    End Function

    <Fact>
    Public Sub PrintsOneRowPerEmployee()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("減税一郎", "ｹﾞﾝｾﾞｲｲﾁﾛｳ")
        AddEmployee("鈴木花子", "ｽｽﾞｷﾊﾅｺ")
        ' In R7 no salary run lays out the reduction files (011 does it only in a reduction year):
        ' the shared module's own start-of-year step does, and the employee's reduction is stored.
        Lorretia.Gznyusen.Gzdatanyusen(0)
        kojindata.shano = e
        Lorretia.Gznyusen.Gzdatanyusen(2)
        Lorretia.Gznyusen.teigendata.nyukakunin = 1
        Lorretia.Gznyusen.teigendata.kazu = 3
        Lorretia.Gznyusen.teigendata.genzeigaku = 90000
        Lorretia.Gznyusen.Gzdatanyusen(3)
        Dim text = PrintList("減税一郎")
        Assert.Contains("定額減税", text)
        Assert.Contains("減税一郎", text)
        Assert.Contains("鈴木花子", text)
        Assert.Contains("90,000", text)
    End Sub

    <Fact>
    Public Sub PrintsTheNamesWhenNoReductionIsStored()
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("無減太郎", "ﾑｹﾞﾝﾀﾛｳ")
        AddEmployee("鈴木花子", "ｽｽﾞｷﾊﾅｺ")
        AddEmployee("佐藤次郎", "ｻﾄｳｼﾞﾛｳ")
        Dim text = PrintList("無減太郎")
        Assert.Contains("鈴木花子", text)
        Assert.Contains("佐藤次郎", text)
    End Sub
End Class
