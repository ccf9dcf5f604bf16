''' <summary>
''' A name-picking screen with ten names per page. On load it closes itself if another process with
''' the same name is already running, scales its controls to the maximized window, calls
''' namaenyusen, and builds the title and payment-date captions. namaeno holds the first entry
''' shown; loading, paging and namaehyouji all share it. Enter on the number box opens frmshokihon
''' for the chosen entry, Escape ends the program, and Button1 returns to frmshomidasi.
''' </summary>
Public Class frmnamae
    Private Sub frmnamae_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim t_pro As String
        Dim t_procsses As Process = Process.GetCurrentProcess
        t_pro = t_procsses.ProcessName
        Dim t_name As Process() = Process.GetProcessesByName(t_pro)
        ' GetProcessesByName includes this process too, so an upper bound above zero means at
        ' least two share the name, and this copy closes before doing anything else.
        If UBound(t_name) > 0 Then

            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' The design-time client size is saved before maximizing so kakudai can scale from the old
        ' dimensions to the new ones.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Call kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        Call namaenyusen(11)
        ' The keisantuki value present after call 11 is kept in dummytuki before call 13.
        dummytuki = keisantuki
        Call namaenyusen(13)
        namaeno = 1
        Call namaehyouji(namaeno)
        keisannen = kaidata.nen
        midasi1.Text = "令和 " & keisannen & " 年 " & shomeishou(keisantuki)
        ' shikyuhi is read by fixed position: characters 1-2 are the year, 3-4 the month and 5-6
        ' the day, so "050425" gives 05, 04 and 25.
        Dim nen As String = Mid(shikyuhi, _
1, 2)
        shikyuwaku.Text = "支給日 令和 " & nen & " 年 " & Mid(shikyuhi, 3, 2) & " 月 " & Mid(shikyuhi, 5, 2) & " 日"

    End Sub
    Private Sub namaehyouji(ByVal kaishi As Integer)
        Dim hyoujimei As String
        Dim sumi As String

        ' Row i shows entry kaishi+i-1, so kaishi 11 puts entry 11 on row 1. Rows past namaemax
        ' are blanked, and flag 1 marks 済.
        For i = 1 To 10

            If i + kaishi - 1 > namaemax Then
                hyoujimei = ""
                sumi = " "
            Else
                If namae(i + kaishi - 1).flag = 1 Then
                    sumi = "済"
                Else
                    sumi = " "

                End If
                ' Str puts a leading space before a positive number, so the label reads "
                ' 11.name".
                hyoujimei = Str(i + kaishi - 1) & "." & namae(i + kaishi - 1).shanamae
            End If
            Select Case i
                Case 1
                    lblnamae1.Text = hyoujimei
                    xlblsumi1.Text = sumi
                Case 2
                    lblnamae2.Text = hyoujimei
                    xlblsumi2.Text = sumi
                Case 3
                    lblnamae3.Text = hyoujimei
                    xlblsumi3.Text = sumi
                Case 4
                    lblnamae4.Text = hyoujimei
                    xlblsumi4.Text = sumi

                Case 5
                    lblnamae5.Text = hyoujimei
                    xlblsumi5.Text = sumi
                Case 6
                    lblnamae6.Text = hyoujimei
                    xlblsumi6.Text = sumi
                Case 7
                    lblnamae7.Text = hyoujimei
                    xlblsumi7.Text = sumi
                Case 8
                    lblnamae8.Text = hyoujimei
                    xlblsumi8.Text = sumi
                Case 9
                    lblnamae9.Text = hyoujimei
                    xlblsumi9.Text = sumi
                Case 10
                    lblnamae10.Text = hyoujimei
                    xlblsumi10.Text = sumi
            End Select
        Next i
    End Sub

    Private Sub suutinyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Only numbers from 1 to kaidata.maxsha are accepted; anything else just beeps.
                If suutinyu.Value >= 1 And suutinyu.Value <= kaidata.maxsha Then
                    sentakushano = namae(suutinyu.Value).shano
                    kojindata.shano = namae(suutinyu.Value).shano
                    Call namaenyusen(2)

                    Me.Close()
                    Me.Dispose()
                    frmshokihon.Show()
                Else
                    Beep()
                End If
            Case Keys.Escape
                End
            Case Keys.PageUp, Keys.PageDown
                Select Case e.KeyCode
                    Case Keys.PageDown
                        ' With maxsha 15, a PageDown from 1 moves to 11, and from 11 it beeps
                        ' because 21 is past 15.
                        If namaeno + 10 <= kaidata.maxsha Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.PageUp
                        ' A PageUp from 11 moves to 1; from 1 it beeps because -9 is below zero.
                        If namaeno - 10 >= 0 Then

                            namaeno = namaeno - 10
                        Else
                            Beep()
                        End If

                End Select
                ' The page is redrawn even after a beep, with namaeno unchanged.
                Call namaehyouji(namaeno)
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        ' Panel2 is shown and meisentaku focused on the return to frmshomidasi.
        frmshomidasi.Panel2.Visible = True
        frmshomidasi.Show()
        frmshomidasi.meisentaku.Focus()
    End Sub


    Private Sub suutinyu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu.TextChanged

    End Sub
End Class
