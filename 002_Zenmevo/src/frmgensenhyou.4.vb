' Builds one comma-separated record for a single employee from the shared datateigi structures and
' writes it to file number 5 with Write, so the caller must already have that file open for
' output. Dependent names and numbers and the padded identifiers are formatted first, then the
' company and employee header fields. The amounts come either from nentyoudata when nentyouku is 1
' or from dummykyuyo otherwise, and previous-employer fields come from zenshokudata.
' prngensen.tekiyougyou is shared state that numbers the dependent entries and is reset between
' the two lists, while prngensen.insatuflag decides the first column's value and whether four
' trailing columns and the closing WriteLine are emitted.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Partial Public Class frmgensenhyou
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Takes no parameters and returns nothing: every input is read from datateigi, prngensen and
    ''' gznyusen, and the only outputs are the fields written to file 5, the final value left in
    ''' prngensen.tekiyougyou and whatever the two gznyusen calls do.
    ''' </summary>
    Private Sub csvkokuzeidata()

        ' Columns are held as Object so one column can carry either a string or a number; Write
        ' quotes strings and writes numbers bare, so the same column can appear as "" in one
        ' record and as a bare number in another.
        Dim insatu1 As Object
        Dim insatu10 As Object
        Dim furi4 As Object
        Dim namae4 As Object
        Dim kubun4 As Object
        Dim bangou4 As Object
        Dim furi5 As Object
        Dim namae5 As Object
        Dim kubun5 As Object
        Dim bangou5 As Object
        Dim furi6 As Object
        Dim namae6 As Object
        Dim nen As Object
        Dim kubun6 As Object
        Dim bangou6 As Object
        Dim furi7 As Object
        Dim namae7 As Object
        Dim kubun7 As Object
        Dim bangou7 As Object
        Dim furi10 As Object
        Dim namae10 As Object
        Dim kubun10 As Object
        Dim furi11 As Object
        Dim shajuusyo As Object
        Dim namae11 As Object
        Dim kubun11 As Object
        Dim furi12 As Object
        Dim namae12 As Object
        Dim kubun12 As Object
        Dim furi13 As Object
        Dim namae13 As Object
        Dim kubun13 As Object
        Dim bangouretu As Object
        Dim insatu128 As Object
        Dim insatu13 As Object
        Dim tyouseikoujo As Object
        Dim hitorioya As Object
        Dim shamei As Object
        Dim yakumei As Object
        Dim kubun As Object
        Dim kyuyo As Object
        Dim insatu18 As Object
        Dim kyuyosagaku As Object
        Dim insatu2 As Object
        Dim koujokei As Object
        Dim nenzei As Object
        Dim insatu22 As Object
        Dim haiguu As Object
        Dim haiguu2 As Object
        ' Variables that start as "" keep that value unless a branch below assigns them, and are
        ' then written as an empty quoted field.
        Dim haiguugaku As Object = ""
        Dim tokutei As Object = ""
        Dim insatu27 As Object = ""
        Dim roujin As Object = ""
        Dim douroujin As Object = ""
        Dim insatu3 As Object
        Dim insatu30 As Object = ""
        Dim sonotahuyou As Object = ""
        Dim insatu32 As Object = ""
        Dim tokushougai As Object = ""
        Dim doutokushougai As Object = ""
        Dim itushougai As Object = ""
        Dim shakaihoken As Object
        Dim shoukibo As Object = ""
        Dim seimei As Object = ""
        Dim sonpo As Object = ""
        Dim juusyo As Object
        Dim zyuutaku As Object = ""
        Dim kyunenkin As Object
        Dim haisyotoku As Object = ""
        kyunenkin = ""
        Dim sontyouki As Object = ""
        Dim kyuyoseigen As Object
        Dim shouwa As Object
        Dim getu As Object
        Dim hi As Object
        Dim insatu48 As Object = ""
        Dim insatu49 As Object
        Dim shogo As Object
        Dim zeikubun As Object
        Dim honnintokushougai As Object
        Dim honninippanshougai As Object
        Dim insatu53 As Object = ""
        Dim honninkahu As Object
        Dim insatu55 As Object
        Dim kinrougakusei As Object
        Dim insatu57 As Object = ""
        Dim insatu58 As Object = ""
        Dim insatu59 As Object = ""
        Dim tel As Object
        Dim nyusha As Object = ""
        Dim shanyunen As Object = ""
        Dim shanyugetu As Object = ""
        Dim shanyuhi As Object = ""
        Dim zenbasyo As Object = ""
        Dim nenmatudate As Object = ""
        Dim zensyokumei As Object = ""
        Dim zenkyuyo As Object = ""
        Dim zengensenn As Object = ""
        Dim zenshakeiten As Object = ""
        Dim huri As Object
        Dim insatu70 As Object = ""
        Dim insatu71 As Object = ""
        Dim insatu72 As Object = ""
        Dim insatu73 As Object = ""
        Dim insatu74 As Object = ""
        Dim insatu75 As Object = ""
        Dim insatu76 As Object = ""
        Dim insatu77 As Object = ""
        Dim zyuutakuzan As Object = ""
        Dim insatu79 As Object = ""
        Dim daihyou As Object
        Dim insatu80 As Object = ""
        Dim insatu81 As Object = ""
        Dim insatu82 As Object = ""
        Dim insatu83 As Object = ""
        Dim insatu84 As Object = ""
        Dim insatu85 As Object = ""
        Dim tekiyou As Object = ""
        Dim sinseimei As Object = ""
        Dim kyuseimei As Object = ""
        Dim kaigoiryou As Object = ""
        Dim fax As Object
        Dim sinnenkin As Object = ""
        Dim nensyouhuyou As Object = ""
        Dim nengakuwa1 As Object
        Dim nengakuwa2 As Object
        Dim houjinbangou As Object
        Dim honninbangou As Object
        Dim furi2 As Object
        Dim namae2 As Object
        Dim kubun2 As Object
        Dim bangou2 As Object
        ' shotoku is a Long used as a conversion buffer: amounts pass through it before being
        ' stored in the Object columns, so the stored value is always a whole number.
        Dim shotoku As Long
        Dim denden As String
        ' ii holds the trimmed text currently being length-checked or zero-padded.
        Dim ii As String

        shotoku = datateigi.nentyoudata.utikokunenkin
        nengakuwa1 = shotoku
        nengakuwa2 = ""
        houjinbangou = ""
        denden = ""
        ' The counter starts at 0 so the first dependent that passes the filter is numbered (1).
        prngensen.tekiyougyou = 0
        ii = Trim(datateigi.dummymynumber1.shanamae8)
        ' A name is listed only if its trimmed length is 2 to 19 characters, so an empty or
        ' single-character name is skipped, and so is one of 20 or more.
        If Len(ii) < 20 And Len(ii) > 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            ' Each accepted entry is appended as the running counter in parentheses followed by
            ' the name, so two accepted names give "(1)A(2)B" style text with no separator.
            denden = denden & "（" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(datateigi.dummymynumber1.shanamae8)
            If datateigi.dummymynumber1.shakubun8 = 1 Then
                denden = denden & "(非居住者)"
            End If
        End If
        ii = Trim(datateigi.dummymynumber1.shanamae9)
        If Len(ii) < 20 And Len(ii) > 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            denden = denden & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(datateigi.dummymynumber1.shanamae9)
            If datateigi.dummymynumber1.shakubun9 = 1 Then
                denden = denden & "(非居住者)"
            End If
        End If
        ii = Trim(datateigi.dummymynumber2.shanamae14)
        If Len(ii) < 20 And Len(ii) > 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            ' Entries 14 and 15 also get the fixed marker text after the name, before any
            ' non-resident marker.
            denden = denden & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(datateigi.dummymynumber2.shanamae14) & "(年少)"
            If datateigi.dummymynumber2.shakubun14 = 1 Then
                denden = denden & "(非居住者)"
            End If
        End If
        ' Unlike the three entries above, this fourth entry is gated on its number field being at
        ' least 1, not on the length of its name.
        If datateigi.dummymynumber2.shamynumber15 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            denden = denden & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(datateigi.dummymynumber2.shanamae15) & "(年少)"
            If datateigi.dummymynumber2.shakubun15 = 1 Then
                denden = denden & "(非居住者)"
            End If
        End If

        ' The name list is captured into tekiyou before the counter and buffer are reset, so the
        ' number list below is numbered from 1 again.
        tekiyou = denden
        prngensen.tekiyougyou = 0
        denden = ""
        ' Entry 3 only advances the counter and adds no text, so when it is set the first listed
        ' number is labelled (2): with shamynumber3 and shamynumber8 both set, the text is "(2)"
        ' followed by shamynumber8.
        If datateigi.dummymynumber1.shamynumber3 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
        End If
        If datateigi.dummymynumber1.shamynumber8 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            denden = denden & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(Str(datateigi.dummymynumber1.shamynumber8))
        End If
        If datateigi.dummymynumber1.shamynumber9 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            denden = denden & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(Str(datateigi.dummymynumber1.shamynumber9))
        End If
        bangouretu = denden


        ' Str puts a leading space on positive numbers, which Trim removes; 11- or 12-digit values
        ' are then left-padded with zeros to 13 digits, e.g. 12 digits gets one "0", and any other
        ' length is used unpadded.
        If datateigi.kaidata.mynumber >= 1 Then
            ii = Trim(Str(datateigi.kaidata.mynumber))
            Select Case Len(ii)
                Case 11
                    ii = "00" & ii
                Case 12
                    ii = "0" & ii
            End Select
            houjinbangou = "T" & ii
        End If
        honninbangou = ""
        ' The employee number is padded to 12 digits rather than 13: a 10-digit value 1234567890
        ' becomes "T001234567890", and other lengths pass through unchanged.
        If datateigi.dummymynumber1.shamynumber1 >= 1 Then
            ii = Trim(Str(datateigi.dummymynumber1.shamynumber1))
            Select Case Len(ii)
                Case 10
                    ii = "00" & ii
                Case 11
                    ii = "0" & ii
            End Select
            honninbangou = "T" & ii
        End If
        furi2 = ""
        namae2 = ""
        kubun2 = ""
        bangou2 = ""
        ' The reading field is trimmed and widened to full-width characters while the name is only
        ' trimmed.
        denden = datateigi.dummymynumber1.shahuri2
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi2 = denden
        denden = datateigi.dummymynumber1.shanamae2
        namae2 = Trim(denden)
        ' The classification and number columns are filled only when the number is at least 1;
        ' otherwise both stay "". shakubun2 equal to 1 gives "T01" and any other value gives
        ' "T00".
        If datateigi.dummymynumber1.shamynumber2 >= 1 Then
            If datateigi.dummymynumber1.shakubun2 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun2 = denden
            ii = Trim(Str(datateigi.dummymynumber1.shamynumber2))
            Select Case Len(ii)
                Case 10
                    ii = "00" & ii
                Case 11
                    ii = "0" & ii
            End Select
            bangou2 = "T" & ii
        End If


        ' Slots 4 to 7 repeat the slot 2 pattern on their own fields: widened reading, trimmed
        ' name, and classification plus padded number only when the number is at least 1.
        furi4 = ""
        namae4 = ""
        kubun4 = ""
        bangou4 = ""
        denden = datateigi.dummymynumber1.shahuri4
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi4 = denden
        denden = datateigi.dummymynumber1.shanamae4
        namae4 = Trim(denden)
        If datateigi.dummymynumber1.shamynumber4 >= 1 Then
            If datateigi.dummymynumber1.shakubun4 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun4 = denden
            ii = Trim(Str(datateigi.dummymynumber1.shamynumber4))
            Select Case Len(ii)
                Case 10
                    ii = "00" & ii
                Case 11
                    ii = "0" & ii
            End Select
            bangou4 = "T" & ii
        End If

        furi5 = ""
        namae5 = ""
        kubun5 = ""
        bangou5 = ""
        denden = datateigi.dummymynumber1.shahuri5
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi5 = denden
        denden = datateigi.dummymynumber1.shanamae5
        namae5 = Trim(denden)
        If datateigi.dummymynumber1.shamynumber5 >= 1 Then
            If datateigi.dummymynumber1.shakubun5 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun5 = denden
            ii = Trim(Str(datateigi.dummymynumber1.shamynumber5))
            Select Case Len(ii)
                Case 10
                    ii = "00" & ii
                Case 11
                    ii = "0" & ii
            End Select
            bangou5 = "T" & ii
        End If

        furi6 = ""
        namae6 = ""
        kubun6 = ""
        bangou6 = ""
        denden = datateigi.dummymynumber1.shahuri6
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi6 = denden
        denden = datateigi.dummymynumber1.shanamae6
        namae6 = Trim(denden)
        If datateigi.dummymynumber1.shamynumber6 >= 1 Then
            If datateigi.dummymynumber1.shakubun6 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun6 = denden
            ii = Trim(Str(datateigi.dummymynumber1.shamynumber6))
            Select Case Len(ii)
                Case 10
                    ii = "00" & ii
                Case 11
                    ii = "0" & ii
            End Select
            bangou6 = "T" & ii
        End If

        furi7 = ""
        namae7 = ""
        kubun7 = ""
        bangou7 = ""
        denden = datateigi.dummymynumber1.shahuri7
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi7 = denden
        denden = datateigi.dummymynumber1.shanamae7
        namae7 = Trim(denden)
        If datateigi.dummymynumber1.shamynumber7 >= 1 Then
            If datateigi.dummymynumber1.shakubun7 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun7 = denden
            ii = Trim(Str(datateigi.dummymynumber1.shamynumber7))
            Select Case Len(ii)
                Case 10
                    ii = "00" & ii
                Case 11
                    ii = "0" & ii
            End Select
            bangou7 = "T" & ii
        End If

        ' Slots 10 to 13 read dummymynumber2 and produce reading, name and classification only;
        ' they have no number column, matching the three Writes per slot further down.
        furi10 = ""
        namae10 = ""
        kubun10 = ""
        denden = datateigi.dummymynumber2.shahuri10
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi10 = denden
        denden = datateigi.dummymynumber2.shanamae10
        namae10 = Trim(denden)
        If datateigi.dummymynumber2.shamynumber10 >= 1 Then
            If datateigi.dummymynumber2.shakubun10 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun10 = denden
        End If

        furi11 = ""
        namae11 = ""
        kubun11 = ""
        denden = datateigi.dummymynumber2.shahuri11
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi11 = denden
        denden = datateigi.dummymynumber2.shanamae11
        namae11 = Trim(denden)
        If datateigi.dummymynumber2.shamynumber11 >= 1 Then
            If datateigi.dummymynumber2.shakubun11 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun11 = denden
        End If

        furi12 = ""
        namae12 = ""
        kubun12 = ""
        denden = datateigi.dummymynumber2.shahuri12
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi12 = denden
        denden = datateigi.dummymynumber2.shanamae12
        namae12 = Trim(denden)
        If datateigi.dummymynumber2.shamynumber12 >= 1 Then
            If datateigi.dummymynumber2.shakubun12 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun12 = denden
        End If

        furi13 = ""
        namae13 = ""
        kubun13 = ""
        denden = datateigi.dummymynumber2.shahuri13
        denden = StrConv(Trim(denden), VbStrConv.Wide)
        furi13 = denden
        denden = datateigi.dummymynumber2.shanamae13
        namae13 = Trim(denden)
        If datateigi.dummymynumber2.shamynumber13 >= 1 Then
            If datateigi.dummymynumber2.shakubun13 = 1 Then
                denden = "T01"
            Else
                denden = "T00"
            End If
            kubun13 = denden
        End If

        ' The first column is 375 when insatuflag is 6 and 315 for any other value; the same flag
        ' controls the trailing columns at the end.
        If prngensen.insatuflag = 6 Then
            insatu1 = 375
        Else
            insatu1 = 315
        End If
        insatu2 = ""
        insatu3 = ""

        ' The company name and the two joined address lines are trimmed and converted to
        ' full-width characters.
        shogo = StrConv(Trim(datateigi.kaidata.shogo), VbStrConv.Wide)
        juusyo = StrConv(Trim(datateigi.kaidata.tokoro1) + Trim(datateigi.kaidata.tokoro2), VbStrConv.Wide)
        tel = ""
        huri = ""
        daihyou = ""
        fax = ""

        insatu10 = 0
        nen = datateigi.kaidata.nen
        ' shayaku 1, 2 and 3 each select a fixed title string; any other value leaves the title
        ' empty.
        Select Case datateigi.kojindata.shayaku
            Case 1
                denden = "代表取締役"
            Case 2
                denden = "取締役"
            Case 3
                denden = "監査役"
            Case Else
                denden = ""

        End Select
        yakumei = denden
        shamei = Trim(datateigi.kojindata.shanamae)

        ' The joined employee address is cut to its first 60 characters and re-trimmed before
        ' widening, e.g. a 75-character address keeps characters 1 to 60.
        denden = Trim(datateigi.kojindata.shatokoro1) + Trim(datateigi.kojindata.shatokoro2)
        If Len(denden) >= 60 Then
            denden = Trim(Mid(denden, 1, 60))
        End If
        shajuusyo = StrConv(denden, VbStrConv.Wide)
        insatu13 = 0
        kubun = "給与・賞与"

        kyuyo = ""
        insatu18 = ""
        kyuyosagaku = ""
        koujokei = ""
        nenzei = ""
        insatu22 = ""
        haiguu = ""
        haiguu2 = ""




        ' shaseigen is remapped, not copied: 1 becomes 3, 3 becomes 1, 2, 4 and 5 keep their
        ' value, and every other value becomes 9.
        Select Case datateigi.kojindata.shaseigen
            Case 1
                kyuyoseigen = 3
            Case 2
                kyuyoseigen = 2
            Case 3
                kyuyoseigen = 1
            Case 4
                kyuyoseigen = 4
            Case 5
                kyuyoseigen = 5
            Case Else
                kyuyoseigen = 9
        End Select

        ' shaseinen is split by position into two-character pieces at 1, 3 and 5; a shorter string
        ' yields shorter or empty pieces.
        shouwa = Mid(datateigi.kojindata.shaseinen, 1, 2)
        getu = Mid(datateigi.kojindata.shaseinen, 3, 2)
        hi = Mid(datateigi.kojindata.shaseinen, 5, 2)

        Dim shanyuku As Long

        ' The hire test needs shanyugen 5, the first two characters of shanyusha equal to
        ' kaidata.nen by Val, and a month at characters 3–4 of at least 1.
        If datateigi.kojindata.shanyugen = 5 And Val(Mid(datateigi.kojindata.shanyusha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shanyusha, 3, 2)) >= 1 Then
            If datateigi.kojindata.shataigen = 5 And Val(Mid(datateigi.kojindata.shataisha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shataisha, 3, 2)) >= 1 Then
                nyusha = 1
                ' Assigning the Mid text to the Long shanyuku converts it, so "04" is stored as 4;
                ' unlike Val in the test, this conversion fails if characters 3 to 6 are not
                ' numeric.
                shanyuku = Mid(datateigi.kojindata.shanyusha, 3, 2)
                shanyunen = datateigi.kaidata.nen
                shanyugetu = shanyuku
                shanyuku = Mid(datateigi.kojindata.shanyusha, 5, 2)
                shanyuhi = shanyuku
            Else
                nyusha = 1
                shanyuku = Mid(datateigi.kojindata.shanyusha, 3, 2)
                shanyunen = datateigi.kaidata.nen
                shanyugetu = shanyuku
                shanyuku = Mid(datateigi.kojindata.shanyusha, 5, 2)
                shanyuhi = shanyuku
            End If
        End If

        ' This retirement block runs after the hire block and writes the same four columns, so
        ' when both dates fall in the year the retirement wins: hired in month 4 and left in month
        ' 10 gives nyusha 2 and month 10.
        If datateigi.kojindata.shataigen = 5 And Val(Mid(datateigi.kojindata.shataisha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shataisha, 3, 2)) >= 1 Then
            If datateigi.kojindata.shanyugen = 5 And Val(Mid(datateigi.kojindata.shanyusha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shanyusha, 3, 2)) >= 1 Then
                nyusha = 2
                shanyuku = Mid(datateigi.kojindata.shataisha, 3, 2)
                shanyunen = datateigi.kaidata.nen
                shanyugetu = shanyuku
                shanyuku = Mid(datateigi.kojindata.shataisha, 5, 2)
                shanyuhi = shanyuku
            Else
                nyusha = 2
                shanyuku = Mid(datateigi.kojindata.shataisha, 3, 2)
                shanyunen = datateigi.kaidata.nen
                shanyugetu = shanyuku
                shanyuku = Mid(datateigi.kojindata.shataisha, 5, 2)
                shanyuhi = shanyuku
            End If
        End If

        ' When nentyouku is 1 the amounts come from nentyoudata; otherwise only the pay, tax and
        ' social-insurance columns are filled from dummykyuyo and the rest keep their defaults.
        If datateigi.nentyoudata.nentyouku = 1 Then
            If "6" = 6 Then
                ' nenteigendata is read immediately after these two calls with arguments 5 and 31.
                gznyusen.gzdatashoki(5)
                gznyusen.gzdatanyusen(31)
                ' When genzeigaku and zangaku are both 30000 a fixed text is used; otherwise the
                ' text is built from koujogaku and zangaku through Str, which puts a space before
                ' each positive number.
                If gznyusen.nenteigendata.genzeigaku = 30000 And gznyusen.nenteigendata.zangaku = 30000 Then
                    denden = "源泉徴収時所得税減税控除済額  0 円、      控除外額  30000 円"
                Else
                    denden = "源泉徴収時所得税減税控除済額" & Str(gznyusen.nenteigendata.koujogaku) & "円、    控除外額" & Str(gznyusen.nenteigendata.zangaku) & "円"
                End If
                ' Assigning tekiyou here replaces the dependent-name text built at the top of the
                ' method.
                tekiyou = denden.ToUpper
            End If
            shotoku = datateigi.nentyoudata.kyukei
            kyuyo = shotoku
            shotoku = datateigi.nentyoudata.kyukoujogo
            kyuyosagaku = shotoku
            shotoku = datateigi.nentyoudata.koujokei
            koujokei = shotoku
            shotoku = datateigi.nentyoudata.sasihikinenzei
            nenzei = shotoku
            ' haiguu 1 or 3 writes 1 and 0, 2 or 4 writes 1 and 1, and any other value writes 2
            ' and 0 for the two spouse columns.
            Select Case datateigi.nentyoudata.haiguu
                Case 1, 3
                    haiguu = 1
                    haiguu2 = 0
                Case 2, 4
                    haiguu = 1
                    haiguu2 = 1
                Case Else
                    haiguu = 2
                    haiguu2 = 0
            End Select
            shotoku = datateigi.nentyoudata.haiguugaku
            haiguugaku = shotoku
            ' When haitokuku is 1 the spouse amount is replaced by haitokugaku and haisyotoku is
            ' filled; otherwise haisyotoku stays "".
            If datateigi.nentyoudata.haitokuku = 1 Then
                shotoku = datateigi.nentyoudata.haitokugaku
                haiguugaku = shotoku
                shotoku = datateigi.nentyoudata.haisyotoku
                haisyotoku = shotoku
            End If
            ' The social-insurance column is the sum of three amounts including shoukibo, which is
            ' also written as its own column.
            shotoku = datateigi.nentyoudata.kyushaho + datateigi.nentyoudata.sinkokushaho + datateigi.nentyoudata.shoukibo
            shakaihoken = shotoku
            shotoku = datateigi.nentyoudata.shoukibo
            shoukibo = shotoku
            shotoku = datateigi.nentyoudata.seimeikoujo
            seimei = shotoku
            shotoku = datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo
            sonpo = shotoku

            ' The column takes the smaller of nenzei and zyuutaku; with nenzei 50000 and zyuutaku
            ' 80000 it is 50000, and zyuutakuzan below receives 80000.
            If datateigi.nentyoudata.nenzei < datateigi.nentyoudata.zyuutaku Then
                shotoku = datateigi.nentyoudata.nenzei
            Else
                shotoku = datateigi.nentyoudata.zyuutaku
            End If
            zyuutaku = shotoku

            shotoku = datateigi.nentyoudata.tokutei
            tokutei = shotoku
            shotoku = datateigi.nentyoudata.douroujin
            douroujin = shotoku
            shotoku = datateigi.nentyoudata.roujin
            roujin = shotoku
            shotoku = datateigi.nentyoudata.sonotahuyou
            sonotahuyou = shotoku
            ' haiguu 4 or 5 adds 1 to this count and to the next one, so the spouse is counted in
            ' both; e.g. sub-counts 0, 1 and 0 with haiguu 4 give 2.
            shotoku = datateigi.nentyoudata.tokudoutokushougai + datateigi.nentyoudata.roudoutokushougai + datateigi.nentyoudata.tadoutokushougai
            Select Case datateigi.nentyoudata.haiguu
                Case 4, 5
                    shotoku = shotoku + 1
            End Select
            doutokushougai = shotoku
            shotoku = datateigi.nentyoudata.tokutokushougai + datateigi.nentyoudata.routokushougai + datateigi.nentyoudata.tatokushougai
            Select Case datateigi.nentyoudata.haiguu
                Case 4, 5
                    shotoku = shotoku + 1
            End Select
            tokushougai = shotoku
            ' Only haiguu 3 adds 1 to this count, so each spouse code adds to either this group or
            ' the two above, never both.
            shotoku = datateigi.nentyoudata.tokuitushougai + datateigi.nentyoudata.rouitushougai + datateigi.nentyoudata.taitushougai
            Select Case datateigi.nentyoudata.haiguu
                Case 3
                    shotoku = shotoku + 1
            End Select
            itushougai = shotoku
            ' The count written is the total minus the other-dependent count, e.g. tahuyou 3 and
            ' sonotahuyou 1 give 2.
            shotoku = datateigi.nentyoudata.tahuyou - datateigi.nentyoudata.sonotahuyou
            nensyouhuyou = shotoku
            insatu49 = 0
            ' zeikubun is 1 only when shazeiku is 2 and 0 for every other value.
            If datateigi.kojindata.shazeiku = 2 Then
                zeikubun = 1
            Else
                zeikubun = 0
            End If

            ' honsyougai 1 sets honninippanshougai and 2 sets honnintokushougai. Any other value leaves both at 0.
            Select Case datateigi.nentyoudata.honsyougai
                Case 1
                    honnintokushougai = 0
                    honninippanshougai = 1
                Case 2
                    honnintokushougai = 1
                    honninippanshougai = 0
                Case Else
                    honnintokushougai = 0
                    honninippanshougai = 0
            End Select
            insatu55 = ""
            ' honkahu and honkinrou each become 1 only when their source is exactly 1, and 0
            ' otherwise.
            Select Case datateigi.nentyoudata.honkahu
                Case 1
                    honninkahu = 1
                Case Else
                    honninkahu = 0
            End Select
            Select Case datateigi.nentyoudata.honkinrou
                Case 1
                    kinrougakusei = 1
                Case Else
                    kinrougakusei = 0
            End Select
            ' zyuutakuzan is filled only when zyuutaku exceeds nenzei; when they are equal or
            ' zyuutaku is smaller it stays "".
            If datateigi.nentyoudata.zyuutaku > datateigi.nentyoudata.nenzei Then
                shotoku = datateigi.nentyoudata.zyuutaku
                zyuutakuzan = shotoku
            End If
            shotoku = datateigi.nentyoudata.sin_seiitupansisyutu
            sinseimei = shotoku
            shotoku = datateigi.nentyoudata.kyu_seiitupansisyutu
            kyuseimei = shotoku
            shotoku = datateigi.nentyoudata.seikaigosisyutu
            kaigoiryou = shotoku
            shotoku = datateigi.nentyoudata.sin_seinenkinsisyutu
            sinnenkin = shotoku
            shotoku = datateigi.nentyoudata.kyu_seinenkinsisyutu
            kyunenkin = shotoku
            shotoku = datateigi.nentyoudata.sontyoukisisyutu
            sontyouki = shotoku
        Else
            If "6" = 6 Then
                ' In this branch tekiyou is replaced only when kazei is 20000000 or more; below
                ' that the dependent-name text built earlier is kept.
                If datateigi.dummykyuyo.kazei >= 20000000 Then
                    denden = "源泉徴収時所得税減税控除済額  0 円、    控除外額 0 円"
                    tekiyou = denden.ToUpper
                End If
            End If

            ' Flag columns get fixed defaults, spouse 2 and 0 as in the Else case above, while
            ' amount columns not assigned here, such as kyuyosagaku and koujokei, stay "".
            haiguu = 2
            haiguu2 = 0
            insatu49 = 0
            zeikubun = 0
            honnintokushougai = 0
            honninippanshougai = 0
            honninkahu = 0
            insatu55 = ""
            kinrougakusei = 0
            insatu57 = 0
            insatu58 = 0
            insatu59 = 0
            kyuyo = datateigi.dummykyuyo.kazei
            nenzei = datateigi.dummykyuyo.gensen
            shakaihoken = datateigi.dummykyuyo.shakei

        End If

        ' Previous-employer columns are filled only when nyukakunin is 1; otherwise all of them,
        ' including nenmatudate, are written as "".
        If datateigi.zenshokudata.nyukakunin = 1 Then
            zensyokumei = StrConv(Trim(datateigi.zenshokudata.shogo), VbStrConv.Wide)
            zenbasyo = StrConv(Trim(datateigi.zenshokudata.tokoro), VbStrConv.Wide)
            nenmatudate = 0
            ' shanyuku is reused as a Long buffer, so the previous-employer amounts are stored as
            ' whole numbers.
            shanyuku = datateigi.zenshokudata.kazei
            zenkyuyo = shanyuku
            shanyuku = datateigi.zenshokudata.gensen
            zengensenn = shanyuku
            shanyuku = datateigi.zenshokudata.shakei
            zenshakeiten = shanyuku

        End If


        ' Each Write appends one comma-separated field to file 5, so the order of these calls is
        ' the column layout; the insatu placeholders keep positions for columns this method leaves
        ' fixed or empty, and moving any call shifts every later column.
        Write(5, insatu1)
        Write(5, insatu2)
        Write(5, insatu3)
        Write(5, juusyo)
        Write(5, shogo)
        Write(5, tel)
        Write(5, huri)
        Write(5, daihyou)
        Write(5, fax)

        Write(5, insatu10)
        Write(5, nen)
        Write(5, shajuusyo)
        Write(5, insatu13)
        Write(5, shamei)
        Write(5, yakumei)
        Write(5, kubun)
        Write(5, kyuyo)
        Write(5, insatu18)
        Write(5, kyuyosagaku)
        Write(5, koujokei)
        Write(5, nenzei)
        Write(5, insatu22)
        Write(5, haiguu)
        Write(5, haiguu2)

        Write(5, haiguugaku)
        Write(5, tokutei)
        Write(5, insatu27)
        Write(5, roujin)
        Write(5, douroujin)
        Write(5, insatu30)
        Write(5, sonotahuyou)
        Write(5, insatu32)
        Write(5, tokushougai)
        Write(5, doutokushougai)
        Write(5, itushougai)
        Write(5, shakaihoken)
        Write(5, shoukibo)
        Write(5, seimei)
        Write(5, sonpo)
        Write(5, zyuutaku)
        Write(5, kyunenkin)
        Write(5, haisyotoku)
        Write(5, sontyouki)

        ' Birth columns: the remapped code and then the three positional pieces of shaseinen.
        Write(5, kyuyoseigen)
        Write(5, shouwa)
        Write(5, getu)
        Write(5, hi)
        Write(5, insatu48)
        Write(5, insatu49)
        Write(5, zeikubun)
        Write(5, honnintokushougai)
        Write(5, honninippanshougai)
        Write(5, insatu53)
        Write(5, honninkahu)
        Write(5, insatu55)
        Write(5, kinrougakusei)
        Write(5, insatu57)
        Write(5, insatu58)
        Write(5, insatu59)

        ' nyusha is 1 for a hire in the year, 2 for a retirement, or "" when neither test matched,
        ' followed by year, month and day.
        Write(5, nyusha)
        Write(5, shanyunen)
        Write(5, shanyugetu)
        Write(5, shanyuhi)
        Write(5, zenbasyo)
        Write(5, nenmatudate)
        Write(5, zensyokumei)
        Write(5, zenkyuyo)
        Write(5, zengensenn)
        Write(5, zenshakeiten)

        Write(5, insatu70)
        Write(5, insatu71)
        Write(5, insatu72)
        Write(5, insatu73)
        Write(5, insatu74)
        Write(5, insatu75)
        Write(5, insatu76)
        Write(5, insatu77)
        Write(5, zyuutakuzan)
        Write(5, insatu79)
        Write(5, insatu80)
        Write(5, insatu81)
        Write(5, insatu82)
        Write(5, insatu83)
        Write(5, insatu84)
        Write(5, insatu85)
        Write(5, tekiyou)
        Write(5, sinseimei)
        Write(5, kyuseimei)
        Write(5, kaigoiryou)
        Write(5, sinnenkin)
        Write(5, nensyouhuyou)
        Write(5, nengakuwa1)
        Write(5, nengakuwa2)
        Write(5, houjinbangou)
        Write(5, honninbangou)

        ' Slots 2 and 4 to 7 write four fields each and slots 10 to 13 write three, matching how
        ' they were built above.
        Write(5, furi2)
        Write(5, namae2)
        Write(5, kubun2)
        Write(5, bangou2)
        Write(5, furi4)
        Write(5, namae4)
        Write(5, kubun4)
        Write(5, bangou4)
        Write(5, furi5)
        Write(5, namae5)
        Write(5, kubun5)
        Write(5, bangou5)
        Write(5, furi6)
        Write(5, namae6)
        Write(5, kubun6)
        Write(5, bangou6)
        Write(5, furi7)
        Write(5, namae7)
        Write(5, kubun7)
        Write(5, bangou7)
        Write(5, furi10)
        Write(5, namae10)
        Write(5, kubun10)
        Write(5, furi11)
        Write(5, namae11)
        Write(5, kubun11)
        Write(5, furi12)
        Write(5, namae12)
        Write(5, kubun12)
        Write(5, furi13)
        Write(5, namae13)
        Write(5, kubun13)


        ' Only when insatuflag is 6 are the number list and three more columns written, and only
        ' this branch ends the record with WriteLine.
        If prngensen.insatuflag = 6 Then
            Write(5, bangouretu)
            insatu128 = ""
            insatu128 = ""
            tyouseikoujo = ""
            ' The adjustment-deduction and hitorioya values go through the Long buffer like the
            ' other amounts; WriteLine then writes hitorioya as the record's last field.
            shotoku = datateigi.nentyoudata.kyu_tyou_koujo
            tyouseikoujo = shotoku
            hitorioya = ""
            shotoku = datateigi.nentyoudata.honhitorioya
            hitorioya = shotoku

            Write(5, insatu128)
            Write(5, tyouseikoujo)
            WriteLine(5, hitorioya)

        End If

    End Sub
End Class
