Imports Xunit

''' <summary>027 Akodehen: swap two employees' codes (kojinkiso.kyu) and page the list.</summary>
Public Class CodeChangeTests
    ''' <summary>
    ''' suutinyu0 gets focus and events are pumped, so the form is in its entry state before keys
    ''' are sent.
    ''' </summary>
    Private Function Open() As Akodehen.frmkodehen
        Dim f As New Akodehen.frmkodehen()
        f.Show()
        Application.DoEvents()
        Ctl(f, "suutinyu0").Focus()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Reads the stored code straight from record shano of kojinkiso.kyu, outside the form; it
    ''' overwrites the shared kojindata.
    ''' </summary>
    Private Function CodeOf(ByVal shano As Integer) As Integer
        FileOpen(9, Fname & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
        FileGet(9, kojindata, shano)
        FileClose(9)
        Return kojindata.shacode
    End Function

    <Fact>
    Public Sub YesSwapsTheTwoCodesAndEndCloses()
        NewWorkFolder()
        RegisterCompany()
        Dim a As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        Dim b As Integer = AddEmployee("鈴木花子", "ｽｽﾞｷﾊﾅｺ")
        Dim ca As Integer = CodeOf(a), cb As Integer = CodeOf(b)
        Dim f = Open()
        Assert.Contains("山田太郎", Ctl(f, "lblnamae1").Text)
        ' The numbers typed are list positions, not employee codes.
        Fill(f, "suutinyu0", "1")
        Fill(f, "suutinyu1", "2")
        Click(f, "Button1")
        Assert.Equal(cb, CodeOf(a))
        Assert.Equal(ca, CodeOf(b))
        ' After the swap, the list is redrawn and the two names have changed places.
        Assert.Contains("鈴木花子", Ctl(f, "lblnamae1").Text)
        Assert.Contains("山田太郎", Ctl(f, "lblnamae2").Text)
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ArrowKeysPageTheListByTen()
        NewWorkFolder()
        RegisterCompany()
        ' Eleven employees make a second page that holds a single row, with rows 2 to 10 blank.
        For i As Integer = 1 To 11
            AddEmployee("社員" & i, "ｼｬｲﾝ" & i)
        Next
        Dim f = Open()
        Assert.Contains("社員1", Ctl(f, "lblnamae1").Text)
        PressKey(f, "suutinyu0", Keys.Right)
        Assert.Equal("11.社員11", Trim(Ctl(f, "lblnamae1").Text))
        Assert.Equal("", Ctl(f, "lblnamae2").Text)
        ' From the second page, Right cannot move on past 11 employees, so the page stays where it
        ' is.
        PressKey(f, "suutinyu0", Keys.Right)
        Assert.Contains("社員11", Ctl(f, "lblnamae1").Text)
        PressKey(f, "suutinyu0", Keys.Left)
        Assert.Equal("1.社員1", Trim(Ctl(f, "lblnamae1").Text))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ANumberPastTheListChangesNoCode()
        NewWorkFolder()
        RegisterCompany()
        Dim a As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        AddEmployee("鈴木花子", "ｽｽﾞｷﾊﾅｺ")
        Dim ca As Integer = CodeOf(a)
        Dim f = Open()
        Fill(f, "suutinyu0", "1")
        ' Position 5 is past the two-employee list, so the click must leave both codes as they
        ' were.
        Fill(f, "suutinyu1", "5")
        Click(f, "Button1")
        Assert.Equal(ca, CodeOf(a))
        f.Dispose()
    End Sub
End Class
