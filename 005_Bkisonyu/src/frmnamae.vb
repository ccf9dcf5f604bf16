''' <summary>
''' Shows a numbered list of names ten at a time in ten labels and lets the user pick one by typing
''' its number into suutinyu. On load it closes if another process with the same name is already
''' running, scales itself to its maximized client area, runs a fixed series of loading calls, and
''' fills the labels from entry 1. The shared namaeno value holds the first entry shown; Left and
''' Right move it by ten and redraw. Enter stores the choice in sentakushano, hides this form and
''' shows frmkiso.
''' </summary>
Public Class frmnamae

    ''' <summary>
    ''' Fills the labels with entries kaishino to kaishino+9, each as its number, a dot and the
    ''' trimmed name, and blanks any slot past namaemax. For example, kaishino 11 with namaemax 15
    ''' fills labels 1 to 5 with entries 11 to 15 and clears labels 6 to 10. Str puts a leading
    ''' space before a non-negative number, so the text reads " 11.name".
    ''' </summary>
    Private Sub namaehyouji(ByVal kaishino As Integer)

        Dim namae As String
        Dim i As Integer
        For i = 1 To 10
            If i + kaishino - 1 > namaemax Then
                namae = ""
            Else
                namae = Str(i + kaishino - 1) & "." & Trim(datateigi.namae(i + kaishino - 1).shanamae)
            End If
            Select Case i
                Case 1
                    Me.lblnamae1.Text = namae
                Case 2
                    Me.lblnamae2.Text = namae
                Case 3
                    Me.lblnamae3.Text = namae
                Case 4
                    Me.lblnamae4.Text = namae
                Case 5
                    Me.lblnamae5.Text = namae
                Case 6
                    Me.lblnamae6.Text = namae
                Case 7
                    Me.lblnamae7.Text = namae
                Case 8
                    Me.lblnamae8.Text = namae
                Case 9
                    Me.lblnamae9.Text = namae
                Case 10
                    Me.lblnamae10.Text = namae
            End Select

        Next

    End Sub

    ''' <summary>
    ''' Releases the form and then ends the whole application, not just this window.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Dispose()
        End
    End Sub

    Private Sub frmnamae_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load
        ' 参照用データベースを開く

        Dim nametyu As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim myPs() As System.Diagnostics.Process
        ' The list includes the current process, so an upper bound above 0 means at least two
        ' processes share this name.
        myPs = System.Diagnostics.Process.GetProcessesByName(nametyu)
        '二重起動を禁止
        If UBound(myPs) > 0 Then
            Me.Close()
            Me.Dispose()
            End ' VB .NET の場合

        End If
        ' The client size is read before and after maximizing, so kakudai receives both the old
        ' and the new width and height.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        '課間データ
        drvkakunin()
        ansyounyusen(1)
        datanyusen(0)
        kaidatanyusen(1)
        datanyusen(35)
        ' The names are loaded and the first page is drawn, in the same way namaehyouji draws it
        ' for a start of 1, so namaeno is set to match.
        namaefile.namaenyusen(1)
        namaeno = 1
        Dim namae As String = ""
        Dim i As Integer
        For i = 1 To 10
            If i > namaemax Then
                namae = ""
            Else
                namae = Str(i) & "." & Trim(datateigi.namae(i).shanamae)
            End If
            Select Case i
                Case 1
                    Me.lblnamae1.Text = namae
                Case 2
                    Me.lblnamae2.Text = namae
                Case 3
                    Me.lblnamae3.Text = namae
                Case 4
                    Me.lblnamae4.Text = namae
                Case 5
                    Me.lblnamae5.Text = namae
                Case 6
                    Me.lblnamae6.Text = namae
                Case 7
                    Me.lblnamae7.Text = namae
                Case 8
                    Me.lblnamae8.Text = namae
                Case 9
                    Me.lblnamae9.Text = namae
                Case 10
                    Me.lblnamae10.Text = namae
            End Select

        Next

    End Sub

    Private Sub suutinyu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu.GotFocus
        ' Each time the box gets focus, its value goes back to 0 and the list returns to the first
        ' page with the names reloaded.
        suutinyu.Text = 0
        namaefile.namaenyusen(1)
        namaeno = 1
        Dim namae As String = ""
        Dim i As Integer
        For i = 1 To 10
            If i > namaemax Then
                namae = ""
            Else
                namae = Str(i) & "." & Trim(datateigi.namae(i).shanamae)
            End If
            Select Case i
                Case 1
                    Me.lblnamae1.Text = namae
                Case 2
                    Me.lblnamae2.Text = namae
                Case 3
                    Me.lblnamae3.Text = namae
                Case 4
                    Me.lblnamae4.Text = namae
                Case 5
                    Me.lblnamae5.Text = namae
                Case 6
                    Me.lblnamae6.Text = namae
                Case 7
                    Me.lblnamae7.Text = namae
                Case 8
                    Me.lblnamae8.Text = namae
                Case 9
                    Me.lblnamae9.Text = namae
                Case 10
                    Me.lblnamae10.Text = namae
            End Select

        Next
    End Sub

    Private Sub suutinyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu.KeyDown

        Select Case (e.KeyCode)
            Case Keys.Enter
                ' Only 0 or a number up to kaidata.maxsha is accepted. Any other value beeps,
                ' resets the box to 0 and leaves the form open. For 0, datashoki(5) and
                ' datashoki(7) are run and the selection becomes maxsha+1, one past the highest
                ' number.
                If Val(suutinyu.Value) = 0 Or Val(suutinyu.Value) <= kaidata.maxsha Then
                    If Val(suutinyu.Value) = 0 Then
                        datashoki(5)
                        datashoki(7)
                        sentakushano = kaidata.maxsha + 1
                        kojindata.nyukakunin = 0
                        kojindata.shano = kaidata.maxsha + 1
                    Else
                        ' The selection is the shano stored in the entry at the typed index, not
                        ' the typed number itself.
                        sentakushano = namae(suutinyu.Value).shano

                    End If

                Else
                    Beep()
                    suutinyu.Value = 0
                    Exit Sub
                End If
                Me.Visible = False
                ' Both branches show frmkiso, so menubangou does not change the result.
                If menusentaku.menubangou = 0 Then
                    frmkiso.Show()
                Else
                    frmkiso.Show()
                End If

            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right
                        ' Right moves on only while the new start stays within kaidata.maxsha.
                        ' With maxsha 25, the start goes 1, 11, 21, and the next press beeps. Left
                        ' stops below 0, so pressing it at a start of 1 beeps.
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
                ' The labels are redrawn after every Left or Right press, even when the start did
                ' not change.
                namaehyouji(namaeno)
            Case Else
                ' 何もしない

        End Select
    End Sub

    Private Sub suutinyu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu.TextChanged

    End Sub
End Class
