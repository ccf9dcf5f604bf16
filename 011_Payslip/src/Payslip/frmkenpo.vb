' Recomputes the insurance amounts when the button gets focus, shows them here and copies totals
' to frmkyuuyo; clicking writes the summed amount back, moves focus in frmkyuuyo and closes this
' form.
Namespace Payslip
Public Class frmkenpo
    Private Sub xCmdkenpo1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xCmdkenpo1.GotFocus
        ' Both calls come before every read of datateigi.kyuyo in this handler.
        Call shakaikeisan.kenkoukeisan()
        Call shakaikeisan.kouseikeisan()
        frmkyuuyo.suutinyu12.Text = datateigi.kyuyo.kenpo + datateigi.kyuyo.kaigo
        frmkyuuyo.suutinyu13.Text = datateigi.kyuyo.kousei

        datanyu0.Text = datateigi.kyuyo.kenpo
        datanyu1.Text = datateigi.kyuyo.kaigo
        ' For example, 5000 and 800 give 5800; Val reads non-numeric text as 0.
        datanyu2.Text = Val(datanyu0.Value) + Val(datanyu1.Value)

        datanyu3.Text = datateigi.dummyhyoujunkenpo
        datanyu4.Text = datateigi.dummyhyoujunkousei
        datanyu5.Text = datateigi.kyuyo.kousei

        ' A shahoku value other than 0, 1 or 2 leaves the label unchanged.
        Select Case datateigi.kaidata.shahoku
            Case 0
                shahokoment4.Text = "社会保険の適用なし"
            Case 1
                shahokoment4.Text = "当月の社会保険料を、当月の給料から控除する。"
            Case 2
                shahokoment4.Text = "当月の社会保険料を、翌月の給料から控除する。"
        End Select
        '社会保険区分コメント
    End Sub
    Private Sub xCmdkenpo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xCmdkenpo1.Click
        ' The sum is recomputed from possibly edited fields before being copied back.
        datanyu2.Text = Val(datanyu0.Value) + Val(datanyu1.Value)
        frmkyuuyo.suutinyu12.Value = datanyu2.Value
        If datateigi.kojindata.shakoyouku = 2 Then
            frmkyuuyo.suutinyu17.Focus()
        Else
            frmkyuuyo.suutinyu14.Focus()
        End If
        ' Disposed once the dialog has returned: under Mono a modal form disposed inside its own
        ' loop never returns from ShowDialog.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
        Me.Close()
    End Sub
End Class
End Namespace
