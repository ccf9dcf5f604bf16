' Loads and saves the payroll program's data files under the folder held in Fname, choosing the
' operation from the numeric code a and moving data through module-level buffers and arrays that
' other code shares. Code 0 must run before the others, because it reads Fname from a fixed
' settings file and picks Dname by checking whether a Program Files (x86) folder exists. Most
' codes open one file, copy records between a fixed-length buffer and the global arrays (or the
' slot for the current employee number), close the file and return. Several reads call datashoki
' with a case-specific number first. Case 35 alone falls through to seed zenshoku.kyu, and an
' IOException closes whatever handle the failing case left open.
Option Strict Off
Option Explicit On
Imports System.IO
Public Module nyusen
    ''' <summary>
    '''                             入力ルーチン　仕分鑑～給与まで
    ''' </summary>
    Public Sub datanyusen(ByVal a As Integer) 'データ入力
        Dim tukibetu As String
        ' fn is taken from FreeFile once per call. Cases 0, 9, 91, 18, 19 and 31 to 35 use it,
        ' while the others use the fixed numbers 1 to 4, so the Catch block has to close both
        ' kinds.
        Dim fn As Integer = FreeFile()
        Dim j As Integer
        Dim pp As String = ""
        Try
            Select Case a
                Case 0
                    'データの記憶
                    tukibetu = HDdrv & "\Ginkyuyo\7kyuyo\databasho.txt"

                    ' If the settings file is missing, Fname keeps whatever value it already had.
                    If File.Exists(tukibetu) = True Then
                        FileOpen(fn, tukibetu, OpenMode.Input)
                        Input(fn, Fname)
                        FileClose(fn)
                    End If

                    ' Dname is set to this default first and replaced only when the x86 Program
                    ' Files folder exists.
                    Dname = "C:\Program Files\銀河シリーズ\R7給料計算\"
                    If System.IO.Directory.Exists("C:\Program Files (x86)") = True Then
                        Dname = "C:\Program Files (x86)\銀河シリーズ\R7給料計算\"
                    End If
                    Exit Sub

                Case 1
                    '会計科目入力
                    tukibetu = Fname & "\siwake.kam"
                    ' In Random mode each record takes Len(filekamoku) bytes, so slot j starts at
                    ' byte (j - 1) * Len(filekamoku).
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(filekamoku))
                    For j = 1 To 197
                        ' kamokuno is set to j before the write, so each stored account record
                        ' carries its own slot number from 1 to 197.
                        kamoku(j).kamokuno = j : filekamoku = kamoku(j) : FilePut(1, filekamoku, j)
                    Next
                    FileClose(1)
                    Exit Sub
                Case 2
                    '会計科目読出
                    tukibetu = Fname & "\siwake.kam"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(filekamoku))
                    ' This reads the same 197 slots that case 1 writes. A shorter file runs past
                    ' its last record, which the Catch block handles.
                    For j = 1 To 197 : FileGet(1, filekamoku, j) : kamoku(j) = filekamoku : Next j
                    FileClose(1)
                    Exit Sub
                Case 3
                    '給与定額の設定
                    tukibetu = Fname & "\kyuyo.tea"
                    ' Output mode truncates kyuyo.tea and writes all 25 names as Write fields,
                    ' which case 6 reads back with Input in the same order.
                    FileOpen(1, tukibetu, OpenMode.Output)
                    For j = 1 To 25
                        Write(1, kyuyoteate(j))
                    Next
                    FileClose(1)
                    Exit Sub
                Case 5
                    '賞与定額の設定
                    tukibetu = Fname & "\shouyo.tea"
                    FileOpen(1, tukibetu, OpenMode.Output)
                    ' This writes the 20 bonus item names in the order that case 7 reads them
                    ' back.
                    For j = 1 To 20
                        Write(1, shouyoteate(j))
                    Next
                    FileClose(1)
                    Exit Sub
                Case 6
                    '給与の項目名の設定
                    tukibetu = Fname & "\kyuyo.tea"
                    FileOpen(3, tukibetu, OpenMode.Input)
                    For j = 1 To 25
                        Input(3, kyuyoteate(j))
                    Next
                    FileClose(3)
                    ' After loading, slots 10 and 16 are overwritten with fixed labels, so any
                    ' names stored in the file for those slots are ignored.
                    kyuyoteate(10) = "総支給額"
                    kyuyoteate(16) = "社会保険計"
                    Exit Sub
                Case 7
                    '賞与の項目名の設定
                    tukibetu = Fname & "\shouyo.tea"
                    FileOpen(4, tukibetu, OpenMode.Input)
                    For j = 1 To 20
                        Input(4, shouyoteate(j))
                    Next
                    FileClose(4)
                    ' As in case 6, bonus slots 7 and 12 always end up with these fixed labels.
                    shouyoteate(7) = "総支給額"
                    shouyoteate(12) = "社保控除後"
                    Exit Sub
                Case 8
                    '給与・賞与の記憶
                    tukibetu = Fname & "\tukikyuyo.t" & LTrim(Str(dummytuki))
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(kyuyo))
                    FilePut(1, kyuyo, kojindata.shano)
                    FileClose(1)
                    Exit Sub
                Case 9
                    '給与・賞与の読み出し
                    Call datashoki(1)
                    ' This builds the same name as case 8, because Trim and LTrim act alike on Str
                    ' of a non-negative number.
                    tukibetu = Fname & "\tukikyuyo.t" & Trim(Str(dummytuki))
                    FileOpen(fn, tukibetu, OpenMode.Random, , , Len(kyuyo))
                    FileGet(fn, kyuyo, kojindata.shano)
                    FileClose(fn)
                    Exit Sub

                Case 91
                    'r5　過年度データ　給与・賞与の読み出し
                    Call datashoki(1)
                    ' The .z suffix selects the prior-year monthly file. Apart from that, this
                    ' case matches case 9.
                    tukibetu = Fname & "\tukikyuyo.z" & Trim(Str(dummytuki))
                    FileOpen(fn, tukibetu, OpenMode.Random, , , Len(kyuyo))
                    FileGet(fn, kyuyo, kojindata.shano)
                    FileClose(fn)
                    Exit Sub

                Case 10
                    '社保の記憶
                    Call datashoki(8)
                    tukibetu = Fname & "\shaho.kyu"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(dummyshahodata))
                    For j = 1 To 13
                        ' shaho.kyu holds 13 records. Record j goes into shahodata(j - 1), so the
                        ' array is filled from index 0 to 12.
                        FileGet(1, dummyshahodata, j) : shahodata(j - 1) = dummyshahodata
                    Next
                    FileClose(1)
                    Exit Sub

                Case 11
                    '社保の記憶
                    Call datashoki(8)
                    tukibetu = Fname & "\shaho.kyu"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(dummyshahodata))
                    For j = 1 To 13
                        ' This is the reverse of case 10: shahodata(0..12) is written to records 1
                        ' to 13.
                        dummyshahodata = shahodata(j - 1)
                        FilePut(1, dummyshahodata, j)
                    Next
                    FileClose(1)
                    Exit Sub
                Case 12
                    '補助科目の記憶
                    tukibetu = Fname & "\siwake.hoj"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(filehojo))
                    ' Only the buffered filehojo is written, at the slot named by its own hojono,
                    ' so the caller must set hojono first. All other slots stay unchanged.
                    FilePut(1, filehojo, filehojo.hojono)
                    FileClose(1)
                    Exit Sub
                Case 13
                    '補助科目の記憶
                    Dim hojomax As Integer
                    Dim hojofile As String
                    Dim dummyfile As String
                    ' This builds the list of sub-accounts whose kamokucode matches
                    ' kyudenkamoku(genzaidatano). It scans the first kaidata.maxhojo records of
                    ' siwake.hoj and packs the matches into dummy.hoj from slot 1.
                    hojofile = Fname & "\siwake.hoj"
                    FileOpen(1, hojofile, OpenMode.Random, , , Len(filehojo))
                    dummyfile = Fname & "\dummy.hoj"
                    FileOpen(2, dummyfile, OpenMode.Random, , , Len(filehojo))
                    ' For example, if only records 3 and 7 match, they become dummy.hoj records 1
                    ' and 2 and hojomax ends at 2. Stale records past hojomax from earlier calls
                    ' are never read back.
                    hojomax = 0
                    For j = 1 To kaidata.maxhojo
                        FileGet(1, filehojo, j)
                        If filehojo.kamokucode = kyudenkamoku(genzaidatano).kamokucode Then
                            hojomax = hojomax + 1 : FilePut(2, filehojo, hojomax)
                        End If
                    Next
                    ' Both files are closed before dummy.hoj is reopened, so the packed records
                    ' are read from the file rather than still held open for writing.
                    FileClose(1) : FileClose(2) : senhojomax = hojomax
                    FileOpen(2, dummyfile, OpenMode.Random, , , Len(filehojo))

                    ' hojo(1..senhojomax) receives the matches in the same order they appear in
                    ' siwake.hoj.
                    For j = 1 To senhojomax : FileGet(2, filehojo, j) : hojo(j) = filehojo : Next
                    FileClose(2)
                    Exit Sub
                Case 14
                    '給与の会計科目
                    tukibetu = Fname & "\kyuden.kam"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(filekamoku))
                    ' kyuden.kam holds 12 account records for the salary journal. Case 15 writes
                    ' them back to the same slots.
                    For j = 1 To 12 : FileGet(1, filekamoku, j) : kyudenkamoku(j) = filekamoku : Next j
                    FileClose(1)
                    Exit Sub

                Case 15
                    '給与の会計科目
                    tukibetu = Fname & "\kyuden.kam"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(filekamoku))
                    For j = 1 To 12 : filekamoku = kyudenkamoku(j) : FilePut(1, filekamoku, j) : Next j
                    FileClose(1)
                    Exit Sub

                Case 16
                    '賞与の明を読み出し
                    tukibetu = Fname & "\shouyo.mei"
                    FileOpen(1, tukibetu, OpenMode.Input)
                    ' shouyo.mei holds four names, written by case 17 in this same order.
                    For j = 1 To 4
                        Input(1, pp) : shomeishou(j) = pp
                    Next
                    FileClose(1)
                    Exit Sub
                Case 17
                    '賞与の名を書き出し
                    tukibetu = Fname & "\shouyo.mei"
                    FileOpen(1, tukibetu, OpenMode.Output)
                    For j = 1 To 4
                        Write(1, shomeishou(j))
                    Next
                    FileClose(1)
                    Exit Sub
                Case 18
                    '賞与の内容を記録
                    tukibetu = Fname & "\shouyo.k" & LTrim(Str(dummytuki))
                    FileOpen(fn, tukibetu, OpenMode.Random, , , Len(shouyo))
                    FilePut(fn, shouyo, kojindata.shano)
                    FileClose(fn)
                    Exit Sub
                Case 19
                    '賞与の読み出し
                    Call datashoki(2)
                    ' Case 19 calls datashoki(2) and then reads the same file and slot that case
                    ' 18 writes.
                    tukibetu = Fname & "\shouyo.k" & LTrim(Str(dummytuki))
                    FileOpen(fn, tukibetu, OpenMode.Random, , , Len(shouyo))
                    FileGet(fn, shouyo, kojindata.shano)
                    FileClose(fn)
                    Exit Sub

                Case 20
                    '会計科目入力
                    tukibetu = Fname & "\shoden.kam"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(filekamoku))
                    For j = 1 To 9 : FileGet(1, filekamoku, j) : shodenkamoku(j) = filekamoku : Next j
                    FileClose(1)
                    Exit Sub

                Case 21
                    '会計科目入力
                    tukibetu = Fname & "\shoden.kam"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(filekamoku))
                    For j = 1 To 9 : filekamoku = shodenkamoku(j) : FilePut(1, filekamoku, j) : Next j
                    FileClose(1)
                    Exit Sub

                Case 4, 22 To 25, 28, 29, 36 To 90
                    '他への記録・呼出設定
                    '措置
                    Exit Sub
                Case 26
                    '年調用記録
                    Call datashoki(10)
                    ' nentyousei.kyu holds one record per employee at kojindata.shano. Case 27
                    ' writes that slot back.
                    tukibetu = Fname & "\nentyousei.kyu"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(nentyoudata))
                    FileGet(1, nentyoudata, kojindata.shano)
                    FileClose(1)
                    Exit Sub
                Case 27
                    '年調用記録
                    tukibetu = Fname & "\nentyousei.kyu"
                    FileOpen(1, tukibetu, OpenMode.Random, , , Len(nentyoudata))
                    FilePut(1, nentyoudata, kojindata.shano)
                    FileClose(1)
                    Exit Sub


                Case 30
                    ' Both outputs start at 0, so every early exit below leaves them at 0.
                    dummyhyoujunkenpo = 0
                    dummyhyoujunkousei = 0
                    Call datashoki(1)
                    dummyshikyuhi = 0
                    ' If the first two characters of shikyuhi exceed kaidata.nen, month 12 is
                    ' used. Otherwise the month is characters 3 and 4, minus kaidata.shahoku, plus
                    ' 1. For example, with "0605", shahoku 1 gives 5 and shahoku 2 gives 4.
                    If Val(LTrim(Mid(shikyuhi, 1, 2))) > Val(kaidata.nen) Then
                        dummyshikyuhi = 12
                    Else
                        dummyshikyuhi = Val(Mid(shikyuhi, 3, 2)) - kaidata.shahoku + 1
                    End If
                    ' Only shahoku values 1 and 2 read a file. The value 0, and any other value,
                    ' return with both outputs still at 0.
                    Select Case kaidata.shahoku
                        Case 0 : Exit Sub
                        Case 1, 2
                            ' CStr of a non-negative integer has no leading space, so this name
                            ' matches the one built in case 8.
                            tukibetu = Fname & "\tukikyuyo.t" & LTrim(CStr(dummyshikyuhi))
                            FileOpen(1, tukibetu, OpenMode.Random, , , Len(kyuyo))
                            FileGet(1, kyuyo, kojindata.shano)
                            FileClose(1)
                            dummyhyoujunkenpo = kyuyo.hyoujunkenpo
                            dummyhyoujunkousei = kyuyo.hyoujunkousei
                            Exit Sub
                    End Select
                    Exit Sub
                Case 31
                    '前職の記録
                    tukibetu = Fname & "\zenshoku.kyu"
                    ' If the file is missing, zenshokudata keeps its earlier contents.
                    If File.Exists(tukibetu) = False Then Exit Sub
                    FileOpen(fn, tukibetu, OpenMode.Random, , , Len(zenshokudata))
                    ' This case indexes by sentakushano, not kojindata.shano.
                    FileGet(fn, zenshokudata, sentakushano)
                    FileClose(fn)
                    Exit Sub

                Case 32
                    'マイナンバー用の前問設定
                    'データの記憶
                    Call datashoki(13) : tukibetu = Fname & "\mynumdata1.kyu" : FileOpen(fn, tukibetu, OpenMode.Random, , , Len(dummymynumber1)) : FileGet(fn, dummymynumber1, sentakushano) : FileClose(fn)
                    Call datashoki(14) : tukibetu = Fname & "\mynumdata2.kyu" : FileOpen(fn, tukibetu, OpenMode.Random, , , Len(dummymynumber2)) : FileGet(fn, dummymynumber2, sentakushano) : FileClose(fn)
                    Exit Sub

                Case 33
                    'マイナンバー用のデータ設定
                    'データの記憶
                    tukibetu = Fname & "\mynumdata1.kyu" : FileOpen(fn, tukibetu, OpenMode.Random, , , Len(dummymynumber1)) : FilePut(fn, dummymynumber1, sentakushano) : FileClose(fn)
                    ' This writes back the two records that case 32 reads, to the same slot in
                    ' each file.
                    tukibetu = Fname & "\mynumdata2.kyu" : FileOpen(fn, tukibetu, OpenMode.Random, , , Len(dummymynumber2)) : FilePut(fn, dummymynumber2, sentakushano) : FileClose(fn)
                    Exit Sub

                Case 34
                    tukibetu = Fname & "\zenshoku.kyu"
                    FileOpen(fn, tukibetu, OpenMode.Random, , , Len(zenshokudata))
                    FilePut(fn, zenshokudata, sentakushano)
                    FileClose(fn)
                    Exit Sub

                ' Case 35 has no statements, so control leaves the Select and reaches the seeding
                ' below.
                Case 35

                Case Else
                    Exit Sub

            End Select
            tukibetu = Fname & "\zenshoku.kyu"
            ' Seeding happens only when the file is absent and there is at least one employee. For
            ' example, kaidata.maxsha = 3 creates three identical blank records.
            If File.Exists(tukibetu) = False And kaidata.maxsha >= 1 Then
                zenshokudata.nyukakunin = 0 : zenshokudata.shogo = "" : zenshokudata.tokoro = "" : zenshokudata.kazei = 0 : zenshokudata.shakei = 0 : zenshokudata.gensen = 0
                tukibetu = Fname & "\zenshoku.kyu"
                FileOpen(fn, tukibetu, OpenMode.Random, , , Len(zenshokudata))
                For j = 1 To kaidata.maxsha
                    FilePut(fn, zenshokudata, j)
                Next
                FileClose(fn)
            End If

        Catch ex As System.IO.IOException
            ' Mono's FileGet throws past the last record (Windows reads an empty record): close the file it left open.
            ' Only what this case opened: namaefile holds 1 open across the cases that use fn.
            FileClose(fn)
            ' Cases that used fn were closed on the line above. Cases 6 and 7 held 3 and 4, case
            ' 13 may hold 1 and 2, and the remaining cases held 1.
            Select Case a
                Case 6 : FileClose(3)
                Case 7 : FileClose(4)
                Case 13 : FileClose(1, 2)
                Case 0, 9, 91, 18, 19, 31 To 35
                Case Else : FileClose(1)
            End Select
            ' The exception is not rethrown, so the caller gets no sign that the operation stopped
            ' partway, and its buffers may be only partly filled.
            GoTo errshori1
        End Try
errshori1:
    End Sub
End Module
