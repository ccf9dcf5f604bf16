' Handles the form's startup and a few control events. On load, it stops the program if another
' process has the same name, maximizes the form, rescales its controls and sets namaeno to 1.
' Leaving datanyu builds a date key from kaidata.nen and a four-character value, and stores it in
' prngensen.taitukihi.
Partial Public Class frmgensenhyou
    Inherits System.Windows.Forms.Form

    Private Sub datanyu_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles datanyu.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter

                ' Pressing Enter moves focus straight to Button1.
                Button1.Focus()


        End Select
    End Sub

    Private Sub datanyu_LostFocus(sender As Object, e As System.EventArgs) Handles datanyu.LostFocus
        Dim datano As String = datanyu.Value
        ' A three-character value gets a leading zero, so "305" becomes "0305"; longer input such
        ' as "12345" is then cut to "1234".
        If Len(datano) = 3 Then
            datano = "0" & datano
        End If
        datano = Mid(datano, 1, 4)

        prngensen.taitukihi = kaidata.nen & datano


    End Sub

    Private Sub frmgensenhyou_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim p() As Process
        Dim tt As String
        tt = Process.GetCurrentProcess.ProcessName
        p = Process.GetProcessesByName(tt)
        ' UBound above 0 means at least two processes share this name, so this copy closes and End
        ' terminates it.
        If UBound(p) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' The size is read before and after maximizing so kakudai gets both the old and the new
        ' client dimensions.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width

        'フォームを最大表示する
        Me.WindowState = FormWindowState.Maximized

        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        '全てのコントロールの大きさを再設定
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        drvkakunin()
        kaidatanyusen(1)
        Label1.Text = "令和　" & Str(kaidata.nen) & "　年"

        namaenyusen(1)

        namaeno = 1
    End Sub


    Private Sub suutinyu0_GotFocus(sender As Object, e As System.EventArgs) Handles suutinyu0.GotFocus


        namaehyouji(1)
    End Sub
End Class
