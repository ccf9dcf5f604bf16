' Lets the user choose two kamoku codes in datanyu1 and datanyu2 from a paged list of the shared
' datateigi.kamoku table, showing the kamokumei that matches each code. F1 opens a panel where one
' entry's kamokumei can be renamed and written back to siwake.kam. Load closes the form if another
' process has the same name, and otherwise puts focus on datanyu1. The first GotFocus of datanyu1
' sets the page base and copies both codes from frmkiso. The arrow keys and PageUp/PageDown then
' move datateigi.kamokuno by 15, and Button1 hands the codes back to frmkiso.
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32

Public Class frmkamoku

    ''' <summary>
    ''' Set True at the end of the first datanyu1 GotFocus, so later focus events redraw the list
    ''' without resetting the page base or overwriting typed codes.
    ''' </summary>
    Private kamokuyomikomizumi As Boolean = False

    Private Sub frmkamoku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim thisProcessName As String
        Dim processes() As System.Diagnostics.Process
        thisProcessName = Process.GetCurrentProcess.ProcessName
        processes = Process.GetProcessesByName(thisProcessName)
        ' GetProcessesByName includes this process, so an upper bound above 0 means another
        ' process of the same name exists, and the form closes instead of showing.
        If UBound(processes) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        ' The size before maximizing must be captured before WindowState changes, because kakudai
        ' is given both the old and the new client sizes.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width

        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

        ' Focusing datanyu1 fires its GotFocus handler, which fills the fifteen list labels and
        ' loads both codes.
        datanyu1.Focus()
    End Sub

    ''' <summary>
    ''' Slots 1 to 15 map to lblkamoku1 to lblkamoku15, and any other slot number changes nothing.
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

    Private Sub datanyu1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datanyu1.GotFocus
        ' The first time, a base of 144 makes the first page show entries 145 to 159 and both codes
        ' come from frmkiso; later the current page is redrawn and the typed codes are kept.
        If Not kamokuyomikomizumi Then datateigi.kamokuno = 144

        Dim buf As String
        buf = ""
        Dim ix As Integer = 0
        For ix = 1 To 15
            If datateigi.kamokuno + ix <= 197 Then
                ' Each label shows the code, a colon and the first four characters of the name;
                ' with base 144, slot 1 shows entry 145, and slots past entry 197 are cleared.
                buf = Trim(Str(datateigi.kamoku(datateigi.kamokuno + ix).kamokucode)) & ":" & Mid(datateigi.kamoku(datateigi.kamokuno + ix).kamokumei, 1, 4)
                lblkamoku(ix, buf)
            Else
                lblkamoku(ix, "")
            End If
        Next ix

        If Not kamokuyomikomizumi Then datanyu1.Text = frmkiso.datanyu21.Text
        ' Finds the first entry whose code equals the typed value; if none matches, the label
        ' keeps its earlier text.
        For ix = 1 To 197
            If Val(datanyu1.Value) = datateigi.kamoku(ix).kamokucode Then
                lblkyukamoku.Text = datateigi.kamoku(ix).kamokumei
                Exit For
            End If
        Next ix
        If Not kamokuyomikomizumi Then datanyu2.Text = frmkiso.datanyu22.Text
        For ix = 1 To 197
            If Val(datanyu2.Value) = datateigi.kamoku(ix).kamokucode Then
                lblshokamoku.Text = datateigi.kamoku(ix).kamokumei
                Exit For
            End If
        Next ix
        kamokuyomikomizumi = True


    End Sub

    ''' <summary>
    ''' Both inputs share this handler. Right advances only while base+15 &lt; 197 and Left only
    ''' while base-15 &gt;= 0, otherwise it beeps. For example, at base 189, 204 fails the test, and
    ''' that page shows entries 190 to 197 in slots 1 to 8 with slots 9 to 15 blank.
    ''' </summary>
    Private Sub datanyu1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles datanyu1.KeyDown, datanyu2.KeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right
                        If datateigi.kamokuno + 15 < 197 Then
                            datateigi.kamokuno = datateigi.kamokuno + 15
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        If datateigi.kamokuno - 15 >= 0 Then
                            datateigi.kamokuno = datateigi.kamokuno - 15
                        Else
                            Beep()
                        End If
                End Select

                ' The page is redrawn even after a beep, so the labels stay in step with kamokuno.
                Dim buf As String
                buf = ""
                Dim ix As Integer = 0
                For ix = 1 To 15
                    If datateigi.kamokuno + ix <= 197 Then
                        buf = Trim(Str(datateigi.kamoku(datateigi.kamokuno + ix).kamokucode)) & ":" & Mid(datateigi.kamoku(datateigi.kamokuno + ix).kamokumei, 1, 4)
                        lblkamoku(ix, buf)
                    Else
                        lblkamoku(ix, "")
                    End If
                Next ix

            ' F1 shows the rename panel and moves focus to its code box.
            Case Keys.F1
                pickamohen.Visible = True
                kamocodenyu.Focus()
        End Select
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        datanyu1.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both codes are copied back to frmkiso before closing, and then focus moves on in
        ' frmkiso.
        frmkiso.datanyu21.Text = datanyu1.Value
        frmkiso.datanyu22.Text = datanyu2.Value
        Me.Close()
        Me.Dispose()
        frmkiso.datanyu23.Focus()
    End Sub

    ''' <summary>
    ''' In the code box, PageUp pages forward and PageDown pages back, with the same limits as Right
    ''' and Left.
    ''' </summary>
    Private Sub kamocodenyu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles kamocodenyu.KeyDown
        Select Case e.KeyCode
            Case Keys.PageUp, Keys.PageDown
                Select Case e.KeyCode
                    Case Keys.PageUp
                        If datateigi.kamokuno + 15 < 197 Then
                            datateigi.kamokuno = datateigi.kamokuno + 15
                        Else
                            Beep()
                        End If
                    Case Keys.PageDown
                        If datateigi.kamokuno - 15 >= 0 Then
                            datateigi.kamokuno = datateigi.kamokuno - 15
                        Else
                            Beep()
                        End If
                End Select

                Dim buf As String
                buf = ""
                Dim ix As Integer = 0
                For ix = 1 To 15
                    If datateigi.kamokuno + ix <= 197 Then
                        buf = Trim(Str(datateigi.kamoku(datateigi.kamokuno + ix).kamokucode)) & ":" & Mid(datateigi.kamoku(datateigi.kamokuno + ix).kamokumei, 1, 4)
                        lblkamoku(ix, buf)
                    Else
                        lblkamoku(ix, "")
                    End If
                Next ix
        End Select
    End Sub
    Private Sub kamocodenyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles kamocodenyu.LostFocus
        Dim ix As Integer
        ' Because the Else branch runs for each entry that doesn't match, the loop ends with
        ' either the matched index and name, or 0 and an empty name; dummykamoku is only set on a
        ' match.
        For ix = 1 To 197
            If Val(kamocodenyu.Value) = datateigi.kamoku(ix).kamokucode Then
                datateigi.dummykamoku = datateigi.kamoku(ix)
                datateigi.kamokuhenno = ix
                kamomeinyu.Text = datateigi.dummykamoku.kamokumei
                Exit For
            Else
                datateigi.kamokuhenno = 0
                kamomeinyu.Text = ""
            End If
        Next ix
    End Sub
    Private Sub kamomeinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles kamomeinyu.LostFocus
        ' Edits go only to dummykamoku, and only when a code was matched; the table and the file
        ' are changed by xcmdkamohen1.
        If datateigi.kamokuhenno >= 1 Then
            datateigi.dummykamoku.kamokumei = kamomeinyu.Text
        End If
    End Sub

    Private Sub xcmdkamohen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdkamohen2.Click, xcmdkamohen1.Click
        Dim cmd As Button
        cmd = sender
        ' The button number comes from the name suffix, and only 1 does any work; xcmdkamohen2
        ' just returns focus to datanyu1.
        Dim Name As String = Trim(Replace(cmd.Name, "xcmdkamohen", ""))
        Select Case Val(Name)
            Case 1
                If datateigi.kamokuhenno >= 1 Then
                    datateigi.kamoku(datateigi.kamokuhenno).kamokumei = kamomeinyu.Text
                    ' The entry is written as the random-access record numbered kamokuhenno, with
                    ' record length Len(filekamoku), so the table index doubles as the record
                    ' number in siwake.kam.
                    Dim filename As String = datateigi.Fname & "\siwake.kam"
                    Dim reclen As Integer = Len(datateigi.filekamoku)
                    ' File number 1 is fixed here and closed straight after the single FilePut.
                    FileOpen(1, filename, OpenMode.Random, , , reclen)
                    datateigi.filekamoku = datateigi.kamoku(datateigi.kamokuhenno)
                    FilePut(1, datateigi.filekamoku, datateigi.kamokuhenno)
                    FileClose(1)
                End If
        End Select
        datanyu1.Focus()
    End Sub

    Private Sub datanyu1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datanyu1.LostFocus, datanyu2.LostFocus
        Dim txt As TextBox, bangou As Double
        txt = sender
        ' The suffix of the sender's name picks which input and which label are handled.
        Dim Name As String = Trim(Replace(txt.Name, "datanyu", ""))
        Dim kamokumei As String = ""
        bangou = Val(Name)
        Dim ix As Integer
        Select Case bangou
            Case 1
                ' An empty or zero code is replaced by the default 832 before the lookup, and
                ' datanyu2 uses 834 the same way.
                If Val(datanyu1.Value) = 0 Then datanyu1.Text = "832"
                For ix = 1 To 197
                    If Val(datanyu1.Value) = datateigi.kamoku(ix).kamokucode Then
                        kamokumei = datateigi.kamoku(ix).kamokumei
                        Exit For
                    Else
                        kamokumei = ""
                    End If
                Next ix
                ' Unlike GotFocus, a code with no match clears the label here, because kamokumei
                ' is reset to empty on every entry that doesn't match.
                lblkyukamoku.Text = kamokumei
            Case 2
                If Val(datanyu2.Value) = 0 Then datanyu2.Text = "834"
                For ix = 1 To 197
                    If Val(datanyu2.Value) = datateigi.kamoku(ix).kamokucode Then
                        kamokumei = datateigi.kamoku(ix).kamokumei
                        Exit For
                    Else
                        kamokumei = ""
                    End If
                Next ix
                lblshokamoku.Text = kamokumei
        End Select

    End Sub

End Class
