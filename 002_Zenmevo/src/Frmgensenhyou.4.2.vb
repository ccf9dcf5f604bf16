' Builds one comma-delimited record for an employee's withholding data from the shared datateigi
' records and writes it, value by value, to file number 5. Csvkokuzeidata first resolves each
' column into a local Object: names and numbers of people from dummymynumber1 and dummymynumber2,
' company and employee details from kaidata and kojindata, and amounts and counts from nentyoudata
' or, failing that, dummykyuyo. Only then does it emit every column in a fixed order.
' Prngensen.insatuflag is read twice: it picks the value of the first column, and it decides
' whether four trailing columns and a line end are written. File 5 must already be open for output
' when the method runs, and the order of the Write calls is the column layout.
Partial Public Class Frmgensenhyou
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces a single record per call, so a caller exporting several employees must load
    ''' datateigi for each one and call this method again. Most columns default to an empty string,
    ''' so a value the method does not fill is written as an empty quoted field rather than a zero.
    ''' </summary>
    Private Sub Csvkokuzeidata()
        'csvファイルに書き込む
        Dim waname As String
        Dim yobi As String
        Dim nen As String
        Dim geta As String
        Dim syouman2keta As Long

        Dim yousiookisa As Object
        Dim yobiran1 As Object
        Dim yobiran2 As Object
        Dim kaisyamei As Object
        Dim kaisyatokoro As Object
        Dim yobiran3 As Object
        Dim yobiran4 As Object
        Dim yobiran5 As Object
        Dim yobiran6 As Object
        Dim yobiran7 As Object
        Dim nendo As Object
        Dim syajyusyo As Object
        Dim yobiran8 As Object
        Dim syamei As Object
        Dim yakumei As Object
        Dim syubetu As Object
        Dim siharaikingaku As Object
        Dim yobiran9 As Object
        Dim kyuyosyotoku As Object
        Dim koujogoukei As Object
        Dim gensenzeigaku As Object
        Dim yobiran10 As Object
        Dim haiguuumu As Object
        Dim haiguukubun As Object
        Dim haiguugaku As Object = ""
        Dim tokuteisuu As Object = ""
        Dim yobiran11 As Object = ""
        Dim roujinsuu As Object = ""
        Dim douroujinsuu As Object = ""
        Dim yobiran12 As Object = ""
        Dim sonotahuyousuu As Object = ""
        Dim yobiran13 As Object = ""
        Dim tokusyousuu As Object = ""
        Dim doukyotokusyousuu As Object = ""
        Dim ippansyousuu As Object = ""
        Dim syakaihoken As Object
        Dim syoukibo As Object = ""
        Dim seimeihoken As Object = ""
        Dim sonpokoujo As Object = ""
        Dim zyuutakukoujo As Object = ""
        Dim kyunenkin As Object
        Dim haiguusyotoku As Object = ""
        kyunenkin = ""
        Dim kyusonpo As Object = ""
        Dim seibetu As Object
        Dim seinen As Object
        Dim seigetu As Object
        Dim seiniti As Object
        Dim yobiran14 As Object = ""
        Dim yobikubun1 As Object
        Dim zeikubun As Object
        Dim honnintokusyou As Object
        Dim honninsyougai As Object
        Dim yobiran15 As Object = ""
        Dim honninkahu As Object
        Dim yobiran16 As Object
        Dim honninkinrou As Object
        Dim yobikubun2 As Object = ""
        Dim yobikubun3 As Object = ""
        Dim yobikubun4 As Object = ""
        Dim tyuutokubun As Object = ""
        Dim tyuutonen As Object = ""
        Dim tyuutotuki As Object = ""
        Dim tyuutohi As Object = ""
        Dim zensyokutokoro As Object = ""
        Dim zensyokukubun As Object = ""
        Dim zensyokumei As Object = ""
        Dim zensyokukazei As Object = ""
        Dim zensyokugensen As Object = ""
        Dim zensyokusyakai As Object = ""
        Dim yobiran17 As Object = ""
        Dim yobiran18 As Object = ""
        Dim yobiran19 As Object = ""
        Dim yobiran20 As Object = ""
        Dim yobiran21 As Object = ""
        Dim yobiran22 As Object = ""
        Dim yobiran23 As Object = ""
        Dim yobiran24 As Object = ""
        Dim zyuutakukanou As Object = ""
        Dim yobiran25 As Object = ""
        Dim yobiran26 As Object = ""
        Dim yobiran27 As Object = ""
        Dim yobiran28 As Object = ""
        Dim yobiran29 As Object = ""
        Dim yobiran30 As Object = ""
        Dim yobiran31 As Object = ""
        Dim tekiyoumei As Object = ""
        Dim sinippanseimei As Object = ""
        Dim kyuippanseimei As Object = ""
        Dim kaigoiryou As Object = ""
        Dim sinnenkin As Object = ""
        Dim huyousuu As Object = ""

        ' Set before any branch, so the pension amount is written whether or not nentyouku is 1.
        syouman2keta = CLng(datateigi.nentyoudata.utikokunenkin)
        Dim kokuminnenkin As Object = syouman2keta
        Dim yobiran32 As Object = ""
        Dim kaisyabangou As Object = ""

        '添付書類の氏名
        waname = ""
        ' tekiyougyou is not a local, so the running count it holds here, and the count from the
        ' number list below, stays in the class after the method returns.
        tekiyougyou = 0
        yobi = Trim(datateigi.dummymynumber1.shanamae8)
        ' A name is listed only if its trimmed length is between 2 and 19 characters. A
        ' one-character or blank name adds nothing and does not advance the counter.
        If Len(yobi) < 20 And Len(yobi) > 1 Then
            tekiyougyou = tekiyougyou + 1
            ' Each entry is the running number in brackets followed by the name. For example,
            ' names in slots 8 and 9 give "(1)name8(2)name9", and "(非居住者)" is appended after a
            ' name whose kubun is 1.
            waname = waname + "（" & Trim(Str(tekiyougyou)) & ")" & Trim(datateigi.dummymynumber1.shanamae8)
            If datateigi.dummymynumber1.shakubun8 = 1 Then
                waname = waname + "(非居住者)"
            End If
        End If
        yobi = Trim(datateigi.dummymynumber1.shanamae9)
        If Len(yobi) < 20 And Len(yobi) > 1 Then
            tekiyougyou = tekiyougyou + 1
            waname = waname + "(" & Trim(Str(tekiyougyou)) & ")" & Trim(datateigi.dummymynumber1.shanamae9)
            If datateigi.dummymynumber1.shakubun9 = 1 Then
                waname = waname + "(非居住者)"
            End If
        End If
        yobi = Trim(datateigi.dummymynumber2.shanamae14)
        If Len(yobi) < 20 And Len(yobi) > 1 Then
            tekiyougyou = tekiyougyou + 1
            waname = waname + "(" & Trim(Str(tekiyougyou)) & ")" & Trim(datateigi.dummymynumber2.shanamae14) & "(年少)"
            If datateigi.dummymynumber2.shakubun14 = 1 Then
                waname = waname + "(非居住者)"
            End If
        End If
        ' Slot 15 is tested by its number being at least 1, not by name length, so a slot-15 name
        ' is listed even if blank, as long as a number is stored.
        If datateigi.dummymynumber2.shamynumber15 >= 1 Then
            tekiyougyou = tekiyougyou + 1
            waname = waname + "(" & Trim(Str(tekiyougyou)) & ")" & Trim(datateigi.dummymynumber2.shanamae15) & "(年少)"
            If datateigi.dummymynumber2.shakubun15 = 1 Then
                waname = waname + "(非居住者)"
            End If
        End If
        tekiyoumei = waname

        '添付書類の番号
        tekiyougyou = 0
        waname = ""
        ' Slot 3 advances the counter but appends no text. With slots 3 and 8 both filled, the
        ' result is "(2)" followed by slot 8's number, so the numbers start at (2).
        If datateigi.dummymynumber1.shamynumber3 >= 1 Then
            tekiyougyou = tekiyougyou + 1
        End If
        If datateigi.dummymynumber1.shamynumber8 >= 1 Then
            tekiyougyou = tekiyougyou + 1
            ' Str gives a non-negative number a leading space, and Trim removes it before the
            ' number is appended.
            waname = waname + "(" & Trim(Str(tekiyougyou)) & ")" & Trim(Str(datateigi.dummymynumber1.shamynumber8))
        End If
        If datateigi.dummymynumber1.shamynumber9 >= 1 Then
            tekiyougyou = tekiyougyou + 1
            waname = waname + "(" & Trim(Str(tekiyougyou)) & ")" & Trim(Str(datateigi.dummymynumber1.shamynumber9))
        End If

        Dim sya1bangou, sya2huri, sya2namae, sya2kubun, sya2bangou As Object
        Dim sya4huri, sya4namae, sya4kubun, sya4bangou As Object
        Dim sya5huri, sya5namae, sya5kubun, sya5bangou As Object
        Dim sya6huri, sya6namae, sya6kubun, sya6bangou As Object
        Dim sya7huri, sya7namae, sya7kubun, sya7bangou As Object
        Dim sya10huri, sya10namae, sya10kubun As Object
        Dim sya11huri, sya11namae, sya11kubun As Object
        Dim sya12huri, sya12namae, sya12kubun As Object
        Dim sya13huri, sya13namae, sya13kubun As Object
        ' Takes the number list before waname is reused for the person fields below. It is written
        ' only when insatuflag is 6.
        Dim tekiyoubangou As Object = waname
        Dim yobiran33, tyouseikoujo, honninhitorioya As Object

        '会社
        If datateigi.kaidata.mynumber >= 1 Then
            yobi = Trim(Str(datateigi.kaidata.mynumber))
            ' Pads the company number to 13 digits: 11 digits get "00" and 12 get "0". Any other
            ' length is left as is, for example a 10-digit value stays at 10 digits. The result is
            ' then prefixed with "T".
            Select Case Len(yobi)
                Case 11
                    yobi = "00" + yobi
                Case 12
                    yobi = "0" + yobi
            End Select
            ' kaisyabangou stays an empty string when mynumber is below 1.
            kaisyabangou = "T" & yobi
        End If

        '本人
        sya1bangou = ""
        If datateigi.dummymynumber1.shamynumber1 >= 1 Then
            yobi = Trim(Str(datateigi.dummymynumber1.shamynumber1))
            ' Person numbers pad to 12 digits, not 13. For example, 1234567890 (10 digits) becomes
            ' "T001234567890", and 12 digits pass through unchanged.
            Select Case Len(yobi)
                Case 10
                    yobi = "00" + yobi
                Case 11
                    yobi = "0" + yobi
            End Select
            sya1bangou = "T" & yobi
        End If

        sya2huri = ""
        sya2namae = ""
        sya2kubun = ""
        sya2bangou = ""
        '1=非居住者
        waname = datateigi.dummymynumber1.shahuri2
        ' StrConv with VbStrConv.Wide turns half-width characters into full width. The name beside
        ' it is only trimmed, not widened.
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya2huri = waname
        waname = datateigi.dummymynumber1.shanamae2
        sya2namae = Trim(waname)

        ' Kubun and number are filled only when a number of 1 or more is stored. Otherwise they
        ' stay "", while the reading and the name are still written.
        If datateigi.dummymynumber1.shamynumber2 >= 1 Then
            ' kubun is "T01" only for a value of exactly 1. Any other value, including 0, gives
            ' "T00".
            If datateigi.dummymynumber1.shakubun2 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya2kubun = waname
            yobi = Trim(Str(datateigi.dummymynumber1.shamynumber2))
            Select Case Len(yobi)
                Case 10
                    yobi = "00" + yobi
                Case 11
                    yobi = "0" + yobi
            End Select
            sya2bangou = "T" & yobi
        End If

        ' Slots 4 to 7 repeat slot 2's steps exactly: widened reading, trimmed name, and kubun
        ' plus 12-digit padded number when the number is at least 1.
        sya4huri = ""
        sya4namae = ""
        sya4kubun = ""
        sya4bangou = ""
        waname = datateigi.dummymynumber1.shahuri4
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya4huri = waname
        waname = datateigi.dummymynumber1.shanamae4
        sya4namae = Trim(waname)

        If datateigi.dummymynumber1.shamynumber4 >= 1 Then
            If datateigi.dummymynumber1.shakubun4 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya4kubun = waname
            yobi = Trim(Str(datateigi.dummymynumber1.shamynumber4))
            Select Case Len(yobi)
                Case 10
                    yobi = "00" + yobi
                Case 11
                    yobi = "0" + yobi
            End Select
            sya4bangou = "T" & yobi
        End If

        sya5huri = ""
        sya5namae = ""
        sya5kubun = ""
        sya5bangou = ""
        waname = datateigi.dummymynumber1.shahuri5
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya5huri = waname
        waname = datateigi.dummymynumber1.shanamae5
        sya5namae = Trim(waname)

        If datateigi.dummymynumber1.shamynumber5 >= 1 Then
            If datateigi.dummymynumber1.shakubun5 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya5kubun = waname
            yobi = Trim(Str(datateigi.dummymynumber1.shamynumber5))
            Select Case Len(yobi)
                Case 10
                    yobi = "00" + yobi
                Case 11
                    yobi = "0" + yobi
            End Select
            sya5bangou = "T" & yobi
        End If

        sya6huri = ""
        sya6namae = ""
        sya6kubun = ""
        sya6bangou = ""
        waname = datateigi.dummymynumber1.shahuri6
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya6huri = waname
        waname = datateigi.dummymynumber1.shanamae6
        sya6namae = Trim(waname)

        If datateigi.dummymynumber1.shamynumber6 >= 1 Then
            If datateigi.dummymynumber1.shakubun6 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya6kubun = waname
            yobi = Trim(Str(datateigi.dummymynumber1.shamynumber6))
            Select Case Len(yobi)
                Case 10
                    yobi = "00" + yobi
                Case 11
                    yobi = "0" + yobi
            End Select
            sya6bangou = "T" & yobi
        End If

        sya7huri = ""
        sya7namae = ""
        sya7kubun = ""
        sya7bangou = ""
        waname = datateigi.dummymynumber1.shahuri7
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya7huri = waname
        waname = datateigi.dummymynumber1.shanamae7
        sya7namae = Trim(waname)

        If datateigi.dummymynumber1.shamynumber7 >= 1 Then
            If datateigi.dummymynumber1.shakubun7 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya7kubun = waname
            yobi = Trim(Str(datateigi.dummymynumber1.shamynumber7))
            Select Case Len(yobi)
                Case 10
                    yobi = "00" + yobi
                Case 11
                    yobi = "0" + yobi
            End Select
            sya7bangou = "T" & yobi
        End If

        ' Slots 10 to 13 produce only reading, name and kubun. Their numbers are tested but never
        ' written, so these slots add three columns each, not four.
        sya10huri = ""
        sya10namae = ""
        sya10kubun = ""
        waname = datateigi.dummymynumber2.shahuri10
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya10huri = waname
        waname = datateigi.dummymynumber2.shanamae10
        sya10namae = Trim(waname)
        If datateigi.dummymynumber2.shamynumber10 >= 1 Then
            If datateigi.dummymynumber2.shakubun10 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya10kubun = waname
        End If

        sya11huri = ""
        sya11namae = ""
        sya11kubun = ""
        waname = datateigi.dummymynumber2.shahuri11
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya11huri = waname
        waname = datateigi.dummymynumber2.shanamae11
        sya11namae = Trim(waname)
        If datateigi.dummymynumber2.shamynumber11 >= 1 Then
            If datateigi.dummymynumber2.shakubun11 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya11kubun = waname
        End If

        sya12huri = ""
        sya12namae = ""
        sya12kubun = ""
        waname = datateigi.dummymynumber2.shahuri12
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya12huri = waname
        waname = datateigi.dummymynumber2.shanamae12
        sya12namae = Trim(waname)
        If datateigi.dummymynumber2.shamynumber12 >= 1 Then
            If datateigi.dummymynumber2.shakubun12 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya12kubun = waname
        End If

        sya13huri = ""
        sya13namae = ""
        sya13kubun = ""
        waname = datateigi.dummymynumber2.shahuri13
        waname = StrConv(Trim(waname), VbStrConv.Wide) '全角にする
        sya13huri = waname
        waname = datateigi.dummymynumber2.shanamae13
        sya13namae = Trim(waname)
        If datateigi.dummymynumber2.shamynumber13 >= 1 Then
            If datateigi.dummymynumber2.shakubun13 = 1 Then
                waname = "T01"
            Else
                waname = "T00"
            End If
            sya13kubun = waname
        End If

        '2019から大きい用紙
        If Prngensen.insatuflag = 6 Then
            yousiookisa = 375
        Else
            yousiookisa = 315
        End If
        yobiran1 = ""
        yobiran2 = ""

        ' Company name and the joined tokoro1 and tokoro2 address are trimmed and widened. The two
        ' address parts are trimmed separately, then joined with no separator.
        kaisyamei = StrConv(Trim(datateigi.kaidata.shogo), VbStrConv.Wide)
        kaisyatokoro = StrConv(Trim(datateigi.kaidata.tokoro1) + Trim(datateigi.kaidata.tokoro2), VbStrConv.Wide)

        yobiran3 = ""
        yobiran4 = ""
        yobiran5 = ""
        yobiran6 = ""
        yobiran7 = 0
        nendo = datateigi.kaidata.nen

        '役職
        Select Case datateigi.kojindata.shayaku
            Case 1
                waname = "代表取締役"
            Case 2
                waname = "取締役"
            Case 3
                waname = "監査役"
            Case Else
                waname = ""
        End Select
        yakumei = waname

        syamei = Trim(datateigi.kojindata.shanamae)
        yobi = Trim(datateigi.kojindata.shatokoro1) + Trim(datateigi.kojindata.shatokoro2)
        waname = yobi
        ' Addresses of 60 or more characters are cut to their first 60 and trimmed again, so a
        ' 75-character address keeps 60 or fewer. Widening happens after the cut, so the count is
        ' in source characters.
        If Len(waname) >= 60 Then
            waname = Trim(Mid(waname, 1, 60))
        End If

        syajyusyo = StrConv(waname, VbStrConv.Wide)
        yobiran8 = 0
        syubetu = "給与・賞与"

        siharaikingaku = ""
        yobiran9 = ""
        kyuyosyotoku = ""
        koujogoukei = ""
        gensenzeigaku = ""
        yobiran10 = ""
        haiguuumu = ""
        haiguukubun = ""

        '性別
        Select Case datateigi.kojindata.shaseigen
            Case 1
                seibetu = 3
            Case 2
                seibetu = 2
            Case 3
                seibetu = 1
            Case 4
                seibetu = 4
            Case 5
                seibetu = 5
            Case Else
                seibetu = 9
        End Select

        '生年月日年
        nen = Mid(datateigi.kojindata.shaseinen, 1, 2)
        '月
        geta = Mid(datateigi.kojindata.shaseinen, 3, 2)
        '日
        Dim niti As String = Mid(datateigi.kojindata.shaseinen, 5, 2)

        ' The birth parts are written as the text that Mid returns, not numbers, so a leading zero
        ' such as "05" is kept. If shaseinen is shorter than six characters, the missing parts
        ' come out short or empty.
        seinen = nen
        seigetu = geta
        seiniti = niti

        '中途就職
        If datateigi.kojindata.shanyugen = 5 And Val(Mid(datateigi.kojindata.shanyusha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shanyusha, 3, 2)) >= 1 Then
            If datateigi.kojindata.shataigen = 5 And Val(Mid(datateigi.kojindata.shataisha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shataisha, 3, 2)) >= 1 Then
                tyuutokubun = 1
                '月
                Dim hen As Long = CLng(Mid(datateigi.kojindata.shanyusha, 3, 2))
                tyuutonen = datateigi.kaidata.nen
                tyuutotuki = hen
                '日
                tyuutohi = CLng(Mid(datateigi.kojindata.shanyusha, 5, 2))
            Else
                tyuutokubun = 1
                '月
                Dim hen As Long = CLng(Mid(datateigi.kojindata.shanyusha, 3, 2))
                tyuutonen = datateigi.kaidata.nen
                tyuutotuki = hen
                '日
                tyuutohi = CLng(Mid(datateigi.kojindata.shanyusha, 5, 2))
            End If
        End If

        '中途退職
        If datateigi.kojindata.shataigen = 5 And Val(Mid(datateigi.kojindata.shataisha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shataisha, 3, 2)) >= 1 Then
            If datateigi.kojindata.shanyugen = 5 And Val(Mid(datateigi.kojindata.shanyusha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shanyusha, 3, 2)) >= 1 Then
                tyuutokubun = 2
                '月
                Dim hen As Long = CLng(Mid(datateigi.kojindata.shataisha, 3, 2))
                tyuutonen = datateigi.kaidata.nen
                tyuutotuki = hen
                '日
                tyuutohi = CLng(Mid(datateigi.kojindata.shataisha, 5, 2))
            Else
                tyuutokubun = 2
                '月
                Dim hen As Long = CLng(Mid(datateigi.kojindata.shataisha, 3, 2))
                tyuutonen = datateigi.kaidata.nen
                tyuutotuki = hen
                '日
                tyuutohi = CLng(Mid(datateigi.kojindata.shataisha, 5, 2))
            End If
        End If

        ' nentyouku 1 fills the amounts, counts and flags from nentyoudata, rounding amounts to
        ' whole numbers with CLng. Any other value takes only three figures from dummykyuyo and
        ' leaves the income, deduction, count and insurance columns empty.
        If datateigi.nentyoudata.nentyouku = 1 Then

            syouman2keta = CLng(datateigi.nentyoudata.kyukei)
            siharaikingaku = syouman2keta
            syouman2keta = CLng(datateigi.nentyoudata.kyukoujogo)
            kyuyosyotoku = syouman2keta
            syouman2keta = CLng(datateigi.nentyoudata.koujokei)
            koujogoukei = syouman2keta
            syouman2keta = CLng(datateigi.nentyoudata.sasihikinenzei)
            gensenzeigaku = syouman2keta
            ' haiguu 1 or 3 gives flags 1 and 0, haiguu 2 or 4 gives 1 and 1, and any other value,
            ' 5 included, gives 2 and 0.
            Select Case datateigi.nentyoudata.haiguu
                Case 1, 3
                    haiguuumu = 1
                    haiguukubun = 0
                Case 2, 4
                    haiguuumu = 1
                    haiguukubun = 1
                Case Else
                    haiguuumu = 2
                    haiguukubun = 0
            End Select

            '配偶者控除の額
            syouman2keta = CLng(datateigi.nentyoudata.haiguugaku)
            haiguugaku = syouman2keta
            If datateigi.nentyoudata.haitokuku = 1 Then
                '配偶者特別控除の額
                syouman2keta = CLng(datateigi.nentyoudata.haitokugaku)
                haiguugaku = syouman2keta
                '配偶者の合計所得
                syouman2keta = CLng(datateigi.nentyoudata.haisyotoku)
                haiguusyotoku = syouman2keta
            End If

            '社会保険料等の金額
            syouman2keta = CLng(datateigi.nentyoudata.kyushaho + datateigi.nentyoudata.sinkokushaho + datateigi.nentyoudata.shoukibo)
            syakaihoken = syouman2keta
            'うち小規模共済等掛金
            syouman2keta = CLng(datateigi.nentyoudata.shoukibo)
            syoukibo = syouman2keta
            '生命保険料の控除額
            syouman2keta = CLng(datateigi.nentyoudata.seimeikoujo)
            seimeihoken = syouman2keta
            '地震保険料の控除額
            syouman2keta = CLng(datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo)
            sonpokoujo = syouman2keta
            '住宅借入金等特別控除の額
            If datateigi.nentyoudata.nenzei < datateigi.nentyoudata.zyuutaku Then
                syouman2keta = CLng(datateigi.nentyoudata.nenzei)
            Else
                syouman2keta = CLng(datateigi.nentyoudata.zyuutaku)
            End If
            zyuutakukoujo = syouman2keta

            '特定扶養親族
            syouman2keta = datateigi.nentyoudata.tokutei
            tokuteisuu = syouman2keta

            '同居老親等
            syouman2keta = datateigi.nentyoudata.douroujin
            douroujinsuu = syouman2keta

            '老人扶養親族
            syouman2keta = datateigi.nentyoudata.roujin
            roujinsuu = syouman2keta

            'その他の扶養親族
            syouman2keta = datateigi.nentyoudata.sonotahuyou
            sonotahuyousuu = syouman2keta

            '同居特別障害者
            syouman2keta = datateigi.nentyoudata.tokudoutokushougai + datateigi.nentyoudata.roudoutokushougai + datateigi.nentyoudata.tadoutokushougai
            Select Case datateigi.nentyoudata.haiguu
                Case 4, 5
                    syouman2keta = syouman2keta + 1
            End Select
            doukyotokusyousuu = syouman2keta

            '特別障害者
            syouman2keta = datateigi.nentyoudata.tokutokushougai + datateigi.nentyoudata.routokushougai + datateigi.nentyoudata.tatokushougai
            Select Case datateigi.nentyoudata.haiguu
                Case 4, 5
                    syouman2keta = syouman2keta + 1
            End Select
            tokusyousuu = syouman2keta

            '一般の障害者
            syouman2keta = datateigi.nentyoudata.tokuitushougai + datateigi.nentyoudata.rouitushougai + datateigi.nentyoudata.taitushougai
            Select Case datateigi.nentyoudata.haiguu
                Case 3
                    syouman2keta = syouman2keta + 1
            End Select
            ippansyousuu = syouman2keta

            '扶養親族
            syouman2keta = datateigi.nentyoudata.tahuyou - datateigi.nentyoudata.sonotahuyou
            huyousuu = syouman2keta

            yobikubun1 = 0
            ' Only shazeiku 2 sets the flag to 1; every other value writes 0.
            If datateigi.kojindata.shazeiku = 2 Then
                zeikubun = 1
            Else
                zeikubun = 0
            End If
            ' honsyougai 1 sets the second flag and 2 sets the first, so at most one of the pair
            ' is 1.
            Select Case datateigi.nentyoudata.honsyougai
                Case 1
                    honnintokusyou = 0
                    honninsyougai = 1
                Case 2
                    honnintokusyou = 1
                    honninsyougai = 0
                Case Else
                    honnintokusyou = 0
                    honninsyougai = 0
            End Select
            yobiran16 = ""

            Select Case datateigi.nentyoudata.honkahu
                Case 1
                    honninkahu = 1
                Case Else
                    honninkahu = 0
            End Select

            Select Case datateigi.nentyoudata.honkinrou
                Case 1
                    honninkinrou = 1
                Case Else
                    honninkinrou = 0
            End Select

            '住宅借入金等特別控除可能額
            If datateigi.nentyoudata.zyuutaku > datateigi.nentyoudata.nenzei Then
                syouman2keta = CLng(datateigi.nentyoudata.zyuutaku)
                zyuutakukanou = syouman2keta
            End If

            '新生命保険料
            syouman2keta = CLng(datateigi.nentyoudata.sin_seiitupansisyutu)
            sinippanseimei = syouman2keta
            '旧生命保険料
            syouman2keta = CLng(datateigi.nentyoudata.kyu_seiitupansisyutu)
            kyuippanseimei = syouman2keta
            '介護医療保険料
            syouman2keta = CLng(datateigi.nentyoudata.seikaigosisyutu)
            kaigoiryou = syouman2keta
            '新個人年金保険料
            syouman2keta = CLng(datateigi.nentyoudata.sin_seinenkinsisyutu)
            sinnenkin = syouman2keta
            '旧個人年金保険料
            syouman2keta = CLng(datateigi.nentyoudata.kyu_seinenkinsisyutu)
            kyunenkin = syouman2keta
            '旧長期損害保険料
            syouman2keta = CLng(datateigi.nentyoudata.sontyoukisisyutu)
            kyusonpo = syouman2keta

        Else
            ' The flags written 0 here are written as empty strings in the nentyouku 1 path
            ' whenever that path leaves them unset, as with yobikubun2 to 4.
            haiguuumu = 2
            haiguukubun = 0
            yobikubun1 = 0
            zeikubun = 0
            honnintokusyou = 0
            honninsyougai = 0
            honninkahu = 0
            yobiran16 = ""
            honninkinrou = 0
            yobikubun2 = 0
            yobikubun3 = 0
            yobikubun4 = 0
            ' These three values are assigned without CLng, so they are written in whatever form
            ' dummykyuyo holds them.
            siharaikingaku = datateigi.dummykyuyo.kazei
            gensenzeigaku = datateigi.dummykyuyo.gensen
            syakaihoken = datateigi.dummykyuyo.shakei
        End If

        '前職
        If datateigi.zenshokudata.nyukakunin = 1 Then
            zensyokumei = StrConv(Trim(datateigi.zenshokudata.shogo), VbStrConv.Wide)
            zensyokutokoro = StrConv(Trim(datateigi.zenshokudata.tokoro), VbStrConv.Wide)
            zensyokukubun = 0
            zensyokukazei = CLng(datateigi.zenshokudata.kazei)
            zensyokugensen = CLng(datateigi.zenshokudata.gensen)
            zensyokusyakai = CLng(datateigi.zenshokudata.shakei)
        End If

        ' Each Write appends one comma-separated value to file 5, quoting strings and leaving
        ' numbers bare. Inserting, removing or reordering a call shifts every later column.
        Write(5, yousiookisa)
        Write(5, yobiran1)
        Write(5, yobiran2)
        Write(5, kaisyamei)
        Write(5, kaisyatokoro)
        Write(5, yobiran3)
        Write(5, yobiran4)
        Write(5, yobiran5)
        Write(5, yobiran6)
        Write(5, yobiran7)
        Write(5, nendo)
        Write(5, syajyusyo)
        Write(5, yobiran8)
        Write(5, syamei)
        Write(5, yakumei)
        Write(5, syubetu)
        Write(5, siharaikingaku)
        Write(5, yobiran9)
        Write(5, kyuyosyotoku)
        Write(5, koujogoukei)
        Write(5, gensenzeigaku)
        Write(5, yobiran10)
        Write(5, haiguuumu)
        Write(5, haiguukubun)
        Write(5, haiguugaku)
        Write(5, tokuteisuu)
        Write(5, yobiran11)
        Write(5, roujinsuu)
        Write(5, douroujinsuu)
        Write(5, yobiran12)
        Write(5, sonotahuyousuu)
        Write(5, yobiran13)
        Write(5, tokusyousuu)
        Write(5, doukyotokusyousuu)
        Write(5, ippansyousuu)
        Write(5, syakaihoken)
        Write(5, syoukibo)
        Write(5, seimeihoken)
        Write(5, sonpokoujo)
        Write(5, zyuutakukoujo)
        Write(5, kyunenkin)
        Write(5, haiguusyotoku)
        Write(5, kyusonpo)
        Write(5, seibetu)
        Write(5, seinen)
        Write(5, seigetu)
        Write(5, seiniti)
        Write(5, yobiran14)
        Write(5, yobikubun1)
        Write(5, zeikubun)
        Write(5, honnintokusyou)
        Write(5, honninsyougai)
        Write(5, yobiran15)
        Write(5, honninkahu)
        Write(5, yobiran16)
        Write(5, honninkinrou)
        Write(5, yobikubun2)
        Write(5, yobikubun3)
        Write(5, yobikubun4)
        Write(5, tyuutokubun)
        Write(5, tyuutonen)
        Write(5, tyuutotuki)
        Write(5, tyuutohi)
        Write(5, zensyokutokoro)
        Write(5, zensyokukubun)
        Write(5, zensyokumei)
        Write(5, zensyokukazei)
        Write(5, zensyokugensen)
        Write(5, zensyokusyakai)
        Write(5, yobiran17)
        Write(5, yobiran18)
        Write(5, yobiran19)
        Write(5, yobiran20)
        Write(5, yobiran21)
        Write(5, yobiran22)
        Write(5, yobiran23)
        Write(5, yobiran24)
        Write(5, zyuutakukanou)
        Write(5, yobiran25)
        Write(5, yobiran26)
        Write(5, yobiran27)
        Write(5, yobiran28)
        Write(5, yobiran29)
        Write(5, yobiran30)
        Write(5, yobiran31)
        Write(5, tekiyoumei)
        Write(5, sinippanseimei)
        Write(5, kyuippanseimei)
        Write(5, kaigoiryou)
        Write(5, sinnenkin)
        Write(5, huyousuu)
        ' Written from the value captured at the start, independent of the nentyouku branch.
        Write(5, kokuminnenkin)
        Write(5, yobiran32)
        Write(5, kaisyabangou)
        Write(5, sya1bangou)
        Write(5, sya2huri)
        Write(5, sya2namae)
        Write(5, sya2kubun)
        Write(5, sya2bangou)
        Write(5, sya4huri)
        Write(5, sya4namae)
        Write(5, sya4kubun)
        Write(5, sya4bangou)
        Write(5, sya5huri)
        Write(5, sya5namae)
        Write(5, sya5kubun)
        Write(5, sya5bangou)
        Write(5, sya6huri)
        Write(5, sya6namae)
        Write(5, sya6kubun)
        Write(5, sya6bangou)
        Write(5, sya7huri)
        Write(5, sya7namae)
        Write(5, sya7kubun)
        Write(5, sya7bangou)
        Write(5, sya10huri)
        Write(5, sya10namae)
        Write(5, sya10kubun)
        Write(5, sya11huri)
        Write(5, sya11namae)
        Write(5, sya11kubun)
        Write(5, sya12huri)
        Write(5, sya12namae)
        Write(5, sya12kubun)
        Write(5, sya13huri)
        Write(5, sya13namae)
        Write(5, sya13kubun)
        ' Only insatuflag 6 writes the last four values and calls WriteLine, which ends the record
        ' with a line break. With any other flag the record ends after the sya13kubun column, with
        ' no line end written by this method.
        If Prngensen.insatuflag = 6 Then
            Write(5, tekiyoubangou)
            yobiran33 = ""
            yobiran33 = ""
            tyouseikoujo = ""
            ' tyouseikoujo and honninhitorioya are read from nentyoudata here even when nentyouku
            ' is not 1, unlike the other deduction fields.
            syouman2keta = CLng(datateigi.nentyoudata.kyu_tyou_koujo)
            tyouseikoujo = syouman2keta
            honninhitorioya = ""
            syouman2keta = datateigi.nentyoudata.honhitorioya
            honninhitorioya = syouman2keta
            Write(5, yobiran33)
            Write(5, tyouseikoujo)
            ' honhitorioya goes through the Long variable without CLng, like the dependant counts,
            ' and it is the last value of the record.
            WriteLine(5, honninhitorioya)
        End If
    End Sub

End Class
