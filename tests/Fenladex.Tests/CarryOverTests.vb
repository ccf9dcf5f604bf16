Imports System.IO
Imports Xunit

''' <summary>013 Fenladex: carrying the year's data over to next year's folder.</summary>
Public Class CarryOverTests
    ''' <summary>
    ''' This is the expected target of the carry-over: the 8kyuyo counterpart of the 7kyuyo working
    ''' folder that drvkakunin gives back.
    ''' </summary>
    Private Const NextYear As String = "C:\Ginkyuyo\8kyuyo\テスト商"

    ''' <summary>A company with employees 社員1.. of whom 社員2 was hired in 令和6 and retired in 令和7 (era code 5 through 005's entry screen).</summary>
    Private Sub Company(ByVal employees As Integer)
        NewWorkFolder()
        RegisterCompany()
        For i As Integer = 1 To employees
            AddEmployee("社員" & i, "ｼｬｲﾝ")
        Next
        ' With fewer than two employees there is no 社員2 to give dates to.
        If employees < 2 Then Return
        EnterHireAndLeave(2, "5", "060401", "070331")
    End Sub

    Private Function Open() As Fenladex.frmkyukuri
        Dim f As New Fenladex.frmkyukuri()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Function Employee(ByVal folder As String, ByVal no As Integer) As String
        ' File number 1 is opened random-access with records of Len(kojindata). Record no is read
        ' into the shared kojindata, which gives for example "1 社員2".
        FileOpen(1, folder & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
        FileGet(1, kojindata, no)
        FileClose(1)
        Return Trim(kojindata.shano & " " & kojindata.shanamae)
    End Function

    Private Function ReadDatabasho(ByVal file As String) As String
        Dim s As String = ""
        FileOpen(1, file, OpenMode.Input)
        ' Input reads the first comma-delimited field without its quotes, so a file holding
        ' "C:\Ginkyuyo\8kyuyo\他社", reads back as C:\Ginkyuyo\8kyuyo\他社.
        Input(1, s)
        FileClose(1)
        Return s
    End Function

    <Fact>
    Public Sub ListShowsRetiredAsCrossTogglesAndScrolls()
        Company(11)
        Dim f = Open()
        Assert.Equal("○", Ctl(f, "kubun0").Text)
        ' 社員2 has a leave date, so it starts as ×. Its 令和 dates come from era code 5.
        Assert.Equal("×", Ctl(f, "kubun1").Text)
        Assert.Equal("令和06年04月01日", Ctl(f, "nyunen1").Text)
        Assert.Equal("令和07年03月31日", Ctl(f, "tainen1").Text)
        Assert.Equal("社員1", Trim(Ctl(f, "simei0").Text))
        Click(f, "kubun0")
        Assert.Equal("×", Ctl(f, "kubun0").Text)
        ' One click on Button5 scrolls one row: simei0 becomes 社員2 and simei9 becomes 社員11. The ×
        ' on 社員1 survives scrolling back.
        Click(f, "Button5")
        Assert.Equal("社員2", Trim(Ctl(f, "simei0").Text))
        Assert.Equal("社員11", Trim(Ctl(f, "simei9").Text))
        Click(f, "Button4")
        Assert.Equal("社員1", Trim(Ctl(f, "simei0").Text))
        Assert.Equal("×", Ctl(f, "kubun0").Text)
        Click(f, "Button3")
    End Sub

    <Fact>
    Public Sub YesWritesNextYearWithTheKeptEmployeesRenumbered()
        Company(3)
        Dim f = Open()
        Click(f, "kubun0")          ' 社員1 stays behind
        Click(f, "kubun1")          ' the retired 社員2 comes along
        Click(f, "Button1")
        Assert.True(f.IsDisposed)
        Assert.Equal(NextYear, ReadDatabasho("C:\Ginkyuyo\8kyuyo\databasho.txt"))
        ' Fname points at the new folder so that kaidatanyusen reads next year's company data. 社員2
        ' and 社員3 are kept, which gives year 8, two employees, renumbered from 1.
        Fname = NextYear
        kaidatanyusen(1)
        Assert.Equal("8", Trim(kaidata.nen))
        Assert.Equal(2, kaidata.maxsha)
        Assert.Equal("1 社員2", Employee(NextYear, 1))
        Assert.Equal("2 社員3", Employee(NextYear, 2))
        nyusen.datanyusen(10)
        Assert.Equal(99.1, shahodata(0).kenporitu)
        Assert.Equal(5.5, shahodata(12).koyourituA)
        nyusen.datanyusen(6)
        Assert.Equal("基本手当", Trim(kyuyoteate(1)))
        Assert.True(File.Exists(NextYear & "\tukikyuyo.t12"))
        Assert.True(File.Exists(NextYear & "\shouyo.k1"))
    End Sub

    <Fact>
    Public Sub ExistingNextYearIsOverwrittenOnlyWhenAsked()
        Company(3)
        ' The first run keeps 社員1 and 社員3, since the retired 社員2 starts as ×. Next year then
        ' exists with two employees.
        Click(Open(), "Button1")
        Dim f = Open()
        Click(f, "kubun0")
        File.WriteAllText("C:\Ginkyuyo\8kyuyo\databasho.txt", """C:\Ginkyuyo\8kyuyo\他社"",")     ' another company's carry-over
        Click(f, "Button1")
        ' Next year already exists, so the overwrite prompt shows. Cancelling leaves both
        ' databasho.txt and the two employees untouched.
        Assert.True(Ctl(f, "Panel3").Visible)
        Click(f, "Button51")        ' 中止
        Assert.True(f.IsDisposed)
        Assert.Equal("C:\Ginkyuyo\8kyuyo\他社", ReadDatabasho("C:\Ginkyuyo\8kyuyo\databasho.txt"))
        Fname = NextYear
        kaidatanyusen(1)
        Assert.Equal(2, kaidata.maxsha)
        f = Open()
        Click(f, "kubun0")
        Click(f, "Button1")
        ' With 社員1 and 社員2 both ×, overwriting leaves a single employee, 社員3, as number 1.
        Click(f, "Button50")        ' 上書き
        Assert.True(f.IsDisposed)
        Assert.Equal(NextYear, ReadDatabasho("C:\Ginkyuyo\8kyuyo\databasho.txt"))
        ' drvkakunin puts Fname back at the year 7 folder, so the carry-over does not switch the
        ' working year.
        drvkakunin()
        Assert.Equal("C:\Ginkyuyo\7kyuyo\テスト商", Fname)
        Fname = NextYear
        kaidatanyusen(1)
        Assert.Equal(1, kaidata.maxsha)
        Assert.Equal("1 社員3", Employee(NextYear, 1))
    End Sub

    <Fact>
    Public Sub EndClosesWithoutCarryingOver()
        Company(1)
        Dim f = Open()
        Click(f, "Button3")
        Assert.True(f.IsDisposed)
        Assert.False(Directory.Exists(NextYear))
    End Sub

    <Fact>
    Public Sub ADigitLikeTheYearInTheCompanyNameIsKept()
        NewWorkFolder()
        Dim k As New Dratador.frmkaisha()
        k.Show()
        Application.DoEvents()
        ' The company name is typed with a 7 that matches the current year digit. The folder is
        ' expected to be 7号商事, with that 7 left in place.
        Fill(k, "Textex1", "1")
        Fill(k, "Textmoji1", "株式会社7号商事")
        Fill(k, "Textex2", "1")
        Fill(k, "Textex3", "1")
        Fill(k, "Textex4", "1")
        Click(k, "Button1")
        datanyusen(0)
        Click(Open(), "Button1")
        Assert.Equal("C:\Ginkyuyo\8kyuyo\7号商事", ReadDatabasho("C:\Ginkyuyo\8kyuyo\databasho.txt"))
        Assert.True(File.Exists("C:\Ginkyuyo\8kyuyo\7号商事\kyushogo.kyu"))
    End Sub
End Class
