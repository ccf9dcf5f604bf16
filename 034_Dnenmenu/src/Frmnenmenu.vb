''' <summary>
''' Menu for the year-end adjustment programs. Load maximizes and scales the form in the same way as
''' the other screens, then calls drvkakunin. The first two buttons start separate programs from the
''' Dname folder, and the third closes the menu.
''' </summary>
Public Class Frmnenmenu
    Private Sub Frmnenmenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '画面の退避
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        datateigi.drvkakunin()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click
        Dim pname As String
        If DirectCast(sender, Button).Name = "Button1" Then
            pname = datateigi.Dname & "Dnentyou.exe"      '年末調整の計算
        Else
            pname = datateigi.Dname & "Dnenprn.exe"       '年末調整資料の印刷
        End If
        ' Shell with Wait set to False returns as soon as the program starts; only a missing
        ' program file is caught and reported.
        Try
            Shell(pname, AppWinStyle.NormalFocus, False)
        Catch ex As System.IO.FileNotFoundException
            MsgBox("起動ができません。", , "エラー")
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
