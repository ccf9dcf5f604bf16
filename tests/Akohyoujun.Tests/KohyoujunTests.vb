Imports Xunit

''' <summary>030 Akohyoujun: the standard amounts per month (tukikyuyo.tN) and the insurance notices.</summary>
Public Class KohyoujunTests
    Implements IDisposable

    ''' <summary>Closes the screens the test left open (the program hides its start screen, not closes it).</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposes every form from the program's assembly that is still open, hidden ones
        ' included, so no screen carries into the next test. ToList copies the list first, because
        ' disposing a form removes it from Application.OpenForms while the loop runs.
        For Each fm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Assembly Is GetType(Akohyoujun.frmhyouname).Assembly).ToList()
            fm.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Shows the start screen and pumps messages once, so its load handling has run before the test
    ''' reads or types into its controls.
    ''' </summary>
    Private Function Start() As Akohyoujun.frmhyouname
        Dim f As New Akohyoujun.frmhyouname()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Picks list entry 1 on the start screen and returns the amounts screen it opens.</summary>
    Private Function Pick(ByVal f As Form) As Form
        Fill(f, "suutinyu", "1")
        PressKey(f, "suutinyu", Keys.Enter)
        ' The amounts screen is found by name among the open forms, because the start screen opens
        ' it and does not hand it back.
        Return Application.OpenForms("frmkohyoujun")
    End Function

    ''' <summary>
    ''' The employee number and month go into shared fields first, and the stored health standard
    ''' amount is then taken from kyuyo after nyusen.datanyusen(9) has run.
    ''' </summary>
    Private Function StoredHealth(ByVal employee As Integer, ByVal month As Integer) As Decimal
        kojindata.shano = employee
        dummytuki = month
        nyusen.datanyusen(9)
        Return kyuyo.hyoujunkenpo
    End Function

    <Fact>
    Public Sub AChangeCopiesToLaterMonthsAndHaiSavesThem()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("標準一郎", "ヒョウジュンイチロウ")
        Dim f = Start()
        Dim k = Pick(f)
        Fill(k, "Textex5", "410")
        ' Moving focus off Textex5 lets the screen take the entry in. The 410 then shows in
        ' Textex25 as well, which is the copy into later months.
        Ctl(k, "Textex1").Focus()
        Application.DoEvents()
        Assert.Equal("410", Ctl(k, "Textex25").Text)
        ' Button3 leaves without saving and returns to the start screen. Month 12 therefore must
        ' not hold 410 thousand, which is stored as 410000.
        Click(k, "Button3")
        Assert.True(f.Visible)
        Assert.NotEqual(410000D, StoredHealth(no, 12))

        k = Pick(f)
        Fill(k, "Textex5", "410")
        Ctl(k, "Textex1").Focus()
        Application.DoEvents()
        ' Button1 saves. Months 2 and 12 both hold 410000, while month 1 keeps its value, so the
        ' copy runs forward from the changed month only.
        Click(k, "Button1")
        Assert.True(f.Visible)
        Assert.Equal(410000D, StoredHealth(no, 2))
        Assert.Equal(410000D, StoredHealth(no, 12))
        Assert.NotEqual(410000D, StoredHealth(no, 1))
    End Sub

    ''' <summary>One employee with standard amounts of 280 and three months' pay from firstMonth on; the print screen opened from the list.</summary>
    Private Function PrintScreenAfterPay(ByVal firstMonth As Integer, ByVal pay As Long) As Form
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("標準一郎", "ヒョウジュンイチロウ")
        Dim f = Start()
        Dim k = Pick(f)
        Fill(k, "Textex1", "280")
        Fill(k, "Textex2", "280")
        ' Focus leaves Textex2 before Button1 saves, so both 280 entries are taken in.
        Ctl(k, "Textex3").Focus()
        Click(k, "Button1")
        ' Three months of pay in a row: firstMonth 4 gives April to June, and firstMonth 5 gives
        ' May to July.
        For m = firstMonth To firstMonth + 2
            EnterSalary(m, no, pay)
        Next
        Click(f, "Button2")
        Return Application.OpenForms("frmkohokenprn")
    End Function

    <Fact>
    Public Sub SanteiKisoPrintsTheNewGradesFromAprilToJunePay()
        Dim p = PrintScreenAfterPay(4, 305000)
        Assert.Equal("○", Ctl(p, "kubun0").Text)
        DirectCast(Ctl(p, "CheckBox1"), CheckBox).Checked = True
        ' The time is taken before printing so that PrintedWith looks only at output from this
        ' job. Answer is queued so the print dialog closes with OK.
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(p, "Button2")
        Dim text = PrintedWith(t, "標準一郎")
        Assert.Contains("標準一郎", text)
        Assert.Contains("22 等級", text)
        Assert.Contains("21 等級", text)
        Assert.Contains("9 月より変更します", text)
    End Sub

    <Fact>
    Public Sub GetsugakuHenkoPrintsTheGradesFromTheThreeMonthsBeforeItsMonth()
        ' Pay for May to July with the month box at 8: the notice is expected to say 8 月より and to
        ' print the grades 25 and 21.
        Dim p = PrintScreenAfterPay(5, 350000)
        DirectCast(Ctl(p, "CheckBox2"), CheckBox).Checked = True
        Fill(p, "dentukinyu", "8")
        Ctl(p, "kubun0").Focus()
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(p, "Button2")
        Dim text = PrintedWith(t, "標準一郎")
        Assert.Contains("「月額変更」資料", text)
        Assert.Contains("25 等級", text)
        Assert.Contains("21 等級", text)
        Assert.Contains("8 月より変更します", text)
    End Sub

    <Fact>
    Public Sub NoticeTellsTheChangeMonthAndLeavesOutThoseMarkedX()
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("標準一郎", "ヒョウジュンイチロウ")
        AddEmployee("除外次郎", "ジョガイジロウ")
        Dim f = Start()
        Dim k = Pick(f)
        Fill(k, "Textex1", "280")
        Fill(k, "Textex2", "280")
        Fill(k, "Textex11", "300")
        Fill(k, "Textex12", "300")
        Ctl(k, "Textex13").Focus()
        Click(k, "Button1")
        Click(f, "Button2")
        Dim p = Application.OpenForms("frmkohokenprn")
        ' Clicking row 1's mark turns the second employee's ○ into ×, and that name must then be
        ' missing from the printed notice.
        Click(p, "kubun1")
        Assert.Equal("×", Ctl(p, "kubun1").Text)
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(p, "Button2")
        Dim text = PrintedWith(t, "標準一郎")
        Assert.Contains("標準一郎", text)
        Assert.DoesNotContain("除外次郎", text)
        Assert.Contains("月より変更します", text)
    End Sub

    <Fact>
    Public Sub AnEmptySlotsMarkDoesNothing()
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("標準一郎", "ヒョウジュンイチロウ")
        Dim f = Start()
        Click(f, "Button2")
        Dim p = Application.OpenForms("frmkohokenprn")
        ' Only one employee exists, so row 5 is empty and clicking its mark leaves it blank. Row 0
        ' holds an employee and toggles to ×.
        Click(p, "kubun5")
        Assert.Equal("", Ctl(p, "kubun5").Text)
        Click(p, "kubun0")
        Assert.Equal("×", Ctl(p, "kubun0").Text)
    End Sub

    ''' <summary>An employee hired and leaving in 令和7 (era code 5, as 005's entry screen takes it): the list shows both dates as 令和.</summary>
    <Fact>
    Public Sub ListShowsHireAndLeaveInReiwa()
        NewWorkFolder()
        RegisterCompany()
        ' Era code 5 with yymmdd 070401 and 070930 is expected to list as 令和07年04月01日 and
        ' 令和07年09月30日.
        EnterHireAndLeave(AddEmployee("令和一郎", "レイワイチロウ"), "5", "070401", "070930")
        Click(Start(), "Button2")
        Dim p = Application.OpenForms("frmkohokenprn")
        Assert.Equal("令和07年04月01日", Ctl(p, "nyunen0").Text)
        Assert.Equal("令和07年09月30日", Ctl(p, "tainen0").Text)
    End Sub

    <Fact>
    Public Sub GetsugakuHenkoAfterANoticeTakesTheMonthBox()
        Dim p = PrintScreenAfterPay(5, 350000)
        Fill(p, "dentukinyu", "8")
        Ctl(p, "kubun0").Focus()
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(p, "Button2")
        Assert.Contains("標準一郎", PrintedWith(t, "標準一郎"))
        DirectCast(Ctl(p, "CheckBox2"), CheckBox).Checked = True
        t = DateTime.Now
        Answer(DialogResult.OK)
        Click(p, "Button2")
        Dim text = PrintedWith(t, "「月額変更」資料")
        Assert.Contains("25 等級", text)
        Assert.Contains("8 月より変更します", text)
    End Sub

    <Fact>
    Public Sub TwelveMarkedBeforeAnUnmarkedOneFillTwoPages()
        NewWorkFolder()
        RegisterCompany()
        For n = 1 To 13
            AddEmployee("社員" & n, "シャイン")
        Next
        Dim f = Start()
        Click(f, "Button2")
        Dim p = Application.OpenForms("frmkohokenprn")
        For n = 1 To 3
            ' With the list scrolled three times, kubun9 is expected to be the last of the 13
            ' employees, so the twelve marked before it print and it does not.
            Click(p, "Button5")
        Next
        Click(p, "kubun9")
        Assert.Equal("×", Ctl(p, "kubun9").Text)
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(p, "Button2")
        ' Only the newest PDF since t is checked. It must hold 社員12 and run to two pages.
        Dim pdf = PrintedSince(t).Last()
        Assert.Contains("社員12", PdfText(pdf))
        Assert.Equal(2, PdfPages(pdf))
    End Sub

    ''' <summary>Standard amounts 280 from 前１２月 and 300 from the month whose health box is given, for list entry n.</summary>
    Private Sub ChangeIn(ByVal f As Form, ByVal n As Integer, ByVal box As Integer)
        Fill(f, "suutinyu", CStr(n))
        PressKey(f, "suutinyu", Keys.Enter)
        Dim k = Application.OpenForms("frmkohyoujun")
        Fill(k, "Textex1", "280")
        Fill(k, "Textex2", "280")
        ' & binds looser than +, so box 5 fills Textex5 and Textex6, and box 23 fills Textex23 and
        ' Textex24.
        Fill(k, "Textex" & box, "300")
        Fill(k, "Textex" & box + 1, "300")
        Ctl(k, "Textex3").Focus()
        Click(k, "Button1")
    End Sub

    <Fact>
    Public Sub NoticeOfAChangeInFebruaryOrNovemberTellsBothStandards()
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("二月変更", "ニガツ")
        AddEmployee("十一月変更", "ジュウイチガツ")
        Dim f = Start()
        ' Entry 1 changes at box 5 (February) and entry 2 at box 23 (November).
        ChangeIn(f, 1, 5)
        ChangeIn(f, 2, 23)
        Click(f, "Button2")
        Dim p = Application.OpenForms("frmkohokenprn")
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(p, "Button2")
        ' The printed text is split at LF into lines, so rows can be found by name.
        Dim lines = PrintedWith(t, "十一月変更").Split(ChrW(10))
        ' Each employee's row: the new amounts on the line above the name, the previous ones below it.
        Dim row = Function(name As String, offset As Integer) Text.RegularExpressions.Regex.Replace(lines(Array.FindIndex(lines, Function(l) l.Contains(name)) + offset), "^\s*\d+\s\s|\d+ 月より変更します", "").Trim()
        ' row drops a leading number followed by two spaces, and any "N 月より変更します", so only the
        ' amounts are compared. Both employees must show the same new amounts above the name and
        ' the same previous amounts below it, and each employee's new and previous amounts must
        ' differ.
        Assert.Equal(row("十一月変更", -1), row("二月変更", -1))
        Assert.Equal(row("十一月変更", 1), row("二月変更", 1))
        Assert.NotEqual(row("二月変更", -1), row("二月変更", 1))
    End Sub
End Class
