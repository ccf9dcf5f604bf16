' Carries payroll data from one year into the next. yomikomi copies a saved year's files from the
' Fname folder into the work folder taihiDR, reloads in-memory tables and builds the per-employee
' carryover file kurikubun.dum. kubunnyusen pages that file ten records at a time into the
' kurikubun array. kakikomi then writes the new year into the kuriname folder, keeping only
' employees whose carryover record has kubun 0 and renumbering them from 1 in file order.
' kaidata.maxsha gives the employee count for all three routines, and kakikomi replaces it with
' the kept count.
Option Strict Off
Option Explicit On
Imports System.IO
Module kurikosi

    ''' <summary>
    ''' One fixed-length record of kurikubun.dum per employee, which yomikomi writes at the
    ''' employee's position in kojinkiso.dum; the fixed-length strings keep Len() constant, and
    ''' Len() sets the random-access record size.
    ''' </summary>
    Structure TGkurikubun
        Dim datano As Integer           '社員データのレコード番号
        ''' <summary>
        ''' yomikomi also writes 1 here for an employee with a retirement date, and kubunnyusen
        ''' fills empty slots with 9; kakikomi carries forward only records holding 0.
        ''' </summary>
        Dim kubun As Integer            'データの区分  0:有効 9:無効(削除)
        Dim shano As Integer            '整理番号
        <VBFixedString(20)> Dim shanamae As String       '社員氏名
        Dim shanyugen As Integer        '社員雇入元号
        <VBFixedString(6)> Dim shanyusha As String       '社員雇入年月
        Dim shataigen As Integer        '社員退職元号
        <VBFixedString(6)> Dim shataisha As String       '社員退職年月
    End Structure
    ''' <summary>
    ''' Ten-slot page of carryover records filled by kubunnyusen; slot j holds the record that was
    ''' at hyouno+j when the page was loaded.
    ''' </summary>
    Public kurikubun(9) As TGkurikubun
    ''' <summary>
    ''' Shared buffer for every FileGet and FilePut on kurikubun.dum; its Len() also gives that
    ''' file's record length.
    ''' </summary>
    Public dummykurikubun As TGkurikubun
    ''' <summary>
    ''' 1-based record number where the next page starts; each kubunnyusen call with employees
    ''' present advances it by ten, so the caller sets it before the first page.
    ''' </summary>
    Public hyouno As Integer
    Public dummykaidata As TGkaishadata
    Public kuriname As String                                                       '繰越し先ディレクトリ
    ''' <summary>
    ''' Work folder holding the .dum, .zen and .z files that yomikomi fills and kakikomi reads.
    ''' </summary>
    Public taihiDR As String

    Public Sub kubunnyusen()
        '区分入れ線
        Dim dataname As String
        Dim kuriipcn As Integer
        Dim i As Integer                                                            'ループ用
        Dim j As Integer
        kuriipcn = FreeFile()

        j = 0
        ' With no employees the file is not opened, and neither the array nor hyouno changes.
        If kaidata.maxsha >= 1 Then
            '繰越し区分データ
            dataname = taihiDR & "\" & "kurikubun.dum"              '繰越し区分データをオープン
            FileOpen(kuriipcn, dataname, OpenMode.Random, , , Len(dummykurikubun))
            ' The loop bounds are fixed when it starts, and hyouno rises together with i, so the
            ' check below compares the current record number with maxsha. Example: hyouno 11 and
            ' maxsha 13 loads records 11 to 13 into slots 0 to 2, leaves slots 3 to 9 blank with
            ' kubun 9, and ends with hyouno 21.
            For i = hyouno To hyouno + 9
                ' Each slot is cleared first, so a slot past the last employee shows as an invalid
                ' blank record instead of data left over from an earlier page.
                Fenladex.kurikosi.kurikubun(j).datano = 0
                Fenladex.kurikosi.kurikubun(j).kubun = 9
                Fenladex.kurikosi.kurikubun(j).shano = 0
                Fenladex.kurikosi.kurikubun(j).shanamae = ""
                Fenladex.kurikosi.kurikubun(j).shanyugen = 0
                Fenladex.kurikosi.kurikubun(j).shanyusha = ""
                Fenladex.kurikosi.kurikubun(j).shataigen = 0
                Fenladex.kurikosi.kurikubun(j).shataisha = ""
                If kaidata.maxsha >= hyouno Then
                    FileGet(kuriipcn, dummykurikubun, i)
                    Fenladex.kurikosi.kurikubun(j) = dummykurikubun
                End If
                hyouno = hyouno + 1
                j += 1
            Next i
            FileClose(kuriipcn)
        End If
    End Sub

    ''' <summary>
    ''' Needs kurikubun.dum and tukikyuyo.dum already built in the work folder by yomikomi; it loops
    ''' over the old kaidata.maxsha and then replaces it with the number of kept employees.
    ''' </summary>
    Public Sub kakikomi()
        '繰越し
        Dim kuriipcn As Integer
        Dim i As Integer                                                            'ループ用
        Dim names As String
        Dim namea As String
        Dim w31 As Integer
        Dim dataname As String
        Dim s1 As Integer
        Dim s2 As Integer

        ' A failing copy, open or read does not stop the routine; execution continues at the next
        ' statement.
        On Error Resume Next

        'モジュール部 

        dataname = taihiDR & "\" & "kurikubun.dum"                              '繰越し区分データ
        kuriipcn = FreeFile()

        names = kuriname & "\" & "kyushogo.zen"                        '給与諸元をコピー
        namea = taihiDR & "\" & "kyushogo.zen"
        File.Copy(namea, names)

        For i = 1 To 12
            names = kuriname & "\" & "tukikyuyo.z" & LTrim(Str(i))                     '月別給与支払データをコピー
            namea = taihiDR & "\" & "tukikyuyo.z" & LTrim(Str(i))
            File.Copy(namea, names)
        Next i

        names = kuriname & "\" & "kojinkiso.zen"                       '個人基礎データをコピー
        namea = taihiDR & "\" & "kojinkiso.zen"
        File.Copy(namea, names)

        ' Copies in the opposite direction: the December file just placed in kuriname becomes
        ' tukikyuyo.dum in the work folder, the source for the new t0 and for the monthly standard
        ' amounts below.
        names = kuriname & "\" & "tukikyuyo.z12"
        namea = taihiDR & "\" & "tukikyuyo.dum"
        File.Copy(names, namea)

        names = kuriname & "\" & "tukikyuyo.t0"                        '月別給与支払データをコピー
        namea = taihiDR & "\" & "tukikyuyo.dum"
        FileOpen(kuriipcn, dataname, OpenMode.Random, , , Len(dummykurikubun))
        FileOpen(5, namea, OpenMode.Random, , , Len(kyuyo))
        FileOpen(6, names, OpenMode.Random, , , Len(kyuyo))
        s2 = 0
        ' Compaction pattern used by every loop below: scan all maxsha carryover records in order,
        ' skip any whose kubun is not 0, and write the kept ones to consecutive records counted by
        ' s2. Example: kubun 0, 1, 0 for three employees gives new records 1 and 2.
        For s1 = 1 To kaidata.maxsha
            FileGet(kuriipcn, dummykurikubun, s1)
            If dummykurikubun.kubun = 0 Then
                datashoki(1)
                ' Salary and bonus records are fetched by the employee's shano, not by the loop
                ' position s1.
                FileGet(5, kyuyo, dummykurikubun.shano)
                s2 = s2 + 1
                FilePut(6, kyuyo, s2)
            End If
        Next s1
        FileClose(kuriipcn)
        FileClose(5)
        FileClose(6)
        '前年の給与支払データ
        For i = 1 To 12
            names = kuriname & "\" & "tukikyuyo.t" & LTrim(Str(i))                     '月別給与支払データをコピー
            namea = taihiDR & "\" & "tukikyuyo.dum"
            ' s2 restarts for each month, so every month file numbers the kept employees
            ' identically.
            s2 = 0
            FileOpen(kuriipcn, dataname, OpenMode.Random, , , Len(dummykurikubun))
            FileOpen(5, namea, OpenMode.Random, , , Len(dummykyuyo))
            FileOpen(6, names, OpenMode.Random, , , Len(kyuyo))
            For s1 = 1 To kaidata.maxsha
                FileGet(kuriipcn, dummykurikubun, s1)
                If dummykurikubun.kubun = 0 Then
                    datashoki(1)
                    FileGet(5, dummykyuyo, dummykurikubun.shano)
                    s2 = s2 + 1
                    ' Only these two standard-amount fields come from December; the rest of each
                    ' record is whatever datashoki(1) leaves in kyuyo.
                    kyuyo.hyoujunkenpo = dummykyuyo.hyoujunkenpo
                    kyuyo.hyoujunkousei = dummykyuyo.hyoujunkousei
                    FilePut(6, kyuyo, s2)
                End If
            Next s1
            FileClose(kuriipcn)
            FileClose(5)
            FileClose(6)
        Next i
        For i = 1 To 4                                                      '賞与データをコピー
            namea = taihiDR & "\" & "shouyo.z" & LTrim(Str(i))
            names = kuriname & "\" & "shouyo.z" & LTrim(Str(i))
            File.Copy(namea, names)
        Next i

        ' w31 runs from 5 to 8, so work files k1 to k4 land in k5 to k8 of the new year; for
        ' example, w31 6 reads shouyo.k2 and writes shouyo.k6.
        For w31 = 5 To 8
            s2 = 0
            namea = taihiDR & "\" & "shouyo.k" & LTrim(Str(w31 - 4))
            names = kuriname & "\" & "shouyo.k" & LTrim(Str(w31))
            FileOpen(kuriipcn, dataname, OpenMode.Random, , , Len(dummykurikubun))
            FileOpen(5, namea, OpenMode.Random, , , Len(shouyo))
            FileOpen(6, names, OpenMode.Random, , , Len(shouyo))
            For s1 = 1 To kaidata.maxsha
                FileGet(kuriipcn, dummykurikubun, s1)
                If dummykurikubun.kubun = 0 Then                                        'データ有効
                    FileGet(5, shouyo, dummykurikubun.shano)
                    s2 = s2 + 1
                    FilePut(6, shouyo, s2)
                End If
            Next s1
            FileClose(kuriipcn)
            FileClose(5)
            FileClose(6)
        Next w31
        ' k1 to k4 of the new year get one record per kept employee, each being the shouyo buffer
        ' as datashoki(2) leaves it.
        For w31 = 1 To 4
            s2 = 0
            names = kuriname & "\" & "shouyo.k" & LTrim(Str(w31))
            FileOpen(kuriipcn, dataname, OpenMode.Random, , , Len(dummykurikubun))
            FileOpen(6, names, OpenMode.Random, , , Len(shouyo))
            For s1 = 1 To kaidata.maxsha
                FileGet(kuriipcn, dummykurikubun, s1)
                If dummykurikubun.kubun = 0 Then                                        'データ有効
                    datashoki(2)
                    s2 = s2 + 1
                    FilePut(6, shouyo, s2)
                End If
            Next s1
            FileClose(kuriipcn)
            FileClose(6)
        Next w31

        s2 = 0
        dataname = taihiDR & "\" & "kurikubun.dum"
        FileOpen(kuriipcn, dataname, OpenMode.Random, , , Len(dummykurikubun))
        '新マイナンバーデータ
        FileOpen(5, taihiDR & "\" & "kojinkiso.dum", OpenMode.Random, , , Len(kojindata))                                        '個人基礎データ
        FileOpen(9, taihiDR & "\" & "mynumdata1.dum", OpenMode.Random, , , Len(dummymynumber1))                                   'マイナンバー1
        FileOpen(11, taihiDR & "\" & "mynumdata2.dum", OpenMode.Random, , , Len(dummymynumber2))                                  'マイナンバー2
        FileOpen(7, kuriname & "\" & "kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
        FileOpen(10, kuriname & "\" & "mynumdata1.kyu", OpenMode.Random, , , Len(dummymynumber1))
        FileOpen(12, kuriname & "\" & "mynumdata2.kyu", OpenMode.Random, , , Len(dummymynumber2))
        ' Personal and my-number records are read at position s1, the datano that yomikomi stored.
        ' They are written at the new position, with shano and shacode renumbered to equal that
        ' new record number.
        For s1 = 1 To kaidata.maxsha
            FileGet(kuriipcn, dummykurikubun, s1)
            If dummykurikubun.kubun = 0 Then
                datashoki(10)
                FileGet(5, kojindata, s1)
                FileGet(9, dummymynumber1, s1)
                FileGet(11, dummymynumber2, s1)


                datashoki(10)
                s2 = s2 + 1
                kojindata.shano = s2
                kojindata.shacode = s2
                FilePut(7, kojindata, s2)
                FilePut(10, dummymynumber1, s2)
                FilePut(12, dummymynumber2, s2)
            End If
        Next s1

        FileClose(kuriipcn)
        FileClose(5)
        FileClose(7)
        FileClose(9)
        FileClose(10)
        FileClose(11)
        FileClose(12)
        ' Must come after the loops, which all ran over the old count; the company record written
        ' below stores this new one.
        kaidata.maxsha = s2                                             'データ変換後の社員数

        'モジュール終わり


        i = CInt(CDbl(kaidata.nen) + 1)
        ' Str puts a leading space before a positive number, hence Trim; for example, nen "5"
        ' becomes 6 and is stored as "6".
        kaidata.nen = Trim(Str(i))                                        '会社データの繰越し年を1年追加 
        dataname = kuriname & "\" & "kyushogo.kyu"
        FileOpen(2, dataname, OpenMode.Random, , , Len(kaidata))
        ' The company record is always record 1 of its file; the same holds for houteityou.kai
        ' below.
        FilePut(2, kaidata, 1)
        FileClose(2)

        houteikaisha.nen = Trim(Str(Val(houteikaisha.nen) + 1))                              '法定調書の会社データの年を1年追加 
        dataname = kuriname & "\" & "houteityou.kai"
        FileOpen(2, dataname, OpenMode.Random, , , Len(houteikaisha))
        FilePut(2, houteikaisha, 1)
        FileClose(2)


        '勘定科目　コードは変更しない
        dataname = kuriname & "\" & "siwake.kam"
        FileOpen(1, dataname, OpenMode.Random, , , Len(filekamoku))
        ' The counts 197, 12 and 9 here must match the ones yomikomi reads back from the same
        ' files.
        For i = 1 To 197
            filekamoku = kamoku(i)
            FilePut(1, filekamoku, i)
        Next i
        FileClose(1)

        dataname = kuriname & "\" & "kyuden.kam"
        FileOpen(1, dataname, OpenMode.Random, , , Len(filekamoku))
        For i = 1 To 12
            filekamoku = kyudenkamoku(i)
            FilePut(1, filekamoku, i)
        Next i
        FileClose(1)

        dataname = kuriname & "\" & "shoden.kam"
        FileOpen(1, dataname, OpenMode.Random, , , Len(filekamoku))
        For i = 1 To 9
            filekamoku = shodenkamoku(i)
            FilePut(1, filekamoku, i)
        Next i
        FileClose(1)

        dataname = kuriname & "\" & "kyuyo.tea"
        ' Write produces comma-delimited quoted values that yomikomi reads back with Input, with
        ' 25 and 20 entries on both sides.
        FileOpen(1, dataname, OpenMode.Output)
        For i = 1 To 25
            Write(1, kyuyoteate(i))
        Next i
        FileClose(1)

        dataname = kuriname & "\" & "shouyo.tea"
        FileOpen(1, dataname, OpenMode.Output)
        For i = 1 To 20
            Write(1, shouyoteate(i))
        Next i
        FileClose(1)

        ' The rates are fixed constants; only kenporitu varies, depending on whether yuu1's
        ' numeric value is 223.
        datashoki(8)
        If Val(Trim(kaidata.yuu1)) = 223 Then
            dummyshahodata.kenporitu = 99.2
        Else
            dummyshahodata.kenporitu = 99.1
        End If
        dummyshahodata.kaigoritu = 15.9
        dummyshahodata.kouseiritu = 183
        dummyshahodata.koyourituA = 5.5
        dummyshahodata.koyourituB = 6.5
        dataname = kuriname & "\" & "shaho.kyu"
        FileOpen(1, dataname, OpenMode.Random, , , Len(dummyshahodata))
        ' Writes 13 records with tuki 0 to 12. The resets at tuki 3, 4 and 9 assign the same
        ' constants set above, so all records carry the same rates and differ only in tuki.
        For i = 1 To 13
            dummyshahodata.tuki = i - 1
            If dummyshahodata.tuki = 3 Then
                If Val(Trim(kaidata.yuu1)) = 223 Then
                    dummyshahodata.kenporitu = 99.2
                Else
                    dummyshahodata.kenporitu = 99.1
                End If
                dummyshahodata.kaigoritu = 15.9
            End If
            If dummyshahodata.tuki = 4 Then
                dummyshahodata.koyourituA = 5.5
                dummyshahodata.koyourituB = 6.5
            End If
            If dummyshahodata.tuki = 9 Then
                dummyshahodata.kouseiritu = 183
            End If
            FilePut(1, dummyshahodata, i)
        Next i
        FileClose(1)


        names = kuriname & "\" & "siwake.hoj"                            'コードファイルをコピー
        namea = taihiDR & "\" & "hojo.dum"
        File.Copy(namea, names)

        ' Four bonus names, which yomikomi reads back with Input in the same order.
        dataname = kuriname & "\" & "shouyo.mei"                            '賞与名称テーブル
        FileOpen(1, dataname, OpenMode.Output)
        For i = 1 To 4
            Write(1, shomeishou(i))
        Next i
        FileClose(1)

        names = kuriname & "\" & "kyusettei.kyu"                        '給与所得控除額テーブル
        namea = taihiDR & "\" & "kyusettei.dum"
        File.Copy(namea, names)

    End Sub
    '-------------------------------------------------------------
    Public Sub yomikomi()
        '前年データの読込み
        Dim dataname As String
        Dim namea As String
        Dim yominame As String = ""
        Dim chekname As String = ""
        Dim ipcn As Integer = FreeFile()
        Dim s1 As Integer
        Dim wf1 As String = ""

        ' As in kakikomi, an error skips only the failing statement.
        On Error Resume Next

        'モジュール部

        dataname = Fname & "\" & "kyushogo.kyu"            '給与諸元
        namea = taihiDR & "\" & "kyushogo.zen"
        ' The True argument overwrites the work copy, so reloading a year replaces earlier work
        ' files.
        File.Copy(dataname, namea, True)

        For s1 = 1 To 12                                                            '月の給与支払データ
            dataname = Fname & "\" & "tukikyuyo.t" & LTrim(Str(s1))
            ' Month files t1 to t12 of the loaded year become z1 to z12 in the work folder, which
            ' kakikomi later copies unchanged into the new year.
            namea = taihiDR & "\" & "tukikyuyo.z" & LTrim(Str(s1))
            File.Copy(dataname, namea, True)                                         '全年データ
        Next

        dataname = Fname & "\" & "kojinkiso.kyu"
        namea = taihiDR & "\" & "kojinkiso.zen"
        File.Copy(dataname, namea, True)

        dataname = Fname & "\" & "mynumdata1.kyu"
        namea = taihiDR & "\" & "mynumdata1.dum"
        File.Copy(dataname, namea, True)

        dataname = Fname & "\" & "mynumdata2.kyu"
        namea = taihiDR & "\" & "mynumdata2.dum"
        File.Copy(dataname, namea, True)

        '区分入れ線
        dataname = Fname & "\" & "kojinkiso.kyu"                    '個人基礎データをオープン
        namea = taihiDR & "\" & "kojinkiso.dum"
        File.Copy(dataname, namea, True)

        ' The count comes from kaidata.maxsha as it stands, so kaidata must already hold the
        ' loaded year's company data.
        If kaidata.maxsha >= 1 Then
            FileOpen(5, taihiDR & "\" & "kojinkiso.dum", OpenMode.Random, , , Len(kojindata))
            '繰越し区分データ
            FileOpen(ipcn, taihiDR & "\" & "kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))
            For s1 = 1 To kaidata.maxsha
                datashoki(5)
                FileGet(5, kojindata, s1)                        '個人基礎データ

                ' Every field is reset before filling, so no value from the previous employee
                ' survives in the shared buffer.
                dummykurikubun.kubun = 0
                dummykurikubun.shano = 0
                dummykurikubun.shanamae = ""
                dummykurikubun.shanyugen = 0
                dummykurikubun.shanyusha = ""
                dummykurikubun.shataigen = 0
                dummykurikubun.shataisha = ""

                ' Characters 3 to 6 of the retirement field decide the class: a numeric value of 1
                ' or more marks the employee retired (kubun 1), which excludes them from kakikomi,
                ' while blank or zero digits give Val 0 and kubun 0.
                If Val(Mid(kojindata.shataisha, 3, 4)) >= 1 Then
                    dummykurikubun.kubun = 1
                Else
                    dummykurikubun.kubun = 0
                End If
                ' datano keeps the position in kojinkiso.dum, the same position kakikomi uses to
                ' read personal and my-number records.
                dummykurikubun.datano = s1
                dummykurikubun.shano = kojindata.shano                    '整理番号
                dummykurikubun.shanamae = kojindata.shanamae                      '社員氏名
                dummykurikubun.shanyugen = kojindata.shanyugen                      '社員雇入元号
                dummykurikubun.shanyusha = kojindata.shanyusha              '社員雇入年月
                dummykurikubun.shataigen = kojindata.shataigen                        '社員退職元号
                dummykurikubun.shataisha = kojindata.shataisha              '社員退職年月

                FilePut(ipcn, dummykurikubun, s1)
            Next s1
            FileClose(ipcn)
            FileClose(5)
        End If
        For s1 = 1 To 4                                                               '前年賞与データ
            dataname = Fname & "\" & "shouyo.k" & LTrim(Str(s1))              '全年データ
            namea = taihiDR & "\" & "shouyo.k" & LTrim(Str(s1))
            File.Copy(dataname, namea, True)
        Next

        ' The same bonus files are copied a second time as z1 to z4, which kakikomi copies
        ' unchanged into the new year while k1 to k4 become k5 to k8.
        For s1 = 1 To 4                                                            '賞与当宙データ
            dataname = Fname & "\" & "shouyo.k" & LTrim(Str(s1))
            namea = taihiDR & "\" & "shouyo.z" & LTrim(Str(s1))
            File.Copy(dataname, namea, True)
        Next
        '前年の給与支払表のコピー
        yominame = Fname & "\" & "kyuyo.tea"                             '給与支払表
        FileOpen(3, yominame, OpenMode.Input)
        For s1 = 1 To 25
            Input(3, kyuyoteate(s1))
        Next
        FileClose(3)
        yominame = Fname & "\" & "shouyo.tea"                             '賞与支払表
        FileOpen(4, yominame, OpenMode.Input)
        For s1 = 1 To 20
            Input(4, shouyoteate(s1))
        Next
        FileClose(4)
        '繰入れ前に戻ちす
        dataname = Fname & "\" & "tukikyuyo.t12"
        namea = taihiDR & "\" & "tukikyuyo.dum"
        File.Copy(dataname, namea, True)

        '勘定科目　コードは変更しない
        yominame = Fname & "\" & "kyuden.kam"
        FileOpen(1, yominame, OpenMode.Random, , , Len(filekamoku))
        ' Reads the same record counts that kakikomi writes, filling the shared tables that
        ' kakikomi later writes back.
        For s1 = 1 To 12
            FileGet(1, filekamoku, s1)
            kyudenkamoku(s1) = filekamoku
        Next s1
        FileClose(1)

        yominame = Fname & "\" & "shoden.kam"
        FileOpen(1, yominame, OpenMode.Random, , , Len(filekamoku))
        For s1 = 1 To 9
            FileGet(1, filekamoku, s1)
            shodenkamoku(s1) = filekamoku
        Next s1
        FileClose(1)

        yominame = Fname & "\" & "siwake.kam"
        FileOpen(1, yominame, OpenMode.Random, , , Len(filekamoku))
        For s1 = 1 To 197
            FileGet(1, filekamoku, s1)
            kamoku(s1) = filekamoku
        Next s1
        FileClose(1)

        dataname = Fname & "\" & "siwake.hoj"                            'コードファイルをコピー
        namea = taihiDR & "\" & "hojo.dum"
        File.Copy(dataname, namea, True)

        yominame = Fname & "\" & "shouyo.mei"                            '賞与名称テーブル
        FileOpen(1, yominame, OpenMode.Input)
        For s1 = 1 To 4
            ' Input reads one comma-delimited field per call, matching the Write calls in
            ' kakikomi.
            Input(1, wf1)
            shomeishou(s1) = wf1
        Next s1
        FileClose(1)

        dataname = Fname & "\" & "kyusettei.kyu"                           '給与所得控除額テーブル
        namea = taihiDR & "\" & "kyusettei.dum"
        File.Copy(dataname, namea, True)

        houteidata(0)

        'モジュール終わり

    End Sub

End Module
