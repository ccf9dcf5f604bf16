' Edits the commuting allowance held in the shared datateigi.kyuyo record: Load fills three inputs
' from it, and the button writes them back, shows the amount on frmkyuuyo, recomputes the
' non-taxable totals, then closes.
Namespace Bkyuumei
Public Class Frmtuukinhi

    Private Sub Frmtuukinku_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        tuukinnyu.Text = datateigi.kyuyo.tuukinku
        datanyu.Text = datateigi.kyuyo.tuukintuki
        suutinyu1.Text = datateigi.kyuyo.tuukingaku

    End Sub

    Private Sub XCmdtuukin1_Click(sender As Object, e As EventArgs) Handles xCmdtuukin1.Click
        '　通勤費

        datateigi.kyuyo.tuukinku = CInt(tuukinnyu.Value)
        datateigi.kyuyo.tuukintuki = CInt(datanyu.Value)
        datateigi.kyuyo.tuukingaku = CDec(suutinyu1.Value)

        frmkyuuyo.suutinyu8.Text = datateigi.kyuyo.tuukingaku

        ' Runs only after the three fields are stored, so it uses the values just entered.
        datateigi.kyuyo.hikazei1 = Kyuryou.Tuukinkeisan(datateigi.kyuyo.tuukinku, datateigi.kyuyo.tuukingaku, datateigi.kyuyo.tuukintuki)
        datateigi.kyuyo.hikazei0 = datateigi.kyuyo.hikazei1 + datateigi.kyuyo.hikazei2

        Me.Close()          'ウィンドゥを閉じる
        Me.Dispose()        'リソースを開放

    End Sub

    Private Sub Tuukinnyu_TextChanged(sender As Object, e As EventArgs) Handles tuukinnyu.TextChanged

    End Sub
End Class
End Namespace
