Imports Xunit

''' <summary>014 Cshodenkamoku: the ledger accounts of the nine bonus voucher items (shoden.kam), and renaming an account (siwake.kam).</summary>
Public Class BonusAccountTests
    ''' <summary>
    ''' Showing the form and pumping pending messages lets its load handling finish before a test
    ''' reads or fills any control.
    ''' </summary>
    Private Function Open() As Cshodenkamoku.frmshokamoku
        Dim f As New Cshodenkamoku.frmshokamoku()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub YesSavesTheItemAccounts()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        ' An existing account's code is typed, so the saved item can be checked for that account's
        ' name as well as its code.
        Dim code As String = CStr(kamoku(5).kamokucode)
        Fill(f, "Textex1", code)
        ' Moving focus to the button first makes Textex1 lose focus, so its leave handling runs
        ' before the click.
        Ctl(f, "kakuninbtn1").Focus()
        Click(f, "kakuninbtn1")
        Assert.True(f.IsDisposed)
        ' Clearing the in-memory item first means the asserts pass only if datanyusen(20) fills it
        ' again from what the form saved.
        shodenkamoku(1) = Nothing
        datanyusen(20)
        Assert.Equal(CInt(code), shodenkamoku(1).kamokucode)
        Assert.Equal(kamoku(5).kamokumei, shodenkamoku(1).kamokumei)
    End Sub

    <Fact>
    Public Sub F1RenamesAnAccount()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        Dim code As String = CStr(kamoku(7).kamokucode)
        Ctl(f, "Textex1").Focus()
        PressKey(f, "Textex1", Keys.F1)
        Assert.True(Ctl(f, "pickamohen").Visible)
        Fill(f, "kamocodenyu", code)
        Fill(f, "kamomeinyu", "賞与引当金")
        Ctl(f, "Button1").Focus()
        Click(f, "Button1")
        ' The name is blanked in memory, so the assert can only pass on the name datanyusen(2)
        ' reads back.
        kamoku(7).kamokumei = ""
        datanyusen(2)
        Assert.Equal("賞与引当金", kamoku(7).kamokumei.Trim())
    End Sub

    <Fact>
    Public Sub EnterMovesFromTheFirstItemToTheSecond()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        Ctl(f, "Textex1").Focus()
        Application.DoEvents()
        PressKey(f, "Textex1", Keys.Enter)
        Assert.True(Ctl(f, "Textex2").Focused)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TheRenameBoxPagesTheAccountListToItsLastPage()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        Ctl(f, "Textex1").Focus()
        PressKey(f, "Textex1", Keys.F1)
        ' With 15 rows a page starting at entry 1, thirteen pages forward start at entry 1 + 13 x
        ' 15 = 196, and that last page is expected to end before its fifteenth row.
        For i As Integer = 1 To 13
            PressKey(f, "kamocodenyu", Keys.Right)
        Next
        Assert.StartsWith(CStr(kamoku(196).kamokucode) & ":", Ctl(f, "lblkamoku1").Text)
        Assert.Equal("", Ctl(f, "lblkamoku15").Text.Trim())
        f.Dispose()
    End Sub
End Class
