' Displays help text for an annual tax adjustment entry screen and works out deduction amounts
' held in the shared nentyoudata record. Helphyouji picks up to ten text lines for an item index
' and writes them to the lblkaiha labels, with some lines built from the year in kaidata.nen.
' Haiguukeisan and Haitokukeisan look up amounts by the earner's total income bracket and store
' them in nentyoudata.haiguugaku and nentyoudata.haitokugaku instead of returning them.
' Nentyoukeisan is one function whose selector v picks a calculation on the amount f. Its case 61
' adds up stored fields, so haiguugaku, haitokugaku and kisokoujyo (set by case 33) need to be
' filled in before it for the total to include them.
Partial Public Class Frmnentyou
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index i picks the text. An index with no Case, such as 31, 34 or anything above 35, leaves
    ''' all ten lines empty, but the heading is still rewritten with the year. The Case order is not
    ''' numeric (32, 33 and 35 sit among the others), which is harmless because each index appears
    ''' once.
    ''' </summary>
    Private Sub Helphyouji(ByVal i As Integer)
        '解説表示


        Dim kaisetu1 As String = ""
        Dim kaisetu2 As String = ""
        Dim kaisetu3 As String = ""
        Dim kaisetu4 As String = ""
        Dim kaisetu5 As String = ""
        Dim kaisetu6 As String = ""
        Dim kaisetu7 As String = ""
        Dim kaisetu8 As String = ""
        Dim kaisetu9 As String = ""
        Dim kaisetu10 As String = ""


        Select Case i
            Case 0

                kaisetu1 = "年末調整"
                kaisetu2 = "給与の収入金額が２０００万円を超えるため"
                kaisetu3 = "年末調整はできません。"

            Case 1

                kaisetu1 = "申告社会保険料"
                kaisetu2 = "本年中に本人が支払った国民年金・国民健康保険の"
                kaisetu3 = "金額を入力してください。"

            Case 2

                kaisetu1 = "小規模企業共済等"
                kaisetu2 = "掛金の払込証明書から本年中に本人が支払った"
                kaisetu3 = "金額を入力してください。"

            Case 3

                kaisetu1 = "生命保険（支出額）"
                kaisetu2 = "新・一般の生命保険の払込証明書から本人が支払った"
                kaisetu3 = "金額を入力してください。24/1以後契約"

            Case 4

                kaisetu1 = "生命保険（支出額）"
                kaisetu2 = "旧・一般の生命保険の払込証明書から本人が支払った"
                kaisetu3 = "金額を入力してください。"

            Case 5

                kaisetu1 = "生命保険（支出額）"
                kaisetu2 = "介護医療の生命保険の払込証明書から本人が支払った"
                kaisetu3 = "金額を入力してください。24/1以後契約"

            Case 6

                kaisetu1 = "生命保険（支出額）"
                kaisetu2 = "新・個人年金の生命保険の払込証明書から本人が支払った"
                kaisetu3 = "金額を入力してください。24/1以後契約"
            Case 7

                kaisetu1 = "生命保険（支出額）"
                kaisetu2 = "旧・個人年金の生命保険の払込証明書から本人が支払った"
                kaisetu3 = "金額を入力してください。"
            Case 8

                kaisetu1 = "地震保険（支出額）"
                kaisetu2 = "地震保険の払込証明書から本人が支払った金額を入力"
                kaisetu3 = "してください。"
                kaisetu4 = ""
            Case 9

                kaisetu1 = "地震保険（支出額）"
                kaisetu2 = "旧長期損害保険の払込証明書から本人が支払った金額を入力"
                kaisetu3 = "してください。旧長期損害保険とは、契約期間が1０年以上で"
                kaisetu4 = "満期返戻金のある契約をいいます。"

            Case 10

                kaisetu1 = "本人ー障害者"
                kaisetu2 = "障害者手帳に１級または２級と記載されている人及びこれと同程度の人は"
                kaisetu3 = "特別障害者となります。"
                kaisetu4 = "一般障害者＝１　特別障害者＝２　該当しない＝０"

            Case 32

                kaisetu1 = "本人ーひとり親"
                kaisetu2 = "現に婚姻していない者又は配偶者の生死が明らかでない者"
                kaisetu3 = "本人の合計所得金額が５００万円以下の人をいいます。"
                kaisetu4 = "総所得金額の合計額が４８万円以下同一生計の子を有する者"
                kaisetu5 = "住民税に事実婚である旨の記載がない"
                kaisetu6 = "ひとり親＝１　該当しない＝０"

            Case 11

                kaisetu1 = "本人ー寡婦"
                kaisetu2 = "夫と死別、離婚、夫が生死不明の状況である者"
                kaisetu3 = "離婚の場合は、扶養親族を有する者"
                kaisetu4 = "住民税に事実婚である旨の記載がない"
                kaisetu5 = "本人の合計所得金額が５００万円以下の人をいいます。"
                kaisetu6 = "寡婦＝１　該当しない＝０"

            Case 12

                kaisetu1 = "本人ー勤労学生"
                kaisetu2 = "合計所得金額が７５万円以下で、給与所得等以外の金額が１０万円以下で"
                kaisetu3 = "学校の証明書のある人をいいます。"
                kaisetu4 = "該当する＝１　該当しない＝０"

            Case 33

                kaisetu1 = "本人ーその他の所得　合計所得金額＝給与の所得+その他の所得"
                kaisetu2 = "合計所得金額　900万円以下　　　　　　　基礎控除額　48万円"
                kaisetu3 = "合計所得金額　900万円超　950万円以下　基礎控除　48万円"
                kaisetu4 = "合計所得金額　950万円超　1000万円以下　基礎控除　48万円"
                kaisetu5 = "合計所得金額　1000万円超　2400万円以下　基礎控除　48万円"
                kaisetu6 = "合計所得金額　2400万円超　2450万円以下　基礎控除　32万円"
                kaisetu7 = "合計所得金額　2450万円超　2500万円以下　基礎控除　16万円"
                kaisetu8 = "合計所得金額　2500万円超　            　基礎控除　0万円"

            Case 35

                kaisetu1 = "調整控除"
                kaisetu2 = "当社の給与収入が８５０万円超で次のいづれかに該当する"
                kaisetu3 = "①本人が特別障害者"
                kaisetu4 = "②年齢23歳未満の扶養親族を有する者"
                kaisetu5 = "③特別障害者である同一生計の配偶者又は扶養親族を有する者"
                kaisetu6 = "<調整控除額>　（給与収入（1000万円が限度）-850万円）×10％"
                kaisetu7 = "調整控除に該当＝１　該当しない＝０"

            Case 13

                kaisetu1 = "配偶者ー控除対象配偶者"
                kaisetu2 = "1.控除対象配偶者"
                kaisetu3 = "　所得者と生計を一とする配偶者で、合計所得金額が４８万円以下の人"
                kaisetu4 = "(注)①給与所得だけの場合は、給与の収入金額が１０３万円以下であれば該当"
                kaisetu5 = "　　②公的年金等だけの場合は、公的年金等の収入金額が１５８万円以下"
                kaisetu6 = "　　　　　(年齢６５歳未満の人は１０８万円以下)であれば該当"
                kaisetu7 = "2.老人控除対象配偶者"
                ' Val reads the leading number of kaidata.nen and 24 is added. Str puts a leading
                ' space before non-negative numbers, so a nen of "5" gives "昭和 29年".
                kaisetu8 = "控除対象配偶者のうち、年齢７０歳以上（昭和" & Str(Val(kaidata.nen) + 24) & "年１月１日以前生まれの人）"
                kaisetu9 = "配偶者なし＝０ 一般＝１　老人＝２　一般障害＝３　"
                kaisetu10 = "一般同居特別障害＝４　一般特別障害＝５　控除対象外＝９"

            Case 14

                kaisetu1 = "配偶者ー配偶者特別控除"
                kaisetu2 = "配偶者の合計所得金額が４８万円以下、１３３万円以上のときは、控除なし"
                kaisetu3 = "所得者の合計所得金額が１０００万円を超えてるときは、控除なし"
                kaisetu4 = "控除あり＝１　控除なし＝２　"

            Case 15

                kaisetu1 = "配偶者ー合計所得金額"
                kaisetu2 = ""
                kaisetu3 = "配偶者特別控除ありの場合、配偶者の合計所得金額を入力してください。"

            Case 16

                kaisetu1 = "特定扶養親族"
                Dim kaishinen As String = "平成" & Str(CInt(Val(kaidata.nen) + 31) - 23)
                kaisetu2 = "特定扶養親族とは、年齢１９歳以上２３歳未満（" & kaishinen & "年１月２日から"
                Dim syuuryounen As String = "平成" & Str(CInt(Val(kaidata.nen) + 31) - 19)
                kaisetu3 = syuuryounen & "年１月１日までの間に生まれた人）をいいます。"
                kaisetu4 = "該当する人数を入力してください。"

            Case 17

                kaisetu1 = "特定扶養親族ー一般障害"
                kaisetu2 = "特別障害者以外の障害者は、一般障害者となります。"
                kaisetu3 = ""
                kaisetu4 = "特定扶養親族のうち、一般障害者に該当する人数を入力してください。"

            Case 18

                kaisetu1 = "特定扶養親族ー特別障害"
                kaisetu2 = "障害者手帳に１級または２級と記載されている人及びこれと同程度の人は"
                kaisetu3 = "特別障害者となります。"
                kaisetu4 = "特定扶養親族のうち、特別障害者に該当する人数を入力してください。"

            Case 19

                kaisetu1 = "特定扶養親族ー特別障害（同居）"
                kaisetu2 = "特別障害者のうち、所得者と同居している人数"
                kaisetu3 = ""
                kaisetu4 = "同居人数を入力してください。"

            Case 20

                kaisetu1 = "老人扶養親族"
                ' Same arithmetic as case 13: nen "5" yields "昭和 29". kaisetu3 is not set in this
                ' case, so that label is left blank.
                kaisetu2 = "老人とは、年齢７０歳以上（昭和" & Str(Val(kaidata.nen) + 24) & "年１月１日以前生まれの人）で"
                kaisetu4 = "該当する人数を入力してください。"

            Case 21

                kaisetu1 = "老人扶養親族（同居）"
                kaisetu2 = "同居老親とは、老人扶養親族のうち所得者等と同居を常況としている人をいいます。"
                kaisetu3 = ""
                kaisetu4 = "老人扶養親族のうち、同居人数を入力してください。"

            Case 22

                kaisetu1 = "老人扶養親族ー一般障害"
                kaisetu2 = "特別障害者以外の障害者は、一般障害者となります。"
                kaisetu3 = ""
                kaisetu4 = "老人扶養親族のうち、一般傷害者に該当する人数を入力してください。"

            Case 23


                kaisetu1 = "老人扶養親族ー特別障害"
                kaisetu2 = "障害者手帳に１級または２級と記載されている人及びこれと同程度の人は"
                kaisetu3 = "特別障害者となります。"
                kaisetu4 = "老人扶養親族のうち、特別傷害者に該当する人数を入力してください。"

            Case 24

                kaisetu1 = "老人扶養親族ー特別障害（同居）"
                kaisetu2 = "特別障害者のうち、所得者と同居している人数"
                kaisetu3 = ""
                kaisetu4 = "特別障害者のうち、同居している人数を入力してください。"

            Case 25

                kaisetu1 = "その他の扶養親族"
                kaisetu2 = "合計所得金額が４８万円以下の人をいいます。"
                kaisetu3 = "控除の対象にならない扶養親族を含めてください。"
                kaisetu4 = "該当する人数を入力してください。"

            Case 26

                kaisetu1 = "うち１６歳以上"
                ' Worked: nen "5" gives 36 - 16 = 20, so the bracketed line reads "（平成
                ' 20年１月１日以前に生まれた人）".
                Dim nen16 As String = "平成" & Str(CInt(Val(kaidata.nen) + 31) - 16)
                kaisetu2 = "控除対象扶養親族とは、年齢１６歳以上の人をいいます。"
                kaisetu3 = "（" & nen16 & "年１月１日以前に生まれた人）"
                kaisetu4 = "該当する人数を入力してください。"

            Case 27

                kaisetu1 = "その他の扶養親族ー一般障害"
                kaisetu2 = "特別障害者以外の障害者は、一般障害者となります。"
                kaisetu3 = ""
                kaisetu4 = "その他の扶養親族のうち、一般障害者に該当する人数を入力してください。"

            Case 28

                kaisetu1 = "その他の扶養親族ー特別障害"
                kaisetu2 = "障害者手帳に１級または２級と記載されている人及びこれと同程度の人は"
                kaisetu3 = "特別障害者となります。"
                kaisetu4 = "その他の扶養親族のうち、特別障害者に該当する人数を入力してください。"

            Case 29

                kaisetu1 = "その他の扶養親族ー特別障害（同居）"
                kaisetu2 = "特別障害者のうち、所得者と同居している人数"
                kaisetu3 = ""
                kaisetu4 = "特別障害者のうち、所得者と同居している人数を入力してください。"


            Case 30

                kaisetu1 = "住宅取得特別控除"
                ' Here kaidata.nen is joined as raw text, not through Str, so no space is inserted
                ' after 令和.
                kaisetu2 = "令和" & kaidata.nen & "年分の住宅取得等特別控除申告書により計算した金額を"
                kaisetu3 = "入力してください。"

        End Select

        ' The heading always shows kaidata.nen, whichever index was passed, with its own explicit
        ' space after 令和.
        lblkaihyou.Text = "令和 " & kaidata.nen & "年　解説"
        lblkaiha1.Text = kaisetu1
        lblkaiha2.Text = kaisetu2
        lblkaiha3.Text = kaisetu3
        lblkaiha4.Text = kaisetu4
        lblkaiha5.Text = kaisetu5
        lblkaiha6.Text = kaisetu6
        lblkaiha7.Text = kaisetu7
        lblkaiha8.Text = kaisetu8
        lblkaiha9.Text = kaisetu9
        lblkaiha10.Text = kaisetu10


    End Sub


    ''' <summary>
    ''' Sets haiguugaku from spouse income haisyotoku, earner total income (honsyotoku plus hon_ta_syotoku) and spouse code
    ''' haiguu, then sets the extra amount honrounen.
    ''' </summary>
    Private Sub Haiguukeisan()
        '配偶者加算計算

        Dim kingaku As Long

        ' The earner's total is summed as Long, and all of the bracket tests below run against
        ' this one value.
        Dim goukei As Long = nentyoudata.hon_ta_syotoku + nentyoudata.honsyotoku

        ' Above 480,000 of spouse income nothing is allowed, whatever the earner's income. A
        ' haiguu code outside 1 to 5 also leaves the amount at 0.
        If nentyoudata.haisyotoku > 480000 Then
            kingaku = 0
        ElseIf goukei <= 9000000 Then

            ' Worked: haisyotoku 400,000, goukei 9,200,000 and haiguu 2 fall in the second
            ' bracket, giving 320,000. With haiguu 1 the same incomes give 260,000. Codes 2 and 4
            ' always get the larger of each pair.
            Select Case nentyoudata.haiguu
                Case 1, 3, 5
                    kingaku = 380000

                Case 2, 4
                    kingaku = 480000

            End Select

        ElseIf goukei >= 9000001 And goukei <= 9500000 Then
            Select Case nentyoudata.haiguu
                Case 1, 3, 5
                    kingaku = 260000

                Case 2, 4
                    kingaku = 320000

            End Select

        ElseIf goukei >= 9500001 And goukei <= 10000000 Then

            Select Case nentyoudata.haiguu
                Case 1, 3, 5
                    kingaku = 130000

                Case 2, 4
                    kingaku = 160000

            End Select

        ElseIf goukei >= 10000001 Then
            Select Case nentyoudata.haiguu
                Case 1, 3, 5
                    kingaku = 0

                Case 2, 4
                    kingaku = 0

            End Select

        End If


        ' kingaku is a Long with no initializer, so it starts at 0. Any path that assigns nothing
        ' stores 0 here.
        nentyoudata.haiguugaku = kingaku

        '配偶者老人控除額設定)
        Select Case nentyoudata.haiguu
            ' Only codes 3, 5 and 6 write honrounen. Every other code leaves whatever value an
            ' earlier call stored.
            Case 3
                nentyoudata.honrounen = 270000
            Case 5
                nentyoudata.honrounen = 400000
            Case 6
                nentyoudata.honrounen = 750000

        End Select


    End Sub

    ''' <summary>
    ''' A two-way table lookup: spouse income haisyotoku picks the band and the earner's total
    ''' goukei picks the column. Within each band the amounts fall as goukei rises, and the column
    ''' above 10,000,000 is 0 in every band.
    ''' </summary>
    Private Sub Haitokukeisan()
        '配偶者特別控除計算

        Dim kingaku As Long

        ' As in Haiguukeisan, the earner's total here includes
        ' hon_ta_syotoku.
        Dim goukei As Long = nentyoudata.hon_ta_syotoku + nentyoudata.honsyotoku




        ' Spouse income of 480,000 or less matches no Case, so kingaku keeps its default of 0.
        ' Worked: haisyotoku 1,020,000 with goukei 9,300,000 lands in band 1,000,001 to 1,050,000
        ' and column 9,000,001 to 9,500,000, giving 210,000.
        Select Case nentyoudata.haisyotoku
            Case 480001 To 950000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 380000
                    Case 9000001 To 9500000
                        kingaku = 260000
                    Case 9500001 To 10000000
                        kingaku = 130000
                    Case Is >= 10000001
                        kingaku = 0

                End Select

            Case 950001 To 1000000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 360000
                    Case 9000001 To 9500000
                        kingaku = 240000
                    Case 9500001 To 10000000
                        kingaku = 120000
                    Case Is >= 10000001
                        kingaku = 0

                End Select


            Case 1000001 To 1050000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 310000
                    Case 9000001 To 9500000
                        kingaku = 210000
                    Case 9500001 To 10000000
                        kingaku = 110000
                    Case Is >= 10000001
                        kingaku = 0

                End Select

            Case 1050001 To 1100000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 260000
                    Case 9000001 To 9500000
                        kingaku = 180000
                    Case 9500001 To 10000000
                        kingaku = 90000
                    Case Is >= 10000001
                        kingaku = 0

                End Select

            Case 1100001 To 1150000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 210000
                    Case 9000001 To 9500000
                        kingaku = 140000
                    Case 9500001 To 10000000
                        kingaku = 70000
                    Case Is >= 10000001
                        kingaku = 0

                End Select

            Case 1150001 To 1200000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 160000
                    Case 9000001 To 9500000
                        kingaku = 110000
                    Case 9500001 To 10000000
                        kingaku = 60000
                    Case Is >= 10000001
                        kingaku = 0

                End Select


            Case 1200001 To 1250000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 110000
                    Case 9000001 To 9500000
                        kingaku = 80000
                    Case 9500001 To 10000000
                        kingaku = 40000
                    Case Is >= 10000001
                        kingaku = 0

                End Select



            Case 1250001 To 1300000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 60000
                    Case 9000001 To 9500000
                        kingaku = 40000
                    Case 9500001 To 10000000
                        kingaku = 20000
                    Case Is >= 10000001
                        kingaku = 0

                End Select


            Case 1300001 To 1330000

                Select Case goukei
                    Case Is <= 9000000
                        kingaku = 30000
                    Case 9000001 To 9500000
                        kingaku = 20000
                    Case 9500001 To 10000000
                        kingaku = 10000
                    Case Is >= 10000001
                        kingaku = 0

                End Select

            ' Above 1,330,000 the amount is 0 for every earner income, so goukei is not examined.
            Case Is > 1330000

                kingaku = 0

        End Select

        ' The amount is stored rather than returned. Nentyoukeisan case 61 reads haitokugaku, so
        ' this sub must run before that case.
        nentyoudata.haitokugaku = kingaku
    End Sub

    '年末調整
    Private Function Nentyoukeisan(ByVal v As Integer, ByVal f As Long) As Long


        '戻り金額初期化
        Dim kingaku As Long


        ' v selects the calculation. A v with no Case returns 0. Cases 6, 33, 61 and 35 ignore f
        ' and work from nentyoudata fields instead, and case 33 reuses f as a local total.
        Select Case v
            Case 1  '給与所得控除

                ' Case 1 returns f minus a deduction, not the deduction itself. Up to 550,999 the
                ' result is 0, and from 551,000 to 1,618,999 it is f - 550,000 (f = 1,000,000
                ' gives 450,000).
                If f <= 550999 Then
                    kingaku = 0
                ElseIf f >= 551000 AndAlso f <= 1618999 Then
                    kingaku = f - 550000


                ElseIf f >= 1619000 AndAlso f <= 1619999 Then
                    kingaku = 1069000
                ElseIf f >= 1620000 AndAlso f <= 1621999 Then
                    kingaku = 1070000
                ElseIf f >= 1622000 AndAlso f <= 1623999 Then
                    kingaku = 1072000
                ElseIf f >= 1624000 AndAlso f <= 1627999 Then
                    kingaku = 1074000
                ElseIf f >= 1628000 AndAlso f <= 1799999 Then

                    ' f \ 4000 is integer division and the result is then multiplied by 1000. This
                    ' is a quarter of f rounded down to a whole 1,000. Worked: f = 1,700,000 gives
                    ' 425 then 425,000, and 425,000 × 2.4 + 100,000 = 1,120,000.
                    kingaku = f \ 4000

                    kingaku = kingaku * 1000
                    ' The Double product is converted back to Long by CType, which rounds to the
                    ' nearest whole number. Tiny floating errors in values like 425,000 × 2.4
                    ' therefore land on the exact integer.
                    kingaku = CType((kingaku * 2.4) + 100000, Long)

                ElseIf f >= 1800000 AndAlso f <= 3599999 Then
                    kingaku = f \ 4000

                    kingaku = kingaku * 1000
                    ' Worked: f = 2,000,000 gives 500,000, and 500,000 × 2.8 - 80,000 = 1,320,000.
                    kingaku = CType((kingaku * 2.8) - 80000, Long)

                ElseIf f >= 3600000 AndAlso f <= 6599999 Then
                    kingaku = f \ 4000

                    kingaku = kingaku * 1000
                    ' Worked: f = 4,000,000 gives 1,000,000, and 1,000,000 × 3.2 - 440,000 =
                    ' 2,760,000.
                    kingaku = CType((kingaku * 3.2) - 440000, Long)

                ElseIf f >= 6600000 AndAlso f <= 8499999 Then
                    ' The Double value f × 0.9 - 1,100,000 goes to Kyuryou.Hasuusyori with mode 2,
                    ' and that call produces the Long result. Worked: f = 7,000,000 gives
                    ' 5,200,000 before the call.
                    kingaku = Kyuryou.Hasuusyori((f * 0.9) - 1100000, 2)

                ElseIf f >= 8500000 Then
                    ' From 8,500,000 up a flat 1,950,000 is subtracted, so f = 9,000,000 returns
                    ' 7,050,000.
                    kingaku = f - 1950000


                End If

            Case 21  '同居特別控除

                ' The pieces join without jumps: f = 20,000 returns 20,000, and 20,001 returns
                ' 10,000 + 10,000 = 20,000. Worked: f = 60,000 gives 15,000 + 20,000 = 35,000.
                ' Anything above 80,000 is capped at 40,000.
                If f <= 20000 Then
                    kingaku = f
                ElseIf f >= 20001 AndAlso f <= 40000 Then
                    kingaku = (f \ 2) + 10000
                ElseIf f >= 40001 AndAlso f <= 80000 Then
                    kingaku = (f \ 4) + 20000
                ElseIf f >= 80001 Then
                    kingaku = 40000
                End If

            Case 22  '⇒配偶者特別控除

                ' Same shape as case 21 with limits scaled by 1.25. Worked: f = 40,000 gives
                ' 20,000 + 12,500 = 32,500. The cap of 50,000 is reached at 100,000.
                If f <= 25000 Then
                    kingaku = f
                ElseIf f >= 25001 AndAlso f <= 50000 Then
                    kingaku = (f \ 2) + 12500
                ElseIf f >= 50001 AndAlso f <= 100000 Then
                    kingaku = (f \ 4) + 25000
                ElseIf f >= 100001 Then

                    kingaku = CType(50000, Long)
                End If

            Case 3 '給与所得控除（特定）

                ' f passes through unchanged below 50,000 and is capped at 50,000 from there up.
                kingaku = f
                If f >= 50000 Then
                    kingaku = 50000
                End If

            Case 4  '給与所得控除（同居）

                ' Worked: f = 16,000 gives 8,000 + 5,000 = 13,000. From 20,001 the result is the
                ' flat 15,000, which equals the value at f = 20,000.
                If f <= 10000 Then
                    kingaku = f
                ElseIf f >= 10001 AndAlso f <= 20000 Then
                    kingaku = (f \ 2) + 5000
                ElseIf f >= 20001 Then
                    kingaku = 15000
                End If

            Case 6 '給与所得控除（その他）　配偶者の所得

                ' Person-based deductions are summed from codes and head counts in nentyoudata,
                ' and f plays no part. Worked: haiguu 3 (270,000) plus tokutei 1 (630,000) plus
                ' sonotahuyou 2 (760,000) gives 1,660,000, before the other counts are added.
                kingaku = 0
                Select Case nentyoudata.haiguu

                    Case 3
                        kingaku = kingaku + 270000
                    Case 4
                        kingaku = kingaku + 750000
                    Case 5
                        kingaku = kingaku + 400000

                End Select


                Select Case nentyoudata.honsyougai
                    Case 1
                        kingaku = kingaku + 270000
                    Case 2
                        kingaku = kingaku + 400000

                End Select


                If nentyoudata.honhitorioya = 1 Then
                    kingaku = kingaku + 350000

                End If

                If nentyoudata.honkahu = 1 Then
                    kingaku = kingaku + 270000

                End If

                ' When this test fails, honkinrou is forced to 0 and the on-screen box Textex12
                ' shows 0. This happens even if honkinrou was already 0, so the screen and the
                ' record stay in step. Both operands of And are always evaluated.
                If nentyoudata.honkinrou = 1 And nentyoudata.kyukoujogo <= 750000 Then
                    kingaku = kingaku + 270000

                Else
                    '給与所得が75万を超えてる場合は、0にする。
                    nentyoudata.honkinrou = 0
                    Textex12.Text = 0


                End If
                ' Each count is multiplied by a fixed amount per person. A count of 0 adds
                ' nothing, and the counts are used exactly as stored.
                kingaku = kingaku + (nentyoudata.tokutei * 630000)
                kingaku = kingaku + (nentyoudata.tokuitushougai * 270000)
                kingaku = kingaku + (nentyoudata.tokutokushougai * 400000)
                kingaku = kingaku + (nentyoudata.tokudoutokushougai * 350000)
                kingaku = kingaku + (nentyoudata.roujin * 480000)
                kingaku = kingaku + (nentyoudata.douroujin * 100000)
                kingaku = kingaku + (nentyoudata.rouitushougai * 270000)
                kingaku = kingaku + (nentyoudata.routokushougai * 400000)
                kingaku = kingaku + (nentyoudata.roudoutokushougai * 350000)
                kingaku = kingaku + (nentyoudata.sonotahuyou * 380000)
                kingaku = kingaku + (nentyoudata.taitushougai * 270000)
                kingaku = kingaku + (nentyoudata.tatokushougai * 400000)
                kingaku = kingaku + (nentyoudata.tadoutokushougai * 350000)

            Case 7 '税額計算

                ' The ranges go up in steps of 1,000, and f below 1,000 matches nothing and
                ' returns 0. Worked: f = 5,000,000 gives 1,000,000 - 427,500 = 572,500, and f =
                ' 7,000,000 gives 1,610,000 - 636,000 = 974,000. The Double result is rounded into
                ' the Long.
                Select Case f
                    Case 1000 To 1949000
                        kingaku = f * 0.05
                    Case 1950000 To 3299000
                        kingaku = (f * 0.1) - 97500
                    Case 3300000 To 6949000
                        kingaku = (f * 0.2) - 427500
                    Case 6950000 To 8999000
                        kingaku = (f * 0.23) - 636000
                    Case 9000000 To 17999000
                        kingaku = (f * 0.33) - 1536000
                    Case 18000000 To 39999000
                        kingaku = (f * 0.4) - 2796000
                    Case Is >= 40000000
                        kingaku = (f * 0.45) - 4796000

                End Select
            Case 33  '基礎控除
                ' The incoming f is discarded and rebuilt as the earner's total. honsyotoku is
                ' added only when it is at least 1, so a zero or negative value does not lower the
                ' total.
                f = nentyoudata.hon_ta_syotoku
                If nentyoudata.honsyotoku >= 1 Then
                    f = f + nentyoudata.honsyotoku
                End If

                ' Select Case takes the first matching range. Because of that, 9,000,001 to
                ' 9,500,000 always gets kubun 2, and kubun 3 is reached only from 9,500,001 to
                ' 10,000,000. Worked: 1,000,000 + 8,500,000 = 9,500,000 gives kubun 2 and 480,000.
                Select Case f
                    Case Is <= 9000000
                        nentyoudata.kisokoujyo = 480000
                        nentyoudata.kiso_kubun = 1
                    Case 9000001 To 9500000
                        nentyoudata.kisokoujyo = 480000
                        nentyoudata.kiso_kubun = 2
                    Case 9000001 To 10000000
                        nentyoudata.kisokoujyo = 480000
                        nentyoudata.kiso_kubun = 3
                    Case 10000001 To 24000000
                        nentyoudata.kisokoujyo = 480000
                        nentyoudata.kiso_kubun = 4
                    Case 24000001 To 24500000
                        nentyoudata.kisokoujyo = 320000
                        nentyoudata.kiso_kubun = 5
                    Case 24500001 To 25000000
                        nentyoudata.kisokoujyo = 160000
                        nentyoudata.kiso_kubun = 6
                    Case Is > 25000000
                        nentyoudata.kisokoujyo = 0
                        nentyoudata.kiso_kubun = 7
                End Select

                ' The basic deduction is both written to nentyoudata.kisokoujyo and returned. Case
                ' 61 reads the stored field, so this case must run before it.
                kingaku = nentyoudata.kisokoujyo

            Case 35  '調整控除
                kingaku = 0
                ' Only income above 8,500,000 with kyu_tyou_kubun = 1 gets an amount, and income
                ' above 10,000,000 is capped there. Worked: kyukei 9,200,000 gives (700,000 × 0.1)
                ' = 70,000 before Kyuryou.Hasuusyori with mode 3. Any kyukei from 10,000,000 up
                ' gives 150,000.
                If nentyoudata.kyukei > 8500000 Then
                    Dim si As Long = nentyoudata.kyukei
                    If nentyoudata.kyu_tyou_kubun = 1 Then
                        If nentyoudata.kyukei > 10000000 Then
                            si = 10000000
                        End If

                        kingaku = Kyuryou.Hasuusyori(((si - 8500000) * 0.1), 3)
                    Else
                        kingaku = 0

                    End If


                End If

            Case 61


                ' Stored deduction fields are added up, so the total is only as current as the
                ' calls that filled them. haitokugaku comes from Haitokukeisan, kisokoujyo from
                ' case 33 and haiguugaku from Haiguukeisan.
                kingaku = nentyoudata.sonotakoujo + nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo + nentyoudata.seimeikoujo + nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
                kingaku = kingaku + nentyoudata.haitokugaku + nentyoudata.kisokoujyo
                kingaku = kingaku + nentyoudata.haiguugaku

        End Select


        ' Every branch leaves its answer in kingaku. Cases 33 and 35 also update nentyoudata, and
        ' case 6 can also reset honkinrou and Textex12.
        Return kingaku
    End Function


End Class
