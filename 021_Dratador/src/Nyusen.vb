''' <summary>
''' Moves the program's records between module-level variables and files in the data folder, and the
''' single argument chooses both the file and whether it is read or written. Code 0 loads that
''' folder into Fname from a text file on HDdrv and sets Dname; every other case builds its path
''' from Fname, so code 0 has to run first. Table files are read or written whole with fixed record
''' counts. Per-person files use kojindata.shano or sentakushano as the record number, and some file
''' names take a month from dummytuki or shikyuhi, so callers must set those values before calling.
''' Each case opens and closes its own files within the call, and an IOException is caught after
''' those handles are closed.
''' </summary>
Module Nyusen
    'データの入出力
    '0:ディレクトリの設定 1:科目データ書き込み 2:科目データ読みこみ 3:給与手当書き込み 5:賞与手当書き込み 6:給与手当読み込み 7:賞与手当読み込み
    '8:個人給与計算ファイル書き込み　9:個人給与計算ファイル読み込み  10:社保データ読み込み 11:社保データ書き込み 12:補助科目書き込み 13:補助科目読み込み
    '14:源泉徴収簿科目読み込み　15:源泉徴収簿科目書き込み 16:賞与明細読み込み　17:賞与明細書き込み　18:賞与個人給与計算ファイル書き込み　19:賞与個人給与計算ファイル読み込み
    '20:賞与源泉科目読み込み 21:賞与源泉科目書き込み 91: 50音対応個人給与計算ファイル読み込み
    Public Sub Datanyusen(ByVal a As Integer)
        Dim no As Integer
        Dim file As String
        Dim yomi As String = ""
        ' FreeFile is called once, before any file is opened in this call, and the cases that use
        ' this number open and close it in turn, so the same number serves both files in cases 32
        ' and 33.
        Dim fileno As Integer = FreeFile()
        Try
            Select Case a
                Case 0   'ディレクトリの設定
                    file = HDdrv & "\Ginkyuyo\7kyuyo\" & "databasho.txt"
                    ' When databasho.txt is missing, Fname keeps whatever value it already had.
                    If IO.File.Exists(file) Then
                        FileOpen(fileno, file, OpenMode.Input)
                        Input(fileno, Fname)
                        FileClose(fileno)
                    End If
                    ' The path under "Program Files (x86)" replaces this one whenever that
                    ' directory exists.
                    Dname = "C:\Program Files\銀河シリーズ\R7Win11給料計算\"
                    If IO.Directory.Exists("C:\Program Files (x86)") Then
                        Dname = "C:\Program Files (x86)\銀河シリーズ\R7Win11給料計算\"
                    End If
                Case 1
                    file = Fname & "\siwake.kam"
                    ' Random mode with record length Len(filekamoku) places record n at (n-1)
                    ' times that length, so case 2 must read with the same structure layout.
                    FileOpen(1, file, OpenMode.Random, , , Len(filekamoku))
                    For no = 1 To 197
                        ' Each entry's kamokuno is set to its index before writing, so record n
                        ' always carries number n.
                        kamoku(no).kamokuno = no
                        filekamoku = kamoku(no)
                        FilePut(1, filekamoku, no)
                    Next no
                    FileClose(1)
                Case 2
                    file = Fname & "\siwake.kam"
                    FileOpen(1, file, OpenMode.Random, , , Len(filekamoku))
                    For no = 1 To 197
                        FileGet(1, filekamoku, no)
                        kamoku(no) = filekamoku
                    Next no
                    FileClose(1)
                Case 3
                    file = Fname & "\kyuyo.tea"
                    ' Output mode truncates kyuyo.tea, and Write puts each value in quotes, which
                    ' Input removes when case 6 reads the file back.
                    FileOpen(1, file, OpenMode.Output)
                    For no = 1 To 25
                        Write(1, kyuyoteate(no))
                    Next no
                    FileClose(1)
                Case 5
                    file = Fname & "\shouyo.tea"
                    FileOpen(1, file, OpenMode.Output)
                    For no = 1 To 20
                        Write(1, shouyoteate(no))
                    Next no
                    FileClose(1)
                Case 6
                    file = Fname & "\kyuyo.tea"
                    FileOpen(3, file, OpenMode.Input)
                    For no = 1 To 25
                        Input(3, kyuyoteate(no))
                    Next no
                    FileClose(3)
                    ' Positions 10 and 16 are replaced with fixed labels after reading, so
                    ' whatever the file holds in those slots never reaches kyuyoteate.
                    kyuyoteate(10) = "総支給額"
                    kyuyoteate(16) = "社会保険計"
                Case 7
                    file = Fname & "\shouyo.tea"
                    FileOpen(4, file, OpenMode.Input)
                    For no = 1 To 20
                        Input(4, shouyoteate(no))
                    Next no
                    FileClose(4)
                    ' As in case 6, bonus positions 7 and 12 are replaced with fixed labels after
                    ' reading.
                    shouyoteate(7) = "総支給額"
                    shouyoteate(12) = "社保控除後"
                Case 8
                    ' Str gives a positive number a leading space, which LTrim removes: dummytuki
                    ' 4 becomes " 4", then "4", giving tukikyuyo.t4. The record number is the
                    ' person's shano, so each person has a fixed slot in each month's file.
                    file = Fname & "\tukikyuyo." & "t" & LTrim(Str(dummytuki))
                    FileOpen(1, file, OpenMode.Random, , , Len(kyuyo))
                    FilePut(1, kyuyo, kojindata.shano)
                    FileClose(1)
                Case 9
                    Datashoki(1)
                    ' For a non-negative month, Trim gives the same name as LTrim in case 8, so
                    ' this reads the record that case 8 wrote.
                    file = Fname & "\tukikyuyo." & "t" & Trim(Str(dummytuki))
                    FileOpen(fileno, file, OpenMode.Random, , , Len(kyuyo))
                    FileGet(fileno, kyuyo, kojindata.shano)
                    FileClose(fileno)
                Case 91
                    Datashoki(1)
                    ' Reads the same way as case 9, but from the file whose extension starts with
                    ' z instead of t.
                    file = Fname & "\tukikyuyo." & "z" & Trim(Str(dummytuki))
                    FileOpen(fileno, file, OpenMode.Random, , , Len(kyuyo))
                    FileGet(fileno, kyuyo, kojindata.shano)
                    FileClose(fileno)
                Case 10
                    Datashoki(8)
                    file = Fname & "\shaho.kyu"
                    FileOpen(1, file, OpenMode.Random, , , Len(dummyshahodata))
                    ' File records 1 to 13 go into shahodata indices 0 to 12. Case 11 writes them
                    ' back with the same offset.
                    For no = 1 To 13
                        FileGet(1, dummyshahodata, no)
                        shahodata(no - 1) = dummyshahodata
                    Next no
                    FileClose(1)
                Case 11
                    Datashoki(8)
                    file = Fname & "\shaho.kyu"
                    FileOpen(1, file, OpenMode.Random, , , Len(dummyshahodata))
                    For no = 1 To 13
                        dummyshahodata = shahodata(no - 1)
                        FilePut(1, dummyshahodata, no)
                    Next no
                    FileClose(1)
                Case 12
                    file = Fname & "\siwake.hoj"
                    FileOpen(1, file, OpenMode.Random, , , Len(filehojo))
                    ' The record number comes from filehojo.hojono itself, so the caller must set
                    ' hojono before calling. Writing past the end of the file makes the file
                    ' longer.
                    FilePut(1, filehojo, filehojo.hojono)
                    FileClose(1)
                Case 13
                    Dim filename2 As String = Fname & "\siwake.hoj"
                    FileOpen(1, filename2, OpenMode.Random, , , Len(filehojo))
                    Dim filename As String = Fname & "\dummy.hoj"
                    FileOpen(2, filename, OpenMode.Random, , , Len(filehojo))
                    Dim senhojokazu As Integer = 0
                    ' Keeps only the siwake.hoj entries whose kamokucode matches the current
                    ' kyudenkamoku entry and packs them into dummy.hoj from record 1. For example,
                    ' if records 2 and 5 match, they become records 1 and 2, and senhojomax ends
                    ' at 2.
                    For no = 1 To kaidata.maxhojo
                        FileGet(1, filehojo, no)
                        If filehojo.kamokucode = kyudenkamoku(genzaidatano).kamokucode Then
                            senhojokazu += 1
                            FilePut(2, filehojo, senhojokazu)
                        End If
                    Next no
                    FileClose(1)
                    FileClose(2)
                    senhojomax = senhojokazu
                    ' dummy.hoj is not emptied first, so records past senhojomax from an earlier,
                    ' longer run can remain; this loop stops at senhojomax and never reads them.
                    FileOpen(2, filename, OpenMode.Random, , , Len(filehojo))
                    For no = 1 To senhojomax
                        FileGet(2, filehojo, no)
                        hojo(no) = filehojo
                    Next no
                    FileClose(2)

                Case 14
                    file = Fname & "\kyuden.kam"
                    FileOpen(1, file, OpenMode.Random, , , Len(filekamoku))
                    For no = 1 To 12
                        FileGet(1, filekamoku, no)
                        kyudenkamoku(no) = filekamoku
                    Next no
                    FileClose(1)
                Case 15
                    file = Fname & "\kyuden.kam"
                    FileOpen(1, file, OpenMode.Random, , , Len(filekamoku))
                    For no = 1 To 12
                        filekamoku = kyudenkamoku(no)
                        FilePut(1, filekamoku, no)
                    Next no
                    FileClose(1)
                Case 16
                    file = Fname & "\shouyo.mei"
                    FileOpen(1, file, OpenMode.Input)
                    For no = 1 To 4
                        Input(1, yomi)
                        shomeishou(no) = yomi
                    Next no
                    FileClose(1)
                Case 17
                    file = Fname & "\shouyo.mei"
                    FileOpen(1, file, OpenMode.Output)
                    For no = 1 To 4
                        Write(1, shomeishou(no))
                    Next no
                    FileClose(1)
                Case 18
                    ' The month number follows "shouyo.k" with no leading space, so dummytuki 12
                    ' gives shouyo.k12. The record number is the person's shano, and case 19 reads
                    ' the same slot.
                    file = Fname & "\shouyo.k" & LTrim(Str(dummytuki))
                    FileOpen(fileno, file, OpenMode.Random, , , Len(shouyo))
                    FilePut(fileno, shouyo, kojindata.shano)
                    FileClose(fileno)
                Case 19
                    file = Fname & "\shouyo.k" & LTrim(Str(dummytuki))
                    FileOpen(fileno, file, OpenMode.Random, , , Len(shouyo))
                    FileGet(fileno, shouyo, kojindata.shano)
                    FileClose(fileno)
                Case 20
                    file = Fname & "\shoden.kam"
                    FileOpen(1, file, OpenMode.Random, , , Len(filekamoku))
                    For no = 1 To 9
                        FileGet(1, filekamoku, no)
                        shodenkamoku(no) = filekamoku
                    Next no
                    FileClose(1)
                Case 21
                    file = Fname & "\shoden.kam"
                    FileOpen(1, file, OpenMode.Random, , , Len(filekamoku))
                    For no = 1 To 9
                        filekamoku = shodenkamoku(no)
                        FilePut(1, filekamoku, no)
                    Next no
                    FileClose(1)
                Case 26
                    Datashoki(10)
                    file = Fname & "\nentyousei.kyu"
                    FileOpen(1, file, OpenMode.Random, , , Len(nentyoudata))
                    ' Each person's record sits at kojindata.shano, the same slot that case 27
                    ' writes.
                    FileGet(1, nentyoudata, kojindata.shano)
                    FileClose(1)
                Case 27
                    file = Fname & "\nentyousei.kyu"
                    FileOpen(1, file, OpenMode.Random, , , Len(nentyoudata))
                    FilePut(1, nentyoudata, kojindata.shano)
                    FileClose(1)

                Case 30  '前の月の報酬月額の読み込み
                    ' Both values are set to zero first, so the early exits for an unsupported
                    ' kaidata.shahoku leave them at 0 instead of an old value.
                    dummyhyoujunkenpo = 0 : dummyhyoujunkousei = 0
                    Datashoki(1)
                    dummyshikyuhi = 0
                    ' If the two-digit number at the start of shikyuhi is greater than
                    ' kaidata.nen, month 12 is used. Otherwise the month is characters 3 and 4,
                    ' minus shahoku, plus 1: with 5 there, shahoku 1 gives month 5 and shahoku 2
                    ' gives month 4.
                    If Val(LTrim(Mid(shikyuhi, 1, 2))) > Val(kaidata.nen) Then
                        dummyshikyuhi = 12
                    Else
                        dummyshikyuhi = CInt(Val(Mid(shikyuhi, 3, 2)) - kaidata.shahoku + 1)
                    End If
                    ' A file is read only when shahoku is 1 or 2; 0 and every other value leave
                    ' the sub before any file is opened.
                    Select Case kaidata.shahoku
                        Case 0
                            Exit Sub
                        Case 1, 2
                            ' CStr, unlike Str, adds no leading space, so LTrim leaves the number
                            ' unchanged.
                            file = Fname & "\tukikyuyo." & "t" & LTrim(CStr(dummyshikyuhi))
                        Case Else
                            Exit Sub
                    End Select
                    FileOpen(1, file, OpenMode.Random, , , Len(kyuyo))
                    FileGet(1, kyuyo, kojindata.shano)
                    FileClose(1)
                    ' Only these two fields are copied into the dummy variables, while kyuyo keeps
                    ' the whole record that was read.
                    dummyhyoujunkenpo = kyuyo.hyoujunkenpo : dummyhyoujunkousei = kyuyo.hyoujunkousei
                Case 31
                    file = Fname & "\zenshoku.kyu"
                    ' When zenshoku.kyu is missing, zenshokudata keeps its current value and no
                    ' error is raised.
                    If IO.File.Exists(file) Then
                        FileOpen(fileno, file, OpenMode.Random, , , Len(zenshokudata))
                        FileGet(fileno, zenshokudata, sentakushano)
                        FileClose(fileno)
                    End If

                Case 32
                    ' Both files are keyed by sentakushano, so the two halves of one person's data
                    ' sit at the same record number in each file.
                    Datashoki(13)
                    file = Fname & "\mynumdata1.kyu"
                    FileOpen(fileno, file, OpenMode.Random, , , Len(dummymynumber1))
                    FileGet(fileno, dummymynumber1, sentakushano)
                    FileClose(fileno)
                    Datashoki(14)
                    file = Fname & "\mynumdata2.kyu"
                    FileOpen(fileno, file, OpenMode.Random, , , Len(dummymynumber2))
                    FileGet(fileno, dummymynumber2, sentakushano)
                    FileClose(fileno)
                Case 33
                    file = Fname & "\mynumdata1.kyu"
                    FileOpen(fileno, file, OpenMode.Random, , , Len(dummymynumber1))
                    ' Writes both halves at the same sentakushano slot that case 32 reads.
                    FilePut(fileno, dummymynumber1, sentakushano)
                    FileClose(fileno)
                    file = Fname & "\mynumdata2.kyu"
                    FileOpen(fileno, file, OpenMode.Random, , , Len(dummymynumber2))
                    FilePut(fileno, dummymynumber2, sentakushano)
                    FileClose(fileno)
                Case 34
                    file = Fname & "\zenshoku.kyu"
                    ' There is no existence check here, because opening in Random mode creates the
                    ' file if it does not exist.
                    FileOpen(fileno, file, OpenMode.Random, , , Len(zenshokudata))
                    FilePut(fileno, zenshokudata, sentakushano)
                    FileClose(fileno)
                Case 35
                    file = Fname & "\zenshoku.kyu"
                    ' The file is created only when it is missing and there is at least one
                    ' person; an existing file is left unchanged. Records 1 to maxsha all get the
                    ' same cleared entry, so later reads by sentakushano find a zeroed record.
                    If Not (IO.File.Exists(file)) And kaidata.maxsha >= 1 Then
                        zenshokudata.nyukakunin = 0 : zenshokudata.shogo = "" : zenshokudata.tokoro = "" : zenshokudata.kazei = 0 : zenshokudata.shakei = 0 : zenshokudata.gensen = 0
                        file = Fname & "\zenshoku.kyu"
                        FileOpen(fileno, file, OpenMode.Random, , , Len(zenshokudata))
                        For no = 1 To kaidata.maxsha
                            FilePut(fileno, zenshokudata, no)
                        Next no
                        FileClose(fileno)
                    End If
                ' Codes 4, 22 to 25, 28 and 29 match here and return without touching any file.
                Case 4
                Case 22
                Case 23
                Case 24
                Case 25
                Case 28
                Case 29
            End Select
        Catch ex As IO.IOException
            ' Only what this case opened is closed: callers such as namaefile hold 1 open across
            ' the cases that use fileno.
            FileClose(fileno)
            ' Only IOException is caught here; other exception types reach the caller. Cases 6 and
            ' 7 use numbers 3 and 4 and case 13 uses 1 and 2. The codes listed next use only
            ' fileno, which is already closed above, and the remaining cases use 1.
            Select Case a
                Case 6 : FileClose(3)
                Case 7 : FileClose(4)
                Case 13 : FileClose(1, 2)
                Case 0, 9, 91, 18, 19, 31 To 35
                Case Else : FileClose(1)
            End Select
        End Try

    End Sub
End Module
