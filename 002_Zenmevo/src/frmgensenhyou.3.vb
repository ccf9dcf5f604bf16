' Builds one comma-separated record for a single person and writes it to file number 5. Company
' data comes from kaidata, personal data from kojindata, yearly totals from nentyoudata or
' dummykyuyo, prior-employer figures from zenshokudata, and the numbered person slots from
' dummymynumber1 and dummymynumber2. csvnentyoudata first fills a long set of Object locals,
' turning numbers into padded T-prefixed text and names into wide characters, then emits them with
' Write in a fixed column order. File 5 must already be open, and prngensen.insatuflag must be set
' before the call, since it picks the first column's value, whether the second number list is
' filled and which tail of columns ends the line. prngensen.tekiyougyou is used as a scratch
' counter and keeps the last count afterwards.
Partial Public Class frmgensenhyou
    Inherits System.Windows.Forms.Form

    Private Sub csvnentyoudata()

        ' Every column is an Object local, so one variable can hold either empty text or a boxed
        ' number. The ones initialised to "" go out as empty text when no branch below assigns
        ' them.
        Dim tourokukeitai, shaleft, shahuri4, shakun4, shakubun4, shamynumber4 As Object
        Dim shahuri5, shakun5, shakubun5, shamynumber5 As Object
        Dim shahuri6, shakun6, kainen, shakubun6, shamynumber6 As Object
        Dim shahuri7, shakun7, shakubun7, shamynumber7 As Object
        Dim shahuri10, shakun10, shakubun10, shamynumber10, shaAdress As Object
        Dim shahuri11, shakun11, shakubun11, shamynumber11 As Object
        Dim shahuri12, shakun12, shakubun12, shamynumber12 As Object
        Dim shahuri13, shakun13, postid, shakubun13, shamynumber13 As Object
        Dim tekiyou1, tekiyou2, codehousiki, codehaba, codetakasa, shahuri, leftdan, shikuchousoncode, shaName, shiteibangou As Object
        Dim kahukubun, kyutyoukoujo, hitorioya, matsubi, yakumei, shubetu, shiharaikingaku, yobi1, kyukoujogo As Object
        Dim shafuyou14, koujokei, gensen, yobi2, haiguuumu, haiguukubun As Object
        Dim haiguusya As Object = ""
        Dim tokutei As Object = ""
        Dim yobi3 As Object = ""
        Dim roujin As Object = ""
        Dim douroujin As Object = ""
        Dim shafuyoushukai As Object
        Dim yobi4 As Object = ""
        Dim sonotahuyou As Object = ""
        Dim yobi5 As Object = ""
        Dim tokutokushougai As Object = ""
        Dim tokudoutokushougai As Object = ""
        Dim tokuitushougai As Object = ""
        Dim shahokei As Object
        Dim shoukibo As Object = ""
        Dim seimeikoujo As Object = ""
        Dim sonpokoujo As Object = ""
        Dim kinyusyaAdress As Object
        Dim jyutakukoujo As Object = ""
        Dim kyu_seinenkinsisyutu As Object
        Dim haiguushotoku As Object = ""
        kyu_seinenkinsisyutu = ""
        Dim sontyoukisisyutu As Object = ""
        Dim seinengengou, seinen, seituki, seibi As Object
        Dim yobi6 As Object = ""
        Dim rousai, kinyusyaName, otsuran, honnintokushougai, honninippanshougai As Object
        Dim yobi7 As Object = ""
        Dim tekikahu, koufukin, kinrougakusei As Object
        Dim kyuyo_diff As Object = ""
        Dim kazeikinyuyuhi_diff As Object = ""
        Dim kouzerysyu_diff As Object = ""
        Dim souhuatena As Object
        Dim nyutaikubun As Object = ""
        Dim idounen As Object = ""
        Dim idoutuki As Object = ""
        Dim idoubi As Object = ""
        Dim zenshokushatena As Object = ""
        Dim zenshokushaindai As Object = ""
        Dim zenshokushame As Object = ""
        Dim kazei_zenshoku As Object = ""
        Dim gensen_zenshoku As Object = ""
        Dim shakei_zenshoku As Object = ""
        Dim dosuryou As Object
        Dim yobi8 As Object = ""
        Dim yobi9 As Object = ""
        Dim yobi10 As Object = ""
        Dim yobi11 As Object = ""
        Dim yobi12 As Object = ""
        Dim yobi13 As Object = ""
        Dim yobi14 As Object = ""
        Dim yobi15 As Object = ""
        Dim zyuutakugaku As Object = ""
        Dim yobi16 As Object = ""
        Dim moushusuryou As Object
        Dim yobi17 As Object = ""
        Dim yobi18 As Object = ""
        Dim yobi19 As Object = ""
        Dim yobi20 As Object = ""
        Dim yobi21 As Object = ""
        Dim yobi22 As Object = ""
        Dim genzeibikou As Object = ""
        Dim sin_seiitupansisyutu As Object = ""
        Dim kyu_seiitupansisyutu As Object = ""
        Dim seikaigosisyutu As Object = ""
        Dim syuugouti As Object
        Dim sin_seinenkinsisyutu As Object = ""
        Dim tahuyou As Object = ""
        Dim utikokunenkin, yobi23, houjinbangou, haraisaki1, shahuri2, shakun2, shakubun2, shamynumber2 As Object
        Dim moji, suuti, setarinen As String
        ' kingaku is the Long work value reused throughout. Each amount is read into it and then
        ' copied into an Object column, so amount columns hold numbers rather than formatted text.
        Dim kingaku As Long = nentyoudata.utikokunenkin
        utikokunenkin = kingaku
        yobi23 = ""
        houjinbangou = ""
        setarinen = ""
        ' prngensen.tekiyougyou is reset here and again before each number list below. Each list
        ' numbers its entries from (1) with it.
        prngensen.tekiyougyou = 0
        moji = Trim(dummymynumber1.shanamae8)
        Dim atai As Long
        ' Only names of 2 to 19 characters after trimming are listed. A one-character name, or one
        ' of 20 or more, is skipped and takes no number. Example: shanamae8 "山田" and shanamae14
        ' "花子" with shakubun14 = 1 and shanamae9 blank give "（1)山田(2)花子(年少)(非居住者)".
        If Len(moji) < 20 And Len(moji) > 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            setarinen = setarinen & "（" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(dummymynumber1.shanamae8)
            If dummymynumber1.shakubun8 = 1 Then
                setarinen = setarinen & "(非居住者)"
            End If
        End If
        moji = Trim(dummymynumber1.shanamae9)
        If Len(moji) < 20 And Len(moji) > 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            setarinen = setarinen & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(dummymynumber1.shanamae9)
            If dummymynumber1.shakubun9 = 1 Then
                setarinen = setarinen & "(非居住者)"
            End If
        End If
        ' Slots 14 and 15 come from dummymynumber2 and always get the "(年少)" mark, placed before
        ' any "(非居住者)" mark.
        moji = Trim(dummymynumber2.shanamae14)
        If Len(moji) < 20 And Len(moji) > 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            setarinen = setarinen & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(dummymynumber2.shanamae14) & "(年少)"
            If dummymynumber2.shakubun14 = 1 Then
                setarinen = setarinen & "(非居住者)"
            End If
        End If
        moji = Trim(dummymynumber2.shanamae15)
        If Len(moji) < 20 And Len(moji) > 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            setarinen = setarinen & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(dummymynumber2.shanamae15) & "(年少)"
            If dummymynumber2.shakubun15 = 1 Then
                setarinen = setarinen & "(非居住者)"
            End If
        End If
        ' genzeibikou starts from setarinen, the numbered list of the names above. A note built
        ' below replaces it.
        genzeibikou = setarinen
        ' Zero or a negative value leaves houjinbangou as "". The value written is the digits
        ' padded to 13 with T in front.
        If kaidata.mynumber >= 1 Then
            ' Str puts a leading space before a positive number, so Trim is needed before the
            ' length test. Only 11- and 12-digit values are padded: 123456789012 becomes
            ' "T0123456789012", while any other length goes out unpadded after the T.
            suuti = Trim(Str(kaidata.mynumber))
            Select Case Len(suuti)
                Case 11
                    suuti = "00" & suuti
                Case 12
                    suuti = "0" & suuti
            End Select

            houjinbangou = "T" & suuti
        End If
        '支払先
        'NO－1
        haraisaki1 = ""
        ' The payer number is padded to 12 digits: lengths 10 and 11 get two zeros or one zero in
        ' front, so 1234567890 becomes "T001234567890". A zero or negative number leaves
        ' haraisaki1 as "".
        If dummymynumber1.shamynumber1 >= 1 Then
            suuti = Trim(Str(dummymynumber1.shamynumber1))
            Select Case Len(suuti)
                Case 10
                    suuti = "00" & suuti
                Case 11
                    suuti = "0" & suuti
            End Select
            haraisaki1 = "T" & suuti
        End If

        'NO－2
        shahuri2 = ""
        shakun2 = ""
        shakubun2 = ""
        shamynumber2 = ""
        ' Each numbered slot is cleared first and filled only when its trimmed name is non-empty.
        ' The reading is trimmed and widened with StrConv, while the name is only trimmed. Slots
        ' 3, 8, 9, 14 and 15 are never written as slots; they feed the name list above and the
        ' number lists below.
        If Len(Trim(dummymynumber1.shanamae2)) >= 1 Then
            moji = dummymynumber1.shahuri2
            moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
            shahuri2 = moji
            moji = dummymynumber1.shanamae2
            shakun2 = Trim(moji)
            If dummymynumber1.shamynumber2 >= 1 Then
                ' A shakubun of 1 gives "T01" and any other value gives "T00". The category stays
                ' "" when the number is 0 or less, even if the flag is 1. The number is padded
                ' from 10 or 11 digits to 12, as for haraisaki1.
                If dummymynumber1.shakubun2 = 1 Then
                    moji = "T01"
                Else
                    moji = "T00"
                End If
                shakubun2 = moji
                suuti = Trim(Str(dummymynumber1.shamynumber2))
                Select Case Len(suuti)
                    Case 10
                        suuti = "00" & suuti
                    Case 11
                        suuti = "0" & suuti
                End Select
                shamynumber2 = "T" & suuti
            End If
        End If

        'NO－4
        shahuri4 = ""
        shakun4 = ""
        shakubun4 = ""
        shamynumber4 = ""
        If Len(Trim(dummymynumber1.shanamae4)) >= 1 Then
            moji = dummymynumber1.shahuri4
            moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
            shahuri4 = moji
            moji = dummymynumber1.shanamae4
            shakun4 = Trim(moji)
            If dummymynumber1.shamynumber4 >= 1 Then
                If dummymynumber1.shakubun4 = 1 Then
                    moji = "T01"
                Else
                    moji = "T00"
                End If
                shakubun4 = moji
                suuti = Trim(Str(dummymynumber1.shamynumber4))
                Select Case Len(suuti)
                    Case 10
                        suuti = "00" & suuti
                    Case 11
                        suuti = "0" & suuti
                End Select
                shamynumber4 = "T" & suuti
            End If
        End If

        'NO－5
        shahuri5 = ""
        shakun5 = ""
        shakubun5 = ""
        shamynumber5 = ""
        If Len(Trim(dummymynumber1.shanamae5)) >= 1 Then
            moji = dummymynumber1.shahuri5
            moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
            shahuri5 = moji
            moji = dummymynumber1.shanamae5
            shakun5 = Trim(moji)
            If dummymynumber1.shamynumber5 >= 1 Then
                If dummymynumber1.shakubun5 = 1 Then
                    moji = "T01"
                Else
                    moji = "T00"
                End If
                shakubun5 = moji
                suuti = Trim(Str(dummymynumber1.shamynumber5))
                Select Case Len(suuti)
                    Case 10
                        suuti = "00" & suuti
                    Case 11
                        suuti = "0" & suuti
                End Select
                shamynumber5 = "T" & suuti
            End If
        End If

        'NO－6
        shahuri6 = ""
        shakun6 = ""
        shakubun6 = ""
        shamynumber6 = ""
        If Len(Trim(dummymynumber1.shanamae6)) >= 1 Then
            moji = dummymynumber1.shahuri6
            moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
            shahuri6 = moji
            moji = dummymynumber1.shanamae6
            shakun6 = Trim(moji)
            If dummymynumber1.shamynumber6 >= 1 Then
                If dummymynumber1.shakubun6 = 1 Then
                    moji = "T01"
                Else
                    moji = "T00"
                End If
                shakubun6 = moji
                suuti = Trim(Str(dummymynumber1.shamynumber6))
                Select Case Len(suuti)
                    Case 10
                        suuti = "00" & suuti
                    Case 11
                        suuti = "0" & suuti
                End Select
                shamynumber6 = "T" & suuti
            End If
        End If

        'NO－7
        shahuri7 = ""
        shakun7 = ""
        shakubun7 = ""
        shamynumber7 = ""
        ' Like the other slots, this one is gated on the name. The category and number are
        ' filled only when the number is 1 or more.
        If Len(Trim(dummymynumber1.shanamae7)) >= 1 Then
            moji = dummymynumber1.shahuri7
            moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
            shahuri7 = moji
            moji = dummymynumber1.shanamae7
            shakun7 = Trim(moji)
            If dummymynumber1.shamynumber7 >= 1 Then
                If dummymynumber1.shakubun7 = 1 Then
                    moji = "T01"
                Else
                    moji = "T00"
                End If
                shakubun7 = moji
                suuti = Trim(Str(dummymynumber1.shamynumber7))
                Select Case Len(suuti)
                    Case 10
                        suuti = "00" & suuti
                    Case 11
                        suuti = "0" & suuti
                End Select
                shamynumber7 = "T" & suuti
            End If
        End If

        'NO－10
        shahuri10 = ""
        shakun10 = ""
        shakubun10 = ""
        shamynumber10 = ""
        ' Slot 10 has no name check, so its reading and name are always copied, as empty strings
        ' when the source is blank. Its category and number still need a number of 1 or more.
        moji = dummymynumber2.shahuri10
        moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
        shahuri10 = moji
        moji = dummymynumber2.shanamae10
        shakun10 = Trim(moji)
        If dummymynumber2.shamynumber10 >= 1 Then
            If dummymynumber2.shakubun10 = 1 Then
                moji = "T01"
            Else
                moji = "T00"
            End If
            shakubun10 = moji
            suuti = Trim(Str(dummymynumber2.shamynumber10))
            Select Case Len(suuti)
                Case 10
                    suuti = "00" & suuti
                Case 11
                    suuti = "0" & suuti
            End Select
            shamynumber10 = "T" & suuti
        End If

        'NO－11
        shahuri11 = ""
        shakun11 = ""
        shakubun11 = ""
        shamynumber11 = ""
        If Len(Trim(dummymynumber2.shanamae11)) >= 1 Then
            moji = dummymynumber2.shahuri11
            moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
            shahuri11 = moji
            moji = dummymynumber2.shanamae11
            shakun11 = Trim(moji)
            If dummymynumber2.shamynumber11 >= 1 Then
                If dummymynumber2.shakubun11 = 1 Then
                    moji = "T01"
                Else
                    moji = "T00"
                End If
                shakubun11 = moji
                suuti = Trim(Str(dummymynumber2.shamynumber11))
                Select Case Len(suuti)
                    Case 10
                        suuti = "00" & suuti
                    Case 11
                        suuti = "0" & suuti
                End Select
                shamynumber11 = "T" & suuti
            End If
        End If

        'NO－12
        shahuri12 = ""
        shakun12 = ""
        shakubun12 = ""
        shamynumber12 = ""
        If Len(Trim(dummymynumber2.shanamae12)) >= 1 Then
            moji = dummymynumber2.shahuri12
            moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
            shahuri12 = moji
            moji = dummymynumber2.shanamae12
            shakun12 = Trim(moji)
            If dummymynumber2.shamynumber12 >= 1 Then
                If dummymynumber2.shakubun12 = 1 Then
                    moji = "T01"
                Else
                    moji = "T00"
                End If
                shakubun12 = moji
                suuti = Trim(Str(dummymynumber2.shamynumber12))
                Select Case Len(suuti)
                    Case 10
                        suuti = "00" & suuti
                    Case 11
                        suuti = "0" & suuti
                End Select
                shamynumber12 = "T" & suuti
            End If
        End If

        'NO－13
        shahuri13 = ""
        shakun13 = ""
        shakubun13 = ""
        shamynumber13 = ""
        If Len(Trim(dummymynumber2.shanamae13)) >= 1 Then
            moji = dummymynumber2.shahuri13
            moji = StrConv(Trim(moji), VbStrConv.Wide, 0)
            shahuri13 = moji
            moji = dummymynumber2.shanamae13
            shakun13 = Trim(moji)
            If dummymynumber2.shamynumber13 >= 1 Then
                If dummymynumber2.shakubun13 = 1 Then
                    moji = "T01"
                Else
                    moji = "T00"
                End If
                shakubun13 = moji
                suuti = Trim(Str(dummymynumber2.shamynumber13))
                Select Case Len(suuti)
                    Case 10
                        suuti = "00" & suuti
                    Case 11
                        suuti = "0" & suuti
                End Select
                shamynumber13 = "T" & suuti
            End If
        End If

        '項目適用１
        prngensen.tekiyougyou = 0
        moji = ""
        ' The first number list holds slots 3, 8 and 9 as plain digits, with no padding and no T,
        ' numbered in the order they are found. Example: shamynumber3 = 0 and shamynumber8 = 12345
        ' give "(1)12345". With none set, tekiyou1 is "".
        If dummymynumber1.shamynumber3 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            moji = moji & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(Str(dummymynumber1.shamynumber3))
        End If
        If dummymynumber1.shamynumber8 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            moji = moji & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(Str(dummymynumber1.shamynumber8))
        End If
        If dummymynumber1.shamynumber9 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            moji = moji & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(Str(dummymynumber1.shamynumber9))
        End If
        tekiyou1 = moji
        '項目適用２
        moji = ""
        prngensen.tekiyougyou = 0
        ' The counter advances whether or not text is added, but only insatuflag 7 appends
        ' entries, so with flag 6 tekiyou2 stays "". Under flag 7, shamynumber14 = 0 and
        ' shamynumber15 = 678 give "(1)678".
        If dummymynumber2.shamynumber14 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            Select Case prngensen.insatuflag
                Case 7
                    moji = moji & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(Str(dummymynumber2.shamynumber14))
            End Select
        End If
        If dummymynumber2.shamynumber15 >= 1 Then
            prngensen.tekiyougyou = prngensen.tekiyougyou + 1
            Select Case prngensen.insatuflag
                Case 7
                    moji = moji & "(" & Trim(Str(prngensen.tekiyougyou)) & ")" & Trim(Str(dummymynumber2.shamynumber15))
            End Select
        End If
        tekiyou2 = moji
        ' insatuflag 6 writes 375 as the first column. Flag 7, or any other value, writes 315.
        If prngensen.insatuflag = 6 Then
            tourokukeitai = 375
        Else
            tourokukeitai = 315
        End If

        shafuyou14 = ""
        shafuyoushukai = ""
        ' The company name and the two address parts are trimmed, joined and widened. Unlike the
        ' person's address below, no length cut is applied.
        kinyusyaName = StrConv(Trim(kaidata.shogo), VbStrConv.Wide, 0)
        kinyusyaAdress = StrConv(Trim(kaidata.tokoro1) & Trim(kaidata.tokoro2), VbStrConv.Wide, 0)
        souhuatena = ""
        dosuryou = ""
        moushusuryou = ""
        syuugouti = ""
        shaleft = 0
        kainen = kaidata.nen
        ' shayaku 1, 2 and 3 each pick a fixed title text, and any other value leaves the title
        ' column "".
        Select Case kojindata.shayaku
            Case 1
                moji = "代表取締役"
            Case 2
                moji = "取締役"
            Case 3
                moji = "監査役"
            Case Else
                moji = ""
        End Select
        yakumei = moji
        shaName = Trim(kojindata.shanamae)
        moji = Trim(kojindata.shatokoro1) & Trim(kojindata.shatokoro2)
        ' The joined address is cut to its first 60 characters once it reaches 60, and trimmed
        ' again in case the cut ends on spaces, before widening. Example: a 75-character address
        ' keeps characters 1 to 60.
        If Len(moji) >= 60 Then
            moji = Trim(Mid(moji, 1, 60))
        End If
        shaAdress = StrConv(moji, VbStrConv.Wide, 0)
        postid = 0
        shubetu = "給与・賞与"
        shiharaikingaku = ""
        yobi1 = ""
        kyukoujogo = ""
        koujokei = ""
        gensen = ""
        yobi2 = ""
        haiguuumu = ""
        haiguukubun = ""
        ' shaseigen is remapped before writing: 1 becomes 3 and 3 becomes 1, while 2, 4 and 5 keep
        ' their value. Anything else, including 0, becomes 9.
        Select Case kojindata.shaseigen
            Case 1
                seinengengou = 3
            Case 2
                seinengengou = 2
            Case 3
                seinengengou = 1
            Case 4
                seinengengou = 4
            Case 5
                seinengengou = 5
            Case Else
                seinengengou = 9
        End Select
        ' shaseinen is split into three two-character pieces kept as strings, so leading zeros
        ' survive: "450312" gives "45", "03" and "12". A shorter value yields short or empty
        ' pieces from Mid.
        seinen = Mid(kojindata.shaseinen, 1, 2)
        seituki = Mid(kojindata.shaseinen, 3, 2)
        seibi = Mid(kojindata.shaseinen, 5, 2)
        ' A hire counts only when shanyugen is 5 (令和), the first two characters of shanyusha equal
        ' the current year, and the month characters are at least 1. Both inner branches set
        ' the same values; the split only records the case.
        If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then
            If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then
                '同年に入社と退社
                nyutaikubun = 1
                ' Assigning the Mid text to the Long atai converts it and drops leading zeros. So
                ' shanyusha "060415" gives idoutuki 4 and idoubi 15, with idounen copied from
                ' kaidata.nen. Non-numeric characters here make the conversion throw.
                atai = Mid(kojindata.shanyusha, 3, 2)
                idounen = kaidata.nen
                idoutuki = atai
                atai = Mid(kojindata.shanyusha, 5, 2)
                idoubi = atai
            Else
                '入社のみ
                nyutaikubun = 1
                atai = Mid(kojindata.shanyusha, 3, 2)
                idounen = kaidata.nen
                idoutuki = atai
                atai = Mid(kojindata.shanyusha, 5, 2)
                idoubi = atai
            End If
        End If
        ' This check runs after the hire check. When an employee both joins and leaves in the
        ' year, nyutaikubun ends as 2 and the leave month and day overwrite the hire date. Moving
        ' this block above the hire check would change that result.
        If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then
            If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then
                '同年に入社と退社
                nyutaikubun = 2
                atai = Mid(kojindata.shataisha, 3, 2)
                idounen = kaidata.nen
                idoutuki = atai
                atai = Mid(kojindata.shataisha, 5, 2)
                idoubi = atai
            Else
                '退社のみ
                nyutaikubun = 2
                atai = Mid(kojindata.shataisha, 3, 2)
                idounen = kaidata.nen
                idoutuki = atai
                atai = Mid(kojindata.shataisha, 5, 2)
                idoubi = atai
            End If
        End If
        ' Only nentyouku 1 fills the deduction, dependant and spouse columns from nentyoudata. Any
        ' other value takes the Else path, which sets pay, tax and insurance from dummykyuyo.
        If nentyoudata.nentyouku = 1 Then           '年調
            ' The string "6" is converted to a number for the comparison, so this test is true and
            ' the block runs every time.
            If "6" = 6 Then
                ' gzdatashoki runs before gzdatanyusen, and both run before nenteigendata is read,
                ' because the note below is built from what they leave in gznyusen.nenteigendata.
                Call gznyusen.gzdatashoki(5)
                Call gznyusen.gzdatanyusen(31)
                ' When genzeigaku and zangaku are both 30000, the fixed text is used. Otherwise
                ' koujogaku and zangaku are inserted with Str, which adds a leading space to each
                ' positive number. ToUpper changes only Latin letters, so this Japanese text comes
                ' out unchanged.
                If gznyusen.nenteigendata.genzeigaku = 30000 And gznyusen.nenteigendata.zangaku = 30000 Then
                    moji = "源泉徴収時所得税減税控除済額  0 円、      控除外額  30000 円"
                Else
                    moji = "源泉徴収時所得税減税控除済額" & Str(gznyusen.nenteigendata.koujogaku) & "円、    控除外額" & Str(gznyusen.nenteigendata.zangaku) & "円"
                End If
                genzeibikou = moji.ToUpper
            End If
            kingaku = nentyoudata.kyukei
            shiharaikingaku = kingaku
            kingaku = nentyoudata.kyukoujogo
            kyukoujogo = kingaku
            kingaku = nentyoudata.koujokei
            koujokei = kingaku
            kingaku = nentyoudata.sasihikinenzei
            gensen = kingaku
            ' haiguu 1 or 3 gives haiguuumu 1 with haiguukubun 0, and 2 or 4 gives 1 and 1.
            ' Anything else, including 5, gives 2 and 0.
            Select Case nentyoudata.haiguu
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
            kingaku = nentyoudata.haiguugaku
            haiguusya = kingaku
            ' When haitokuku is 1, the spouse column carries haitokugaku in place of
            ' haiguugaku, and haisyotoku fills haiguushotoku. Otherwise haiguushotoku stays "".
            If nentyoudata.haitokuku = 1 Then
                kingaku = nentyoudata.haitokugaku
                haiguusya = kingaku
                kingaku = nentyoudata.haisyotoku
                haiguushotoku = kingaku
            End If
            ' shoukibo is part of this sum and also goes out alone in the next column. Example:
            ' kyushaho 300000, sinkokushaho 0 and shoukibo 24000 give shahokei 324000 and shoukibo
            ' 24000.
            kingaku = nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo
            shahokei = kingaku
            kingaku = nentyoudata.shoukibo
            shoukibo = kingaku
            kingaku = nentyoudata.seimeikoujo
            seimeikoujo = kingaku
            kingaku = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
            sonpokoujo = kingaku
            ' The housing column takes the smaller of nenzei and zyuutaku, and a tie takes
            ' zyuutaku through the Else branch, which is the same number. Example: nenzei 80000
            ' and zyuutaku 120000 give 80000.
            If nentyoudata.nenzei < nentyoudata.zyuutaku Then
                kingaku = nentyoudata.nenzei
            Else
                kingaku = nentyoudata.zyuutaku
            End If
            jyutakukoujo = kingaku
            kingaku = nentyoudata.tokutei
            tokutei = kingaku
            kingaku = nentyoudata.douroujin
            douroujin = kingaku
            kingaku = nentyoudata.roujin
            roujin = kingaku
            kingaku = nentyoudata.sonotahuyou
            sonotahuyou = kingaku

            ' Each of the three count columns adds three nentyoudata counts and then 1 depending
            ' on haiguu. haiguu 4 or 5 adds 1 to both tokudoutokushougai and tokutokushougai, and
            ' haiguu 3 adds 1 to tokuitushougai. Example: haiguu 5 with parts 0, 1 and 0 writes
            ' tokudoutokushougai 2, while haiguuumu was set to 2 above.
            kingaku = nentyoudata.tokudoutokushougai + nentyoudata.roudoutokushougai + nentyoudata.tadoutokushougai
            Select Case nentyoudata.haiguu
                Case 4, 5
                    kingaku = kingaku + 1
            End Select
            tokudoutokushougai = kingaku

            kingaku = nentyoudata.tokutokushougai + nentyoudata.routokushougai + nentyoudata.tatokushougai
            Select Case nentyoudata.haiguu
                Case 4, 5
                    kingaku = kingaku + 1
            End Select
            tokutokushougai = kingaku

            kingaku = nentyoudata.tokuitushougai + nentyoudata.rouitushougai + nentyoudata.taitushougai
            Select Case nentyoudata.haiguu
                Case 3
                    kingaku = kingaku + 1
            End Select
            tokuitushougai = kingaku
            ' tahuyou is what remains of nentyoudata.tahuyou after the sonotahuyou part, which
            ' already has its own column. Example: 3 - 1 gives 2.
            kingaku = nentyoudata.tahuyou - nentyoudata.sonotahuyou
            tahuyou = kingaku
            rousai = 0
            ' shazeiku 2 is written as 1 in otsuran, anything else as 0.
            If kojindata.shazeiku = 2 Then
                otsuran = 1
            Else
                otsuran = 0
            End If
            ' honsyougai 1 sets honninippanshougai, 2 sets honnintokushougai, and other values leave
            ' both at 0.
            Select Case nentyoudata.honsyougai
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
            koufukin = ""
            ' honkahu and honkinrou work as flags: only the value 1 writes 1, and anything else
            ' writes 0.
            Select Case nentyoudata.honkahu
                Case 1
                    tekikahu = 1
                Case Else
                    tekikahu = 0
            End Select
            Select Case nentyoudata.honkinrou
                Case 1
                    kinrougakusei = 1
                Case Else
                    kinrougakusei = 0
            End Select
            ' zyuutakugaku is written only when zyuutaku is more than nenzei, and then it carries
            ' the full zyuutaku; otherwise it stays "". With the example above it holds 120000.
            If nentyoudata.zyuutaku > nentyoudata.nenzei Then
                kingaku = nentyoudata.zyuutaku
                zyuutakugaku = kingaku
            End If
            kingaku = nentyoudata.sin_seiitupansisyutu
            sin_seiitupansisyutu = kingaku
            kingaku = nentyoudata.kyu_seiitupansisyutu
            kyu_seiitupansisyutu = kingaku
            kingaku = nentyoudata.seikaigosisyutu
            seikaigosisyutu = kingaku
            kingaku = nentyoudata.sin_seinenkinsisyutu
            sin_seinenkinsisyutu = kingaku
            kingaku = nentyoudata.kyu_seinenkinsisyutu
            kyu_seinenkinsisyutu = kingaku
            kingaku = nentyoudata.sontyoukisisyutu
            sontyoukisisyutu = kingaku
        Else
            If "6" = 6 Then
                ' Outside the nentyouku 1 path the note is replaced only when dummykyuyo.kazei is
                ' 20000000 or more. Below that, genzeibikou keeps the name list built at the
                ' start.
                If dummykyuyo.kazei >= 20000000 Then
                    moji = "源泉徴収時所得税減税控除済額  0 円、    控除外額 0 円"
                    genzeibikou = moji.ToUpper
                End If
            End If
            haiguuumu = 2
            haiguukubun = 0
            rousai = 0
            otsuran = 0
            honnintokushougai = 0
            honninippanshougai = 0
            tekikahu = 0
            koufukin = ""
            kinrougakusei = 0
            ' The three _diff columns are 0 on this path but stay "" on the nentyouku 1 path.
            kyuyo_diff = 0
            kazeikinyuyuhi_diff = 0
            kouzerysyu_diff = 0
            ' Only pay, tax and the insurance total come from dummykyuyo here. The deduction,
            ' dependant and spouse amount columns keep their "" defaults.
            shiharaikingaku = dummykyuyo.kazei
            gensen = dummykyuyo.gensen
            shahokei = dummykyuyo.shakei
        End If
        ' The prior-employer columns are filled only when nyukakunin is 1; otherwise all six stay
        ' "". The three amounts pass through the Long atai before being stored.
        If zenshokudata.nyukakunin = 1 Then
            zenshokushame = StrConv(Trim(zenshokudata.shogo), VbStrConv.Wide, 0)
            zenshokushatena = StrConv(Trim(zenshokudata.tokoro), VbStrConv.Wide, 0)
            zenshokushaindai = 0
            atai = zenshokudata.kazei
            kazei_zenshoku = atai
            atai = zenshokudata.gensen
            gensen_zenshoku = atai
            atai = zenshokudata.shakei
            shakei_zenshoku = atai
        End If
        ' From here the columns go out in a fixed order. Each Write adds one comma-separated field
        ' to file 5, with strings in quotes, and only WriteLine ends the record. Inserting,
        ' dropping or moving a call shifts every later column.
        Write(5, tourokukeitai)
        Write(5, shafuyou14)
        Write(5, shafuyoushukai)
        Write(5, kinyusyaAdress)
        Write(5, kinyusyaName)
        Write(5, souhuatena)
        Write(5, dosuryou)
        Write(5, moushusuryou)
        Write(5, syuugouti)
        Write(5, shaleft)
        Write(5, kainen)
        Write(5, shaAdress)
        Write(5, postid)
        Write(5, shaName)
        Write(5, yakumei)
        Write(5, shubetu)
        Write(5, shiharaikingaku)
        Write(5, yobi1)
        Write(5, kyukoujogo)
        Write(5, koujokei)
        Write(5, gensen)
        Write(5, yobi2)
        Write(5, haiguuumu)
        Write(5, haiguukubun)
        Write(5, haiguusya)
        Write(5, tokutei)
        Write(5, yobi3)
        Write(5, roujin)
        Write(5, douroujin)
        Write(5, yobi4)
        Write(5, sonotahuyou)
        Write(5, yobi5)
        Write(5, tokutokushougai)
        Write(5, tokudoutokushougai)
        Write(5, tokuitushougai)
        Write(5, shahokei)
        Write(5, shoukibo)
        Write(5, seimeikoujo)
        Write(5, sonpokoujo)
        Write(5, jyutakukoujo)
        Write(5, kyu_seinenkinsisyutu)
        Write(5, haiguushotoku)
        Write(5, sontyoukisisyutu)
        Write(5, seinengengou)
        Write(5, seinen)
        Write(5, seituki)
        Write(5, seibi)
        Write(5, yobi6)
        Write(5, rousai)
        Write(5, otsuran)
        Write(5, honnintokushougai)
        Write(5, honninippanshougai)
        Write(5, yobi7)
        Write(5, tekikahu)
        Write(5, koufukin)
        Write(5, kinrougakusei)
        Write(5, kyuyo_diff)
        Write(5, kazeikinyuyuhi_diff)
        Write(5, kouzerysyu_diff)
        Write(5, nyutaikubun)
        Write(5, idounen)
        Write(5, idoutuki)
        Write(5, idoubi)
        Write(5, zenshokushatena)
        Write(5, zenshokushaindai)
        Write(5, zenshokushame)
        Write(5, kazei_zenshoku)
        Write(5, gensen_zenshoku)
        Write(5, shakei_zenshoku)
        Write(5, yobi8)
        Write(5, yobi9)
        Write(5, yobi10)
        Write(5, yobi11)
        Write(5, yobi12)
        Write(5, yobi13)
        Write(5, yobi14)
        Write(5, yobi15)
        Write(5, zyuutakugaku)
        Write(5, yobi16)
        Write(5, yobi17)
        Write(5, yobi18)
        Write(5, yobi19)
        Write(5, yobi20)
        Write(5, yobi21)
        Write(5, yobi22)
        Write(5, genzeibikou)
        Write(5, sin_seiitupansisyutu)
        Write(5, kyu_seiitupansisyutu)
        Write(5, seikaigosisyutu)
        Write(5, sin_seinenkinsisyutu)
        Write(5, tahuyou)
        Write(5, utikokunenkin)
        Write(5, yobi23)
        Write(5, houjinbangou)
        Write(5, haraisaki1)
        Write(5, shahuri2)
        Write(5, shakun2)
        Write(5, shakubun2)
        Write(5, shamynumber2)
        Write(5, shahuri4)
        Write(5, shakun4)
        Write(5, shakubun4)
        Write(5, shamynumber4)
        Write(5, shahuri5)
        Write(5, shakun5)
        Write(5, shakubun5)
        Write(5, shamynumber5)
        Write(5, shahuri6)
        Write(5, shakun6)
        Write(5, shakubun6)
        Write(5, shamynumber6)
        Write(5, shahuri7)
        Write(5, shakun7)
        Write(5, shakubun7)
        Write(5, shamynumber7)
        Write(5, shahuri10)
        Write(5, shakun10)
        Write(5, shakubun10)
        Write(5, shamynumber10)
        Write(5, shahuri11)
        Write(5, shakun11)
        Write(5, shakubun11)
        Write(5, shamynumber11)
        Write(5, shahuri12)
        Write(5, shakun12)
        Write(5, shakubun12)
        Write(5, shamynumber12)
        ' Under insatuflag 6 the four slot-13 columns are reused: the reading goes out, the name
        ' is blanked, and the category and number columns carry kyu_tyou_koujo and honhitorioya.
        ' WriteLine then ends the record without the number lists or the code columns.
        If prngensen.insatuflag = 6 Then
            Write(5, shahuri13)
            shakun13 = ""
            shakun13 = ""
            shakubun13 = ""
            kingaku = nentyoudata.kyu_tyou_koujo
            shakubun13 = kingaku
            shamynumber13 = ""
            kingaku = nentyoudata.honhitorioya
            shamynumber13 = kingaku
            Write(5, shakun13)
            Write(5, shakubun13)
            WriteLine(5, shamynumber13)
        End If
        ' Under insatuflag 7, slot 13 goes out as built, followed by tekiyou1, tekiyou2, the fixed
        ' code settings, the narrowed shahuri, kyu_tyou_koujo, honhitorioya and matsubi 2, which
        ' ends the line. Only flags 6 and 7 call WriteLine, so with any other flag the record is
        ' left open for the next output.
        If prngensen.insatuflag = 7 Then
            Write(5, shahuri13)
            Write(5, shakun13)
            Write(5, shakubun13)
            Write(5, shamynumber13)
            Write(5, tekiyou1)
            moji = "F0"
            codehousiki = moji
            codehaba = 0
            codetakasa = 0
            ' Unlike the slot readings, which are widened, kojindata.shahuri is converted to
            ' narrow characters.
            moji = kojindata.shahuri
            moji = StrConv(Trim(moji), VbStrConv.Narrow, 0)
            shahuri = moji
            leftdan = 0
            ' shikuchousoncode and shiteibangou are written as this fixed text with T in front,
            ' not read from any record.
            moji = "T市区町村コード"
            shikuchousoncode = moji
            moji = "指定番号"
            moji = "T" & moji
            shiteibangou = moji
            matsubi = 2
            Write(5, tekiyou2)
            Write(5, codehousiki)
            Write(5, codehaba)
            Write(5, codetakasa)
            Write(5, shahuri)
            Write(5, leftdan)
            Write(5, shikuchousoncode)
            Write(5, shiteibangou)
            kahukubun = ""
            kahukubun = ""
            kyutyoukoujo = ""
            kingaku = nentyoudata.kyu_tyou_koujo
            kyutyoukoujo = kingaku
            hitorioya = ""
            kingaku = nentyoudata.honhitorioya
            hitorioya = kingaku
            Write(5, kahukubun)
            Write(5, kyutyoukoujo)
            Write(5, hitorioya)
            WriteLine(5, matsubi)
        End If
    End Sub

End Class
