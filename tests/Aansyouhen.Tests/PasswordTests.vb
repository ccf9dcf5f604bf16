Imports System.IO
Imports Xunit

''' <summary>031 Aansyouhen: set and remove the suite's password (kyusettei.kyu in the data folder).</summary>
Public Class PasswordTests
    ''' <summary>
    ''' DoEvents lets Load and the first paint run before the test touches any controls.
    ''' </summary>
    Private Function Open() As Aansyouhen.Frmansyouhen
        Dim f As New Aansyouhen.Frmansyouhen()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub SetStoresThePasswordInTheDataFolder()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        Fill(f, "Textmoji1", "himitu")
        Click(f, "Button1")
        Assert.True(f.IsDisposed)
        ' RegisterCompany makes Fname the company's folder, and the password file is expected
        ' there.
        Assert.EndsWith("7kyuyo\テスト商", Fname)
        Assert.True(File.Exists(Fname & "\kyusettei.kyu"))
        ' ansyounyusen(1) rereads the file into menusentaku, so the values checked here come from
        ' disk, not from the form.
        ansyounyusen(1)
        Assert.Equal(1, menusentaku.passkakunin)
        Assert.Equal("himitu", menusentaku.kyupass)
    End Sub

    <Fact>
    Public Sub RemoveClearsIt()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        Fill(f, "Textmoji1", "himitu")
        Click(f, "Button1")
        f = Open()
        ' After removal, rereading the file gives passkakunin 0 and an empty kyupass.
        Click(f, "Button3")
        ansyounyusen(1)
        Assert.Equal(0, menusentaku.passkakunin)
        Assert.Equal("", menusentaku.kyupass)
    End Sub
End Class
