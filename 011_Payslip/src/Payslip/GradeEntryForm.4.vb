' Event handlers for a pay-entry form. Button1 commits the entry: it marks the current name entry,
' runs the save routines and, when cdnen is 6 and keisantuki is 6 or later, updates the teigen
' figures before returning to frmnamaekyu. Button2 and Button3 return without saving. The kamoku
' labels either replace this form with another form or open an owned child form positioned over a
' label.
Imports NorraNex
Namespace Payslip
Partial Public Class frmkyuuyo
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        namae(genzainamaeno).flag = 1
        pickakunin.Visible = False
        ' The swap and datanyusen(8) run before the teigen block, so that block's gzdatanyusen
        ' calls run after the main save.
        SwapSalaryData(1)
        Call datanyusen(8)
        Dim ci As Integer
        ci = shikyuhi
        ci = kyuyo.juumin
        ci = kyuyo.shikyuhi
        ' With keisantuki at 5, or cdnen other than 6, the teigen update is skipped and only the
        ' main save stands.
        If cdnen = 6 And keisantuki >= 6 Then
            ' The remaining balance drops by toukoujo on each pass, e.g. 30000 minus 10000 leaves
            ' 20000.
            teigendata.zangaku = teigendata.zangaku - teigengaku.toukoujo
            teigengaku.nyukakunin = 1
            Call gzdatanyusen(3)
            teigengaku.shikyuhi = shikyuhi
            Call gzdatanyusen(10)
        End If
        ci = kyuyo.juumin
        ' After Dispose this instance cannot be shown again, so frmnamaekyu takes over as the
        ' visible form.
        Me.Close()
        Me.Dispose()
        frmnamaekyu.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Unlike Button1, this path skips SwapSalaryData and every save call.
        pickakunin.Visible = False
        Me.Close()
        Me.Dispose()
        frmnamaekyu.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        pickakunin.Visible = False
        Me.Close()
        Me.Dispose()
        frmnamaekyu.Show()
    End Sub

    Private Sub kamoku1_Click(sender As Object, e As EventArgs) Handles kamoku1.Click
        Me.Close()
        Me.Dispose()
        frmzangyou.Show()
    End Sub

    Private Sub kamoku2_Click(sender As Object, e As EventArgs) Handles kamoku2.Click
        Me.Close()
        Me.Dispose()
        frmkyuujitu.Show()
    End Sub

    Private Sub kamoku12_Click(sender As Object, e As EventArgs) Handles kamoku12.Click
        frmkenpo.Owner = Me
        ' Setting Owner keeps the child above this form, and the kamoku16 position is converted to
        ' screen coordinates so the child opens over that label.
        frmkenpo.Location = Me.FlowLayoutPanel1.PointToScreen(Me.kamoku16.Location)
        frmkenpo.Show()
    End Sub


    Private Sub kamoku8_Click(sender As Object, e As EventArgs) Handles kamoku8.Click
        frmtuukinhi.Owner = Me
        frmtuukinhi.Location = Me.FlowLayoutPanel1.PointToScreen(Me.kamoku0.Location)
        frmtuukinhi.Show()
    End Sub

    Private Sub kamoku10_Click(sender As Object, e As EventArgs) Handles kamoku10.Click
        frmhikazei.Owner = Me
        frmhikazei.Location = Me.FlowLayoutPanel1.PointToScreen(Me.kamoku12.Location)
        frmhikazei.Show()
    End Sub

    Private Sub kamoku0_Click(sender As Object, e As EventArgs) Handles kamoku0.Click
        Dim syokuno As Integer = 5
        ' A shakyuku outside 1 to 3 matches no case, and this form stays open.
        Select Case kojindata.shakyuku
            Case 1
                ' Because syokuno is set to 5 just above, case 1 opens frmkihonB.
                If syokuno = 5 Then
                    Me.Close()
                    Me.Dispose()
                    frmkihonB.Show()
                Else
                    Me.Close()
                    Me.Dispose()
                    frmkihonA.Show()
                End If
            Case 2
                Me.Close()
                Me.Dispose()
                frmhikyu.Show()
            Case 3
                Me.Close()
                Me.Dispose()
                frmjikyu.Show()
        End Select
    End Sub
    Private Sub suutinyu17_LostFocus(sender As Object, e As EventArgs) Handles suutinyu17.LostFocus
        '従前（現）項目入力中に発生するイベント
        If cdnen = 6 And keisantuki >= 6 Then
            Call gzdatanyusen(9)
            frmgenkeisan.Owner = Me
            frmgenkeisan.Location = Me.FlowLayoutPanel1.PointToScreen(Me.kamoku16.Location)
            ' ShowDialog blocks until frmgenkeisan closes, so the focus move and kyukeisan happen
            ' only after the dialog returns.
            frmgenkeisan.ShowDialog()
            suutinyu19.Focus()
        End If
        ' kyukeisan runs on every LostFocus, whether or not the dialog was shown.
        Call kyukeisan()
    End Sub

End Class
End Namespace
