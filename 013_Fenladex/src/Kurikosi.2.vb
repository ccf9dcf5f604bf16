''' <summary>
''' Carries payroll data from one year's folder into the next. Yomikomi copies the source folder
''' (Fname) into working files under taihiDR, loads the text and account tables into the shared
''' arrays, and writes kurikubun.dum with one marker record per employee. Kubunnyusen reads that
''' file ten records at a time into kurikubun, advancing hyouno. Kakikomi then writes the new folder
''' (kuriname), keeping only employees whose marker kubun is 0 and renumbering them from 1. Kakikomi
''' reads staged files that Yomikomi creates, and both routines use kaidata.maxsha as the employee
''' count, so it must be set before either runs.
''' </summary>
Module Kurikosi
    ''' <summary>
    ''' One fixed-length record of kurikubun.dum per employee. The VBFixedString widths keep
    ''' Len(dummykurikubun) constant, and every Random-mode open uses that length as the record
    ''' size, so changing a field size moves where every record lies in the file.
    ''' </summary>
    Structure TGkurikubun
        Dim datano As Integer   '項目番号
        ''' <summary>
        ''' In this code, Yomikomi sets 0 or 1, Kubunnyusen uses 9 for empty page slots, and
        ''' Kakikomi carries forward only records where this is 0.
        ''' </summary>
        Dim kubun As Integer      '区切１：全体　９：見出し　１：追加　２：削除　３：改ページ追加　４：改ページ削除
        Dim shano As Integer    '社員番号
        <VBFixedString(20)> Dim shanamae As String '社員名前
        Dim shanyugen As Integer    '入社日
        <VBFixedString(6)> Dim shanyusha As String    '入社事由
        Dim shataigen As Integer    '退社日
        <VBFixedString(6)> Dim shataisha As String    '退社事由
    End Structure
    ''' <summary>
    ''' kurikubun is a ten-slot page buffer (indices 0 to 9) filled by Kubunnyusen, and
    ''' dummykurikubun is the scratch record for file reads and writes. hyouno is the next record
    ''' number Kubunnyusen will show, and each call leaves it 10 higher.
    ''' </summary>
    Public kurikubun(9) As TGkurikubun, dummykurikubun As TGkurikubun, hyouno As Integer
    Public dummykaidata As TGkaishadata
    ''' <summary>
    ''' kuriname is the destination folder Kakikomi writes into; taihiDR is the working folder where
    ''' Yomikomi stages copies and Kakikomi reads them back.
    ''' </summary>
    Public kuriname As String, taihiDR As String

    '************************************************************************************************************************
    Sub Kubunnyusen()
        ' Fills the page buffer with records hyouno through hyouno+9 of kurikubun.dum, and records
        ' past kaidata.maxsha stay as blank slots with kubun 9. For example, with maxsha 23 and
        ' hyouno 21, slots 0 to 2 get records 21 to 23 and slots 3 to 9 are blank. When maxsha is
        ' below 1 nothing happens, so the buffer and hyouno keep their old values.
        Dim fpath As String, fnum1 As Integer, hyokosu As Integer, i As Integer, n As Integer
        fnum1 = FreeFile()
        n = 0
        If kaidata.maxsha >= 1 Then
            fpath = taihiDR & "\kurikubun.dum"
            FileOpen(fnum1, fpath, OpenMode.Random, , , Len(dummykurikubun))   '*5
            ' The For bounds are evaluated once on entry, so raising hyouno inside the loop does
            ' not change the number of passes; i and hyouno stay equal on each pass, and i is the
            ' one-based record number read.
            For i = hyouno To (hyouno + 9)
                ' Each slot is reset to an empty entry first, so a slot beyond the last employee
                ' does not keep data from the previous page.
                kurikubun(n).datano = 0 ' I 0   付加項目用      項目番号
                kurikubun(n).kubun = 9 'MID(DUMMY.Shaho,14,1),  区切
                kurikubun(n).shano = 0 'LEFT(DUMMY.Shaho,13),   社員番号
                kurikubun(n).shanamae = "" 'MID(DUMMY.Shaho,20,20), 社員名前
                kurikubun(n).shanyugen = 0  'DUMMY.shanyugen,    採用年月
                kurikubun(n).shanyusha = ""  'DUMMY.shanyusha,   採用事由
                kurikubun(n).shataigen = 0  'DUMMY.shataigen,     退社年月
                kurikubun(n).shataisha = "" 'DUMMY.shataisha,    退社事由
                ' hyouno equals i here, so only records 1 to maxsha are read from the file.
                If kaidata.maxsha >= hyouno Then
                    FileGet(fnum1, dummykurikubun, i)
                    kurikubun(n) = dummykurikubun
                End If
                ' Leaves hyouno pointing at the first record of the next page for the following
                ' call.
                hyouno = hyouno + 1 '*4
                n = n + 1
            Next
            FileClose(fnum1) '*6

        End If
    End Sub
    '************************************************************************************************************************
    '   大事にしたかった！残念！ 2013/03/19
    '************************************************************************************************************************
    Sub Kakikomi()
        ' Writes the new year's files into kuriname from the staged copies in taihiDR.
        ' Per-employee files are compacted: record i of kurikubun.dum is tested, and if kubun is 0
        ' the employee's data goes to the next free record ssha, so with markers 0, 1, 0 the first
        ' and third employees become records 1 and 2. Afterwards kaidata.maxsha holds the kept
        ' count, and kaidata.nen and houteikaisha.nen are one higher, both in memory and in the
        ' written files.
        Dim n As Integer, i As Integer, ssha As Integer, fnum1 As Integer, kurinen As Integer
        Dim fpath As String, dpath As String, jpath As String

        ' With On Error Resume Next, any failing statement is passed over and the next one runs,
        ' so a missing staged file or a failed copy does not stop the rest of the carryover.
        On Error Resume Next
        jpath = taihiDR & "\kurikubun.dum"
        ' fnum1 is reused for every open of kurikubun.dum below; each open is closed before the
        ' next, which keeps the number free.
        fnum1 = FreeFile()
        '************************************************************************************************************************
        '   支給項目ファイル　2013/03/19
        '************************************************************************************************************************
        fpath = kuriname & "\kyushogo.zen" '支給項目ファイル
        dpath = taihiDR & "\kyushogo.zen" '支給項目ファイル
        ' File.Copy without the overwrite argument fails if the target already exists; the error
        ' handler then skips it and the existing file stays in place.
        System.IO.File.Copy(dpath, fpath)
        ' Copies the twelve staged monthly files z1 to z12 unchanged into the new folder.
        For n = 1 To 12
            fpath = kuriname & "\tukikyuyo.z" & LTrim(Str(n))
            dpath = taihiDR & "\tukikyuyo.z" & LTrim(Str(n))
            System.IO.File.Copy(dpath, fpath)
        Next
        '************************************************************************************************************************
        '   個人基礎、賞与ファイル　2013/03/19
        '************************************************************************************************************************
        fpath = kuriname & "\kojinkiso.zen" '個人基礎ファイル
        dpath = taihiDR & "\kojinkiso.zen" '個人基礎ファイル
        System.IO.File.Copy(dpath, fpath)
        ' Copies the new folder's z12 back to tukikyuyo.dum in the working folder. Yomikomi has
        ' already placed the source year's t12 file there, and z12 was staged from that same file,
        ' so the records read below come from it either way.
        fpath = kuriname & "\tukikyuyo.z12"
        dpath = taihiDR & "\tukikyuyo.dum"
        System.IO.File.Copy(fpath, dpath)

        fpath = kuriname & "\tukikyuyo.t0"
        dpath = taihiDR & "\tukikyuyo.dum"
        ' Three files stay open together: the marker file, the staged monthly records on channel
        ' 5, and the new t0 file on channel 6.
        FileOpen(fnum1, jpath, OpenMode.Random, , , Len(dummykurikubun))
        FileOpen(5, dpath, OpenMode.Random, , , Len(kyuyo))
        FileOpen(6, fpath, OpenMode.Random, , , Len(kyuyo))
        ssha = 0

        For i = 1 To kaidata.maxsha
            FileGet(fnum1, dummykurikubun, i)
            If dummykurikubun.kubun = 0 Then
                Datashoki(1)
                ' The source record is read by the employee's shano rather than by i, so the
                ' marker's shano must match the record numbering of the monthly files.
                FileGet(5, kyuyo, dummykurikubun.shano)
                ssha = ssha + 1
                ' Written at ssha, the running count of kept employees, which compacts the file.
                FilePut(6, kyuyo, ssha)
            End If
        Next
        FileClose(fnum1)
        FileClose(5)
        FileClose(6)
        '   12 - tukikyuyo.t01-12　転記  ctrl  kurikosi.bas
        For n = 1 To 12
            fpath = kuriname & "\tukikyuyo.t" & LTrim(Str(n))
            dpath = taihiDR & "\tukikyuyo.dum"
            ' ssha restarts at 0 for each month, so every file numbers the kept employees from 1,
            ' the same order as t0.
            ssha = 0
            FileOpen(fnum1, jpath, OpenMode.Random, , , Len(dummykurikubun))
            ' The staged file is read through dummykyuyo so that kyuyo can hold the fresh record
            ' being written.
            FileOpen(5, dpath, OpenMode.Random, , , Len(dummykyuyo))
            FileOpen(6, fpath, OpenMode.Random, , , Len(kyuyo))
            For i = 1 To kaidata.maxsha
                FileGet(fnum1, dummykurikubun, i)
                If dummykurikubun.kubun = 0 Then
                    Datashoki(1)
                    FileGet(5, dummykyuyo, dummykurikubun.shano)
                    ssha = ssha + 1
                    kyuyo.hyoujunkenpo = dummykyuyo.hyoujunkenpo
                    kyuyo.hyoujunkousei = dummykyuyo.hyoujunkousei
                    FilePut(6, kyuyo, ssha)
                End If
            Next
            FileClose(fnum1)
            FileClose(5)
            FileClose(6)
        Next
        '************************************************************************************************************************
        '   賞与ファイル　2013/03/19
        '************************************************************************************************************************
        For n = 1 To 4
            dpath = taihiDR & "\shouyo.z" & LTrim(Str(n))
            fpath = kuriname & "\shouyo.z" & LTrim(Str(n))
            System.IO.File.Copy(dpath, fpath)
        Next
        ' Shifts the staged k1 to k4 into the new k5 to k8; for n=5 the source is shouyo.k1 and
        ' the target shouyo.k5, keeping only employees with kubun 0 in compacted order.
        For n = 5 To 8
            ssha = 0
            dpath = taihiDR & "\shouyo.k" & LTrim(Str(n - 4))
            fpath = kuriname & "\shouyo.k" & LTrim(Str(n))
            FileOpen(fnum1, jpath, OpenMode.Random, , , Len(dummykurikubun))
            FileOpen(5, dpath, OpenMode.Random, , , Len(shouyo))
            FileOpen(6, fpath, OpenMode.Random, , , Len(shouyo))
            For i = 1 To kaidata.maxsha
                FileGet(fnum1, dummykurikubun, i)
                If dummykurikubun.kubun = 0 Then
                    ' Read by shano, the same addressing as the monthly files.
                    FileGet(5, shouyo, dummykurikubun.shano)
                    ssha = ssha + 1
                    FilePut(6, shouyo, ssha)
                End If
            Next
            FileClose(fnum1)
            FileClose(5)
            FileClose(6)
        Next
        ' The new k1 to k4 get one record per kept employee, each being what Datashoki(2) leaves
        ' in shouyo; nothing is read from the old bonus files here.
        For n = 1 To 4
            ssha = 0
            fpath = kuriname & "\shouyo.k" & LTrim(Str(n))
            FileOpen(fnum1, jpath, OpenMode.Random, , , Len(dummykurikubun))
            FileOpen(6, fpath, OpenMode.Random, , , Len(shouyo))
            For i = 1 To kaidata.maxsha
                FileGet(fnum1, dummykurikubun, i)
                If dummykurikubun.kubun = 0 Then
                    Datashoki(2)
                    ssha = ssha + 1
                    FilePut(6, shouyo, ssha)
                End If
            Next
            FileClose(fnum1)
            FileClose(6)
        Next
        '************************************************************************************************************************
        '   個人基礎、社保、年金ファイル　2013/03/19
        '************************************************************************************************************************
        ssha = 0
        jpath = taihiDR & "\kurikubun.dum"
        FileOpen(fnum1, jpath, OpenMode.Random, , , Len(dummykurikubun))
        FileOpen(5, taihiDR & "\kojinkiso.dum", OpenMode.Random, , , Len(kojindata))
        FileOpen(9, taihiDR & "\mynumdata1.dum", OpenMode.Random, , , Len(dummymynumber1))
        FileOpen(11, taihiDR & "\mynumdata2.dum", OpenMode.Random, , , Len(dummymynumber2))
        FileOpen(7, kuriname & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
        FileOpen(10, kuriname & "\mynumdata1.kyu", OpenMode.Random, , , Len(dummymynumber1))
        FileOpen(12, kuriname & "\mynumdata2.kyu", OpenMode.Random, , , Len(dummymynumber2))
        For i = 1 To kaidata.maxsha
            FileGet(fnum1, dummykurikubun, i)
            If dummykurikubun.kubun = 0 Then
                Datashoki(10)
                ' These three files are read by i rather than shano, because Yomikomi built marker
                ' record n from personal record n, so i addresses the same employee in each of
                ' them.
                FileGet(5, kojindata, i)
                FileGet(9, dummymynumber1, i)
                FileGet(11, dummymynumber2, i)
                Datashoki(10)
                ssha = ssha + 1
                ' The kept employee's shano and shacode are both set to its new position; for
                ' example, the third employee kept becomes 3 even if it was 7 before.
                kojindata.shano = ssha
                kojindata.shacode = ssha
                FilePut(7, kojindata, ssha)

                FilePut(10, dummymynumber1, ssha)
                FilePut(12, dummymynumber2, ssha)
            End If
        Next
        FileClose(fnum1)
        FileClose(5)
        FileClose(7)
        FileClose(9)
        FileClose(10)
        FileClose(11)
        FileClose(12)
        ' The in-memory company record now reports the kept count, so later loops up to
        ' kaidata.maxsha see only the new year's employees.
        kaidata.maxsha = ssha
        ' kaidata.nen is converted implicitly for the addition and stored back as trimmed text;
        ' for example, "25" becomes 26 and then "26".
        kurinen = kaidata.nen + 1 '  *2
        kaidata.nen = Trim(Str(kurinen))
        '************************************************************************************************************************
        '   会社データ　2013/03/19
        '************************************************************************************************************************
        fpath = kuriname & "\kyushogo.kyu" '会社データ
        ' The company record is the single record 1 of kyushogo.kyu.
        FileOpen(2, fpath, OpenMode.Random, , , Len(kaidata))
        FilePut(2, kaidata, 1)
        FileClose(2)
        '************************************************************************************************************************
        '   法定社会　2013/03/18
        '************************************************************************************************************************
        houteikaisha.nen = Trim(Str(Val(houteikaisha.nen) + 1))
        fpath = kuriname & "\houteityou.kai" '法定社会
        FileOpen(2, fpath, OpenMode.Random, , , Len(houteikaisha))
        FilePut(2, houteikaisha, 1)
        FileClose(2)
        '************************************************************************************************************************
        '   仕訳勘定科目　2013/03/18
        '************************************************************************************************************************
        fpath = kuriname & "\siwake.kam" '仕訳勘定科目
        ' Writes the 197 entries of kamoku as records 1 to 197. Yomikomi reads back the same
        ' count, so the two loop limits must change together.
        FileOpen(1, fpath, OpenMode.Random, , , Len(filekamoku)) '*5
        For i = 1 To 197
            filekamoku = kamoku(i)
            FilePut(1, filekamoku, i)
        Next
        FileClose(1) '*6
        '************************************************************************************************************************
        '   給与所得者　2013/03/18
        '************************************************************************************************************************
        fpath = kuriname & "\kyuden.kam" '給与所得者　転記
        ' Twelve kyudenkamoku entries, paired with the twelve Yomikomi reads.
        FileOpen(1, fpath, OpenMode.Random, , , Len(filekamoku)) '*5
        For i = 1 To 12
            filekamoku = kyudenkamoku(i)
            FilePut(1, filekamoku, i)
        Next
        FileClose(1) '*6
        '************************************************************************************************************************
        '   賞与所得者　2013/03/18
        '************************************************************************************************************************
        fpath = kuriname & "\shoden.kam" '賞与所得者　転記
        ' Nine shodenkamoku entries, paired with the nine Yomikomi reads.
        FileOpen(1, fpath, OpenMode.Random, , , Len(filekamoku)) '*5
        For i = 1 To 9
            filekamoku = shodenkamoku(i)
            FilePut(1, filekamoku, i)
        Next
        FileClose(1) '*6
        '************************************************************************************************************************
        '   給与定型　2013/03/18
        '************************************************************************************************************************
        fpath = kuriname & "\kyuyo.tea" '給与定型
        ' In Output mode, Write stores each value comma-delimited with strings quoted, the form
        ' that Input reads back in Yomikomi. The 25 entries written here match the 25 read there.
        FileOpen(1, fpath, OpenMode.Output)
        For i = 1 To 25
            Write(1, kyuyoteate(i))
        Next
        FileClose(1)
        '************************************************************************************************************************
        '   賞与定型　2013/03/18
        '************************************************************************************************************************
        fpath = kuriname & "\shouyo.tea" '賞与定型
        ' Twenty entries, matching the 20 that Yomikomi reads.
        FileOpen(1, fpath, OpenMode.Output)
        For i = 1 To 20
            Write(1, shouyoteate(i))
        Next
        FileClose(1)
        '************************************************************************************************************************
        '   社保係数　2013/03/18
        '************************************************************************************************************************
        Datashoki(8)
        If Val(Trim(kaidata.yuu1)) = 223 Then
            dummyshahodata.kenporitu = 100.2
        Else
            dummyshahodata.kenporitu = 99.8
        End If
        dummyshahodata.kaigoritu = 16
        dummyshahodata.kouseiritu = 183
        dummyshahodata.koyourituA = 6
        dummyshahodata.koyourituB = 7
        fpath = kuriname & "\shaho.kyu" '社保係数
        FileOpen(1, fpath, OpenMode.Random, , , Len(dummyshahodata))
        ' Writes 13 records, record i carrying tuki i-1 (0 to 12). The checks for months 3, 4 and
        ' 9 assign the rate fields the same values set before the loop, so as written every record
        ' carries the same rates and only tuki differs.
        For i = 1 To 13
            dummyshahodata.tuki = i - 1
            If dummyshahodata.tuki = 3 Then
                If Val(Trim(kaidata.yuu1)) = 223 Then
                    dummyshahodata.kenporitu = 100.2
                Else
                    dummyshahodata.kenporitu = 99.8
                End If
                dummyshahodata.kaigoritu = 16
            End If
            If dummyshahodata.tuki = 4 Then
                dummyshahodata.koyourituA = 6
                dummyshahodata.koyourituB = 7
            End If
            If dummyshahodata.tuki = 9 Then
                dummyshahodata.kouseiritu = 183
            End If
            FilePut(1, dummyshahodata, i)
        Next
        FileClose(1)
        '************************************************************************************************************************
        '   初期補助科目　2013/03/18
        '************************************************************************************************************************
        fpath = kuriname & "\siwake.hoj" '補助科目
        dpath = taihiDR & "\hojo.dum" '補助科目　転記
        ' Like the earlier copies, this is skipped if siwake.hoj already exists in the new folder.
        System.IO.File.Copy(dpath, fpath)
        '************************************************************************************************************************
        '   賞与項目　2013/03/18
        '************************************************************************************************************************
        fpath = kuriname & "\shouyo.mei" '賞与項目名
        ' Writes the four bonus item names that Yomikomi reads back into shomeishou.
        FileOpen(1, fpath, OpenMode.Output)
        For i = 1 To 4
            Write(1, shomeishou(i))
        Next
        FileClose(1)

        fpath = kuriname & "\kyusettei.kyu"
        dpath = taihiDR & "\kyusettei.dum"
        System.IO.File.Copy(dpath, fpath)
    End Sub
    '************************************************************************************************************************
    '   大事にしたかった！残念！  2013/03/19
    '************************************************************************************************************************
    Sub Yomikomi()
        ' Loads the source year from Fname: it copies the source files into taihiDR under the
        ' names Kakikomi reads, fills the shared tables from the text and account files, and
        ' rebuilds kurikubun.dum with one marker per employee. Every copy passes True as the
        ' overwrite argument, so a repeated run replaces the staged files.
        Dim fpath As String, fnum1 As Integer, n As Integer, ssha As Integer, i As Integer, dpath As String
        Dim spath As String = ""
        fnum1 = FreeFile()
        ' From here on, a missing source file or failed read skips only that statement and the
        ' load continues.
        On Error Resume Next
        '************************************************************************************************************************
        '   給与項目ファイル　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\kyushogo.kyu" '給与項目ファイル　転記  KURIKOSI.BAS
        ' Staged as kyushogo.zen, which Kakikomi copies into the new folder.
        dpath = taihiDR & "\kyushogo.zen"
        System.IO.File.Copy(fpath, dpath, True)
        ' The source t1 to t12 become the staged z1 to z12.
        For n = 1 To 12
            fpath = Fname & "\tukikyuyo.t" & LTrim(Str(n))
            dpath = taihiDR & "\tukikyuyo.z" & LTrim(Str(n))
            System.IO.File.Copy(fpath, dpath, True)
        Next
        '************************************************************************************************************************
        '   個人基礎ファイル　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\kojinkiso.kyu"
        ' kojinkiso.kyu is staged twice: as kojinkiso.zen, which Kakikomi copies as is, and as
        ' kojinkiso.dum, which the marker loop below and Kakikomi read record by record.
        dpath = taihiDR & "\kojinkiso.zen"
        System.IO.File.Copy(fpath, dpath, True)
        '   個人基礎section 2004/09/30
        fpath = Fname & "\mynumdata1.kyu"
        dpath = taihiDR & "\mynumdata1.dum"
        System.IO.File.Copy(fpath, dpath, True)
        fpath = Fname & "\mynumdata2.kyu"
        dpath = taihiDR & "\mynumdata2.dum"
        System.IO.File.Copy(fpath, dpath, True)
        '   個人基礎section 2004/09/30
        fpath = Fname & "\kojinkiso.kyu"
        dpath = taihiDR & "\kojinkiso.dum"
        System.IO.File.Copy(fpath, dpath, True)
        ' The marker file is rebuilt only when there are employees; with maxsha 0, any earlier
        ' kurikubun.dum is left as it is.
        If kaidata.maxsha >= 1 Then
            FileOpen(5, taihiDR & "\kojinkiso.dum", OpenMode.Random, , , Len(kojindata))
            FileOpen(fnum1, taihiDR & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))

            For n = 1 To kaidata.maxsha
                Datashoki(5)
                ' Personal record n gives marker record n, so the two files are paired by
                ' position.
                FileGet(5, kojindata, n)
                dummykurikubun.kubun = 0
                dummykurikubun.shano = 0
                dummykurikubun.shanamae = ""
                dummykurikubun.shanyugen = 0
                dummykurikubun.shanyusha = ""
                dummykurikubun.shataigen = 0
                dummykurikubun.shataisha = ""
                ' An employee is marked 1 when characters 3 to 6 of shataisha give a number of at
                ' least 1, and 0 otherwise; Kakikomi carries forward only those marked 0.
                If Val(Mid(kojindata.shataisha, 3, 4)) >= 1 Then
                    dummykurikubun.kubun = 1
                Else
                    dummykurikubun.kubun = 0
                End If

                ' datano keeps the employee's position n in the personal file.
                dummykurikubun.datano = n
                dummykurikubun.shano = kojindata.shano
                dummykurikubun.shanamae = kojindata.shanamae
                dummykurikubun.shanyugen = kojindata.shanyugen
                dummykurikubun.shanyusha = kojindata.shanyusha
                dummykurikubun.shataigen = kojindata.shataigen
                dummykurikubun.shataisha = kojindata.shataisha
                ' Written at the same position n, so Kubunnyusen and Kakikomi can address the
                ' marker by record number.
                FilePut(fnum1, dummykurikubun, n)
            Next
            FileClose(fnum1)
            FileClose(5)
        End If
        '************************************************************************************************************************
        '   賞与ファイル　2013/03/19
        '************************************************************************************************************************
        For n = 1 To 4
            fpath = Fname & "\shouyo.k" & LTrim(Str(n))
            dpath = taihiDR & "\shouyo.k" & LTrim(Str(n))
            System.IO.File.Copy(fpath, dpath, True)
        Next
        For n = 1 To 4
            fpath = Fname & "\shouyo.k" & LTrim(Str(n))
            dpath = taihiDR & "\shouyo.z" & LTrim(Str(n))
            System.IO.File.Copy(fpath, dpath, True)
        Next
        '************************************************************************************************************************
        '   給与定型ファイル　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\kyuyo.tea" '給与定型　転記
        ' Reads the 25 values that Kakikomi writes with Write into kyuyoteate.
        FileOpen(3, fpath, OpenMode.Input)
        For n = 1 To 25
            Input(3, kyuyoteate(n))
        Next
        FileClose(3)
        '************************************************************************************************************************
        '   賞与定型ファイル　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\shouyo.tea" '賞与定型　転記
        ' Reads the 20 values that Kakikomi writes into shouyoteate.
        FileOpen(4, fpath, OpenMode.Input)
        For n = 1 To 20
            Input(4, shouyoteate(n))

        Next
        FileClose(4)
        '************************************************************************************************************************
        '   月給与ファイル　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\tukikyuyo.t12"
        dpath = taihiDR & "\tukikyuyo.dum"
        System.IO.File.Copy(fpath, dpath, True)
        '************************************************************************************************************************
        '   給与所得者　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\kyuden.kam"
        ' Loads records 1 to 12 into kyudenkamoku, the count Kakikomi writes back.
        FileOpen(1, fpath, OpenMode.Random, , , Len(filekamoku)) '*5
        For n = 1 To 12
            FileGet(1, filekamoku, n)
            kyudenkamoku(n) = filekamoku
        Next
        FileClose(1)
        '************************************************************************************************************************
        '   賞与所得者　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\shoden.kam"
        ' Loads records 1 to 9 into shodenkamoku.
        FileOpen(1, fpath, OpenMode.Random, , , Len(filekamoku)) '*5
        For n = 1 To 9
            FileGet(1, filekamoku, n)
            shodenkamoku(n) = filekamoku
        Next
        FileClose(1)
        '************************************************************************************************************************
        '   仕訳勘定科目　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\siwake.kam"
        ' Loads records 1 to 197 into kamoku.
        FileOpen(1, fpath, OpenMode.Random, , , Len(filekamoku)) '*5
        For n = 1 To 197
            FileGet(1, filekamoku, n)
            kamoku(n) = filekamoku
        Next
        FileClose(1)
        '************************************************************************************************************************
        '   初期補助科目　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\siwake.hoj" '転記
        ' Staged as hojo.dum, which Kakikomi copies into siwake.hoj.
        dpath = taihiDR & "\hojo.dum"
        System.IO.File.Copy(fpath, dpath, True)
        '************************************************************************************************************************
        '   賞与項目　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\shouyo.mei" '賞与項目名
        ' spath is reused as the buffer for each of the four names.
        FileOpen(1, fpath, OpenMode.Input)
        For n = 1 To 4
            Input(1, spath)
            shomeishou(n) = spath
        Next
        FileClose(1)
        '************************************************************************************************************************
        '   追加項目用　2013/03/19
        '************************************************************************************************************************
        fpath = Fname & "\kyusettei.kyu"
        ' Staged as kyusettei.dum, which Kakikomi copies into the new folder.
        dpath = taihiDR & "\kyusettei.dum"
        System.IO.File.Copy(fpath, dpath, True)

        Houteidata(0)

    End Sub

End Module
