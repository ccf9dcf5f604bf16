' Lets the user choose a backup folder and shows the chosen path, or the Bakkudrv value when
' Button5 gains focus, in Label2. On load, it stops if another process with the same name is
' running. It then maximizes the form and passes the client sizes from before and after to
' kakudai. Finally it records the first removable drive in datadrv and Bakkudrv, sets HDdrv, and
' calls datanyusen(0).
Partial Public Class frmbakku
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click

        'ダイアログのタイトルを指定する
        FolderBrowserDialog1.Description = "フォルダーを選択してください。"

        'ダイアログを表示する
        Dim ret As DialogResult = FolderBrowserDialog1.ShowDialog()

        'OKボタンがクリックされたか調べる
        'Label2に選択されたフォルダ名を表示する
        If ret = System.Windows.Forms.DialogResult.OK Then
            Label2.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub Button5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.GotFocus
        drvkakunin()

        Label2.Text = Bakkudrv

    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmbakku_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 二重起動を防止する
        Dim procName As String = System.Diagnostics.Process.GetCurrentProcess().ProcessName
        Dim procs As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName(procName)
        ' GetProcessesByName includes this process, so UBound above zero means at least two. For
        ' example, two processes give UBound 1, and this instance closes and ends the application.
        If UBound(procs, 1) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' 現在のクライアント領域のサイズを取得する
        Dim _clientSize As Size = Me.ClientSize

        'フォームの高さ及び幅を取得 move1200
        maeheight = _clientSize.Height
        maewidth = _clientSize.Width

        'フォーム表示を最大化 move1200
        Me.WindowState = FormWindowState.Maximized

        'フォーム表示を最大化後のフォームの高さ及び幅を取得 move1200
        Dim _clientSize2 As Size = Me.ClientSize
        ' Read after WindowState is set, so these are the maximized client dimensions, paired with
        ' the earlier ones for kakudai.
        goheight = _clientSize2.Height
        gowidth = _clientSize2.Width

        ' 元に戻す  move1200
        Me.Height = goheight
        Me.Width = gowidth

        ' フォームコントロール拡大処理実行　move1200
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        Try
            ' ファイルコピー対象変数ファイル名
            Fname = ""


            ' 初期化　move1200
            datadrv = ""
            HDdrv = ""
            Dim drive As System.IO.DriveInfo
            'USBドライブを調べる
            For Each drive In System.IO.DriveInfo.GetDrives()
                ' The first removable drive in GetDrives order wins. If there is none, datadrv and
                ' Bakkudrv stay empty.
                If drive.DriveType.ToString = "Removable" Then
                    datadrv = drive.Name
                    Exit For
                End If
            Next
            Bakkudrv = datadrv


            HDdrv = ""

            'ハードディスクドライブを調べる
            For Each drive In System.IO.DriveInfo.GetDrives()
                If drive.DriveType.ToString = "Fixed" Then
                    HDdrv = drive.Name
                    Exit For
                End If
            Next


            ' This assignment replaces whatever the fixed-drive loop found, so HDdrv always leaves
            ' Load as "C:".
            HDdrv = "C:"

        Catch ex As System.IO.IOException
        End Try


        datanyusen(0)

    End Sub
End Class
