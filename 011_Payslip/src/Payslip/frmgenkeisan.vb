' Edits two shared teigengaku amounts and derives three more from them: toukoujo is the smaller of
' maegenzeizan and maegensenzei, and each of them minus toukoujo gives touzanteigen and
' sasihikigensen. Load computes and shows all five in datanyu1 to datanyu5. Enter in datanyu1
' stores the balance and moves to datanyu2, and Enter there stores the tax, refreshes every field
' and focuses Button1. Button1 saves from the fields, copies the remaining tax to kyuyo.gensen and
' closes.
Namespace Payslip
Public Class frmgenkeisan

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Saves the balance and tax the fields show rather than the stored amounts and recomputes
        ' the rest, so both fields must hold a number here.
        teigengaku.maegenzeizan = CDec(datanyu1.Text)
        teigengaku.maegensenzei = CDec(datanyu2.Text)
        ' Example: balance 30000 and tax 12000 give toukoujo 12000, sasihikigensen 0 and
        ' touzanteigen 18000. Equal values take the Else branch, which gives the same result.
        If teigengaku.maegenzeizan < teigengaku.maegensenzei Then
            teigengaku.toukoujo = teigengaku.maegenzeizan
        Else
            teigengaku.toukoujo = teigengaku.maegensenzei
        End If
        teigengaku.sasihikigensen = teigengaku.maegensenzei - teigengaku.toukoujo
        teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
        ' The other payslip code then sees the tax left after the deduction, not the amount
        ' entered.
        kyuyo.gensen = teigengaku.sasihikigensen

        teigengaku.shikyuhi = shikyuhi

        ' Disposed once the dialog has returned: under Mono a modal form disposed inside its own
        ' loop never returns from ShowDialog.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
        Me.Close()
    End Sub

    Private Sub datanyu1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles datanyu1.KeyDown
        Dim keycode As Keys = e.KeyCode
        '押されたキーが「Enterキー」であるか調べる
        If keycode = Keys.Enter Then
            ' The derived amounts are recomputed here, but datanyu3 to datanyu5 keep their old
            ' text until Enter is pressed in datanyu2.
            teigengaku.maegenzeizan = CDec(datanyu1.Value)
            If teigengaku.maegenzeizan < teigengaku.maegensenzei Then
                teigengaku.toukoujo = teigengaku.maegenzeizan
            Else
                teigengaku.toukoujo = teigengaku.maegensenzei
            End If
            teigengaku.sasihikigensen = teigengaku.maegensenzei - teigengaku.toukoujo
            teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo

            datanyu2.Focus()
        End If
    End Sub

    Private Sub datanyu2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datanyu2.GotFocus
        ' Any text typed in datanyu2 without pressing Enter is replaced by the stored tax each
        ' time the field gains focus.
        datanyu2.Text = CStr(teigengaku.maegensenzei)
    End Sub

    Private Sub datanyu2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles datanyu2.KeyDown
        Dim keycode As Keys = e.KeyCode
        '押されたキーが「Enterキー」であるか調べる
        If keycode = Keys.Enter Then
            teigengaku.maegensenzei = CDec(datanyu2.Value)
            If teigengaku.maegenzeizan < teigengaku.maegensenzei Then
                teigengaku.toukoujo = teigengaku.maegenzeizan
            Else
                teigengaku.toukoujo = teigengaku.maegensenzei
            End If
            teigengaku.sasihikigensen = teigengaku.maegensenzei - teigengaku.toukoujo
            teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo

            ' Only this handler and Load rewrite all five fields from the stored values.
            datanyu1.Text = CStr(teigengaku.maegenzeizan)
            datanyu2.Text = CStr(teigengaku.maegensenzei)
            datanyu3.Text = CStr(teigengaku.toukoujo)
            datanyu4.Text = CStr(teigengaku.sasihikigensen)
            datanyu5.Text = CStr(teigengaku.touzanteigen)
            Button1.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Nothing is reset or recomputed; the user simply starts the Enter sequence again.
        datanyu1.Focus()
    End Sub

    Private Sub frmgenkeisan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For any shazeiku other than 3, the tax from dummyteigengaku replaces the stored one
        ' before anything is derived. With 3, the existing value is kept.
        If kojindata.shazeiku <> 3 Then
            teigengaku.maegensenzei = dummyteigengaku.maegensenzei
        End If
        If teigengaku.maegenzeizan < teigengaku.maegensenzei Then
            teigengaku.toukoujo = teigengaku.maegenzeizan
        Else
            teigengaku.toukoujo = teigengaku.maegensenzei
        End If
        teigengaku.sasihikigensen = teigengaku.maegensenzei - teigengaku.toukoujo
        teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
        datanyu1.Text = CStr(teigengaku.maegenzeizan)
        datanyu2.Text = CStr(teigengaku.maegensenzei)
        datanyu3.Text = CStr(teigengaku.toukoujo)
        datanyu4.Text = CStr(teigengaku.sasihikigensen)
        datanyu5.Text = CStr(teigengaku.touzanteigen)
        teigengaku.shikyuhi = shikyuhi
    End Sub
End Class
End Namespace
