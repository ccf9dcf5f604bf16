' Shows a numbered list of names ten at a time and turns the number typed into the numeric input
' box into a selected record. On load, the form exits if another process with the same name is
' running, scales itself to the maximized size, runs the data-loading routines and shows the first
' page. The Left and Right arrow keys move the page start, namaeno, by ten, and Namaehyouji
' redraws the labels from it. Enter checks the number, sets sentakushano and hands control to one
' of two forms.
Imports NorraNex
Public Class Frmnamae
    ''' <summary>
    ''' Fills the ten labels with entries hajime through hajime+9 of namae, as "number.trimmed
    ''' name". Entries past namaemax are left blank. For example, with hajime=11 and namaemax=15,
    ''' labels 1 to 5 show entries 11 to 15 and labels 6 to 10 are empty.
    ''' </summary>
    Private Sub Namaehyouji(ByVal hajime As Integer)
        Dim wknamae As String
        Dim i As Integer

        For i = 1 To 10

            If i + hajime - 1 > namaemax Then
                wknamae = ""
            Else
                ' Str adds a leading space before a positive number, so the text reads " 11.name".
                wknamae = Str(i + hajime - 1) + "." + Trim(namae(i + hajime - 1).shanamae)

            End If


            Select Case i
                Case 1
                    lblnamae1.Text = wknamae
                Case 2
                    lblnamae2.Text = wknamae
                Case 3
                    lblnamae3.Text = wknamae
                Case 4
                    lblnamae4.Text = wknamae
                Case 5
                    lblnamae5.Text = wknamae
                Case 6
                    lblnamae6.Text = wknamae
                Case 7
                    lblnamae7.Text = wknamae
                Case 8
                    lblnamae8.Text = wknamae
                Case 9
                    lblnamae9.Text = wknamae
                Case 10
                    lblnamae10.Text = wknamae
            End Select


        Next

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' End stops the whole application, not just this form.
        Me.Dispose()
        End

    End Sub

    Private Sub Frmnamae_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' UBound returns the count minus one, so a result above 0 means at least two processes
        ' share this name. In that case this copy shuts down.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The client size is recorded before maximizing and again after, so Kakudai receives both
        ' the old and the new dimensions.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized

        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth

        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        Drvkakunin()

        ' These load routines run in this fixed order before namae and namaemax are read below.
        Ansyounyusen(1)
        Datanyusen(0)
        Kaidatanyusen(1)
        Datanyusen(35)
        Namaenyusen(1)
        namaeno = 1
        Dim i As Integer
        Dim wknamae As String = ""
        ' Draws the first page, the same result as Namaehyouji(1).
        For i = 1 To 10

            If i > namaemax Then
                wknamae = ""
            Else
                wknamae = Str(i) + "." + Trim(namae(i).shanamae)
            End If

            Select Case i
                Case 1
                    lblnamae1.Text = wknamae
                Case 2
                    lblnamae2.Text = wknamae
                Case 3
                    lblnamae3.Text = wknamae
                Case 4
                    lblnamae4.Text = wknamae
                Case 5
                    lblnamae5.Text = wknamae
                Case 6
                    lblnamae6.Text = wknamae
                Case 7
                    lblnamae7.Text = wknamae
                Case 8
                    lblnamae8.Text = wknamae
                Case 9
                    lblnamae9.Text = wknamae
                Case 10
                    lblnamae10.Text = wknamae
            End Select
        Next

    End Sub

    Private Sub Suutinyu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu.GotFocus
        ' Each time the box gets focus, the input is reset to 0 and the name list is reloaded from
        ' page one.
        suutinyu.Text = 0
        Namaenyusen(1)
        namaeno = 1
        Dim i As Integer
        Dim wknamae As String = ""
        For i = 1 To 10

            If i > namaemax Then
                wknamae = ""
            Else
                wknamae = Str(i) + "." + Trim(namae(i).shanamae)
            End If

            Select Case i
                Case 1
                    lblnamae1.Text = wknamae
                Case 2
                    lblnamae2.Text = wknamae
                Case 3
                    lblnamae3.Text = wknamae
                Case 4
                    lblnamae4.Text = wknamae
                Case 5
                    lblnamae5.Text = wknamae
                Case 6
                    lblnamae6.Text = wknamae
                Case 7
                    lblnamae7.Text = wknamae
                Case 8
                    lblnamae8.Text = wknamae
                Case 9
                    lblnamae9.Text = wknamae
                Case 10
                    lblnamae10.Text = wknamae
            End Select
        Next

    End Sub

    Private Sub Suutinyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' A value of 0 means a new record. Any value up to kaidata.maxsha selects an
                ' existing entry. Larger values beep and reset the input.
                If Val(suutinyu.Value) = 0 Or Val(suutinyu.Value) <= kaidata.maxsha Then


                    If Val(suutinyu.Value) = 0 Then
                        Datashoki(5)
                        Datashoki(7)
                        ' A new record gets the number one past the current maximum. For example,
                        ' with maxsha=25, the new shano is 26.
                        sentakushano = kaidata.maxsha + 1
                        kojindata.nyukakunin = 0
                        kojindata.shano = kaidata.maxsha + 1


                    Else

                        ' The typed number indexes the namae list. The record number stored is
                        ' that entry's shano, not the typed value itself.
                        sentakushano = namae(CInt(suutinyu.Value)).shano

                    End If
                Else
                    Beep()
                    suutinyu.Value = 0
                    Exit Sub

                End If

                ' The menu choice decides which form opens. This form is only hidden, not
                ' disposed.
                If menusentaku.menubangou = 0 Then
                    Frmkiso.Show()
                Else
                    Frmhoukiso.Show()
                End If
                Me.Visible = False

            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Left
                        ' From namaeno=11 this goes back to 1. From 1 the result would be -9, so
                        ' it beeps instead.
                        If namaeno - 10 >= 0 Then

                            namaeno = namaeno - 10

                        Else
                            Beep()

                        End If


                    Case Keys.Right
                        ' With maxsha=25, paging goes 1, 11, 21. Moving to 31 is refused with a
                        ' beep.
                        If namaeno + 10 <= kaidata.maxsha Then
                            namaeno = namaeno + 10


                        Else
                            Beep()

                        End If
                    Case Else

                End Select


                ' This runs even after a beep, so the current page is simply redrawn.
                Namaehyouji(namaeno)


            Case Else


        End Select
    End Sub

    Private Sub Ssuutinyu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu.TextChanged

    End Sub
End Class
