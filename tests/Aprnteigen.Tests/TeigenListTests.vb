Imports Xunit

''' <summary>003 Aprnteigen: the 定額減税 list (kyuteigenzei.kyu, gztukikyuyogenzei.tN, gzshouyogenzei.kN).</summary>
Public Class TeigenListTests
    <Fact>
    Public Sub PrintsOneRowPerEmployee()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        AddEmployee("鈴木花子", "ｽｽﾞｷﾊﾅｺ")
        EnterSalary(6, e, 300000)
        EnterBonus(1, e, 600000)
        Dim f As New Aprnteigen.PrintForm()
        f.Show()
        Application.DoEvents()
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "insatukakunin1")
        Dim text = PdfText(PrintedSince(since).Last())
        Assert.Contains("定額減税", text)
        Assert.Contains("山田太郎", text)
        Assert.Contains("鈴木花子", text)
        f.Dispose()
    End Sub
End Class
