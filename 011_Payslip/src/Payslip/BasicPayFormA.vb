' Edits one employee's basic-pay breakdown in nine numbered input boxes and keeps them in step
' with the shared datateigi.kyuyo record, with the matching datateigi.zenkyuyo values shown beside
' them for comparison. Focusing the first box fills the comparison column and then loads the
' record into the boxes. Leaving any box writes all of them back and recomputes the two derived
' boxes. On load the form closes if its program is already running, scales itself to the maximized
' window and builds its headings; its buttons close it and open the next form.
Namespace Payslip
Public Class frmkihonA

    ''' <summary>
    ''' Mode 1 copies the boxes into the record, and mode 2 copies the record into the boxes; any
    ''' other value does nothing. Boxes 4 and 5 are never taken from the record as typed values:
    ''' both modes recompute them.
    ''' </summary>
    Private Sub utiwakekeisan(ByVal a As Integer)

        Select Case a
            Case 1
                '★手入力入り
                datateigi.kyuyo.kinmuhi = suutinyu0.Value
                datateigi.kyuyo.kihonkyu = suutinyu1.Value
                datateigi.kyuyo.jikesuu = suutinyu2.Value
                datateigi.kyuyo.jikehitanka = suutinyu3.Value
                ' Box 4 is box 2 times box 3, and it is stored as ketukoujo. For example, 2 times
                ' 1500 gives 3000, and with kihonkyu 200000, box 5 below becomes 197000 and is
                ' stored as kihongaku.
                suutinyu4.Text = Val(suutinyu2.Value) * Val(suutinyu3.Value)
                datateigi.kyuyo.ketukoujo = suutinyu4.Value
                ' This runs after kihonkyu and ketukoujo are assigned above, so box 5 uses the
                ' values just entered.
                suutinyu5.Text = datateigi.kyuyo.kihonkyu - datateigi.kyuyo.ketukoujo
                datateigi.kyuyo.kihongaku = suutinyu5.Value
                datateigi.kyuyo.tikoku = suutinyu6.Value
                datateigi.kyuyo.yukyuhi = suutinyu7.Value
                datateigi.kyuyo.yukyuzan = suutinyu8.Value

            Case 2
                suutinyu0.Text = datateigi.kyuyo.kinmuhi & ""
                suutinyu1.Text = datateigi.kyuyo.kihonkyu & ""
                suutinyu2.Text = datateigi.kyuyo.jikesuu & ""
                suutinyu3.Text = datateigi.kyuyo.jikehitanka & ""
                ' Boxes 2 and 3 were filled just above, so this product reflects the record's
                ' values.
                suutinyu4.Text = Val(suutinyu2.Value) * Val(suutinyu3.Value)
                ' Box 5 is rebuilt from the stored kihonkyu and ketukoujo; kihongaku is not read.
                suutinyu5.Text = datateigi.kyuyo.kihonkyu - datateigi.kyuyo.ketukoujo
                suutinyu6.Text = datateigi.kyuyo.tikoku & ""
                suutinyu7.Text = datateigi.kyuyo.yukyuhi & ""
                suutinyu8.Text = datateigi.kyuyo.yukyuzan & ""

        End Select

    End Sub


    Private Sub suutinyu0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu0.GotFocus
        Dim kakuninumu As Integer
        kakuninumu = 0

        ' The comparison column is filled only when kakuninumu becomes 1. In the first calculation
        ' month of the year matching cdnen, that needs zenkyuyo.nyukakunin = 1. Otherwise it needs
        ' the pay category to match zenkyuyo's, taken from kyuyo once that record has nyukakunin =
        ' 1 and from kojindata before that.
        If datateigi.kyuyo.nyukakunin = 1 Then
            If datateigi.kaidata.nen = datateigi.cdnen And datateigi.keisantuki = 1 Then
                If datateigi.zenkyuyo.nyukakunin = 1 Then
                    kakuninumu = 1
                End If
            Else
                '前年のデータで、再雇用が無ければ転記する　自宅給はあり
                If datateigi.kyuyo.shakyuku = datateigi.zenkyuyo.shakyuku Then
                    kakuninumu = 1
                End If
            End If
        Else
            If datateigi.kaidata.nen = datateigi.cdnen And datateigi.keisantuki = 1 Then
                If datateigi.zenkyuyo.nyukakunin = 1 Then
                    kakuninumu = 1
                End If
            Else
                '前年のデータで、再雇用が無ければ転記する　自宅給はあり
                If datateigi.kojindata.shakyuku = datateigi.zenkyuyo.shakyuku Then
                    kakuninumu = 1
                End If
            End If
        End If

        If kakuninumu = 1 Then
            zendata0.Text = datateigi.zenkyuyo.kinmuhi & ""
            zendata1.Text = datateigi.zenkyuyo.kihonkyu & ""
            zendata2.Text = datateigi.zenkyuyo.jikesuu & ""
            zendata3.Text = datateigi.zenkyuyo.jikehitanka & ""
            zendata4.Text = Val(datateigi.zenkyuyo.jikesuu) * Val(datateigi.zenkyuyo.jikehitanka)
            zendata5.Text = datateigi.zenkyuyo.kihonkyu - datateigi.zenkyuyo.ketukoujo
            zendata6.Text = datateigi.zenkyuyo.tikoku & ""
            zendata7.Text = datateigi.zenkyuyo.yukyuhi & ""
            zendata8.Text = datateigi.zenkyuyo.yukyuzan & ""

        Else

            ' Without matching earlier data, every comparison box shows 0 rather than keeping
            ' stale values.
            zendata0.Text = 0 & ""
            zendata1.Text = 0 & ""
            zendata2.Text = 0 & ""
            zendata3.Text = 0 & ""
            zendata4.Text = 0 & ""
            zendata5.Text = 0 & ""
            zendata6.Text = 0 & ""
            zendata7.Text = 0 & ""
            zendata8.Text = 0 & ""
        End If

        ' The boxes are refreshed from the record each time the first box gains focus, after the
        ' comparison column is set.
        Call utiwakekeisan(2)
    End Sub

    Private Sub suutinyu0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu8.KeyDown, suutinyu7.KeyDown, suutinyu6.KeyDown, suutinyu5.KeyDown, suutinyu4.KeyDown, suutinyu3.KeyDown, suutinyu2.KeyDown, suutinyu1.KeyDown, suutinyu0.KeyDown
        Dim aa As TextBox
        Dim tmp As String
        Dim bangou As Double
        aa = sender
        ' The box number is taken from the control name, so "suutinyu0" gives 0. Only that first
        ' box reacts, beeping on Left.
        tmp = Trim(Replace(aa.Name, "suutinyu", ""))
        bangou = Val(tmp)

        If bangou = 0 Then
            If e.KeyCode = Keys.Left Then
                Beep()
            End If
        End If
    End Sub


    Private Sub suutinyu0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu8.LostFocus, suutinyu7.LostFocus, suutinyu6.LostFocus, suutinyu5.LostFocus, suutinyu4.LostFocus, suutinyu3.LostFocus, suutinyu2.LostFocus, suutinyu1.LostFocus, suutinyu0.LostFocus
        ' Leaving any of the nine boxes saves all of them, which keeps boxes 4 and 5 current after
        ' each edit.
        Call utiwakekeisan(1)
    End Sub


    Private Sub BasicPayFormA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myProcName As String = Process.GetCurrentProcess.ProcessName
        Dim myProcs() As Process = Process.GetProcessesByName(myProcName)
        ' UBound above 0 means at least two processes share this name, so this copy closes before
        ' changing any shared state.
        If UBound(myProcs) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' The client size is captured before and after maximizing, and both pairs are passed to
        ' kakudai with the form.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width

        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        Call datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)


        ' The panel is sized from the control sizes after scaling. Its width is the sum of five
        ' widths plus 3, and its height is twice the combined height of the three rows plus 2.
        FlowLayoutPanel1.Width = kamoku0.Width + Label1.Width + Label2.Width + Label3.Width + Label4.Width + 2 + 1
        FlowLayoutPanel1.Height = (kamoku0.Height + zendata0.Height + suutinyu0.Height) * 2 + 2

        datateigi.keisannen = datateigi.kaidata.nen
        midasi1.Text = datateigi.genkeisantuki & Str(datateigi.keisantuki) & " 月分　給料明細"
        ' Characters 3–4 and 5–6 of shikyuhi are shown as the payment month and day.
        shikyuwaku.Text = "支給日: " & datateigi.genshikyutuki & Mid(datateigi.shikyuhi, 3, 2) & " 月 " & Mid(datateigi.shikyuhi, 5, 2) & " 日"
        namaehyouji.Text = "氏名：" & datateigi.kojindata.shanamae

        '再雇用の場合　変更ボタンを表示
        If datateigi.kyuyo.nyukakunin = 1 And datateigi.kyuyo.shakyuku <> datateigi.kojindata.shakyuku Then
            ' The change button appears only for a confirmed record whose pay category differs
            ' from the employee's current one.
            Button2.Visible = True
        End If

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        frmzangyou.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        ' The next form depends on the employee's current category: 1 only beeps, 2 and 3 open
        ' their forms, and any other value opens nothing after this form has closed.
        Select Case datateigi.kojindata.shakyuku
            Case 1
                Beep()
            Case 2
                frmhikyu.Show()
            Case 3
                frmjikyu.Show()
        End Select

    End Sub

    Private Sub suutinyu8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu8.TextChanged

    End Sub
End Class
End Namespace
