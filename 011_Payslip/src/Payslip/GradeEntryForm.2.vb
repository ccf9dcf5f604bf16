' Sets up the payslip form on load: it closes if another copy is running, scales the controls from
' the pre-maximize client size to the maximized one, and fills in the headings. Item labels in the
' flow panel take captions from kyuyoteate in control order, and kyukeisan runs last.
Namespace Payslip
Partial Public Class frmkyuuyo
    Inherits System.Windows.Forms.Form

    Private Sub frmkyuuyo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '二重起動を回避
        Dim myProcessName As String = _
            System.Diagnostics.Process.GetCurrentProcess.ProcessName

        Dim ps() As System.Diagnostics.Process
        ps = System.Diagnostics.Process.GetProcessesByName(myProcessName)
        ' GetProcessesByName also returns this process, so an upper bound above 0 means another
        ' copy is already running.
        If UBound(ps) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        '画面の初期設定
        Dim size2 As Size = Me.ClientSize
        ' The size is read before maximizing so that kakudai gets both the old and the new client
        ' size.
        maeheight = size2.Height
        maewidth = size2.Width

        Me.WindowState = FormWindowState.Maximized

        Dim size As Size = Me.ClientSize
        goheight = size.Height
        gowidth = size.Width
        Me.Height = goheight
        Me.Width = gowidth

        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        FlowLayoutPanel1.Width = kamoku0.Width * 5 + 2
        FlowLayoutPanel1.Height = (kamoku0.Height + TotalBox0.Height + suutinyu0.Height) * 5 + 2

        datanyusen(6)
        MarkItemLabels()

        midasi0.Text = Str(keisantuki) + " 月分　給料明細"
        PaymentFrameLabel.Text = "支給日: " + _
            genshikyutuki & Mid(shikyuhi, 3, 2) & " 月 " & Mid(shikyuhi, 5, 2) & " 日"

        pickakunin.Visible = True
        NameLabel.Text = "氏名：" + kojindata.shanamae
        xLabel1.Text = "扶養親族は１６歳以上(平成 " + Str(Val(kaidata.nen) + 15) + ". 1. 1 以前生)"

        SwapSalaryData(3)
        SwapSalaryData(2)

        kyukeisan()
    End Sub


    Private Sub MarkItemLabels()
        Dim kensaki As Integer = 0
        For Each conct As Control In FlowLayoutPanel1.Controls
            If TypeOf conct Is Label Then
                ' Only labels tagged 1 are counted, so the fifth such label gets kyuyoteate(5).
                If CType(conct, Label).Tag = 1 Then
                    kensaki += 1
                    conct.Text = kyuyoteate(kensaki)
                    Select Case kensaki
                        Case 1, 2, 3, 9, 11
                            conct.Text = conct.Text + "（内訳）"
                        Case 13
                            conct.Text = conct.Text + "（表示）"
                    End Select
                End If
            End If
        Next
    End Sub
End Class
End Namespace
