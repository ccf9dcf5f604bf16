Imports Xunit

''' <summary>005 Bkisonyu: employee basic data (kojinkiso.kyu), accounts (siwake.kam), previous employer (zenshoku.kyu).</summary>
Public Class EmployeeEntryTests
    ''' <summary>
    ''' Shows the employee list form and runs DoEvents once, so its load handling is done before
    ''' keys are pressed or boxes filled; the tests close it again through CloseBkisonyu.
    ''' </summary>
    Private Function OpenList() As Bkisonyu.frmnamae
        Dim f As New Bkisonyu.frmnamae()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A new company with one employee, 山田太郎, whose entry screen is opened.</summary>
    Private Function OpenYamada() As Form
        ' Starts from a fresh folder and company, so 山田太郎 is employee 1 and the only record; the
        ' form returned is the entry screen whose Button3 and Button4 the account and
        ' previous-employer tests drive.
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("山田太郎", "ヤマダタロウ")
        Return OpenEmployee(1)
    End Function

    ''' <summary>
    ''' Loads with kaidatanyusen(1) first, then sets sentakushano to the wanted number before
    ''' namaenyusen(2); the tests call this after CloseBkisonyu and then read kaidata and kojindata,
    ''' so the checks see what the forms wrote to file.
    ''' </summary>
    Private Sub ReadEmployee(ByVal no As Integer)
        kaidatanyusen(1)
        sentakushano = no
        namaefile.namaenyusen(2)
    End Sub

    <Fact>
    Public Sub RegisterNewEmployeeWritesKojinkisoAndRaisesMaxsha()
        NewWorkFolder()
        RegisterCompany()
        ' With no employee yet, OpenEmployee(0) gives a blank entry screen; its save registers
        ' employee 1, as the maxsha check of 1 below shows.
        Dim k = OpenEmployee(0)
        Fill(k, "datanyu1", "7")
        Fill(k, "datanyu3", "山田太郎")
        Fill(k, "datanyu4", "ヤマダタロウ")
        Fill(k, "datanyu5", "3")
        Fill(k, "datanyu6", "550312")
        Fill(k, "datanyu9", "東京都港区1-2-3")
        Fill(k, "datanyu12", "1")
        Fill(k, "datanyu13", "2")
        Fill(k, "datanyu15", "1")
        Fill(k, "datanyu16", "2")
        ' Only the code 832 is typed into datanyu21, yet kkamokumei is read back as 給与手当, so the
        ' saved account name comes from the code.
        Fill(k, "datanyu21", "832")
        Fill(k, "datanyu25", "みずほ銀行")
        Fill(k, "datanyu28", "1234567")
        Click(k, "Button1")
        CloseBkisonyu()
        ' Reading record 1 back shows maxsha raised from 0 to 1 and nyukakunin set to 1 on the new
        ' record.
        ReadEmployee(1)
        Assert.Equal(1, kaidata.maxsha)
        Assert.Equal(1, kojindata.nyukakunin)
        Assert.Equal(7, kojindata.shacode)
        Assert.Equal("山田太郎", Trim(kojindata.shanamae))
        Assert.Equal("ヤマダタロウ", Trim(kojindata.shahuri))
        Assert.Equal("550312", kojindata.shaseinen)
        Assert.Equal("東京都港区1-2-3", Trim(kojindata.shatokoro1))
        ' The four division values are compared as one array, in the order they were typed into
        ' datanyu12, 13, 15 and 16.
        Assert.Equal({1, 2, 1, 2}, {kojindata.shakyuku, kojindata.shazeiku, kojindata.shashahoku, kojindata.shakoyouku})
        Assert.Equal("給与手当", Trim(kojindata.kkamokumei))
        Assert.Equal("みずほ銀行", Trim(kojindata.ginkoumei))
        Assert.Equal("1234567", kojindata.ginkoukouzano)
    End Sub

    <Fact>
    Public Sub ChangeEmployeePickedByNumberAfterPagingTheList()
        NewWorkFolder()
        RegisterCompany()
        ' Eleven employees give a list of two pages: after Right, slot 1 shows 社員11 and slot 2 is
        ' blank, so the first page holds ten.
        For i As Integer = 1 To 11
            AddEmployee("社員" & i, "シャイン")
        Next
        Dim f = OpenList()
        Assert.Equal(" 1.社員1", Ctl(f, "lblnamae1").Text)
        PressKey(f, "suutinyu", Keys.Right)
        Assert.Equal(" 11.社員11", Ctl(f, "lblnamae1").Text)
        Assert.Equal("", Ctl(f, "lblnamae2").Text)
        ' Left goes back to page one, where slot 2 shows 社員2 again.
        PressKey(f, "suutinyu", Keys.Left)
        Assert.Equal(" 2.社員2", Ctl(f, "lblnamae2").Text)
        ' Typing 11 and pressing Enter picks the employee by number whatever page is shown, and
        ' frmkiso opens with that employee's name in datanyu3.
        Fill(f, "suutinyu", "11")
        PressKey(f, "suutinyu", Keys.Enter)
        Dim k = Application.OpenForms("frmkiso")
        Assert.Equal("社員11", Ctl(k, "datanyu3").Text)
        Fill(k, "datanyu9", "大阪市北区")
        Click(k, "Button1")
        CloseBkisonyu()
        ReadEmployee(11)
        ' Changing an existing employee leaves maxsha at 11, and the name is kept while the
        ' address is replaced.
        Assert.Equal(11, kaidata.maxsha)
        Assert.Equal("大阪市北区", Trim(kojindata.shatokoro1))
        Assert.Equal("社員11", Trim(kojindata.shanamae))
    End Sub

    <Fact>
    Public Sub ANumberPastTheLastEmployeeIsRefused()
        NewWorkFolder()
        RegisterCompany()
        AddEmployee("山田太郎", "ヤマダタロウ")
        Dim f = OpenList()
        ' With one employee, 2 is past the last number: no frmkiso opens and the list stays
        ' visible for another try.
        Fill(f, "suutinyu", "2")
        PressKey(f, "suutinyu", Keys.Enter)
        Assert.Null(Application.OpenForms("frmkiso"))
        Assert.True(f.Visible)
        CloseBkisonyu()
    End Sub

    <Fact>
    Public Sub AccountsAreChosenAndAnAccountRenamed()
        Dim k = OpenYamada()
        ' Button3 opens frmkamoku showing the employee's current salary code 832; the 831 typed
        ' there is back in datanyu21 once Button1 closes it.
        Click(k, "Button3")
        Dim m = Application.OpenForms("frmkamoku")
        Assert.Equal("832", Ctl(m, "datanyu1").Text)
        Fill(m, "datanyu1", "831")
        Fill(m, "datanyu2", "834")
        Click(m, "Button1")
        Assert.Equal("831", Ctl(k, "datanyu21").Text)

        Click(k, "Button3")
        m = Application.OpenForms("frmkamoku")
        ' F1 in datanyu1 opens the rename box, where code 835 gets the name 外注人件費; xcmdkamohen1
        ' saves the rename before Button1 closes frmkamoku.
        PressKey(m, "datanyu1", Keys.F1)
        Fill(m, "kamocodenyu", "835")
        Fill(m, "kamomeinyu", "外注人件費")
        Click(m, "xcmdkamohen1")
        Click(m, "Button1")
        Click(k, "Button1")
        CloseBkisonyu()
        ' kkamokumei reads 役員報酬, the name for the 831 chosen above, and datanyusen(2) reloads the
        ' account table so the rename is read from file in kamoku(149).
        ReadEmployee(1)
        Assert.Equal("役員報酬", Trim(kojindata.kkamokumei))
        datanyusen(2)
        Assert.Equal(835, kamoku(149).kamokucode)
        Assert.Equal("外注人件費", Trim(kamoku(149).kamokumei))
    End Sub

    <Fact>
    Public Sub PreviousEmployerIsSavedAndCleared()
        Dim k = OpenYamada()
        ' zenbtn1 writes the previous-employer record at once, so it is read back with
        ' sentakushano 1 and namaenyusen(22) while the entry form is still open and unsaved.
        Click(k, "Button4")
        Dim z = Application.OpenForms("frmzenshoku")
        Fill(z, "zenkainyu", "前職商事")
        Fill(z, "zenjyunyu", "横浜市中区")
        Fill(z, "zendatanyu1", "2000000")
        Fill(z, "zendatanyu2", "300000")
        Fill(z, "zendatanyu3", "50000")
        Click(z, "zenbtn1")
        sentakushano = 1
        namaefile.namaenyusen(22)
        Assert.Equal(1, zenshokudata.nyukakunin)
        Assert.Equal("前職商事", Trim(zenshokudata.shogo))
        Assert.Equal({2000000D, 300000D, 50000D}, {zenshokudata.kazei, zenshokudata.shakei, zenshokudata.gensen})

        ' Opening frmzenshoku again and pressing zenbtn3 clears the record: after the entry form
        ' is saved, nyukakunin is 0, the name is empty once spaces and NUL characters are trimmed,
        ' and kazei is 0.
        Click(k, "Button4")
        Click(Application.OpenForms("frmzenshoku"), "zenbtn3")
        Click(k, "Button1")
        CloseBkisonyu()
        sentakushano = 1
        namaefile.namaenyusen(22)
        Assert.Equal(0, zenshokudata.nyukakunin)
        Assert.Equal("", zenshokudata.shogo.Trim(" "c, ChrW(0)))
        Assert.Equal(0D, zenshokudata.kazei)
    End Sub

    <Fact>
    Public Sub TheAccountListPagesToItsLastPageInTheRenameBox()
        Dim k = OpenYamada()
        Click(k, "Button3")
        Dim m = Application.OpenForms("frmkamoku")
        ' Three PageUp presses in the rename box reach a page whose slot 1 begins with the code of
        ' kamoku(190) and whose slot 15 is blank.
        PressKey(m, "datanyu1", Keys.F1)
        For i As Integer = 1 To 3
            PressKey(m, "kamocodenyu", Keys.PageUp)
        Next
        Assert.StartsWith(CStr(kamoku(190).kamokucode) & ":", Ctl(m, "lblkamoku1").Text)
        Assert.Equal("", Ctl(m, "lblkamoku15").Text)
        CloseBkisonyu()
    End Sub

    <Fact>
    Public Sub TypedAccountCodesAreKeptWhenTheSalaryCodeBoxIsEnteredAgain()
        Dim k = OpenYamada()
        Click(k, "Button3")
        Dim m = Application.OpenForms("frmkamoku")
        ' Button2 comes between typing and Button1, and the two codes typed before it, 831 and
        ' 835, must still reach datanyu21 and datanyu22.
        Fill(m, "datanyu1", "831")
        Fill(m, "datanyu2", "835")
        Click(m, "Button2")
        Click(m, "Button1")
        Assert.Equal({"831", "835"}, {Ctl(k, "datanyu21").Text, Ctl(k, "datanyu22").Text})
        CloseBkisonyu()
    End Sub

    <Fact>
    Public Sub PreviousEmployerTypingIsKeptWhenTheNameBoxIsEnteredAgain()
        Dim k = OpenYamada()
        Click(k, "Button4")
        Dim z = Application.OpenForms("frmzenshoku")
        Fill(z, "zenkainyu", "前職商事")
        Fill(z, "zendatanyu1", "2000000")
        ' Focus goes back to the name box, and DoEvents lets its focus handling run before
        ' zenbtn1; the name and the 2,000,000 typed must still be saved.
        Ctl(z, "zenkainyu").Focus()
        Application.DoEvents()
        Click(z, "zenbtn1")
        CloseBkisonyu()
        sentakushano = 1
        namaefile.namaenyusen(22)
        Assert.Equal("前職商事", Trim(zenshokudata.shogo))
        Assert.Equal(2000000D, zenshokudata.kazei)
    End Sub
End Class
