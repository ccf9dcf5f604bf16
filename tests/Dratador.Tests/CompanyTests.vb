Imports System.IO
Imports Xunit

''' <summary>021 Dratador: register a company (frmkaisha) and correct its record (frmkaiteisei).</summary>
Public Class CompanyTests
    ''' <summary>
    ''' 株式会社テスト商事 without 株式会社 leaves テスト商事, whose first four characters テスト商 name the folder under
    ''' 7kyuyo.
    ''' </summary>
    Private Const Folder As String = "C:\Ginkyuyo\7kyuyo\テスト商"

    <Fact>
    Public Sub RegisterWritesTheDataFolderAndStartingFiles()
        NewWorkFolder()
        RegisterCompany()
        ' 株式会社 dropped, the first 4 characters of the rest name the folder.
        Assert.Equal(Folder, Fname)
        ' The file name is passed as the assert message, so a failure names the missing file.
        For Each name As String In {"kyusettei.kyu", "kyushogo.kyu", "siwake.kam", "siwake.hoj", "kyuyo.tea", "shouyo.tea",
                                    "shouyo.mei", "shaho.kyu", "housyu.kyu", "kyuden.kam", "shoden.kam"}
            Assert.True(File.Exists(Folder & "\" & name), name)
        Next
        kaidatanyusen(1)
        Assert.Equal(1, kaidata.kcode)
        Assert.Equal("株式会社テスト商事", Trim(kaidata.shogo))
        Assert.Equal("7", Trim(kaidata.nen))
        Assert.Equal(1, kaidata.shahoku)
        datanyusen(6)
        Assert.Equal("基本手当", Trim(kyuyoteate(1)))
        datanyusen(14)
        Assert.Equal("預り金", Trim(kyudenkamoku(3).kamokumei))
        datanyusen(10)
        ' The third argument compares the Double to 3 decimal places.
        Assert.Equal(99.8, shahodata(4).kenporitu, 3)
    End Sub

    <Fact>
    Public Sub NoReturnsToTheFirstBoxAndEndClosesWithoutWriting()
        NewWorkFolder()
        Dim f As New Dratador.frmkaisha()
        f.Show()
        Application.DoEvents()
        Fill(f, "Textmoji1", "有限会社サンプル")
        Click(f, "Button2")
        ' Button2 (No) writes nothing and puts focus back in the first box.
        Assert.True(Ctl(f, "Textex1").Focused)
        Click(f, "Button3")
        Assert.True(f.IsDisposed)
        Assert.False(File.Exists("C:\Ginkyuyo\7kyuyo\databasho.txt"))
        ' 有限会社サンプル would give the folder サンプル, so neither it nor databasho.txt may exist after
        ' Button3.
        Assert.False(Directory.Exists("C:\Ginkyuyo\7kyuyo\サンプル"))
    End Sub

    <Fact>
    Public Sub ANameOfOnlyTheLegalFormIsRefused()
        NewWorkFolder()
        Dim f As New Dratador.frmkaisha()
        f.Show()
        Application.DoEvents()
        Fill(f, "Textmoji1", "株式会社")
        ' OK is queued before the click for the message box the refusal raises, and the form must
        ' stay open.
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Assert.False(f.IsDisposed)
        Assert.False(File.Exists("C:\Ginkyuyo\7kyuyo\databasho.txt"))
        Click(f, "Button3")
    End Sub

    <Fact>
    Public Sub CorrectionShowsTheRecordAndWritesTheChanges()
        NewWorkFolder()
        RegisterCompany()
        Dim f As New Dratador.frmkaiteisei()
        f.Show()
        Application.DoEvents()
        Assert.Equal("株式会社テスト商事", Trim(Ctl(f, "Textmoji1").Text))
        Assert.Equal("麹町", Trim(Ctl(f, "Textmoji2").Text))
        Fill(f, "Textmoji1", "株式会社テスト物産")
        Fill(f, "Textex4", "2")
        Click(f, "Button1")
        Assert.True(f.IsDisposed)
        ' Memory is reset before reading record 1 again, so the values checked come from the file.
        ' tokoro1 was not edited and is expected unchanged.
        datashoki(0)
        kaidatanyusen(1)
        Assert.Equal("株式会社テスト物産", Trim(kaidata.shogo))
        Assert.Equal(2, kaidata.shahoku)
        Assert.Equal("東京都千代田区1-1", Trim(kaidata.tokoro1))
    End Sub
End Class
