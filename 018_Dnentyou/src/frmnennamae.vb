''' <summary>
''' Name-selection list for the year-end adjustment, ten employees per page (arrow keys page); the
''' entered list number opens that employee in frmnentyou, and every exit of frmnentyou returns here.
''' </summary>
Public Class frmnennamae
    Private Sub frmnennamae_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim t_name As Process() = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        ' UBound above zero means at least two processes share this program's name, so a second
        ' copy closes itself at once.
        If UBound(t_name) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' The client size is read before and after maximizing so kakudai can scale the controls
        ' from the designed size to the maximized one.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Call kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        Call drvkakunin()
        Call kaidatanyusen(1)
        Call namaenyusen(1)
        ' Paging starts at list entry 1; namaeno always holds the first entry of the page shown.
        namaeno = 1
        Call namaehyouji(namaeno)
        keisannen = kaidata.nen
        midasi0.Text = "令和 " & keisannen & "年　年末調整・氏名の選択"
    End Sub

    ''' <summary>
    ''' Shows ten rows from list entry kaishi; rows past namaemax are blanked.
    ''' </summary>
    Private Sub namaehyouji(ByVal kaishi As Integer)
        Dim hyoujimei As String
        Dim lbl() As Label = {lblnamae1, lblnamae2, lblnamae3, lblnamae4, lblnamae5, lblnamae6, lblnamae7, lblnamae8, lblnamae9, lblnamae10}

        For i = 1 To 10
            ' With kaishi 11 and namaemax 13, rows 1 to 3 show entries 11 to 13 and rows 4 to 10
            ' are blanked.
            If i + kaishi - 1 > namaemax Then
                hyoujimei = ""
            Else
                hyoujimei = Str(i + kaishi - 1) & "." & namae(i + kaishi - 1).shanamae
            End If
            lbl(i - 1).Text = hyoujimei
        Next i
    End Sub

    Private Sub suutinyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Only numbers 1 to namaemax are accepted; sentakushano is set before
                ' namaenyusen(2) runs and frmnentyou opens.
                If Val(suutinyu.Value) >= 1 And Val(suutinyu.Value) <= namaemax Then
                    sentakushano = namae(Val(suutinyu.Value)).shano
                    Call namaenyusen(2)
                    Me.Visible = False
                    frmnentyou.Show()
                Else
                    Beep()
                End If
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right
                        ' Paging moves only when the target page start exists: with namaemax 11,
                        ' Right from 1 goes to 11, and from 11 it beeps.
                        If namaeno + 10 <= namaemax Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        If namaeno - 10 >= 1 Then
                            namaeno = namaeno - 10
                        Else
                            Beep()
                        End If
                End Select
                ' The list is redrawn after either key, even when the move was refused.
                Call namaehyouji(namaeno)
        End Select
    End Sub

    ''' <summary>
    ''' End stops the whole application, not just this form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub
End Class
