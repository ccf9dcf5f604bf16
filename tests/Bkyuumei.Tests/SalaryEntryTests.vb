Imports System.IO
Imports Xunit

''' <summary>011 Bkyuumei: the month's salary entry (tukikyuyo.tN, record = employee number).</summary>
Public Class SalaryEntryTests
    ''' <summary>The saved record of the employee for the month (datanyusen 9).</summary>
    Private Sub ReadSalary(ByVal month As Integer, ByVal employee As Integer)
        ' Sets the employee number and the month before datanyusen(9), so kyuyo then holds that
        ' employee's saved record for that month.
        kojindata.shano = employee
        dummytuki = month
        nyusen.datanyusen(9)
    End Sub

    ''' <summary>The number a grid box shows ("298,200" is 298200).</summary>
    Private Function Amount(ByVal f As Form, ByVal box As String) As Decimal
        ' CDec reads the comma-grouped text, so "298,200" gives 298200; a blank box makes CDec
        ' throw rather than give 0.
        Return CDec(Ctl(f, box).Text)
    End Function

    ''' <summary>Sets the first employee's standard amounts (health and pension, in thousand yen) from April on through 030.</summary>
    Private Sub SetGrade(ByVal thousands As String)
        ' Picks employee 1 on 030's list and fills the same figure into Textex9 and Textex10;
        ' focus moves to Textex1 with DoEvents before Button1, so the last box typed into is taken
        ' before the save.
        Dim f As New Akohyoujun.frmhyouname()
        f.Show()
        Application.DoEvents()
        Fill(f, "suutinyu", "1")
        PressKey(f, "suutinyu", Keys.Enter)
        Dim k As Form = Application.OpenForms("frmkohyoujun")
        Fill(k, "Textex9", thousands)
        Fill(k, "Textex10", thousands)
        Ctl(k, "Textex1").Focus()
        Application.DoEvents()
        Click(k, "Button1")
        f.Dispose()
    End Sub

    ''' <summary>Runs one action on each modal dialog that opens from now on, in order.</summary>
    Private Sub OnDialogs(ByVal ParamArray actions() As Action(Of Form))
        ' Actions are queued in the order given, and each goes to the next modal, visible form
        ' that was not open at the call, so the dialogs must open in that same order.
        Dim pending As New Queue(Of Action(Of Form))(actions)
        ' Every form open at the call, the caller's own screen among them, is marked known, so no
        ' action runs on it.
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        ' A WinForms timer ticks on the UI thread, so its actions run inside the modal loop of a
        ' dialog while the code that showed the dialog is still blocked; the checks come every 150
        ' ms.
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick,
            Sub()
                ' OpenForms is copied with ToList because an action can open or close forms while
                ' the list is walked.
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    ' A form goes into known before its action runs, so a later tick never hands
                    ' it to a second action; when several new dialogs are found in one tick, they
                    ' take actions in OpenForms order.
                    If pending.Count > 0 AndAlso f.Modal AndAlso f.Visible AndAlso Not known.Contains(f) Then
                        known.Add(f)
                        pending.Dequeue()(f)
                    End If
                Next
                If pending.Count = 0 Then t.Stop()
            End Sub
        t.Start()
    End Sub

    ''' <summary>Clicks the button that closes a dialog, leaving its own loop to end it (no DoEvents in between).</summary>
    Private Sub CloseDialog(ByVal f As Form, ByVal name As String)
        ' PerformClick runs the button's click handling directly; no DoEvents follows, so the
        ' dialog's own modal loop closes it and returns to the code that showed it.
        DirectCast(Ctl(f, name), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub NameListPagesAndPicksTheEmployee()
        NewWorkFolder()
        RegisterCompany()
        For i = 1 To 11
            AddEmployee("社員" & i, "シャイン")
        Next
        ' OpenSalaryList(4) opens the name list for month 4, and its heading shows 4 月分.
        Dim list = OpenSalaryList(4)
        Assert.Contains("4 月分", Ctl(list, "midasi1").Text)
        Assert.Contains("04 月 25 日", Ctl(list, "PayDateLabel").Text)
        Assert.StartsWith(" 1.社員1 ", Ctl(list, "lblnamae1").Text)
        ' Next moves to page two, where slot 1 holds 社員11 and slot 2 is blank; typing 11 and
        ' pressing Enter opens the basic pay screen, which is looked up under either of the two
        ' form names given.
        PressKey(list, "suutinyu", Keys.Next)
        Assert.StartsWith(" 11.社員11", Ctl(list, "lblnamae1").Text)
        Assert.Equal("", Ctl(list, "lblnamae2").Text)
        Fill(list, "suutinyu", "11")
        PressKey(list, "suutinyu", Keys.Enter)
        Dim kihon = OpenBkyuumeiForm("BasicPayFormA", "BasicPayForm")
        Assert.Contains(kihon.Controls.Cast(Of Control)().Select(Function(c) c.Text), Function(t) t.StartsWith("氏名：社員11"))
        CloseBkyuumei()
    End Sub

    <Fact>
    Public Sub PayslipComputesInsuranceTaxDeductionsAndNetPay()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("山田太郎", "ヤマダタロウ")
        ' The standard amounts are set to 300 thousand before the April salary is entered, so the
        ' insurance in the payslip is worked out from them.
        SetGrade("300")
        Dim box(24) As Decimal
        ' The callback copies all 25 boxes, suutinyu0 to suutinyu24, while the entry screen is
        ' still open.
        EnterSalary(4, no, 300000, Sub(f)
                                       For i = 0 To 24
                                           box(i) = Amount(f, "suutinyu" & i)
                                       Next
                                   End Sub)
        ' Boxes 9 and 11 both hold the 300,000 paid; box 15 is the sum of 12 to 14, box 23 adds
        ' box 18 to it, and box 24 is 300,000 less box 23.
        Assert.Equal(300000D, box(9))
        Assert.Equal(300000D, box(11))
        Assert.True(box(12) > 0)
        Assert.Equal(27450D, box(13))
        Assert.True(box(14) > 0)
        Assert.Equal(box(12) + box(13) + box(14), box(15))
        ' 255,780 after insurance (the row 254,000 to 257,000 of the monthly table), no dependants.
        Assert.Equal(255780D, box(16))
        Assert.Equal(6750D, box(18))
        Assert.Equal(box(15) + box(18), box(23))
        Assert.Equal(300000D - box(23), box(24))
        ' The saved record matches the screen: shikyugaku is net pay from box 24, and gensen is
        ' the 6,750 withheld.
        ReadSalary(4, no)
        Assert.Equal(box(24), kyuyo.shikyugaku)
        Assert.Equal(6750D, kyuyo.gensen)
    End Sub

    <Fact>
    Public Sub CommuteAndNonTaxablePopUpsSetTheCommuteAllowance()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("山田太郎", "ヤマダタロウ")
        Dim box(24) As Decimal
        EnterSalary(4, no, 300000, Sub(f)
                                       ' OnDialogs is set up before Enter in suutinyu7, because
                                       ' the first dialog blocks that key press; three dialogs are
                                       ' expected in order, the commute one, then the one stepped
                                       ' through with NextButton, then one closed with xCmdkenpo1.
                                       OnDialogs(Sub(c)
                                                     ' The values typed into the commute dialog give the
                                                     ' 20,000 allowance that box 8 then shows.
                                                     Fill(c, "CommuteFareInput", "5")
                                                     Fill(c, "datanyu", "1")
                                                     Fill(c, "suutinyu1", "20000")
                                                     CloseDialog(c, "SettingsButton")
                                                 End Sub,
                                                 Sub(h)
                                                     ' Focus goes to datanyu0 and DoEvents runs its focus
                                                     ' handling before NextButton closes the dialog.
                                                     Ctl(h, "datanyu0").Focus()
                                                     Application.DoEvents()
                                                     CloseDialog(h, "NextButton")
                                                 End Sub,
                                                 Sub(k) CloseDialog(k, "xCmdkenpo1"))
                                       PressKey(f, "suutinyu7", Keys.Enter)
                                       For i = 0 To 24
                                           box(i) = Amount(f, "suutinyu" & i)
                                       Next
                                   End Sub)
        ' Box 8's 20,000 raises box 9 to 320,000; box 11 is 320,000 less the 18,700 in box 10,
        ' which is 301,300.
        Assert.Equal(20000D, box(8))
        Assert.Equal(320000D, box(9))
        ' Car commute of 25 to 35 km: 18,700 of it is free of tax.
        Assert.Equal(18700D, box(10))
        Assert.Equal(301300D, box(11))
        ReadSalary(4, no)
        Assert.Equal(20000D, kyuyo.tuukingaku)
        Assert.Equal(18700D, kyuyo.hikazei0)
    End Sub

    <Fact>
    Public Sub TheMonthTypedLastIsTheMonthEntered()
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("山田太郎", "ヤマダタロウ")
        ' The year, month, day and month boxes are filled in turn, with 5 typed last into
        ' datanyu0; the name list that opens afterwards is headed 5 月分.
        Dim start As New Payslip.frmtukinyu()
        start.Show()
        Application.DoEvents()
        Fill(start, "datanyu1", "7")
        Fill(start, "datanyu2", "5")
        Fill(start, "datanyu3", "25")
        Fill(start, "datanyu0", "5")
        Ctl(start, "xCmdBtn1").Focus()
        Application.DoEvents()
        Click(start, "xCmdBtn1")
        Assert.Contains("5 月分", Ctl(OpenBkyuumeiForm("NameSelectionForm"), "midasi1").Text)
        CloseBkyuumei()
    End Sub

    <Fact>
    Public Sub NonTaxableEditsSurviveGoingBackToTheFirstBox()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("山田太郎", "ヤマダタロウ")
        ' 3,000 is typed into datanyu1 and focus returns to datanyu0 before NextButton; the saved
        ' hikazei2 must still be 3,000, and hikazei0 must be hikazei1 plus 3,000.
        EnterSalary(4, no, 300000, Sub(f)
                                       OnDialogs(Sub(c) CloseDialog(c, "SettingsButton"),
                                                 Sub(h)
                                                     Ctl(h, "datanyu0").Focus()
                                                     Application.DoEvents()
                                                     Fill(h, "datanyu1", "3000")
                                                     Ctl(h, "datanyu0").Focus()
                                                     Application.DoEvents()
                                                     CloseDialog(h, "NextButton")
                                                 End Sub,
                                                 Sub(k) CloseDialog(k, "xCmdkenpo1"))
                                       PressKey(f, "suutinyu7", Keys.Enter)
                                   End Sub)
        ReadSalary(4, no)
        Assert.Equal(3000D, kyuyo.hikazei2)
        Assert.Equal(kyuyo.hikazei1 + 3000D, kyuyo.hikazei0)
    End Sub

    <Fact>
    Public Sub HaiSavesTheMonthAndMarksTheEmployeeDone()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("山田太郎", "ヤマダタロウ")
        ' keepOpen leaves the forms open so the list can be checked; with the default answer the
        ' month is saved, StatusLabel1 shows 済, and tukikyuyo.t4 is written for month 4.
        EnterSalary(4, no, 250000, keepOpen:=True)
        Dim list = OpenBkyuumeiForm("NameSelectionForm")
        Assert.Equal("済", Ctl(list, "StatusLabel1").Text)
        CloseBkyuumei()
        Assert.True(File.Exists(Fname & "\tukikyuyo.t4"))
        ReadSalary(4, no)
        Assert.Equal(1, kyuyo.nyukakunin)
        Assert.Equal(250000D, kyuyo.kihongaku)
        Assert.Equal("070425", kyuyo.shikyuhi.Trim())
    End Sub

    <Fact>
    Public Sub IieLeavesTheMonthUnsaved()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("山田太郎", "ヤマダタロウ")
        ' Answering with Button2 leaves the month unsaved: the status shows a single space, and
        ' nyukakunin is not 1.
        EnterSalary(4, no, 250000, answer:="Button2", keepOpen:=True)
        Assert.Equal(" ", Ctl(OpenBkyuumeiForm("NameSelectionForm"), "StatusLabel1").Text)
        CloseBkyuumei()
        ReadSalary(4, no)
        Assert.NotEqual(1, kyuyo.nyukakunin)
    End Sub

    <Fact>
    Public Sub AnUnenteredMonthStartsFromLastMonthsPay()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("山田太郎", "ヤマダタロウ")
        ' April is saved at 250,000 and May is never entered; picking the employee on May's list
        ' loads kyuyo with kihonkyu 250,000 and nyukakunin 0, and zendata1 shows 250,000.
        EnterSalary(4, no, 250000)
        Dim list = OpenSalaryList(5)
        Fill(list, "suutinyu", "1")
        PressKey(list, "suutinyu", Keys.Enter)
        Assert.Equal(250000D, kyuyo.kihonkyu)
        Assert.Equal(0, kyuyo.nyukakunin)
        Dim kihon = OpenBkyuumeiForm("BasicPayFormA", "BasicPayForm")
        Assert.Equal("250,000", Ctl(kihon, "zendata1").Text)
        CloseBkyuumei()
        ' Only opening May writes no entry: after CloseBkyuumei, the May record is still not
        ' marked as entered.
        ReadSalary(5, no)
        Assert.NotEqual(1, kyuyo.nyukakunin)
    End Sub

    <Fact>
    Public Sub MonthlyTableGivesTheTaxOfTheDependantsColumn()
        NewWorkFolder()
        ' The third argument is 1 in every call; pay below 88,000 gives 0, and each dependant
        ' lowers the tax, from 8,420 to 6,740 at 300,000.
        Assert.Equal(0D, kyuryou.csvgensen(87999, 0, 1))
        Assert.Equal(8420D, kyuryou.csvgensen(300000, 0, 1))
        Assert.Equal(6740D, kyuryou.csvgensen(300000, 1, 1))
        Assert.Equal(3300D, kyuryou.csvgensen(249000, 2, 1))
        ' The upper limit of a row belongs to the next row.
        Assert.Equal(8250D, kyuryou.csvgensen(298999, 0, 1))
        ' 299,000 gives the same 8,420 as 300,000, while 298,999 gives 8,250, so a row starts at
        ' its lower bound.
        Assert.Equal(8420D, kyuryou.csvgensen(299000, 0, 1))
        Assert.Equal(73390D, kyuryou.csvgensen(740000, 0, 1))
    End Sub

    <Fact>
    Public Sub PayOverTheTableTakes1610OffPerDependantBeyondSeven()
        NewWorkFolder()
        ' Nine dependants give 3,220 less than seven at 800,000, which is 2 x 1,610.
        Assert.Equal(kyuryou.csvgensen(800000, 7, 1) - 3220D, kyuryou.csvgensen(800000, 9, 1))
    End Sub

    <Fact>
    Public Sub APassOverSeveralMonthsIsTaxFreeUpToTheCapForEachMonth()
        ' Car commute of 25 to 35 km, 90,000 for three months: 3 x 18,700 free of tax.
        Assert.Equal(56100D, kyuryou.tuukinkeisan(5, 90000, 3))
    End Sub
End Class
