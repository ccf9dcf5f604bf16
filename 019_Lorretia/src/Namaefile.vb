''' <summary>
''' Loads and saves fixed-length records in random-access files under the folder Fname, choosing the
''' action by the mode code `a`. The list modes scan kojinkiso.kyu from record 1 to kaidata.maxsha
''' and copy the records that pass a mode-specific filter into namae, counting them in namaemax. The
''' record modes read or write the set held for record number sentakushano: one kojindata record,
''' seven huyoudata entries and one zenshokudata record. Every call ends by sorting
''' namae(1..namaemax) ascending by shacode.
''' </summary>
Module Namaefile
    Public Sub Namaenyusen(ByVal a As Integer)

        Dim myfname As String
        Dim huyoubac As Integer
        Dim myfile As Integer
        Dim huyouptr As Integer
        Dim sptr As Integer
        Dim zptr As Integer
        Dim hk As Integer

        ' The basic-record path is set first; cases 21, 22 and 3 reassign myfname before opening
        ' their own files.
        myfname = Fname & "\kojinkiso.kyu"
        myfile = FreeFile()

        ' A mode that matches no case reads nothing and goes straight to the sort at the end.
        Select Case a

            ' Keeps a record only when the shouyo values read after Datanyusen(19) show nyukakunin
            ' = 1 and shikyukingaku of at least 1.
            Case 9
                namaemax = 0 '個人ファイルを読む
                If kaidata.maxsha < 1 Then Return
                FileOpen(1, myfname, OpenMode.Random, , , Len(kojindata))
                For hk = 1 To kaidata.maxsha
                    ' Datashoki(5) runs before each FileGet in every scan, so each record is read
                    ' into a freshly set-up kojindata.
                    Datashoki(5)
                    FileGet(1, kojindata, hk)
                    Datanyusen(19)
                    If shouyo.nyukakunin = 1 And shouyo.shikyukingaku >= 1 Then
                        namaemax = namaemax + 1
                        namae(namaemax).shano = kojindata.shano
                        namae(namaemax).shanamae = kojindata.shanamae
                        namae(namaemax).shacode = kojindata.shacode
                        namae(namaemax).shahuri = kojindata.shahuri
                    End If
                Next
                FileClose(1)
            ' Keeps a record only when kyuyo.nyukakunin is 1 and kyuyo.shikyugaku is nonzero, so
            ' negative amounts also pass.
            Case 0 '個人ファイルを読む
                namaemax = 0
                If kaidata.maxsha < 1 Then Return
                FileOpen(1, myfname, OpenMode.Random, , , Len(kojindata))
                For hk = 1 To kaidata.maxsha
                    Datashoki(5)
                    FileGet(1, kojindata, hk)
                    Datanyusen(9)
                    If kyuyo.nyukakunin = 1 And kyuyo.shikyugaku <> 0 Then
                        namaemax = namaemax + 1
                        namae(namaemax).shano = kojindata.shano
                        namae(namaemax).shanamae = kojindata.shanamae
                        namae(namaemax).shacode = kojindata.shacode
                        namae(namaemax).shahuri = kojindata.shahuri
                    End If
                Next
                FileClose(1)
            ' Keeps every record whose nyukakunin is not 9 and marks each kept entry with flag 1.
            Case 1 '個人ファイルを読む
                namaemax = 0
                If kaidata.maxsha < 1 Then Return
                FileOpen(1, myfname, OpenMode.Random, , , Len(kojindata))
                For hk = 1 To kaidata.maxsha
                    Datashoki(5)
                    FileGet(1, kojindata, hk)
                    If kojindata.nyukakunin <> 9 Then
                        namaemax = namaemax + 1
                        namae(namaemax).shano = kojindata.shano
                        namae(namaemax).shanamae = kojindata.shanamae
                        namae(namaemax).shacode = kojindata.shacode
                        namae(namaemax).shahuri = kojindata.shahuri
                        namae(namaemax).flag = 1
                    End If
                Next
                FileClose(1)
            ' This case opens file number 2, so the close below must also use 2.
            Case 11 '個人ファイルを読む
                namaemax = 0
                If kaidata.maxsha < 1 Then Return
                FileOpen(2, myfname, OpenMode.Random, , , Len(kojindata))
                For hk = 1 To kaidata.maxsha
                    Datashoki(5)
                    FileGet(2, kojindata, hk)
                    ' Characters 3 to 4 of shataisha are read as a number. For example, a value of
                    ' 5 with shikyutuki 7 matches this empty branch, so the record is skipped.
                    ' With shikyutuki 5, or a value of 0, the nyukakunin <> 9 test decides
                    ' instead.
                    If Val(Mid(kojindata.shataisha, 3, 2)) >= 1 And _
                       shikyutuki > Val(Mid(kojindata.shataisha, 3, 2)) Then
                    ElseIf kojindata.nyukakunin <> 9 Then
                        namaemax = namaemax + 1
                        namae(namaemax).shano = kojindata.shano
                        namae(namaemax).shanamae = kojindata.shanamae
                        namae(namaemax).shacode = kojindata.shacode
                        namae(namaemax).shahuri = kojindata.shahuri
                    End If
                Next
                FileClose(2)
            ' Reuses the namae table built by an earlier call; namaemax is not reset, and the only
            ' change is to each entry's flag.
            Case 12 '名前テーブルの個人ファイル読む

                If namaemax < 1 Then Return
                For hk = 1 To namaemax
                    ' Datanyusen(9) is given the record number through kojindata.shano, so that
                    ' field is overwritten for each entry.
                    kojindata.shano = namae(hk).shano
                    Datanyusen(9)
                    If kyuyo.nyukakunin = 1 Then
                        namae(hk).flag = 1
                    Else
                        namae(hk).flag = 0
                    End If
                Next
            ' Works like case 12 but tests shouyo through Datanyusen(19).
            Case 13 '名前テーブルの個人ファイル読む
                If namaemax < 1 Then Return
                For hk = 1 To namaemax
                    kojindata.shano = namae(hk).shano
                    Datanyusen(19)
                    If shouyo.nyukakunin = 1 Then
                        namae(hk).flag = 1
                    Else
                        namae(hk).flag = 0
                    End If
                Next
            ' Reads one record through a FreeFile handle rather than the fixed number 1.
            Case 2
                FileOpen(myfile, myfname, OpenMode.Random, , , Len(kojindata))
                Datashoki(5)
                FileGet(myfile, kojindata, sentakushano)
                FileClose(myfile)
            Case 21
                ' Each record owns a block of seven huyou records. For example, sentakushano 3
                ' gives 3*7-6 = 15, so records 15 to 21 are read into huyoudata(0..6).
                huyouptr = sentakushano * 7 - 6
                Datashoki(6)
                myfname = Fname & "\huyou.kyu"
                FileOpen(1, myfname, OpenMode.Random, , , Len(dummyhuyou))
                For huyoubac = 0 To 6
                    Datashoki(11)
                    FileGet(1, dummyhuyou, huyouptr + huyoubac)
                    huyoudata(huyoubac) = dummyhuyou
                Next
                FileClose(1)
            ' The zenshoku record uses the same record number as the basic record.
            Case 22
                Datashoki(7)
                myfname = Fname & "\zenshoku.kyu"
                FileOpen(1, myfname, OpenMode.Random, , , Len(zenshokudata))
                FileGet(1, zenshokudata, sentakushano)
                FileClose(1)
            ' Writes all three files for sentakushano; a number past kaidata.maxsha raises the
            ' count by one and saves it through Kaidatanyusen(2) before the writes.
            Case 3 '個人ファイルを書く
                If sentakushano > kaidata.maxsha Then
                    kaidata.maxsha += 1
                    Kaidatanyusen(2)
                    Datashoki(6)
                End If
                myfname = Fname & "\kojinkiso.kyu"
                FileOpen(1, myfname, OpenMode.Random, , , Len(kojindata))
                FilePut(1, kojindata, sentakushano)
                FileClose(1)
                ' Uses the same seven-record block layout as case 21, so reads and writes line up.
                huyouptr = sentakushano * 7 - 6
                myfname = Fname & "\huyou.kyu"
                FileOpen(1, myfname, OpenMode.Random, , , Len(dummyhuyou))
                For huyoubac = 0 To 6
                    ' dummyhuyou is passed to FilePut because the record length was set from
                    ' Len(dummyhuyou).
                    Datashoki(11)
                    dummyhuyou = huyoudata(huyoubac)
                    FilePut(1, dummyhuyou, huyouptr + huyoubac)
                Next
                FileClose(1)
                myfname = Fname & "\zenshoku.kyu"
                FileOpen(1, myfname, OpenMode.Random, , , Len(zenshokudata))
                FilePut(1, zenshokudata, sentakushano)
                FileClose(1)

            ' Combines case 2 and case 21, loading the basic record and its seven huyou entries.
            Case 4
                FileOpen(1, myfname, OpenMode.Random, , , Len(kojindata))
                Datashoki(5)
                FileGet(1, kojindata, sentakushano)
                FileClose(1)
                sptr = sentakushano * 7 - 6
                Datashoki(6)
                myfname = Fname & "\huyou.kyu"
                FileOpen(1, myfname, OpenMode.Random, , , Len(dummyhuyou))
                For huyoubac = 0 To 6
                    Datashoki(11)
                    FileGet(1, dummyhuyou, sptr + huyoubac)
                    huyoudata(huyoubac) = dummyhuyou
                Next
                FileClose(1)
            ' Keeps records whose kyuyo.nyukakunin is 1, with no amount test, and sets flag 1 on
            ' each kept entry.
            Case 7 '個人ファイルを読む
                namaemax = 0
                If kaidata.maxsha < 1 Then Return
                FileOpen(1, myfname, OpenMode.Random, , , Len(kojindata))
                For hk = 1 To kaidata.maxsha
                    Datashoki(5)
                    FileGet(1, kojindata, hk)
                    Datanyusen(9)
                    If kyuyo.nyukakunin = 1 Then
                        namae(hk).flag = 1
                        namaemax = namaemax + 1
                        namae(namaemax).shano = kojindata.shano
                        namae(namaemax).shanamae = kojindata.shanamae
                        namae(namaemax).shacode = kojindata.shacode
                        namae(namaemax).shahuri = kojindata.shahuri
                        namae(namaemax).flag = 1
                    End If
                Next
                FileClose(1)
            ' Like case 7 but filtered on shouyo.nyukakunin through Datanyusen(19).
            Case 8 '個人ファイルを読む
                namaemax = 0
                If kaidata.maxsha < 1 Then Return
                FileOpen(1, myfname, OpenMode.Random, , , Len(kojindata))
                For hk = 1 To kaidata.maxsha
                    Datashoki(5)
                    FileGet(1, kojindata, hk)
                    Datanyusen(19)
                    If shouyo.nyukakunin = 1 Then
                        namae(hk).flag = 1
                        namaemax = namaemax + 1
                        namae(namaemax).shano = kojindata.shano
                        namae(namaemax).shanamae = kojindata.shanamae
                        namae(namaemax).shacode = kojindata.shacode
                        namae(namaemax).shahuri = kojindata.shahuri
                        namae(namaemax).flag = 1
                    End If
                Next
                FileClose(1)
        End Select
        ' Exchange sort into ascending shacode order, comparing each slot with every later slot.
        ' Entries with equal codes are not swapped. The sort also runs after the single-record
        ' modes, reordering whatever namae already holds.
        For hk = 1 To namaemax
            For zptr = hk + 1 To namaemax
                If namae(hk).shacode > namae(zptr).shacode Then
                    dummynamae = namae(hk)
                    namae(hk) = namae(zptr)
                    namae(zptr) = dummynamae
                End If
            Next
        Next
    End Sub
End Module
