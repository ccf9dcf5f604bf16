''' <summary>
''' Holds three pairs of module-level TGroudoukiso arrays (plain, ipan_ and seizou_), a reader that
''' loads one random-access record into shared variables, and three routines that fill in computed
''' columns and a grand-total row. Each *keisan routine runs in a fixed order. It first sets
''' rou4_ninzuu, rousai4, koyo3_ninzuu and koyou3 on rows 1 to 12 of both arrays in its pair. It
''' then adds those rows into row 13 of the roudoudata-side array. Roudounyusen builds a file name
''' from Fname, and from dummytuki for the monthly files. For every read except the kyushogo ones,
''' which read record 1, it takes the record number from kojindata.shano.
''' </summary>
Module Teigiroudou
    ''' <summary>
    ''' The total routines use rows 1 to 12 and write their sum into row 13; no shown code touches
    ''' row 0. The companion rousyouyodata ends at 12, so its rows feed this array's row 13 instead
    ''' of having a total row of their own.
    ''' </summary>
    Public roudoudata(13) As TGroudoukiso
    '労働行  0/全体
    Public rousyouyodata(12) As TGroudoukiso
    '労働行  1/生産
    '        2/一般
    '        3/管理部
    '        4/外注管理部
    '        5/外注・設計
    '        6/外国人一般
    '        7/外国人管理部

    Public ipan_roudoudata(13) As TGroudoukiso
    '労働行  8/印分全体
    Public ipan_rousyouyodata(12) As TGroudoukiso
    '労働行  9/印分生産
    '        10/印分一般
    '        11/印分管理部
    '        12/印分管理部
    '        13/印分設計
    Public seizou_roudoudata(13) As TGroudoukiso
    '労働行  14/製造全体
    Public seizou_rousyouyodata(12) As TGroudoukiso
    '労働行  15/製造生産
    '        16/製造一般
    '        17/製造管理部
    '        18/製造管理部
    '        19/製造設計

    Public Structure TGroudoukiso
        ''' <summary>
        ''' Each row pairs an Integer headcount with a Long amount per column. VBFixedString keeps
        ''' shikyuhi at 6 characters so that Len of the structure stays constant, which
        ''' random-access record reads and writes depend on.
        ''' </summary>
        Public nyukakunin As Integer
        '0 = 未入力
        <VBFixedString(6)> Public shikyuhi As String
        '支給日
        Public rou1_ninzuu As Integer
        ''' <summary>
        ''' Amounts are Long and counts are Integer; row 13's amounts gather 24 rows while its
        ''' counts gather only 12.
        ''' </summary>
        Public rousai1 As Long
        Public rou2_ninzuu As Integer
        Public rousai2 As Long
        Public rou3_ninzuu As Integer
        Public rousai3 As Long
        ''' <summary>
        ''' Overwritten on rows 1 to 12 by every keisan routine, so any value stored here before the
        ''' call is lost.
        ''' </summary>
        Public rou4_ninzuu As Integer
        Public rousai4 As Long
        '合計
        Public koyo1_ninzuu As Integer
        ''' <summary>
        ''' Column 1 of the koyo group, summed with column 2 into column 3.
        ''' </summary>
        Public koyou1 As Long
        '人数
        '一般
        Public koyo2_ninzuu As Integer
        ''' <summary>
        ''' Column 2 of the koyo group, the second term of column 3.
        ''' </summary>
        Public koyou2 As Long
        '間接部
        Public koyo3_ninzuu As Integer
        ''' <summary>
        ''' Set to koyo column 1 plus column 2 by the keisan routines; column 4 is not part of this
        ''' sum.
        ''' </summary>
        Public koyou3 As Long
        '人数
        '間接　合計
        '直傭
        Public koyo4_ninzuu As Integer
        ''' <summary>
        ''' Never computed in this module; it passes into row 13 exactly as entered.
        ''' </summary>
        Public koyou4 As Long
        '人数
        '直傭　合計
    End Structure

    ''' <summary>
    ''' Reads one record into kaidata, kyuyo, kojindata or shouyo, chosen by a; 2, 5 and values
    ''' outside 0 to 9 read nothing.
    ''' </summary>
    Public Sub Roudounyusen(ByVal a As Integer)
        ' One file number serves whichever case runs; for 2, 5 and unmatched values it is fetched
        ' but never opened.
        Dim f As Integer
        Dim filepath As String
        ' FreeFile returns the next unused number, and each reading case closes it again before
        ' leaving.
        f = FreeFile()
        Select Case a
            Case 0
                ' Datashoki(0) runs before the kyushogo reads and Datashoki(1) before the
                ' tukikyuyo reads; the kojinkiso and shouyo cases call neither.
                Datashoki(0)
                filepath = Fname & "\kyushogo." & "kyu"
                ' In random mode with record length Len(kaidata), record n starts at byte offset
                ' (n - 1) × Len, so record 1 is the start of the file.
                FileOpen(f, filepath, OpenMode.Random, , , Len(kaidata))
                FileGet(f, kaidata, 1)
                FileClose(f)

            Case 1
                Datashoki(0)
                ' Same single record as case 0, but read from the .zen file.
                filepath = Fname & "\kyushogo." & "zen"
                FileOpen(f, filepath, OpenMode.Random, , , Len(kaidata))
                FileGet(f, kaidata, 1)
                FileClose(f)

            ' Visual Basic cases do not fall through, so this empty case ends the Select without
            ' running case 3.
            Case 2
            Case 3
                Datashoki(1)
                ' LTrim strips the leading space that Str gives a non-negative number. For
                ' example, dummytuki = 4 yields tukikyuyo.t4, and 12 yields tukikyuyo.t12.
                filepath = Fname & "\tukikyuyo." & "t" & LTrim(Str(dummytuki))
                FileOpen(f, filepath, OpenMode.Random, , , Len(kyuyo))
                ' The record number is kojindata.shano, so kojindata must already hold the right
                ' person (case 6 or 7 can load it). With shano = 5, the read starts at byte offset
                ' 4 × Len(kyuyo).
                FileGet(f, kyuyo, kojindata.shano)
                FileClose(f)

            Case 4
                Datashoki(1)
                ' Differs from case 3 only in the z before the month number.
                filepath = Fname & "\tukikyuyo." & "z" & LTrim(Str(dummytuki))
                FileOpen(f, filepath, OpenMode.Random, , , Len(kyuyo))
                FileGet(f, kyuyo, kojindata.shano)
                FileClose(f)

            Case 5
            Case 6
                filepath = Fname & "\kojinkiso.kyu"
                FileOpen(f, filepath, OpenMode.Random, , , Len(kojindata))
                ' shano is evaluated before FileGet runs, so the call fetches the record numbered
                ' by the current value. It then replaces the whole structure, shano included.
                FileGet(f, kojindata, kojindata.shano)
                FileClose(f)
            Case 7
                ' Same self-keyed read as case 6, from the .zen file.
                filepath = Fname & "\kojinkiso.zen"
                FileOpen(f, filepath, OpenMode.Random, , , Len(kojindata))
                FileGet(f, kojindata, kojindata.shano)
                FileClose(f)
            Case 8
                ' As in case 3, dummytuki chooses the file through its extension and
                ' kojindata.shano chooses the record.
                filepath = Fname & "\shouyo.k" & LTrim(Str(dummytuki))
                FileOpen(f, filepath, OpenMode.Random, , , Len(shouyo))
                FileGet(f, shouyo, kojindata.shano)
                FileClose(f)
            Case 9
                filepath = Fname & "\shouyo.z" & LTrim(Str(dummytuki))
                FileOpen(f, filepath, OpenMode.Random, , , Len(shouyo))
                FileGet(f, shouyo, kojindata.shano)
                FileClose(f)
        End Select
    End Sub

    ''' <summary>
    ''' The first two loops compute columns that the last two then sum. Running the totals first
    ''' would add stale column-4 and column-3 values into row 13.
    ''' </summary>
    Public Sub Roudoukeisan()
        Dim i As Integer

        For i = 1 To 12
            ' Example: rou1_ninzuu, rou2_ninzuu and rou3_ninzuu of 2, 3 and 1 give rou4_ninzuu =
            ' 6.
            roudoudata(i).rou4_ninzuu = roudoudata(i).rou1_ninzuu + roudoudata(i).rou2_ninzuu + roudoudata(i).rou3_ninzuu
            roudoudata(i).rousai4 = roudoudata(i).rousai1 + roudoudata(i).rousai2 + roudoudata(i).rousai3
            ' Only koyo columns 1 and 2 are combined here; koyo column 4 stays as entered.
            roudoudata(i).koyo3_ninzuu = roudoudata(i).koyo1_ninzuu + roudoudata(i).koyo2_ninzuu
            roudoudata(i).koyou3 = roudoudata(i).koyou1 + roudoudata(i).koyou2
        Next i
        ' These columns must be computed here because the fourth loop adds rousai4 and koyou3 from
        ' this array into row 13.
        For i = 1 To 12
            rousyouyodata(i).rou4_ninzuu = rousyouyodata(i).rou1_ninzuu + rousyouyodata(i).rou2_ninzuu + rousyouyodata(i).rou3_ninzuu
            rousyouyodata(i).rousai4 = rousyouyodata(i).rousai1 + rousyouyodata(i).rousai2 + rousyouyodata(i).rousai3
            rousyouyodata(i).koyo3_ninzuu = rousyouyodata(i).koyo1_ninzuu + rousyouyodata(i).koyo2_ninzuu
            rousyouyodata(i).koyou3 = rousyouyodata(i).koyou1 + rousyouyodata(i).koyou2
        Next i

        '全出社
        For i = 1 To 12
            ' Row 13 accumulates onto whatever it already holds, so it must contain zeros
            ' beforehand. Calling this twice without clearing it adds every row again.
            roudoudata(13).rou1_ninzuu = roudoudata(13).rou1_ninzuu + roudoudata(i).rou1_ninzuu
            roudoudata(13).rousai1 = roudoudata(13).rousai1 + roudoudata(i).rousai1
            roudoudata(13).rou2_ninzuu = roudoudata(13).rou2_ninzuu + roudoudata(i).rou2_ninzuu
            roudoudata(13).rousai2 = roudoudata(13).rousai2 + roudoudata(i).rousai2
            roudoudata(13).rou3_ninzuu = roudoudata(13).rou3_ninzuu + roudoudata(i).rou3_ninzuu
            roudoudata(13).rousai3 = roudoudata(13).rousai3 + roudoudata(i).rousai3
            roudoudata(13).rou4_ninzuu = roudoudata(13).rou4_ninzuu + roudoudata(i).rou4_ninzuu
            roudoudata(13).rousai4 = roudoudata(13).rousai4 + roudoudata(i).rousai4
            roudoudata(13).koyo1_ninzuu = roudoudata(13).koyo1_ninzuu + roudoudata(i).koyo1_ninzuu
            roudoudata(13).koyou1 = roudoudata(13).koyou1 + roudoudata(i).koyou1
            roudoudata(13).koyo2_ninzuu = roudoudata(13).koyo2_ninzuu + roudoudata(i).koyo2_ninzuu
            roudoudata(13).koyou2 = roudoudata(13).koyou2 + roudoudata(i).koyou2
            roudoudata(13).koyo3_ninzuu = roudoudata(13).koyo3_ninzuu + roudoudata(i).koyo3_ninzuu
            roudoudata(13).koyou3 = roudoudata(13).koyou3 + roudoudata(i).koyou3
            roudoudata(13).koyo4_ninzuu = roudoudata(13).koyo4_ninzuu + roudoudata(i).koyo4_ninzuu
            roudoudata(13).koyou4 = roudoudata(13).koyou4 + roudoudata(i).koyou4
        Next i

        '全工場……保安部・研究室
        For i = 1 To 12
            ' Only amounts are added here, never headcounts, so row 13's counts come from
            ' roudoudata alone while its amounts cover both arrays. Example: rousai1 of 100 in
            ' roudoudata(3) and 40 in rousyouyodata(3) add 140 to row 13, but rou1_ninzuu gets
            ' only roudoudata(3)'s count.
            roudoudata(13).rousai1 = roudoudata(13).rousai1 + rousyouyodata(i).rousai1
            roudoudata(13).rousai2 = roudoudata(13).rousai2 + rousyouyodata(i).rousai2
            roudoudata(13).rousai3 = roudoudata(13).rousai3 + rousyouyodata(i).rousai3
            roudoudata(13).rousai4 = roudoudata(13).rousai4 + rousyouyodata(i).rousai4
            roudoudata(13).koyou1 = roudoudata(13).koyou1 + rousyouyodata(i).koyou1
            roudoudata(13).koyou2 = roudoudata(13).koyou2 + rousyouyodata(i).koyou2
            roudoudata(13).koyou3 = roudoudata(13).koyou3 + rousyouyodata(i).koyou3
            roudoudata(13).koyou4 = roudoudata(13).koyou4 + rousyouyodata(i).koyou4
        Next i

    End Sub

    ''' <summary>
    ''' Runs the same four steps as Roudoukeisan on the ipan_ pair. Row 13 of ipan_roudoudata is the
    ''' only total, and it too must be cleared before each call.
    ''' </summary>
    Public Sub Ipan_roudoukeisan()
        Dim i As Integer

        ' The computed columns of rows 1 to 12 must be set before the totalling loops below read
        ' them.
        For i = 1 To 12
            ipan_roudoudata(i).rou4_ninzuu = ipan_roudoudata(i).rou1_ninzuu + ipan_roudoudata(i).rou2_ninzuu + ipan_roudoudata(i).rou3_ninzuu
            ipan_roudoudata(i).rousai4 = ipan_roudoudata(i).rousai1 + ipan_roudoudata(i).rousai2 + ipan_roudoudata(i).rousai3
            ipan_roudoudata(i).koyo3_ninzuu = ipan_roudoudata(i).koyo1_ninzuu + ipan_roudoudata(i).koyo2_ninzuu
            ipan_roudoudata(i).koyou3 = ipan_roudoudata(i).koyou1 + ipan_roudoudata(i).koyou2
        Next i

        ' ipan_rousyouyodata gets its computed columns here only so that its rousai4 and koyou3
        ' can reach row 13 later.
        For i = 1 To 12
            ipan_rousyouyodata(i).rou4_ninzuu = ipan_rousyouyodata(i).rou1_ninzuu + ipan_rousyouyodata(i).rou2_ninzuu + ipan_rousyouyodata(i).rou3_ninzuu
            ipan_rousyouyodata(i).rousai4 = ipan_rousyouyodata(i).rousai1 + ipan_rousyouyodata(i).rousai2 + ipan_rousyouyodata(i).rousai3
            ipan_rousyouyodata(i).koyo3_ninzuu = ipan_rousyouyodata(i).koyo1_ninzuu + ipan_rousyouyodata(i).koyo2_ninzuu
            ipan_rousyouyodata(i).koyou3 = ipan_rousyouyodata(i).koyou1 + ipan_rousyouyodata(i).koyou2
        Next i

        '全出社
        For i = 1 To 12
            ' Adds every column, counts and amounts alike, from rows 1 to 12 of ipan_roudoudata.
            ipan_roudoudata(13).rou1_ninzuu = ipan_roudoudata(13).rou1_ninzuu + ipan_roudoudata(i).rou1_ninzuu
            ipan_roudoudata(13).rousai1 = ipan_roudoudata(13).rousai1 + ipan_roudoudata(i).rousai1
            ipan_roudoudata(13).rou2_ninzuu = ipan_roudoudata(13).rou2_ninzuu + ipan_roudoudata(i).rou2_ninzuu
            ipan_roudoudata(13).rousai2 = ipan_roudoudata(13).rousai2 + ipan_roudoudata(i).rousai2
            ipan_roudoudata(13).rou3_ninzuu = ipan_roudoudata(13).rou3_ninzuu + ipan_roudoudata(i).rou3_ninzuu
            ipan_roudoudata(13).rousai3 = ipan_roudoudata(13).rousai3 + ipan_roudoudata(i).rousai3
            ipan_roudoudata(13).rou4_ninzuu = ipan_roudoudata(13).rou4_ninzuu + ipan_roudoudata(i).rou4_ninzuu
            ipan_roudoudata(13).rousai4 = ipan_roudoudata(13).rousai4 + ipan_roudoudata(i).rousai4
            ipan_roudoudata(13).koyo1_ninzuu = ipan_roudoudata(13).koyo1_ninzuu + ipan_roudoudata(i).koyo1_ninzuu
            ipan_roudoudata(13).koyou1 = ipan_roudoudata(13).koyou1 + ipan_roudoudata(i).koyou1
            ipan_roudoudata(13).koyo2_ninzuu = ipan_roudoudata(13).koyo2_ninzuu + ipan_roudoudata(i).koyo2_ninzuu
            ipan_roudoudata(13).koyou2 = ipan_roudoudata(13).koyou2 + ipan_roudoudata(i).koyou2
            ipan_roudoudata(13).koyo3_ninzuu = ipan_roudoudata(13).koyo3_ninzuu + ipan_roudoudata(i).koyo3_ninzuu
            ipan_roudoudata(13).koyou3 = ipan_roudoudata(13).koyou3 + ipan_roudoudata(i).koyou3
            ipan_roudoudata(13).koyo4_ninzuu = ipan_roudoudata(13).koyo4_ninzuu + ipan_roudoudata(i).koyo4_ninzuu
            ipan_roudoudata(13).koyou4 = ipan_roudoudata(13).koyou4 + ipan_roudoudata(i).koyou4
        Next i

        '全工場……保安部・研究室
        For i = 1 To 12
            ' Adds amounts only, so ipan_roudoudata(13)'s headcounts exclude ipan_rousyouyodata.
            ipan_roudoudata(13).rousai1 = ipan_roudoudata(13).rousai1 + ipan_rousyouyodata(i).rousai1
            ipan_roudoudata(13).rousai2 = ipan_roudoudata(13).rousai2 + ipan_rousyouyodata(i).rousai2
            ipan_roudoudata(13).rousai3 = ipan_roudoudata(13).rousai3 + ipan_rousyouyodata(i).rousai3
            ipan_roudoudata(13).rousai4 = ipan_roudoudata(13).rousai4 + ipan_rousyouyodata(i).rousai4
            ipan_roudoudata(13).koyou1 = ipan_roudoudata(13).koyou1 + ipan_rousyouyodata(i).koyou1
            ipan_roudoudata(13).koyou2 = ipan_roudoudata(13).koyou2 + ipan_rousyouyodata(i).koyou2
            ipan_roudoudata(13).koyou3 = ipan_roudoudata(13).koyou3 + ipan_rousyouyodata(i).koyou3
            ipan_roudoudata(13).koyou4 = ipan_roudoudata(13).koyou4 + ipan_rousyouyodata(i).koyou4
        Next i

    End Sub

    ''' <summary>
    ''' Runs the same four steps as Roudoukeisan on the seizou_ pair, with seizou_roudoudata(13) as
    ''' its only total row.
    ''' </summary>
    Public Sub Seizou_roudoukeisan()
        Dim i As Integer

        ' rou4 and koyo3 columns are rebuilt from their parts on rows 1 to 12 before any
        ' totalling.
        For i = 1 To 12
            seizou_roudoudata(i).rou4_ninzuu = seizou_roudoudata(i).rou1_ninzuu + seizou_roudoudata(i).rou2_ninzuu + seizou_roudoudata(i).rou3_ninzuu
            seizou_roudoudata(i).rousai4 = seizou_roudoudata(i).rousai1 + seizou_roudoudata(i).rousai2 + seizou_roudoudata(i).rousai3
            seizou_roudoudata(i).koyo3_ninzuu = seizou_roudoudata(i).koyo1_ninzuu + seizou_roudoudata(i).koyo2_ninzuu
            seizou_roudoudata(i).koyou3 = seizou_roudoudata(i).koyou1 + seizou_roudoudata(i).koyou2
        Next i

        ' seizou_rousyouyodata's rousai4 and koyou3 must be current before the last loop adds
        ' them.
        For i = 1 To 12
            seizou_rousyouyodata(i).rou4_ninzuu = seizou_rousyouyodata(i).rou1_ninzuu + seizou_rousyouyodata(i).rou2_ninzuu + seizou_rousyouyodata(i).rou3_ninzuu
            seizou_rousyouyodata(i).rousai4 = seizou_rousyouyodata(i).rousai1 + seizou_rousyouyodata(i).rousai2 + seizou_rousyouyodata(i).rousai3
            seizou_rousyouyodata(i).koyo3_ninzuu = seizou_rousyouyodata(i).koyo1_ninzuu + seizou_rousyouyodata(i).koyo2_ninzuu
            seizou_rousyouyodata(i).koyou3 = seizou_rousyouyodata(i).koyou1 + seizou_rousyouyodata(i).koyou2
        Next i

        '全出社
        For i = 1 To 12
            ' Accumulates all sixteen fields of rows 1 to 12 onto the existing row 13, which must
            ' start at zero.
            seizou_roudoudata(13).rou1_ninzuu = seizou_roudoudata(13).rou1_ninzuu + seizou_roudoudata(i).rou1_ninzuu
            seizou_roudoudata(13).rousai1 = seizou_roudoudata(13).rousai1 + seizou_roudoudata(i).rousai1
            seizou_roudoudata(13).rou2_ninzuu = seizou_roudoudata(13).rou2_ninzuu + seizou_roudoudata(i).rou2_ninzuu
            seizou_roudoudata(13).rousai2 = seizou_roudoudata(13).rousai2 + seizou_roudoudata(i).rousai2
            seizou_roudoudata(13).rou3_ninzuu = seizou_roudoudata(13).rou3_ninzuu + seizou_roudoudata(i).rou3_ninzuu
            seizou_roudoudata(13).rousai3 = seizou_roudoudata(13).rousai3 + seizou_roudoudata(i).rousai3
            seizou_roudoudata(13).rou4_ninzuu = seizou_roudoudata(13).rou4_ninzuu + seizou_roudoudata(i).rou4_ninzuu
            seizou_roudoudata(13).rousai4 = seizou_roudoudata(13).rousai4 + seizou_roudoudata(i).rousai4
            seizou_roudoudata(13).koyo1_ninzuu = seizou_roudoudata(13).koyo1_ninzuu + seizou_roudoudata(i).koyo1_ninzuu
            seizou_roudoudata(13).koyou1 = seizou_roudoudata(13).koyou1 + seizou_roudoudata(i).koyou1
            seizou_roudoudata(13).koyo2_ninzuu = seizou_roudoudata(13).koyo2_ninzuu + seizou_roudoudata(i).koyo2_ninzuu
            seizou_roudoudata(13).koyou2 = seizou_roudoudata(13).koyou2 + seizou_roudoudata(i).koyou2
            seizou_roudoudata(13).koyo3_ninzuu = seizou_roudoudata(13).koyo3_ninzuu + seizou_roudoudata(i).koyo3_ninzuu
            seizou_roudoudata(13).koyou3 = seizou_roudoudata(13).koyou3 + seizou_roudoudata(i).koyou3
            seizou_roudoudata(13).koyo4_ninzuu = seizou_roudoudata(13).koyo4_ninzuu + seizou_roudoudata(i).koyo4_ninzuu
            seizou_roudoudata(13).koyou4 = seizou_roudoudata(13).koyou4 + seizou_roudoudata(i).koyou4
        Next i

        '全工場……保安部・研究室
        For i = 1 To 12
            ' Amounts from seizou_rousyouyodata join row 13 here, but its headcounts never do.
            seizou_roudoudata(13).rousai1 = seizou_roudoudata(13).rousai1 + seizou_rousyouyodata(i).rousai1
            seizou_roudoudata(13).rousai2 = seizou_roudoudata(13).rousai2 + seizou_rousyouyodata(i).rousai2
            seizou_roudoudata(13).rousai3 = seizou_roudoudata(13).rousai3 + seizou_rousyouyodata(i).rousai3
            seizou_roudoudata(13).rousai4 = seizou_roudoudata(13).rousai4 + seizou_rousyouyodata(i).rousai4
            seizou_roudoudata(13).koyou1 = seizou_roudoudata(13).koyou1 + seizou_rousyouyodata(i).koyou1
            seizou_roudoudata(13).koyou2 = seizou_roudoudata(13).koyou2 + seizou_rousyouyodata(i).koyou2
            seizou_roudoudata(13).koyou3 = seizou_roudoudata(13).koyou3 + seizou_rousyouyodata(i).koyou3
            seizou_roudoudata(13).koyou4 = seizou_roudoudata(13).koyou4 + seizou_rousyouyodata(i).koyou4
        Next i

    End Sub
End Module
