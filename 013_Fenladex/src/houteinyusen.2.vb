' Keeps one fixed-width company record and four numbered arrays as module-wide state, and totals
' one employee's yearly pay into nentyoudata. Houteidata(0) clears the state, Houteigenbonyusen(1)
' loads it from houteityou.kai and houteityou.dat under datadrv, and Houteigenbonyusen(2) saves it
' back in the same order. Houteigenbonyusen(0) adds up twelve monthly pay files and four bonus
' files for record number kojindata.shano.
Option Explicit On

Module Houteinyusen
    ''' <summary>
    ''' The VBFixedString widths set the byte layout of the record stored in houteityou.kai, because
    ''' it is read and written with length Len(houteikaisha). Resizing, adding or reordering fields
    ''' changes that length, so files saved with the old layout no longer line up.
    ''' </summary>
    Public Structure TGhouteikaisha
        Dim flag As Integer
        <VBFixedString(2)> Dim nen As String
        <VBFixedString(5)> Dim zeimushoban As String
        <VBFixedString(8)> Dim zeimushoseiriban As String
        <VBFixedString(10)> Dim zeimushomei As String
        <VBFixedString(3)> Dim yuu1 As String
        <VBFixedString(4)> Dim yuu2 As String
        <VBFixedString(40)> Dim tokoro1 As String
        <VBFixedString(40)> Dim tokoro2 As String
        <VBFixedString(4)> Dim kaidenwa1 As String
        <VBFixedString(4)> Dim kaidenwa2 As String
        <VBFixedString(4)> Dim kaidenwa3 As String
        <VBFixedString(34)> Dim kanashogo As String
        <VBFixedString(34)> Dim shogo As String
        <VBFixedString(40)> Dim kanadaihyou As String
        <VBFixedString(40)> Dim daihyou As String
        <VBFixedString(20)> Dim gyousyu As String
        <VBFixedString(1)> Dim teisyutukubun As String
        <VBFixedString(2)> Dim teisyutubaitai1 As String
        <VBFixedString(2)> Dim teisyutubaitai2 As String
        <VBFixedString(2)> Dim teisyutubaitai3 As String
        <VBFixedString(2)> Dim teisyutubaitai4 As String
        <VBFixedString(2)> Dim teisyutubaitai5 As String
        <VBFixedString(2)> Dim teisyutubaitai6 As String
        <VBFixedString(40)> Dim kanasekininsya As String
        <VBFixedString(40)> Dim sekininsya As String
        Dim soufuyouhi As Integer
        <VBFixedString(40)> Dim zeirismei As String
        <VBFixedString(4)> Dim zeirisi_denwa1 As String
        <VBFixedString(4)> Dim zeirisi_denwa2 As String
        <VBFixedString(4)> Dim zeirisi_denwa3 As String
        <VBFixedString(6)> Dim zeirisi_bangou As String
    End Structure
    Public houteikaisha As TGhouteikaisha

    ''' <summary>
    ''' Loops here use indexes 1 to 32, 1 to 21, 1 to 18 and 1 to 6, so element 0 of each array is
    ''' never read or written. Those counts also fix the sequence of values in houteityou.dat.
    ''' </summary>
    Public ninzuu(32) As Integer
    Public houteikingaku(21) As Long, houteigensen(18) As Long
    Public houteitekiyou(6) As String
    ''' <summary>
    ''' Only a = 0 is handled; any other value leaves all state unchanged.
    ''' </summary>
    Public Sub Houteidata(ByVal a As Integer)
        Select Case a
            Case 0
                houteikaisha.flag = 0
                ' Each field is filled with spaces to its exact declared width, so a saved blank
                ' record holds spaces rather than short strings.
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
                Dim j As Integer
                For j = 1 To 32
                    ninzuu(j) = 0
                Next
                For j = 1 To 21
                    houteikingaku(j) = 0
                Next
                For j = 1 To 18
                    houteigensen(j) = 0
                Next
                For j = 1 To 6
                    houteitekiyou(j) = ""
                Next
        End Select
    End Sub

    Public Sub Houteigenbonyusen(ByVal a As Integer)
        ' Any failing statement is skipped silently, so a missing or unreadable file adds nothing
        ' to the totals.
        On Error Resume Next
        Dim drv As String, Tname As String, i As Integer
        Dim j As Integer, k As Integer, DATA As String = ""
        Select Case a
            Case 0
                ' The totals below are added onto the existing nentyoudata fields, so whatever
                ' this call leaves there is the starting value.
                Datashoki(10)
                i = 1
                Do While i <= 12
                    ' Str(3) gives " 3", and LTrim removes the leading space, so month 3 opens
                    ' tukikyuyo.t3.
                    Tname = datadrv + "\" + "tukikyuyo.t" + LTrim(Str(i))
                    ' The flag is cleared before every read, so if the open or read fails and is
                    ' skipped, the previous month's flag is not reused and this month counts
                    ' nothing.
                    kyuyo.nyukakunin = 0
                    FileOpen(1, Tname, OpenMode.Random, , , Len(kyuyo))
                    ' The employee's record number doubles as the record position in every monthly
                    ' file.
                    FileGet(1, kyuyo, kojindata.shano)
                    If kyuyo.nyukakunin = 1 Then
                        nentyoudata.kyuyo += kyuyo.kazei
                        nentyoudata.genkei += kyuyo.gensen
                    End If
                    FileClose(1)
                    i += 1
                Loop

                i = 13
                ' Each of the four bonus files is read once per month, 48 reads in all. A record
                ' counts only when digits 3–4 of shikyuhi equal j, for example "0607" gives 7. It
                ' is therefore added at most once, and never if that value falls outside 1 to 12.
                For j = 1 To 12
                    For k = 1 To 4
                        Tname = Fname + "\" + "shouyo.k" + LTrim(Str(k))
                        shouyo.nyukakunin = 0
                        FileOpen(1, Tname, OpenMode.Random, , , Len(shouyo))
                        FileGet(1, shouyo, kojindata.shano)
                        FileClose(1)
                        If shouyo.nyukakunin = 1 And Val(Mid(shouyo.shikyuhi, 3, 2)) = j Then
                            i += 1
                            nentyoudata.shouyo += shouyo.sougaku
                            nentyoudata.genkei += shouyo.gensen
                        End If
                        FileClose(1)
                    Next
                Next
                ' The overall total combines the monthly taxable pay with the bonus totals, and
                ' the withheld tax total is copied into sasihikinenzei unchanged.
                nentyoudata.kyukei = nentyoudata.kyuyo + nentyoudata.shouyo
                nentyoudata.sasihikinenzei = nentyoudata.genkei
            Case 1
                Tname = datadrv + "\" + "houteityou.kai"
                FileOpen(1, Tname, OpenMode.Random, , , Len(houteikaisha))
                FileGet(1, houteikaisha, 1)
                FileClose(1)
                Tname = datadrv + "\" + "houteityou.dat"
                FileOpen(1, Tname, OpenMode.Input)
                ' The values are read back in the exact order Case 2 writes them: 32, 21, 18, then
                ' 6, for 77 in all. Changing either side's order or counts shifts every later
                ' value.
                For i = 1 To 32
                    Input(1, DATA)
                    ' Each text value is converted implicitly to the array's numeric type.
                    ninzuu(i) = DATA
                Next
                For i = 1 To 21
                    Input(1, DATA)
                    houteikingaku(i) = DATA
                Next
                For i = 1 To 18
                    Input(1, DATA)
                    houteigensen(i) = DATA
                Next
                For i = 1 To 6
                    Input(1, DATA)
                    houteitekiyou(i) = DATA
                Next
                FileClose(1)
            Case 2
                Tname = datadrv + "\" + "houteityou.kai"
                FileOpen(1, Tname, OpenMode.Random, , , Len(houteikaisha))
                ' The single company record always sits at record 1.
                FilePut(1, houteikaisha, 1)
                FileClose(1)
                Tname = datadrv + "\" + "houteityou.dat"
                ' Output mode truncates any existing file. Write separates values with commas and
                ' quotes strings, which is the format Input reads back in Case 1.
                FileOpen(1, Tname, OpenMode.Output)
                For i = 1 To 32
                    Write(1, ninzuu(i))
                Next
                For i = 1 To 21
                    Write(1, houteikingaku(i))
                Next
                For i = 1 To 18
                    Write(1, houteigensen(i))
                Next
                For i = 1 To 6
                    Write(1, houteitekiyou(i))
                Next
                FileClose(1)
        End Select

    End Sub
End Module
