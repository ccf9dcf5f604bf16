Imports System.IO
Imports Xunit

''' <summary>006 BmyNumtouroku: My Number rows (self, spouse, dependants) in mynumdata1/2.kyu at the employee's record.</summary>
Public Class MyNumberTests
    ''' <summary>The list, the number typed and Enter: the number screen it opens.</summary>
    Private Function OpenNumbers(ByVal no As Integer) As Form
        ' Opens frmSentaku, types the number and presses Enter; if no frmNum opened, OpenForms
        ' returns Nothing.
        Dim f As New WindowsApplication1.frmSentaku()
        f.Show()
        Application.DoEvents()
        Fill(f, "suutinyu", CStr(no))
        PressKey(f, "suutinyu", Keys.Enter)
        Return Application.OpenForms("frmNum")
    End Function

    Private Sub CloseAll()
        ' Disposes every open form from the frmSentaku assembly, working on a ToList copy because
        ' disposing changes OpenForms; forms from other assemblies are left open.
        For Each fm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Assembly Is GetType(WindowsApplication1.frmSentaku).Assembly).ToList()
            fm.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub PickingAnEmployeeAfterPagingShowsTheRowsAndCreatesTheFiles()
        NewWorkFolder()
        RegisterCompany()
        For i As Integer = 1 To 11
            AddEmployee("社員" & i, "シャイン" & i)
        Next
        Dim f As New WindowsApplication1.frmSentaku()
        f.Show()
        Application.DoEvents()
        ' 11 is typed before Right, and Right shows page two with 社員11 alone; Enter then opens
        ' that employee.
        Fill(f, "suutinyu", "11")
        PressKey(f, "suutinyu", Keys.Right)
        Assert.StartsWith(" 11.社員11", Ctl(f, "lblnamae1").Text)
        Assert.Equal("", Ctl(f, "lblnamae2").Text)
        PressKey(f, "suutinyu", Keys.Enter)
        Dim n = Application.OpenForms("frmNum")
        ' Both mynumdata files exist once the number screen has opened, before anything is saved,
        ' and datanumber15 starts at 0.
        Assert.True(File.Exists(Fname & "\mynumdata1.kyu"))
        Assert.True(File.Exists(Fname & "\mynumdata2.kyu"))
        Assert.Equal("社員11", Trim(Ctl(n, "datanamae1").Text))
        Assert.Equal("シャイン11", Trim(Ctl(n, "datahuri1").Text))
        Assert.Equal("0", Ctl(n, "datanumber15").Text)
        CloseAll()
    End Sub

    <Fact>
    Public Sub HaiWritesTheNumbersAndIieLeavesThem()
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("山田太郎", "ヤマダタロウ")
        AddEmployee("鈴木一郎", "スズキイチロウ")
        ' Employee 2 is used so that the later read of record 1 can show the save went only to the
        ' chosen record.
        Dim n = OpenNumbers(2)
        Fill(n, "datanumber1", "123456789012")
        Fill(n, "datanamae2", "鈴木花子")
        Fill(n, "datahuri2", "スズキハナコ")
        Fill(n, "datanumber2", "210987654321")
        Fill(n, "datakubun2", "1")
        Fill(n, "datanamae3", "")
        ' xcmdbtn1 saves; after sentakushano is set, datanyusen(32) reads that employee's rows
        ' back into dummymynumber1.
        Click(n, "xcmdbtn1")
        sentakushano = 2
        datanyusen(32)
        Assert.Equal(1, dummymynumber1.nyukakunin)
        Assert.Equal(123456789012L, dummymynumber1.shamynumber1)
        Assert.Equal("鈴木一郎", Trim(dummymynumber1.shanamae1))
        Assert.Equal("鈴木花子", Trim(dummymynumber1.shanamae2))
        Assert.Equal(210987654321L, dummymynumber1.shamynumber2)
        Assert.Equal(1, dummymynumber1.shakubun2)
        sentakushano = 1
        datanyusen(32)
        ' Record 1 still has number 0, so saving employee 2 left it untouched.
        Assert.Equal(0L, dummymynumber1.shamynumber1)

        CloseAll()
        n = OpenNumbers(2)
        Assert.Equal("123456789012", Ctl(n, "datanumber1").Text)
        Fill(n, "datanumber1", "999999999999")
        Fill(n, "datanamae2", "別人")
        ' xcmdbtn2 leaves without writing: the stored number and the spouse name keep the values
        ' first saved.
        Click(n, "xcmdbtn2")
        sentakushano = 2
        datanyusen(32)
        Assert.Equal(123456789012L, dummymynumber1.shamynumber1)
        Assert.Equal("鈴木花子", Trim(dummymynumber1.shanamae2))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GoingBackToTheFirstNumberKeepsTheRowsTyped()
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("山田太郎", "ヤマダタロウ")
        Dim n = OpenNumbers(1)
        Fill(n, "datanumber1", "123456789012")
        Fill(n, "datanamae2", "山田花子")
        ' Focus goes back to datanumber1 with DoEvents before xcmdbtn1; the number and the name
        ' typed into row 2 must both still be saved.
        Ctl(n, "datanumber1").Focus()
        Application.DoEvents()
        Click(n, "xcmdbtn1")
        sentakushano = 1
        datanyusen(32)
        Assert.Equal("山田花子", Trim(dummymynumber1.shanamae2))
        Assert.Equal(123456789012L, dummymynumber1.shamynumber1)
        CloseAll()
    End Sub
End Class
