''' <summary>
''' Lets the user pick two account codes for Frmkiso, and browse or rename entries of the shared
''' kamoku table. On the first focus of datanyu1 it loads both codes from Frmkiso and shows one
''' 15-slot page of the table. Arrow or page keys move the shared kamokuno offset and redraw that
''' page, and each code box finds its name by a linear search over entries 1 to 197. F1 opens a
''' rename panel where a code is looked up and its name edited, and the first save button writes
''' that record back to siwake.kam at the same index. Button1 copies both codes back to Frmkiso and
''' closes the form.
''' </summary>
Public Class Frmkamoku

    Private kamokuyomikomizumi As Boolean = False

    Private Sub Frmkamoku_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' UBound of the process array is the count minus one, so a value above 0 means another
        ' process with this name is running; the form then closes itself before any sizing or
        ' loading.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' The client size is read before and after maximizing so that Kakudai receives the design
        ' size and the maximized size together.
        With ClientSize()
            maeheight = .Height
            maewidth = .Width
        End With
        Me.WindowState = FormWindowState.Maximized
        With ClientSize()
            goheight = .Height
            gowidth = .Width
        End With
        Me.Height = goheight
        Me.Width = gowidth
        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        ' Focusing datanyu1 here is what starts the first load in Datanyu1_GotFocus.
        datanyu1.Focus()

    End Sub
    ''' <summary>
    ''' Slot a from 1 to 15 picks the label; any other value changes nothing.
    ''' </summary>
    Sub Lblkamoku(ByVal a As Integer, ByVal kamokumei As String)

        Select Case a
            Case 1
                lblkamoku1.Text = kamokumei
            Case 2
                lblkamoku2.Text = kamokumei
            Case 3
                lblkamoku3.Text = kamokumei
            Case 4
                lblkamoku4.Text = kamokumei
            Case 5
                lblkamoku5.Text = kamokumei
            Case 6
                lblkamoku6.Text = kamokumei
            Case 7
                lblkamoku7.Text = kamokumei
            Case 8
                lblkamoku8.Text = kamokumei
            Case 9
                lblkamoku9.Text = kamokumei
            Case 10
                lblkamoku10.Text = kamokumei
            Case 11
                lblkamoku11.Text = kamokumei
            Case 12
                lblkamoku12.Text = kamokumei
            Case 13
                lblkamoku13.Text = kamokumei
            Case 14
                lblkamoku14.Text = kamokumei
            Case 15
                lblkamoku15.Text = kamokumei
        End Select
    End Sub
    Private Sub Datanyu1_GotFocus(sender As Object, e As EventArgs) Handles datanyu1.GotFocus
        ' The first time this box gets focus, the page starts at entries 145–159 and both boxes are
        ' loaded from Frmkiso; later the current page is redrawn and unsaved edits are kept.
        If Not kamokuyomikomizumi Then kamokuno = 144
        Dim kamokujtai As String = ""
        For i As Integer = 1 To 15 Step 1
            If kamokuno + i <= 197 Then
                ' Each label shows the trimmed code, a colon and at most the first four characters
                ' of the name; slots past entry 197 are blanked.
                kamokujtai = Trim(Str(kamoku(kamokuno + i).kamokucode)) & ":" & Mid(kamoku(kamokuno + i).kamokumei, 1, 4)
                Lblkamoku(i, kamokujtai)
            Else
                Lblkamoku(i, "")
            End If
        Next
        If Not kamokuyomikomizumi Then datanyu1.Text = Frmkiso.datanyu21.Text
        ' The search stops at the first matching code; when no entry matches, lblkyukamoku keeps
        ' its earlier text.
        For i As Integer = 1 To 197 Step 1
            If Val(datanyu1.Value) = kamoku(i).kamokucode Then
                lblkyukamoku.Text = kamoku(i).kamokumei
                Exit For
            End If
        Next
        If Not kamokuyomikomizumi Then datanyu2.Text = Frmkiso.datanyu22.Text
        For i As Integer = 1 To 197 Step 1
            If Val(datanyu2.Value) = kamoku(i).kamokucode Then
                lblshokamoku.Text = kamoku(i).kamokumei
                Exit For
            End If
        Next
        kamokuyomikomizumi = True
    End Sub
    Private Sub Datanyu1_KeyDown(sender As Object, e As KeyEventArgs) Handles datanyu1.KeyDown, datanyu2.KeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Left
                        ' kamokuno moves by whole pages of 15. Starting at 144, Right goes to 159,
                        ' 174 and 189, then beeps because 204 is not below 197; at 189, slots 1 to
                        ' 8 show entries 190 to 197 and slots 9 to 15 are blank.
                        If kamokuno - 15 >= 0 Then
                            kamokuno -= 15
                        Else
                            Beep()
                        End If
                    Case Keys.Right
                        If kamokuno + 15 < 197 Then
                            kamokuno += 15
                        Else
                            Beep()
                        End If
                End Select
                Dim kamokujtai As String = ""
                For i As Integer = 1 To 15 Step 1
                    If kamokuno + i <= 197 Then
                        kamokujtai = Trim(Str(kamoku(kamokuno + i).kamokucode)) & ":" & Mid(kamoku(kamokuno + i).kamokumei, 1, 4)
                        Lblkamoku(i, kamokujtai)
                    Else
                        Lblkamoku(i, "")
                    End If
                Next
            Case Keys.F1
                ' F1 opens the rename panel and moves input to its code box.
                pickamohen.Visible = True
                kamocodenyu.Focus()
        End Select
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Refocusing datanyu1 makes GotFocus redraw the current page and names without reloading
        ' from Frmkiso.
        datanyu1.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frmkiso.datanyu21.Text = datanyu1.Value
        Frmkiso.datanyu22.Text = datanyu2.Value
        Me.Close()
        Me.Dispose()
        ' Frmkiso's fields are written before this form closes, and focus then passes to the next
        ' Frmkiso field.
        Frmkiso.datanyu23.Focus()
    End Sub

    Private Sub Kamocodenyu_KeyDown(sender As Object, e As KeyEventArgs) Handles kamocodenyu.KeyDown
        Select Case e.KeyCode
            Case Keys.PageDown, Keys.PageUp
                Select Case e.KeyCode
                    ' Here PageUp moves forward and PageDown moves back, the reverse of Left and
                    ' Right above, with the same bounds.
                    Case Keys.PageUp
                        If kamokuno + 15 < 197 Then
                            kamokuno += 15
                        Else
                            Beep()
                        End If
                    Case Keys.PageDown
                        If kamokuno - 15 >= 0 Then
                            kamokuno -= 15
                        Else
                            Beep()
                        End If
                End Select
                Dim kamokujtai As String = ""
                For i As Integer = 1 To 15 Step 1
                    If kamokuno + i <= 197 Then
                        kamokujtai = Trim(Str(kamoku(kamokuno + i).kamokucode)) & ":" & Mid(kamoku(kamokuno + i).kamokumei, 1, 4)
                        Lblkamoku(i, kamokujtai)
                    Else
                        Lblkamoku(i, "")
                    End If
                Next
        End Select

    End Sub
    Private Sub Kamocodenyu_LostFocus(sender As Object, e As EventArgs) Handles kamocodenyu.LostFocus
        ' Each non-matching entry resets kamokuhenno to 0 and clears the name, so after the loop
        ' it holds the matching index, or 0 when no code matched.
        For i As Integer = 1 To 197 Step 1
            If Val(kamocodenyu.Value) = kamoku(i).kamokucode Then
                dummykamoku = kamoku(i)
                kamokuhenno = i
                kamomeinyu.Text = dummykamoku.kamokumei
                Exit For
            Else
                kamokuhenno = 0
                kamomeinyu.Text = ""
            End If
        Next
    End Sub
    Private Sub Kamomeinyu_LostFocus(sender As Object, e As EventArgs) Handles kamomeinyu.LostFocus
        ' An edited name is kept only while a record is selected; when kamokuhenno is 0 the text
        ' is ignored.
        If kamokuhenno >= 1 Then
            dummykamoku.kamokumei = kamomeinyu.Text
        End If
    End Sub
    Private Sub Xcmdkamohen1_Click(sender As Object, e As EventArgs) Handles xcmdkamohen2.Click, xcmdkamohen1.Click
        ' Both buttons share this handler, and the digit after xcmdkamohen picks the action: only
        ' button 1 saves, while button 2 just returns to datanyu1.
        If Val(Trim(CType(sender, Button).Name.Replace("xcmdkamohen", ""))) = 1 Then
            If kamokuhenno >= 1 Then
                kamoku(kamokuhenno).kamokumei = kamomeinyu.Text
                Dim filename As String = Fname & "\siwake.kam"
                ' The file is opened in random mode with a record length of Len(filekamoku), and
                ' record number kamokuhenno matches the index in the kamoku array, so only that
                ' one record is overwritten; file number 1 must not already be open.
                FileOpen(1, filename, OpenMode.Random, , , Len(filekamoku))
                filekamoku = kamoku(kamokuhenno)
                FilePut(1, filekamoku, kamokuhenno)
                FileClose(1)
            End If
        End If
        ' Refocusing datanyu1 redraws the page so a saved name shows at once.
        datanyu1.Focus()
    End Sub

    Private Sub Datanyu1_LostFocus(sender As Object, e As EventArgs) Handles datanyu1.LostFocus, datanyu2.LostFocus
        ' The text box name without datanyu gives 1 or 2, which chooses the code and label to
        ' update.
        Dim no As String = Trim(CType(sender, TextBox).Name.Replace("datanyu", ""))
        Dim kamokujtai As String = ""
        Select Case Val(no)
            Case 1
                ' A zero or empty code is replaced by 832 here, and by 834 for datanyu2, before
                ' the lookup; the label is cleared when no entry has the code.
                If Val(datanyu1.Value) = 0 Then datanyu1.Text = CStr(832)
                For i As Integer = 1 To 197
                    If Val(datanyu1.Value) = kamoku(i).kamokucode Then
                        kamokujtai = kamoku(i).kamokumei
                        Exit For
                    End If
                    kamokujtai = ""
                Next
                lblkyukamoku.Text = kamokujtai
            Case 2
                If datanyu2.Value = 0 Then datanyu2.Text = CStr(834)
                For i As Integer = 1 To 197
                    If Val(datanyu2.Value) = kamoku(i).kamokucode Then
                        kamokujtai = kamoku(i).kamokumei
                        Exit For
                    End If
                    kamokujtai = ""
                Next
                lblshokamoku.Text = kamokujtai
        End Select
    End Sub
End Class
