' Stores and retrieves per-person flat-rate tax reduction records in fixed-length random-access
' files under the folder in Fname, with one shared module-level buffer per record type.
' Gzdatanyusen takes an operation code and does one of four things: creates the whole file set
' (code 0), reads one record into a buffer, writes a buffer back, or derives a value such as the
' remaining reduction. Gzdatashoki clears a buffer before it is filled. Callers pass record
' positions through globals rather than parameters: kojindata.shano selects the person, dummytuki
' the month or bonus, and koujokai the installment. Those globals must be set before a read, and a
' changed buffer is saved only by calling the matching write code.
Imports System.IO

Public Module Gznyusen

    ''' <summary>
    ''' Per-person record of kyuteigenzei.kyu, stored at the person's shano. Len of this structure
    ''' is the random-file record length, so the fixed-width strings keep every record the same
    ''' size. Adding, removing or reordering fields would misalign files already written.
    ''' </summary>
    Structure TGteigenodata
        Dim nyukakunin As Integer                   '入力済フラグ
        Dim shano As Integer     'SHA.KOJINNO  個人連番
        Dim shacode As Integer     'SHA.SHACODE  個人コード
        <VBFixedString(20)> Dim shanamae As String     'SHA.SHANAMAE 氏名漢字
        <VBFixedString(20)> Dim shahuri As String     'SHA.SHAHURI  氏名ﾌﾘｶﾞﾅ
        Dim kazu As Integer      'TEIGENO.KAZU  軽減人数
        Dim genzeigaku As Decimal      'TEIGENO.GENZEIGAKU  軽減税額
        ''' <summary>
        ''' Filled by Gzdatanyusen(6) as genzeigaku minus the toukoujo of every entered payment
        ''' record.
        ''' </summary>
        Dim zangaku As Decimal      'TEIGENO.ZANGAKU  残額
    End Structure

    ''' <summary>
    ''' Year-end adjustment record in nentyougenzeisei.kyu at the person's shano; code 31 reads it,
    ''' code 32 writes it and Gzdatashoki(5) clears it.
    ''' </summary>
    Structure TGnenteigendata '年適軽減データ
        Dim nyukakunin As Integer
        Dim shano As Integer
        Dim shacode As Integer
        Dim genzeigaku As Decimal
        Dim nenshotokuzei As Decimal
        Dim koujogaku As Decimal
        Dim zangaku As Decimal
    End Structure
    ''' <summary>
    ''' Shared buffer for the person record; codes 2, 3, 5, 6 and 13 read or write it.
    ''' </summary>
    Public teigendata As TGteigenodata
    ''' <summary>
    ''' Buffer for control records: 12 slots in gztukikyuyokai.kai (monthly) and 4 in
    ''' gzshouyokai.kai (bonus), both indexed by dummytuki.
    ''' </summary>
    Public teigenkai As TGteigenokai
    Public dummyteigendata As TGteigenodata
    ''' <summary>
    ''' One person's reduction for one payment. There is one file per month (suffix t0 to t12) and
    ''' one per bonus (suffix k1 to k4), and in each the record number is the person's shano.
    ''' </summary>
    Structure TGteigengaku
        Dim nyukakunin As Integer                   '入力済フラグ
        Dim koujokai As Integer     '--------------  更正回
        Dim shano As Integer     'SHA.KOJINNO  個人連番
        Dim shacode As Integer     'SHA.SHACODE  個人コード
        <VBFixedString(20)> Dim shanamae As String     'SHA.SHANAMAE 氏名漢字
        <VBFixedString(20)> Dim shahuri As String     'SHA.SHAHURI  氏名ﾌﾘｶﾞﾅ
        Dim maegenzeizan As Decimal
        Dim maegensenzei As Decimal      'TEIGENO.MAEGEGENSEN  ﾏｴ軽減ｾﾝ
        Dim toukoujo As Decimal      'TEIGENSAS.TOUKOUJO
        Dim sasihikigensen As Decimal      'TEIGENSAS.SASIHIKIGENSEN  差引軽減税
        Dim touzanteigen As Decimal      'YOYAKUTEIGEN.TOUZANTEIGEN   当残軽減税
        <VBFixedString(6)> Dim shikyuhi As String     'SENTEIGEN.SHIKYUHI  支給日
    End Structure

    ''' <summary>
    ''' Installment record in kyugenzeikahi.kai whose position equals its own koujokai field.
    ''' shubetu 1 selects a monthly payment file and any other value a bonus file; shukyuutuki gives
    ''' the file suffix.
    ''' </summary>
    Structure TGteigenkahi
        Dim nyukakunin As Integer
        Dim koujokai As Integer
        Dim shubetu As Integer
        Dim shukyuutuki As Integer
        <VBFixedString(6)> Dim shukyuutukihi As String
        Dim dummy As Integer
    End Structure
    Public teigengaku As TGteigengaku
    Public dummyteigengaku As TGteigengaku

    Public teigenkahi As TGteigenkahi
    ''' <summary>
    ''' Installment number that code 21 uses as a record position; codes 30 and 33 overwrite it
    ''' before their lookup.
    ''' </summary>
    Public koujokai As Integer
    Public tate As Integer
    Public yoko As Integer
    Structure TGteigenokai
        Dim nyukakunin As Integer
        Dim tuki As Integer
        Dim kai As Integer
        Dim shubetu As Integer
    End Structure

    ''' <summary>
    ''' Held as the single record 1 of teigenzeitugi.tug; code 0 starts tuginokoujokai at 1.
    ''' </summary>
    Structure TGteigentugi
        Dim nyukakunin As Integer                   '入力済フラグ
        Dim tuginokoujokai As Integer
    End Structure
    Public teigentugi As TGteigentugi
    Public dummyshikyukai As Integer
    Public dummykai As Integer
    ''' <summary>
    ''' Installment number that code 33 loads.
    ''' </summary>
    Public maedummykai As Integer
    Public nenteigendata As TGnenteigendata
    Public goukeinenteigendata As TGnenteigendata
    ''' <summary>
    ''' 定額減税の年 (令和6年分): 6 opens the year-end adjustment's 定額減税 panel and saves
    ''' nentyougenzeisei.kyu (018 frmnentyou).
    ''' </summary>
    Public gzsyugyou As Integer = 6
    ''' <summary>
    ''' Each branch opens the files it needs, moves one record or a loop of records, and closes them
    ''' again, so no file stays open between calls. Codes with no matching Case do nothing.
    ''' </summary>
    Sub Gzdatanyusen(ByVal a As Integer)
        Dim a1 As String
        Dim b As Integer, b1 As String
        Dim d As Decimal
        Dim i As Integer, j As Integer
        b1 = Fname & "\kojinkiso.kyu" '個人ファイル
        ' b is taken from FreeFile once at entry and reused by several branches next to the fixed
        ' numbers 1, 2, 5, 6 and 7.
        b = FreeFile()
        Select Case a              '初期化
            Case 0
                a1 = Fname & "\kyuteigenzei.kyu"  'ファイル個人名且入力状況
                ' If kyuteigenzei.kyu already exists, the whole initialisation is skipped. Calling
                ' code 0 again therefore leaves every existing file, including the counters and
                ' installment records, untouched.
                If File.Exists(a1) = True Then GoTo L1
                ' With no people the person file is not created, but the control files below still
                ' are. The payment files are then opened with zero records written.
                If kaidata.maxsha >= 1 Then
                    a1 = Fname & "\kyuteigenzei.kyu"
                    b1 = Fname & "\kojinkiso.kyu"
                    FileOpen(b, a1, OpenMode.Random, , , Len(teigendata)) '軽減税
                    FileOpen(5, b1, OpenMode.Random, , , Len(kojindata))
                    For i = 1 To kaidata.maxsha
                        ' Records are matched by position: record i of kojinkiso.kyu becomes
                        ' record i of kyuteigenzei.kyu. Gzdatashoki(0) clears the flag and
                        ' amounts, so each person starts as not entered.
                        Datashoki(5)
                        Gzdatashoki(0)
                        FileGet(5, kojindata, i)
                        teigendata.shano = kojindata.shano
                        teigendata.shacode = kojindata.shacode
                        teigendata.shanamae = kojindata.shanamae
                        teigendata.shahuri = kojindata.shahuri
                        FilePut(b, teigendata, i)
                    Next
                    FileClose(5)
                    FileClose(b)
                End If
                ' teigenkai is cleared once and written unchanged into all 12 monthly slots; the
                ' same is then done for the 4 bonus slots.
                Gzdatashoki(3)
                a1 = Fname & "\gztukikyuyokai.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkai))
                For i = 1 To 12
                    FilePut(1, teigenkai, i)
                Next i
                FileClose(1)

                Gzdatashoki(3)
                a1 = Fname & "\gzshouyokai.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkai))
                For i = 1 To 4
                    FilePut(1, teigenkai, i)
                Next i
                FileClose(1)

                a1 = Fname & "\teigenzeitugi.tug"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigentugi))
                teigentugi.nyukakunin = 1
                teigentugi.tuginokoujokai = 1
                FilePut(1, teigentugi, 1)
                FileClose(1)
                a1 = Fname & "\kyugenzeikahi.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkahi))
                ' Creates 11 installment records. Each number i is stored both as the record
                ' position and in koujokai, which code 22 relies on when writing a record back.
                For i = 1 To 11
                    Gzdatashoki(2)
                    teigenkahi.koujokai = i
                    FilePut(1, teigenkahi, i)
                Next i
                FileClose(1)
                Gzdatashoki(1)
                ' Monthly files use suffixes 0 through 12, so 13 files are created. Str(5) returns
                ' " 5" and LTrim removes the space, giving the name gztukikyuyogenzei.t5.
                For i = 0 To 12
                    a1 = Fname & "\gztukikyuyogenzei.t" & LTrim(Str(i))
                    FileOpen(1, a1, OpenMode.Random, , , Len(teigengaku))
                    For j = 1 To kaidata.maxsha
                        FilePut(1, teigengaku, j)
                    Next j
                    FileClose(1)

                Next i

                For i = 1 To 4
                    a1 = Fname & "\gzshouyogenzei.k" & LTrim(Str(i))
                    FileOpen(1, a1, OpenMode.Random, , , Len(teigengaku))
                    For j = 1 To kaidata.maxsha
                        FilePut(1, teigengaku, j)
                    Next j
                    FileClose(1)
                Next i

            Case 1 '名前
                ' namaemax is reset before the people check, so with no people the caller sees an
                ' empty list.
                namaemax = 0
                If kaidata.maxsha < 1 Then GoTo L1
                a1 = Fname & "\kyuteigenzei.kyu"  'ファイル個人名且入力状況
                b1 = Fname & "\kojinkiso.kyu"
                FileOpen(b, a1, OpenMode.Random, , , Len(teigendata))
                FileOpen(5, b1, OpenMode.Random, , , Len(kojindata))
                ' The flag copies the reduction record's nyukakunin. This relies on both files
                ' keeping the same record order.
                For i = 1 To kaidata.maxsha
                    FileGet(b, teigendata, i)
                    Datashoki(5)
                    FileGet(5, kojindata, i)
                    namaemax = namaemax + 1

                    namae(namaemax).shano = kojindata.shano
                    namae(namaemax).shanamae = kojindata.shanamae
                    namae(namaemax).shacode = kojindata.shacode
                    namae(namaemax).shahuri = kojindata.shahuri
                    namae(namaemax).flag = teigendata.nyukakunin
                Next i
                FileClose(b)
                FileClose(5)
            Case 2 '軽減個人データ  
                ' The buffer is cleared before the people check, so with no people the caller gets
                ' a blank record.
                Gzdatashoki(0)
                If kaidata.maxsha < 1 Then GoTo L1
                a1 = Fname & "\kyuteigenzei.kyu"
                FileOpen(6, a1, OpenMode.Random, , , Len(teigendata))
                ' Reads at kojindata.shano, so the caller must have loaded kojindata first, for
                ' example with code 11.
                FileGet(6, teigendata, kojindata.shano)
                FileClose(6)

            Case 3
                If kaidata.maxsha < 1 Then GoTo L1
                a1 = Fname & "\kyuteigenzei.kyu"
                FileOpen(7, a1, OpenMode.Random, , , Len(teigendata))
                ' Writes the buffer as it stands; the caller is responsible for setting nyukakunin
                ' and the amounts.
                FilePut(7, teigendata, kojindata.shano)
                FileClose(7)
            Case 4
                ' Blanks every monthly and bonus payment file, dropping all entered amounts while
                ' keeping the person and control files. The record count follows the current
                ' maxsha.
                Gzdatashoki(1)
                '-------------------------------------------------------
                For i = 0 To 12
                    a1 = Fname & "\gztukikyuyogenzei.t" & LTrim(Str(i))
                    FileOpen(1, a1, OpenMode.Random, , , Len(teigengaku))
                    For j = 1 To kaidata.maxsha
                        FilePut(1, teigengaku, j)
                    Next j
                    FileClose(1)

                Next i

                For i = 1 To 4
                    a1 = Fname & "\gzshouyogenzei.k" & LTrim(Str(i))
                    FileOpen(1, a1, OpenMode.Random, , , Len(teigengaku))
                    For j = 1 To kaidata.maxsha
                        FilePut(1, teigengaku, j)
                    Next j
                    FileClose(1)
                Next i
                '-------------------------------------------------------
            Case 5
                a1 = Fname & "\kyuteigenzei.kyu"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigendata))
                b1 = Fname & "\kojinkiso.kyu"

                FileOpen(5, b1, OpenMode.Random, , , Len(kojindata))
                ' Re-reads kojindata at its own shano to refresh the names from the base file. It
                ' then writes a freshly cleared record, which resets that person's entered flag
                ' and amounts to zero.
                FileGet(5, kojindata, kojindata.shano)

                Gzdatashoki(0)
                teigendata.shano = kojindata.shano
                teigendata.shacode = kojindata.shacode
                teigendata.shanamae = kojindata.shanamae
                teigendata.shahuri = kojindata.shahuri

                FilePut(1, teigendata, kojindata.shano)

                FileClose(5)
                FileClose(1)
            '集計                     
            Case 6
                ' Adds up toukoujo across all 13 monthly files and 4 bonus files for this person,
                ' counting only records with nyukakunin = 1. For example, genzeigaku 40000 with an
                ' entered month record of 15000 and an entered bonus record of 10000 gives zangaku
                ' 15000.
                Gzdatashoki(1)
                d = 0
                For i = 0 To 12
                    a1 = Fname & "\gztukikyuyogenzei.t" & LTrim(Str(i))
                    FileOpen(1, a1, OpenMode.Random, , , Len(teigengaku))
                    FileGet(1, teigengaku, kojindata.shano)
                    If teigengaku.nyukakunin = 1 Then
                        d = d + teigengaku.toukoujo
                    End If
                    FileClose(1)
                Next i

                For i = 1 To 4
                    a1 = Fname & "\gzshouyogenzei.k" & LTrim(Str(i))
                    FileOpen(1, a1, OpenMode.Random, , , Len(teigengaku))
                    FileGet(1, teigengaku, kojindata.shano)
                    If teigengaku.nyukakunin = 1 Then
                        d = d + teigengaku.toukoujo
                    End If
                    FileClose(1)
                Next i
                ' The result stays only in the buffer; code 3 saves it. teigengaku is left holding
                ' this person's k4 record.
                teigendata.zangaku = teigendata.genzeigaku - d
            Case 9
                Gzdatashoki(1)
                ' dummytuki selects monthly file 0 to 12. Trim gives the same name as LTrim,
                ' because Str pads only on the left.
                a1 = Fname & "\gztukikyuyogenzei.t" & Trim(Str(dummytuki))
                FileOpen(1, a1, OpenMode.Random, , , Len(teigengaku))
                FileGet(1, teigengaku, kojindata.shano)
                FileClose(1)
            Case 10
                a1 = Fname & "\gztukikyuyogenzei.t" & Trim(Str(dummytuki))
                FileOpen(1, a1, OpenMode.Random, , , Len(teigengaku))
                FilePut(1, teigengaku, kojindata.shano)
                FileClose(1)
            Case 11
                ' Loads the base record at sentakushano into kojindata, which codes 2, 3, 6 and
                ' others then use for their record position.
                FileOpen(b, Fname & "\kojinkiso.kyu", OpenMode.Random, , , Len(kojindata))
                Datashoki(5)
                FileGet(b, kojindata, sentakushano)
                FileClose(b)
            Case 13
                If kaidata.maxsha < 1 Then GoTo L1
                a1 = Fname & "\kyuteigenzei.kyu"
                FileOpen(b, a1, OpenMode.Random, , , Len(teigendata))
                ' Refreshes the flags in place and needs namae already filled by code 1 or 25.
                ' kojindata.shano is overwritten each pass and ends as the last person's number.
                For i = 1 To kaidata.maxsha
                    kojindata.shano = namae(i).shano
                    Gzdatashoki(0)
                    FileGet(b, teigendata, kojindata.shano)
                    If teigendata.nyukakunin = 1 Then
                        namae(i).flag = 1
                    Else
                        namae(i).flag = 0
                    End If
                Next
                FileClose(b)
            Case 19
                Gzdatashoki(1)
                ' Reads bonus file 1 to 4 selected by dummytuki; code 20 writes back to the same
                ' file.
                a1 = Fname & "\gzshouyogenzei.k" & LTrim(Str(dummytuki))
                FileOpen(7, a1, OpenMode.Random, , , Len(teigengaku))
                FileGet(7, teigengaku, kojindata.shano)
                FileClose(7)
                '******************通軽減**********************************
                a = Convert.ToInt32(teigengaku.maegensenzei)
                a = Convert.ToInt32(teigengaku.maegenzeizan)
            Case 20
                a1 = Fname & "\gzshouyogenzei.k" & LTrim(Str(dummytuki))
                FileOpen(7, a1, OpenMode.Random, , , Len(teigengaku))
                FilePut(7, teigengaku, kojindata.shano)
                a = Convert.ToInt32(teigengaku.maegensenzei)
                a = Convert.ToInt32(teigengaku.maegenzeizan)
                FileClose(7)
            '********************************************************
            Case 21 '控除回
                ' The global koujokai is the record position. A value below 1 returns with
                ' teigenkahi unchanged, because the clear comes after the check.
                i = koujokai
                If i < 1 Then GoTo L1
                Gzdatashoki(2)
                a1 = Fname & "\kyugenzeikahi.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkahi))
                FileGet(1, teigenkahi, i)
                FileClose(1)
            Case 22
                ' Written at the position taken from the record's own koujokai field.
                i = teigenkahi.koujokai
                a1 = Fname & "\kyugenzeikahi.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkahi))
                FilePut(1, teigenkahi, i)
                FileClose(1)
            Case 23
                a1 = Fname & "\teigenzeitugi.tug"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigentugi))

                FilePut(1, teigentugi, 1)
                FileClose(1)
            Case 24
                a1 = Fname & "\teigenzeitugi.tug"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigentugi))

                FileGet(1, teigentugi, 1)
                FileClose(1)
            Case 25
                If kaidata.maxsha < 1 Then GoTo L1
                ' Like code 1 but without reading the reduction file, so every flag is 0.
                namaemax = 0
                a1 = Fname & "\kojinkiso.kyu"
                FileOpen(1, a1, OpenMode.Random, , , Len(kojindata))
                For i = 1 To kaidata.maxsha
                    Datashoki(5)
                    FileGet(1, kojindata, i)
                    namaemax = namaemax + 1
                    namae(namaemax).flag = 0
                    namae(namaemax).shano = kojindata.shano
                    namae(namaemax).shanamae = kojindata.shanamae
                    namae(namaemax).shacode = kojindata.shacode
                    namae(namaemax).shahuri = kojindata.shahuri
                Next i
                FileClose(1)
            Case 26
                ' Reads monthly control slot dummytuki (1 to 12); code 27 does the same for the
                ' bonus slots (1 to 4).
                Gzdatashoki(3)
                a1 = Fname & "\gztukikyuyokai.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkai))
                FileGet(1, teigenkai, dummytuki)
                FileClose(1)
            Case 27
                Gzdatashoki(3)
                a1 = Fname & "\gzshouyokai.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkai))
                FileGet(1, teigenkai, dummytuki)
                FileClose(1)
                a = teigenkai.nyukakunin
                a = teigenkai.tuki
                a = teigenkai.kai
                a = teigenkai.shubetu
            Case 28
                a1 = Fname & "\gztukikyuyokai.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkai))
                ' Codes 28 and 29 write teigenkai back to the monthly and bonus control files at
                ' dummytuki.
                FilePut(1, teigenkai, dummytuki)
                FileClose(1)
            Case 29
                a1 = Fname & "\gzshouyokai.kai"
                FileOpen(1, a1, OpenMode.Random, , , Len(teigenkai))
                FilePut(1, teigenkai, dummytuki)
                FileClose(1)
            Case 30
                ' Looks up installment 1 through a recursive call to code 21, leaving the global
                ' koujokai changed after return. For example, shubetu 1 with shukyuutuki 6 opens
                ' gztukikyuyogenzei.t6.
                koujokai = 1
                Gzdatanyusen(21)
                If teigenkahi.nyukakunin = 1 Then
                    Gzdatashoki(1)
                    a1 = Trim(Str(teigenkahi.shukyuutuki))
                    If teigenkahi.shubetu = 1 Then
                        a1 = Fname & "\gztukikyuyogenzei.t" & a1
                        FileOpen(2, a1, OpenMode.Random, , , Len(teigengaku))
                        FileGet(2, teigengaku, kojindata.shano)
                        FileClose(2)
                    Else
                        ' The bonus branch reads into dummyteigengaku, so teigengaku keeps the
                        ' blank record set just above.
                        a1 = Fname & "\gzshouyogenzei.k" & a1
                        FileOpen(2, a1, OpenMode.Random, , , Len(teigengaku))

                        FileGet(2, dummyteigengaku, kojindata.shano)
                        a = Convert.ToInt32(dummyteigengaku.touzanteigen)
                        a = teigendata.nyukakunin
                        a = Convert.ToInt32(teigendata.zangaku)
                        FileClose(2)
                    End If
                Else
                    koujokai = koujokai - 1
                    Gzdatanyusen(21)

                    If teigenkahi.nyukakunin = 1 Then
                        Gzdatashoki(1)
                        a1 = Trim(Str(teigenkahi.shukyuutuki))
                        If teigenkahi.shubetu = 1 Then
                            a1 = Fname & "\gztukikyuyogenzei.t" & a1
                            FileOpen(2, a1, OpenMode.Random, , , Len(teigengaku))
                            FileGet(2, teigengaku, kojindata.shano)
                            a = Convert.ToInt32(dummyteigengaku.touzanteigen)
                            a = teigendata.nyukakunin
                            a = Convert.ToInt32(teigendata.zangaku)
                            FileClose(2)
                        Else
                            a1 = Fname & "\gzshouyogenzei.k" & a1
                            FileOpen(2, a1, OpenMode.Random, , , Len(teigengaku))
                            FileGet(2, dummyteigengaku, kojindata.shano)
                            a = Convert.ToInt32(dummyteigengaku.touzanteigen)
                            a = teigendata.nyukakunin
                            a = Convert.ToInt32(teigendata.zangaku)
                            FileClose(2)

                        End If
                    End If
                End If
                '*****************年適個人データ*************************************************
            Case 31
                '年適個人データ*************************************************
                a1 = Fname & "\nentyougenzeisei.kyu"
                FileOpen(1, a1, OpenMode.Random, , , Len(nenteigendata))
                ' Clears the buffer before reading, so fields not filled by the read stay zero.
                Gzdatashoki(5)
                FileGet(1, nenteigendata, kojindata.shano)
                FileClose(1)
            Case 32
                a1 = Fname & "\nentyougenzeisei.kyu"
                FileOpen(1, a1, OpenMode.Random, , , Len(nenteigendata))
                FilePut(1, nenteigendata, kojindata.shano)
                FileClose(1)
            Case 33
                ' Loads installment maedummykai and then the matching monthly or bonus record into
                ' teigengaku. If that installment is not entered, teigengaku is left as it was,
                ' not cleared. koujokai stays set to maedummykai.
                koujokai = maedummykai
                Gzdatanyusen(21)
                If teigenkahi.nyukakunin = 1 Then
                    Gzdatashoki(1)
                    a1 = Trim(Str(teigenkahi.shukyuutuki))
                    If teigenkahi.shubetu = 1 Then
                        a1 = Fname & "\gztukikyuyogenzei.t" & a1
                        FileOpen(2, a1, OpenMode.Random, , , Len(teigengaku))
                        FileGet(2, teigengaku, kojindata.shano)
                        FileClose(2)
                    Else
                        a1 = Fname & "\gzshouyogenzei.k" & a1
                        FileOpen(2, a1, OpenMode.Random, , , Len(teigengaku))
                        FileGet(2, teigengaku, kojindata.shano)
                        FileClose(2)
                    End If
                End If
        End Select
' Shared exit for the early returns taken when there are no people or no valid installment.
L1:
    End Sub

    ''' <summary>
    ''' Resets one shared buffer chosen by a: 0 teigendata, 1 teigengaku, 2 teigenkahi, 3 teigenkai,
    ''' 4 teigentugi, 5 nenteigendata. Numbers become zero and strings become spaces of their fixed
    ''' width; other codes do nothing.
    ''' </summary>
    Sub Gzdatashoki(ByVal a As Integer)

        Select Case a
            Case 0
                teigendata.nyukakunin = 0
                teigendata.shano = 0
                teigendata.shacode = 0
                teigendata.shanamae = Space(20)
                teigendata.shahuri = Space(20)
                teigendata.kazu = 0
                teigendata.genzeigaku = 0
                teigendata.zangaku = 0

            Case 1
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
            Case 5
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
