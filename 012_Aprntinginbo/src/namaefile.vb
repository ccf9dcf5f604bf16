''' <summary>
''' Loads and saves fixed-length records in random-access files under the folder in Fname and builds
''' the shared list namae with its count namaemax. The selector shori picks the action. Some actions
''' scan every record of kojinkiso.kyu and keep the ones that pass a filter. Others only reset flags
''' on the list already built, and others read or write the record numbered sentakushano together
''' with its seven huyou.kyu records and its zenshoku.kyu record. Whichever action runs, the routine
''' ends by sorting namae ascending on shacode, so the list-building cases must run before cases 12
''' and 13.
''' </summary>
Public Module namaefile

    Public Sub namaenyusen(ByVal shori As Integer)
        Dim tuki As Integer
        Dim filename As String
        Dim fileno As Integer
        Dim i As Integer
        Dim j As Integer
        Dim kiten1 As Integer
        Dim kiten2 As Integer
        Dim kiten3 As Integer

        ' Most cases use this path. Cases 21, 22, 3 and 4 switch filename to the other files
        ' partway through, and case 4 reads this file before it switches.
        filename = Fname & "\kojinkiso.kyu"

        ' Only case 2 uses this free file number; the other cases open fixed numbers 1 or 2.
        fileno = FreeFile()

        Select Case shori

            ' Keeps each record for which datanyusen(19) leaves shouyo.nyukakunin at 1 and
            ' shouyo.shikyukingaku at 1 or more. The count restarts at zero, so an empty roster
            ' (maxsha 0) leaves an empty list.
            Case 9
                namaemax = 0
                If kaidata.maxsha >= 1 Then
                    FileOpen(1, filename, OpenMode.Random, , , Len(kojindata))
                    For i = 1 To kaidata.maxsha
                        ' datashoki(5) runs before each FileGet, so the read always starts from
                        ' that prepared state.
                        datashoki(5)
                        FileGet(1, kojindata, i)
                        tuki = dummytuki
                        datanyusen(19)
                        If shouyo.nyukakunin = 1 And shouyo.shikyukingaku >= 1 Then
                            namaemax = namaemax + 1
                            namae(namaemax).shano = kojindata.shano
                            namae(namaemax).shanamae = kojindata.shanamae
                            namae(namaemax).shacode = kojindata.shacode
                            namae(namaemax).shahuri = kojindata.shahuri
                        End If
                    Next
                    FileClose(1)
                End If

            ' Like case 9, but the test uses datanyusen(9) and the kyuyo fields, and a negative
            ' shikyugaku passes as well as a positive one.
            Case 0
                namaemax = 0
                If kaidata.maxsha >= 1 Then
                    FileOpen(1, filename, OpenMode.Random, , , Len(kojindata))
                    For i = 1 To kaidata.maxsha
                        datashoki(5)
                        FileGet(1, kojindata, i)
                        datanyusen(9)
                        If kyuyo.nyukakunin = 1 And kyuyo.shikyugaku <> 0 Then
                            namaemax = namaemax + 1
                            namae(namaemax).shano = kojindata.shano
                            namae(namaemax).shanamae = kojindata.shanamae
                            namae(namaemax).shacode = kojindata.shacode
                            namae(namaemax).shahuri = kojindata.shahuri
                        End If
                    Next
                    FileClose(1)
                End If

            ' Keeps every record whose nyukakunin is not 9 and marks each kept entry with flag 1,
            ' with no datanyusen check.
            Case 1
                namaemax = 0
                If kaidata.maxsha >= 1 Then
                    FileOpen(1, filename, OpenMode.Random, , , Len(kojindata))
                    For i = 1 To kaidata.maxsha
                        datashoki(5)
                        FileGet(1, kojindata, i)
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
                End If
            ' Takes characters 3 and 4 of shataisha through Val. A record is skipped when that
            ' value is at least 1 and shikyutuki is larger. For example, 05 with shikyutuki 7 is
            ' skipped, while 05 with shikyutuki 5 stays if nyukakunin is not 9. A value of 0 never
            ' excludes a record.
            Case 11
                namaemax = 0
                If kaidata.maxsha >= 1 Then
                    FileOpen(2, filename, OpenMode.Random, , , Len(kojindata))
                    For i = 1 To kaidata.maxsha
                        datashoki(5)
                        FileGet(2, kojindata, i)
                        If Val(Mid(kojindata.shataisha, 3, 2)) >= 1 And shikyutuki > Val(Mid(kojindata.shataisha, 3, 2)) Then

                        Else
                            If kojindata.nyukakunin <> 9 Then
                                namaemax = namaemax + 1
                                namae(namaemax).shano = kojindata.shano
                                namae(namaemax).shanamae = kojindata.shanamae
                                namae(namaemax).shacode = kojindata.shacode
                                namae(namaemax).shahuri = kojindata.shahuri
                            End If

                        End If
                    Next
                    FileClose(2)
                End If
            ' No file is read here. Each entry already in namae is looked up again through
            ' kojindata.shano and datanyusen(9), and its flag is set to 1 or 0. Only the flags
            ' change, and the list stays as it was.
            Case 12
                If namaemax >= 1 Then
                    For i = 1 To namaemax
                        kojindata.shano = namae(i).shano
                        datanyusen(9)
                        If kyuyo.nyukakunin = 1 Then
                            namae(i).flag = 1
                        Else
                            namae(i).flag = 0
                        End If
                    Next
                End If

            ' Same as case 12, but uses datanyusen(19) and shouyo.nyukakunin.
            Case 13
                If namaemax >= 1 Then
                    For i = 1 To namaemax
                        kojindata.shano = namae(i).shano
                        datanyusen(19)
                        If shouyo.nyukakunin = 1 Then
                            namae(i).flag = 1
                        Else
                            namae(i).flag = 0
                        End If
                    Next
                End If


            ' Reads the single record sentakushano into kojindata. The caller must supply a record
            ' number within the file.
            Case 2
                FileOpen(fileno, filename, OpenMode.Random, , , Len(kojindata))
                datashoki(5)
                FileGet(fileno, kojindata, sentakushano)
                FileClose(fileno)

            Case 21

                ' Each entry owns seven consecutive huyou.kyu records starting at
                ' sentakushano*7-6. For example, entry 3 uses records 15 to 21, and entry 1 uses
                ' records 1 to 7.
                kiten1 = sentakushano * 7 - (7 - 1)
                datashoki(6)
                filename = Fname & "\huyou.kyu"

                FileOpen(1, filename, OpenMode.Random, , , Len(dummyhuyou))
                ' Indices 0 to 6 of huyoudata match the seven records in order.
                For i = 0 To 6
                    datashoki(11)
                    FileGet(1, dummyhuyou, kiten1 + i)
                    huyoudata(i) = dummyhuyou
                Next
                FileClose(1)
            Case 22

                ' Reads only the zenshoku.kyu record for sentakushano, at the same record number
                ' as the kojinkiso.kyu record.
                datashoki(7)
                filename = Fname & "\zenshoku.kyu"
                FileOpen(1, filename, OpenMode.Random, , , Len(zenshokudata))
                FileGet(1, zenshokudata, sentakushano)
                FileClose(1)

            ' Writes the current entry to all three files. A number beyond maxsha first raises
            ' maxsha by one and calls kaidatanyusen(2), so a new entry must use sentakushano =
            ' maxsha + 1 to keep the roster without gaps.
            Case 3
                If sentakushano > kaidata.maxsha Then
                    kaidata.maxsha = kaidata.maxsha + 1
                    kaidatanyusen(2)

                    datashoki(6)
                End If
                filename = Fname & "\kojinkiso.kyu"
                FileOpen(1, filename, OpenMode.Random, , , Len(kojindata))

                FilePut(1, kojindata, sentakushano)

                FileClose(1)
                ' Uses the same seven-record block as case 21, so a save in case 3 and a load in
                ' case 21 or 4 address identical records.
                kiten2 = sentakushano * 7 - (7 - 1)
                filename = Fname & "\huyou.kyu"

                FileOpen(1, filename, OpenMode.Random, , , Len(dummyhuyou))
                For i = 0 To 6
                    datashoki(11)
                    dummyhuyou = huyoudata(i)
                    FilePut(1, dummyhuyou, kiten2 + i)
                Next
                FileClose(1)


                filename = Fname & "\zenshoku.kyu"
                FileOpen(1, filename, OpenMode.Random, , , Len(zenshokudata))
                FilePut(1, zenshokudata, sentakushano)
                FileClose(1)

            ' Loads the kojinkiso.kyu record and its seven huyou.kyu records, but not
            ' zenshoku.kyu. That file is handled by case 22.
            Case 4
                FileOpen(1, filename, OpenMode.Random, , , Len(kojindata))
                datashoki(5)
                FileGet(1, kojindata, sentakushano)
                FileClose(1)
                kiten3 = sentakushano * 7 - (7 - 1)
                datashoki(6)
                filename = Fname & "\huyou.kyu"
                FileOpen(1, filename, OpenMode.Random, , , Len(dummyhuyou))
                For i = 0 To 6
                    datashoki(11)
                    FileGet(1, dummyhuyou, kiten3 + i)
                    huyoudata(i) = dummyhuyou
                Next
                FileClose(1)


            ' Rebuilds the list from records for which datanyusen(9) gives kyuyo.nyukakunin 1, and
            ' marks each kept entry with flag 1.
            Case 7
                namaemax = 0
                If kaidata.maxsha >= 1 Then
                    FileOpen(1, filename, OpenMode.Random, , , Len(kojindata))
                    For i = 1 To kaidata.maxsha
                        datashoki(5)
                        FileGet(1, kojindata, i)
                        datanyusen(9)
                        If kyuyo.nyukakunin = 1 Then
                            namae(i).flag = 1
                            namaemax = namaemax + 1
                            namae(namaemax).shano = kojindata.shano
                            namae(namaemax).shanamae = kojindata.shanamae
                            namae(namaemax).shacode = kojindata.shacode
                            namae(namaemax).shahuri = kojindata.shahuri
                            namae(namaemax).flag = 1
                        End If
                    Next
                    FileClose(1)
                End If

            ' Same as case 7, but uses datanyusen(19) and shouyo.nyukakunin.
            Case 8
                namaemax = 0
                If kaidata.maxsha >= 1 Then
                    FileOpen(1, filename, OpenMode.Random, , , Len(kojindata))
                    For i = 1 To kaidata.maxsha
                        datashoki(5)
                        FileGet(1, kojindata, i)
                        datanyusen(19)
                        If shouyo.nyukakunin = 1 Then
                            namae(i).flag = 1
                            namaemax = namaemax + 1
                            namae(namaemax).shano = kojindata.shano
                            namae(namaemax).shanamae = kojindata.shanamae
                            namae(namaemax).shacode = kojindata.shacode
                            namae(namaemax).shahuri = kojindata.shahuri
                            namae(namaemax).flag = 1
                        End If
                    Next
                    FileClose(1)
                End If

        End Select

        ' Exchange sort over positions 1 to namaemax. Each later entry is compared with position
        ' i, and the two are swapped when the earlier entry has a larger shacode, which gives
        ' ascending order. Equal codes are never swapped. The sort also runs after cases 12 and
        ' 13, where namae keeps the order from the build that came before.
        For i = 1 To namaemax
            For j = i + 1 To namaemax
                If namae(i).shacode > namae(j).shacode Then
                    ' dummynamae holds entry i during the swap so its data is not overwritten.
                    dummynamae = namae(i)
                    namae(i) = namae(j)
                    namae(j) = dummynamae

                End If
            Next
        Next
    End Sub
End Module
