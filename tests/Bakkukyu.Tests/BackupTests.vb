Imports System.IO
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
        f.FolderBrowserDialog1.SelectedPath = folder
        Answer(DialogResult.OK)
        Click(f, "Button5")
    End Sub

    <Fact>
    Public Sub ChooseFolderShowsIt()
        Dim d = NewWorkFolder()
        Dim f = Open()
        Choose(f, d)
        Assert.Equal(d, Ctl(f, "Label2").Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub BackupAndRestore()
        Dim d = NewWorkFolder()
        RegisterCompany()
        AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        Dim f = Open()
        Choose(f, d)
        Click(f, "Button6")
        Assert.True(File.Exists(d & "\kyucsv\kojinkiso.txt"))
        f.Dispose()
        NewWorkFolder()
        f = Open()
        Choose(f, d & "\kyucsv")
        Click(f, "Button4")
        f.Dispose()
        For Each x In Directory.GetFileSystemEntries(".") : Console.WriteLine("ENTRY " & x) : Next
    End Sub
End Class
