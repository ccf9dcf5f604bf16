' Moves the working data folder on to the next year and edits a per-employee carry-over flag for
' each record. On load the form stops if another copy of the program is running, scales itself to
' a maximized window, and loads shared state through module routines. It then shows a ten-row
' window over kurikubun records, which Button4 and Button5 scroll one record at a time from
' kurikubun.dum. Clicking a row's mark toggles its flag and writes that record straight back to
' the file. Button1 derives the next year's folder from Fname and either creates and fills it or
' shows Panel3, so that Button50 can overwrite it or Button51 can cancel. Button2 and Button6
' rewrite the monthly files record by record from backup copies of themselves.
Imports System.IO

Public Class Frmkyukuri
    Private Sub Frmkyukuri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' GetProcessesByName includes the current process, so an upper bound above 0 means at
        ' least one other copy is running, and End then stops this one.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Dispose()
            End
        End If
        ' The client size is captured before and after maximizing so that Kakudai receives both
        ' the old and the new dimensions for scaling the controls.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        Drvkakunin()
        Ansyounyusen(1)
        Datanyusen(0)
        Kaidatanyusen(1)
        ' Str puts a leading space before positive numbers, so a nen of 5 gives "令和 5年分⇒令和 6年分".
        Me.Label2.Text = "令和" & Str(kaidata.nen) & "年分⇒令和" & Str(kaidata.nen + 1) & "年分"
        hyouno = 1
        ' taihiDR is the folder that holds kurikubun.dum, which the toggle and scroll handlers
        ' open.
        taihiDR = HDdrv & "\Ginkyuyo"
        Yomikomi()
        Kubunnyusen()
        ' Kubunhyou only reads the kurikubun array into the controls, so it runs last, after the
        ' loading calls.
        Kubunhyou()
    End Sub
    Private Sub Kubun0_Click(sender As Object, e As EventArgs) Handles kubun9.Click, kubun8.Click, kubun7.Click, kubun6.Click, kubun5.Click, kubun4.Click, kubun3.Click, kubun2.Click, kubun1.Click, kubun0.Click
        Dim no As Integer
        Dim kubunch As String = ""
        ' The row index comes from the button name, so "kubun7" gives 7; this handler covers
        ' kubun0 to kubun9 only, so no stays within 0 to 9.
        no = Val(Trim(CType(sender, Button).Name.Replace("kubun", "")))
        ' A flag of 1 becomes 0 and shows "○". Any other value, including one that Kubunhyou draws
        ' as a blank row, becomes 1 and shows "×".
        If kurikubun(no).kubun = 1 Then
            kurikubun(no).kubun = 0
            kubunch = "○"
        Else
            kurikubun(no).kubun = 1
            kubunch = "×"
        End If
        Select Case no
            Case 0
                kubun0.Text = kubunch
            Case 1
                kubun1.Text = kubunch
            Case 2
                kubun2.Text = kubunch
            Case 3
                kubun3.Text = kubunch
            Case 4
                kubun4.Text = kubunch
            Case 5
                kubun5.Text = kubunch
            Case 6
                kubun6.Text = kubunch
            Case 7
                kubun7.Text = kubunch
            Case 8
                kubun8.Text = kubunch
            Case 9
                kubun9.Text = kubunch
        End Select
        ' The changed row is stored at its own record number datano, so the toggle persists at
        ' once. The record length is Len(dummykurikubun), the same as in the scroll handlers.
        dummykurikubun = kurikubun(no)
        FileOpen(2, taihiDR & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))
        FilePut(2, dummykurikubun, dummykurikubun.datano)
        FileClose(2)
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim i As Integer
        FileOpen(2, taihiDR & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))
        ' Scrolls back by one record, but only when the top row is record 2 or later, so that
        ' record datano-1 exists.
        If kurikubun(0).datano >= 2 Then
            FileGet(2, dummykurikubun, kurikubun(0).datano - 1)
            ' Copying from the bottom up means no row is overwritten before it has been moved, and
            ' the old row 9 drops off. For example, rows holding records 5–14 become 4–13.
            For i = 8 To 0 Step -1
                kurikubun(i + 1) = kurikubun(i)
            Next
            kurikubun(0) = dummykurikubun
        End If
        FileClose(2)
        Kubunhyou()
    End Sub
    ''' <summary>
    ''' Redraws all ten rows from kurikubun: flag 1 shows "×", flag 0 shows "○", and any other flag
    ''' blanks the number, name and both dates.
    ''' </summary>
    Private Sub Kubunhyou()
        Dim no As Integer
        Dim simei As String = ""
        Dim kubunch As String = ""
        Dim noch As String = ""
        Dim shanyunyu As String = ""
        Dim shataisyok As String = ""
        no = 0
        Do While no <= 9
            If kurikubun(no).kubun = 1 Then
                kubunch = "×"
                noch = Str(kurikubun(no).shano)
                simei = kurikubun(no).shanamae
            ElseIf kurikubun(no).kubun = 0 Then
                kubunch = "○"
                noch = Str(kurikubun(no).shano)
                simei = kurikubun(no).shanamae
            Else
                kubunch = ""
                simei = ""
                noch = ""
            End If
            If kurikubun(no).kubun = 1 Or kurikubun(no).kubun = 0 Then
                shanyunyu = ""
                ' An entry date is shown only for era codes 4 and 5 (平成 and 令和); codes 1 to 3
                ' leave it blank. The text is cut in two-character pieces as year, month and day,
                ' and a day below 1 means no date. With code 5 and "030401", the result is
                ' "令和03年04月01日".
                Select Case kurikubun(no).shanyugen
                    Case 4, 5
                        If Val(Trim(Mid(kurikubun(no).shanyusha, 5, 2))) >= 1 Then
                            shanyunyu = If(kurikubun(no).shanyugen = 5, "令和", "平成") & Mid(kurikubun(no).shanyusha, 1, 2) & "年" & Mid(kurikubun(no).shanyusha, 3, 2) & "月" & Mid(kurikubun(no).shanyusha, 5, 2) & "日"
                        Else
                            shanyunyu = ""
                        End If
                    Case 1
                    Case 2
                    Case 3
                End Select
                ' For the retirement date, any era code other than 5 is shown as 平成, and the date
                ' is blank when its day part is below 1.
                If Val(Trim(Mid(kurikubun(no).shataisha, 5, 2))) >= 1 Then
                    shataisyok = If(kurikubun(no).shataigen = 5, "令和", "平成") & Mid(kurikubun(no).shataisha, 1, 2) & "年" & Mid(kurikubun(no).shataisha, 3, 2) & "月" & Mid(kurikubun(no).shataisha, 5, 2) & "日"
                Else
                    shataisyok = ""
                End If
            Else
                shanyunyu = ""
                shataisyok = ""
            End If
            ' Each index is mapped to its own named set of five controls.
            Select Case no
                Case 0
                    kubun0.Text = kubunch
                    simei0.Text = simei
                    no0.Text = noch
                    nyunen0.Text = shanyunyu
                    tainen0.Text = shataisyok
                Case 1
                    kubun1.Text = kubunch
                    simei1.Text = simei
                    no1.Text = noch
                    nyunen1.Text = shanyunyu
                    tainen1.Text = shataisyok
                Case 2
                    kubun2.Text = kubunch
                    simei2.Text = simei
                    no2.Text = noch
                    nyunen2.Text = shanyunyu
                    tainen2.Text = shataisyok
                Case 3
                    kubun3.Text = kubunch
                    simei3.Text = simei
                    no3.Text = noch
                    nyunen3.Text = shanyunyu
                    tainen3.Text = shataisyok
                Case 4
                    kubun4.Text = kubunch
                    simei4.Text = simei
                    no4.Text = noch
                    nyunen4.Text = shanyunyu
                    tainen4.Text = shataisyok
                Case 5
                    kubun5.Text = kubunch
                    simei5.Text = simei
                    no5.Text = noch
                    nyunen5.Text = shanyunyu
                    tainen5.Text = shataisyok
                Case 6
                    kubun6.Text = kubunch
                    simei6.Text = simei
                    no6.Text = noch
                    nyunen6.Text = shanyunyu
                    tainen6.Text = shataisyok
                Case 7
                    kubun7.Text = kubunch
                    simei7.Text = simei
                    no7.Text = noch
                    nyunen7.Text = shanyunyu
                    tainen7.Text = shataisyok
                Case 8
                    kubun8.Text = kubunch
                    simei8.Text = simei
                    no8.Text = noch
                    nyunen8.Text = shanyunyu
                    tainen8.Text = shataisyok
                Case 9
                    kubun9.Text = kubunch
                    simei9.Text = simei
                    no9.Text = noch
                    nyunen9.Text = shanyunyu
                    tainen9.Text = shataisyok
            End Select
            no = no + 1
        Loop
    End Sub
    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click
        Dim filenm As String = ""
        ' The overwrite path points Fname and the next year's databasho.txt at the next year's
        ' data before writing it, and records the location in 7kyuyodatabasho.txt as well.
        Fname = kuriname
        ' Trim around Str leaves only digits, so a nen of 5 names the folder "6kyuyo".
        FileOpen(1, HDdrv & "\Ginkyuyo\" & Trim(Str(CInt(kaidata.nen + 1))) & "kyuyo\databasho.txt", OpenMode.Output)
        Write(1, Fname)
        FileClose(1)
        Kakikomi()
        filenm = HDdrv & "\Ginkyuyo\7kyuyodatabasho.txt"
        FileOpen(1, filenm, OpenMode.Output)
        Write(1, Fname)
        FileClose(1)
        Me.Close()
        Me.Dispose()
        Textex1.Text = Fname
    End Sub
    ''' <summary>
    ''' Cancels the overwrite choice shown on Panel3 without writing any file.
    ''' </summary>
    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim i As Integer
        FileOpen(2, taihiDR & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))
        If kurikubun(9).datano >= 1 And kurikubun(9).datano < kaidata.maxsha Then
            FileGet(2, dummykurikubun, kurikubun(9).datano + 1)
            For i = 1 To 9
                kurikubun(i - 1) = kurikubun(i)
            Next
            kurikubun(9) = dummykurikubun
        End If
        FileClose(2)
        Kubunhyou()
    End Sub
    ''' <summary>
    ''' Closes the form without writing anything.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim filenm As String = ""
        Dim yyyy As String = ""
        Dim sentaku As Boolean = False
        Try
            ' Trim removes the leading space that Str adds, so a nen of 5 gives "6".
            yyyy = Trim(Str(CInt(kaidata.nen + 1)))
            filenm = HDdrv & "\Ginkyuyo\" & yyyy & "kyuyo"
            ' The current year's folder in the path is replaced with the next year's folder.
            ' With a year of 5, "\5kyuyo\A" becomes "\6kyuyo\A".
            kuriname = Fname.Replace("\" & Trim(kaidata.nen) & "kyuyo\", "\" & yyyy & "kyuyo\")
            If Not Directory.Exists(filenm) Then Directory.CreateDirectory(filenm)
            ' When the target folder is new, it is created and filled through Kakikomi, and
            ' control then continues to write databasho.txt below.
            If Directory.Exists(kuriname) = False Then
                Directory.CreateDirectory(kuriname)
                Kakikomi()
                Me.Close()
                Me.Dispose()
            Else
                ' When the target folder already exists, Panel3 is revealed and the handler
                ' returns, leaving the choice to Button50 or Button51. Exit Sub also skips the End
                ' at the bottom.
                If Directory.Exists(kuriname) = True Then
                    Panel3.Visible = True
                    sentaku = True
                    Exit Sub
                End If
            End If
            ' The data-location file for the new year is written here only for a new folder; on
            ' overwrite Button50 writes it.
            ' Write stores the path in double quotes.
            filenm = HDdrv & "\Ginkyuyo\" & yyyy & "kyuyo\databasho.txt"
            Fname = kuriname
            FileOpen(1, filenm, OpenMode.Output)
            Write(1, Fname)
            FileClose(1)
            Textex1.Text = Fname
        Catch exx As IOException
            MsgBox(exx.Message)
        End Try
        ' End terminates the whole application, so after the new-folder path or an IOException the
        ' program exits.
        If Not sentaku Then End
    End Sub
    ''' <summary>
    ''' Rebuilds the monthly files tukikyuyo.t0 to t12, one record per employee, from backup copies
    ''' of those same files.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim j As Integer
        Try
            ' Backups come first. Each of the 13 files is copied to a dum name, then the copies
            ' are read as the source while the originals are rewritten in place.
            For i = 0 To 12
                FileCopy(Fname & "\tukikyuyo.t" & Trim(Str(i)), Fname & "\dumtukikyuyo.t" & Trim(Str(i)))
            Next
            ' kojinkiso.kyu is walked from record 1 to kaidata.maxsha. Each employee's shano is
            ' the record number used in every monthly file.
            FileOpen(3, Fname & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
            For i = 1 To kaidata.maxsha
                Datashoki(5)
                Datashoki(1)
                Datashoki(21)
                FileGet(3, kojindata, i)
                For j = 0 To 12
                    ' Both month files are opened and closed for every employee and month, which
                    ' is 13 × maxsha open/close pairs.
                    FileOpen(2, Fname & "\dumtukikyuyo.t" & Trim(Str(j)), OpenMode.Random, , , Len(maekyuyo))
                    FileOpen(1, Fname & "\tukikyuyo.t" & LTrim(Str(j)), OpenMode.Random, , , Len(kyuyo))
                    ' maekyuyo and kyuyo are each opened with their own record length, so the copy
                    ' goes field by field. Only kyuhi is converted, with CInt.
                    FileGet(2, maekyuyo, kojindata.shano)
                    kyuyo.nyukakunin = maekyuyo.nyukakunin
                    kyuyo.shakyuku = maekyuyo.shakyuku
                    kyuyo.kihongaku = maekyuyo.kihongaku
                    kyuyo.kihonkyu = maekyuyo.kihonkyu
                    kyuyo.ketukoujo = maekyuyo.ketukoujo
                    kyuyo.zangyou = maekyuyo.zangyou
                    kyuyo.kyugitu = maekyuyo.kyugitu
                    kyuyo.kaikin = maekyuyo.kaikin
                    kyuyo.juutaku = maekyuyo.juutaku
                    kyuyo.kazoku = maekyuyo.kazoku
                    kyuyo.sonota1 = maekyuyo.sonota1
                    kyuyo.sonota2 = maekyuyo.sonota2
                    kyuyo.tuukintuki = maekyuyo.tuukintuki
                    kyuyo.tuukingaku = maekyuyo.tuukingaku
                    kyuyo.tuukinku = maekyuyo.tuukinku
                    kyuyo.sougaku = maekyuyo.sougaku
                    kyuyo.hikazei0 = maekyuyo.hikazei0
                    kyuyo.hikazei1 = maekyuyo.hikazei1
                    kyuyo.hikazei2 = maekyuyo.hikazei2
                    kyuyo.kazei = maekyuyo.kazei
                    kyuyo.kenpo = maekyuyo.kenpo
                    kyuyo.kaigo = maekyuyo.kaigo
                    kyuyo.kousei = maekyuyo.kousei
                    kyuyo.koyou = maekyuyo.koyou
                    kyuyo.shakei = maekyuyo.shakei
                    kyuyo.genkazei = maekyuyo.genkazei
                    kyuyo.huyou = maekyuyo.huyou
                    kyuyo.gensen = maekyuyo.gensen
                    kyuyo.juumin = maekyuyo.juumin
                    kyuyo.koujo1 = maekyuyo.koujo1
                    kyuyo.koujo2 = maekyuyo.koujo2
                    kyuyo.koujo3 = maekyuyo.koujo3
                    kyuyo.koujokei = maekyuyo.koujokei
                    kyuyo.shikyugaku = maekyuyo.shikyugaku
                    kyuyo.genkinshiharai = maekyuyo.genkinshiharai
                    kyuyo.ginkouhurikomi = maekyuyo.ginkouhurikomi
                    kyuyo.shikyuhi = maekyuyo.shikyuhi
                    kyuyo.hyoujunkenpo = maekyuyo.hyoujunkenpo
                    kyuyo.hyoujunkousei = maekyuyo.hyoujunkousei
                    kyuyo.kinmuhi = maekyuyo.kinmuhi
                    kyuyo.yukyuhi = maekyuyo.yukyuhi
                    kyuyo.yukyuzan = maekyuyo.yukyuzan
                    kyuyo.tikoku = maekyuyo.tikoku
                    kyuyo.jikesuu = maekyuyo.jikesuu
                    kyuyo.jikehun = maekyuyo.jikehun
                    kyuyo.jikehitanka = maekyuyo.jikehitanka
                    kyuyo.zanji = maekyuyo.zanji
                    kyuyo.zanhun = maekyuyo.zanhun
                    kyuyo.zantanka = maekyuyo.zantanka
                    kyuyo.kyuhi = CInt(maekyuyo.kyuhi)
                    kyuyo.kyutanka = maekyuyo.kyutanka
                    kyuyo.tyoukakunin = maekyuyo.tyoukakunin
                    kyuyo.tyoutuki = maekyuyo.tyoutuki
                    kyuyo.tyouhi = maekyuyo.tyouhi
                    kyuyo.tyougensen = maekyuyo.tyougensen
                    ' The record is written back at the same shano, so other employees' records in
                    ' the file are left as they were.
                    FilePut(1, kyuyo, kojindata.shano)
                    FileClose(2)
                    FileClose(1)
                Next
            Next
            FileClose(3)
            Me.Close()
            Me.Dispose()
        Catch exx As IOException
            MsgBox(exx.Message)
        End Try
        End
    End Sub
    ''' <summary>
    ''' Applies the same field-by-field rewrite to tukikyuyo.z1 to z12, with no month 0, but sets
    ''' kyuhi to 0 instead of copying it.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim i As Integer
        Dim j As Integer
        Try
        For i = 1 To 12
            ' These backups reuse the dumtukikyuyo.t names, so they replace any copies left by
            ' Button2.
            FileCopy(Fname & "\tukikyuyo.z" & Trim(Str(i)), Fname & "\dumtukikyuyo.t" & Trim(Str(i)))
        Next
        FileOpen(3, Fname & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
        For i = 1 To kaidata.maxsha
            Datashoki(5)
            Datashoki(1)
            Datashoki(21)
            FileGet(3, kojindata, i)
            For j = 1 To 12
                FileOpen(2, Fname & "\dumtukikyuyo.t" & Trim(Str(j)), OpenMode.Random, , , Len(maekyuyo))
                FileOpen(1, Fname & "\tukikyuyo.z" & LTrim(Str(j)), OpenMode.Random, , , Len(kyuyo))
                FileGet(2, maekyuyo, kojindata.shano)
                kyuyo.nyukakunin = maekyuyo.nyukakunin
                kyuyo.shakyuku = maekyuyo.shakyuku
                kyuyo.kihongaku = maekyuyo.kihongaku
                kyuyo.kihonkyu = maekyuyo.kihonkyu
                kyuyo.ketukoujo = maekyuyo.ketukoujo
                kyuyo.zangyou = maekyuyo.zangyou
                kyuyo.kyugitu = maekyuyo.kyugitu
                kyuyo.kaikin = maekyuyo.kaikin
                kyuyo.juutaku = maekyuyo.juutaku
                kyuyo.kazoku = maekyuyo.kazoku
                kyuyo.sonota1 = maekyuyo.sonota1
                kyuyo.sonota2 = maekyuyo.sonota2
                kyuyo.tuukintuki = maekyuyo.tuukintuki
                kyuyo.tuukingaku = maekyuyo.tuukingaku
                kyuyo.tuukinku = maekyuyo.tuukinku
                kyuyo.sougaku = maekyuyo.sougaku
                kyuyo.hikazei0 = maekyuyo.hikazei0
                kyuyo.hikazei1 = maekyuyo.hikazei1
                kyuyo.hikazei2 = maekyuyo.hikazei2
                kyuyo.kazei = maekyuyo.kazei
                kyuyo.kenpo = maekyuyo.kenpo
                kyuyo.kaigo = maekyuyo.kaigo
                kyuyo.kousei = maekyuyo.kousei
                kyuyo.koyou = maekyuyo.koyou
                kyuyo.shakei = maekyuyo.shakei
                kyuyo.genkazei = maekyuyo.genkazei
                kyuyo.huyou = maekyuyo.huyou
                kyuyo.gensen = maekyuyo.gensen
                kyuyo.juumin = maekyuyo.juumin
                kyuyo.koujo1 = maekyuyo.koujo1
                kyuyo.koujo2 = maekyuyo.koujo2
                kyuyo.koujo3 = maekyuyo.koujo3
                kyuyo.koujokei = maekyuyo.koujokei
                kyuyo.shikyugaku = maekyuyo.shikyugaku
                kyuyo.genkinshiharai = maekyuyo.genkinshiharai
                kyuyo.ginkouhurikomi = maekyuyo.ginkouhurikomi
                kyuyo.shikyuhi = maekyuyo.shikyuhi
                kyuyo.hyoujunkenpo = maekyuyo.hyoujunkenpo
                kyuyo.hyoujunkousei = maekyuyo.hyoujunkousei
                kyuyo.kinmuhi = maekyuyo.kinmuhi
                kyuyo.yukyuhi = maekyuyo.yukyuhi
                kyuyo.yukyuzan = maekyuyo.yukyuzan
                kyuyo.tikoku = maekyuyo.tikoku
                kyuyo.jikesuu = maekyuyo.jikesuu
                kyuyo.jikehun = maekyuyo.jikehun
                kyuyo.jikehitanka = maekyuyo.jikehitanka
                kyuyo.zanji = maekyuyo.zanji
                kyuyo.zanhun = maekyuyo.zanhun
                kyuyo.zantanka = maekyuyo.zantanka
                ' kyuhi is zeroed here rather than taken from the backup.
                kyuyo.kyuhi = 0
                kyuyo.kyutanka = maekyuyo.kyutanka
                kyuyo.tyoukakunin = maekyuyo.tyoukakunin
                kyuyo.tyoutuki = maekyuyo.tyoutuki
                kyuyo.tyouhi = maekyuyo.tyouhi
                kyuyo.tyougensen = maekyuyo.tyougensen
                FilePut(1, kyuyo, kojindata.shano)
                FileClose(2)
                FileClose(1)
            Next
        Next
        FileClose(3)
        Me.Close()
        Me.Dispose()
        Finally
            ' Finally closes all three file numbers whatever happens. With no Catch, an error
            ' still propagates after that, and the End below is then not reached.
            FileClose(1, 2, 3)
        End Try
        End
    End Sub
End Class
