''' <summary>
''' Keeps one employer record and four numbered arrays in shared module state, clears them, and
''' moves them to and from disk; it also totals one employee's yearly pay and withheld tax from
''' monthly and bonus files. houteidata(0) resets the shared state. houteigenbonyusen(1) loads the
''' employer record and array values, and houteigenbonyusen(2) saves them in the same order.
''' houteigenbonyusen(0) adds into nentyoudata for the employee chosen by kojindata.shano. Every
''' open uses file number 1 and is closed before the next open.
''' </summary>
Module houteinyusen
    ''' <summary>
    ''' The employer record, stored as the single record at position 1 of houteityou.kai.
    ''' </summary>
    Public houteikaisha As TGhouteikaisha

    ''' <summary>
    ''' Loops here run from 1 to the upper bound, so index 0 of each array is never touched. The
    ''' counts 32, 21, 18 and 6 fix how many values houteityou.dat holds, and in what order.
    ''' </summary>
    Public ninzuu(32) As Integer
    Public houteikingaku(21) As Long
    Public houteigensen(18) As Long
    Public houteitekiyou(6) As String

    ''' <summary>
    ''' Only a = 0 does anything; any other value leaves the state as it was. Each Space width
    ''' matches the VBFixedString width of its field.
    ''' </summary>
    Public Sub houteidata(ByVal a As Integer)

        Select Case a
            Case Is = 0
                houteikaisha.flag = 0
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
                houteikaisha.gyousyu = Space(20)
                houteikaisha.teisyutukubun = Space(1)
                houteikaisha.teisyutubaitai1 = Space(2)
                houteikaisha.teisyutubaitai2 = Space(2)
                houteikaisha.teisyutubaitai3 = Space(2)
                houteikaisha.teisyutubaitai4 = Space(2)
                houteikaisha.teisyutubaitai5 = Space(2)
                houteikaisha.teisyutubaitai6 = Space(2)
                houteikaisha.kanasekininsya = Space(40)
                houteikaisha.sekininsya = Space(40)
                houteikaisha.soufuyouhi = 0
                houteikaisha.zeirismei = Space(40)
                houteikaisha.zeirisi_denwa1 = Space(4)
                houteikaisha.zeirisi_denwa2 = Space(4)
                houteikaisha.zeirisi_denwa3 = Space(4)
                houteikaisha.zeirisi_bangou = Space(6)

                Dim f, g, h, k As Integer

                For f = 1 To 32
                    ninzuu(f) = 0
                Next f

                For g = 1 To 21
                    houteikingaku(g) = 0
                Next g

                For h = 1 To 18
                    houteigensen(h) = 0
                Next h

                ' Text items are reset to empty strings, not to padded spaces.
                For k = 1 To 6
                    houteitekiyou(k) = ""
                Next k
        End Select
    End Sub

    Public Sub houteigenbonyusen(ByVal a As Integer)
        ' A missing file or a short data file does not stop the routine. The failing statement is
        ' skipped, and the affected values keep whatever they held before.
        On Error Resume Next

        Dim houteifile As String
        Dim i As Integer
        Dim dd As String = ""
        '
        ' 給与データの処理
        '
        Select Case a
            Case Is = 0
                datashoki(10)

                For i = 1 To 12
                    ' There is one file per month. LTrim drops the leading space that Str gives a
                    ' positive number, so i = 3 yields "tukikyuyo.t3".
                    houteifile = datadrv & "\tukikyuyo.t" & LTrim(Str(i))
                    ' Clearing the flag first means a read that fails (its error is skipped)
                    ' cannot reuse the previous month's flag and count stale figures.
                    kyuyo.nyukakunin = 0
                    FileOpen(1, houteifile, OpenMode.Random, , , Len(kyuyo))
                    ' The record number is the employee number, so each employee's month data sits
                    ' at that position in the file.
                    FileGet(1, kyuyo, kojindata.shano)

                    If kyuyo.nyukakunin = 1 Then
                        nentyoudata.kyuyo = nentyoudata.kyuyo + kyuyo.kazei
                        nentyoudata.genkei = nentyoudata.genkei + kyuyo.gensen
                    End If
                    FileClose(1)
                Next i
                '
                ' 賞与データの処理
                '
                Dim k, kk As Integer

                i = 13

                ' Each of the four bonus files, read from Fname rather than datadrv, is read
                ' twelve times. It is added only on the pass where characters 3–4 of shikyuhi
                ' equal k. So a date with "07" there counts at k = 7 only, and each file adds at
                ' most once.
                For k = 1 To 12
                    For kk = 1 To 4

                        houteifile = Fname & "\shouyo.k" & LTrim(Str(kk))

                        ' Reset for the same reason as the monthly flag: a failed read must not
                        ' pass the previous bonus's flag.
                        shouyo.nyukakunin = 0
                        FileOpen(1, houteifile, OpenMode.Random, , , Len(shouyo))
                        FileGet(1, shouyo, kojindata.shano)
                        FileClose(1)

                        If shouyo.nyukakunin = 1 And _
                            Val(Mid(shouyo.shikyuhi, 3, 2)) = k Then

                            ' i starts at 13 after the monthly loop and goes up by one for each
                            ' bonus that is counted.
                            i = i + 1

                            nentyoudata.shouyo = nentyoudata.shouyo + shouyo.sougaku
                            nentyoudata.genkei = nentyoudata.genkei + shouyo.gensen

                        End If

                        FileClose(1)
                    Next kk
                Next k
                '
                ' 年間の所得税合計の処理
                '
                nentyoudata.kyukei = nentyoudata.kyuyo + nentyoudata.shouyo

                ' The withheld total from salary and bonuses is carried over unchanged as
                ' sasihikinenzei.
                nentyoudata.sasihikinenzei = nentyoudata.genkei
            Case Is = 1
                '
                ' 事業所データーの処理
                '
                houteifile = datadrv & "\houteityou.kai"

                FileOpen(1, houteifile, OpenMode.Random, , , Len(houteikaisha))
                FileGet(1, houteikaisha, 1)
                FileClose(1)

                '
                ' 法定の控除項目データーの処理
                '
                houteifile = datadrv & "\houteityou.dat"
                ' Values are read in a fixed order (ninzuu, then houteikingaku, houteigensen,
                ' houteitekiyou), which must match the write order in case 2. dd is text and is
                ' converted on assignment to Integer or Long.
                FileOpen(1, houteifile, OpenMode.Input)

                For i = 1 To 32

                    Input(1, dd)
                    ninzuu(i) = dd
                Next i

                For i = 1 To 21

                    Input(1, dd)
                    houteikingaku(i) = dd
                Next i

                For i = 1 To 18

                    Input(1, dd)
                    houteigensen(i) = dd
                Next i

                For i = 1 To 6

                    Input(1, dd)
                    houteitekiyou(i) = dd
                Next i
                FileClose(1)
            Case Is = 2
                '
                ' 事業所データーの処理
                '
                houteifile = datadrv & "\houteityou.kai"

                FileOpen(1, houteifile, OpenMode.Random, , , Len(houteikaisha))
                FilePut(1, houteikaisha, 1)
                FileClose(1)

                '
                ' 法定の控除項目データーの処理
                '
                houteifile = datadrv & "\houteityou.dat"
                ' Output mode replaces the existing file. Write separates values with commas and
                ' quotes strings, so the Input calls in case 1 read them back one at a time.
                FileOpen(1, houteifile, OpenMode.Output)

                For i = 1 To 32

                    Write(1, ninzuu(i))
                Next i

                For i = 1 To 21

                    Write(1, houteikingaku(i))
                Next i

                For i = 1 To 18

                    Write(1, houteigensen(i))
                Next i

                For i = 1 To 6

                    Write(1, houteitekiyou(i))
                Next i
                FileClose(1)
        End Select

    End Sub

    ''' <summary>
    ''' The VBFixedString widths give every record a constant length, which Len(houteikaisha) uses
    ''' as the record length. Changing a width or the field order changes the layout, so records
    ''' already stored in houteityou.kai would be read wrongly.
    ''' </summary>
    Public Structure TGhouteikaisha
        Dim flag As Integer
        <VBFixedString(2)> _
        Dim nen As String
        <VBFixedString(5)> _
        Dim zeimushoban As String
        <VBFixedString(8)> _
        Dim zeimushoseiriban As String
        <VBFixedString(10)> _
        Dim zeimushomei As String
        <VBFixedString(3)> _
        Dim yuu1 As String
        <VBFixedString(4)> _
        Dim yuu2 As String
        <VBFixedString(40)> _
        Dim tokoro1 As String
        <VBFixedString(40)> _
        Dim tokoro2 As String
        <VBFixedString(4)> _
        Dim kaidenwa1 As String
        <VBFixedString(4)> _
        Dim kaidenwa2 As String
        <VBFixedString(4)> _
        Dim kaidenwa3 As String
        <VBFixedString(34)> _
        Dim kanashogo As String
        <VBFixedString(34)> _
        Dim shogo As String
        <VBFixedString(40)> _
        Dim kanadaihyou As String
        <VBFixedString(40)> _
        Dim daihyou As String
        <VBFixedString(20)> _
        Dim gyousyu As String
        <VBFixedString(1)> _
        Dim teisyutukubun As String
        <VBFixedString(2)> _
        Dim teisyutubaitai1 As String
        <VBFixedString(2)> _
        Dim teisyutubaitai2 As String
        <VBFixedString(2)> _
        Dim teisyutubaitai3 As String
        <VBFixedString(2)> _
        Dim teisyutubaitai4 As String
        <VBFixedString(2)> _
        Dim teisyutubaitai5 As String
        <VBFixedString(2)> _
        Dim teisyutubaitai6 As String
        <VBFixedString(40)> _
        Dim kanasekininsya As String
        <VBFixedString(40)> _
        Dim sekininsya As String
        Dim soufuyouhi As Integer
        <VBFixedString(40)> _
        Dim zeirismei As String
        <VBFixedString(4)> _
        Dim zeirisi_denwa1 As String
        <VBFixedString(4)> _
        Dim zeirisi_denwa2 As String
        <VBFixedString(4)> _
        Dim zeirisi_denwa3 As String
        <VBFixedString(6)> _
        Dim zeirisi_bangou As String
    End Structure
End Module
