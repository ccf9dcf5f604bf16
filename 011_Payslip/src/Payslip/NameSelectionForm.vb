' Lists employees ten at a time, lets the user pick one by number, prepares that employee's pay
' record, and opens a pay entry form chosen by pay type. Load exits when another process with the
' same name is running, otherwise passes the window sizes to kakudai, loads data and shows the
' first page. Keys pressed in suutinyu drive the rest: Enter selects, Escape returns to
' frmtukinyu, and PageDown/PageUp move the page by ten. State is shared through variables not
' declared in this form, such as namae, namaemax, namaeno, kojindata, kyuyo and keisantuki.
Namespace Payslip
Public Class frmnamaekyu
    Private Sub NameSelectionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim p() As Process
        Dim processName As String

        processName = Process.GetCurrentProcess.ProcessName()
        p = System.Diagnostics.Process.GetProcessesByName(processName)
        ' UBound is one less than the array length, so a value above 0 means this process plus at
        ' least one other share the name; the new instance then closes instead of loading.
        If UBound(p) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' The size is captured before maximizing because ClientSize reports the maximized size
        ' afterwards, and kakudai receives both the old and the new sizes.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width

        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width

        Me.Height = goheight
        Me.Width = gowidth

        Call kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        Call kaidatanyusen(1)
        Call namaenyusen(11)
        Call namaenyusen(12)       '年月計算
        ' Paging starts at entry 1; namaehyouji shows entries namaeno through namaeno + 9.
        namaeno = 1
        Call namaehyouji(namaeno)
        keisannen = kaidata.nen
        midasi1.Text = "令和 " & keisannen & "年" & Str(keisantuki) & " 月分　給料明細"
        ' Mid takes characters 3-4 and 5-6 of shikyuhi as month and day, so a value such as
        ' "xx0425" gives "04" and "25".
        PayDateLabel.Text = "支給日: " & genshikyutuki & Mid(shikyuhi, 3, 2) & " 月 " & Mid(shikyuhi, 5, 2) & " 日"
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        Application.OpenForms("frmtukinyu").Visible = True
    End Sub
    Private Sub suutinyu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu.GotFocus

    End Sub

    Private Sub suutinyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Only numbers from 1 to namaemax are accepted; anything else, including empty
                ' text, beeps and leaves the form open.
                If Val(Me.suutinyu.Text) >= 1 And Val(Me.suutinyu.Text) <= namaemax Then
                    genzainamaeno = Me.suutinyu.Value
                    sentakushano = namae(Val(Me.suutinyu.Value)).shano
                    kojindata.shano = namae(Me.suutinyu.Value).shano
                    Call namaenyusen(2)
                    If kojindata.shano >= 1 Then
                        ' The previous month's record is loaded and kept in zenkyuyo before the
                        ' current month is loaded into kyuyo; with keisantuki = 5, month 4 is read
                        ' first and then month 5.
                        dummytuki = keisantuki - 1
                        Call datanyusen(9)
                        zenkyuyo = kyuyo
                        Call datanyusen(30)
                        dummytuki = keisantuki
                        Call datanyusen(9)
                        ' A current month with nyukakunin not 1, following a month with nyukakunin
                        ' 1, starts as a copy of last month with nyukakunin reset to 0.
                        If kyuyo.nyukakunin <> 1 And zenkyuyo.nyukakunin = 1 Then
                            kyuyo = zenkyuyo
                            kyuyo.nyukakunin = 0
                            ' The standard amounts come from dummyhyoujunkenpo and
                            ' dummyhyoujunkousei, replacing the ones copied from last month.
                            kyuyo.hyoujunkenpo = dummyhyoujunkenpo
                            kyuyo.hyoujunkousei = dummyhyoujunkousei
                            ' When shashahoku is 2 the kenpo, kaigo and kousei amounts copied from
                            ' last month are cleared, and when shakoyouku is 2 the koyou amount is
                            ' cleared.
                            If kojindata.shashahoku = 2 Then
                                kyuyo.kenpo = 0
                                kyuyo.kaigo = 0
                                kyuyo.kousei = 0
                            End If
                            If kojindata.shakoyouku = 2 Then
                                kyuyo.koyou = 0
                            End If
                        End If
                    End If
                    Me.Close()
                    Me.Dispose()
                    ' With nyukakunin = 1 the pay type comes from kyuyo.shakyuku, otherwise from
                    ' kojindata.shakyuku; 2 opens frmhikyu, 3 opens frmjikyu, and 1 or any other
                    ' value opens frmkihonA when menusentaku.menubangou is 0, else frmkihonB.
                    ' After the copy above nyukakunin is 0, so the personal record decides.
                    If kyuyo.nyukakunin = 1 Then
                        Select Case kyuyo.shakyuku
                            Case 1
                                If menusentaku.menubangou = 0 Then
                                    frmkihonA.Show()
                                Else
                                    frmkihonB.Show()
                                End If
                            Case 2
                                frmhikyu.Show()
                            Case 3
                                frmjikyu.Show()
                            Case Else
                                If menusentaku.menubangou = 0 Then
                                    frmkihonA.Show()
                                Else
                                    frmkihonB.Show()
                                End If
                        End Select
                    Else
                        Select Case kojindata.shakyuku
                            Case 1
                                If menusentaku.menubangou = 0 Then
                                    frmkihonA.Show()
                                Else
                                    frmkihonB.Show()
                                End If
                            Case 2
                                frmhikyu.Show()
                            Case 3
                                frmjikyu.Show()
                            Case Else
                                If menusentaku.menubangou = 0 Then
                                    frmkihonA.Show()
                                Else
                                    frmkihonB.Show()
                                End If
                        End Select
                    End If
                Else
                    Beep()
                End If
            Case Keys.Escape
                Me.Close()
                Me.Dispose()
                Application.OpenForms("frmtukinyu").Visible = True
                frmtukinyu.datanyu0.Focus()

            Case Keys.Next, Keys.Prior
                Select Case e.KeyCode
                    Case Keys.Next
                        ' PageDown moves only while the new start stays within namaemax: with 25
                        ' entries the start goes 1, 11, 21 and then beeps.
                        If namaeno + 10 <= namaemax Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Prior
                        ' PageUp stops once the start would drop below 0, so from 1 it beeps and
                        ' from 11 it returns to 1.
                        If namaeno - 10 >= 0 Then
                            namaeno = namaeno - 10
                        Else
                            Beep()
                        End If
                End Select
                ' The list is redrawn after either paging key, even when the move was refused.
                Call namaehyouji(namaeno)
        End Select
    End Sub
    ''' <summary>
    ''' Each of the ten rows shows entry startno + i1 - 1. Rows past namaemax are blanked, and
    ''' entries whose flag is 1 get the "済" mark. With startno 21 and namaemax 25, rows 1-5 show
    ''' entries 21-25 and rows 6-10 are empty.
    ''' </summary>
    Private Sub namaehyouji(ByVal startno As Integer)
        Dim namae1 As String
        Dim shanamae As String
        For i1 As Integer = 1 To 10
            If Val(i1 + startno - 1) > namaemax Then
                namae1 = ""
                shanamae = " "
            Else
                If namae(i1 + startno - 1).flag = 1 Then
                    shanamae = "済"
                Else
                    shanamae = " "
                End If
                ' Str adds a leading space for non-negative numbers, so row text reads like " 21."
                ' followed by the name.
                namae1 = Str(i1 + startno - 1) & "." & namae(i1 + startno - 1).shanamae
            End If
            Select Case i1
                Case 1
                    lblnamae1.Text = namae1
                    StatusLabel1.Text = shanamae
                Case 2
                    lblnamae2.Text = namae1
                    StatusLabel2.Text = shanamae
                Case 3
                    lblnamae3.Text = namae1
                    StatusLabel3.Text = shanamae
                Case 4
                    lblnamae4.Text = namae1
                    StatusLabel4.Text = shanamae
                Case 5
                    lblnamae5.Text = namae1
                    StatusLabel5.Text = shanamae
                Case 6
                    lblnamae6.Text = namae1
                    StatusLabel6.Text = shanamae
                Case 7
                    lblnamae7.Text = namae1
                    StatusLabel7.Text = shanamae
                Case 8
                    lblnamae8.Text = namae1
                    StatusLabel8.Text = shanamae
                Case 9
                    lblnamae9.Text = namae1
                    StatusLabel9.Text = shanamae
                Case 10
                    lblnamae10.Text = namae1
                    StatusLabel10.Text = shanamae
            End Select
        Next
    End Sub

    Private Sub suutinyu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu.TextChanged

    End Sub
End Class
End Namespace
