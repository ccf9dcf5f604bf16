''' <summary>
''' Carries payroll data from year kaidata.nen into year nen + 1 and lets the user mark each
''' employee ○ or × first. Ten on-screen rows mirror kurikubun(0) to kurikubun(9). Toggling a row
''' writes that record straight back to kurikubun.dum, and the two scroll buttons slide the window
''' one record at a time through the same file. Button1 derives the next year's data path, kuriname,
''' from Fname. It then either writes the data at once or shows Panel3, whose Button50 overwrites
''' using the kuriname that Button1 left behind. Button2 and Button6 rewrite the monthly record
''' files from copies, field by field, and then end the program.
''' </summary>
Public Class frmkyukuri

    Private Sub frmkyukuri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A second process with the same name means the program is already running. UBound(ps) > 0
        ' holds when the list has two or more entries, and End then stops this whole instance, not
        ' only the form.
        Dim taskName As String = Process.GetCurrentProcess().ProcessName
        Dim ps() As Process = Process.GetProcessesByName(taskName)
        If UBound(ps) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' The client size is read before and after maximizing so that kakudai gets both the design
        ' size and the maximized size. Reading goheight and gowidth before WindowState changes
        ' would give the old values a second time.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth

        Call kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)     'さくせい関数　画面の再配置とサイズ変更
        Call drvkakunin()                                               'ddrv,HDdrv使用できるドライブを指定する
        Call ansyounyusen(1)
        Call datanyusen(0)
        Call kaidatanyusen(1)
        ' Str keeps a leading space for positive numbers, so nen = 6 shows "令和 6年分⇒令和 7年分".
        Label2.Text = "令和" & Str(kaidata.nen) & "年分⇒令和" & Str(kaidata.nen + 1) & "年分"
        hyouno = 1
        '旧データdirectoryを開く
        taihiDR = HDdrv & "\Ginkyuyo"

        Call yomikomi()                             'kojinkiso.kyuより社員の区分
        Call kubunnyusen()
        ' kubunhyou runs last and paints rows 0 to 9 from whatever kurikubun holds after the
        ' earlier calls.
        Call kubunhyou()

    End Sub
    ''' <summary>
    ''' One handler serves all ten mark buttons. The row index comes from the button name: for
    ''' example, "kubun7" loses "kubun" and Val("7") gives 7, which indexes both kurikubun and the
    ''' matching control.
    ''' </summary>
    Private Sub kubun0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kubun9.Click, kubun8.Click, kubun7.Click, kubun6.Click, kubun5.Click, kubun4.Click, kubun3.Click, kubun2.Click, kubun1.Click, kubun0.Click
        Dim kb As Button = CType(sender, Button)

        Dim gyoustr As String = Trim(kb.Name.Replace("kubun", ""))
        Dim gyou As Integer = Val(gyoustr)
        Dim henka As String = ""
        ' Only a mark of 1 flips to 0 (shown ○). A mark of 0, or any other value such as that of a
        ' blank row, becomes 1 (shown ×), the same mapping kubunhyou uses.
        If kurikubun(gyou).kubun = 1 Then
            kurikubun(gyou).kubun = 0
            henka = "○"
        Else
            kurikubun(gyou).kubun = 1
            henka = "×"
        End If

        Select Case gyou
            Case 0
                kubun0.Text = henka
            Case 1
                kubun1.Text = henka
            Case 2
                kubun2.Text = henka
            Case 3
                kubun3.Text = henka
            Case 4
                kubun4.Text = henka
            Case 5
                kubun5.Text = henka
            Case 6
                kubun6.Text = henka
            Case 7
                kubun7.Text = henka
            Case 8
                kubun8.Text = henka
            Case 9
                kubun9.Text = henka
        End Select
        ' The changed row is written at once to kurikubun.dum as a fixed-length random record
        ' whose number is the row's datano, so the toggle survives scrolling. The record length
        ' Len(dummykurikubun) is the same one the scroll handlers open the file with.
        dummykurikubun = kurikubun(gyou)
        FileOpen(2, taihiDR & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))
        FilePut(2, dummykurikubun, dummykurikubun.datano)
        FileClose(2)

    End Sub
    ''' <summary>
    ''' Scrolls the list up by one. When the top row is record 2 or later, the record just before it
    ''' is read, the rows move down one place and row 9 drops off.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FileOpen(2, taihiDR & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))

        ' Record 1 is the first, so a top datano of 1 or less leaves the list as it is and only
        ' redraws it.
        If kurikubun(0).datano >= 2 Then
            FileGet(2, dummykurikubun, kurikubun(0).datano - 1)
            ' The loop runs from 8 down to 0 so each row is copied into the one below before it is
            ' itself overwritten. An upward loop would repeat row 0 into every row.
            For lp = 8 To 0 Step -1
                kurikubun(lp + 1) = kurikubun(lp)
            Next
            kurikubun(0) = dummykurikubun
        End If

        FileClose(2)
        Call kubunhyou()
    End Sub

    ''' <summary>
    ''' Draws the ten rows from kurikubun: mark 1 shows ×, mark 0 shows ○, and any other mark blanks
    ''' the whole row, including the number, name and dates.
    ''' </summary>
    Private Sub kubunhyou()
        Dim shimei As String = ""
        Dim shsiki As String = ""
        Dim shano As String = ""
        Dim nyuusya As String = ""
        Dim taisyoku As String = ""
        For lp As Integer = 0 To 9
            If kurikubun(lp).kubun = 1 Then
                shsiki = "×"
                shano = Str(kurikubun(lp).shano)
                shimei = kurikubun(lp).shanamae
            ElseIf kurikubun(lp).kubun = 0 Then
                shsiki = "○"
                shano = Str(kurikubun(lp).shano)
                shimei = kurikubun(lp).shanamae
            Else
                shsiki = ""
                shimei = ""
                shano = ""
            End If

            If (kurikubun(lp).kubun = 1) Or (kurikubun(lp).kubun = 0) Then
                ' The entry date is formatted only when shanyugen is 4 (平成) or 5 (令和).
                nyuusya = ""
                Select Case kurikubun(lp).shanyugen
                    Case 1
                    Case 2
                    Case 3
                    Case 4, 5
                        ' Dates are six characters holding year, month and day pairs, and the day
                        ' pair must be 1 or more, so an empty or zero day shows no date. For
                        ' example, shanyugen 5 with "050401" gives "令和05年04月01日".
                        If Val(Trim(Mid(kurikubun(lp).shanyusha, 5, 2))) >= 1 Then
                            nyuusya = If(kurikubun(lp).shanyugen = 5, "令和", "平成") & Mid(kurikubun(lp).shanyusha, 1, 2) & "年" & Mid(kurikubun(lp).shanyusha, 3, 2) & "月" & Mid(kurikubun(lp).shanyusha, 5, 2) & "日"
                        Else
                            nyuusya = ""
                        End If
                End Select

                ' The leaving date uses the same layout but does not check its era first:
                ' shataigen 5 gives 令和 and every other value gives 平成.
                If Val(Trim(Mid(kurikubun(lp).shataisha, 5, 2))) >= 1 Then
                    taisyoku = If(kurikubun(lp).shataigen = 5, "令和", "平成") & Mid(kurikubun(lp).shataisha, 1, 2) & "年" & Mid(kurikubun(lp).shataisha, 3, 2) & "月" & Mid(kurikubun(lp).shataisha, 5, 2) & "日"
                Else
                    taisyoku = ""
                End If

            Else

                nyuusya = ""
                taisyoku = ""
            End If

            ' Each row index selects its own set of five controls: kubunN, simeiN, noN, nyunenN
            ' and tainenN.
            Select Case lp
                Case 0
                    kubun0.Text = shsiki
                    simei0.Text = shimei
                    no0.Text = shano
                    nyunen0.Text = nyuusya
                    tainen0.Text = taisyoku
                Case 1
                    kubun1.Text = shsiki
                    simei1.Text = shimei
                    no1.Text = shano
                    nyunen1.Text = nyuusya
                    tainen1.Text = taisyoku
                Case 2
                    kubun2.Text = shsiki
                    simei2.Text = shimei
                    no2.Text = shano
                    nyunen2.Text = nyuusya
                    tainen2.Text = taisyoku
                Case 3
                    kubun3.Text = shsiki
                    simei3.Text = shimei
                    no3.Text = shano
                    nyunen3.Text = nyuusya
                    tainen3.Text = taisyoku
                Case 4
                    kubun4.Text = shsiki
                    simei4.Text = shimei
                    no4.Text = shano
                    nyunen4.Text = nyuusya
                    tainen4.Text = taisyoku
                Case 5
                    kubun5.Text = shsiki
                    simei5.Text = shimei
                    no5.Text = shano
                    nyunen5.Text = nyuusya
                    tainen5.Text = taisyoku
                Case 6
                    kubun6.Text = shsiki
                    simei6.Text = shimei
                    no6.Text = shano
                    nyunen6.Text = nyuusya
                    tainen6.Text = taisyoku
                Case 7
                    kubun7.Text = shsiki
                    simei7.Text = shimei
                    no7.Text = shano
                    nyunen7.Text = nyuusya
                    tainen7.Text = taisyoku
                Case 8
                    kubun8.Text = shsiki
                    simei8.Text = shimei
                    no8.Text = shano
                    nyunen8.Text = nyuusya
                    tainen8.Text = taisyoku
                Case 9
                    kubun9.Text = shsiki
                    simei9.Text = shimei
                    no9.Text = shano
                    nyunen9.Text = nyuusya
                    tainen9.Text = taisyoku
            End Select
        Next lp

    End Sub
    ''' <summary>
    ''' Overwrite path. It points Fname and the next year's databasho.txt at the next year's data,
    ''' saves the data, then records Fname in 7kyuyodatabasho.txt. Write puts the string in quotes.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        Dim ffname As String = ""
        ' kuriname is only set in Button1_Click, which is also what shows Panel3, so this handler
        ' relies on Button1 having run first.
        Fname = kuriname
        ' The folder year is nen + 1, so nen = 6 writes HDdrv & "\Ginkyuyo\7kyuyo\databasho.txt".
        ' Output mode replaces whatever that file held.
        FileOpen(1, HDdrv & "\Ginkyuyo\" & Trim(Str(kaidata.nen + 1)) & "kyuyo\databasho.txt", OpenMode.Output)
        Write(1, Fname)
        FileClose(1)
        ' kakikomi runs only after Fname has been switched to the new location.
        Call kakikomi()
        ffname = HDdrv & "\Ginkyuyo\7kyuyodatabasho.txt"
        FileOpen(1, ffname, OpenMode.Output)
        Write(1, Fname)
        FileClose(1)
        Me.Close()
        Me.Dispose()
        Textex1.Text = Fname

    End Sub

    ''' <summary>
    ''' Closes the form without writing anything.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Scrolls the list down by one. The record after the bottom row's datano is read only while
    ''' that datano lies from 1 to maxsha - 1, so the list never reads past the last employee
    ''' record.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        FileOpen(2, taihiDR & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))

        If (kurikubun(9).datano >= 1) And (kurikubun(9).datano < kaidata.maxsha) Then
            FileGet(2, dummykurikubun, kurikubun(9).datano + 1)
            ' Here the loop goes upward, 1 to 9, so each row is copied up before it is
            ' overwritten, and row 0 drops off.
            For lp = 1 To 9
                kurikubun(lp - 1) = kurikubun(lp)
            Next
            kurikubun(9) = dummykurikubun
        End If

        FileClose(2)
        Call kubunhyou()

    End Sub

    ''' <summary>
    ''' Closes the form without writing or recording anything, as Button51 does.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Creates the next year's folder and data location, then records that location. When the
    ''' location already holds data, it only asks (Panel3); Button50 writes and records it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim year As Integer
        Dim strnen As String = ""
        Dim strfoldname As String = ""

        Try
            year = kaidata.nen + 1

            strnen = Trim(Str(year))
            strfoldname = HDdrv & "\Ginkyuyo\" & strnen & "kyuyo"
            ' The current year's folder in Fname is replaced with the next year's. For example,
            ' with nen = 6, "\6kyuyo\" becomes "\7kyuyo\".
            kuriname = Fname.Replace("\" & Trim(kaidata.nen) & "kyuyo\", "\" & strnen & "kyuyo\")
            ' If Fname has no "\<nen>kyuyo\" part, Replace leaves it unchanged. kuriname then
            ' names the current data location, which exists, so the Panel3 branch is taken.
            If System.IO.Directory.Exists(strfoldname) = False Then
                System.IO.Directory.CreateDirectory(strfoldname)
            End If
            ' A new data location has no data yet, so it is written straight away. An existing one
            ' shows Panel3 and asks whether to overwrite, and nothing more is done here.
            If System.IO.Directory.Exists(kuriname) = False Then
                System.IO.Directory.CreateDirectory(kuriname)
                'データがないとき
                Call kakikomi()
                Me.Close()
                Me.Dispose()
            ElseIf System.IO.Directory.Exists(kuriname) = True Then
                Panel3.Visible = True
                Exit Sub
            End If

            ' Only the branch that created a new location reaches this point, because the Panel3
            ' branch exits first. It stores kuriname in Fname and writes it to the next year's
            ' databasho.txt, replacing that file.
            strfoldname = HDdrv & "\Ginkyuyo\" & strnen & "kyuyo\databasho.txt"

            Fname = kuriname
            FileOpen(1, strfoldname, OpenMode.Output)
            Write(1, Fname)
            FileClose(1)
            Textex1.Text = Fname

        Catch ioex As System.IO.IOException
            ' Only IOException is caught and shown; other exceptions leave the handler.
            MsgBox(ioex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Rewrites the monthly files tukikyuyo.t0 to tukikyuyo.t12 in place. Each is first copied to a
    ''' dumtukikyuyo file. Then, for every employee, the record is read from the copy into maekyuyo
    ''' and written back to the original from kyuyo at the same record number.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            For ct = 0 To 12
                FileCopy(Fname & "\tukikyuyo.t" & Trim(Str(ct)), Fname & "\dumtukikyuyo.t" & Trim(Str(ct)))
            Next ct
            ' Employee records 1 to maxsha are read in turn. The record number used in the monthly
            ' files is the employee's shano, not the loop counter.
            FileOpen(3, Fname & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
            For ct = 1 To kaidata.maxsha
                datashoki(5)
                datashoki(1)
                datashoki(21)
                FileGet(3, kojindata, ct)

                ' Both monthly files are opened and closed again for every employee and month, so
                ' file numbers 1 and 2 are free between passes. The copy and the original are
                ' opened with their own record lengths, Len(maekyuyo) and Len(kyuyo).
                For lpct = 0 To 12
                    FileOpen(2, Fname & "\dumtukikyuyo.t" & Trim(Str(lpct)), OpenMode.Random, , , Len(maekyuyo))
                    FileOpen(1, Fname & "\tukikyuyo.t" & LTrim(Str(lpct)), OpenMode.Random, , , Len(kyuyo))
                    FileGet(2, maekyuyo, kojindata.shano)
                    ' Fields are carried one by one from maekyuyo into kyuyo, so a field left out
                    ' of this list would not be carried into the rewritten record.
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
                    ' If maekyuyo.kyuhi holds a fraction, CInt rounds it to a whole number, taking
                    ' halves to the even side: 2.5 becomes 2 and 3.5 becomes 4.
                    kyuyo.kyuhi = CInt(maekyuyo.kyuhi)
                    kyuyo.kyutanka = maekyuyo.kyutanka
                    kyuyo.tyoukakunin = maekyuyo.tyoukakunin
                    kyuyo.tyoutuki = maekyuyo.tyoutuki
                    kyuyo.tyouhi = maekyuyo.tyouhi
                    kyuyo.tyougensen = maekyuyo.tyougensen
                    FilePut(1, kyuyo, kojindata.shano)
                    FileClose(2)
                    FileClose(1)
                Next lpct
            Next ct

            FileClose(3)
            Me.Close()
            Me.Dispose()
        Catch ioex As System.IO.IOException
            ' After the message, execution falls through to End, so the program stops whether or
            ' not the rewrite finished.
            MsgBox(ioex.Message)
        End Try
        End

    End Sub

    ''' <summary>
    ''' Works like Button2_Click, but on tukikyuyo.z1 to tukikyuyo.z12: twelve files with no z0. It
    ''' reuses the dumtukikyuyo.t1 to t12 names that Button2 also uses for its copies.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
        For ct = 1 To 12
            FileCopy(Fname & "\tukikyuyo.z" & Trim(Str(ct)), Fname & "\dumtukikyuyo.t" & Trim(Str(ct)))
        Next ct
        FileOpen(3, Fname & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
        For ct = 1 To kaidata.maxsha
            datashoki(5)
            datashoki(1)
            datashoki(21)
            FileGet(3, kojindata, ct)

            For lpct = 1 To 12
                FileOpen(2, Fname & "\dumtukikyuyo.t" & Trim(Str(lpct)), OpenMode.Random, , , Len(maekyuyo))
                FileOpen(1, Fname & "\tukikyuyo.z" & LTrim(Str(lpct)), OpenMode.Random, , , Len(kyuyo))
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
                ' Unlike Button2, kyuhi is set to 0 here instead of being copied.
                kyuyo.kyuhi = 0
                kyuyo.kyutanka = maekyuyo.kyutanka
                kyuyo.tyoukakunin = maekyuyo.tyoukakunin
                kyuyo.tyoutuki = maekyuyo.tyoutuki
                kyuyo.tyouhi = maekyuyo.tyouhi
                kyuyo.tyougensen = maekyuyo.tyougensen
                FilePut(1, kyuyo, kojindata.shano)
                FileClose(2)
                FileClose(1)
            Next lpct
        Next ct

        FileClose(3)
        Me.Close()
        Me.Dispose()
        Finally
            ' The Finally block closes file numbers 1, 2 and 3 on every path. There is no Catch,
            ' so an error still leaves the handler after this and the End below is not reached.
            FileClose(1, 2, 3)
        End Try
        End
    End Sub

End Class
