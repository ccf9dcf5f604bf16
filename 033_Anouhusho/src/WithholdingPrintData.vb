Option Strict Off
Option Explicit On
Imports System.IO
''' <summary>
''' 源泉納付書の印刷データ。報酬データ（housyu.kyu）の読み書きと、給与・賞与・年調からの集計。
''' 月の添字は 1～12、13 は１～６月、14 は７～１２月。
''' </summary>
Public Module WithholdingPrintData
    ''' <summary>
    ''' Each month's entry holds the last payment date seen and the summed pay and tax. Indices 1 to
    ''' 14 are used; index 0 is never written.
    ''' </summary>
    Public Structure TGnouhudata            '月別の集計
        Dim shikyuhi As String              '支給日 YYMMDD
        Dim kazei As Decimal                '支給額
        Dim gensen As Decimal               '税額
    End Structure

    ''' <summary>
    ''' The month's five rows are indexed 0 to 4, which is n in Houdatanyusen.
    ''' </summary>
    Public houdata(4) As TGhousyuu          '報酬の５行
    Public dummykyudata(14) As TGnouhudata  '給与
    Public dummyshodata(14) As TGnouhudata  '賞与
    Public kninzuu(14) As Integer           '給与の人員
    Public sninzuu(14) As Integer           '賞与の人員
    Public nentyouhusoku As Decimal         '年末調整による不足税額
    Public nentyoutyouka As Decimal         '年末調整による超過税額（負の値）
    Public datasiharai1(5) As Long          '印刷用　支払年月日
    Public dataninzuu(5) As Long            '印刷用　人員
    Public datasiharaigaku(5) As Long       '印刷用　支給額
    Public datagensen(10) As Long           '印刷用　税額

    ''' <summary>
    ''' housyu.kyu は月ごとに５件、計６０件の TGhousyuu。tuki 月の n 行目はレコード (tuki-1)*5+n+1。
    ''' a=1 tuki 月の５件を houdata に読む、a=2 houdata を tuki 月に書く、a=9 空のファイルを作る。
    ''' </summary>
    Public Sub Houdatanyusen(ByVal a As Integer, ByVal tuki As Integer)
        Dim houfile As String = Fname & "\housyu.kyu"
        Dim n As Integer
        ' Random mode with the record length set to Len(dummyhoudata) places record k at a fixed
        ' offset; file number 1 is held until the FileClose at the end.
        FileOpen(1, houfile, OpenMode.Random, , , Len(dummyhoudata))
        Select Case a
            Case 1
                For n = 0 To 4
                    ' dummyhoudata is cleared, and siharaisaki is set to 20 spaces, before each
                    ' read, so no field can carry over from the previous row.
                    datashoki(3)
                    dummyhoudata.siharaisaki = Space(20)
                    ' For tuki 3, rows n = 0 to 4 are records 11 to 15.
                    FileGet(1, dummyhoudata, (tuki - 1) * 5 + n + 1)
                    houdata(n) = dummyhoudata
                Next n
            Case 2
                For n = 0 To 4
                    dummyhoudata = houdata(n)
                    FilePut(1, dummyhoudata, (tuki - 1) * 5 + n + 1)
                Next n
            Case 9
                ' The 60 records are 12 months of 5 rows each.
                For n = 1 To 60
                    datashoki(3)
                    dummyhoudata.siharaisaki = Space(20)
                    FilePut(1, dummyhoudata, n)
                Next n
        End Select
        FileClose(1)
    End Sub

    ''' <summary>
    ''' 全社員の給与（tukikyuyo.t1～t12）と賞与（shouyo.k1～k4）を支給月ごとに集計し、13・14 に半期計を作る。
    ''' 年調済（nentyousei.kyu）の差引年税額と源泉徴収済額の差を不足・超過に分けて合計する。
    ''' </summary>
    Public Sub Denkei()
        Dim i, m, k As Integer
        ' The totals below are built with +=, so every slot from 1 to 14 is zeroed first; without
        ' this, a second call would add onto the first.
        For m = 1 To 14
            dummykyudata(m).shikyuhi = ""
            dummykyudata(m).kazei = 0
            dummykyudata(m).gensen = 0
            kninzuu(m) = 0
            dummyshodata(m).shikyuhi = ""
            dummyshodata(m).kazei = 0
            dummyshodata(m).gensen = 0
            sninzuu(m) = 0
        Next m
        nentyouhusoku = 0
        nentyoutyouka = 0
        Dim nentyoufile As String = Fname & "\nentyousei.kyu"
        ' For each employee, kojindata.shano and dummytuki are set before each datanyusen call,
        ' and those two values pick the record that is read.
        For i = 1 To kaidata.maxsha
            kojindata.shano = i
            For m = 1 To 12
                dummytuki = m
                datanyusen(9)
                If kyuyo.nyukakunin = 1 Then
                    kninzuu(m) += 1
                    dummykyudata(m).kazei += kyuyo.kazei
                    dummykyudata(m).gensen += kyuyo.gensen
                    ' A month's date is replaced only by a non-zero one, so the last employee with
                    ' a date sets it.
                    If Val(kyuyo.shikyuhi) <> 0 Then dummykyudata(m).shikyuhi = kyuyo.shikyuhi
                End If
            Next m
            For k = 1 To 4
                dummytuki = k
                ' The bonus record is cleared before it is read, so a bonus with nothing stored
                ' cannot keep the previous employee's nyukakunin or date.
                datashoki(2)
                datanyusen(19)
                ' The month is taken from characters 3 and 4 of the YYMMDD date, so "07" there
                ' gives 7. A blank or short date gives 0 and the bonus is skipped.
                m = Val(Mid(shouyo.shikyuhi, 3, 2))
                If shouyo.nyukakunin = 1 And m >= 1 And m <= 12 Then
                    sninzuu(m) += 1
                    dummyshodata(m).kazei += shouyo.kazei
                    dummyshodata(m).gensen += shouyo.gensen
                    dummyshodata(m).shikyuhi = shouyo.shikyuhi
                End If
            Next k
            ' The year-end file is checked for each employee; record i is that employee's result.
            If File.Exists(nentyoufile) Then
                datashoki(10)
                FileOpen(8, nentyoufile, OpenMode.Random, , , Len(nentyoudata))
                FileGet(8, nentyoudata, i)
                FileClose(8)
                If nentyoudata.nentyouku = 1 Then
                    ' A positive difference adds to the shortfall, and zero or a negative one adds
                    ' to the excess. With sasihikinenzei 50000 and genkei 53000, the excess gains
                    ' -3000, so nentyoutyouka never rises above 0.
                    If nentyoudata.sasihikinenzei - nentyoudata.genkei > 0 Then
                        nentyouhusoku += nentyoudata.sasihikinenzei - nentyoudata.genkei
                    Else
                        nentyoutyouka += nentyoudata.sasihikinenzei - nentyoudata.genkei
                    End If
                End If
            End If
        Next i
        ' Months 1 to 6 add into 13 and months 7 to 12 into 14. Head counts, pay and tax are
        ' summed, but payment dates are not carried into the half-year slots.
        For m = 1 To 12
            k = IIf(m <= 6, 13, 14)
            kninzuu(k) += kninzuu(m)
            dummykyudata(k).kazei += dummykyudata(m).kazei
            dummykyudata(k).gensen += dummykyudata(m).gensen
            sninzuu(k) += sninzuu(m)
            dummyshodata(k).kazei += dummyshodata(m).kazei
            dummyshodata(k).gensen += dummyshodata(m).gensen
        Next m
    End Sub
End Module
