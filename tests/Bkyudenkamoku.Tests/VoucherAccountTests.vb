Imports Xunit

''' <summary>025 Bkyudenkamoku: the ledger accounts of the 12 salary voucher items (kyuden.kam), and renaming an account (siwake.kam).</summary>
Public Class VoucherAccountTests
    ''' <summary>
    ''' Registers the company before frmkyuden is created and shown; Open does not call
    ''' NewWorkFolder, so each test does that first.
    ''' </summary>
    Private Function Open() As Bkyudenkamoku.frmkyuden
        RegisterCompany()
        Dim f As New Bkyudenkamoku.frmkyuden()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub YesSavesTheAccountsAndAnUnknownCodeTakesTheRowDefault()
        NewWorkFolder()
        Dim f = Open()
        ' 998 is not kept in row 2: by the time Textex3 is filled, Textex2 shows 742, the row's
        ' default.
        Fill(f, "Textex1", "832")
        Fill(f, "Textex2", "998")
        Fill(f, "Textex3", "318")
        Assert.Equal("742", Ctl(f, "Textex2").Text)
        ' kakuninbtn1 saves and disposes the form; datanyusen(14) then reads the rows from file,
        ' with 832 and its name 給与手当 in row 1 and 742 in row 2.
        Click(f, "kakuninbtn1")
        Assert.True(f.IsDisposed)
        datanyusen(14)
        Assert.Equal(832, kyudenkamoku(1).kamokucode)
        Assert.Equal("給与手当", Trim(kyudenkamoku(1).kamokumei))
        Assert.Equal(742, kyudenkamoku(2).kamokucode)
    End Sub

    <Fact>
    Public Sub CancelClosesWithoutSaving()
        NewWorkFolder()
        Dim f = Open()
        Fill(f, "Textex1", "832")
        Fill(f, "Textex2", "742")
        ' kakuninbtn2 disposes the form without writing, so row 1 still reads 842 after
        ' datanyusen(14).
        Click(f, "kakuninbtn2")
        Assert.True(f.IsDisposed)
        datanyusen(14)
        Assert.Equal(842, kyudenkamoku(1).kamokucode)
    End Sub

    <Fact>
    Public Sub F1RenamesAnAccountInSiwakeKam()
        NewWorkFolder()
        Dim f = Open()
        Ctl(f, "Textex1").Focus()
        PressKey(f, "Textex1", Keys.F1)
        Assert.True(Ctl(f, "pickamohen").Visible)
        Fill(f, "kamocodenyu", "832")
        Fill(f, "kamomeinyu", "給料手当")
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        Click(f, "Button1")
        Assert.False(Ctl(f, "pickamohen").Visible)
        f.Dispose()
        ' Blanking kamoku(146).kamokumei before datanyusen(2) means the check can pass only if the
        ' new name is read back from file.
        kamoku(146).kamokumei = ""
        datanyusen(2)
        Assert.Equal("給料手当", Trim(kamoku(146).kamokumei))
    End Sub

    <Fact>
    Public Sub RightToTheLastPageOfAccountsBlanksTheSlotsPastTheList()
        NewWorkFolder()
        Dim f = Open()
        Ctl(f, "Textex1").Focus()
        PressKey(f, "Textex1", Keys.F1)
        ' Thirteen Right presses leave kamokuno at 195 with the slots from lblkamoku3 on blank;
        ' slot 15 is checked again after focus returns to Textex1, so leaving the box does not
        ' refill it.
        For i As Integer = 1 To 13
            PressKey(f, "kamocodenyu", Keys.Right)
        Next
        Assert.Equal(195, kamokuno)
        Assert.Equal("", Ctl(f, "lblkamoku3").Text.Trim())
        Ctl(f, "Textex1").Focus()
        Application.DoEvents()
        Assert.Equal("", Ctl(f, "lblkamoku15").Text.Trim())
        f.Dispose()
    End Sub
End Class
