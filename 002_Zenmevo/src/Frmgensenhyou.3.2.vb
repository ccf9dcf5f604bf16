' Builds one comma-separated withholding-slip record for the person whose data is already loaded
' into kaidata, kojindata, nentyoudata, dummymynumber1/2, dummykyuyo and zenshokudata. It writes
' that record to file number 5, which must already be open for output. Csvnentyoudata first fills
' dozens of local values, then writes them with Write in a fixed order, so each local's place in
' that sequence is its column. When nentyoudata.nentyouku is 1 the amounts come from the year-end
' data; otherwise they come from dummykyuyo. insatuflag picks the tail of the record: 6 and 7 add
' different final columns, and each ends the line with WriteLine.
Partial Public Class Frmgensenhyou
    Inherits Form

    ''' <summary>
    ''' Reads only shared state and changes tekiyougyou. Every column is written even when it is
    ''' blank, so the number of columns depends only on insatuflag.
    ''' </summary>
    Private Sub Csvnentyoudata()
        Dim sagyou, bangou, sagyou2, sagyou3 As String ' 作業用
        Dim suuti As Long ' 整数型
        Dim syoruiCode, koumoku2, koumoku3, shiharaiShogo, shiharaiJusho, koumoku6, koumoku7, koumoku8, koumoku9, koumoku10, nendo, jukyuJusho As Object
        Dim koumoku13, jukyuShimei, katagaki, shubetu, shiharaiKingaku, koumoku18, kyuyoKoujogo, shotokuKoujoGaku, gensenGaku, koumoku22, haiguuUmu, haiguuKubun As Object
        ' Columns that may never be assigned start as "". Write then still emits an empty quoted
        ' field for them, and the columns after them keep their positions.
        Dim haiguuKoujoGaku As Object = ""
        Dim tokuteiHuyou As Object = ""
        Dim koumoku27 As Object = ""
        Dim roujinHuyou As Object = ""
        Dim douroujinHuyou As Object = ""
        Dim koumoku30 As Object = ""
        Dim sonotaHuyou As Object = ""
        Dim koumoku32 As Object = ""
        Dim tokubetuShougai As Object = ""
        Dim doukyoTokuShougai As Object = ""
        Dim ippanShougai As Object = ""
        Dim shakaiHoken As Object
        Dim shoukiboKyousai As Object = ""
        Dim seimeiHoken As Object = ""
        Dim jishinHoken As Object = ""
        Dim juutakuKoujo As Object = ""
        Dim kyuNenkinHoken As Object
        Dim haiguuShotoku As Object = ""
        kyuNenkinHoken = ""
        Dim kyuChoukiSongai As Object = ""
        Dim seinenGengou, seinenNen, seinenTuki, seinenHi As Object
        Dim koumoku48 As Object = ""
        Dim koumoku49, otsuran, honninTokuShougai, honninIppanShougai As Object
        Dim koumoku53 As Object = ""
        Dim honninKahu, koumoku55, kinrouGakusei As Object
        Dim koumoku57 As Object = ""
        Dim koumoku58 As Object = ""
        Dim koumoku59 As Object = ""
        Dim nyutaiKubun As Object = ""
        Dim nyutaiNen As Object = ""
        Dim nyutaiTuki As Object = ""
        Dim nyutaiHi As Object = ""
        Dim zenshokuJusho As Object = ""
        Dim koumoku65 As Object = ""
        Dim zenshokuShogo As Object = ""
        Dim zenshokuShiharai As Object = ""
        Dim zenshokuGensen As Object = ""
        Dim zenshokuShakai As Object = ""
        Dim koumoku70 As Object = ""
        Dim koumoku71 As Object = ""
        Dim koumoku72 As Object = ""
        Dim koumoku73 As Object = ""
        Dim koumoku74 As Object = ""
        Dim koumoku75 As Object = ""
        Dim koumoku76 As Object = ""
        Dim koumoku77 As Object = ""
        Dim juutakuKariire As Object = ""
        Dim koumoku79 As Object = ""
        Dim koumoku80 As Object = ""
        Dim koumoku81 As Object = ""
        Dim koumoku82 As Object = ""
        Dim koumoku83 As Object = ""
        Dim koumoku84 As Object = ""
        Dim koumoku85 As Object = ""
        Dim tekiyou As Object = ""
        Dim sinIppanSeimei As Object = ""
        Dim kyuIppanSeimei As Object = ""
        Dim kaigoIryou As Object = ""
        Dim sinNenkin As Object = ""
        Dim huyouSa As Object = ""

        ' The national pension amount is read before any branch, so it is filled even when
        ' nentyouku is not 1.
        suuti = Convert.ToInt64(nentyoudata.utikokunenkin)
        Dim kokuminNenkin As Object = suuti
        Dim koumoku93 As Object = ""
        Dim houjinBangou As Object = ""

        sagyou2 = ""
        ' 該当行数をクリア
        tekiyougyou = 0

        ' Builds summary text from four name slots: 8 and 9 of dummymynumber1, and 14 and 15 of
        ' dummymynumber2. A trimmed name is included only when it has 2 to 19 characters, so a
        ' single character or 20 or more is skipped without notice.
        sagyou = Trim(dummymynumber1.shanamae8)
        If Len(sagyou) < 20 And Len(sagyou) > 1 Then
            tekiyougyou = tekiyougyou + 1
            ' tekiyougyou counts only the names that are included, so each number is a position in
            ' the text and not a slot number. For example, with slot 8 blank and slot 9 set, the
            ' text begins with "(1)" and slot 9's name.
            sagyou2 = sagyou2 & "（" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber1.shanamae8)

            ' A shakubun value of 1 appends the non-resident marker after the name; any other
            ' value adds nothing.
            If dummymynumber1.shakubun8 = 1 Then
                sagyou2 = sagyou2 & "(非居住者)"
            End If
        End If

        sagyou = Trim(dummymynumber1.shanamae9)
        If Len(sagyou) < 20 And Len(sagyou) > 1 Then
            tekiyougyou = tekiyougyou + 1
            sagyou2 = sagyou2 & "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber1.shanamae9)

            If dummymynumber1.shakubun9 = 1 Then
                sagyou2 = sagyou2 & "(非居住者)"
            End If
        End If

        ' Slots 14 and 15 always get the "(年少)" suffix before any non-resident marker, giving text
        ' such as "(2)" + name + "(年少)(非居住者)".
        sagyou = Trim(dummymynumber2.shanamae14)
        If Len(sagyou) < 20 And Len(sagyou) > 1 Then
            tekiyougyou = tekiyougyou + 1
            sagyou2 = sagyou2 & "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber2.shanamae14) & "(年少)"

            If dummymynumber2.shakubun14 = 1 Then
                sagyou2 = sagyou2 & "(非居住者)"
            End If
        End If

        sagyou = Trim(dummymynumber2.shanamae15)
        If Len(sagyou) < 20 And Len(sagyou) > 1 Then
            tekiyougyou = tekiyougyou + 1
            sagyou2 = sagyou2 & "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber2.shanamae15) & "(年少)"

            If dummymynumber2.shakubun15 = 1 Then
                sagyou2 = sagyou2 & "(非居住者)"
            End If
        End If

        ' tekiyou holds the combined text; it stays "" when no slot qualifies.
        tekiyou = sagyou2

        Dim jukyuBangou, haiguuHuri, haiguuShimei, haiguuKyojuu, haiguuBangou As Object
        Dim huyou1Huri, huyou1Shimei, huyou1Kyojuu, huyou1Bangou As Object
        Dim huyou2Huri, huyou2Shimei, huyou2Kyojuu, huyou2Bangou As Object
        Dim huyou3Huri, huyou3Shimei, huyou3Kyojuu, huyou3Bangou As Object
        Dim huyou4Huri, huyou4Shimei, huyou4Kyojuu, huyou4Bangou As Object
        Dim nensyou1Huri, nensyou1Shimei, nensyou1Kyojuu, nensyou1Bangou As Object
        Dim nensyou2Huri, nensyou2Shimei, nensyou2Kyojuu, nensyou2Bangou As Object
        Dim nensyou3Huri, nensyou3Shimei, nensyou3Kyojuu, nensyou3Bangou As Object
        Dim nensyou4Huri, nensyou4Shimei, nensyou4Kyojuu, nensyou4Bangou As Object
        Dim bangouTekiyou, nensyouTekiyou, koumoku134, koumoku135, koumoku136, jukyuHuri, koumoku138 As Object
        Dim shikuchousonCode, shiteiBangou, koumoku141, kyuChouseiKoujo, hitorioya, koumoku144 As Object

        ' 給与の支払い者の指定番号
        If kaidata.mynumber >= 1 Then

            bangou = Trim(Str(kaidata.mynumber))
            Select Case Len(bangou)
                Case 11
                    bangou = "00" + bangou
                Case 12
                    bangou = "0" + bangou
            End Select

            ' houjinBangou is "T" followed by the trimmed digits as they are. When mynumber is
            ' zero or less the column stays blank.
            sagyou = Trim(Str(kaidata.mynumber))
            houjinBangou = "T" + sagyou

        End If

        ' Starts blank, so a number of zero or less leaves an empty column.
        jukyuBangou = ""
        If dummymynumber1.shamynumber1 >= 1 Then

            ' Str puts a leading space before a non-negative number, and Trim removes it. Strings
            ' of 10 or 11 digits are left-padded with zeros to 12, so 12345678901 becomes
            ' "012345678901" and then "T012345678901". Other lengths pass through unpadded.
            bangou = Trim(Str(dummymynumber1.shamynumber1))
            Select Case Len(bangou)
                Case 10
                    bangou = "00" + bangou
                Case 11
                    bangou = "0" + bangou
            End Select

            jukyuBangou = "T" + bangou

        End If

        ' 社員名検索(第1番目)
        haiguuHuri = ""
        haiguuShimei = ""
        haiguuKyojuu = ""
        haiguuBangou = ""
        ' Each dependant slot fills four columns: furigana, name, residence code and number. All
        ' four start blank. The name and furigana are set only when the trimmed name is not empty,
        ' and the code and number only when the slot's number is at least 1.
        If Len(Trim(dummymynumber1.shanamae2)) >= 1 Then
            sagyou = dummymynumber1.shahuri2
            ' StrConv with Wide turns half-width characters into full-width ones, so this furigana
            ' column is full-width whatever the input.
            sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
            haiguuHuri = sagyou
            sagyou = dummymynumber1.shanamae2
            haiguuShimei = Trim(sagyou)

            If dummymynumber1.shamynumber2 >= 1 Then

                ' shakubun 1 gives "T01" and any other value gives "T00". Because this test sits
                ' inside the number test, a named dependant without a number gets an empty
                ' residence code.
                If dummymynumber1.shakubun2 = 1 Then
                    sagyou = "T01"
                Else
                    sagyou = "T00"
                End If
                haiguuKyojuu = sagyou

                ' Uses the same 12-digit zero padding and "T" prefix as the recipient number.
                bangou = Trim(Str(dummymynumber1.shamynumber2))
                Select Case Len(bangou)
                    Case 10
                        bangou = "00" + bangou
                    Case 11
                        bangou = "0" + bangou
                End Select

                haiguuBangou = "T" + bangou
            End If
        End If

        ' 社員名検索(第2番目)
        huyou1Huri = ""
        huyou1Shimei = ""
        huyou1Kyojuu = ""
        huyou1Bangou = ""
        ' Slots 4 to 7 of dummymynumber1 follow the same steps as slot 2, filling huyou1 through
        ' huyou4 in order.
        If Len(Trim(dummymynumber1.shanamae4)) >= 1 Then
            sagyou = dummymynumber1.shahuri4
            sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
            huyou1Huri = sagyou
            sagyou = dummymynumber1.shanamae4
            huyou1Shimei = Trim(sagyou)

            If dummymynumber1.shamynumber4 >= 1 Then

                If dummymynumber1.shakubun4 = 1 Then
                    sagyou = "T01"
                Else
                    sagyou = "T00"
                End If
                huyou1Kyojuu = sagyou

                bangou = Trim(Str(dummymynumber1.shamynumber4))
                Select Case Len(bangou)
                    Case 10
                        bangou = "00" + bangou
                    Case 11
                        bangou = "0" + bangou
                End Select

                huyou1Bangou = "T" + bangou
            End If
        End If

        ' 社員名検索(第3番目)
        huyou2Huri = ""
        huyou2Shimei = ""
        huyou2Kyojuu = ""
        huyou2Bangou = ""
        If Len(Trim(dummymynumber1.shanamae5)) >= 1 Then
            sagyou = dummymynumber1.shahuri5
            sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
            huyou2Huri = sagyou
            sagyou = dummymynumber1.shanamae5
            huyou2Shimei = Trim(sagyou)

            If dummymynumber1.shamynumber5 >= 1 Then

                If dummymynumber1.shakubun5 = 1 Then
                    sagyou = "T01"
                Else
                    sagyou = "T00"
                End If
                huyou2Kyojuu = sagyou

                bangou = Trim(Str(dummymynumber1.shamynumber5))
                Select Case Len(bangou)
                    Case 10
                        bangou = "00" + bangou
                    Case 11
                        bangou = "0" + bangou
                End Select

                huyou2Bangou = "T" + bangou
            End If
        End If

        ' 社員名検索(第4番目)
        huyou3Huri = ""
        huyou3Shimei = ""
        huyou3Kyojuu = ""
        huyou3Bangou = ""
        If Len(Trim(dummymynumber1.shanamae6)) >= 1 Then
            sagyou = dummymynumber1.shahuri6
            sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
            huyou3Huri = sagyou
            sagyou = dummymynumber1.shanamae6
            huyou3Shimei = Trim(sagyou)

            If dummymynumber1.shamynumber6 >= 1 Then

                If dummymynumber1.shakubun6 = 1 Then
                    sagyou = "T01"
                Else
                    sagyou = "T00"
                End If
                huyou3Kyojuu = sagyou

                bangou = Trim(Str(dummymynumber1.shamynumber6))
                Select Case Len(bangou)
                    Case 10
                        bangou = "00" + bangou
                    Case 11
                        bangou = "0" + bangou
                End Select

                huyou3Bangou = "T" + bangou
            End If
        End If

        ' 社員名検索(第5番目)
        huyou4Huri = ""
        huyou4Shimei = ""
        huyou4Kyojuu = ""
        huyou4Bangou = ""
        If Len(Trim(dummymynumber1.shanamae7)) >= 1 Then
            sagyou = dummymynumber1.shahuri7
            sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
            huyou4Huri = sagyou
            sagyou = dummymynumber1.shanamae7
            huyou4Shimei = Trim(sagyou)

            If dummymynumber1.shamynumber7 >= 1 Then

                If dummymynumber1.shakubun7 = 1 Then
                    sagyou = "T01"
                Else
                    sagyou = "T00"
                End If
                huyou4Kyojuu = sagyou

                bangou = Trim(Str(dummymynumber1.shamynumber7))
                Select Case Len(bangou)
                    Case 10
                        bangou = "00" + bangou
                    Case 11
                        bangou = "0" + bangou
                End Select

                huyou4Bangou = "T" + bangou
            End If
        End If

        ' 年少者検索(第1番目)
        nensyou1Huri = ""
        nensyou1Shimei = ""
        nensyou1Kyojuu = ""
        nensyou1Bangou = ""
        ' This first minor slot is filled without the non-empty name test the other slots use. A
        ' blank name still gives "" because Trim and StrConv leave an empty string empty.
        sagyou = dummymynumber2.shahuri10
        sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
        nensyou1Huri = sagyou
        sagyou = dummymynumber2.shanamae10
        nensyou1Shimei = Trim(sagyou)

        If dummymynumber2.shamynumber10 >= 1 Then

            If dummymynumber2.shakubun10 = 1 Then
                sagyou = "T01"
            Else
                sagyou = "T00"
            End If
            nensyou1Kyojuu = sagyou

            bangou = Trim(Str(dummymynumber2.shamynumber10))
            Select Case Len(bangou)
                Case 10
                    bangou = "00" + bangou
                Case 11
                    bangou = "0" + bangou
            End Select

            nensyou1Bangou = "T" + bangou
        End If

        ' 年少者検索(第2番目)
        nensyou2Huri = ""
        nensyou2Shimei = ""
        nensyou2Kyojuu = ""
        nensyou2Bangou = ""
        ' Slots 11 to 13 of dummymynumber2 repeat the guarded pattern, filling nensyou2 through
        ' nensyou4.
        If Len(Trim(dummymynumber2.shanamae11)) >= 1 Then
            sagyou = dummymynumber2.shahuri11
            sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
            nensyou2Huri = sagyou
            sagyou = dummymynumber2.shanamae11
            nensyou2Shimei = Trim(sagyou)

            If dummymynumber2.shamynumber11 >= 1 Then

                If dummymynumber2.shakubun11 = 1 Then
                    sagyou = "T01"
                Else
                    sagyou = "T00"
                End If
                nensyou2Kyojuu = sagyou

                bangou = Trim(Str(dummymynumber2.shamynumber11))
                Select Case Len(bangou)
                    Case 10
                        bangou = "00" + bangou
                    Case 11
                        bangou = "0" + bangou
                End Select

                nensyou2Bangou = "T" + bangou
            End If
        End If

        ' 年少者検索(第3番目)
        nensyou3Huri = ""
        nensyou3Shimei = ""
        nensyou3Kyojuu = ""
        nensyou3Bangou = ""
        If Len(Trim(dummymynumber2.shanamae12)) >= 1 Then
            sagyou = dummymynumber2.shahuri12
            sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
            nensyou3Huri = sagyou
            sagyou = dummymynumber2.shanamae12
            nensyou3Shimei = Trim(sagyou)

            If dummymynumber2.shamynumber12 >= 1 Then

                If dummymynumber2.shakubun12 = 1 Then
                    sagyou = "T01"
                Else
                    sagyou = "T00"
                End If
                nensyou3Kyojuu = sagyou

                bangou = Trim(Str(dummymynumber2.shamynumber12))
                Select Case Len(bangou)
                    Case 10
                        bangou = "00" + bangou
                    Case 11
                        bangou = "0" + bangou
                End Select

                nensyou3Bangou = "T" + bangou
            End If
        End If

        ' 年少者検索(第4番目)
        nensyou4Huri = ""
        nensyou4Shimei = ""
        nensyou4Kyojuu = ""
        nensyou4Bangou = ""
        If Len(Trim(dummymynumber2.shanamae13)) >= 1 Then
            sagyou = dummymynumber2.shahuri13
            sagyou = StrConv(Trim(sagyou), VbStrConv.Wide)
            nensyou4Huri = sagyou
            sagyou = dummymynumber2.shanamae13
            nensyou4Shimei = Trim(sagyou)

            If dummymynumber2.shamynumber13 >= 1 Then

                If dummymynumber2.shakubun13 = 1 Then
                    sagyou = "T01"
                Else
                    sagyou = "T00"
                End If
                nensyou4Kyojuu = sagyou

                bangou = Trim(Str(dummymynumber2.shamynumber13))
                Select Case Len(bangou)
                    Case 10
                        bangou = "00" + bangou
                    Case 11
                        bangou = "0" + bangou
                End Select

                nensyou4Bangou = "T" + bangou
            End If
        End If

        ' 該当行数をクリア
        tekiyougyou = 0
        sagyou = ""

        ' Numbers from slots 3, 8 and 9 are joined, with the counter restarted at 1. If only slots
        ' 3 and 9 are set, the text is "(1)" + slot 3's number + "(2)" + slot 9's number. These
        ' numbers are written unpadded and without a "T" prefix.
        If dummymynumber1.shamynumber3 >= 1 Then
            tekiyougyou = tekiyougyou + 1
            sagyou = sagyou & "(" & Trim(Str(tekiyougyou)) & ")" & Trim(Str(dummymynumber1.shamynumber3))
        End If

        If dummymynumber1.shamynumber8 >= 1 Then
            tekiyougyou = tekiyougyou + 1
            sagyou = sagyou & "(" & Trim(Str(tekiyougyou)) & ")" & Trim(Str(dummymynumber1.shamynumber8))
        End If

        If dummymynumber1.shamynumber9 >= 1 Then
            tekiyougyou = tekiyougyou + 1
            sagyou = sagyou & "(" & Trim(Str(tekiyougyou)) & ")" & Trim(Str(dummymynumber1.shamynumber9))
        End If

        ' bangouTekiyou is output only in the insatuflag 7 layout.
        bangouTekiyou = sagyou

        sagyou = ""

        ' 該当行数をクリア
        tekiyougyou = 0

        ' The counter advances for slot 14 and 15 numbers under any insatuflag, but the text is
        ' added only when insatuflag is 7. Under any other value nensyouTekiyou stays "".
        If dummymynumber2.shamynumber14 >= 1 Then
            tekiyougyou = tekiyougyou + 1

            Select Case insatuflag
                Case 7
                    sagyou = sagyou & "(" & Trim(Str(tekiyougyou)) & ")" & Trim(Str(dummymynumber2.shamynumber14))
            End Select
        End If

        If dummymynumber2.shamynumber15 >= 1 Then
            tekiyougyou = tekiyougyou + 1

            Select Case insatuflag
                Case 7
                    sagyou = sagyou & "(" & Trim(Str(tekiyougyou)) & ")" & Trim(Str(dummymynumber2.shamynumber15))
            End Select
        End If

        ' nensyouTekiyou is output only in the insatuflag 7 layout.
        nensyouTekiyou = sagyou

        ' insatuflag 6 puts 375 in the first column; every other value puts 315.
        If insatuflag = 6 Then
            syoruiCode = 375
        Else
            syoruiCode = 315
        End If

        koumoku2 = ""
        koumoku3 = ""
        ' The payer name and address are converted to full-width. The address is tokoro1 and
        ' tokoro2, each trimmed, joined with no separator.
        shiharaiShogo = StrConv(Trim(kaidata.shogo), VbStrConv.Wide)
        shiharaiJusho = StrConv(Trim(kaidata.tokoro1) + Trim(kaidata.tokoro2), VbStrConv.Wide)
        koumoku6 = ""
        koumoku7 = ""
        koumoku8 = ""
        koumoku9 = ""
        koumoku10 = 0
        nendo = kaidata.nen  '年度

        ' shayaku codes 1 to 3 map to fixed titles; any other code leaves the title column blank.
        Select Case kojindata.shayaku
            Case 1
                sagyou = "代表取締役"
            Case 2
                sagyou = "取締役"
            Case 3
                sagyou = "監査役"
            Case Else
                sagyou = ""
        End Select
        katagaki = sagyou  '肩書

        jukyuShimei = Trim(kojindata.shanamae)  '氏名

        ' The two address parts are trimmed and joined. When the result has 60 characters or more,
        ' only the first 60 are kept and trailing spaces are trimmed, before conversion to
        ' full-width. Len counts characters, not bytes.
        bangou = Trim(kojindata.shatokoro1) + Trim(kojindata.shatokoro2)
        sagyou = bangou

        If Len(sagyou) >= 60 Then
            sagyou = Trim(Mid(sagyou, 1, 60))
        End If

        jukyuJusho = StrConv(sagyou, VbStrConv.Wide)
        koumoku13 = 0
        shubetu = "給与・賞与"
        shiharaiKingaku = ""
        koumoku18 = ""
        kyuyoKoujogo = ""
        shotokuKoujoGaku = ""
        gensenGaku = ""
        koumoku22 = ""
        haiguuUmu = ""
        haiguuKubun = ""

        ' shaseigen codes 1 and 3 swap, and 2, 4 and 5 keep their value; any other code gives 9.
        Select Case kojindata.shaseigen
            Case 1
                seinenGengou = 3
            Case 2
                seinenGengou = 2
            Case 3
                seinenGengou = 1
            Case 4
                seinenGengou = 4
            Case 5
                seinenGengou = 5
            Case Else
                seinenGengou = 9
        End Select

        ' 生年月日
        sagyou2 = Mid(kojindata.shaseinen, 1, 2)
        sagyou3 = Mid(kojindata.shaseinen, 3, 2)
        Dim sagyou4 As String = Mid(kojindata.shaseinen, 5, 2)
        seinenNen = sagyou2
        seinenTuki = sagyou3
        seinenHi = sagyou4

        ' A joining date is recorded only when the era code is 5 (令和), the first two digits of
        ' shanyusha equal kaidata.nen, and the month digits are at least 1. For example,
        ' "050401" with nen 5 gives kubun 1, month 4, day 1. Val treats non-digits as 0, but
        ' CLng on the day digits raises an exception if they are not numeric.
        If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then
            ' Whatever the leaving date is, this block records kubun 1 with the year kaidata.nen
            ' and the joining month and day.
            If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then
                nyutaiKubun = 1
                Dim nyuusyaTuki As Long = CLng(Mid(kojindata.shanyusha, 3, 2))
                nyutaiNen = kaidata.nen
                nyutaiTuki = nyuusyaTuki
                nyutaiHi = CLng(Mid(kojindata.shanyusha, 5, 2))
            Else
                nyutaiKubun = 1
                Dim nyuusyaTuki As Long = CLng(Mid(kojindata.shanyusha, 3, 2))
                nyutaiNen = kaidata.nen
                nyutaiTuki = nyuusyaTuki
                nyutaiHi = CLng(Mid(kojindata.shanyusha, 5, 2))
            End If
        End If

        ' This block runs after the joining block. When both dates fall in year kaidata.nen, the
        ' leaving values overwrite the joining ones and kubun ends as 2. For example, joining
        ' "050401" and leaving "051130" in year 5 give 2, 5, 11 and 30. When neither date matches,
        ' all four columns stay "".
        If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then
            If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then
                nyutaiKubun = 2
                Dim taisyaTuki As Long = CLng(Mid(kojindata.shataisha, 3, 2))
                nyutaiNen = kaidata.nen
                nyutaiTuki = taisyaTuki
                nyutaiHi = CLng(Mid(kojindata.shataisha, 5, 2))
            Else
                nyutaiKubun = 2
                Dim taisyaTuki As Long = CLng(Mid(kojindata.shataisha, 3, 2))
                nyutaiNen = kaidata.nen
                nyutaiTuki = taisyaTuki
                nyutaiHi = CLng(Mid(kojindata.shataisha, 5, 2))
            End If
        End If

        ' nentyouku 1 selects the year-end figures. Any other value goes to the else branch, which
        ' fills only pay, withholding and social insurance from dummykyuyo and leaves the other
        ' deduction columns blank.
        If nentyoudata.nentyouku = 1 Then

            ' Convert.ToInt64 turns each amount into a whole number. If a field holds a Double or
            ' Decimal with a fraction, it rounds to the nearest integer with ties to even. It
            ' throws OverflowException for values outside the Long range.
            suuti = Convert.ToInt64(nentyoudata.kyukei)
            shiharaiKingaku = suuti  '給与所得　支払い金額
            suuti = Convert.ToInt64(nentyoudata.kyukoujogo)
            kyuyoKoujogo = suuti  '給与所得　控除後の金額
            suuti = Convert.ToInt64(nentyoudata.koujokei)
            shotokuKoujoGaku = suuti  '所得控除額等
            suuti = Convert.ToInt64(nentyoudata.sasihikinenzei)
            gensenGaku = suuti  '差引年税額

            ' haiguu 1 or 3 gives presence 1 and kind 0, 2 or 4 gives presence 1 and kind 1, and
            ' any other value gives presence 2 and kind 0.
            Select Case nentyoudata.haiguu
                Case 1, 3
                    haiguuUmu = 1
                    haiguuKubun = 0
                Case 2, 4
                    haiguuUmu = 1
                    haiguuKubun = 1
                Case Else
                    haiguuUmu = 2
                    haiguuKubun = 0
            End Select

            ' 配偶者の所得
            suuti = Convert.ToInt64(nentyoudata.haiguugaku)
            haiguuKoujoGaku = suuti
            ' 配偶者が特別のとき
            If nentyoudata.haitokuku = 1 Then
                suuti = Convert.ToInt64(nentyoudata.haitokugaku)
                haiguuKoujoGaku = suuti
                suuti = Convert.ToInt64(nentyoudata.haisyotoku)
                haiguuShotoku = suuti
            End If

            ' The social insurance total includes shoukibo, and shoukibo is also written in the
            ' next column, so the two columns share that amount.
            suuti = Convert.ToInt64(nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo)
            shakaiHoken = suuti
            suuti = Convert.ToInt64(nentyoudata.shoukibo)
            shoukiboKyousai = suuti
            suuti = Convert.ToInt64(nentyoudata.seimeikoujo)
            seimeiHoken = suuti
            ' Two deduction amounts are summed into one column before conversion.
            suuti = Convert.ToInt64(nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo)
            jishinHoken = suuti

            ' The housing column gets the smaller of nenzei and zyuutaku; nenzei 80000 and
            ' zyuutaku 120000 give 80000. When the two are equal, zyuutaku is used.
            If nentyoudata.nenzei < nentyoudata.zyuutaku Then
                suuti = Convert.ToInt64(nentyoudata.nenzei)
            Else
                suuti = Convert.ToInt64(nentyoudata.zyuutaku)
            End If
            juutakuKoujo = suuti  '住宅借入金

            '特定扶養控除額
            suuti = nentyoudata.tokutei
            tokuteiHuyou = suuti
            suuti = nentyoudata.douroujin
            douroujinHuyou = suuti
            suuti = nentyoudata.roujin
            roujinHuyou = suuti
            suuti = nentyoudata.sonotahuyou
            sonotaHuyou = suuti

            ' The cohabiting special-disability count adds 1 when haiguu is 4 or 5; counts 1, 0
            ' and 0 with haiguu 4 give 2. The special count below gets the same increment.
            suuti = nentyoudata.tokudoutokushougai + nentyoudata.roudoutokushougai + nentyoudata.tadoutokushougai
            Select Case nentyoudata.haiguu
                Case 4, 5
                    suuti = suuti + 1
            End Select
            doukyoTokuShougai = suuti

            suuti = nentyoudata.tokutokushougai + nentyoudata.routokushougai + nentyoudata.tatokushougai
            Select Case nentyoudata.haiguu
                Case 4, 5
                    suuti = suuti + 1
            End Select
            tokubetuShougai = suuti

            ' haiguu 3 adds 1 to the general count, while 4 and 5 add 1 to both special counts
            ' above.
            suuti = nentyoudata.tokuitushougai + nentyoudata.rouitushougai + nentyoudata.taitushougai
            Select Case nentyoudata.haiguu
                Case 3
                    suuti = suuti + 1
            End Select
            ippanShougai = suuti

            ' tahuyou minus sonotahuyou; 3 and 1 give 2. The result is negative when sonotahuyou
            ' is the larger.
            suuti = nentyoudata.tahuyou - nentyoudata.sonotahuyou
            huyouSa = suuti

            koumoku49 = 0

            ' shazeiku 2 sets this flag column to 1; any other value sets 0.
            If kojindata.shazeiku = 2 Then
                otsuran = 1
            Else
                otsuran = 0
            End If

            ' honsyougai 1 marks general disability and 2 marks special disability; any other
            ' value clears both, so at most one of the two columns is 1.
            Select Case nentyoudata.honsyougai
                Case 1
                    honninTokuShougai = 0
                    honninIppanShougai = 1
                Case 2
                    honninTokuShougai = 1
                    honninIppanShougai = 0
                Case Else
                    honninTokuShougai = 0
                    honninIppanShougai = 0
            End Select

            koumoku55 = ""

            Select Case nentyoudata.honkahu
                Case 1
                    honninKahu = 1
                Case Else
                    honninKahu = 0
            End Select

            Select Case nentyoudata.honkinrou
                Case 1
                    kinrouGakusei = 1
                Case Else
                    kinrouGakusei = 0
            End Select

            ' The full zyuutaku amount goes in its own column only when it exceeds nenzei, which
            ' is when the housing column above was capped at nenzei. Otherwise this column stays
            ' "".
            If nentyoudata.zyuutaku > nentyoudata.nenzei Then
                suuti = Convert.ToInt64(nentyoudata.zyuutaku)
                juutakuKariire = suuti
            End If

            ' kyuNenkinHoken and kyuChoukiSongai are set here, but the Write sequence places them
            ' earlier in the record than the other amounts set here.
            suuti = Convert.ToInt64(nentyoudata.sin_seiitupansisyutu)
            sinIppanSeimei = suuti
            suuti = Convert.ToInt64(nentyoudata.kyu_seiitupansisyutu)
            kyuIppanSeimei = suuti
            suuti = Convert.ToInt64(nentyoudata.seikaigosisyutu)
            kaigoIryou = suuti
            suuti = Convert.ToInt64(nentyoudata.sin_seinenkinsisyutu)
            sinNenkin = suuti
            suuti = Convert.ToInt64(nentyoudata.kyu_seinenkinsisyutu)
            kyuNenkinHoken = suuti
            suuti = Convert.ToInt64(nentyoudata.sontyoukisisyutu)
            kyuChoukiSongai = suuti
        Else
            ' Without year-end data the flags take fixed values: spouse presence 2 and the others
            ' 0. koumoku57 to 59 become 0 here, whereas they stay "" in the year-end branch.
            haiguuUmu = 2
            haiguuKubun = 0
            koumoku49 = 0
            otsuran = 0
            honninTokuShougai = 0
            honninIppanShougai = 0
            honninKahu = 0
            koumoku55 = ""
            kinrouGakusei = 0
            koumoku57 = 0
            koumoku58 = 0
            koumoku59 = 0
            ' These three dummykyuyo values are written as they are, without Convert.ToInt64.
            shiharaiKingaku = dummykyuyo.kazei
            gensenGaku = dummykyuyo.gensen
            shakaiHoken = dummykyuyo.shakei
        End If

        ' The previous-employer columns are filled only when nyukakunin is 1; otherwise all six
        ' stay "".
        If zenshokudata.nyukakunin = 1 Then
            zenshokuShogo = StrConv(Trim(zenshokudata.shogo), VbStrConv.Wide)
            zenshokuJusho = StrConv(Trim(zenshokudata.tokoro), VbStrConv.Wide)
            koumoku65 = 0
            zenshokuShiharai = Convert.ToInt64(zenshokudata.kazei)
            zenshokuGensen = Convert.ToInt64(zenshokudata.gensen)
            zenshokuShakai = Convert.ToInt64(zenshokudata.shakei)
        End If

        ' Each Write adds one comma-separated field to file number 5 and encloses strings in
        ' quotes. The 127 fields from here through nensyou3Bangou are common to every insatuflag
        ' value. Their order is the record layout, so inserting or moving a call shifts every
        ' later column.
        Write(5, syoruiCode)
        Write(5, koumoku2)
        Write(5, koumoku3)
        Write(5, shiharaiShogo)
        Write(5, shiharaiJusho)
        Write(5, koumoku6)
        Write(5, koumoku7)
        Write(5, koumoku8)
        Write(5, koumoku9)
        Write(5, koumoku10)
        Write(5, nendo)
        Write(5, jukyuJusho)
        Write(5, koumoku13)
        Write(5, jukyuShimei)
        Write(5, katagaki)
        Write(5, shubetu)
        Write(5, shiharaiKingaku)
        Write(5, koumoku18)
        Write(5, kyuyoKoujogo)
        Write(5, shotokuKoujoGaku)
        Write(5, gensenGaku)
        Write(5, koumoku22)
        Write(5, haiguuUmu)
        Write(5, haiguuKubun)
        Write(5, haiguuKoujoGaku)
        Write(5, tokuteiHuyou)
        Write(5, koumoku27)
        Write(5, roujinHuyou)
        Write(5, douroujinHuyou)
        Write(5, koumoku30)
        Write(5, sonotaHuyou)
        Write(5, koumoku32)
        Write(5, tokubetuShougai)
        Write(5, doukyoTokuShougai)
        Write(5, ippanShougai)
        Write(5, shakaiHoken)
        Write(5, shoukiboKyousai)
        Write(5, seimeiHoken)
        Write(5, jishinHoken)
        Write(5, juutakuKoujo)
        Write(5, kyuNenkinHoken)
        Write(5, haiguuShotoku)
        Write(5, kyuChoukiSongai)
        Write(5, seinenGengou)
        Write(5, seinenNen)
        Write(5, seinenTuki)
        Write(5, seinenHi)
        Write(5, koumoku48)
        Write(5, koumoku49)
        Write(5, otsuran)
        Write(5, honninTokuShougai)
        Write(5, honninIppanShougai)
        Write(5, koumoku53)
        Write(5, honninKahu)
        Write(5, koumoku55)
        Write(5, kinrouGakusei)
        Write(5, koumoku57)
        Write(5, koumoku58)
        Write(5, koumoku59)
        Write(5, nyutaiKubun)
        Write(5, nyutaiNen)
        Write(5, nyutaiTuki)
        Write(5, nyutaiHi)
        Write(5, zenshokuJusho)
        Write(5, koumoku65)
        Write(5, zenshokuShogo)
        Write(5, zenshokuShiharai)
        Write(5, zenshokuGensen)
        Write(5, zenshokuShakai)
        Write(5, koumoku70)
        Write(5, koumoku71)
        Write(5, koumoku72)
        Write(5, koumoku73)
        Write(5, koumoku74)
        Write(5, koumoku75)
        Write(5, koumoku76)
        Write(5, koumoku77)
        Write(5, juutakuKariire)
        Write(5, koumoku79)
        Write(5, koumoku80)
        Write(5, koumoku81)
        Write(5, koumoku82)
        Write(5, koumoku83)
        Write(5, koumoku84)
        Write(5, koumoku85)
        ' Writes the numbered name summary built at the start of the method.
        Write(5, tekiyou)
        Write(5, sinIppanSeimei)
        Write(5, kyuIppanSeimei)
        Write(5, kaigoIryou)
        Write(5, sinNenkin)
        Write(5, huyouSa)
        ' Writes the pension value read before any branch, so it is present even without year-end
        ' data.
        Write(5, kokuminNenkin)
        Write(5, koumoku93)
        Write(5, houjinBangou)
        Write(5, jukyuBangou)
        Write(5, haiguuHuri)
        Write(5, haiguuShimei)
        Write(5, haiguuKyojuu)
        Write(5, haiguuBangou)
        Write(5, huyou1Huri)
        Write(5, huyou1Shimei)
        Write(5, huyou1Kyojuu)
        Write(5, huyou1Bangou)
        Write(5, huyou2Huri)
        Write(5, huyou2Shimei)
        Write(5, huyou2Kyojuu)
        Write(5, huyou2Bangou)
        Write(5, huyou3Huri)
        Write(5, huyou3Shimei)
        Write(5, huyou3Kyojuu)
        Write(5, huyou3Bangou)
        Write(5, huyou4Huri)
        Write(5, huyou4Shimei)
        Write(5, huyou4Kyojuu)
        Write(5, huyou4Bangou)
        Write(5, nensyou1Huri)
        Write(5, nensyou1Shimei)
        Write(5, nensyou1Kyojuu)
        Write(5, nensyou1Bangou)
        Write(5, nensyou2Huri)
        Write(5, nensyou2Shimei)
        Write(5, nensyou2Kyojuu)
        Write(5, nensyou2Bangou)
        Write(5, nensyou3Huri)
        Write(5, nensyou3Shimei)
        Write(5, nensyou3Kyojuu)
        Write(5, nensyou3Bangou)

        ' Layout 6 adds four more fields, 131 in total, and closes the record with WriteLine.
        If insatuflag = 6 Then
            Write(5, nensyou4Huri)
            ' The nensyou4 variables are reused here: the name is blanked, the residence column
            ' carries kyu_tyou_koujo and the number column carries honhitorioya. In this layout
            ' those columns therefore hold these values and not the fourth minor's data.
            nensyou4Shimei = ""
            nensyou4Shimei = ""
            nensyou4Kyojuu = ""
            suuti = Convert.ToInt64(nentyoudata.kyu_tyou_koujo)  '旧調整控除
            nensyou4Kyojuu = suuti
            nensyou4Bangou = ""
            suuti = nentyoudata.honhitorioya
            nensyou4Bangou = suuti
            Write(5, nensyou4Shimei)
            Write(5, nensyou4Kyojuu)
            WriteLine(5, nensyou4Bangou)
        End If

        ' Layout 7 writes all four fourth-minor columns plus 13 more, 144 fields in total, and
        ' ends with WriteLine of koumoku144.
        If insatuflag = 7 Then
            Write(5, nensyou4Huri)
            Write(5, nensyou4Shimei)
            Write(5, nensyou4Kyojuu)
            Write(5, nensyou4Bangou)
            Write(5, bangouTekiyou)

            sagyou = "F0"
            koumoku134 = sagyou
            koumoku135 = 0
            koumoku136 = 0
            ' The recipient's furigana is converted to half-width with Narrow, unlike the
            ' full-width furigana of the dependants.
            sagyou = kojindata.shahuri
            sagyou = StrConv(Trim(sagyou), VbStrConv.Narrow)
            jukyuHuri = sagyou
            koumoku138 = 0

            sagyou = "T市区町村コード"
            shikuchousonCode = sagyou

            sagyou = "指定番号"
            sagyou = "T" + sagyou
            shiteiBangou = sagyou

            koumoku144 = 2

            Write(5, nensyouTekiyou)
            Write(5, koumoku134)
            Write(5, koumoku135)
            Write(5, koumoku136)
            Write(5, jukyuHuri)
            Write(5, koumoku138)
            Write(5, shikuchousonCode)
            Write(5, shiteiBangou)

            koumoku141 = ""
            koumoku141 = ""
            kyuChouseiKoujo = ""
            ' The kyu_tyou_koujo and honhitorioya values that layout 6 places in reused columns
            ' are written here in their own columns, after an empty koumoku141.
            suuti = Convert.ToInt64(nentyoudata.kyu_tyou_koujo)  '旧調整控除
            kyuChouseiKoujo = suuti
            hitorioya = ""
            suuti = nentyoudata.honhitorioya
            hitorioya = suuti

            Write(5, koumoku141)
            Write(5, kyuChouseiKoujo)
            Write(5, hitorioya)
            ' WriteLine writes the last field and ends the line, so the next call starts a new
            ' record.
            WriteLine(5, koumoku144)
        End If

    End Sub

End Class
