''' <summary>
''' Form that shows entries from datateigi.namae ten at a time and lets the user choose one by
''' number before moving on to frmkohyoujun. On load it quits if another process with the same name
''' is already running, scales its controls to the maximized size, and loads data through datateigi
''' and namaefile. Left and Right in suutinyu move datateigi.namaeno by ten and redraw the labels
''' through namaehyouji. Enter stores the chosen entry's shano in datateigi.sentakushano and calls
''' namaefile.namaenyusen(2).
''' </summary>
Public Class frmhyouname

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sTargetProcessName As String '' プロセス名
        Dim MutexProcess() As System.Diagnostics.Process
        sTargetProcessName =
        System.Diagnostics.Process.GetCurrentProcess.ProcessName
        MutexProcess = System.Diagnostics.Process.GetProcessesByName(
        sTargetProcessName)
        ' GetProcessesByName also returns this process, so an upper bound above zero means a
        ' second copy is running and this one ends.
        If UBound(MutexProcess) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If


        ' The client size is read before and after maximizing so kakudai gets both the old and the
        ' new dimensions to scale the controls.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width

        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

        datateigi.drvkakunin()
        datateigi.ansyounyusen(1)
        datateigi.kaidatanyusen(1)
        namaefile.namaenyusen(1)

        datateigi.namaeno = 1
        Dim hensu1 As String
        hensu1 = ""
        ' Fills the ten labels with entries 1 to 10, trimming trailing spaces from shanamae.
        For i As Integer = 1 To 10
            hensu1 = Str(i) & "." & RTrim(datateigi.namae(i).shanamae)
            Select Case i : Case 1 : lblnamae1.Text = hensu1
                Case 2 : lblnamae2.Text = hensu1
                Case 3 : lblnamae3.Text = hensu1
                Case 4 : lblnamae4.Text = hensu1
                Case 5 : lblnamae5.Text = hensu1
                Case 6 : lblnamae6.Text = hensu1
                Case 7 : lblnamae7.Text = hensu1
                Case 8 : lblnamae8.Text = hensu1
                Case 9 : lblnamae9.Text = hensu1
                Case 10 : lblnamae10.Text = hensu1
            End Select
        Next i

    End Sub

    ''' <summary>
    ''' Slot i shows entry i+a-1, and slots past namaemax are blank; for example, a=11 with
    ''' namaemax=15 puts entries 11 to 15 in labels 1 to 5 and leaves labels 6 to 10 empty.
    ''' </summary>
    Private Sub namaehyouji(ByVal a As Integer)
        Dim hensu1 As String
        For i As Integer = 1 To 10
            If i + a - 1 > datateigi.namaemax Then
                hensu1 = ""
            Else

                hensu1 = Str(i + a - 1) & "." & datateigi.namae(i + a - 1).shanamae
            End If
            Select Case i : Case 1 : lblnamae1.Text = hensu1
                Case 2 : lblnamae2.Text = hensu1
                Case 3 : lblnamae3.Text = hensu1
                Case 4 : lblnamae4.Text = hensu1
                Case 5 : lblnamae5.Text = hensu1
                Case 6 : lblnamae6.Text = hensu1
                Case 7 : lblnamae7.Text = hensu1
                Case 8 : lblnamae8.Text = hensu1
                Case 9 : lblnamae9.Text = hensu1
                Case 10 : lblnamae10.Text = hensu1
            End Select
        Next i
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Dispose()
        End

    End Sub

    Private Sub suutinyu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu.GotFocus
        ' Clears the box on focus so a fresh number can be typed.
        suutinyu.Text = ""
    End Sub

    Private Sub suutinyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' A number from 1 to kaidata.maxsha picks that entry; anything else beeps and
                ' resets the box to 0, yet the form still hides and frmkohyoujun is shown either
                ' way.
                If Val(suutinyu.Value) >= 1 And Val(suutinyu.Value) <= datateigi.kaidata.maxsha Then
                    datateigi.sentakushano = datateigi.namae(suutinyu.Value).shano

                    namaefile.namaenyusen(2)
                Else
                    Beep()
                    suutinyu.Value = 0
                End If

                Me.Visible = False
                frmkohyoujun.Show()

            Case Keys.Left, Keys.Right

                Select Case e.KeyCode
                    Case Keys.Right
                        ' Paging forward works only if the new start stays within maxsha; for
                        ' example, namaeno 1 with maxsha 11 goes to 11, but with maxsha 10 it
                        ' beeps.
                        If datateigi.namaeno + 10 <= datateigi.kaidata.maxsha Then
                            datateigi.namaeno = datateigi.namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        ' Paging back is refused when the start would go below zero; from 11 it
                        ' returns to 1.
                        If datateigi.namaeno - 10 >= 0 Then
                            datateigi.namaeno = datateigi.namaeno - 10
                        Else
                            Beep()
                        End If
                End Select

                namaehyouji(datateigi.namaeno)


        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hides this form rather than closing it and shows frmkohokenprn.
        Me.Visible = False
        frmkohokenprn.Show()

    End Sub

End Class
