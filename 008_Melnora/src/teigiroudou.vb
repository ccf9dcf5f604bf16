''' <summary>
''' Holds the labour-insurance figures and the routine that fills the shared records they are built
''' from. roudounyusen opens one random-access file, chosen by its argument, reads a single record
''' into a shared variable and closes the file. The three calculation subs each work on their own
''' pair of arrays in the same way. First they derive each month's subtotal fields, then they
''' accumulate months 1 to 12 into element 13 of the first array, then they add the second array's
''' amounts into it. Months live at indices 1 to 12, and element 0 is never touched here.
''' </summary>
Module teigiroudou
    ''' <summary>
    ''' One record of insurance figures: a headcount paired with an amount for four rousai groups
    ''' and four koyo groups, plus a flag and a six-character field.
    ''' </summary>
    Public Structure TGroudoukiso
        Dim nyukakunin As Integer
        ''' <summary>
        ''' VBFixedString pins this field to six characters, so Len of the structure stays constant
        ''' whatever text is stored.
        ''' </summary>
        <VBFixedString(6)> Dim shikyuhi As String
        Dim rou1_ninzuu As Integer
        ''' <summary>
        ''' Amounts are Long while headcounts are Integer, so yearly money totals have more range
        ''' than the counts.
        ''' </summary>
        Dim rousai1 As Long
        Dim rou2_ninzuu As Integer
        Dim rousai2 As Long
        Dim rou3_ninzuu As Integer
        Dim rousai3 As Long
        ''' <summary>
        ''' Group 4 is not entered by hand. The calc subs overwrite it each month with the sum of
        ''' groups 1 to 3.
        ''' </summary>
        Dim rou4_ninzuu As Integer
        Dim rousai4 As Long
        Dim koyo1_ninzuu As Integer
        Dim koyou1 As Long
        Dim koyo2_ninzuu As Integer
        Dim koyou2 As Long
        ''' <summary>
        ''' koyo3 is likewise overwritten with koyo1 + koyo2. koyo4 is never derived per month and
        ''' only reaches element 13 by summation.
        ''' </summary>
        Dim koyo3_ninzuu As Integer
        Dim koyou3 As Long
        Dim koyo4_ninzuu As Integer
        Dim koyou4 As Long
    End Structure
    ''' <summary>
    ''' Reads one record into a shared variable chosen by a. Values 0 and 1 read the header record,
    ''' 3 and 4 the monthly pay record, 6 and 7 the personal record, and 8 and 9 the bonus record.
    ''' Values 2, 5 and anything above 9 do nothing. Within each pair, the first value uses the
    ''' .kyu/.k/.t file and the second uses the .zen/.z file.
    ''' </summary>
    Sub roudounyusen(ByVal a As Integer)
        Dim ff As Integer
        Dim wd As String
        ' Mono's FileGet throws past the last record where Windows reads an empty one (a month or
        ' carried-over file without that employee): go on with the cleared record.
        On Error Resume Next
        ' A fresh free file number per call avoids clashing with any file the caller still has
        ' open.
        ff = FreeFile()
        Select Case a
            Case 0 '協会 労働保険名称・住所・事業主データ
                datashoki(0)
                ' Fname is joined with a backslash, so it must be a folder path without a trailing
                ' separator.
                wd = Fname + "\kyushogo.kyu"
                FileOpen(ff, wd, OpenMode.Random, , , Len(kaidata))
                ' Only record 1 is read; the header file is treated as a single-record file.
                FileGet(ff, kaidata, 1)
                FileClose(ff)
            Case 1 '全額　労働保険名称・住所・事業主データ
                datashoki(0)
                wd = Fname + "\kyushogo.zen"
                FileOpen(ff, wd, OpenMode.Random, , , Len(kaidata))
                FileGet(ff, kaidata, 1)
                FileClose(ff)
            Case 3 '協会 労働保険 給与ファイル
                datashoki(1)
                ' Str puts a leading space before a positive number, and LTrim removes it, so
                ' dummytuki = 4 gives the suffix ".t4" rather than ". 4". This picks one file per
                ' month.
                wd = Fname + "\tukikyuyo.t" + LTrim(Str(dummytuki))
                FileOpen(ff, wd, OpenMode.Random, , , Len(kyuyo))
                ' The record number is the shano already held in kojindata, so kojindata must be
                ' loaded (cases 6 or 7) or have shano set before cases 3, 4, 8 or 9 are used.
                FileGet(ff, kyuyo, kojindata.shano)
                FileClose(ff)
            Case 4 '全額 労働保険 給与ファイル
                datashoki(1)
                wd = Fname + "\tukikyuyo.z" + LTrim(Str(dummytuki))
                FileOpen(ff, wd, OpenMode.Random, , , Len(kyuyo))
                FileGet(ff, kyuyo, kojindata.shano)
                FileClose(ff)
            Case 6 '協会 人名ファイル　
                wd = Fname + "\kojinkiso.kyu"
                FileOpen(ff, wd, OpenMode.Random, , , Len(kojindata))
                ' kojindata supplies its own record number and is then overwritten by the record
                ' read. No clearing step comes first, so if the read fails, the previous
                ' employee's values stay in kojindata.
                FileGet(ff, kojindata, kojindata.shano)
                FileClose(ff)
            Case 7 '全額　人名ファイル
                wd = Fname + "\kojinkiso.zen"
                FileOpen(ff, wd, OpenMode.Random, , , Len(kojindata))
                FileGet(ff, kojindata, kojindata.shano)
                FileClose(ff)
            Case 8 '協会 賞与
                wd = Fname + "\shouyo.k" + LTrim(Str(dummytuki))
                ' shouyo is reset before the read, so when the bonus file or record is missing it
                ' holds default values rather than figures left from the last employee.
                ' Len(shouyo) is taken after this reset.
                shouyo = Nothing
                FileOpen(ff, wd, OpenMode.Random, , , Len(shouyo))
                FileGet(ff, shouyo, kojindata.shano)
                FileClose(ff)
            Case 9 '全額　賞与
                wd = Fname + "\shouyo.z" + LTrim(Str(dummytuki))
                shouyo = Nothing
                FileOpen(ff, wd, OpenMode.Random, , , Len(shouyo))
                FileGet(ff, shouyo, kojindata.shano)
                FileClose(ff)
        End Select
    End Sub

    ''' <summary>
    ''' Each declaration gives indices 0 to 13 or 0 to 12. roudoudata(13) holds the yearly total for
    ''' the pair. The second array has no element 13, and its amounts are folded into the first
    ''' array's element 13.
    ''' </summary>
    Public roudoudata(13), rousyouyodata(12) As TGroudoukiso
    Public ipan_roudoudata(13), ipan_rousyouyodata(12) As TGroudoukiso
    Public seizou_roudoudata(13), seizou_rousyouyodata(12) As TGroudoukiso

    ''' <summary>
    ''' Builds monthly subtotals and the yearly total for roudoudata and rousyouyodata. Element 13
    ''' is added to and never reset, so it must be zero before the call. A second call without
    ''' clearing it adds the year again.
    ''' </summary>
    Public Sub roudoukeisan()
        Dim i As Integer
        '労働保険
        i = 1
        ' Runs first because the totals loop below sums each month's rou4 and koyo3 fields, which
        ' are only correct after this step.
        Do
            roudoudata(i).rou4_ninzuu = roudoudata(i).rou1_ninzuu + roudoudata(i).rou2_ninzuu + roudoudata(i).rou3_ninzuu
            roudoudata(i).rousai4 = roudoudata(i).rousai1 + roudoudata(i).rousai2 + roudoudata(i).rousai3
            roudoudata(i).koyo3_ninzuu = roudoudata(i).koyo1_ninzuu + roudoudata(i).koyo2_ninzuu
            roudoudata(i).koyou3 = roudoudata(i).koyou1 + roudoudata(i).koyou2
            i = i + 1
        Loop Until i > 12
        '労災
        i = 1
        ' The second array gets the same derivation so its rousai4 and koyou3 are ready for the
        ' final loop.
        Do
            rousyouyodata(i).rou4_ninzuu = rousyouyodata(i).rou1_ninzuu + rousyouyodata(i).rou2_ninzuu + rousyouyodata(i).rou3_ninzuu
            rousyouyodata(i).rousai4 = rousyouyodata(i).rousai1 + rousyouyodata(i).rousai2 + rousyouyodata(i).rousai3
            rousyouyodata(i).koyo3_ninzuu = rousyouyodata(i).koyo1_ninzuu + rousyouyodata(i).koyo2_ninzuu
            rousyouyodata(i).koyou3 = rousyouyodata(i).koyou1 + rousyouyodata(i).koyou2
            i = i + 1
        Loop Until i > 12
        ' All 16 fields of months 1 to 12 are summed into element 13, including koyo4, which is
        ' summed as stored.
        i = 1
        '労働保険　合計計算
        Do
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
            i = i + 1
        Loop Until i > 12

        ' Only amounts from the second array are added, not headcounts. Example: month 1 has
        ' rousai1 = 100 and rousai2 = 50, so rousai4 = 150, and rousyouyodata(1) has rousai1 = 30,
        ' so its rousai4 = 30. With every other month zero, element 13 ends with rousai1 = 130 and
        ' rousai4 = 180, which still equals the sum of its rousai1 to rousai3.
        i = 1
        '労働保険　合計計算 保険料
        Do
            roudoudata(13).rousai1 = roudoudata(13).rousai1 + rousyouyodata(i).rousai1
            roudoudata(13).rousai2 = roudoudata(13).rousai2 + rousyouyodata(i).rousai2
            roudoudata(13).rousai3 = roudoudata(13).rousai3 + rousyouyodata(i).rousai3
            roudoudata(13).rousai4 = roudoudata(13).rousai4 + rousyouyodata(i).rousai4
            roudoudata(13).koyou1 = roudoudata(13).koyou1 + rousyouyodata(i).koyou1
            roudoudata(13).koyou2 = roudoudata(13).koyou2 + rousyouyodata(i).koyou2
            roudoudata(13).koyou3 = roudoudata(13).koyou3 + rousyouyodata(i).koyou3
            roudoudata(13).koyou4 = roudoudata(13).koyou4 + rousyouyodata(i).koyou4
            i = i + 1
        Loop Until i > 12

    End Sub
    ''' <summary>
    ''' Same steps as roudoukeisan on ipan_roudoudata and ipan_rousyouyodata, with the same rule
    ''' that ipan_roudoudata(13) must start at zero.
    ''' </summary>
    Public Sub ipan_roudoukeisan()
        Dim i As Integer
        '労働保険
        i = 1
        Do
            ipan_roudoudata(i).rou4_ninzuu = ipan_roudoudata(i).rou1_ninzuu + ipan_roudoudata(i).rou2_ninzuu + ipan_roudoudata(i).rou3_ninzuu
            ipan_roudoudata(i).rousai4 = ipan_roudoudata(i).rousai1 + ipan_roudoudata(i).rousai2 + ipan_roudoudata(i).rousai3
            ipan_roudoudata(i).koyo3_ninzuu = ipan_roudoudata(i).koyo1_ninzuu + ipan_roudoudata(i).koyo2_ninzuu
            ipan_roudoudata(i).koyou3 = ipan_roudoudata(i).koyou1 + ipan_roudoudata(i).koyou2
            i = i + 1
        Loop Until i > 12
        '労災
        i = 1
        Do
            ipan_rousyouyodata(i).rou4_ninzuu = ipan_rousyouyodata(i).rou1_ninzuu + ipan_rousyouyodata(i).rou2_ninzuu + ipan_rousyouyodata(i).rou3_ninzuu
            ipan_rousyouyodata(i).rousai4 = ipan_rousyouyodata(i).rousai1 + ipan_rousyouyodata(i).rousai2 + ipan_rousyouyodata(i).rousai3
            ipan_rousyouyodata(i).koyo3_ninzuu = ipan_rousyouyodata(i).koyo1_ninzuu + ipan_rousyouyodata(i).koyo2_ninzuu
            ipan_rousyouyodata(i).koyou3 = ipan_rousyouyodata(i).koyou1 + ipan_rousyouyodata(i).koyou2
            i = i + 1
        Loop Until i > 12
        ' Must follow both derivation loops, since it sums the derived group 4 and koyo3 fields.
        i = 1
        '労働保険　合計計算
        Do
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
            i = i + 1
        Loop Until i > 12

        ' Adds only the amounts of ipan_rousyouyodata, so headcounts in element 13 come from
        ' ipan_roudoudata alone.
        i = 1
        '労働保険　合計計算 保険料
        Do
            ipan_roudoudata(13).rousai1 = ipan_roudoudata(13).rousai1 + ipan_rousyouyodata(i).rousai1
            ipan_roudoudata(13).rousai2 = ipan_roudoudata(13).rousai2 + ipan_rousyouyodata(i).rousai2
            ipan_roudoudata(13).rousai3 = ipan_roudoudata(13).rousai3 + ipan_rousyouyodata(i).rousai3
            ipan_roudoudata(13).rousai4 = ipan_roudoudata(13).rousai4 + ipan_rousyouyodata(i).rousai4
            ipan_roudoudata(13).koyou1 = ipan_roudoudata(13).koyou1 + ipan_rousyouyodata(i).koyou1
            ipan_roudoudata(13).koyou2 = ipan_roudoudata(13).koyou2 + ipan_rousyouyodata(i).koyou2
            ipan_roudoudata(13).koyou3 = ipan_roudoudata(13).koyou3 + ipan_rousyouyodata(i).koyou3
            ipan_roudoudata(13).koyou4 = ipan_roudoudata(13).koyou4 + ipan_rousyouyodata(i).koyou4
            i = i + 1
        Loop Until i > 12

    End Sub
    ''' <summary>
    ''' Same steps again on seizou_roudoudata and seizou_rousyouyodata. seizou_roudoudata(13)
    ''' accumulates and must be cleared beforehand.
    ''' </summary>
    Public Sub seizou_roudoukeisan()
        Dim i As Integer
        '労働保険
        i = 1
        Do
            seizou_roudoudata(i).rou4_ninzuu = seizou_roudoudata(i).rou1_ninzuu + seizou_roudoudata(i).rou2_ninzuu + seizou_roudoudata(i).rou3_ninzuu
            seizou_roudoudata(i).rousai4 = seizou_roudoudata(i).rousai1 + seizou_roudoudata(i).rousai2 + seizou_roudoudata(i).rousai3
            seizou_roudoudata(i).koyo3_ninzuu = seizou_roudoudata(i).koyo1_ninzuu + seizou_roudoudata(i).koyo2_ninzuu
            seizou_roudoudata(i).koyou3 = seizou_roudoudata(i).koyou1 + seizou_roudoudata(i).koyou2
            i = i + 1
        Loop Until i > 12
        '労災
        i = 1
        Do
            seizou_rousyouyodata(i).rou4_ninzuu = seizou_rousyouyodata(i).rou1_ninzuu + seizou_rousyouyodata(i).rou2_ninzuu + seizou_rousyouyodata(i).rou3_ninzuu
            seizou_rousyouyodata(i).rousai4 = seizou_rousyouyodata(i).rousai1 + seizou_rousyouyodata(i).rousai2 + seizou_rousyouyodata(i).rousai3
            seizou_rousyouyodata(i).koyo3_ninzuu = seizou_rousyouyodata(i).koyo1_ninzuu + seizou_rousyouyodata(i).koyo2_ninzuu
            seizou_rousyouyodata(i).koyou3 = seizou_rousyouyodata(i).koyou1 + seizou_rousyouyodata(i).koyou2
            i = i + 1
        Loop Until i > 12
        ' Sums months 1 to 12 into element 13 after the monthly subtotals above are in place.
        i = 1
        '労働保険　合計計算
        Do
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
            i = i + 1
        Loop Until i > 12

        ' Final step: adds the second array's amounts into the total, leaving headcounts
        ' unchanged.
        i = 1
        '労働保険　合計計算 保険料
        Do
            seizou_roudoudata(13).rousai1 = seizou_roudoudata(13).rousai1 + seizou_rousyouyodata(i).rousai1
            seizou_roudoudata(13).rousai2 = seizou_roudoudata(13).rousai2 + seizou_rousyouyodata(i).rousai2
            seizou_roudoudata(13).rousai3 = seizou_roudoudata(13).rousai3 + seizou_rousyouyodata(i).rousai3
            seizou_roudoudata(13).rousai4 = seizou_roudoudata(13).rousai4 + seizou_rousyouyodata(i).rousai4
            seizou_roudoudata(13).koyou1 = seizou_roudoudata(13).koyou1 + seizou_rousyouyodata(i).koyou1
            seizou_roudoudata(13).koyou2 = seizou_roudoudata(13).koyou2 + seizou_rousyouyodata(i).koyou2
            seizou_roudoudata(13).koyou3 = seizou_roudoudata(13).koyou3 + seizou_rousyouyodata(i).koyou3
            seizou_roudoudata(13).koyou4 = seizou_roudoudata(13).koyou4 + seizou_rousyouyodata(i).koyou4
            i = i + 1
        Loop Until i > 12

    End Sub
End Module
