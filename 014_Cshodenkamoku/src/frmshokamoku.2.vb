' Edits an on-screen table of nine account entries and lets the user pick accounts from a paged
' list of 197 entries held in the kamoku array. On load the form enlarges itself to fill the
' screen, fills its boxes from the shared arrays shodenkamoku and shouyoteate, and shows the first
' page of fifteen list labels. When one of the nine code boxes loses focus, its code is checked
' against kamoku and copied into shodenkamoku; codes not in the list are replaced by a fixed code
' for that box. A second panel lets the user rename a list entry in memory, and the confirm button
' hands the data to Nyusen.Datanyusen(21) before closing.
Option Explicit On
Public Class Frmshokamoku
    ''' <summary>
    ''' Copies the shared arrays into the form's controls. With 1 it fills nine labels from chosen
    ''' items of shouyoteate; with 2 it fills the nine code and name box pairs from shodenkamoku
    ''' items 1 to 9. Any other value leaves the form unchanged.
    ''' </summary>
    Private Sub Okikae(ByVal a As Integer)
        Dim i As Integer
        Select Case a
            Case Is = 1
                kyukoumoku1.Text = shouyoteate(8)
                kyukoumoku2.Text = shouyoteate(9)
                kyukoumoku3.Text = shouyoteate(10)
                ' Fourth label reuses item 10, trimmed and with a fixed suffix, instead of an item
                ' of its own.
                kyukoumoku4.Text = Trim(shouyoteate(10)) & "・製造"
                kyukoumoku5.Text = shouyoteate(15)
                kyukoumoku6.Text = shouyoteate(16)
                kyukoumoku7.Text = shouyoteate(17)
                kyukoumoku8.Text = shouyoteate(18)
                kyukoumoku9.Text = shouyoteate(20)
            Case Is = 2
                For i = 1 To 9
                    Select Case i
                        Case Is = 1
                            Textex1.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei1.Text = shodenkamoku(i).kamokumei
                        Case Is = 2
                            Textex2.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei2.Text = shodenkamoku(i).kamokumei
                        Case Is = 3
                            Textex3.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei3.Text = shodenkamoku(i).kamokumei
                        Case Is = 4
                            Textex4.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei4.Text = shodenkamoku(i).kamokumei
                        Case Is = 5
                            Textex5.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei5.Text = shodenkamoku(i).kamokumei
                        Case Is = 6
                            Textex6.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei6.Text = shodenkamoku(i).kamokumei
                        Case Is = 7
                            Textex7.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei7.Text = shodenkamoku(i).kamokumei
                        Case Is = 8
                            Textex8.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei8.Text = shodenkamoku(i).kamokumei
                        Case Is = 9
                            Textex9.Text = CStr(shodenkamoku(i).kamokucode)
                            sekamokumei9.Text = shodenkamoku(i).kamokumei
                    End Select
                Next
        End Select


    End Sub

    Private Sub Frmshokamoku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' GetProcessesByName includes this process, so a UBound above 0 means at least two
        ' processes share this name; the new copy then ends.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Close()
            Dispose()
            End
        End If
        ' The client size is recorded before and after maximizing, and both pairs are passed to
        ' Kakudai.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width

        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        Drvkakunin()
        ' Okikae only reads the module-level arrays, so each Okikae call is placed after the
        ' Datanyusen calls and must stay there for the arrays to hold their values when it runs.
        Kaidatanyusen(1)
        Nyusen.Datanyusen(2)
        Nyusen.Datanyusen(20)
        Okikae(2)
        Nyusen.Datanyusen(7)
        Okikae(1)
        kamokuno = 0
        Dim igamoku As String = ""
        ' No blank check is needed here: with kamokuno at 0 the last index is 15, well inside the
        ' 197 entries.
        For i = 1 To 15
            ' Str puts a leading space before a positive number, so Trim removes it; code 101 with
            ' a longer name gives "101:" followed by the name's first four characters.
            igamoku = Trim(Str(kamoku(kamokuno + i).kamokucode)) & ":" & Mid(kamoku(kamokuno + i).kamokumei, 1, 4)
            Lblkamoku(i, igamoku)
        Next

    End Sub

    ''' <summary>
    ''' Applies the rename panel's changes through Datanyusen(1), then hides the panel and puts
    ''' focus back in the code box last left.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Nyusen.Datanyusen(1)
        pickamohen.Visible = False
        Idousaki()

    End Sub
    ''' <summary>
    ''' Sets focus on the code box whose number genzaidatano holds; the value is set when a code box
    ''' loses focus, and any value outside 1 to 9 moves no focus.
    ''' </summary>
    Private Sub Idousaki()
        Select Case genzaidatano
            Case Is = 1
                Textex1.Focus()
            Case Is = 2
                Textex2.Focus()
            Case Is = 3
                Textex3.Focus()
            Case Is = 4
                Textex4.Focus()
            Case Is = 5
                Textex5.Focus()
            Case Is = 6
                Textex6.Focus()
            Case Is = 7
                Textex7.Focus()
            Case Is = 8
                Textex8.Focus()
            Case Is = 9
                Textex9.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Closes the rename panel and returns focus, without calling Datanyusen.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        pickamohen.Visible = False
        Idousaki()
    End Sub
    Private Sub Kamocodenyu_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kamocodenyu.GotFocus

        ' The code is reset to 0 each time the box is entered, so the name box is emptied until a
        ' new code is looked up on leaving.
        kamocodenyu.Value = CStr(0)
        kamomeinyu.Text = ""
    End Sub

    ''' <summary>
    ''' Hands the data to Datanyusen(21) before closing, while the second confirm button closes
    ''' without it.
    ''' </summary>
    Private Sub Kakuninbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kakuninbtn1.Click
        Nyusen.Datanyusen(21)
        Close()
        Dispose()
    End Sub
    Private Sub Kakuninbtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kakuninbtn2.Click
        Close()
        Dispose()
    End Sub

    Private Sub Kamocodenyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles kamocodenyu.KeyDown
        Dim i As Integer

        ' Left and Right move the list one page of fifteen entries; the start index kamokuno takes
        ' only the values 0, 15, and so on up to 195.
        Select Case e.KeyCode()
            Case Is = Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Is = Keys.Left
                        If kamokuno - 15 >= 0 Then
                            kamokuno = kamokuno - 15
                        Else
                            Beep()
                        End If
                    Case Is = Keys.Right
                        ' From 180 Right gives 195; from 195 the sum 210 is not below 197, so it
                        ' beeps and stays.
                        If kamokuno + 15 < 197 Then
                            kamokuno = kamokuno + 15
                        Else
                            Beep()
                        End If
                End Select
                Dim igamoku As String = ""
                For i = 1 To 15
                    ' On the last page (kamokuno 195) only entries 196 and 197 exist; from i = 3
                    ' the sum exceeds 197 and the label gets twelve spaces.
                    If i + kamokuno > 197 Then
                        igamoku = Space(12)
                    Else
                        igamoku = Trim(Str(kamoku(kamokuno + i).kamokucode)) & ":" & Mid(kamoku(kamokuno + i).kamokumei, 1, 4)
                    End If
                    Lblkamoku(i, igamoku)
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Writes text into one of the fifteen list labels by position; a position outside 1 to 15
    ''' changes nothing.
    ''' </summary>
    Public Sub Lblkamoku(ByVal a As Integer, ByVal kamokumei As String)

        Select Case a
            Case Is = 1
                lblkamoku1.Text = kamokumei
            Case Is = 2
                lblkamoku2.Text = kamokumei
            Case Is = 3
                lblkamoku3.Text = kamokumei
            Case Is = 4
                lblkamoku4.Text = kamokumei
            Case Is = 5
                lblkamoku5.Text = kamokumei
            Case Is = 6
                lblkamoku6.Text = kamokumei
            Case Is = 7
                lblkamoku7.Text = kamokumei
            Case Is = 8
                lblkamoku8.Text = kamokumei
            Case Is = 9
                lblkamoku9.Text = kamokumei
            Case Is = 10
                lblkamoku10.Text = kamokumei
            Case Is = 11
                lblkamoku11.Text = kamokumei
            Case Is = 12
                lblkamoku12.Text = kamokumei
            Case Is = 13
                lblkamoku13.Text = kamokumei
            Case Is = 14
                lblkamoku14.Text = kamokumei
            Case Is = 15
                lblkamoku15.Text = kamokumei
        End Select
    End Sub
    Private Sub Kamocodenyu_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kamocodenyu.LostFocus
        Dim i As Integer
        ' Searches the list for the entered code; kamokuhenno ends as the matching index, or 0
        ' with the name box empty when no entry matches.
        For i = 1 To 197
            If CDbl(kamocodenyu.Value) = kamoku(i).kamokucode Then
                kamomeinyu.Text = kamoku(i).kamokumei
                kamokuhenno = i
                Exit For
            Else
                kamokuhenno = 0
                kamomeinyu.Text = ""
            End If
        Next



    End Sub

    ''' <summary>
    ''' Changes only the in-memory name of the entry found on leaving the code box; with kamokuhenno
    ''' at 0 the typed name is dropped.
    ''' </summary>
    Private Sub Kamomeinyu_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kamomeinyu.LostFocus
        If kamokuhenno >= 1 Then
            kamoku(kamokuhenno).kamokumei = kamomeinyu.Text
        End If
    End Sub


    ''' <summary>
    ''' Only the first code box shows the list and redraws its current page when entered.
    ''' </summary>
    Private Sub Textex1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex1.GotFocus
        pickamoku.Visible = True
        Dim i As Integer
        Dim igamoku As String = ""
        For i = 1 To 15
            If i + kamokuno > 197 Then
                igamoku = Space(12)
            Else
                igamoku = Trim(Str(kamoku(kamokuno + i).kamokucode)) & ":" & Mid(kamoku(kamokuno + i).kamokumei, 1, 4)
            End If
            Lblkamoku(i, igamoku)
        Next
    End Sub

    ''' <summary>
    ''' Same paging rules as the rename panel's code box, plus F1, which opens the rename panel.
    ''' </summary>
    Private Sub Textex1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex1.KeyDown
        Dim i As Integer

        Select Case e.KeyCode()
            Case Is = Keys.Left, Keys.Right

                Select Case e.KeyCode
                    Case Is = Keys.Left
                        If kamokuno - 15 >= 0 Then
                            kamokuno = kamokuno - 15
                        Else
                            Beep()
                        End If
                    Case Is = Keys.Right
                        If kamokuno + 15 < 197 Then
                            kamokuno = kamokuno + 15
                        Else
                            Beep()
                        End If
                End Select
                Dim igamoku As String = ""
                For i = 1 To 15
                    If i + kamokuno > 197 Then
                        igamoku = Space(12)
                        Lblkamoku(i, igamoku)
                    Else
                        igamoku = Trim(Str(kamoku(kamokuno + i).kamokucode)) & ":" & Mid(kamoku(kamokuno + i).kamokumei, 1, 4)
                        Lblkamoku(i, igamoku)
                    End If
                Next
            Case Is = Keys.F1
                pickamohen.Visible = True
                kamocodenyu.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Handles losing focus for all nine code boxes; the box number comes from the control name, so
    ''' "Textex7" gives 7.
    ''' </summary>
    Private Sub Textex1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex1.LostFocus, Textex3.LostFocus, Textex5.LostFocus, Textex7.LostFocus, Textex8.LostFocus, Textex4.LostFocus, Textex6.LostFocus, Textex9.LostFocus, Textex2.LostFocus
        Dim i As Integer
        Dim h As String = Trim(CType(sender, TextBox).Name.Replace("Textex", ""))
        Dim nyussh As Integer = 0
        Dim value As String = ""
        ' Kept so Idousaki can return focus to this box after the rename panel closes.
        genzaidatano = CInt(Val(h))

        ' Val turns non-numeric text into 0, so such text only passes if some entry has code 0.
        Select Case Val(h)
            Case Is = 1
                value = Textex1.Text
            Case Is = 2
                value = Textex2.Text
            Case Is = 3
                value = Textex3.Text
            Case Is = 4
                value = Textex4.Text
            Case Is = 5
                value = Textex5.Text
            Case Is = 6
                value = Textex6.Text
            Case Is = 7
                value = Textex7.Text
            Case Is = 8
                value = Textex8.Text
            Case Is = 9
                value = Textex9.Text
        End Select
        For i = 1 To 197
            If Val(value) = kamoku(i).kamokucode Then
                nyussh = 1
                Exit For
            End If
        Next
        ' A code not found in the list is replaced by a fixed code chosen for each box; boxes 6 to
        ' 8 are emptied instead.
        If nyussh = 0 Then
            Select Case Val(h)
                Case Is = 1
                    Textex1.Text = "318" : value = Textex1.Text
                Case Is = 2
                    Textex2.Text = "318" : value = Textex2.Text
                Case Is = 3
                    Textex3.Text = "836" : value = Textex3.Text
                Case Is = 4
                    Textex4.Text = "736" : value = Textex4.Text
                Case Is = 5
                    Textex5.Text = "318" : value = Textex5.Text
                Case Is = 6
                    Textex6.Text = "" : value = Textex6.Text
                Case Is = 7
                    Textex7.Text = "" : value = Textex7.Text
                Case Is = 8
                    Textex8.Text = "" : value = Textex8.Text
                Case Is = 9
                    Textex9.Text = "314" : value = Textex9.Text
            End Select
        End If


        ' Searches again with the possibly replaced code and copies the matching entry's number,
        ' code and name into the same slot of shodenkamoku, marking it with kakunin = 1.
        For i = 1 To 197
            If Val(value) = kamoku(i).kamokucode Then
                shodenkamoku(CInt(Val(h))).kakunin = 1
                shodenkamoku(CInt(Val(h))).kamokuno = kamoku(i).kamokuno
                shodenkamoku(CInt(Val(h))).kamokucode = kamoku(i).kamokucode
                shodenkamoku(CInt(Val(h))).kamokumei = kamoku(i).kamokumei
                Exit For
            End If

        Next


        ' The name shown uses the index i at which the loop above stopped.
        Select Case Val(h)
            Case Is = 1
                sekamokumei1.Text = kamoku(i).kamokumei
            Case Is = 2
                sekamokumei2.Text = kamoku(i).kamokumei
            Case Is = 3
                sekamokumei3.Text = kamoku(i).kamokumei
            Case Is = 4
                sekamokumei4.Text = kamoku(i).kamokumei
            Case Is = 5
                sekamokumei5.Text = kamoku(i).kamokumei
            Case Is = 6
                sekamokumei6.Text = kamoku(i).kamokumei
            Case Is = 7
                sekamokumei7.Text = kamoku(i).kamokumei
            Case Is = 8
                sekamokumei8.Text = kamoku(i).kamokumei
            Case Is = 9
                sekamokumei9.Text = kamoku(i).kamokumei
        End Select

    End Sub

    Private Sub Lblkamoku1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblkamoku1.Click

    End Sub
End Class
