' Edits three commute values held in the shared kyuyo object: loading copies them into the inputs,
' and the settings button writes them back, shows the amount on frmkyuuyo, recomputes hikazei1 and
' hikazei0, then closes.
Namespace Payslip
Public Class frmtuukinhi

    Private Sub frmtuukinku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CommuteFareInput.Text = kyuyo.tuukinku
        datanyu.Text = kyuyo.tuukintuki
        suutinyu1.Text = kyuyo.tuukingaku

    End Sub


    Private Sub SettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsButton.Click
        kyuyo.tuukinku = CommuteFareInput.Value
        kyuyo.tuukintuki = datanyu.Value
        kyuyo.tuukingaku = suutinyu1.Value
        frmkyuuyo.suutinyu8.Text = kyuyo.tuukingaku
        ' Recomputed from the three values just stored, and before hikazei0, which adds this fresh
        ' result to hikazei2.
        kyuyo.hikazei1 = kyuryou.tuukinkeisan(kyuyo.tuukinku, kyuyo.tuukingaku, kyuyo.tuukintuki)
        kyuyo.hikazei0 = kyuyo.hikazei1 + kyuyo.hikazei2
        ' Disposed once the dialog has returned: under Mono a modal form disposed inside its own
        ' loop never returns from ShowDialog.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
        Me.Close()
    End Sub

    Private Sub CommuteFareInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommuteFareInput.TextChanged

    End Sub
End Class
End Namespace
