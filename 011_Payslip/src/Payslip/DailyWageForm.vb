' Edits the daily-wage part of a payslip: days worked, daily rate, base pay, paid-leave days taken
' and leave remaining. Leaving any of the five suutinyu boxes copies all of them into the shared
' kyuyo record through utiwakekeisan(1). Entering suutinyu0 first fills the zendata boxes from the
' previous record zenkyuyo, or with zeros when it does not apply, and then reloads the inputs from
' kyuyo. Button1 moves on to frmzangyou, and Button2 switches to the form that matches
' kojindata.shakyuku.
Namespace Payslip
Public Class frmhikyu
    ''' <summary>
    ''' Mode 1 writes the boxes into kyuyo, mode 2 writes kyuyo back into the boxes, mode 3 zeroes
    ''' the boxes, and any other value does nothing.
    ''' </summary>
    Private Sub utiwakekeisan(ByVal a As Integer)
        Select Case a
            Case 1
                kyuyo.kinmuhi = suutinyu0.Value
                kyuyo.jikehitanka = suutinyu1.Value
                ' Base pay is days times rate, so 20 days at 9000 gives 180000; Val turns
                ' non-numeric text into 0, and any value typed directly into suutinyu2 is
                ' overwritten on every focus loss.
                suutinyu2.Text = Val(suutinyu0.Value) * Val(suutinyu1.Value)
                kyuyo.kihonkyu = Decimal.Parse(suutinyu2.Value)
                ' With no absence deduction, kihongaku always equals kihonkyu.
                kyuyo.ketukoujo = 0
                kyuyo.kihongaku = kyuyo.kihonkyu
                kyuyo.yukyuhi = CInt(Val(suutinyu3.Value))
                kyuyo.yukyuzan = CInt(Val(suutinyu4.Value))
            Case 2
                suutinyu0.Text = kyuyo.kinmuhi
                suutinyu1.Text = kyuyo.jikehitanka
                suutinyu2.Text = kyuyo.kihonkyu
                suutinyu3.Text = kyuyo.yukyuhi
                suutinyu4.Text = kyuyo.yukyuzan
            Case 3
                suutinyu0.Text = 0
                suutinyu1.Text = 0
                suutinyu2.Text = 0
                suutinyu3.Text = 0
                suutinyu4.Text = 0
        End Select

    End Sub

    Private Sub suutinyu0_GotFocus(sender As Object, e As EventArgs) Handles suutinyu0.GotFocus
        Dim a As Integer = 0
        If kyuyo.nyukakunin = 1 Then
            ' In calculation month 1 of year cdnen, the previous record is shown only if it was
            ' confirmed; in other months its shakyuku must match that of the current record, taken
            ' from kyuyo when confirmed and from kojindata otherwise.
            If kaidata.nen = cdnen And keisantuki = 1 Then
                If zenkyuyo.nyukakunin = 1 Then
                    a = 1
                End If
            Else
                If kyuyo.shakyuku = zenkyuyo.shakyuku Then a = 1
            End If
        Else
            If kaidata.nen = cdnen And keisantuki = 1 Then
                If zenkyuyo.nyukakunin = 1 Then
                    a = 1
                End If
            Else
                If kojindata.shakyuku = zenkyuyo.shakyuku Then a = 1
            End If

        End If

        If a = 1 Then
            zendata0.Text = zenkyuyo.kinmuhi
            zendata1.Text = zenkyuyo.jikehitanka

            zendata2.Text = zenkyuyo.kihonkyu
            zendata3.Text = zenkyuyo.yukyuhi
            zendata4.Text = zenkyuyo.yukyuzan
        Else
            zendata0.Text = 0
            zendata1.Text = 0

            zendata2.Text = 0
            zendata3.Text = 0
            zendata4.Text = 0
        End If
        utiwakekeisan(2)
    End Sub

    Private Sub suutinyu0_KeyDown(sender As Object, e As KeyEventArgs) Handles suutinyu0.KeyDown, suutinyu1.KeyDown, suutinyu2.KeyDown, suutinyu3.KeyDown, suutinyu4.KeyDown
        Dim a As TextBox
        Dim b As String
        Dim c As Double

        a = CType(sender, TextBox)
        ' The digit after the name prefix gives the box's position, so Left in the first box
        ' (position 0) only beeps.
        b = Trim(a.Name.Replace("suutinyu", ""))
        c = Val(b)

        If c = 0 And e.KeyCode = Windows.Forms.Keys.Left Then
            Beep()
        End If
    End Sub

    Private Sub suutinyu0_LostFocus(sender As Object, e As EventArgs) Handles suutinyu0.LostFocus, suutinyu1.LostFocus, suutinyu2.LostFocus, suutinyu3.LostFocus, suutinyu4.LostFocus
        utiwakekeisan(1)
    End Sub


    Private Sub DailyWageForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim myname As String = Process.GetCurrentProcess.ProcessName
        Dim obj() As Process = Process.GetProcessesByName(myname)

        ' The list includes this process, so an upper bound above 0 means another copy is already
        ' running.
        If UBound(obj) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        Dim a As Size
        a = Me.ClientSize
        ' The size before maximizing is kept so that kakudai can scale the controls from the old
        ' size to the new one.
        maeheight = a.Height
        maewidth = a.Width
        Me.WindowState = FormWindowState.Maximized
        Dim b As Size
        b = Me.ClientSize
        goheight = b.Height
        gowidth = b.Width
        Me.Height = goheight
        Me.Width = gowidth

        Call kakudai(Me, maewidth, maeheight, gowidth, goheight, 0.0!)


        ' The panel spans all five columns plus 3 pixels, and its height covers three rows plus 2
        ' pixels.
        FlowLayoutPanel1.Width = kamoku0.Width + Label1.Width + Label2.Width + Label3.Width + Label4.Width + 1 * 2 + 1 * 1
        FlowLayoutPanel1.Height = kamoku0.Height + zendata0.Height + suutinyu0.Height + 1 * 2
        Label14.Text = genkeisantuki + Str(keisantuki) + " 月分　給料明細"
        ' Characters 3–4 and 5–6 of shikyuhi become the month and the day.
        Label9.Text = "支給日: " + genshikyutuki + Mid(shikyuhi, 3, 2) + " 月 " + Mid(shikyuhi, 5, 2) + " 日"

        NameLabel.Text = "氏名：" + kojindata.shanamae
        ' Button2 appears only when a confirmed record has a shakyuku that differs from the
        ' person's current one.
        If kyuyo.nyukakunin = 1 And kyuyo.shakyuku <> kojindata.shakyuku Then
            Button2.Visible = True
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        frmzangyou.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        ' Code 1 opens frmkihonA or frmkihonB depending on menubangou, and code 3 opens frmjikyu;
        ' code 2 and any other value leave no form shown, since this form is already closed.
        Select Case kojindata.shakyuku
            Case = 1
                If menusentaku.menubangou = 0 Then
                    frmkihonA.Show()
                Else
                    frmkihonB.Show()
                End If
            Case = 2
                Beep()
            Case = 3
                frmjikyu.Show()
        End Select
    End Sub

    Private Sub suutinyu4_TextChanged(sender As Object, e As EventArgs) Handles suutinyu4.TextChanged

    End Sub
End Class
End Namespace
