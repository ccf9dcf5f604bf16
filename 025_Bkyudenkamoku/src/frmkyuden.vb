''' <summary>
''' Lets the user assign one of the 197 entries of the shared kamoku table to each of twelve slots
''' (Textex1–Textex12): each slot's code is checked against the table, replaced by a fixed per-slot
''' default when no entry matches, and copied into kyudenkamoku, with the entry's kamokumei shown in
''' the matching sekamokumei box. A 15-label picker shows the table one page at a time, paged with
''' Left/Right from a slot box or from kamocodenyu. F1 opens the pickamohen panel, where a code is
''' looked up and its kamokumei edited in place in kamoku. Both panel buttons return focus to the
''' slot last left, tracked in genzaidatano. Load allows one running instance only, scales the form
''' to its maximized size, runs the datanyusen calls and fills the slots and twelve caption labels
''' through okikae.
''' </summary>
Public Class frmkyuden
    ''' <summary>
    ''' Mode 1 fills the twelve kyukoumoku captions from kyuyoteate, and mode 2 fills the twelve
    ''' slot boxes from kyudenkamoku. Any other value changes nothing.
    ''' </summary>
    Private Sub okikae(ByVal a As Integer)
        Select Case a
            Case 1
                ' Only indices 9, 13–15, 19–23 and 25 are read. Captions 2 and 6 reuse entries 9
                ' and 15, trimmed and with "・製造" appended, so each of those entries appears twice.
                Me.kyukoumoku1.Text = kyuyoteate(9)
                Me.kyukoumoku2.Text = Trim(kyuyoteate(9)) & "・製造"
                Me.kyukoumoku3.Text = kyuyoteate(13)
                Me.kyukoumoku4.Text = kyuyoteate(14)
                Me.kyukoumoku5.Text = kyuyoteate(15)
                Me.kyukoumoku6.Text = Trim(kyuyoteate(15)) & "・製造"
                Me.kyukoumoku7.Text = kyuyoteate(19)
                Me.kyukoumoku8.Text = kyuyoteate(20)
                Me.kyukoumoku9.Text = kyuyoteate(21)
                Me.kyukoumoku10.Text = kyuyoteate(22)
                Me.kyukoumoku11.Text = kyuyoteate(23)
                Me.kyukoumoku12.Text = kyuyoteate(25)
            Case 2
                ' The loop index selects both the kyudenkamoku entry and the control pair, so slot
                ' n always shows kyudenkamoku(n).
                For ix As Integer = 1 To 12
                    Select Case ix
                        Case 1
                            Me.Textex1.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei1.Text = kyudenkamoku(ix).kamokumei
                        Case 2
                            Me.Textex2.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei2.Text = kyudenkamoku(ix).kamokumei
                        Case 3
                            Me.Textex3.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei3.Text = kyudenkamoku(ix).kamokumei
                        Case 4
                            Me.Textex4.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei4.Text = kyudenkamoku(ix).kamokumei
                        Case 5
                            Me.Textex5.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei5.Text = kyudenkamoku(ix).kamokumei
                        Case 6
                            Me.Textex6.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei6.Text = kyudenkamoku(ix).kamokumei
                        Case 7
                            Me.Textex7.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei7.Text = kyudenkamoku(ix).kamokumei
                        Case 8
                            Me.Textex8.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei8.Text = kyudenkamoku(ix).kamokumei
                        Case 9
                            Me.Textex9.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei9.Text = kyudenkamoku(ix).kamokumei
                        Case 10
                            Me.Textex10.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei10.Text = kyudenkamoku(ix).kamokumei
                        Case 11
                            Me.Textex11.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei11.Text = kyudenkamoku(ix).kamokumei
                        Case 12
                            Me.Textex12.Text = kyudenkamoku(ix).kamokucode
                            Me.sekamokumei12.Text = kyudenkamoku(ix).kamokumei
                    End Select
                Next
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Runs datanyusen(1) before hiding the panel, so it acts on whatever kamomeinyu_LostFocus
        ' has already written into kamoku.
        datanyusen(1)
        pickamohen.Visible = False
        idousaki()
    End Sub
    ''' <summary>
    ''' Focuses the slot box numbered by genzaidatano, which Textex1_LostFocus sets. Values outside
    ''' 1–12 leave focus where it is.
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
            Case 10
                Textex10.Focus()
            Case 11
                Textex11.Focus()
            Case 12
                Textex12.Focus()
        End Select
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hides the panel without calling datanyusen, unlike Button1. Any kamokumei edit already
        ' written into kamoku stays in memory.
        pickamohen.Visible = False
        idousaki()
    End Sub

    Private Sub kamocodenyu_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kamocodenyu.GotFocus
        ' Clears both lookup fields on entry, so a kamokumei left from an earlier lookup can't be
        ' written to a new code.
        kamocodenyu.Value = 0
        kamomeinyu.Text = ""
    End Sub

    Private Sub kakuninbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kakuninbtn1.Click
        ' Only kakuninbtn1 runs datanyusen(15) before closing. kakuninbtn2 closes straight away.
        datanyusen(15)
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub kakuninbtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kakuninbtn2.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub kamocodenyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles kamocodenyu.KeyDown
        Select Case e.KeyCode
            ' Both arrow keys share the repaint loop below, which runs even after a Beep, so the
            ' page is redrawn unchanged.
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right
                        ' The paging rule is the same as in the row handler. Slots past 197 are
                        ' blanked below.
                        If kamokuno + 15 < 197 Then
                            kamokuno = kamokuno + 15
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        ' kamokuno starts at 0 and moves only in steps of 15, so it stays a
                        ' multiple of 15. Left stops at 0.
                        If kamokuno - 15 >= 0 Then
                            kamokuno = kamokuno - 15
                        Else
                            Beep()
                        End If
                End Select
                Dim kamokumei As String = ""
                For s As Integer = 1 To 15
                    ' When the page runs past entry 197, the label is filled with 12 spaces rather
                    ' than reading kamoku beyond 197.
                    If kamokuno + s > 197 Then
                        kamokumei = Space(12)
                    Else
                        ' Str puts a leading space before a positive number and Trim removes it.
                        ' Only the first four characters of kamokumei are kept, so code 318 with
                        ' kamokumei "ABCDEF" gives "318:ABCD".
                        kamokumei = Trim(Str(kamoku(kamokuno + s).kamokucode)) & ":" & Mid(kamoku(kamokuno + s).kamokumei, 1, 4)
                    End If
                    lblkamoku(s, kamokumei)
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Maps picker position 1–15 to its label. Any other position is ignored. Every caller in the
    ''' form passes 1 to 15.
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

    Private Sub kamocodenyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles kamocodenyu.LostFocus
        ' Linear scan over entries 1–197. A miss resets kamokuhenno and the text, and a later
        ' match overwrites them. So when no code matches, the scan ends with kamokuhenno at 0 and
        ' kamomeinyu empty. When codes repeat, the first match wins.
        For i As Integer = 1 To 197
            If kamocodenyu.Value = CDbl(kamoku(i).kamokucode) Then
                kamomeinyu.Text = kamoku(i).kamokumei
                kamokuhenno = i
                Exit For
            Else
                kamokuhenno = 0
                kamomeinyu.Text = ""
            End If
        Next
    End Sub

    Private Sub kamomeinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles kamomeinyu.LostFocus
        ' kamokuhenno 0 means the last lookup failed, so nothing is written. Otherwise the typed
        ' text replaces that entry's kamokumei directly in the shared table.
        If kamokuhenno >= 1 Then
            kamoku(kamokuhenno).kamokumei = kamomeinyu.Text
        End If
    End Sub
    ''' <summary>
    ''' Handles Textex1 alone. It shows the picker and paints the current page, using the same 197
    ''' cut-off as the paging handlers.
    ''' </summary>
    Private Sub Textex1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.GotFocus
        pickamoku.Visible = True
        Dim kamokumei As String = ""
        For s As Integer = 1 To 15
            If kamokuno + s > 197 Then
                kamokumei = Space(12)
                lblkamoku(s, kamokumei)
                Continue For
            End If
            kamokumei = Trim(Str(kamoku(kamokuno + s).kamokucode)) & ":" & Mid(kamoku(kamokuno + s).kamokumei, 1, 4)
            lblkamoku(s, kamokumei)
        Next

    End Sub

    Private Sub Textex1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex1.KeyDown, Textex2.KeyDown, Textex3.KeyDown, Textex4.KeyDown, Textex5.KeyDown, Textex6.KeyDown, Textex7.KeyDown, Textex8.KeyDown, Textex9.KeyDown, Textex10.KeyDown, Textex11.KeyDown, Textex12.KeyDown
        ' Shows the numeric key code of each key pressed in a slot box.
        Label6.Text = e.KeyCode
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right
                        ' Starting from 0, Right pages through 15, 30, … 195. At 195 the test 210
                        ' < 197 fails and it beeps. That page shows entries 196 and 197 and 13
                        ' blank labels.
                        If kamokuno + 15 < 197 Then
                            kamokuno = kamokuno + 15
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        If kamokuno - 15 >= 0 Then
                            kamokuno = kamokuno - 15
                        Else
                            Beep()
                        End If
                End Select
                Dim kamokumei As String = ""
                For s As Integer = 1 To 15
                    If kamokuno + s > 197 Then
                        kamokumei = Space(12)
                        lblkamoku(s, kamokumei)
                    Else
                        kamokumei = Trim(Str(kamoku(kamokuno + s).kamokucode)) & ":" & Mid(kamoku(kamokuno + s).kamokumei, 1, 4)
                        lblkamoku(s, kamokumei)
                    End If
                Next
            Case Keys.F1
                ' F1 opens the lookup panel and moves focus to kamocodenyu, whose GotFocus handler
                ' clears both lookup fields.
                pickamohen.Visible = True
                kamocodenyu.Focus()
        End Select
    End Sub

    Private Sub Textex1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.LostFocus, Textex2.LostFocus, Textex3.LostFocus, Textex4.LostFocus, Textex5.LostFocus, Textex6.LostFocus, Textex7.LostFocus, Textex8.LostFocus, Textex9.LostFocus, Textex10.LostFocus, Textex11.LostFocus, Textex12.LostFocus
        ' Every slot box shares this handler. The slot number comes from the control's name, for
        ' example "Textex12" minus "Textex" gives "12".
        Dim tb As TextBox = CType(sender, TextBox)
        Dim swno As String = Trim(tb.Name.Replace("Textex", ""))
        Dim kakunin As Integer = 0
        Dim kmk As String = ""
        ' Recorded here so that idousaki can return focus to this slot after the panel closes.
        genzaidatano = Val(swno)
        Dim i As Integer
        Select Case Val(swno)
            Case 1
                kmk = Textex1.Text
            Case 2
                kmk = Textex2.Text
            Case 3
                kmk = Textex3.Text
            Case 4
                kmk = Textex4.Text
            Case 5
                kmk = Textex5.Text
            Case 6
                kmk = Textex6.Text
            Case 7
                kmk = Textex7.Text
            Case 8
                kmk = Textex8.Text
            Case 9
                kmk = Textex9.Text
            Case 10
                kmk = Textex10.Text
            Case 11
                kmk = Textex11.Text
            Case 12
                kmk = Textex12.Text
        End Select
        For i = 1 To 197
            ' Val reads the leading number of the text, so "318abc" matches code 318. Text with no
            ' leading digits becomes 0.
            If Val(kmk) = CDbl(kamoku(i).kamokucode) Then
                kakunin = 1
                Exit For
            End If
        Next
        ' When no entry matches, the box and kmk both get this slot's fixed default code, so the
        ' scan below looks up the default instead.
        If kakunin = 0 Then
            Select Case Val(swno)
                Case 1
                    Textex1.Text = "842"
                    kmk = "842"
                Case 2
                    Textex2.Text = "742"
                    kmk = "742"
                Case 3
                    Textex3.Text = "318"
                    kmk = "318"
                Case 4
                    Textex4.Text = "318"
                    kmk = "318"
                Case 5
                    Textex5.Text = "836"
                    kmk = "836"
                Case 6
                    Textex6.Text = "736"
                    kmk = "736"
                Case 7
                    Textex7.Text = "318"
                    kmk = "318"
                Case 8
                    Textex8.Text = "318"
                    kmk = "318"
                Case 9
                    Textex9.Text = "318"
                    kmk = "318"
                Case 10
                    Textex10.Text = "318"
                    kmk = "318"
                Case 11
                    Textex11.Text = "318"
                    kmk = "318"
                Case 12
                    Textex12.Text = "314"
                    kmk = "314"
            End Select
        End If
        For i = 1 To 197
            If Val(kmk) = CDbl(kamoku(i).kamokucode) Then
                ' Fills the slot's kyudenkamoku record from the first entry whose code matches. If
                ' no entry matches, the record keeps its earlier values.
                kyudenkamoku(Val(swno)).kakunin = 1
                kyudenkamoku(Val(swno)).kamokuno = kamoku(i).kamokuno
                kyudenkamoku(Val(swno)).kamokucode = kamoku(i).kamokucode
                kyudenkamoku(Val(swno)).kamokumei = kamoku(i).kamokumei
                Exit For
            End If
        Next
        ' Reads kamoku(i), with i where the scan above stopped. That is the matched entry after
        ' Exit For, or 198 when the loop ran to the end.
        Select Case Val(swno)
            Case 1
                sekamokumei1.Text = kamoku(i).kamokumei
            Case 2
                sekamokumei2.Text = kamoku(i).kamokumei
            Case 3
                sekamokumei3.Text = kamoku(i).kamokumei
            Case 4
                sekamokumei4.Text = kamoku(i).kamokumei
            Case 5
                sekamokumei5.Text = kamoku(i).kamokumei
            Case 6
                sekamokumei6.Text = kamoku(i).kamokumei
            Case 7
                sekamokumei7.Text = kamoku(i).kamokumei
            Case 8
                sekamokumei8.Text = kamoku(i).kamokumei
            Case 9
                sekamokumei9.Text = kamoku(i).kamokumei
            Case 10
                sekamokumei10.Text = kamoku(i).kamokumei
            Case 11
                sekamokumei11.Text = kamoku(i).kamokumei
            Case 12
                sekamokumei12.Text = kamoku(i).kamokumei
        End Select
    End Sub

    Private Sub frmkyuden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The process list includes this one, so UBound above 0 means another process with the
        ' same name is running. The form then closes and End stops the application.
        Dim p As Process() = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        If UBound(p) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The client size is taken before and after maximizing, and kakudai gets both pairs so it
        ' can rescale the controls from the design size to the maximized size.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        ' The order matters to okikae: okikae(2) reads kyudenkamoku after datanyusen(14), and
        ' okikae(1) reads kyuyoteate after datanyusen(6), each as the arrays stand at that point.
        drvkakunin()
        kaidatanyusen(1)
        datanyusen(2)
        datanyusen(14)
        okikae(2)
        datanyusen(6)
        okikae(1)
        ' The first page is painted from entry 1. There is no 197 check here because entries 1–15
        ' are always within the table.
        kamokuno = 0
        Dim kamokumei As String = ""
        For s As Integer = 1 To 15
            kamokumei = Trim(Str(kamoku(kamokuno + s).kamokucode)) & ":" & Mid(kamoku(kamokuno + s).kamokumei, 1, 4)
            lblkamoku(s, kamokumei)
        Next

    End Sub
End Class
