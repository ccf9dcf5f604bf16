Imports System.Data.OleDb
Imports NorraNex.textex

Partial Public Class frmnentyou
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------------------------
    '機能：空白画面の解説文設定
    '-------------------------------------------------------------------------------------------------
    '戻り値：なし
    '-------------------------------------------------------------------------------------------------
    Private Sub helphyouji(i As Integer)
        ' Every text starts empty on each call, so any line a case does not set clears its label.
        ' An unlisted i blanks every label except the year heading.
        Dim kaihyou As String = ""              '解説ラベル
        ' kaiha1 to kaiha7 reach lblkaiha2 to lblkaiha8 through the one-label shift at the end. No
        ' kaiha8 exists, and kaiha9 and kaiha10 go to the labels with the same number, unshifted.
        Dim kaiha1 As String = ""               '解説１
        Dim kaiha2 As String = ""               '解説２
        Dim kaiha3 As String = ""               '解説３
        Dim kaiha4 As String = ""               '解説４
        Dim kaiha5 As String = ""               '解説５
        Dim kaiha6 As String = ""               '解説６
        Dim kaiha7 As String = ""               '解説７
        Dim kaiha10 As String = ""              '解説１０
        Dim kaiha9 As String = ""               '解説９

        ' Case values are distinct, so the out-of-order 32, 33 and 35 arms match the same as they
        ' would if sorted.
        Select Case i
            Case 0
                kaihyou = "年末調整"
                kaiha1 = "給与の収入金額が２０００万円を超えるため"
                kaiha2 = "年末調整はできません。"
            Case 1
                kaihyou = "申告社会保険料"
                kaiha1 = "本年中に本人が支払った国民年金・国民健康保険の"
                kaiha2 = "金額を入力してください。"
            Case 2
                kaihyou = "小規模企業共済等"
                kaiha1 = "掛金の払込証明書から本年中に本人が支払った"
                kaiha2 = "金額を入力してください。"
            ' Cases 3 to 7 share one heading and differ in which certificate kaiha1 names. Cases
            ' 3, 5 and 6 also add a contract-date note at the end of kaiha2.
            Case 3
                kaihyou = "生命保険（支出額）"
                kaiha1 = "新・一般の生命保険の払込証明書から本人が支払った"
                kaiha2 = "金額を入力してください。24/1以後契約"
            Case 4
                kaihyou = "生命保険（支出額）"
                kaiha1 = "旧・一般の生命保険の払込証明書から本人が支払った"
                kaiha2 = "金額を入力してください。"
            Case 5
                kaihyou = "生命保険（支出額）"
                kaiha1 = "介護医療の生命保険の払込証明書から本人が支払った"
                kaiha2 = "金額を入力してください。24/1以後契約"
            Case 6
                kaihyou = "生命保険（支出額）"
                kaiha1 = "新・個人年金の生命保険の払込証明書から本人が支払った"
                kaiha2 = "金額を入力してください。24/1以後契約"
            Case 7
                kaihyou = "生命保険（支出額）"
                kaiha1 = "旧・個人年金の生命保険の払込証明書から本人が支払った"
                kaiha2 = "金額を入力してください。"
            Case 8
                kaihyou = "地震保険（支出額）"
                kaiha1 = "地震保険の払込証明書から本人が支払った金額を入力"
                kaiha2 = "してください。"
                ' This sets kaiha3 to the empty string it already holds, so the line changes
                ' nothing on screen.
                kaiha3 = ""
            Case 9
                kaihyou = "地震保険（支出額）"
                kaiha1 = "旧長期損害保険の払込証明書から本人が支払った金額を入力"
                kaiha2 = "してください。旧長期損害保険とは、契約期間が1０年以上で"
                kaiha3 = "満期返戻金のある契約をいいます。"
            ' The codes listed here are the honsyougai values that nentyoukeisan code 6 reads: 1
            ' adds 270,000 and 2 adds 400,000.
            Case 10
                kaihyou = "本人ー障害者"
                kaiha1 = "障害者手帳に１級または２級と記載されている人及びこれと同程度の人は"
                kaiha2 = "特別障害者となります。"
                kaiha3 = "一般障害者＝１　特別障害者＝２　該当しない＝０"
            ' ひとり親＝１ is the honhitorioya value that nentyoukeisan code 6 reads, and it adds
            ' 350,000 there.
            Case 32
                kaihyou = "本人ーひとり親"
                kaiha1 = "現に婚姻していない者又は配偶者の生死が明らかでない者"
                kaiha2 = "本人の合計所得金額が５００万円以下の人をいいます。"
                kaiha3 = "総所得金額の合計額が４８万円以下同一生計の子を有する者"
                kaiha4 = "住民税に事実婚である旨の記載がない"
                kaiha5 = "ひとり親＝１　該当しない＝０"
            ' 寡婦＝１ is the honkahu value that nentyoukeisan code 6 reads, and it adds 270,000
            ' there.
            Case 11
                kaihyou = "本人ー寡婦"
                kaiha1 = "夫と死別、離婚、夫が生死不明の状況である者"
                kaiha2 = "離婚の場合は、扶養親族を有する者"
                kaiha3 = "住民税に事実婚である旨の記載がない"
                kaiha4 = "本人の合計所得金額が５００万円以下の人をいいます。"
                kaiha5 = "寡婦＝１　該当しない＝０"
            ' 該当する＝１ is honkinrou. nentyoukeisan code 6 accepts it only while kyukoujogo is at
            ' most 750,000, the same limit the kaiha1 text states.
            Case 12
                kaihyou = "本人ー勤労学生"
                kaiha1 = "合計所得金額が７５万円以下で、給与所得等以外の金額が１０万円以下で"
                kaiha2 = "学校の証明書のある人をいいます。"
                kaiha3 = "該当する＝１　該当しない＝０"
            ' These seven lines list the same bands that nentyoukeisan code 33 uses for
            ' kisokoujyo, and kaiha1 to kaiha7 follow kiso_kubun 1 to 7 in order. Like every
            ' heading, the long heading lands in lblkaiha1.
            Case 33
                kaihyou = "本人ーその他の所得　合計所得金額＝給与の所得+その他の所得"
                kaiha1 = "合計所得金額　900万円以下　　　　　　　基礎控除額　48万円"
                kaiha2 = "合計所得金額　900万円超　950万円以下　基礎控除　48万円"
                kaiha3 = "合計所得金額　950万円超　1000万円以下　基礎控除　48万円"
                kaiha4 = "合計所得金額　1000万円超　2400万円以下　基礎控除　48万円"
                kaiha5 = "合計所得金額　2400万円超　2450万円以下　基礎控除　32万円"
                kaiha6 = "合計所得金額　2450万円超　2500万円以下　基礎控除　16万円"
                kaiha7 = "合計所得金額　2500万円超　            　基礎控除　0万円"

            ' This text states the formula that nentyoukeisan code 35 applies, and its code 1 is
            ' kyu_tyou_kubun. Example: a salary of 9,000,000 gives (9,000,000 - 8,500,000) x 10% =
            ' 50,000.
            Case 35
                kaihyou = "調整控除"
                kaiha1 = "当社の給与収入が８５０万円超で次のいづれかに該当する"
                kaiha2 = "①本人が特別障害者"
                kaiha3 = "②年齢23歳未満の扶養親族を有する者"
                kaiha4 = "③特別障害者である同一生計の配偶者又は扶養親族を有する者"
                kaiha5 = "<調整控除額>　（給与収入（1000万円が限度）-850万円）×10％"
                kaiha6 = "調整控除に該当＝１　該当しない＝０"
            ' The code list in kaiha9 and kaiha10 names the haiguu values that haiguukeisan bands
            ' on. Codes 1, 3 and 5 get the lower amount and 2 and 4 the higher. Codes 0 and 9
            ' match no arm there, so the deduction stays 0.
            Case 13
                kaihyou = "配偶者ー控除対象配偶者"
                kaiha1 = "1.控除対象配偶者"
                kaiha2 = "　所得者と生計を一とする配偶者で、合計所得金額が４８万円以下の人"
                kaiha3 = "(注)①給与所得だけの場合は、給与の収入金額が１０３万円以下であれば該当"
                kaiha4 = "　　②公的年金等だけの場合は、公的年金等の収入金額が１５８万円以下"
                kaiha5 = "　　　　　(年齢６５歳未満の人は１０８万円以下)であれば該当"
                kaiha6 = "2.老人控除対象配偶者"
                ' Str puts a leading space before a positive number. With nen "5" this reads "昭和
                ' 29".
                kaiha7 = "控除対象配偶者のうち、年齢７０歳以上（昭和" + Str(Val(kaidata.nen) + 24) + "年１月１日以前生まれの人）"
                kaiha9 = "配偶者なし＝０ 一般＝１　老人＝２　一般障害＝３　"
                kaiha10 = "一般同居特別障害＝４　一般特別障害＝５　控除対象外＝９"
            ' The codes 1 and 2 shown here are not read by haitokukeisan, which works from the two
            ' incomes alone.
            Case 14
                kaihyou = "配偶者ー配偶者特別控除"
                kaiha1 = "配偶者の合計所得金額が４８万円以下、１３３万円以上のときは、控除なし"
                kaiha2 = "所得者の合計所得金額が１０００万円を超えてるときは、控除なし"
                kaiha3 = "控除あり＝１　控除なし＝２　"
            ' kaiha1 is left empty, so the prompt appears one label lower, on lblkaiha3, below a
            ' blank line.
            Case 15
                kaihyou = "配偶者ー合計所得金額"
                kaiha1 = ""
                kaiha2 = "配偶者特別控除ありの場合、配偶者の合計所得金額を入力してください。"
            Case 16
                kaihyou = "特定扶養親族"
                ' With nen "5", a is 36, so the text shows "平成 13" and "平成 17", each with Str's
                ' leading space.
                Dim a As Integer = Val(kaidata.nen) + 31
                ' Val reads only leading digits, so a kaidata.nen that is not numeric counts as 0
                ' and the year arithmetic still runs without an error.
                Dim kaishinen As String = "平成" & Str(a - 23)
                Dim syuuryounen As String = "平成" & Str(a - 19)
                kaiha1 = "特定扶養親族とは、年齢１９歳以上２３歳未満（" & kaishinen & "年１月２日から"
                kaiha2 = syuuryounen & "年１月１日までの間に生まれた人）をいいます。"
                kaiha3 = "該当する人数を入力してください。"
            Case 17
                kaihyou = "特定扶養親族ー一般障害"
                kaiha1 = "特別障害者以外の障害者は、一般障害者となります。"
                kaiha2 = ""
                kaiha3 = "特定扶養親族のうち、一般障害者に該当する人数を入力してください。"
            Case 18
                kaihyou = "特定扶養親族ー特別障害"
                kaiha1 = "障害者手帳に１級または２級と記載されている人及びこれと同程度の人は"
                kaiha2 = "特別障害者となります。"
                kaiha3 = "特定扶養親族のうち、特別障害者に該当する人数を入力してください。"
            Case 19
                kaihyou = "特定扶養親族ー特別障害（同居）"
                kaiha1 = "特別障害者のうち、所得者と同居している人数"
                kaiha2 = ""
                kaiha3 = "同居人数を入力してください。"
            ' This uses the same year formula as case 13's kaiha7, so both texts name the same
            ' year. kaiha2 is not set, which leaves lblkaiha3 blank between the two lines.
            Case 20
                kaihyou = "老人扶養親族"
                kaiha1 = "老人とは、年齢７０歳以上（昭和" + Str(Val(kaidata.nen) + 24) + "年１月１日以前生まれの人）で"
                kaiha3 = "該当する人数を入力してください。"
            Case 21
                kaihyou = "老人扶養親族（同居）"
                kaiha1 = "同居老親とは、老人扶養親族のうち所得者等と同居を常況としている人をいいます。"
                kaiha2 = ""
                kaiha3 = "老人扶養親族のうち、同居人数を入力してください。"
            Case 22
                kaihyou = "老人扶養親族ー一般障害"
                kaiha1 = "特別障害者以外の障害者は、一般障害者となります。"
                kaiha2 = ""
                kaiha3 = "老人扶養親族のうち、一般傷害者に該当する人数を入力してください。"
            Case 23
                kaihyou = "老人扶養親族ー特別障害"
                kaiha1 = "障害者手帳に１級または２級と記載されている人及びこれと同程度の人は"
                kaiha2 = "特別障害者となります。"
                kaiha3 = "老人扶養親族のうち、特別傷害者に該当する人数を入力してください。"
            Case 24
                kaihyou = "老人扶養親族ー特別障害（同居）"
                kaiha1 = "特別障害者のうち、所得者と同居している人数"
                kaiha2 = ""
                kaiha3 = "特別障害者のうち、同居している人数を入力してください。"
            Case 25
                kaihyou = "その他の扶養親族"
                kaiha1 = "合計所得金額が４８万円以下の人をいいます。"
                kaiha2 = "控除の対象にならない扶養親族を含めてください。"
                kaiha3 = "該当する人数を入力してください。"
            Case 26
                kaihyou = "うち１６歳以上"

                ' This uses the same offset as case 16. With nen "5", a is 36 and the line shows
                ' "平成 20".
                Dim a As Integer = Val(kaidata.nen) + 31
                ' This redeclares a. Each Case body is its own block in VB, so this a is separate
                ' from the a in case 16.
                Dim nen16 As String = "平成" & Str(a - 16)
                kaiha1 = "控除対象扶養親族とは、年齢１６歳以上の人をいいます。"
                kaiha2 = "（" & nen16 & "年１月１日以前に生まれた人）"
                kaiha3 = "該当する人数を入力してください。"
            Case 27
                kaihyou = "その他の扶養親族ー一般障害"
                kaiha1 = "特別障害者以外の障害者は、一般障害者となります。"
                kaiha2 = ""
                kaiha3 = "その他の扶養親族のうち、一般障害者に該当する人数を入力してください。"
            Case 28
                kaihyou = "その他の扶養親族ー特別障害"
                kaiha1 = "障害者手帳に１級または２級と記載されている人及びこれと同程度の人は"
                kaiha2 = "特別障害者となります。"
                kaiha3 = "その他の扶養親族のうち、特別障害者に該当する人数を入力してください。"
            Case 29
                kaihyou = "その他の扶養親族ー特別障害（同居）"
                kaiha1 = "特別障害者のうち、所得者と同居している人数"
                kaiha2 = ""
                kaiha3 = "特別障害者のうち、所得者と同居している人数を入力してください。"
            ' kaidata.nen is joined as text here, with no Val or Str. The year appears exactly as
            ' stored, with no added space, unlike cases 13, 16, 20 and 26.
            Case 30
                kaihyou = "住宅取得特別控除"
                kaiha1 = "令和" + kaidata.nen + "年分の住宅取得等特別控除申告書により計算した金額を"
                kaiha2 = "入力してください。"
        End Select
        ' The heading shows kaidata.nen as stored, while the case bodies above convert it with
        ' Val.
        lblkaihyou.Text = "令和 " & kaidata.nen & "年　解説"
        ' The labels are shifted by one. lblkaiha1 shows the heading, and lblkaihaN shows
        ' kaiha(N-1) up to lblkaiha8.
        lblkaiha1.Text = kaihyou
        lblkaiha2.Text = kaiha1
        lblkaiha3.Text = kaiha2
        lblkaiha4.Text = kaiha3
        lblkaiha5.Text = kaiha4
        lblkaiha6.Text = kaiha5
        lblkaiha7.Text = kaiha6
        lblkaiha8.Text = kaiha7
        ' Only case 13 fills kaiha9 (with its code list) and kaiha10, so lblkaiha9 and lblkaiha10 are
        ' blank for every other case.
        lblkaiha9.Text = kaiha9
        lblkaiha10.Text = kaiha10
    End Sub
    '-----------------------------------------------------------------------------------------------------
    '機能；配偶者控除計算
    '-----------------------------------------------------------------------------------------------------
    '引数：なし
    '-----------------------------------------------------------------------------------------------------
    '   入出力；なし
    '   入力；なし
    '-----------------------------------------------------------------------------------------------------
    '戻り値：無し
    Private Sub haiguukeisan()
        ' haiku starts at 0, so spouse codes other than 1 to 5 (such as 0, 6 or 9) leave the
        ' spouse deduction at 0.
        Dim haiku As Long

        '配偶者の合計所得金額が48万円を超えるときは、控除なし
        If nentyoudata.haisyotoku > 480000 Then
            ' haiku is already 0 at this point. A haisyotoku of exactly 480,000 fails the test
            ' above and is banded below instead.
            haiku = 0
            GoTo end1
        Else
            '自己の所得によって計算式を変える
            Select Case nentyoudata.honsyotoku + nentyoudata.hon_ta_syotoku
                ' These bands use honsyotoku plus hon_ta_syotoku, the same total that
                ' haitokukeisan uses. Example: a total of 9,300,000 with haiguu 2 gives 320000.
                Case Is <= 9000000
                    ' Example: a total of 8,000,000 gives 380,000 with haiguu 3 and 480,000 with
                    ' haiguu 4.
                    Select Case nentyoudata.haiguu
                        Case 1, 3, 5
                            haiku = 380000
                        Case 2, 4
                            haiku = 480000
                    End Select
                Case 9000001 To 9500000
                    Select Case nentyoudata.haiguu
                        Case 1, 3, 5
                            haiku = 260000
                        Case 2, 4
                            haiku = 320000
                    End Select
                ' Example: a total of 9,700,000 gives 130,000 with haiguu 1 and 160,000 with
                ' haiguu 2.
                Case 9500001 To 10000000
                    Select Case nentyoudata.haiguu
                        Case 1, 3, 5
                            haiku = 130000
                        Case 2, 4
                            haiku = 160000
                    End Select
                ' Both arms set 0, which is also haiku's starting value, so above 10,000,000 the
                ' result is 0 for every code.
                Case Is >= 10000001
                    Select Case nentyoudata.haiguu
                        Case 1, 3, 5
                            haiku = 0
                        Case 2, 4
                            haiku = 0

                    End Select
            End Select
            ' Both branches jump to end1, so the writes below always run.
            GoTo end1
        End If
