''' <summary>
''' A number-picker form that lists names from the shared namae array ten at a time and lets the
''' user choose one by typing its number. When the number box gains focus, the form loads its data
''' and fills the ten labels with the first page. The Left and Right keys move the page start held
''' in namaeno by ten, and namaehyouji redraws the labels from it. Enter stores the chosen entry's
''' shano in sentakushano, hides this form and shows frmNum. On load, the program exits if another
''' instance is already running, and otherwise maximizes and rescales the form.
''' </summary>
Public Class frmSentaku
    ''' <summary>
    ''' Shows entries a through a+9 in the ten labels, blanking any slot past namaemax. For example,
    ''' with a=11 and namaemax=15, labels 1–5 show entries 11–15 and labels 6–10 are empty.
    ''' </summary>
    Private Sub namaehyouji(ByVal a As Integer)
        Dim b As String
        For c = 1 To 10
            If c + a - 1 > namaemax Then
                b = ""
            Else
                b = Str(c + a - 1) + "." + namae(c + a - 1).shanamae
            End If
            Select Case c
                Case 1
                    lblnamae1.Text = b
                Case 2
                    lblnamae2.Text = b
                Case 3
                    lblnamae3.Text = b
                Case 4
                    lblnamae4.Text = b
                Case 5
                    lblnamae5.Text = b
                Case 6
                    lblnamae6.Text = b
                Case 7
                    lblnamae7.Text = b
                Case 8
                    lblnamae8.Text = b
                Case 9
                    lblnamae9.Text = b
                Case 10
                    lblnamae10.Text = b
            End Select
        Next c

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' End stops the whole application, not just this form.
        Me.Dispose()
        End
    End Sub

    Private Sub frmnamae_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim processName As String
        processName = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim objProcessArray() As Process = Process.GetProcessesByName(processName)
        ' UBound above zero means at least two processes share this name, so another copy is
        ' running and this one quits.
        If UBound(objProcessArray) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' The size is captured before maximizing so kakudai can scale the controls from the old
        ' size to the new one.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0.0)
    End Sub
    Private Sub suutinyu_GotFocus(sender As Object, e As EventArgs) Handles suutinyu.GotFocus
        Dim moji As String
        ' The data is reloaded on every focus, so the list always restarts at page one.
        drvkakunin()

        datanyusen(0)

        Label1.Text = Fname
        kaidatanyusen(1)
        namaenyusen(1)
        namaenyusen(1)
        namaeno = 1

        Label2.Text = kaidata.maxsha
        suutinyu.Text = ""
        suutinyu.Text = ""

        namaenyusen(1)
        namaeno = 1
        moji = ""
        For namaeb = 1 To 10
            If namaeb > namaemax Then
                moji = ""
            Else
                ' Str puts a leading space before positive numbers.
                moji = Str(namaeb) + "." + Trim(namae(namaeb).shanamae)
            End If
            Select Case namaeb
                Case 1
                    lblnamae1.Text = moji
                Case 2
                    lblnamae2.Text = moji
                Case 3
                    lblnamae3.Text = moji
                Case 4
                    lblnamae4.Text = moji
                Case 5
                    lblnamae5.Text = moji
                Case 6
                    lblnamae6.Text = moji
                Case 7
                    lblnamae7.Text = moji
                Case 8
                    lblnamae8.Text = moji
                Case 9
                    lblnamae9.Text = moji
                Case 10
                    lblnamae10.Text = moji
            End Select

        Next
    End Sub

    Private Sub suutinyu_KeyDown(sender As Object, e As KeyEventArgs) Handles suutinyu.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Only a value from 1 to maxsha sets sentakushano. Any other value just beeps, but
                ' the form still switches to frmNum.
                If (Val(suutinyu.Value) <> 0 And Val(suutinyu.Value) <= kaidata.maxsha) Then
                    sentakushano = namae(CInt(suutinyu.Value)).shano
                Else
                    Beep()
                End If
                Me.Visible = False
                frmNum.Show()
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right
                        ' A page moves only if its start stays within range. With maxsha=25, Right
                        ' goes 1→11→21, then beeps because 31 is too high.
                        If namaeno + 10 <= kaidata.maxsha Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        If namaeno - 10 >= 0 Then
                            namaeno = namaeno - 10
                        Else
                            Beep()
                        End If
                End Select
                ' The page is redrawn after either arrow, even when it did not move.
                namaehyouji(namaeno)
        End Select

    End Sub
End Class
