Imports System.IO
Imports System.Text
Imports Xunit

''' <summary>016 Bakkukyu: back up the company's data as text into &lt;folder&gt;\kyucsv and restore it.</summary>
Public Class BackupTests
    Private Function Open() As Bakkukyu.frmbakku
        Dim f As New Bakkukyu.frmbakku()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Button5: the folder dialog, answered OK, puts the chosen folder into Label2.</summary>
    Private Sub Choose(ByVal f As Bakkukyu.frmbakku, ByVal folder As String)
        ' SelectedPath is set before the dialog is shown, so answering OK returns this folder.
        f.FolderBrowserDialog1.SelectedPath = folder
        Answer(DialogResult.OK)
        Click(f, "Button5")
    End Sub

    ''' <summary>A company with one employee, backed up into the work folder; returns the work folder.</summary>
    Private Function BackUp() As String
        Dim d = NewWorkFolder()
        RegisterCompany()
        AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        Dim f = Open()
        Choose(f, d)
        ' Button6 writes the backup into the kyucsv subfolder of the chosen folder, and the caller
        ' reads it there.
        Click(f, "Button6")
        f.Dispose()
        Return d
    End Function

    <Fact>
    Public Sub ChooseFolderShowsItAndEndCloses()
        Dim d = NewWorkFolder()
        Dim f = Open()
        Choose(f, d)
        Assert.Equal(d, Ctl(f, "Label2").Text)
        Click(f, "Button3")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub BackupWritesTheDataAsTextIntoKyucsv()
        Dim d = BackUp()
        ' The files are read with Encoding.Default, the encoding the asserts expect the backup
        ' text to use.
        Dim enc = Encoding.Default
        Assert.Contains("株式会社テスト商事", File.ReadAllText(d & "\kyucsv\shogo.txt", enc))
        Assert.Contains("山田太郎", File.ReadAllText(d & "\kyucsv\kojinkiso.txt", enc))
        ' For these names only their presence is checked, not their content.
        For Each name As String In {"shogo.zen", "siwake.ckm", "kyuyo.cta", "shouyo.cta", "shouyo.mei", "tukikyuyo4.txt",
                                    "shaho.txt", "siwake.cho", "kyuden.ckm", "shouyok1.txt", "shoden.ckm"}
            Assert.True(File.Exists(d & "\kyucsv\" & name), name)
        Next
    End Sub

    <Fact>
    Public Sub RestoreRebuildsTheCompanyTheSuiteThenUses()
        Dim d = BackUp()
        ' A fresh work folder holds no company, so everything checked below must come from the
        ' restore.
        NewWorkFolder()
        Dim f = Open()
        Choose(f, d & "\kyucsv")
        Click(f, "Button4")
        f.Dispose()
        ' Fname is cleared so the assert can only pass if datanyusen(0) sets it from the restored
        ' data.
        Fname = ""
        datanyusen(0)
        Assert.Equal("C:\Ginkyuyo\7kyuyo\テスト商", Fname)
        kaidatanyusen(1)
        Assert.Equal("株式会社テスト商事", Trim(kaidata.shogo))
        Assert.Equal(1, kaidata.maxsha)
        Aprntinginbo.namaefile.namaenyusen(1)
        Assert.Equal("山田太郎", Trim(namae(1).shanamae))
        datanyusen(6)
        Assert.Equal("基本手当", Trim(kyuyoteate(1)))
    End Sub

    <Fact>
    Public Sub RestoreGivesEachMonthRecordItsOwnEmployeesPayClass()
        Dim d = NewWorkFolder()
        RegisterCompany()
        AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        AddEmployee("鈴木花子", "ｽｽﾞｷﾊﾅｺ")
        Dim k As Form = OpenEmployee(2)
        ' Setting datanyu12 to 2 gives employee 2 a pay class different from employee 1's.
        Fill(k, "datanyu12", "2")
        Click(k, "Button1")
        CloseBkisonyu()
        Dim f = Open()
        Choose(f, d)
        Click(f, "Button6")
        f.Dispose()
        NewWorkFolder()
        f = Open()
        Choose(f, d & "\kyucsv")
        Click(f, "Button4")
        f.Dispose()
        ' The record length is Len(kyuyo), so FileGet with record numbers 1 and 2 reads each
        ' employee's month record. Their pay classes must come back as 1 and 2, not one value for
        ' both.
        FileOpen(1, "C:\Ginkyuyo\7kyuyo\テスト商\tukikyuyo.t1", OpenMode.Random, , , Len(kyuyo))
        FileGet(1, kyuyo, 1)
        Dim first As Integer = kyuyo.shakyuku
        FileGet(1, kyuyo, 2)
        FileClose(1)
        Assert.Equal({1, 2}, {first, kyuyo.shakyuku})
    End Sub
End Class
