''' <summary>
''' Lets the user assign an account (kamoku) to each of nine entry slots, Textex1–Textex9, and shows
''' the chosen account names beside them. Load reads the shared data through datanyusen and
''' kaidatanyusen, then fills the slots, the nine item labels and the first page of a 15-entry
''' account list. The list pages by 15 entries through the shared kamokuno offset and is capped at
''' 197 entries. Leaving a slot validates its code against kamoku(1..197), falls back to a per-slot
''' default code, and copies the match into shodenkamoku(n). The slot number is kept in genzaidatano
''' so idousaki can return focus after the pickamohen panel closes.
''' </summary>
Public Class frmshokamoku
    ''' <summary>
    ''' Fills one group of controls from the shared arrays: a = 1 fills the item labels from
    ''' shouyoteate, a = 2 fills the nine slots from shodenkamoku(1..9); any other value changes
    ''' nothing.
    ''' </summary>
    Private Sub okikae(ByVal a As Integer)
        Select Case a
            Case 1
                kyukoumoku1.Text = shouyoteate(8)
                kyukoumoku2.Text = shouyoteate(9)
                kyukoumoku3.Text = shouyoteate(10)
                ' Label 4 reuses item 10's text, trimmed of padding, with a fixed suffix appended.
                kyukoumoku4.Text = Trim(shouyoteate(10)) + "・製造"
                kyukoumoku5.Text = shouyoteate(15)
                kyukoumoku6.Text = shouyoteate(16)
                kyukoumoku7.Text = shouyoteate(17)
                kyukoumoku8.Text = shouyoteate(18)
                kyukoumoku9.Text = shouyoteate(20)
            Case 2
                ' Slot bb's code box and name label both take their values from shodenkamoku(bb),
                ' which uses 1-based indexes that match the control suffix.
                For bb As Integer = 1 To 9
                    Select Case bb
                        Case 1
                            Textex1.Text = shodenkamoku(bb).kamokucode
                            sekamokumei1.Text = shodenkamoku(bb).kamokumei
                        Case 2
                            Textex2.Text = shodenkamoku(bb).kamokucode
                            sekamokumei2.Text = shodenkamoku(bb).kamokumei
                        Case 3
                            Textex3.Text = shodenkamoku(bb).kamokucode
                            sekamokumei3.Text = shodenkamoku(bb).kamokumei
                        Case 4
                            Textex4.Text = shodenkamoku(bb).kamokucode
                            sekamokumei4.Text = shodenkamoku(bb).kamokumei
                        Case 5
                            Textex5.Text = shodenkamoku(bb).kamokucode
                            sekamokumei5.Text = shodenkamoku(bb).kamokumei
                        Case 6
                            Textex6.Text = shodenkamoku(bb).kamokucode
                            sekamokumei6.Text = shodenkamoku(bb).kamokumei
                        Case 7
                            Textex7.Text = shodenkamoku(bb).kamokucode
                            sekamokumei7.Text = shodenkamoku(bb).kamokumei
                        Case 8
                            Textex8.Text = shodenkamoku(bb).kamokucode
                            sekamokumei8.Text = shodenkamoku(bb).kamokumei
                        Case 9
                            Textex9.Text = shodenkamoku(bb).kamokucode
                            sekamokumei9.Text = shodenkamoku(bb).kamokumei
                    End Select
                Next
        End Select
    End Sub
    ''' <summary>
    ''' The order matters: each okikae call comes after the datanyusen call just before it, so it
    ''' shows whatever that call left in the shared arrays.
    ''' </summary>
    Private Sub frmshokamoku_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim kamokumei As String
        Dim hon As String = Process.GetCurrentProcess().ProcessName
        Dim ps() As Process = Process.GetProcessesByName(hon)
        ' GetProcessesByName includes this process, so an upper bound above 0 means a second copy
        ' is running; this one then closes and ends the program.
        If UBound(ps) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' The client size is recorded before maximizing, so kakudai can scale the controls from
        ' the old size to the new one.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized

        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        drvkakunin()
        kaidatanyusen(1)
        datanyusen(2)
        datanyusen(20)
        okikae(2)
        datanyusen(7)
        okikae(1)
        kamokuno = 0
        kamokumei = ""
        ' Shows the first page (entries 1–15) as "code:name". For example, a code of 318 makes Str
        ' return " 318"; Trim drops the leading space, and Mid keeps only the first 4 characters
        ' of the name.
        For bb As Integer = 1 To 15
            kamokumei = Trim(Str(kamoku(kamokuno + bb).kamokucode)) + ":" + Mid(kamoku(kamokuno + bb).kamokumei, 1, 4)
            Call lblkamoku(bb, kamokumei)
        Next
    End Sub
    ''' <summary>
    ''' Calls datanyusen(1) before hiding the edit panel and returning focus to the slot that was
    ''' last left.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        datanyusen(1)
        pickamohen.Visible = False
        idousaki()
    End Sub
    ''' <summary>
    ''' genzaidatano is set by the slot LostFocus handler; if it is 0 or out of 1–9, focus does not
    ''' move.
    ''' </summary>
    Private Sub idousaki()
        Select Case genzaidatano
            Case 1
                Textex1.Focus()
            Case 2
                Textex2.Focus()
            Case 3
                Textex3.Focus()
            Case 4
                Textex4.Focus()
            Case 5
                Textex5.Focus()
            Case 6
                Textex6.Focus()
            Case 7
                Textex7.Focus()
            Case 8
                Textex8.Focus()
            Case 9
                Textex9.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Closes the edit panel without the datanyusen(1) call that Button1 makes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        pickamohen.Visible = False
        idousaki()

    End Sub

    ''' <summary>
    ''' Clears the code and name each time the box is entered, so no earlier lookup stays on screen.
    ''' </summary>
    Private Sub kamocodenyu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles kamocodenyu.GotFocus
        kamocodenyu.Value = 0
        kamomeinyu.Text = ""
    End Sub

    ''' <summary>
    ''' Calls datanyusen(21) before closing; kakuninbtn2 closes without it.
    ''' </summary>
    Private Sub kakuninbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kakuninbtn1.Click
        datanyusen(21)
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub kakuninbtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles kakuninbtn2.Click
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Pages the 15-entry list with the arrow keys, in the same way as Textex1_KeyDown.
    ''' </summary>
    Private Sub kamocodenyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles kamocodenyu.KeyDown
        Select Case e.KeyCode
            Case Keys.Right, Keys.Left
                Select Case (e.KeyCode)
                    Case Keys.Right '→キーが押された時の処理
                        ' A right step is allowed while kamokuno + 15 < 197. From 180 the offset
                        ' moves to 195, and from there 210 fails and it beeps, so 195 is the last
                        ' offset.
                        If kamokuno + 15 < 197 Then
                            kamokuno = kamokuno + 15
                        Else
                            Beep()
                        End If
                    Case Keys.Left '←キーが押された時の処理
                        ' A left step stops at offset 0, and beeps below it.
                        If kamokuno - 15 >= 0 Then
                            kamokuno = kamokuno - 15
                        Else
                            Beep()
                        End If
                End Select
                ' The list is redrawn even after a beep. At offset 195 only entries 196 and 197
                ' are shown, and slots 3–15 get 12 spaces.
                Dim bb As Integer
                Dim kamokumei As String
                kamokumei = ""
                For bb = 1 To 15
                    If kamokuno + bb > 197 Then
                        kamokumei = Space(12)
                    Else
                        kamokumei = Trim(Str(kamoku(kamokuno + bb).kamokucode)) + ":" + Mid(kamoku(kamokuno + bb).kamokumei, 1, 4)
                    End If
                    Call lblkamoku(bb, kamokumei)
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Writes the text into list label a (1–15); any other value is ignored.
    ''' </summary>
    Public Sub lblkamoku(ByVal a As Integer, ByVal kamokumei As String)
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
    ''' <summary>
    ''' The first entry whose code matches wins. The Else branch runs on every non-match before it,
    ''' so when nothing matches, kamokuhenno ends at 0 and the name is blank.
    ''' </summary>
    Private Sub kamocodenyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles kamocodenyu.LostFocus
        Dim bb As Integer
        For bb = 1 To 197
            If kamocodenyu.Value = kamoku(bb).kamokucode Then
                kamomeinyu.Text = kamoku(bb).kamokumei
                kamokuhenno = bb
                Exit For
            Else
                kamokuhenno = 0
                kamomeinyu.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' An edited name is written back only to the in-memory kamoku entry found by the code lookup;
    ''' with no match (0), nothing is changed.
    ''' </summary>
    Private Sub kamomeinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles kamomeinyu.LostFocus
        If kamokuhenno >= 1 Then

            kamoku(kamokuhenno).kamokumei = kamomeinyu.Text
        End If
    End Sub
    ''' <summary>
    ''' Only Textex1 has this handler. It shows the list and redraws the current page from kamokuno
    ''' without resetting it.
    ''' </summary>
    Private Sub Textex1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.GotFocus
        pickamoku.Visible = True
        Dim bb As Integer
        Dim kamokumei As String
        kamokumei = ""
        For bb = 1 To 15
            If kamokuno + bb > 197 Then
                kamokumei = Space(12)
            Else
                kamokumei = Trim(Str(kamoku(kamokuno + bb).kamokucode)) + ":" + Mid(kamoku(kamokuno + bb).kamokumei, 1, 4)
            End If
            Call lblkamoku(bb, kamokumei)
        Next
    End Sub

    Private Sub Textex1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex1.KeyDown
        Select Case e.KeyCode
            Case Keys.Right, Keys.Left
                Select Case (e.KeyCode)
                    Case Keys.Right '→キーが押された時の処理
                        If kamokuno + 15 < 197 Then
                            kamokuno = kamokuno + 15
                        Else
                            Beep()
                        End If
                    Case Keys.Left '←キーが押された時の処理
                        If kamokuno - 15 >= 0 Then
                            kamokuno = kamokuno - 15
                        Else
                            Beep()
                        End If
                End Select
                Dim bb As Integer
                Dim kamokumei As String
                kamokumei = ""
                For bb = 1 To 15
                    If kamokuno + bb > 197 Then
                        kamokumei = Space(12)
                        Call lblkamoku(bb, kamokumei)
                    Else
                        kamokumei = Trim(Str(kamoku(kamokuno + bb).kamokucode)) + ":" + Mid(kamoku(kamokuno + bb).kamokumei, 1, 4)
                        Call lblkamoku(bb, kamokumei)
                    End If
                Next
            ' F1 opens the edit panel and moves focus to the code box, whose GotFocus clears it.
            Case Keys.F1
                pickamohen.Visible = True
                kamocodenyu.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves all nine slots. The slot number n comes from the control name, so
    ''' "Textex3" gives 3.
    ''' </summary>
    Private Sub Textex1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex1.LostFocus, Textex2.LostFocus, Textex3.LostFocus, Textex4.LostFocus, Textex5.LostFocus, Textex6.LostFocus, Textex7.LostFocus, Textex8.LostFocus, Textex9.LostFocus

        Dim tb As TextBox = CType(sender, TextBox)
        Dim nn As String = Trim(tb.Name.Replace("Textex", ""))
        Dim kamokutext As String
        Dim kihon As Integer = 0
        kamokutext = ""
        ' Stored so idousaki can return focus to this slot later.
        genzaidatano = Val(nn)
        Select Case Val(nn)
            Case 1
                kamokutext = Textex1.Text
            Case 2
                kamokutext = Textex2.Text
            Case 3
                kamokutext = Textex3.Text
            Case 4
                kamokutext = Textex4.Text
            Case 5
                kamokutext = Textex5.Text
            Case 6
                kamokutext = Textex6.Text
            Case 7
                kamokutext = Textex7.Text
            Case 8
                kamokutext = Textex8.Text
            Case 9
                kamokutext = Textex9.Text
        End Select
        ' First pass: only checks whether the typed code exists. Val("") is 0, so a blank slot
        ' counts only if some entry has code 0.
        Dim aa As Integer
        For aa = 1 To 197
            If Val(kamokutext) = kamoku(aa).kamokucode Then

                kihon = 1

                Exit For
            End If
        Next
        ' An unknown code is replaced by this slot's fixed default (slots 6–8 become blank). The
        ' default is then looked up in the second pass like a typed code.
        If kihon = 0 Then
            Select Case Val(nn)
                Case 1
                    Textex1.Text = "318"
                    kamokutext = Textex1.Text
                Case 2
                    Textex2.Text = "318"
                    kamokutext = Textex2.Text
                Case 3
                    Textex3.Text = "836"
                    kamokutext = Textex3.Text
                Case 4
                    Textex4.Text = "736"
                    kamokutext = Textex4.Text
                Case 5
                    Textex5.Text = "318"
                    kamokutext = Textex5.Text
                Case 6
                    Textex6.Text = ""
                    kamokutext = Textex6.Text
                Case 7
                    Textex7.Text = ""
                    kamokutext = Textex7.Text
                Case 8
                    Textex8.Text = ""
                    kamokutext = Textex8.Text
                Case 9
                    Textex9.Text = "314"
                    kamokutext = Textex9.Text
            End Select
        End If
        ' On a match, the whole account record is copied into shodenkamoku(n) and kakunin is set
        ' to 1. When nothing matches, shodenkamoku(n) keeps its earlier values.
        For aa = 1 To 197
            If Val(kamokutext) = kamoku(aa).kamokucode Then
                shodenkamoku(Val(nn)).kakunin = 1
                shodenkamoku(Val(nn)).kamokuno = kamoku(aa).kamokuno
                shodenkamoku(Val(nn)).kamokucode = kamoku(aa).kamokucode
                shodenkamoku(Val(nn)).kamokumei = kamoku(aa).kamokumei
                Exit For
            End If
        Next
        ' Exit For leaves aa on the matching index, so the name label shows the account that was
        ' just copied.
        Select Case Val(nn)
            Case 1
                sekamokumei1.Text = kamoku(aa).kamokumei
            Case 2
                sekamokumei2.Text = kamoku(aa).kamokumei
            Case 3
                sekamokumei3.Text = kamoku(aa).kamokumei
            Case 4
                sekamokumei4.Text = kamoku(aa).kamokumei
            Case 5
                sekamokumei5.Text = kamoku(aa).kamokumei
            Case 6
                sekamokumei6.Text = kamoku(aa).kamokumei
            Case 7
                sekamokumei7.Text = kamoku(aa).kamokumei
            Case 8
                sekamokumei8.Text = kamoku(aa).kamokumei
            Case 9
                sekamokumei9.Text = kamoku(aa).kamokumei
        End Select

    End Sub

    Private Sub lblkamoku1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblkamoku1.Click

    End Sub
End Class