' haiguugaku is overwritten on every call, even when haiku stayed 0, so an amount from an earlier
' input does not carry over.
end1:
        '計算結果を変数に突っ込む
        nentyoudata.haiguugaku = haiku
        ' Only codes 3, 5 and 6 write honrounen. Any other code leaves its previous value in
        ' place.
        Select Case nentyoudata.haiguu
            Case 3
                nentyoudata.honrounen = 270000
            Case 5
                nentyoudata.honrounen = 400000
            Case 6
                nentyoudata.honrounen = 750000
        End Select
        Exit Sub
    End Sub

    '-----------------------------------------------------------------------------------------------------
    '機能；配偶者特別控除計算
    '-----------------------------------------------------------------------------------------------------
    '引数；なし
    '-----------------------------------------------------------------------------------------------------
    '   入出力：なし
    '   入力：なし
    '-----------------------------------------------------------------------------------------------------
    '戻り値：無し
    Private Sub haitokukeisan()
        ' haitoku starts at 0, so a haisyotoku of 480,000 or less matches no arm below and stores
        ' 0. haiguu is never read in this method, so an amount is written whatever spouse code is
        ' set.
        Dim haitoku As Long
        Dim honhaito As Long

        ' The bands below are keyed on the taxpayer's own income plus other income.
        honhaito = nentyoudata.hon_ta_syotoku + nentyoudata.honsyotoku
        '-----------------------------------------------------------------------------------
        Select Case nentyoudata.haisyotoku
            ' The spouse-income bands step by 50,000 above 950,000, and this first band is wider.
            ' In each band the amount falls as honhaito rises. Example: haisyotoku 700,000 with
            ' honhaito 9,400,000 gives 260,000.
            Case 480001 To 950000
                Select Case honhaito
                    Case Is <= 9000000
                        haitoku = 380000
                    Case 9000001 To 9500000
                        haitoku = 260000
                    Case 9500001 To 10000000
                        haitoku = 130000
                    ' Above a total of 10,000,000, every spouse band gives 0.
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '---------------------------------------------------------------------------------------------
            Case 950001 To 1000000
                Select Case honhaito
                    Case Is <= 9000000
                        haitoku = 360000
                    Case 9000001 To 9500000
                        ' Example: haisyotoku 1,000,000 with honhaito 9,200,000 lands here and
                        ' gives 240,000.
                        haitoku = 240000
                    Case 9500001 To 10000000
                        haitoku = 120000
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '--------------------------------------------------------------------------------------------------------
            Case 1000001 To 1050000
                Select Case honhaito
                    Case Is <= 9000000
                        haitoku = 310000
                    Case 9000001 To 9500000
                        haitoku = 210000
                    Case 9500001 To 10000000
                        haitoku = 110000
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '---------------------------------------------------------------------------------------------------
            Case 1050001 To 1100000
                Select Case honhaito
                    Case Is <= 9000000
                        haitoku = 260000
                    Case 9000001 To 9500000
                        haitoku = 180000
                    Case 9500001 To 10000000
                        haitoku = 90000
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '----------------------------------------------------------------------------------------------------
            Case 1100001 To 1150000
                Select Case honhaito
                    Case Is <= 9000000
                        haitoku = 210000
                    Case 9000001 To 9500000
                        haitoku = 140000
                    Case 9500001 To 10000000
                        haitoku = 70000
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '----------------------------------------------------------------------------------------------
            Case 1150001 To 1200000
                Select Case honhaito
                    Case Is <= 9000000
                        haitoku = 160000
                    Case 9000001 To 9500000
                        haitoku = 110000
                    Case 9500001 To 10000000
                        haitoku = 60000
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '-----------------------------------------------------------------------------------------------
            Case 1200001 To 1250000
                Select Case honhaito
                    Case Is <= 9000000
                        haitoku = 110000
                    Case 9000001 To 9500000
                        haitoku = 80000
                    Case 9500001 To 10000000
                        haitoku = 40000
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '------------------------------------------------------------------------------------------------
            Case 1250001 To 1300000
                Select Case honhaito
                    Case Is <= 9000000
                        haitoku = 60000
                    Case 9000001 To 9500000
                        haitoku = 40000
                    Case 9500001 To 10000000
                        haitoku = 20000
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '------------------------------------------------------------------------------------------------
            Case 1300001 To 1330000
                Select Case honhaito
                    Case Is <= 9000000
                        ' This last band is only 30,000 wide. Example: haisyotoku 1,320,000 with
                        ' honhaito 5,000,000 gives 30,000.
                        haitoku = 30000
                    Case 9000001 To 9500000
                        haitoku = 20000
                    Case 9500001 To 10000000
                        haitoku = 10000
                    Case Is >= 10000001
                        haitoku = 0
                End Select
                '------------------------------------------------------------------------------------------
            Case Is > 1330000
                haitoku = 0
        End Select

        '計算結果を変数に突っ込む
        nentyoudata.haitokugaku = haitoku
        Exit Sub
    End Sub

    '-----------------------------------------------------------------------------------------------------
    '機能：所得控除計算
    '-----------------------------------------------------------------------------------------------------
    '引数；所得控除項目、金額
    '-----------------------------------------------------------------------------------------------------
    '   入出力：なし
    '   入力；なし
    '-----------------------------------------------------------------------------------------------------
    '戻り値：控除後の金額
    Private Function nentyoukeisan(ByVal v As Integer, ByVal f As Long) As Long
        ' kin is used only in the 6,600,000 to 8,499,999 salary band, where the Double result goes
        ' to hasuusyori.
        Dim kin As Double
        Dim kyuyosyunyu As Long
        Dim kin2 As Long

        ' Codes not handled below return 0, since kin2 starts at 0.
        Select Case v
            '-------------------------------------------------------------
            Case 33
                ' f is ByVal, so replacing it here with the total income does not reach the
                ' caller. A honsyotoku below 1 is left out of the total.
                f = nentyoudata.hon_ta_syotoku
                If nentyoudata.honsyotoku >= 1 Then
                    f = f + nentyoudata.honsyotoku
                End If
                '--------------------------------基礎控除問わない場合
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
                ' kin2 copies the stored value, so the return matches kisokoujyo, which code 61
                ' reads later.
                kin2 = nentyoudata.kisokoujyo

                '--------------------------------------------------------所得金額調整控除
            Case 35
                kin2 = 0
                ' Salary must exceed 8,500,000, and kyu_tyou_kubun must be 1; otherwise the
                ' adjustment stays 0.
                If nentyoudata.kyukei > 8500000 Then
                    ' Example: kyukei 9,000,000 with kyu_tyou_kubun 1 passes (9,000,000 -
                    ' 8,500,000) x 0.1 = 50,000 to hasuusyori.
                    kyuyosyunyu = nentyoudata.kyukei
                    If nentyoudata.kyu_tyou_kubun = 1 Then
                        If nentyoudata.kyukei > 10000000 Then
                            ' Example: kyukei 12,000,000 is capped to 10,000,000, giving
                            ' (10,000,000 - 8,500,000) x 0.1 = 150,000 before hasuusyori mode 3.
                            ' That is the largest input this arm passes on.
                            kyuyosyunyu = 10000000
                        End If
                        kin2 = hasuusyori((kyuyosyunyu - 8500000) * 0.1, 3)
                    Else
                        kin2 = 0
                    End If
                End If
                '-----------------------------------------------------------------------給与所得控除後の金額
            Case 1
                Select Case f
                    ' f is the salary amount, and the result is salary income after the deduction.
                    ' Example: 1,000,000 gives 450,000.
                    Case Is <= 550999
                        ' At the boundary, 550,999 returns 0 and 551,000 returns 1,000.
                        kin2 = 0
                    Case 551000 To 1618999
                        kin2 = f - 550000
                    ' Four narrow bands from 1,619,000 to 1,627,999 return fixed amounts instead
                    ' of a formula. Example: 1,623,000 gives 1,072,000.
                    Case 1619000 To 1619999
                        kin2 = 1069000
                    Case 1620000 To 1621999
                        kin2 = 1070000
                    Case 1622000 To 1623999
                        kin2 = 1072000
                    Case 1624000 To 1627999
                        kin2 = 1074000
                    Case 1628000 To 1799999
                        ' Integer division drops f to a multiple of 4000 and quarters it before
                        ' the rate is applied. The Double product is then rounded back into the
                        ' Long kin2. Example: 2,000,000 gives 500,000 x 2.8 - 80,000 = 1,320,000.
                        kin2 = (f \ 4000) * 1000
                        ' Example: 1,700,000 gives 425 x 1000 = 425,000, then 425,000 x 2.4 +
                        ' 100,000 = 1,120,000.
                        kin2 = kin2 * 2.4 + 100000
                    Case 1800000 To 3599999
                        kin2 = (f \ 4000) * 1000
                        kin2 = kin2 * 2.8 - 80000
                    Case 3600000 To 6599999
                        ' Example: 4,000,000 gives 1,000,000 x 3.2 - 440,000 = 2,760,000.
                        kin2 = (f \ 4000) * 1000
                        kin2 = kin2 * 3.2 - 440000
                    Case 6600000 To 8499999
                        ' This band does not drop f to a multiple of 4000 first. The result's
                        ' rounding comes from hasuusyori mode 2.
                        kin = f * 0.9 - 1100000
                        ' Example: 7,000,000 gives 6,300,000 - 1,100,000 = 5,200,000 before
                        ' hasuusyori mode 2.
                        kin2 = hasuusyori(kin, 2)
                    Case Is >= 8500000
                        ' From 8,500,000 upward the deduction is fixed at 1,950,000, so the result
                        ' rises one for one with f.
                        kin2 = f - 1950000
                End Select
                '--------------------------------------------------------------新生命保険料控除
            Case 21
                Select Case f
                    ' The \ operator truncates, so odd amounts lose their remainder. Example:
                    ' 60,000 gives 15,000 + 20,000 = 35,000, and the cap is 40,000.
                    Case Is <= 20000
                        ' The arms meet without a jump. 20,000 and 20,001 both give 20,000, 40,000
                        ' and 40,001 both give 30,000, and 80,000 reaches the 40,000 cap.
                        kin2 = f
                    Case 20001 To 40000
                        kin2 = f \ 2 + 10000
                    Case 40001 To 80000
                        kin2 = f \ 4 + 20000
                    Case Is >= 80001
                        kin2 = 40000
                End Select
                '-------------------------------------------------------旧生命保険料控除
            Case 22
                Select Case f
                    ' Example: 75,000 gives 18,750 + 25,000 = 43,750, and the cap is 50,000.
                    Case Is <= 25000
                        ' The arms meet the same way. 25,001 gives 25,000, 50,001 gives 37,500,
                        ' and 100,000 reaches the 50,000 cap.
                        kin2 = f
                    Case 25001 To 50000
                        kin2 = f \ 2 + 12500
                    Case 50001 To 100000
                        kin2 = f \ 4 + 25000
                    Case Is >= 100001
                        kin2 = 50000
                End Select
                '----------------------------------------------------------------------------------------------地震保険料控除
            Case 3
                ' Amounts below 50,000 pass through unchanged, so the result equals f up to the
                ' cap.
                kin2 = f
                If f >= 50000 Then
                    kin2 = 50000
                End If
                '-----------------------------------------------------------------------------------------------------旧長期損害保険料控除
            Case 4
                Select Case f
                    ' Example: 15,000 gives 7,500 + 5,000 = 12,500, and the cap is 15,000.
                    Case Is <= 10000
                        ' 10,001 gives 10,000 and 20,000 gives 15,000, so the arms meet the 15,000
                        ' cap without a jump.
                        kin2 = f
                    Case 10001 To 20000
                        kin2 = f \ 2 + 5000
                    Case Is >= 20001
                        kin2 = 15000
                End Select
                '--------------------------------------------------------------------------------------------------------------------障害者・寡婦・扶養等の控除
            Case 6
                kin2 = 0
                ' Spouse codes 3, 4 and 5 add their amounts here, separately from the honrounen
                ' value stored by haiguukeisan.
                Select Case nentyoudata.haiguu
                    Case 3
                        kin2 = kin2 + 270000
                    Case 4
                        kin2 = kin2 + 750000
                    Case 5
                        kin2 = kin2 + 400000
                End Select
                ' Example: haiguu 4, honsyougai 2 and honkahu 1 give 750,000 + 400,000 + 270,000 =
                ' 1,420,000 before the head counts are added.
                Select Case nentyoudata.honsyougai
                    Case 1
                        kin2 = kin2 + 270000
                    Case 2
                        kin2 = kin2 + 400000
                End Select
                Select Case nentyoudata.honhitorioya
                    Case 1
                        kin2 = kin2 + 350000
                End Select
                Select Case nentyoudata.honkahu
                    Case 1
                        kin2 = kin2 + 270000
                End Select
                ' When this test fails, honkinrou is cleared and 0 is written into Textex12, so
                ' this call changes entered data as well as the result.
                If nentyoudata.honkinrou = 1 And nentyoudata.kyukoujogo <= 750000 Then
                    kin2 = kin2 + 270000
                Else
                    nentyoudata.honkinrou = 0
                    ' Assigning the number 0 to Text converts it to the string "0".
                    Textex12.Text = 0
                End If

                ' Each field is a head count, so the amount grows linearly. Example: tokutei 2
                ' adds 1,260,000.
                kin2 = kin2 + nentyoudata.tokutei * 630000
                kin2 = kin2 + nentyoudata.tokuitushougai * 270000
                kin2 = kin2 + nentyoudata.tokutokushougai * 400000
                kin2 = kin2 + nentyoudata.tokudoutokushougai * 350000
                kin2 = kin2 + nentyoudata.roujin * 480000
                kin2 = kin2 + nentyoudata.douroujin * 100000
                kin2 = kin2 + nentyoudata.rouitushougai * 270000
                kin2 = kin2 + nentyoudata.routokushougai * 400000
                kin2 = kin2 + nentyoudata.roudoutokushougai * 350000
                kin2 = kin2 + nentyoudata.sonotahuyou * 380000
                kin2 = kin2 + nentyoudata.taitushougai * 270000
                kin2 = kin2 + nentyoudata.tatokushougai * 400000
                kin2 = kin2 + nentyoudata.tadoutokushougai * 350000
                '--------------------------------------------------------------------------------------------ー所得控除合計計算
            Case 61
                ' This sum reads haitokugaku, kisokoujyo and haiguugaku. haitokukeisan,
                ' haiguukeisan and code 33 must therefore run before it, or earlier values are
                ' summed.
                kin2 = nentyoudata.sonotakoujo + nentyoudata.kyushaho + nentyoudata.sinkokushaho _
                        + nentyoudata.shoukibo + nentyoudata.seimeikoujo _
                        + nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
                ' This arm recomputes none of its parts. It sums whatever each field holds when it
                ' is called.
                kin2 = kin2 + nentyoudata.haitokugaku + nentyoudata.kisokoujyo
                kin2 = kin2 + nentyoudata.haiguugaku

                '------------------------------------------------------------------------所得税額計算
            Case 7
                ' Arm bounds step by 1000 from 1000 upward, so f is expected in whole thousands. A
                ' value between arms, or below 1000, matches nothing and returns 0. Example:
                ' 5,000,000 gives 1,000,000 - 427,500 = 572,500.
                Select Case f
                    ' Example: 2,000,000 gives 200,000 - 97,500 = 102,500. At the top bound,
                    ' 40,000,000 gives 18,000,000 - 4,796,000 = 13,204,000.
                    Case 1000 To 1949000
                        ' The Double product is rounded into the Long kin2 on assignment.
                        kin2 = f * 0.05
                    Case 1950000 To 3299000
                        kin2 = f * 0.1 - 97500
                    Case 3300000 To 6949000
                        kin2 = f * 0.2 - 427500
                    Case 6950000 To 8999000
                        kin2 = f * 0.23 - 636000
                    Case 9000000 To 17999000
                        kin2 = f * 0.33 - 1536000
                    Case 18000000 To 39999000
                        kin2 = f * 0.4 - 2796000
                    Case Is >= 40000000
                        kin2 = f * 0.45 - 4796000
                End Select
        End Select
        ' Every code reaches this single assignment, and the Exit Function after it changes
        ' nothing.
        nentyoukeisan = kin2
        Exit Function
    End Function
End Class
