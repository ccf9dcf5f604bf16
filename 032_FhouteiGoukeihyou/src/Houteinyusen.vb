' Keeps one company record plus per-slot counts and amounts in module-level state, and moves the
' company record to and from the first record of a random-access file named houteityou.kai.
' Houteidata(0) resets all of this state. Houteigenbonyusen(0) builds one person's yearly totals
' in nentyoudata by reading that person's record, at index kojindata.shano, from twelve monthly
' pay files and four bonus files. Houteigenbonyusen(1) loads the company record from
' houteityou.kai, and Houteigenbonyusen(2) saves it back.
Option Strict Off
Option Explicit On
Namespace FhouteiGoukeihyou
Public Module Houteinyusen
    ''' <summary>
    ''' The VBFixedString widths give Len(houteikaisha) a fixed record size for random-access I/O,
    ''' so changing a width or the field order shifts the layout that existing files are read with.
    ''' </summary>
    Public Structure TGhouteikaisha
        Dim flag As Integer '使用フラグ（1=使用者)
        Dim houjinbangou As Long '法人番号
        <VBFixedString(2)> Dim nen As String '年号
        <VBFixedString(5)> Dim zeimushoban As String '税務署名番号
        <VBFixedString(8)> Dim zeimushoseiriban As String '税務署整理番号
        <VBFixedString(10)> Dim zeimushomei As String '税務署名称
        <VBFixedString(3)> Dim yuu1 As String '提出先郵便番号上3ケタ
        <VBFixedString(4)> Dim yuu2 As String '提出先郵便番号下4ケタ
        <VBFixedString(40)> Dim tokoro1 As String '提出先住所 
        <VBFixedString(40)> Dim tokoro2 As String '提出先住所続き
        <VBFixedString(4)> Dim kaidenwa1 As String '会社電話市外局番
        <VBFixedString(4)> Dim kaidenwa2 As String '会社電話第二
        <VBFixedString(4)> Dim kaidenwa3 As String '会社電話第三
        <VBFixedString(34)> Dim kanashogo As String '商号
        <VBFixedString(34)> Dim shogo As String
        <VBFixedString(40)> Dim kanadaihyou As String '代表者名
        <VBFixedString(40)> Dim daihyou As String
        <VBFixedString(40)> Dim gyousyu As String '業種
        Dim teisyutukubun As Integer '提出区分
        Dim teisyutubaitai1 As Integer '提出媒体１
        Dim teisyutubaitai2 As Integer '提出媒体２
        Dim teisyutubaitai3 As Integer '提出媒体３
        Dim teisyutubaitai4 As Integer '提出媒体４
        Dim teisyutubaitai5 As Integer '提出媒体５
        Dim teisyutubaitai6 As Integer '提出媒体６
        <VBFixedString(40)> Dim kanasekininsya As String '経理責任者
        <VBFixedString(40)> Dim sekininsya As String
        Dim ikkatuumu As Integer '一括納付
        Dim soufuyouhi As Integer '送付要否
        <VBFixedString(40)> Dim zeirismei As String '税理士事務所名
        <VBFixedString(14)> Dim zeirisi_denwa As String '税理士事務所電話番号
        <VBFixedString(6)> Dim zeirisi_bangou As String '税理士番号
    End Structure
    Public houteikaisha As TGhouteikaisha
    ''' <summary>
    ''' Upper bound 4 gives indices 0 to 4, but the reset loop touches only 1 to 4.
    ''' </summary>
    Public ninzuu(4) As Integer
    Public houteikingaku(4), houteigensen(4) As Long
    ''' <summary>
    ''' Only a = 0 does anything; any other value returns with no change.
    ''' </summary>
    Public Sub Houteidata(ByVal a As Integer)
        'a=0 使用するほうていく人数などの初期化
        Dim i As Integer
        Select Case a
            Case 0
                houteikaisha.flag = 0
                houteikaisha.houjinbangou = 0
                ' Strings are padded with spaces to their declared widths rather than set empty,
                ' matching the fixed-length layout.
                houteikaisha.nen = Space(2)
                houteikaisha.zeimushoban = Space(5)
                houteikaisha.zeimushoseiriban = Space(8)
                houteikaisha.zeimushomei = Space(10)
                houteikaisha.yuu1 = Space(3)
                houteikaisha.yuu2 = Space(4)
                houteikaisha.tokoro1 = Space(40)
                houteikaisha.tokoro2 = Space(40)
                houteikaisha.kaidenwa1 = Space(4)
                houteikaisha.kaidenwa2 = Space(4)
                houteikaisha.kaidenwa3 = Space(4)
                houteikaisha.kanashogo = Space(34)
                houteikaisha.shogo = Space(34)
                houteikaisha.kanadaihyou = Space(40)
                houteikaisha.daihyou = Space(40)
                houteikaisha.gyousyu = Space(40)
                houteikaisha.teisyutukubun = 0
                houteikaisha.teisyutubaitai1 = 0
                houteikaisha.teisyutubaitai2 = 0
                houteikaisha.teisyutubaitai3 = 0
                houteikaisha.teisyutubaitai4 = 0
                houteikaisha.teisyutubaitai5 = 0
                houteikaisha.teisyutubaitai6 = 0
                houteikaisha.kanasekininsya = Space(40)
                houteikaisha.sekininsya = Space(40)
                houteikaisha.ikkatuumu = 0
                houteikaisha.soufuyouhi = 0
                houteikaisha.zeirismei = Space(40)
                houteikaisha.zeirisi_denwa = Space(14)
                houteikaisha.zeirisi_bangou = Space(6)
                For i = 1 To 4
                    ninzuu(i) = 0
                    houteikingaku(i) = 0
                    houteigensen(i) = 0
                Next
        End Select
    End Sub
    Public Sub Houteigenbonyusen(ByVal a As Integer)
        Dim i, j, d As Integer
        Dim S1 As String
        Dim f As Integer
        ' From here on, a failed open, read or close does not stop the routine; execution moves on
        ' to the next statement.
        On Error Resume Next
        f = FreeFile()
        Select Case a
            Case 0
                ' Runs once before the loops, which add onto the nentyoudata totals with += from
                ' whatever values they hold at this point.
                Call Datashoki(10)
                For i = 1 To 12
                    Call Datashoki(1)
                    f = FreeFile()
                    ' For i = 3 the path is Fname & "\tukikyuyo.t3"; Trim strips the leading space
                    ' that Str puts before positive numbers.
                    S1 = Fname & "\tukikyuyo.t" & Trim(Str(i))
                    FileOpen(f, S1, OpenMode.Random, , , Len(kyuyo))
                    FileGet(f, kyuyo, kojindata.shano)
                    ' A month's pay and withholding are added only when nyukakunin is 1.
                    If kyuyo.nyukakunin = 1 Then
                        nentyoudata.kyuyo += kyuyo.kazei
                        nentyoudata.genkei += kyuyo.gensen
                    End If
                    FileClose(f)
                Next
                d = 13
                ' Every bonus file is reread for each of the 12 months, but a record matches only
                ' in the month given by characters 3 to 4 of shikyuhi. For example, "0407" gives
                ' Val("07") = 7. So each bonus is added at most once, and a month value outside 1
                ' to 12 is never added.
                For i = 1 To 12
                    For j = 1 To 4
                        Call Datashoki(2)
                        f = FreeFile()
                        S1 = Fname & "\shouyo.k" & Trim(Str(j))
                        FileOpen(f, S1, OpenMode.Random, , , Len(shouyo))
                        FileGet(f, shouyo, kojindata.shano)
                        If shouyo.nyukakunin = 1 And Val(Mid(shouyo.shikyuhi, 3, 2)) = i Then
                            d += 1
                            nentyoudata.shouyo += shouyo.sougaku
                            nentyoudata.genkei += shouyo.gensen
                        End If
                        FileClose(f)
                    Next
                Next
                ' Total pay is monthly pay plus bonuses, and the withholding total is copied to
                ' sasihikinenzei unchanged.
                nentyoudata.kyukei = nentyoudata.kyuyo + nentyoudata.shouyo
                nentyoudata.sasihikinenzei = nentyoudata.genkei
            Case 1
                f = FreeFile()
                S1 = Fname & "\houteityou.kai"
                FileOpen(f, S1, OpenMode.Random, , , Len(houteikaisha))
                ' The whole company record is a single record at position 1, with record length
                ' Len(houteikaisha).
                FileGet(f, houteikaisha, 1)
                FileClose(f)
            Case 2
                S1 = Fname & "\houteityou.kai"
                ' Case 2 reuses the file number taken at the top of the routine instead of calling
                ' FreeFile again.
                FileOpen(f, S1, OpenMode.Random, , , Len(houteikaisha))
                FilePut(f, houteikaisha, 1)
                FileClose(f)
        End Select
    End Sub
End Module
End Namespace
