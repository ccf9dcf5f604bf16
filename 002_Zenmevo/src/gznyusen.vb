' Keeps a set of fixed-length random-access files in the folder named by Fname, holding one record
' per employee or per period, and moves records between those files and module-level structure
' variables that callers read and edit. gzdatanyusen is a dispatcher: its argument picks one
' action, such as creating every file, rebuilding the datateigi name table, reading or writing one
' employee's record at the number in kojindata.shano, or summing amounts across all periods.
' gzdatashoki clears one shared variable, and most read cases call it first so fields from an
' earlier record cannot leak through. Callers must set kojindata.shano, dummytuki, koujokai or
' maedummykai before the cases that use them, and must store an edited variable with the matching
' write case.
Imports Zenmevo.datateigi
Module gznyusen
    ''' <summary>
    ''' Record layout of kyuteigenzei.kyu, one record per employee at the record number equal to the
    ''' employee number. VBFixedString keeps each name field at 20 characters, so Len(teigendata)
    ''' and every record offset stay fixed. Case 1 copies nyukakunin into the name table flag, and
    ''' case 6 sets zangaku as genzeigaku minus the claimed amounts.
    ''' </summary>
    Public Structure TGteigenodata
        Dim nyukakunin As Integer
        Dim shano As Integer
        Dim shacode As Integer
        <VBFixedString(20)> Dim shanamae As String
        <VBFixedString(20)> Dim shahuri As String
        Dim kazu As Integer
        Dim genzeigaku As Decimal
        Dim zangaku As Decimal
    End Structure

    ''' <summary>
    ''' Layout shared by the 13 monthly files (.t0 to .t12) and the 4 bonus files (.k1 to .k4), each
    ''' holding one record per employee. Case 6 adds up toukoujo from every record whose nyukakunin
    ''' is 1.
    ''' </summary>
    Public Structure TGteigengaku
        Dim nyukakunin As Integer
        Dim koujokai As Integer
        Dim shano As Integer
        Dim shacode As Integer
        <VBFixedString(20)> Dim shanamae As String
        <VBFixedString(20)> Dim shahuri As String
        Dim maegenzeizan As Decimal
        Dim maegensenzei As Decimal
        Dim toukoujo As Decimal
        Dim sasihikigensen As Decimal
        Dim touzanteigen As Decimal
        <VBFixedString(6)> Dim shikyuhi As String
    End Structure

    ''' <summary>
    ''' Record layout of nentyougenzeisei.kyu, read by case 31 and written by case 32 at the
    ''' employee's record number.
    ''' </summary>
    Public Structure TGnenteigendata
        Dim nyukakunin As Integer
        Dim shano As Integer
        Dim shacode As Integer
        Dim genzeigaku As Decimal
        Dim nenshotokuzei As Decimal
        Dim koujogaku As Decimal
        Dim zangaku As Decimal
    End Structure
    ''' <summary>
    ''' Layout of kyugenzeikahi.kai, created with 11 records where record n carries koujokai = n;
    ''' case 22 writes back to the slot given by its own koujokai field. In cases 30 and 33, shubetu
    ''' 1 selects a monthly file and any other value selects a bonus file, with shukyuutuki as the
    ''' file suffix.
    ''' </summary>
    Public Structure TGteigenkahi
        Dim nyukakunin As Integer
        Dim koujokai As Integer
        Dim shubetu As Integer
        Dim shukyuutuki As Integer
        <VBFixedString(6)> Dim shukyuutukihi As String
        Dim dummy As Integer
    End Structure
    ''' <summary>
    ''' Layout of the schedule files gztukikyuyokai.kai (12 records) and gzshouyokai.kai (4
    ''' records), addressed by dummytuki in cases 26 to 29.
    ''' </summary>
    Public Structure TGteigenokai
        Dim nyukakunin As Integer
        Dim tuki As Integer
        Dim kai As Integer
        Dim shubetu As Integer
    End Structure
    ''' <summary>
    ''' Single-record layout of teigenzeitugi.tug, kept at record 1 by every case that touches it;
    ''' case 0 seeds both fields with 1.
    ''' </summary>
    Public Structure TGteigentugi
        Dim nyukakunin As Integer
        Dim tuginokoujokai As Integer
    End Structure

    ''' <summary>
    ''' Shared buffers: each read case fills one of these and each write case stores it, so a caller
    ''' edits the buffer between a read and the matching write.
    ''' </summary>
    Public teigendata As TGteigenodata
    Public teigenkai As TGteigenokai
    Public dummyteigendata As TGteigenodata
    Public teigengaku As TGteigengaku
    Public dummyteigengaku As TGteigengaku
    Public teigenkahi As TGteigenkahi
    ''' <summary>
    ''' koujokai is the record number that case 21 reads. Cases 30 and 33 set it themselves before
    ''' calling case 21, and it stays changed after they return.
    ''' </summary>
    Public koujokai, tate, yoko As Integer
    Public teigentugi As TGteigentugi
    ''' <summary>
    ''' maedummykai supplies the record number that case 33 reads from kyugenzeikahi.kai.
    ''' </summary>
    Public dummyshikyukai, dummykai, maedummykai As Integer
    Public nenteigendata, goukeinenteigendata As TGnenteigendata

    '******************************************************************************
    '　処理概要：給与現在月ファイル処理
    '　　　引数：処理区分
    '　　　戻値：なし
    '******************************************************************************
    Public Sub gzdatanyusen(ByVal a As Integer)
        ' Each case opens its files, does one FileGet or FilePut (or a loop of them) and closes
        ' them again, so no handle stays open between calls. Record numbers start at 1, and the
        ' per-employee files are addressed by employee number rather than by search.
        Dim T1Sysfilename, Soufilename, jyno As String
        Dim sentaku As Integer
        ' This local tate hides the module-level tate, so case 22 writes only to the local copy.
        Dim i, i1, i2, tki, kai, jyo, tate As Integer
        Dim gakutadashi As Decimal
        Dim cnt1 As Integer

        ' Takes a free file number at entry for the cases that use sentaku. The other cases use
        ' fixed numbers 1, 2, 5, 6 and 7, and FileOpen fails on a number that is already open, so
        ' those must not be held open by the caller.
        Sentaku = FreeFile() 'ﾌｧｲﾙ所得
        Select Case a
            Case 0
                T1Sysfilename = Fname & "\kyuteigenzei.kyu"
                ' Initial setup runs only when kyuteigenzei.kyu is absent. Once it exists, case 0
                ' does nothing, and existing period files are left alone.
                If System.IO.File.Exists(T1Sysfilename) = False Then
                    If kaidata.maxsha >= 1 Then
                        Soufilename = Fname & "\kyuteigenzei.kyu"
                        jyno = Fname & "\kojinkiso.kyu"
                        FileOpen(sentaku, Soufilename, OpenMode.Random, , , Len(teigendata))
                        FileOpen(5, jyno, OpenMode.Random, , , Len(kojindata))
                        ' Builds one record per employee, numbered 1 to kaidata.maxsha, pairing
                        ' each position with the same position in kojinkiso.kyu.
                        For cnt1 = 1 To kaidata.maxsha
                            '社員の分は"0"へ
                            datashoki(5)
                            ' Clears the buffer each time so the flag, count and amounts start at
                            ' zero and only the identity fields come from the personal record.
                            gzdatashoki(0)
                            FileGet(5, kojindata, cnt1)
                            teigendata.shano = kojindata.shano
                            teigendata.shacode = kojindata.shacode
                            teigendata.shanamae = kojindata.shanamae
                            teigendata.shahuri = kojindata.shahuri
                            FilePut(sentaku, teigendata, cnt1)
                        Next
                        FileClose(5)
                        FileClose(Sentaku)
                    End If
                    '期移行データ作成
                    Call gzdatashoki(3)        '初期化
                    ' The monthly schedule gets 12 blank records, one per month, and the bonus
                    ' schedule below gets 4.
                    T1Sysfilename = Fname & "\gztukikyuyokai.kai"
                    FileOpen(1, T1Sysfilename, OpenMode.Random, , , Len(teigenkai))
                    'フィールドへのレコード書き込み
                    For tki = 1 To 12
                        FilePut(1, teigenkai, tki)
                    Next
                    '閉じる
                    FileClose(1)
                    '期移行データ作成
                    Call gzdatashoki(3)        '初期化
                    T1Sysfilename = Fname & "\gzshouyokai.kai"
                    FileOpen(1, T1Sysfilename, OpenMode.Random, , , Len(teigenkai))
                    'フィールドへのレコード書き込み
                    For tki = 1 To 4
                        FilePut(1, teigenkai, tki)
                    Next
                    '閉じる
                    FileClose(1)

                    '給与月次繰越ファイル作成
                    T1Sysfilename = Fname & "\teigenzeitugi.tug"
                    FileOpen(1, T1Sysfilename, OpenMode.Random, , , Len(teigentugi))
                    ' Starts the carry-over record with both fields at 1, so the first deduction
                    ' round is 1.
                    teigentugi.nyukakunin = 1
                    teigentugi.tuginokoujokai = 1
                    FilePut(1, teigentugi, 1)
                    FileClose(1)

                    T1Sysfilename = Fname & "\kyugenzeikahi.kai"
                    FileOpen(1, T1Sysfilename, OpenMode.Random, , , Len(teigenkahi))
                    'フィールドへのレコード書き込み
                    For kai = 1 To 11
                        ' Clears the record before numbering it, so record n is blank apart from
                        ' koujokai = n, which case 22 later relies on to find its slot.
                        Call gzdatashoki(2)
                        teigenkahi.koujokai = kai
                        FilePut(1, teigenkahi, kai)
                    Next
                    '閉じる
                    FileClose(1)
                    Call gzdatashoki(1)        '初期化
                    ' Creates 13 monthly files, suffixes 0 to 12. Str gives a leading space for
                    ' non-negative numbers and LTrim removes it, so tki = 5 gives " 5", then "5",
                    ' then gztukikyuyogenzei.t5.
                    For tki = 0 To 12
                        T1Sysfilename = Fname & "\gztukikyuyogenzei.t" & LTrim(Str(tki))
                        FileOpen(1, T1Sysfilename, OpenMode.Random, , , Len(teigengaku))
                        'フィールドへのレコード書き込み
                        For i = 1 To kaidata.maxsha
                            ' Writes the same blank buffer, cleared once before the loop, into
                            ' every employee's slot.
                            FilePut(1, teigengaku, i)
                        Next i
                        '閉じる
                        FileClose(1)
                    Next
                    For kai = 1 To 4
                        T1Sysfilename = Fname & "\gzshouyogenzei.k" & LTrim(Str(kai))
                        FileOpen(1, T1Sysfilename, OpenMode.Random, , , Len(teigengaku))
                        'フィールドへのレコード書き込み
                        For i1 = 1 To kaidata.maxsha
                            FilePut(1, teigengaku, i1)
                        Next i1
                        '閉じる
                        FileClose(1)
                    Next
                End If

            Case 1
                '名前読込処理
                datateigi.namaemax = 0
                If kaidata.maxsha >= 1 Then
                    Soufilename = Fname & "\kyuteigenzei.kyu"
                    jyno = Fname & "\kojinkiso.kyu"
                    FileOpen(sentaku, Soufilename, OpenMode.Random, , , Len(teigendata))
                    FileOpen(5, jyno, OpenMode.Random, , , Len(kojindata))
                    ' Pairs record i1 of kyuteigenzei.kyu with record i1 of kojinkiso.kyu, so both
                    ' files must list employees in the same order.
                    For i1 = 1 To kaidata.maxsha
                        FileGet(sentaku, teigendata, i1)
                        datateigi.datashoki(5)
                        FileGet(5, kojindata, i1)
                        datateigi.namaemax = datateigi.namaemax + 1
                        '表にセット
                        datateigi.namae(datateigi.namaemax).shano = kojindata.shano
                        datateigi.namae(datateigi.namaemax).shanamae = kojindata.shanamae
                        datateigi.namae(datateigi.namaemax).shacode = kojindata.shacode
                        datateigi.namae(datateigi.namaemax).shahuri = kojindata.shahuri
                        ' Copies the raw nyukakunin value as the flag, unlike case 13, which maps
                        ' 1 to 1 and anything else to 0.
                        namae(namaemax).flag = teigendata.nyukakunin
                    Next
                    '閉じる
                    FileClose(sentaku)
                    FileClose(5)
                End If

            Case 2
                ' Clears the buffer first, so when there are no employees the caller gets a blank
                ' record rather than stale data.
                Call gzdatashoki(0)
                If kaidata.maxsha >= 1 Then
                    Soufilename = Fname & "\kyuteigenzei.kyu"
                    FileOpen(6, Soufilename, OpenMode.Random, , , Len(teigendata))
                    ' Reads at the record number in kojindata.shano, which the caller must set
                    ' beforehand.
                    FileGet(6, teigendata, kojindata.shano)
                    FileClose(6)
                End If

            Case 3
                If kaidata.maxsha >= 1 Then
                    Soufilename = Fname & "\kyuteigenzei.kyu"
                    FileOpen(7, Soufilename, OpenMode.Random, , , Len(teigendata))
                    ' Stores whatever the caller left in teigendata at kojindata.shano, replacing
                    ' that employee's record.
                    FilePut(7, teigendata, kojindata.shano)
                    FileClose(7)
                End If
            Case 4
                ' Wipes every monthly and bonus file back to blank records for all employees, like
                ' the tail of case 0, but whether or not the files already exist.
                Call gzdatashoki(1)        '初期化
                For i2 = 0 To 12
                    Soufilename = Fname & "\gztukikyuyogenzei.t" & LTrim(Str(i2))
                    FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigengaku))
                    'フィールドへのレコード書き込み
                    For i = 1 To kaidata.maxsha
                        FilePut(1, teigengaku, i)
                    Next i
                    '閉じる
                    FileClose(1)
                Next
                For i2 = 1 To 4
                    Soufilename = Fname & "\gzshouyogenzei.k" & LTrim(Str(i2))
                    FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigengaku))
                    'フィールドへのレコード書き込み
                    For i = 1 To kaidata.maxsha
                        FilePut(1, teigengaku, i)
                    Next i
                    '閉じる
                    FileClose(1)
                Next
            Case 5 '作成
                Soufilename = Fname & "\kyuteigenzei.kyu"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigendata))

                jyno = Fname & "\kojinkiso.kyu"
                FileOpen(5, jyno, OpenMode.Random, , , Len(kojindata))
                ' Refreshes kojindata from its own record number, then writes a fresh record with
                ' only identity fields filled. Any flag or amounts already stored for that
                ' employee are overwritten with zeros.
                FileGet(5, kojindata, kojindata.shano)
                '社員の分はセット
                Call gzdatashoki(0)
                teigendata.shano = kojindata.shano
                teigendata.shacode = kojindata.shacode
                teigendata.shanamae = kojindata.shanamae
                teigendata.shahuri = kojindata.shahuri
                FilePut(1, teigendata, kojindata.shano)
                FileClose(5)
                '閉じる
                FileClose(1)
            Case 6
                Call gzdatashoki(1)        '初期化
                ' Totals claimed amounts over all 17 period files for one employee. For example,
                ' genzeigaku 30000 with toukoujo 10000 in a flagged monthly record and 5000 in a
                ' flagged bonus record gives zangaku 30000 - 15000 = 15000.
                gakutadashi = 0
                For tki = 0 To 12
                    Soufilename = Fname & "\gztukikyuyogenzei.t" & LTrim(Str(tki))
                    FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigengaku))
                    FileGet(1, teigengaku, kojindata.shano)
                    If teigengaku.nyukakunin = 1 Then
                        gakutadashi = gakutadashi + teigengaku.toukoujo
                    End If
                    '閉じる
                    FileClose(1)
                Next
                For kai = 1 To 4
                    Soufilename = Fname & "\gzshouyogenzei.k" & LTrim(Str(kai))
                    FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigengaku))
                    FileGet(1, teigengaku, kojindata.shano)
                    If teigengaku.nyukakunin = 1 Then
                        gakutadashi = gakutadashi + teigengaku.toukoujo
                    End If
                    '閉じる
                    FileClose(1)
                Next
                ' Only the buffer changes. teigendata must already hold the employee's record
                ' (case 2), and case 3 is needed to save the new zangaku.
                teigendata.zangaku = teigendata.genzeigaku - gakutadashi

            Case 9
                Call gzdatashoki(1)        '初期化
                ' Uses the month number in dummytuki as the file suffix; Trim has the same effect
                ' as LTrim here for a non-negative number.
                Soufilename = Fname & "\gztukikyuyogenzei.t" & Trim(Str(dummytuki))
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigengaku))
                FileGet(1, teigengaku, kojindata.shano)
                FileClose(1)
            Case 10
                Soufilename = Fname & "\gztukikyuyogenzei.t" & Trim(Str(dummytuki))
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigengaku))
                ' Writes the teigengaku buffer into month dummytuki at kojindata.shano. The caller
                ' loads and edits it first, typically through case 9.
                FilePut(1, teigengaku, kojindata.shano)
                FileClose(1)
            Case 11
                '個人ファイルを開く
                FileOpen(sentaku, Fname & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
                '個人ファイルの初期化
                Call datateigi.datashoki(5)
                ' Loads kojindata from the record number in sentakushano rather than
                ' kojindata.shano.
                FileGet(sentaku, kojindata, sentakushano)
                FileClose(sentaku)
            Case 13     '名前のフラグセット
                If kaidata.maxsha >= 1 Then
                    Soufilename = Fname & "\kyuteigenzei.kyu"
                    FileOpen(sentaku, Soufilename, OpenMode.Random, , , Len(teigendata))

                    For i1 = 1 To kaidata.maxsha
                        ' Sets kojindata.shano from each name table entry, so after the loop it
                        ' holds the last entry's number. The name table must already be filled by
                        ' case 1 or 25.
                        kojindata.shano = namae(i1).shano '番号セット
                        gzdatashoki(0)
                        FileGet(sentaku, teigendata, kojindata.shano)
                        If teigendata.nyukakunin = 1 Then
                            namae(i1).flag = 1
                        Else
                            namae(i1).flag = 0
                        End If
                    Next i1
                    FileClose(sentaku)
                End If
            Case 19
                Call gzdatashoki(1)        '初期化
                ' Same as case 9, but dummytuki here picks a bonus file, so it must be 1 to 4.
                Soufilename = Fname & "\gzshouyogenzei.k" & LTrim(Str(dummytuki))
                FileOpen(7, Soufilename, OpenMode.Random, , , Len(teigengaku))
                FileGet(7, teigengaku, kojindata.shano)
                '閉じる
                FileClose(7)
                a = teigengaku.maegensenzei
                a = teigengaku.maegenzeizan
            Case 20
                Soufilename = Fname & "\gzshouyogenzei.k" & LTrim(Str(dummytuki))
                FileOpen(7, Soufilename, OpenMode.Random, , , Len(teigengaku))
                FilePut(7, teigengaku, kojindata.shano)
                a = teigengaku.maegensenzei
                a = teigengaku.maegenzeizan
                '閉じる
                FileClose(7)
            Case 21
                kai = koujokai
                ' With koujokai below 1, no read happens and teigenkahi keeps its earlier contents
                ' rather than being cleared.
                If kai >= 1 Then
                    Call gzdatashoki(2)        '初期化
                    Soufilename = Fname & "\kyugenzeikahi.kai"
                    FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigenkahi))
                    FileGet(1, teigenkahi, kai)
                    FileClose(1)
                End If
            Case 22
                ' The record is written to the slot given by its own koujokai field, matching the
                ' numbering laid down in case 0.
                tate = teigenkahi.koujokai
                Soufilename = Fname & "\kyugenzeikahi.kai"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigenkahi))
                FilePut(1, teigenkahi, tate)
                FileClose(1)
            Case 23
                Soufilename = Fname & "\teigenzeitugi.tug"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigentugi))
                ' Case 23 stores the carry-over buffer and case 24 reloads it, both at record 1.
                FilePut(1, teigentugi, 1)
                FileClose(1)
            Case 24
                Soufilename = Fname & "\teigenzeitugi.tug"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigentugi))
                FileGet(1, teigentugi, 1)
                FileClose(1)
            Case 25     '名前セット
                If kaidata.maxsha >= 1 Then
                    ' Rebuilds the name table from kojinkiso.kyu alone, with every flag set to 0;
                    ' case 13 can then set flags from kyuteigenzei.kyu.
                    datateigi.namaemax = 0
                    Soufilename = Fname & "\kojinkiso.kyu"
                    FileOpen(1, Soufilename, OpenMode.Random, , , Len(kojindata))
                    For jyo = 1 To kaidata.maxsha
                        datateigi.datashoki(5)
                        FileGet(1, kojindata, jyo)
                        datateigi.namaemax = datateigi.namaemax + 1
                        '表にセット
                        datateigi.namae(datateigi.namaemax).flag = 0
                        datateigi.namae(datateigi.namaemax).shano = kojindata.shano
                        datateigi.namae(datateigi.namaemax).shanamae = kojindata.shanamae
                        datateigi.namae(datateigi.namaemax).shacode = kojindata.shacode
                        datateigi.namae(datateigi.namaemax).shahuri = kojindata.shahuri
                    Next
                    '閉じる
                    FileClose(1)
                End If
            Case 26
                Call gzdatashoki(3)        '初期化
                Soufilename = Fname & "\gztukikyuyokai.kai"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigenkai))
                ' dummytuki is the record number here: 1 to 12 for the monthly schedule, and 1 to
                ' 4 for the bonus schedule in case 27.
                FileGet(1, teigenkai, dummytuki)
                FileClose(1)
            Case 27
                Call gzdatashoki(3)        '初期化
                Soufilename = Fname & "\gzshouyokai.kai"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigenkai))
                FileGet(1, teigenkai, dummytuki)
                FileClose(1)
                a = teigenkai.nyukakunin
                a = teigenkai.tuki
                a = teigenkai.kai
                a = teigenkai.shubetu
            Case 28
                Soufilename = Fname & "\gztukikyuyokai.kai"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigenkai))
                FilePut(1, teigenkai, dummytuki)
                FileClose(1)
            Case 29
                Soufilename = Fname & "\gzshouyokai.kai"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(teigenkai))
                FilePut(1, teigenkai, dummytuki)
                FileClose(1)
            Case 30
                ' Loads permission record 1 through a recursive call to case 21, then, if it is
                ' flagged, reads this employee's record from the period file it names.
                koujokai = 1
                Call gzdatanyusen(21)
                If teigenkahi.nyukakunin = 1 Then
                    Call gzdatashoki(1)        '初期化
                    ' tki is an Integer, so the trimmed string is converted back to a number and
                    ' then to text again in the concatenation. For example, shukyuutuki 4 gives
                    ' ".t4".
                    tki = Trim(Str(teigenkahi.shukyuutuki))
                    If teigenkahi.shubetu = 1 Then
                        Soufilename = Fname & "\gztukikyuyogenzei.t" & tki
                        FileOpen(2, Soufilename, OpenMode.Random, , , Len(teigengaku))
                        FileGet(2, teigengaku, kojindata.shano)
                        'データセット

                        '閉じる
                        FileClose(2)
                    Else
                        Soufilename = Fname & "\gzshouyogenzei.k" & tki
                        FileOpen(2, Soufilename, OpenMode.Random, , , Len(teigengaku))
                        FileGet(2, dummyteigengaku, kojindata.shano)
                        'データセット
                        a = dummyteigengaku.touzanteigen
                        a = teigendata.nyukakunin
                        a = teigendata.zangaku
                        '閉じる
                        FileClose(2)
                    End If
                Else
                    ' koujokai becomes 0 here, so the nested case 21 skips its read and teigenkahi
                    ' is unchanged. The inner test therefore sees the same nyukakunin value that
                    ' just failed.
                    koujokai = koujokai - 1
                    Call gzdatanyusen(21)
                    If teigenkahi.nyukakunin = 1 Then
                        Call gzdatashoki(1)        '初期化
                        tki = Trim(Str(teigenkahi.shukyuutuki))
                        If teigenkahi.shubetu = 1 Then
                            Soufilename = Fname & "\gztukikyuyogenzei.t" & tki
                            FileOpen(2, Soufilename, OpenMode.Random, , , Len(teigengaku))
                            FileGet(2, teigengaku, kojindata.shano)
                            'データセット
                            a = dummyteigengaku.touzanteigen
                            a = teigendata.nyukakunin
                            a = teigendata.zangaku

                            '閉じる
                            FileClose(2)
                        Else
                            Soufilename = Fname & "\gzshouyogenzei.k" & tki
                            FileOpen(2, Soufilename, OpenMode.Random, , , Len(teigengaku))
                            FileGet(2, dummyteigengaku, kojindata.shano)
                            'データセット
                            a = dummyteigengaku.touzanteigen
                            a = teigendata.nyukakunin
                            a = teigendata.zangaku
                            '閉じる
                            FileClose(2)
                        End If
                    End If
                End If
            Case 31     '年調源泉ファイル読込
                Soufilename = Fname & "\nentyougenzeisei.kyu"
                ' Clears the year-end buffer before reading so a missing or blank record yields
                ' zeros, then reads at kojindata.shano.
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(nenteigendata))
                gzdatashoki(5)
                FileGet(1, nenteigendata, kojindata.shano)
                FileClose(1)
            Case 32     '年調源泉ファイル書込
                Soufilename = Fname & "\nentyougenzeisei.kyu"
                FileOpen(1, Soufilename, OpenMode.Random, , , Len(nenteigendata))
                FilePut(1, nenteigendata, kojindata.shano)
                FileClose(1)
            Case 33
                '前回データ呼出し
                koujokai = maedummykai
                Call gzdatanyusen(21)
                If teigenkahi.nyukakunin = 1 Then
                    Call gzdatashoki(1)        '初期化
                    tki = Trim(Str(teigenkahi.shukyuutuki))
                    If teigenkahi.shubetu = 1 Then
                        Soufilename = Fname & "\gztukikyuyogenzei.t" & tki
                        FileOpen(2, Soufilename, OpenMode.Random, , , Len(teigengaku))
                        FileGet(2, teigengaku, kojindata.shano)
                        'データセット

                        '閉じる
                        FileClose(2)
                    Else
                        Soufilename = Fname & "\gzshouyogenzei.k" & tki
                        FileOpen(2, Soufilename, OpenMode.Random, , , Len(teigengaku))
                        FileGet(2, teigengaku, kojindata.shano)
                        'データセット


                        '閉じる
                        FileClose(2)
                    End If
                End If
        End Select
    End Sub
    '******************************************************************************
    '　処理概要：給与現在月data初期化
    '　　　引数：初期化区分
    '　　　戻値：なし
    '******************************************************************************
    Public Sub gzdatashoki(ByVal a As Integer)
        ' Resets the buffer chosen by the argument: 0 teigendata, 1 teigengaku, 2 teigenkahi, 3
        ' teigenkai, 4 teigentugi, 5 nenteigendata. Any other value changes nothing.
        Select Case a
            Case 0
                teigendata.nyukakunin = 0
                teigendata.shano = 0
                teigendata.shacode = 0
                ' Space(20) fills the fixed-length fields to their declared width, so a record
                ' written from a cleared buffer has blank names of full length.
                teigendata.shanamae = Space(20)
                teigendata.shahuri = Space(20)
                teigendata.kazu = 0
                teigendata.genzeigaku = 0
                teigendata.zangaku = 0
            Case 1 '初期化
                teigengaku.nyukakunin = 0
                teigengaku.koujokai = 0
                teigengaku.shano = 0
                teigengaku.shacode = 0
                teigengaku.shanamae = Space(20)
                teigengaku.shahuri = Space(20)
                teigengaku.maegenzeizan = 0
                teigengaku.maegensenzei = 0
                teigengaku.toukoujo = 0
                teigengaku.sasihikigensen = 0
                teigengaku.touzanteigen = 0
                teigengaku.shikyuhi = Space(6)
            Case 2
                teigenkahi.nyukakunin = 0
                teigenkahi.koujokai = 0
                teigenkahi.shubetu = 0
                teigenkahi.shukyuutuki = 0
                teigenkahi.shukyuutukihi = Space(6)
                teigenkahi.dummy = 0
            Case 3
                teigenkai.nyukakunin = 0
                teigenkai.tuki = 0
                teigenkai.kai = 0
                teigenkai.shubetu = 0
            Case 4
                teigentugi.nyukakunin = 0
                teigentugi.tuginokoujokai = 0
            Case 5  '年調源泉初期化
                nenteigendata.nyukakunin = 0
                nenteigendata.shano = 0
                nenteigendata.shacode = 0
                nenteigendata.genzeigaku = 0
                nenteigendata.nenshotokuzei = 0
                nenteigendata.koujogaku = 0
                nenteigendata.zangaku = 0
        End Select
    End Sub
End Module
