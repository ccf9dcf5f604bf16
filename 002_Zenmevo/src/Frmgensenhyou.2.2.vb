' Startup ends the program if another process shares its name, records the client size before and
' after maximizing for datateigi.Kakudai, then loads initial data, while the date field's value
' becomes taitukihi prefixed with kaidata.nen.
Option Explicit On
Option Strict On
Imports System.Diagnostics
Partial Public Class Frmgensenhyou
    Inherits System.Windows.Forms.Form

    Private Sub Datanyu_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles datanyu.KeyDown
        Dim ki As Keys = e.KeyCode
        Select Case ki
            Case Is = Keys.Enter
                Button1.Focus()
        End Select
    End Sub

    Private Sub Datanyu_LostFocus(sender As Object, e As System.EventArgs) Handles datanyu.LostFocus
        Dim kikan As String = datanyu.Value
        ' A three-character value gets a leading zero, so "415" becomes "0415"; Mid then keeps
        ' only the first four characters.
        If Len(kikan) = 3 Then
            kikan = "0" & kikan
        End If
        kikan = Mid(kikan, 1, 4)
        taitukihi = kaidata.nen & kikan
    End Sub
    Private Sub Frmgensenhyou_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' UBound above zero means two or more processes carry this name, so this instance ends.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' This size must be read before maximizing, or Kakudai would receive identical before and
        ' after sizes.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized '最大化
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        datateigi.Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0.0F)
        Call Drvkakunin() '起動時に駆動装置のチェック

        ' 開始最終の初期値を変更する
        Call Kaidatanyusen(1)
        ' Str puts a leading space before a positive number.
        Label1.Text = "令和　" & Str(kaidata.nen) & "　年"
        '対象リストの看板データセット
        Namaefile.Namaenyusen(1)
        namaeno = 1
    End Sub

    Private Sub Suutinyu0_GotFocus(sender As Object, e As System.EventArgs) Handles suutinyu0.GotFocus
        Dim ookisei As Integer = 1
        Call Namaehyouji(ookisei)
    End Sub
End Class
