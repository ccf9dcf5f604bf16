' Holiday-work entry screen of the payslip flow. The hours, minutes and hourly rate typed into
' three boxes are packed into shared datateigi.kyuyo fields, and the holiday pay is worked out
' from them. utiwakekeisan works in both directions: it saves and computes when any entry box
' loses focus, and it unpacks the stored values back into the boxes when the hours box gains
' focus. On load the form maximises, passes its old and new sizes to kakudai, fills the headings
' and shows last month's holiday figures from datateigi.zenkyuyo, which are packed the same way.
' The two buttons hand control to frmzangyou or frmkyuuyo.
Namespace Payslip
Public Class frmkyuujitu
    ''' <summary>
    ''' Mode 1 stores the box contents and computes the amount; mode 2 does the reverse. Any other
    ''' value of a does nothing.
    ''' </summary>
    Private Sub utiwakekeisan(ByVal a As Integer)
        Dim w, wan, zan As Integer
        Dim kyuhi, zensuutinyu, suutinyu As String
        kyuhi = "" : zensuutinyu = "" : suutinyu = ""
        Dim wsuutinyukyuhiken, wsuutinyukyuhi As Integer

        wsuutinyukyuhiken = 0 : wsuutinyukyuhi = 0
        w = 0 : wan = 0
        Select Case a
            Case 1
                kyuhi = Trim(suutinyu0.Value) : zensuutinyu = Trim(suutinyu1.Value)
                ' Hours and minutes are packed into one number as hours*100+minutes, so 3 h 30 min
                ' becomes 330. The unpacking in mode 2 relies on minutes staying below 100.
                suutinyu = Trim(Str(Val(kyuhi) * 100) + Val(zensuutinyu))
                datateigi.kyuyo.kyuhi = suutinyu
                datateigi.kyuyo.kyutanka = suutinyu2.Value

                ' Pay is hours times rate plus the minutes' share of an hour: a rate of 1200 with
                ' 3 h 30 min gives 3600 + 600 = 4200.
                suutinyu3.Text = Val(suutinyu0.Value) * Val(suutinyu2.Value) + Val(suutinyu2.Value) * Val(zensuutinyu) / 60.0
                datateigi.kyuyo.kyugitu = suutinyu3.Value
            Case 2

                wsuutinyukyuhiken = Val(datateigi.kyuyo.kyuhi)
                ' Integer division recovers the hours (330 \ 100 = 3), and the subtraction below
                ' leaves the minutes (330 - 300 = 30).
                wsuutinyukyuhi = Val(datateigi.kyuyo.kyuhi) \ 100
                wan = Val(wsuutinyukyuhi) * 100
                w = wsuutinyukyuhiken - wan
                suutinyu0.Text = wsuutinyukyuhi.ToString
                suutinyu1.Text = w.ToString
                suutinyu2.Text = datateigi.kyuyo.kyutanka.ToString
                ' The amount is recomputed from the stored parts and rounded to a whole number by
                ' CType, so 0 h 45 min at 1000 gives 750.
                zan = CType(wsuutinyukyuhi * datateigi.kyuyo.kyutanka + w / 60.0 * datateigi.kyuyo.kyutanka, Integer)

                suutinyu3.Text = zan.ToString

        End Select
    End Sub

    Private Sub HolidayPayForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '多重起動したときは、終了する。
        Dim myName As String = Process.GetCurrentProcess.ProcessName
        ' More than one process with this name means another copy is already running, so this form
        ' closes and loading stops.
        If UBound(Process.GetProcessesByName(myName)) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        ' The size before maximising is kept so that kakudai receives both the old and the new
        ' client size.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized

        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

        FlowLayoutPanel1.Width = kamoku0.Width + Label1.Width * 2 + 2 + 1
        FlowLayoutPanel1.Height = kamoku0.Height + zendata0.Height * 2 + 2


        Label14.Text = datateigi.genkeisantuki & Str(datateigi.keisantuki) & " 月分　給料明細"
        Label9.Text = "支給日: " & datateigi.genshikyutuki & Mid(datateigi.shikyuhi, 3, 2) & " 月 " _
                       & Mid(datateigi.shikyuhi, 5, 2) & " 日"
        NameLabel.Text = "氏名：" & datateigi.kojindata.shanamae
        Dim kyuhi, zensuutinyu, suutinyu As String
        kyuhi = ""
        zensuutinyu = ""
        suutinyu = ""
        Dim w, wan, zan As Integer
        w = 0 : wan = 0
        Dim wsuutinyukyuhiken, wsuutinyukyuhi As Integer
        wsuutinyukyuhiken = 0 : wsuutinyukyuhi = 0
        ' Last month's packed value is split the same way as in mode 2 of utiwakekeisan, but into
        ' the zendata boxes, which are never saved back.
        wsuutinyukyuhiken = Val(datateigi.zenkyuyo.kyuhi)
        wsuutinyukyuhi = Val(datateigi.zenkyuyo.kyuhi) \ 100
        wan = Val(wsuutinyukyuhi) * 100
        w = wsuutinyukyuhiken - wan
        zendata0.Text = wsuutinyukyuhi.ToString
        zendata1.Text = w.ToString
        zendata2.Text = datateigi.zenkyuyo.kyutanka
        zan = CType(wsuutinyukyuhi * datateigi.zenkyuyo.kyutanka + w / 60.0 * datateigi.zenkyuyo.kyutanka, Integer)
        zendata3.Text = zan.ToString

    End Sub

    Private Sub suutinyu0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu0.GotFocus
        ' Refills the boxes from what was last saved in datateigi.kyuyo, so the text shown matches
        ' the stored values.
        Call utiwakekeisan(2)
    End Sub

    Private Sub suutinyu0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu0.KeyDown, suutinyu1.KeyDown, suutinyu2.KeyDown
        Dim ws As TextBox
        ws = CType(sender, TextBox)
        Dim suutinyu As String
        suutinyu = Trim(ws.Name.Replace("suutinyu", ""))
        Dim s As Double
        s = Val(suutinyu)
        If s = 2 Then
            If e.KeyCode = Keys.Enter Then
            End If
        End If
    End Sub

    Private Sub suutinyu0_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu0.LostFocus, suutinyu1.LostFocus, suutinyu2.LostFocus
        ' Leaving any of the three boxes saves and recomputes, so the amount box follows each
        ' edit.
        Call utiwakekeisan(1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        ' The form is disposed before frmzangyou is shown, so its entries carry over only through
        ' datateigi.
        frmzangyou.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Me.Dispose()
        ' Shown like the other steps: under Mono a modal form that disposes itself (はい/いいえ/中止)
        ' never returns from ShowDialog and leaves the hidden start form disabled.
        Call frmkyuuyo.Show()

    End Sub

    Private Sub suutinyu2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu2.TextChanged

    End Sub

    Private Sub suutinyu1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu1.TextChanged

    End Sub

End Class
End Namespace
