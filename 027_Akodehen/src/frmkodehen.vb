''' <summary>
''' A form that swaps the shacode values of two records in kojinkiso.kyu, picked by their positions
''' in the namae list, and shows that list ten names at a time. On load it ends the program if
''' another process with the same name is running, and otherwise maximizes itself and rescales its
''' controls through datateigi.kakudai. Focusing the first number box loads the year data and the
''' name list, which Button1 then depends on. The arrow keys page the list by ten, and a finished
''' swap reloads it and redraws from entry 1.
''' </summary>
Public Class frmkodehen

    Private Sub frmkodehen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim procname As String, proc() As Process
        procname = Process.GetCurrentProcess.ProcessName
        proc = Process.GetProcessesByName(procname)
        ' UBound above 0 means two or more processes carry this name, so another copy is already
        ' open, and End stops the whole program.
        If UBound(proc) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The size before maximizing is the "from" size and the size after is the "to" size that
        ' kakudai scales every control between.
        datateigi.maeheight = Me.ClientSize.Height    '現在のフォームの高さ
        datateigi.maewidth = Me.ClientSize.Width      '現在のフォームの幅
        Me.WindowState = FormWindowState.Maximized    '最大化表示
        datateigi.goheight = Me.ClientSize.Height     '新しいフォームの高さ
        datateigi.gowidth = Me.ClientSize.Width

        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo ErrHandler
        datateigi.shano1 = Val(suutinyu0.Value)
        datateigi.shano2 = Val(suutinyu1.Value)
        ' A number outside the loaded list would swap with an empty or stale slot of namae.
        If datateigi.shano1 < 1 Or datateigi.shano1 > datateigi.namaemax Or datateigi.shano2 < 1 Or datateigi.shano2 > datateigi.namaemax Then
            Beep()
            Exit Sub
        End If
        Dim FN As String
        FN = datateigi.Fname + "\kojinkiso.kyu"
        Dim kojinF As Integer
        kojinF = FreeFile()
        ' The record length is Len of kojindata, so each shano taken from namae addresses one
        ' whole record.
        FileOpen(kojinF, FN, OpenMode.Random, , , Len(datateigi.kojindata))

        datateigi.datashoki(5)
        FileGet(kojinF, datateigi.kojindata, datateigi.namae(datateigi.shano1).shano)

        ' Both swaps read shacode from the namae list in memory, which is not reloaded until after
        ' the file is closed, so the second write still sees shano1's old code.
        datateigi.kojindata.shacode = datateigi.namae(datateigi.shano2).shacode
        FilePut(kojinF, datateigi.kojindata, datateigi.namae(datateigi.shano1).shano)

        datateigi.datashoki(5)
        FileGet(kojinF, datateigi.kojindata, datateigi.namae(datateigi.shano2).shano)

        datateigi.kojindata.shacode = datateigi.namae(datateigi.shano1).shacode
        FilePut(kojinF, datateigi.kojindata, datateigi.namae(datateigi.shano2).shano)

        FileClose(kojinF)
        namaefile.namaenyusen(1)
        Call namaehyouji(1)
        Me.Button2.Focus()
        Exit Sub
ErrHandler:
        ' kojinF is still 0 if the error came before FreeFile, and then there is no file to close.
        If kojinF <> 0 Then FileClose(kojinF)
        MsgBox(Err.Description)

    End Sub
    ''' <summary>
    ''' Fills the ten labels with entries hajime to hajime+9 and blanks any past namaemax. For
    ''' example, hajime 11 with namaemax 15 fills labels 1–5 with " 11." to " 15." (Str adds a
    ''' leading space) and empties labels 6–10.
    ''' </summary>
    Private Sub namaehyouji(ByVal hajime As Integer)
        Dim nam As String
        For i As Integer = 1 To 10
            If i + hajime - 1 > datateigi.namaemax Then
                nam = ""
            Else
                nam = Str(i + hajime - 1) + "." + datateigi.namae(i + hajime - 1).shanamae
            End If
            Select Case i
                Case 1
                    lblnamae1.Text = nam
                Case 2
                    lblnamae2.Text = nam
                Case 3
                    lblnamae3.Text = nam
                Case 4
                    lblnamae4.Text = nam
                Case 5
                    lblnamae5.Text = nam
                Case 6
                    lblnamae6.Text = nam
                Case 7
                    lblnamae7.Text = nam
                Case 8
                    lblnamae8.Text = nam
                Case 9
                    lblnamae9.Text = nam
                Case 10
                    lblnamae10.Text = nam
            End Select
        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub suutinyu0_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu0.GotFocus
        datateigi.drvkakunin()    ''年ファィルの存在する年度が何年度であるか

        datateigi.kaidatanyusen(1)
        Label1.Text = "平成" + Str(datateigi.kaidata.nen) + "年"
        namaefile.namaenyusen(1)
        datateigi.namaeno = 1
        Call namaehyouji(1)
    End Sub


    Private Sub suutinyu0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu0.KeyDown
        Select Case e.KeyCode
            Case Keys.Right, Keys.Left
                Select Case e.KeyCode
                    Case Keys.Right
                        ' Paging is bounded by kaidata.maxsha rather than namaemax, and it beeps
                        ' instead of moving past either end.
                        If datateigi.namaeno + 10 <= datateigi.kaidata.maxsha Then
                            datateigi.namaeno = datateigi.namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        ' Starting from 1, a left press gives -9, so it beeps. Starting from 11,
                        ' it goes back to 1.
                        If datateigi.namaeno - 10 >= 0 Then
                            datateigi.namaeno = datateigi.namaeno - 10
                        Else
                            Beep()
                        End If
                End Select
                Call namaehyouji(datateigi.namaeno)
        End Select
    End Sub
End Class
