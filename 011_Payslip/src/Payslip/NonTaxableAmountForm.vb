Namespace Payslip
Public Class frmhikazei

    Private loaded As Boolean

    ''' <summary>
    ''' The first focus after each showing loads the boxes from the pay record and copies the
    ''' recomputed total to the payslip screen.
    ''' </summary>
    Private Sub datanyu0_GotFocus(sender As Object, e As EventArgs) Handles datanyu0.GotFocus
        FlowLayoutPanel1.Width = kamoku0.Width + datanyu0.Width + 2
        FlowLayoutPanel1.Height = kamoku0.Height * 3 + 2
        If loaded Then Return
        loaded = True
        datanyu0.Text = kyuyo.hikazei1
        datanyu1.Text = kyuyo.hikazei2
        kyuyo.hikazei0 = kyuyo.hikazei1 + kyuyo.hikazei2
        datanyu2.Text = kyuyo.hikazei0
        frmkyuuyo.suutinyu10.Text = kyuyo.hikazei0
    End Sub

    Private Sub datanyu0_LostFocus(sender As Object, e As EventArgs) Handles datanyu0.LostFocus
        ' The total box is recomputed here and again by Next, which saves the sum of the two boxes.
        datanyu2.Text = Val(datanyu0.Value) + Val(datanyu1.Value)
    End Sub

    Private Sub NextButton_Click(sender As Object, e As EventArgs) Handles NextButton.Click
        kyuyo.hikazei1 = Val(datanyu0.Value)
        kyuyo.hikazei2 = Val(datanyu1.Value)
        kyuyo.hikazei0 = kyuyo.hikazei1 + kyuyo.hikazei2
        datanyu2.Text = kyuyo.hikazei0
        ' Disposed once the dialog has returned: under Mono a modal form disposed inside its own
        ' loop never returns from ShowDialog.
        BeginInvoke(New MethodInvoker(AddressOf Dispose))
        Close()
    End Sub

    Private Sub frmhikazei_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' A dialog closed with its close box is only hidden; shown again, it loads anew.
        If Not Visible Then loaded = False
    End Sub

End Class
End Namespace
