Imports System.IO
''' <summary>
''' Holds the fixed-width record layouts, the shared global records and arrays that other code fills
''' and reads, and four routines: one rescales a form's controls, one resets or copies a chosen
''' global record, one loads or saves the menu settings and one loads or saves the company record.
''' All state is module-level, so any caller sees the values left by the last routine that touched
''' them.
''' </summary>
Public Module datateigi
    ''' <summary>
    ''' Name-list entry used by the namae array and by dummynamae. The VBFixedString widths do not
    ''' trim strings held in memory; they only set how many characters the file functions and Len
    ''' count for each string field when the record is stored.
    ''' </summary>
    Public Structure TGnamaedata
        Dim flag As Integer                     '特別管理者確認
        Dim shano As Integer                    '社員番号
        Dim shacode As Integer                  '社員コード
        <VBFixedString(20)> Dim shanamae As String          '社員名前
        <VBFixedString(20)> Dim shahuri As String            '社員フリカナ
    End Structure
    ''' <summary>
    ''' Per-employee record held in kojindata. datashoki(5) fills each string with Space(n) of
    ''' exactly its declared width, so a width changed here needs the matching Space(n) in that case
    ''' changed as well, or the two will disagree.
    ''' </summary>
    Public Structure TGkojinkisodata                    '特別管理者データ
        Dim nyukakunin As Integer                   '確認 0:未済 1;完了
        Dim shano As Integer                        '社員No
        Dim shacode As Integer                      '社員コード
        Dim shakubun As Integer                     '社員区分
        <VBFixedString(20)> Dim shanamae As String          '社員名前    
        <VBFixedString(20)> Dim shahuri As String           '社員名前
        Dim shaseigen As Integer                    '制限
        <VBFixedString(6)> Dim shaseinen As String          '性別年月
        Dim shaseibetu As Integer                   '性別
        <VBFixedString(8)> Dim shayuu As String             '所属事業所
        <VBFixedString(40)> Dim shatokoro1 As String        '個人住所
        <VBFixedString(40)> Dim shatokoro2 As String
        Dim shayaku As Integer                      '役職名
        Dim shakyuku As Integer                     '年月給区分
        Dim shazeiku As Integer                     '税率区分
        Dim shatuukinku As Integer                  '通勤区分
        Dim shashahoku As Integer                   '社保資格区分
        Dim shakoyouku As Integer                   '雇用資格区分
        Dim shanyugen As Integer                    '入社年限
        <VBFixedString(6)> Dim shanyusha As String          '入社 年月
        Dim shataigen As Integer                    '退社年限
        <VBFixedString(6)> Dim shataisha As String          '退社 年月
        ''' <summary>
        ''' Two groups of three fields follow, kkamoku and skamoku. Each is an Integer number, an
        ''' Integer code and a 20-character name, and datashoki(5) clears both groups together.
        ''' </summary>
        Dim kkamokuno As Integer                    '科目ID
        Dim kkamokucode As Integer                  '科目コード
        <VBFixedString(20)> Dim kkamokumei As String        '科目名
        Dim skamokuno As Integer                    '科目ID
        Dim skamokucode As Integer                  '科目コード
        <VBFixedString(20)> Dim skamokumei As String        '科目名
        <VBFixedString(17)> Dim shadenwa As String          '電話番号
        Dim ginkoukubun As Integer                  '銀行表示区分
        <VBFixedString(16)> Dim ginkoumei As String         '銀行名
        <VBFixedString(16)> Dim ginkousiten As String       '支店名
        Dim ginkoushurui As Integer                 '銀行種類
        <VBFixedString(7)> Dim ginkoukouzano As String      '口座番号
        <VBFixedString(20)> Dim ginkoukouzamei As String    '口座名義

    End Structure
    ''' <summary>
    ''' Company record held in kaidata and zenkaidata. kaidatanyusen stores it as record 1 of a
    ''' Random-mode file whose record length is Len(kaidata). Field order, field types and
    ''' VBFixedString widths together fix that record's byte layout, so changing any of them makes
    ''' an existing file load into the wrong fields.
    ''' </summary>
    Public Structure TGkaishadata           '会社登録収録データエリア
        <VBFixedString(2)> Dim kfile As String          'ファイル名
        Dim maxsha As Integer                           '最大人数 
        <VBFixedString(2)> Dim nen As String            '年 
        Dim kcode As Integer                            '会社コード
        ''' <summary>
        ''' Int64 rather than Integer, so this field takes eight bytes in the stored record and can
        ''' hold values beyond the Integer range.
        ''' </summary>
        Dim mynumber As Int64                           '会社マイナンバー
        <VBFixedString(34)> Dim shogo As String         '会社名称
        <VBFixedString(3)> Dim yuu1 As String           '郵便番号
        <VBFixedString(4)> Dim yuu2 As String
        <VBFixedString(40)> Dim tokoro1 As String       '事業所住所
        <VBFixedString(40)> Dim tokoro2 As String       '事業所住所
        Dim shahoku As Integer                          '社会保険事業所：有無
        Dim koyouku As Integer                          '雇用事業所：有無
        Dim rituku As Integer                           '労働保険：有無
        Dim shouyokai As Integer                        '賞与計算：有無
        Dim tokoujomax As Integer                       '到達年令
        <VBFixedString(10)> Dim zeimushomei As String
        <VBFixedString(8)> Dim zeimushoban As String
        <VBFixedString(8)> Dim zeimushoseiriban As String
        <VBFixedString(13)> Dim denwa As String
        ''' <summary>
        ''' These three maximum counters are the last fields of the record, and datashoki(0) sets
        ''' them to zero along with the rest.
        ''' </summary>
        Dim maxhojo As Integer            '補助内容データMAX
        Dim maxhoudata As Integer         '手当登録データーMAX
        Dim maxhoumei As Integer          '仮補助科目MAX

    End Structure
    ''' <summary>
    ''' Account entry shared by the kamoku, kyudenkamoku and shodenkamoku arrays and by dummykamoku
    ''' and filekamoku. Only filekamoku is cleared here, by datashoki(9).
    ''' </summary>
    Public Structure TGkamoku
        Dim kakunin As Integer                      '登録確認
        Dim kamokuno As Integer                     '登録番号
        Dim kamokucode As Integer                   '科目コード
        <VBFixedString(20)> Dim kamokumei As String '科目名称
        Dim hojono As Integer                        '補助
        Dim hojo As Integer                             '番号
        <VBFixedString(24)> Dim hojomei As String
    End Structure
    ''' <summary>
    ''' Sub-account entry used by the hojo array and by filehojo. datashoki(4) clears filehojo and
    ''' sets senkana to one space, which matches its width of 1.
    ''' </summary>
    Public Structure TGhojo
        Dim hojono As Integer                       '登録番号
        Dim kakunin As Integer                      '登録確認状況
        Dim hojo As Integer                         '補助
        Dim kamokuno As Integer                     '科目
        Dim kamokucode As Integer                   '番号        
        <VBFixedString(1)> Dim senkana As String '科目名称
        <VBFixedString(24)> Dim hojomei As String
    End Structure

    ''' <summary>
    ''' Year-end record held in nentyoudata and goukeinentyoudata. Amounts are Decimal and classes
    ''' or counts are Integer. datashoki(10) clears nentyoudata only, so goukeinentyoudata keeps
    ''' whatever was last stored in it.
    ''' </summary>
    Public Structure TGnentyouteigi             '年調未登録
        Dim nentyouku As Integer
        Dim zenshoku As Integer
        Dim kyuyo As Decimal
        Dim shouyo As Decimal
        Dim kyukei As Decimal '給有所計源泉所得税の源泉徴収票の(28)欄 
        Dim kyugen As Decimal '所得控除額計の(29)欄
        Dim shougen As Decimal '(1Zの所得税の源泉徴収票から税金の年額）
        Dim genkei As Decimal '減税額(経由)計
        Dim tyou_mae_kyukoujogo As Decimal '調整控除前差引所得税額
        Dim kyu_tyou_kubun As Integer
        Dim kyu_tyou_koujo As Decimal '給調整控除額
        Dim kyukoujogo As Decimal '給控除後税額
        Dim kyushaho As Decimal '給出産育児一時金
        Dim sinkokushaho As Decimal '(9)給源泉徴収税額（市民税）
        Dim shoukibo As Decimal '小規模企業共済等　を手入力のため？
        Dim sin_seiitupansisyutu As Decimal
        Dim sin_seiitupankoujo As Decimal
        Dim kyu_seiitupansisyutu As Decimal
        Dim kyu_seiitupankoujo As Decimal
        Dim seiitupankoujo As Decimal '給生命保険料控除額
        Dim seikaigosisyutu As Decimal
        Dim seikaigokoujo As Decimal
        Dim sin_seinenkinsisyutu As Decimal
        Dim sin_seinenkinkoujo As Decimal
        Dim kyu_seinenkinsisyutu As Decimal
        Dim kyu_seinenkinkoujo As Decimal
        Dim seinenkinkoujo As Decimal
        Dim seimeikoujo As Decimal
        Dim sontankisisyutu As Decimal
        Dim sontankikoujo As Decimal
        Dim sontyoukisisyutu As Decimal
        Dim sontyoukikoujo As Decimal
        Dim honrounen As Integer
        Dim honsyougai As Integer
        Dim honkahu As Integer
        Dim honhitorioya As Integer
        Dim honkinrou As Integer
        Dim haitokuku As Integer
        Dim haiguu As Integer
        Dim haiguugaku As Decimal
        Dim honsyotoku As Decimal
        Dim hon_ta_syotoku As Decimal
        Dim haisyotoku As Decimal
        Dim haitokugaku As Decimal
        Dim tokutei As Integer
        Dim tokuitushougai As Integer
        Dim tokutokushougai As Integer
        Dim tokudoutokushougai As Integer
        Dim roujin As Integer
        Dim douroujin As Integer
        Dim rouitushougai As Integer
        Dim routokushougai As Integer
        Dim roudoutokushougai As Integer
        Dim tahuyou As Integer
        Dim sonotahuyou As Integer
        Dim taitushougai As Integer
        Dim tatokushougai As Integer
        Dim tadoutokushougai As Integer
        Dim sonotakoujo As Decimal
        Dim kiso_kubun As Integer
        Dim kisokoujyo As Decimal
        Dim koujokei As Decimal
        Dim nenzei As Decimal
        Dim zyuutaku As Decimal
        Dim nenshotokuzei As Decimal '所得税
        Dim sasihikinenzei As Decimal
        Dim utishoukibo As Decimal
        Dim utikokunenkin As Decimal '国民年金
        <VBFixedString(24)> Dim tekiyou1 As String
        <VBFixedString(24)> Dim tekiyou2 As String
        <VBFixedString(24)> Dim tekiyou3 As String
    End Structure
    ''' <summary>
    ''' Pay record held in kyuyo, zenkyuyo, dummykyuyo and goukeikyuyo. datashoki(1) zeroes kyuyo,
    ''' and datashoki(22) loads it field by field from maekyuyo.
    ''' </summary>
    Public Structure TGkyuyodata            '給与計算エリア
        Dim nyukakunin As Integer           '確認 0:未済 1;完了 
        Dim shakyuku As Integer             '社員給区分
        Dim kihongaku As Decimal            '基本額
        Dim kihonkyu As Decimal             '基本給
        Dim ketukoujo As Decimal            '欠勤控除額
        Dim zangyou As Decimal              '残業額
        Dim kyugitu As Decimal              '休日出勤額
        Dim kaikin As Decimal               '皆勤手当
        Dim juutaku As Decimal              '住宅手当
        Dim kazoku As Decimal               '家族手当
        Dim sonota1 As Decimal              'その他手当1
        Dim sonota2 As Decimal              'その他手当2
        Dim tuukintuki As Integer           '通勤手当対象
        Dim tuukingaku As Decimal           '通勤手当額
        Dim tuukinku As Integer             '通勤手当区分
        Dim sougaku As Decimal              '総額計
        Dim hikazei0 As Decimal             '非課税額計
        Dim hikazei1 As Decimal             '通勤手当額
        Dim hikazei2 As Decimal             '(知らない人）
        Dim kazei As Decimal                '課税額計
        Dim kenpo As Decimal                '健康保険額
        Dim kaigo As Decimal                '介護保険額
        Dim kousei As Decimal               '厚生年金額
        Dim koyou As Decimal                '雇用保険料額
        Dim shakei As Decimal               '社会保険計額
        Dim genkazei As Decimal             '源泉所得税額
        Dim huyou As Integer                '扶養区分ワークエリア
        Dim gensen As Decimal               '源泉徴収計額
        Dim juumin As Decimal               '住民税課税額
        Dim koujo1 As Decimal               '控除額１
        Dim koujo2 As Decimal               '控除額２
        Dim koujo3 As Decimal               '控除額３
        Dim koujokei As Decimal             '控除額3つの計
        Dim shikyugaku As Decimal           '支給額
        Dim genkinshiharai As Decimal           '現金支払額
        Dim ginkouhurikomi As Decimal           '銀行振込額        
        <VBFixedString(6)> Dim shikyuhi As String           '支給日
        Dim hyoujunkenpo As Decimal             '標準健康保険料
        Dim hyoujunkousei As Decimal            '標準厚生年金料
        ''' <summary>
        ''' Double, unlike the other day counts, so a fractional number of days can be kept.
        ''' </summary>
        Dim kinmuhi As Double               '出勤日数
        Dim yukyuhi As Integer              '有休日数
        Dim yukyuzan As Integer             '有休残日数
        Dim tikoku As Integer               '遅刻早退分
        Dim jikesuu As Integer              '事休時間数
        Dim jikehun As Integer              '事休分数
        Dim jikehitanka As Decimal          '事休控除額
        ''' <summary>
        ''' Overtime hours and minutes are kept as fixed-width strings of 3 and 2 characters, not as
        ''' numbers. datashoki clears them with Space(3) and Space(2).
        ''' </summary>
        <VBFixedString(3)> Dim zanji As String              '残業時間
        <VBFixedString(2)> Dim zanhun As String             '残業分
        Dim zantanka As Decimal             '残業単価
        ''' <summary>
        ''' Integer here but Double in maeTGkyuyodata. datashoki(22) converts between them with
        ''' CInt, which rounds.
        ''' </summary>
        Dim kyuhi As Integer                '休日数
        Dim kyutanka As Decimal             '休日出勤単価
        Dim tyoukakunin As Integer          '帳票確認
        <VBFixedString(2)> Dim tyoutuki As String           '帳票作成月
        <VBFixedString(2)> Dim tyouhi As String             '帳票日付
        Dim tyougensen As Decimal           '標準賞与額から源泉所得税算出
        Dim dummyhikazei1 As Decimal
        Dim dummykoyou As Decimal
    End Structure
    ''' <summary>
    ''' Lists the same fields in the same order as TGkyuyodata, except that kyuhi is Double.
    ''' datashoki(21) clears the maekyuyo instance and datashoki(22) copies it into kyuyo. A field
    ''' added to either structure must also be added to the other and to Case 22, or its value will
    ''' not carry across.
    ''' </summary>
    Public Structure maeTGkyuyodata         '給与データの作成処理前用
        Dim nyukakunin As Integer           '確認 0:未済 1;完了 
        Dim shakyuku As Integer             '社員給区分
        Dim kihongaku As Decimal            '基本額
        Dim kihonkyu As Decimal             '基本給
        Dim ketukoujo As Decimal            '欠勤控除額
        Dim zangyou As Decimal              '残業額
        Dim kyugitu As Decimal              '休日出勤額
        Dim kaikin As Decimal               '皆勤手当
        Dim juutaku As Decimal              '住宅手当
        Dim kazoku As Decimal               '家族手当
        Dim sonota1 As Decimal              'その他手当1
        Dim sonota2 As Decimal              'その他手当2
        Dim tuukintuki As Integer           '通勤手当対象
        Dim tuukingaku As Decimal           '通勤手当額
        Dim tuukinku As Integer             '通勤手当区分
        Dim sougaku As Decimal              '総額計
        Dim hikazei0 As Decimal             '非課税額計
        Dim hikazei1 As Decimal             '通勤手当額
        Dim hikazei2 As Decimal
        Dim kazei As Decimal                '課税額計
        Dim kenpo As Decimal                '健康保険額
        Dim kaigo As Decimal                '介護保険額
        Dim kousei As Decimal               '厚生年金額
        Dim koyou As Decimal                '雇用保険料額
        Dim shakei As Decimal               '社会保険計額
        Dim genkazei As Decimal             '源泉所得税額
        Dim huyou As Integer                '扶養区分ワークエリア
        Dim gensen As Decimal               '源泉徴収計額
        Dim juumin As Decimal               '住民税課税額
        Dim koujo1 As Decimal               '控除額１
        Dim koujo2 As Decimal               '控除額２
        Dim koujo3 As Decimal               '控除額３
        Dim koujokei As Decimal             '控除額3つの計
        Dim shikyugaku As Decimal           '支給額
        Dim genkinshiharai As Decimal           '現金支払額
        Dim ginkouhurikomi As Decimal           '銀行振込額        
        <VBFixedString(6)> Dim shikyuhi As String           '支給日
        Dim hyoujunkenpo As Decimal             '標準健康保険料
        Dim hyoujunkousei As Decimal            '標準厚生年金料
        Dim kinmuhi As Double               '出勤日数
        Dim yukyuhi As Integer              '有休日数
        Dim yukyuzan As Integer             '有休残日数
        Dim tikoku As Integer               '遅刻早退分
        Dim jikesuu As Integer              '事休時間数
        Dim jikehun As Integer              '事休分数
        Dim jikehitanka As Decimal          '事休控除額
        <VBFixedString(3)> Dim zanji As String              '残業時間
        <VBFixedString(2)> Dim zanhun As String             '残業分
        Dim zantanka As Decimal             '残業単価
        ''' <summary>
        ''' Double here. In datashoki(22) CInt rounds halves to even, so 2.5 becomes 2 and 3.5
        ''' becomes 4 in kyuyo.kyuhi.
        ''' </summary>
        Dim kyuhi As Double                 '休日数
        Dim kyutanka As Decimal             '休日出勤単価
        Dim tyoukakunin As Integer          '帳票確認
        <VBFixedString(2)> Dim tyoutuki As String           '帳票作成月
        <VBFixedString(2)> Dim tyouhi As String             '帳票日付
        Dim tyougensen As Decimal           '標準賞与額から源泉所得税算出
        Dim dummyhikazei1 As Decimal
        Dim dummykoyou As Decimal
    End Structure
    ''' <summary>
    ''' Bonus record held in shouyo, zenshouyo and goukeishouyo. The rates shikyuritu and kintairitu
    ''' are Double while amounts are Decimal, so any product of the two needs a conversion to match
    ''' types.
    ''' </summary>
    Public Structure TGshouyodata           '（賞与）給与計算エリア
        Dim nyukakunin As Integer           '確認 0:未済 1;完了 
        Dim kihongaku As Decimal            '基本額
        Dim shikyuritu As Double            '支給率
        Dim kihonkyu As Decimal             '基本給（今は计算しない）
        Dim teate1 As Decimal               '（手当）
        Dim teate2 As Decimal
        Dim teate3 As Decimal
        Dim teate4 As Decimal
        Dim kintaikihon As Decimal          '勤労学生生基本額
        Dim kintairitu As Double            '　　　率
        Dim kintaigaku As Decimal           '　　　額
        Dim sougaku As Decimal              '総額計
        Dim kazei As Decimal                '課税額計
        Dim kenpo As Decimal                '健康保険額
        Dim kousei As Decimal               '厚生年金額
        Dim koyou As Decimal                '雇用保険料額
        Dim shakei As Decimal               '社会保険計額
        Dim genkazei As Decimal             '源泉所得税額
        Dim huyou As Integer                '扶養区分ワークエリア
        ''' <summary>
        ''' This rate is Decimal, unlike the Double rates above it in the same structure.
        ''' </summary>
        Dim gensenritu As Decimal           '所得税率
        Dim gensen As Decimal               '源泉徴収計額
        Dim koujo1 As Decimal               '控除額1
        Dim koujo2 As Decimal               '控除額2
        Dim koujo3 As Decimal               '控除額3
        Dim koujokei As Decimal             '控除額3つの計
        Dim shikyukingaku As Decimal
        Dim genkinshikyugaku As Decimal
        Dim ginkouhurikomigaku As Decimal

        <VBFixedString(6)> Dim shikyuhi As String           '支給日
        Dim tyoukakunin As Integer          '帳票確認
        <VBFixedString(2)> Dim tyoutuki As String           '帳票作成月
        <VBFixedString(2)> Dim tyouhi As String             '帳票日付
        Dim tyougensen As Decimal             '標準賞与額から源泉所得税算出
        Dim dummykoyou As Decimal

    End Structure
    ''' <summary>
    ''' Single record held in zenshokudata. datashoki(7) zeroes its amounts and space-fills its two
    ''' strings.
    ''' </summary>
    Public Structure TGzenshoku
        Dim nyukakunin As Integer '確認 0:未済 1;完了
        <VBFixedString(34)> Dim shogo As String '事業所名称
        <VBFixedString(40)> Dim tokoro As String '事業所住所       
        Dim kazei As Decimal '課税額計
        Dim shakei As Decimal '社会保険計額
        Dim genkazei As Decimal '源泉所得税額
        Dim huyou As Integer '扶養区分ワークエリア
        Dim gensen As Decimal '源泉徴収計額

    End Structure
    ''' <summary>
    ''' Record held in dummyhoudata and cleared by datashoki(3).
    ''' </summary>
    Public Structure TGhousyuu              '（給与処理）補助科目８項目データー作成
        Dim flag As Integer
        Dim houdatano As Integer                            '補助データー用番号
        <VBFixedString(6)> Dim siharaihi As String          '支払い日
        <VBFixedString(20)> Dim siharaisaki As String       '支払い先
        Dim nin As Integer                                   '人数
        Dim kingaku As Decimal                               '金額
        Dim gensen As Decimal                                '源泉所得税額
        Dim husoku As Decimal                                '不足税額
        Dim tyouka As Decimal                                   '調整控除額

    End Structure
    ''' <summary>
    ''' Unlike the other structures, this one has no VBFixedString fields, because ansyounyusen
    ''' stores it with Write and Input as delimited text. What matters when storing it is the order
    ''' of the fields, not their widths.
    ''' </summary>
    Public Structure TGsentaku              '選択処理の為のデーター作成
        Dim passkakunin As Integer                          'パスワード確認
        Dim kyupass As String                               'パスワードワーク
        Dim tansentaku As Integer                           '単独選択
        Dim menubangou As Integer                           '一段階前ワークエリア
        Dim henbangou As Integer
        Dim verno As String
    End Structure
    ''' <summary>
    ''' Rate record held in the shahodata array and in dummyhoudata's neighbour dummyshahodata. All
    ''' rates are Double. datashoki(8) zeroes dummyshahodata only, not the array.
    ''' </summary>
    Public Structure TGshahodata            '社会保険税率データー
        Dim tuki As Integer
        Dim kouseiritu As Double                            '厚生年金
        Dim kenporitu As Double                             '健康保険
        Dim kaigoritu As Double                             '介護保険
        Dim koyourituA As Double                            '雇用保険
        Dim koyourituB As Double
    End Structure
    ''' <summary>
    ''' Dependant entry held in the huyoudata array and in dummyhuyou. datashoki(6) clears all seven
    ''' array entries, and datashoki(11) clears dummyhuyou.
    ''' </summary>
    Public Structure TGhuyou                '扶養等の登録データ
        Dim kakunin As Integer
        <VBFixedString(5)> Dim honrounen As String
        <VBFixedString(20)> Dim simei As String             '氏名
        <VBFixedString(10)> Dim zoku As String              '続柄
        Dim seigen As Integer
        <VBFixedString(6)> Dim seihi As String
        Dim routoku As Integer
        Dim doukyo As Integer
        <VBFixedString(10)> Dim shoku As String             '職業
        Dim shougai As Integer
    End Structure
    ''' <summary>
    ''' Entry of the mynumberdata array. shamynumber is Int64, so it takes eight bytes wherever the
    ''' record is stored.
    ''' </summary>
    Public Structure TGhyoumynumber
        <VBFixedString(20)> Dim shanamae As String          '社員名前
        <VBFixedString(20)> Dim shahuri As String
        Dim shamynumber As Int64                            'MNUMBER
        Dim shakubun As Integer
    End Structure
    ''' <summary>
    ''' Entry of the kyudentoutal array. Here kamokucode is a 3-character string, whereas TGkamoku
    ''' and TGhojo hold their kamokucode as an Integer, so moving a code between them needs a
    ''' conversion.
    ''' </summary>
    Public Structure TGkyudentoutal                  '給与計算で書き込む個所
        Dim kakunin As Integer                      '0:返す書き込み　1:返済完了
        Dim kamokuno As Integer                   '補助科目
        <VBFixedString(3)> Dim kamokucode As String   '科目コード
        <VBFixedString(20)> Dim kamokumei As String         '科目名
        Dim hojono As Integer                    '補助項目
        Dim hojo As Integer                         '補助項目
        <VBFixedString(24)> Dim hojomei As String         '補助項目名
        Dim kingaku As Decimal                       '合　計
    End Structure
    ''' <summary>
    ''' Holds slots 1 to 9 plus the nyukakunin flag, while TGmynumberdata2 holds slots 10 to 15.
    ''' Together they cover the same 15 entries that datashoki(12) clears in mynumberdata(1) to
    ''' mynumberdata(15).
    ''' </summary>
    Public Structure TGmynumberdata1
        Dim nyukakunin As Integer           '確認クリヤー確認　0：確認 1:埋め込み確認
        <VBFixedString(20)> Dim shanamae1 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri1 As String          '社員名前
        Dim shamynumber1 As Int64                    'MNUMBER
        Dim shakubun1 As Integer
        <VBFixedString(20)> Dim shanamae2 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri2 As String          '社員名前
        Dim shamynumber2 As Int64                    'MNUMBER
        Dim shakubun2 As Integer
        <VBFixedString(20)> Dim shanamae3 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri3 As String          '社員名前
        Dim shamynumber3 As Int64                    'MNUMBER
        Dim shakubun3 As Integer
        <VBFixedString(20)> Dim shanamae4 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri4 As String          '社員名前
        Dim shamynumber4 As Int64                    'MNUMBER
        Dim shakubun4 As Integer
        <VBFixedString(20)> Dim shanamae5 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri5 As String          '社員名前
        Dim shamynumber5 As Int64                    'MNUMBER
        Dim shakubun5 As Integer
        <VBFixedString(20)> Dim shanamae6 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri6 As String          '社員名前
        Dim shamynumber6 As Int64                    'MNUMBER
        Dim shakubun6 As Integer
        <VBFixedString(20)> Dim shanamae7 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri7 As String          '社員名前
        Dim shamynumber7 As Int64                    'MNUMBER
        Dim shakubun7 As Integer
        <VBFixedString(20)> Dim shanamae8 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri8 As String          '社員名前
        Dim shamynumber8 As Int64                    'MNUMBER
        Dim shakubun8 As Integer
        <VBFixedString(20)> Dim shanamae9 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri9 As String          '社員名前
        Dim shamynumber9 As Int64                    'MNUMBER
        Dim shakubun9 As Integer
    End Structure
    ''' <summary>
    ''' Continues the slot numbering from TGmynumberdata1 at 10 and has no flag field of its own.
    ''' </summary>
    Public Structure TGmynumberdata2
        <VBFixedString(20)> Dim shanamae10 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri10 As String          '社員名前
        Dim shamynumber10 As Int64                    'MNUMBER
        Dim shakubun10 As Integer
        <VBFixedString(20)> Dim shanamae11 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri11 As String          '社員名前
        Dim shamynumber11 As Int64                    'MNUMBER
        Dim shakubun11 As Integer
        <VBFixedString(20)> Dim shanamae12 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri12 As String          '社員名前
        Dim shamynumber12 As Int64                    'MNUMBER
        Dim shakubun12 As Integer
        <VBFixedString(20)> Dim shanamae13 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri13 As String          '社員名前
        Dim shamynumber13 As Int64                    'MNUMBER
        Dim shakubun13 As Integer
        <VBFixedString(20)> Dim shanamae14 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri14 As String          '社員名前
        Dim shamynumber14 As Int64                    'MNUMBER
        Dim shakubun14 As Integer
        <VBFixedString(20)> Dim shanamae15 As String         '社員名前     
        <VBFixedString(20)> Dim shahuri15 As String          '社員名前
        Dim shamynumber15 As Int64                    'MNUMBER
        Dim shakubun15 As Integer
    End Structure
    ''' <summary>
    ''' Record whose hours and minutes are 3- and 2-character strings, the same widths as zanji and
    ''' zanhun in the pay record.
    ''' </summary>
    Public Structure TGkyujitudata                            '休日の登録エリア
        Dim nyukakunin As Integer                             '入力確認
        <VBFixedString(3)> Dim kyujitu_ji As String           '休日登録　時間
        <VBFixedString(2)> Dim kyujitu_hun As String          '休日　登録　分
    End Structure
    ''' <summary>
    ''' A VB array bound is the upper index, so kyudentoutal and kamoku each hold 198 entries,
    ''' numbered 0 to 197.
    ''' </summary>
    Public kyudentoutal(197) As TGkyudentoutal
    ''' <summary>
    ''' namae has 101 entries, 0 to 100. hojo below has 100 entries, 0 to 99.
    ''' </summary>
    Public namae(100) As TGnamaedata
    Public kamoku(197) As TGkamoku
    Public menusentaku As Dgenzeimenu.datateigi.TGsentaku
    ''' <summary>
    ''' kyudenkamoku holds 13 entries, 0 to 12, and shodenkamoku holds 10 entries, 0 to 9, both of
    ''' the same TGkamoku type as kamoku.
    ''' </summary>
    Public kyudenkamoku(12) As TGkamoku
    Public shodenkamoku(9) As TGkamoku
    Public hojo(99) As TGhojo
    ''' <summary>
    ''' The bounds give 26 entries here, 21 in shouyoteate and 5 in shomeishou.
    ''' </summary>
    <VBFixedString(10)> Public kyuyoteate(25) As String
    <VBFixedString(10)> Public shouyoteate(20) As String
    ''' <summary>
    ''' Holds 13 entries, indexes 0 to 12. datashoki does not reset this array.
    ''' </summary>
    Public shahodata(12) As TGshahodata
    <VBFixedString(10)> Public shomeishou(4) As String
    ''' <summary>
    ''' Holds seven entries, 0 to 6, and datashoki(6) walks every one of them.
    ''' </summary>
    Public huyoudata(6) As TGhuyou
    Public goukei_innsatu_flag As Integer                     '(全部数字　合計行印刷）
    ''' <summary>
    ''' datadrv, HDdrv and Bakkudrv are set by drvkakunin. Fname is the folder prefix that
    ''' ansyounyusen and kaidatanyusen put in front of their file names, and drvkakunin empties it.
    ''' </summary>
    Public datadrv As String
    Public HDdrv As String
    Public Bakkudrv As String
    Public Fname As String
    Public Dname As String
    Public page As Integer                                    '印刷ページカウンター
    ''' <summary>
    ''' kaidatanyusen reads and writes kaidata, and datashoki(0) clears it. zenkaidata has the same
    ''' layout but is not touched by the routines in this module.
    ''' </summary>
    Public kaidata As TGkaishadata
    Public zenkaidata As TGkaishadata
    Public kojindata As TGkojinkisodata                       '個人データの為の表示と書き込みエリア
    ''' <summary>
    ''' datashoki(1) clears kyuyo and datashoki(22) fills it from maekyuyo.
    ''' </summary>
    Public kyuyo As TGkyuyodata                               '給与データの表示と書き込みエリア
    Public maekyuyo As maeTGkyuyodata                         '給与データの作成処理前の用の表示する
    Public zenkyuyo As TGkyuyodata
    ''' <summary>
    ''' datashoki(2) clears shouyo. zenshouyo and goukeishouyo are not reset by datashoki.
    ''' </summary>
    Public shouyo As TGshouyodata                             '賞与データの表示と書き込みエリア
    Public zenshouyo As TGshouyodata
    ''' <summary>
    ''' datashoki(10) clears nentyoudata. goukeinentyoudata is not reset there.
    ''' </summary>
    Public nentyoudata As TGnentyouteigi
    Public goukeinentyoudata As TGnentyouteigi                '年調データの為の用の 計の書き込みエリア
    Public kahusokugoukei As Decimal
    Public kazeikingoukei As Decimal
    Public dummynamae As TGnamaedata
    Public namaemax As Integer
    Public namaeno As Integer
    Public nyutabindex As Integer
    Public dummyhyoujunkenpo As Decimal
    Public dummyhyoujunkousei As Decimal
    Public kakuninflag As Integer
    Public dummykamoku As TGkamoku
    Public filekamoku As TGkamoku
    Public kamokuno As Integer                         '項目数
    Public kamokuhenno As Integer                             '科目の変更に参照する項目番号
    Public filehojo As TGhojo
    Public senhojomax As Integer
    Public hojono As Integer
    Public hojohenno As Integer
    Public genzaidatano As Integer

    Public utiwakeflag As Integer                            '  打ち分けフラグ
    Public sentakushano As Integer
    Public genzainamaeno As Integer
    Public shano1 As Integer
    Public shano2 As Integer
    Public shainbangou As Integer
    ''' <summary>
    ''' Fixed width of 2 only matters if this field is written with the file functions; in memory it
    ''' can hold any length.
    ''' </summary>
    <VBFixedString(2)> Public keisannen As String
    Public dummytuki As Integer
    Public genkeisantuki As String
    Public keisantuki As Integer
    Public shouyokoumokuno As Integer
    Public genshikyutuki As String
    Public shikyutuki As Integer
    Public dummyshikyuhi As Integer
    <VBFixedString(6)> Public shikyuhi As String
    Public dummyshahodata As TGshahodata
    Public prnban As Integer
    Public dummyhoudata As TGhousyuu
    Public dummyhuyou As Dgenzeimenu.datateigi.TGhuyou
    Public dummykyuyo As TGkyuyodata
    Public zenshokudata As TGzenshoku
    Public goukeikyuyo As TGkyuyodata
    Public goukeishouyo As TGshouyodata
    <VBFixedString(2)> Public kijunsyorinen As String
    ''' <summary>
    ''' Holds 16 entries, 0 to 15. datashoki(12) clears only 1 to 15, so entry 0 keeps its previous
    ''' contents.
    ''' </summary>
    Public mynumberdata(15) As TGhyoumynumber
    Public dummymynumber1 As TGmynumberdata1
    Public dummymynumber2 As TGmynumberdata2
    Public maeheight As Integer
    Public maewidth As Integer
    Public goheight As Integer
    Public gowidth As Integer
    ''' <summary>
    ''' Holds four entries, indexes 0 to 3.
    ''' </summary>
    Public santeituki(3) As Integer
    Public karitoutal As Decimal                              '０３仮登録資料データから用
    Public kasitoutal As Decimal
    Public dennen As Integer
    Public dentuki As Integer
    Public denhi As Integer
    Public ansyoukakunin As Integer
    Public databasho As String
    Public Const cdnen As String = "7"
    Public Const henkou As Integer = 1
    Public Const riyouseigen As String = "99/06"
    Public henkoutuki As Integer
    ''' <summary>
    ''' Scales every control under hparent, at any depth, from a base size of xwidth by xheight to a
    ''' target of ywidth by yheight. Each Width, Height, Left and Top is multiplied by the smaller
    ''' of the two ratios, so proportions are kept. Fonts are scaled by the same ratio, with
    ''' textsize added for NorraNex.textex controls and 1 subtracted for all others. Calling it
    ''' twice on the same form scales again from the already changed sizes.
    ''' </summary>
    Public Sub kakudai(ByVal hparent As Control, ByVal xwidth As Integer, ByVal xheight As Integer, ByVal ywidth As Integer, ByVal yheight As Integer, ByVal textsize As Single)
        Dim lrate As Single '新しい値
        Dim ctrl As Control 'ループ用
        ' The "/" operator on these Integers gives Double results. If xwidth or xheight is 0, the
        ' ratios are infinite or NaN and the CType to Integer below throws OverflowException.
        For Each ctrl In hparent.Controls
            ' Children are scaled before their parent. Their positions are relative to the parent,
            ' so they use the same ratio and do not depend on the parent's new size.
            If ctrl.HasChildren = True Then
                kakudai(ctrl, xwidth, xheight, ywidth, yheight, textsize)
            End If
            ' Together the two branches pick the smaller ratio. Going from 800x600 to 1600x900
            ' gives 2.0 and 1.5, so 1.5 is used and a control 100 wide becomes 150 wide.
            lrate = ctrl.Width 'サイズ変更
            If (ywidth / xwidth) < (yheight / xheight) Then
                ' CType to Integer rounds halves to even, so 150.5 becomes 150 and 151.5 becomes
                ' 152. Repeated scaling can therefore drift by a pixel.
                ctrl.Width = CType(lrate * ywidth / xwidth, Integer)
            Else
                ctrl.Width = CType(lrate * yheight / xheight, Integer)
            End If

            ' The test is written the other way round from the width test, but it still picks the
            ' smaller ratio, so width and height always use the same factor.
            lrate = ctrl.Height 'そのまま操作
            If (yheight / xheight) < (ywidth / xwidth) Then
                ctrl.Height = CType(lrate * yheight / xheight, Integer)
            Else
                ctrl.Height = CType(lrate * ywidth / xwidth, Integer)
            End If
            '左上端座標を補正する
            lrate = ctrl.Left 'サイズ変更
            ' Left is scaled by the same smaller ratio. With a ratio of 1.5, a control at Left 40
            ' moves to 60.
            If (ywidth / xwidth) < (yheight / xheight) Then
                ctrl.Left = CType(lrate * ywidth / xwidth, Integer)
            Else
                ctrl.Left = CType(lrate * yheight / xheight, Integer)
            End If

            lrate = ctrl.Top 'そのまま操作
            ' Top uses the same smaller ratio as Height, so the vertical spacing grows in step
            ' with the control heights.
            If (yheight / xheight) < (ywidth / xwidth) Then
                ctrl.Top = CType(lrate * yheight / xheight, Integer)
            Else
                ctrl.Top = CType(lrate * ywidth / xwidth, Integer)
            End If

            ' This is an exact type test, so a class derived from NorraNex.textex does not match and
            ' takes the minus-one rule. Each control receives its own Font object here, so a later
            ' font change on its container does not reach it.
            If ctrl.GetType Is GetType(NorraNex.textex) Then

                ' The textex font becomes size times ratio plus textsize. At a ratio of 1.5 and
                ' size 9 that is 13.5 + textsize. A negative textsize that brings the result to 0
                ' or below makes the Font constructor throw.
                If (yheight / xheight) < (ywidth / xwidth) Then
                    ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size * yheight / xheight + textsize, ctrl.Font.Style)
                Else
                    ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size * ywidth / xwidth + textsize, ctrl.Font.Style)
                End If
            Else
                ' Every other control gets size times ratio minus 1. At a ratio of 1.5 and size 9
                ' that is 12.5. A small font at a small ratio, such as size 1 at ratio 1, reaches
                ' 0 and the Font constructor throws.
                If (yheight / xheight) < (ywidth / xwidth) Then
                    ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size * yheight / xheight - 1, ctrl.Font.Style)
                Else
                    ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size * ywidth / xwidth - 1, ctrl.Font.Style)
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Resets or copies one global record, chosen by a; codes that no Case lists do nothing.
    ''' Numeric fields are set to 0 and most fixed strings to Space(width), although some cases use
    ''' "" instead. Fields that a case does not name keep their previous values: Case 1 does not set
    ''' dummyhikazei1, and Cases 21 and 22 do not set either dummy field.
    ''' </summary>
    Public Sub datashoki(ByVal a As Integer)
        Dim x As Integer
        Select Case a
            Case 0
                ' Each string is filled to its declared width: kfile 2, shogo 34, tokoro1 and
                ' tokoro2 40. The in-memory lengths then match the VBFixedString layout that
                ' kaidatanyusen stores.
                kaidata.kfile = Space(2)
                kaidata.maxsha = 0
                kaidata.nen = Space(2)
                kaidata.kcode = 0
                kaidata.mynumber = 0
                kaidata.shogo = Space(34)
                kaidata.yuu1 = Space(3)
                kaidata.yuu2 = Space(4)
                kaidata.tokoro1 = Space(40)
                kaidata.tokoro2 = Space(40)
                kaidata.shahoku = 0
                kaidata.koyouku = 0
                kaidata.rituku = 0
                kaidata.shouyokai = 0
                kaidata.tokoujomax = 0
                kaidata.zeimushomei = Space(10)
                kaidata.zeimushoban = Space(8)
                kaidata.zeimushoseiriban = Space(8)
                kaidata.denwa = Space(13)
                kaidata.maxhojo = 0
                kaidata.maxhoudata = 0
                kaidata.maxhoumei = 0
            Case 1
                ' Zeroes every amount and count in kyuyo, space-fills shikyuhi, zanji, zanhun,
                ' tyoutuki and tyouhi to widths 6, 3, 2, 2 and 2, and sets dummykoyou to 0.
                kyuyo.nyukakunin = 0   '確認 0:未済 1;完了 
                kyuyo.shakyuku = 0             '社員給区分
                kyuyo.kihongaku = 0          '基本額
                kyuyo.kihonkyu = 0           '基本給
                kyuyo.ketukoujo = 0          '欠勤控除額
                kyuyo.zangyou = 0            '残業額
                kyuyo.kyugitu = 0            '休日出勤額
                kyuyo.kaikin = 0             '皆勤手当
                kyuyo.juutaku = 0          '住宅手当
                kyuyo.kazoku = 0             '家族手当
                kyuyo.sonota1 = 0             'その他手当1
                kyuyo.sonota2 = 0             'その他手当2
                kyuyo.tuukintuki = 0        '通勤手当対象
                kyuyo.tuukingaku = 0        '通勤手当額
                kyuyo.tuukinku = 0        '通勤手当区分
                kyuyo.sougaku = 0           '総額計
                kyuyo.hikazei0 = 0          '非課税額計
                kyuyo.hikazei1 = 0          '通勤手当額
                kyuyo.hikazei2 = 0          '(知らない人）
                kyuyo.kazei = 0             '課税額計
                kyuyo.kenpo = 0             '健康保険額
                kyuyo.kaigo = 0               '介護保険額
                kyuyo.kousei = 0            '厚生年金額
                kyuyo.koyou = 0             '雇用保険料額
                kyuyo.shakei = 0            '社会保険計額
                kyuyo.genkazei = 0          '源泉所得税額
                kyuyo.huyou = 0             '扶養区分ワークエリア
                kyuyo.gensen = 0            '源泉徴収計額
                kyuyo.juumin = 0            '住民税課税額
                kyuyo.koujo1 = 0            '控除額１
                kyuyo.koujo2 = 0            '控除額２
                kyuyo.koujo3 = 0            '控除額３
                kyuyo.koujokei = 0          '控除額3つの計
                kyuyo.shikyugaku = 0        '支給額
                kyuyo.genkinshiharai = 0        '現金支払額
                kyuyo.ginkouhurikomi = 0        '銀行振込額
                kyuyo.shikyuhi = Space(6)       '支給日
                kyuyo.hyoujunkenpo = 0          '標準健康保険料
                kyuyo.hyoujunkousei = 0         '標準厚生年金料
                kyuyo.kinmuhi = 0            '出勤日数
                kyuyo.yukyuhi = 0          '有休日数
                kyuyo.yukyuzan = 0         '有休残日数
                kyuyo.tikoku = 0           '遅刻早退分
                kyuyo.jikesuu = 0          '事休時間数
                kyuyo.jikehun = 0          '事休分数
                kyuyo.jikehitanka = 0         '事休控除額
                kyuyo.zanji = Space(3)         '残業時間
                kyuyo.zanhun = Space(2)        '残業分
                kyuyo.zantanka = 0          '残業単価
                kyuyo.kyuhi = 0           '休日数
                kyuyo.kyutanka = 0          '休日出勤単価
                kyuyo.tyoukakunin = 0   '帳票確認
                kyuyo.tyoutuki = Space(2)      '帳票作成月
                kyuyo.tyouhi = Space(2)        '帳票日付
                kyuyo.tyougensen = 0        '標準賞与額から源泉所得税算出
                kyuyo.dummykoyou = 0

            ' Clears maekyuyo in the same way that Case 1 clears kyuyo, but it does not set
            ' dummykoyou or dummyhikazei1.
            Case 21
                maekyuyo.nyukakunin = 0   '確認 0:未済 1;完了 
                maekyuyo.shakyuku = 0             '社員給区分
                maekyuyo.kihongaku = 0          '基本額
                maekyuyo.kihonkyu = 0           '基本給
                maekyuyo.ketukoujo = 0          '欠勤控除額
                maekyuyo.zangyou = 0            '残業額
                maekyuyo.kyugitu = 0            '休日出勤額
                maekyuyo.kaikin = 0             '皆勤手当
                maekyuyo.juutaku = 0          '住宅手当
                maekyuyo.kazoku = 0             '家族手当
                maekyuyo.sonota1 = 0             'その他手当1
                maekyuyo.sonota2 = 0             'その他手当2
                maekyuyo.tuukintuki = 0        '通勤手当対象
                maekyuyo.tuukingaku = 0        '通勤手当額
                maekyuyo.tuukinku = 0        '通勤手当区分
                maekyuyo.sougaku = 0           '総額計
                maekyuyo.hikazei0 = 0          '非課税額計
                maekyuyo.hikazei1 = 0          '通勤手当額
                maekyuyo.hikazei2 = 0          '(知らない人）
                maekyuyo.kazei = 0             '課税額計
                maekyuyo.kenpo = 0             '健康保険額
                maekyuyo.kaigo = 0               '介護保険額
                maekyuyo.kousei = 0            '厚生年金額
                maekyuyo.koyou = 0             '雇用保険料額
                maekyuyo.shakei = 0            '社会保険計額
                maekyuyo.genkazei = 0          '源泉所得税額
                maekyuyo.huyou = 0             '扶養区分ワークエリア
                maekyuyo.gensen = 0            '源泉徴収計額
                maekyuyo.juumin = 0            '住民税課税額
                maekyuyo.koujo1 = 0            '控除額１
                maekyuyo.koujo2 = 0            '控除額２
                maekyuyo.koujo3 = 0            '控除額３
                maekyuyo.koujokei = 0          '控除額3つの計
                maekyuyo.shikyugaku = 0        '支給額
                maekyuyo.genkinshiharai = 0        '現金支払額
                maekyuyo.ginkouhurikomi = 0        '銀行振込額
                maekyuyo.shikyuhi = Space(6)       '支給日
                maekyuyo.hyoujunkenpo = 0          '標準健康保険料
                maekyuyo.hyoujunkousei = 0         '標準厚生年金料
                maekyuyo.kinmuhi = 0            '出勤日数
                maekyuyo.yukyuhi = 0          '有休日数
                maekyuyo.yukyuzan = 0         '有休残日数
                maekyuyo.tikoku = 0           '遅刻早退分
                maekyuyo.jikesuu = 0          '事休時間数
                maekyuyo.jikehun = 0          '事休分数
                maekyuyo.jikehitanka = 0         '事休控除額
                maekyuyo.zanji = Space(3)         '残業時間
                maekyuyo.zanhun = Space(2)        '残業分
                maekyuyo.zantanka = 0          '残業単価
                maekyuyo.kyuhi = 0           '休日数
                maekyuyo.kyutanka = 0          '休日出勤単価
                maekyuyo.tyoukakunin = 0   '帳票確認
                maekyuyo.tyoutuki = Space(2)      '帳票作成月
                maekyuyo.tyouhi = Space(2)        '帳票日付
                maekyuyo.tyougensen = 0        '標準賞与額から源泉所得税算出

            ' Copies maekyuyo into kyuyo one field at a time. The two structures are different
            ' types, so a single assignment cannot be used. Only the fields listed here are
            ' carried across.
            Case 22
                kyuyo.nyukakunin = maekyuyo.nyukakunin   '確認 0:未済 1;完了 
                kyuyo.shakyuku = maekyuyo.shakyuku            '社員給区分
                kyuyo.kihongaku = maekyuyo.kihongaku          '基本額
                kyuyo.kihonkyu = maekyuyo.kihonkyu          '基本給
                kyuyo.ketukoujo = maekyuyo.ketukoujo          '欠勤控除額
                kyuyo.zangyou = maekyuyo.zangyou            '残業額
                kyuyo.kyugitu = maekyuyo.kyugitu            '休日出勤額
                kyuyo.kaikin = maekyuyo.kaikin             '皆勤手当
                kyuyo.juutaku = maekyuyo.juutaku          '住宅手当
                kyuyo.kazoku = maekyuyo.kazoku             '家族手当
                kyuyo.sonota1 = maekyuyo.sonota1            'その他手当1
                kyuyo.sonota2 = maekyuyo.sonota2             'その他手当2
                kyuyo.tuukintuki = maekyuyo.tuukintuki        '通勤手当対象
                kyuyo.tuukingaku = maekyuyo.tuukingaku        '通勤手当額
                kyuyo.tuukinku = maekyuyo.tuukinku          '通勤手当区分
                kyuyo.sougaku = maekyuyo.sougaku           '総額計
                kyuyo.hikazei0 = maekyuyo.hikazei0          '非課税額計
                kyuyo.hikazei1 = maekyuyo.hikazei1          '通勤手当額
                kyuyo.hikazei2 = maekyuyo.hikazei2          '(知らない人）
                kyuyo.kazei = maekyuyo.kazei             '課税額計
                kyuyo.kenpo = maekyuyo.kenpo              '健康保険額
                kyuyo.kaigo = maekyuyo.kaigo                '介護保険額
                kyuyo.kousei = maekyuyo.kousei            '厚生年金額
                kyuyo.koyou = maekyuyo.koyou              '雇用保険料額
                kyuyo.shakei = maekyuyo.shakei             '社会保険計額
                kyuyo.genkazei = maekyuyo.genkazei         '源泉所得税額
                kyuyo.huyou = maekyuyo.huyou             '扶養区分ワークエリア
                kyuyo.gensen = maekyuyo.gensen             '源泉徴収計額
                kyuyo.juumin = maekyuyo.juumin             '住民税課税額
                kyuyo.koujo1 = maekyuyo.koujo1              '控除額１
                kyuyo.koujo2 = maekyuyo.koujo2              '控除額２
                kyuyo.koujo3 = maekyuyo.koujo3              '控除額３
                kyuyo.koujokei = maekyuyo.koujokei           '控除額3つの計
                kyuyo.shikyugaku = maekyuyo.shikyugaku         '支給額
                kyuyo.genkinshiharai = maekyuyo.genkinshiharai         '現金支払額
                kyuyo.ginkouhurikomi = maekyuyo.ginkouhurikomi         '銀行振込額
                kyuyo.shikyuhi = maekyuyo.shikyuhi          '支給日
                kyuyo.hyoujunkenpo = maekyuyo.hyoujunkenpo      '標準健康保険料
                kyuyo.hyoujunkousei = maekyuyo.hyoujunkousei       '標準厚生年金料
                kyuyo.kinmuhi = maekyuyo.kinmuhi             '出勤日数
                kyuyo.yukyuhi = maekyuyo.yukyuhi            '有休日数
                kyuyo.yukyuzan = maekyuyo.yukyuzan            '有休残日数
                kyuyo.tikoku = maekyuyo.tikoku              '遅刻早退分
                kyuyo.jikesuu = maekyuyo.jikesuu            '事休時間数
                kyuyo.jikehun = maekyuyo.jikehun             '事休分数
                kyuyo.jikehitanka = maekyuyo.jikehitanka        '事休控除額
                kyuyo.zanji = maekyuyo.zanji             '残業時間
                kyuyo.zanhun = maekyuyo.zanhun             '残業分
                kyuyo.zantanka = maekyuyo.zantanka         '残業単価
                ' The one type change in the copy: a Double count becomes an Integer through CInt,
                ' which rounds halves to even, so 1.5 becomes 2 and 0.5 becomes 0.
                kyuyo.kyuhi = CInt(maekyuyo.kyuhi)               '休日数
                kyuyo.kyutanka = maekyuyo.kyutanka        '休日出勤単価
                kyuyo.tyoukakunin = maekyuyo.tyoukakunin        '帳票確認
                kyuyo.tyoutuki = maekyuyo.tyoutuki        '帳票作成月
                kyuyo.tyouhi = maekyuyo.tyouhi            '帳票日付
                kyuyo.tyougensen = maekyuyo.tyougensen     '標準賞与額から源泉所得税算出


            ' Clears shouyo. The three fixed-width strings are set to "" here instead of Space(n),
            ' and dummykoyou is left unchanged.
            Case 2                                       '賞与（給与データー）
                shouyo.nyukakunin = 0     '確認 0:未済 1;完了 
                shouyo.kihongaku = 0          '基本額
                shouyo.shikyuritu = 0         '支給率
                shouyo.kihonkyu = 0           '基本給
                shouyo.teate1 = 0               '手当
                shouyo.teate2 = 0
                shouyo.teate3 = 0
                shouyo.teate4 = 0
                shouyo.kintaikihon = 0          '勤学生額
                shouyo.kintairitu = 0        '　　　率
                shouyo.kintaigaku = 0        '　　　額
                shouyo.sougaku = 0           '総額計
                shouyo.kazei = 0             '課税額計
                shouyo.kenpo = 0             '健康保険額
                shouyo.kousei = 0            '厚生年金額
                shouyo.koyou = 0             '雇用保険料額
                shouyo.shakei = 0            '社会保険計額
                shouyo.genkazei = 0          '源泉所得税額
                shouyo.huyou = 0             '扶養区分ワークエリア
                shouyo.gensenritu = 0         '所得税率
                shouyo.gensen = 0            '源泉徴収計額
                shouyo.koujo1 = 0            '控除額１
                shouyo.koujo2 = 0            '控除額２
                shouyo.koujo3 = 0            '控除額３
                shouyo.koujokei = 0          '控除額3つの計
                shouyo.shikyukingaku = 0
                shouyo.genkinshikyugaku = 0
                shouyo.ginkouhurikomigaku = 0
                shouyo.shikyuhi = ""       '支給日 
                shouyo.tyoukakunin = 0    '帳票確認
                shouyo.tyoutuki = ""                '帳票作成月
                shouyo.tyouhi = ""        '帳票日付
                shouyo.tyougensen = 0       '標準賞与額から源泉所得税算出
            ' Clears dummyhoudata. siharaihi gets Space(6), but siharaisaki is not set by this
            ' case.
            Case 3                  '給与処理の補助科目の１から８　，追加や減額がない
                dummyhoudata.flag = 0      '(利害関係者がの補助科目の妥当性のため)
                dummyhoudata.houdatano = 0                            '補助データー用番号
                dummyhoudata.siharaihi = Space(6)          '支払い日
                dummyhoudata.nin = 0                                  '人数
                dummyhoudata.kingaku = 0                              '金額
                dummyhoudata.gensen = 0                               '源泉所得税額
                dummyhoudata.husoku = 0                               '不足税額
                dummyhoudata.tyouka = 0
            ' Clears filehojo, with a single space in senkana and 24 spaces in hojomei, matching
            ' their declared widths.
            Case 4                        '補助補助科目（１F・２F）
                filehojo.hojono = 0
                filehojo.kakunin = 0
                filehojo.hojo = 0
                filehojo.kamokuno = 0
                filehojo.kamokucode = 0
                filehojo.senkana = Space(1)                       'フラグ
                filehojo.hojomei = Space(24)

            ' Clears kojindata. Every string field gets Space(n) equal to its declared width, for
            ' example 20 for the names and 40 for each address line.
            Case 5

                kojindata.nyukakunin = 0                  '確認 0:未済 1;完了
                kojindata.shano = 0                               '社員番号
                kojindata.shacode = 0                             '社員コード
                kojindata.shakubun = 0                            '社員コード
                kojindata.shanamae = Space(20)                    '社員コード
                kojindata.shahuri = Space(20)                     '社員コード
                kojindata.shaseigen = 0                           '性別制限
                kojindata.shaseinen = Space(6)                    '性別
                kojindata.shaseibetu = 0                          '性別
                kojindata.shayuu = Space(8)                     '所属事業所
                kojindata.shatokoro1 = Space(40)                   '社員住所
                kojindata.shatokoro2 = Space(40)                  '社員住所
                kojindata.shayaku = 0                             '役職名
                kojindata.shakyuku = 0                            '年月給区分
                kojindata.shazeiku = 0                            '税率区分
                kojindata.shatuukinku = 0                         '通勤区分
                kojindata.shashahoku = 0                          '社保資格区分
                kojindata.shakoyouku = 0                          '雇用資格区分
                kojindata.shanyugen = 0                           '入社年限
                kojindata.shanyusha = Space(6)                    '入社 年月
                kojindata.shataigen = 0                           '退社年限
                kojindata.shataisha = Space(6)                    '退社 年月
                kojindata.kkamokuno = 0                           '科目ID
                kojindata.kkamokucode = 0                      '科目コード
                kojindata.kkamokumei = Space(20)                  '科目名
                kojindata.skamokuno = 0                           '科目ID
                kojindata.skamokucode = 0                      '科目コード
                kojindata.skamokumei = Space(20)                  '科目名
                kojindata.shadenwa = Space(17)                    '電話番号
                kojindata.ginkoukubun = 0                         '銀行表示区分
                kojindata.ginkoumei = Space(16)                   '銀行名
                kojindata.ginkousiten = Space(16)                 '支店名
                kojindata.ginkoushurui = 0                        '銀行種類
                kojindata.ginkoukouzano = Space(7)                '口座番号
                kojindata.ginkoukouzamei = Space(20)              '口座名義
            ' Walks all seven entries of huyoudata, 0 to 6, and resets each entry's fields to 0 or
            ' to spaces of its declared width.
            Case 6                              '婦優等のデータ
                For x = 0 To 6
                    huyoudata(x).kakunin = 0                '書き込んだ形跡がない
                    huyoudata(x).honrounen = Space(5)       '社員旧和暦西暦年月自由入力
                    huyoudata(x).simei = Space(20)          '社員氏名
                    huyoudata(x).zoku = Space(10)           '社員続柄
                    huyoudata(x).seigen = 0                 '個人番号通知カード個人正月あり
                    huyoudata(x).seihi = Space(6)           '性別自由入力
                    huyoudata(x).routoku = 0                '老人年齢未到達0：70歳以下 1:70歳以上 2:国外非居住親族対象 4:所番年齢区分 特別控除（配偶者）0:給与所得者の対象だけあり 1:給与所得者以外あり
                    huyoudata(x).doukyo = 0                 '同居区分の婦判定確認0：被扶養者 1：配偶者
                    huyoudata(x).shoku = Space(10)           '職業１：大学等の学生 2:専門学校生等 4:生計を共にする配偶者その他 8:その他
                    huyoudata(x).shougai = 0                '障碍区分特別控除（配偶者）0:対象なし 1:年末時点に60歳以上 2:非居住者に係わる国外年 4:70歳以上の老人扶養親族
                Next x
            ' Clears zenshokudata, filling shogo with 34 spaces and tokoro with 40.
            Case 7
                zenshokudata.nyukakunin = 0 '確認 0:未済 1;完了
                zenshokudata.shogo = Space(34)                     '社員コード
                zenshokudata.tokoro = Space(40)                  '所属事業所
                zenshokudata.kazei = 0       '課税額計
                zenshokudata.shakei = 0      '社会保険計額
                zenshokudata.genkazei = 0    '源泉所得税額
                zenshokudata.huyou = 0                            '扶養区分ワークエリア
                zenshokudata.gensen = 0      '源泉徴収計額
            ' Clears only dummyshahodata; the shahodata array itself is not changed by any case
            ' here.
            Case 8                                       '（会社）社会保険　備考欄のデータ
                dummyshahodata.tuki = 0                           '月
                dummyshahodata.kouseiritu = 0                     '厚生年金
                dummyshahodata.kenporitu = 0                      '健康保険
                dummyshahodata.kaigoritu = 0                      '介護保険
                dummyshahodata.koyourituA = 0                      '雇用保険A
                dummyshahodata.koyourituB = 0                     '雇用保険B
            ' Clears filekamoku, with 20 spaces for kamokumei and 24 for hojomei.
            Case 9
                filekamoku.kakunin = 0
                filekamoku.kamokuno = 0
                filekamoku.kamokucode = 0
                filekamoku.kamokumei = Space(20)
                filekamoku.hojono = 0
                filekamoku.hojo = 0
                filekamoku.hojomei = Space(24)
            ' Clears nentyoudata. honsyotoku is set twice, which leaves the same result, and the
            ' three tekiyou lines each get 24 spaces.
            Case 10 '年調の収録項目全て
                nentyoudata.nentyouku = 0

                nentyoudata.kyuyo = 0 '給有所計源泉所得税の源泉徴収票の(2)欄 
                nentyoudata.shouyo = 0 '(2-2)賞与額の合計
                nentyoudata.kyukei = 0 '給有所計源泉所得税の源泉徴収票の(28)欄 
                nentyoudata.kyugen = 0 '所得控除額計の(29)欄
                nentyoudata.shougen = 0 '(1Zの所得税の源泉徴収票から税金の年額）
                nentyoudata.genkei = 0 '減税額(経由)計
                nentyoudata.tyou_mae_kyukoujogo = 0 '調整控除前差引所得税額
                nentyoudata.kyu_tyou_kubun = 0 '給調整控除区分

                nentyoudata.kyu_tyou_koujo = 0 '給調整控除額
                nentyoudata.kyukoujogo = 0 '給控除後税額
                nentyoudata.kyushaho = 0 '給出産育児一時金
                nentyoudata.sinkokushaho = 0 '(9)給源泉徴収税額（市民税）
                nentyoudata.shoukibo = 0 '小規模企業共済等　を手入力のため？
                nentyoudata.sin_seiitupansisyutu = 0
                nentyoudata.sin_seiitupankoujo = 0 '給生命保険料控除額
                nentyoudata.kyu_seiitupansisyutu = 0
                nentyoudata.kyu_seiitupankoujo = 0
                nentyoudata.seiitupankoujo = 0 '給生命保険料控除額
                nentyoudata.seikaigosisyutu = 0
                nentyoudata.seikaigokoujo = 0
                nentyoudata.sin_seinenkinsisyutu = 0
                nentyoudata.sin_seinenkinkoujo = 0
                nentyoudata.kyu_seinenkinsisyutu = 0
                nentyoudata.kyu_seinenkinkoujo = 0
                nentyoudata.seinenkinkoujo = 0 '給生命保険料控除額
                nentyoudata.seimeikoujo = 0
                nentyoudata.sontankisisyutu = 0
                nentyoudata.sontankikoujo = 0
                nentyoudata.sontyoukisisyutu = 0
                nentyoudata.sontyoukikoujo = 0
                nentyoudata.honrounen = 0
                nentyoudata.honsyougai = 0
                nentyoudata.honkahu = 0
                nentyoudata.honhitorioya = 0
                nentyoudata.honkinrou = 0
                nentyoudata.haiguu = 0
                nentyoudata.haiguugaku = 0
                nentyoudata.honsyotoku = 0
                nentyoudata.hon_ta_syotoku = 0
                nentyoudata.haitokuku = 0
                nentyoudata.honsyotoku = 0
                nentyoudata.haisyotoku = 0
                nentyoudata.haitokugaku = 0
                nentyoudata.tokutei = 0                                 '特定者の数
                nentyoudata.tokuitushougai = 0
                nentyoudata.tokutokushougai = 0
                nentyoudata.tokudoutokushougai = 0
                nentyoudata.roujin = 0
                nentyoudata.douroujin = 0                               '同居老人
                nentyoudata.rouitushougai = 0
                nentyoudata.routokushougai = 0
                nentyoudata.roudoutokushougai = 0
                nentyoudata.tahuyou = 0
                nentyoudata.sonotahuyou = 0
                nentyoudata.taitushougai = 0
                nentyoudata.tatokushougai = 0
                nentyoudata.tadoutokushougai = 0
                nentyoudata.sonotakoujo = 0
                nentyoudata.kiso_kubun = 0
                nentyoudata.kisokoujyo = 0
                nentyoudata.koujokei = 0
                nentyoudata.nenzei = 0                                 '所得税年額
                nentyoudata.zyuutaku = 0
                nentyoudata.nenshotokuzei = 0
                nentyoudata.sasihikinenzei = 0
                nentyoudata.utishoukibo = 0
                nentyoudata.utikokunenkin = 0                               '国民年金
                nentyoudata.tekiyou1 = Space(24)
                nentyoudata.tekiyou2 = Space(24)
                nentyoudata.tekiyou3 = Space(24)
            ' Clears the single dummyhuyou record, not the huyoudata array, which Case 6 handles.
            Case 11 '年調ーの婦優等登録のデーター７人分
                dummyhuyou.kakunin = 0            '書き込んだ形跡がない
                dummyhuyou.honrounen = Space(5)
                dummyhuyou.simei = Space(20)           '社員氏名
                dummyhuyou.zoku = Space(10)           '社員続柄
                dummyhuyou.seigen = 0                 '個人番号通知カード
                dummyhuyou.seihi = Space(6)           ' 社員性別
                dummyhuyou.routoku = 0                '配偶者の老人年齢
                dummyhuyou.doukyo = 0                 '同居区分の婦判定
                dummyhuyou.shoku = Space(10)           '職業
                dummyhuyou.shougai = 0                'の婦障碍は？
            ' The loop starts at 1, so mynumberdata(0) is left as it was. Entries 1 to 15 have
            ' their names space-filled to 20 and their numbers set to 0.
            Case 12 'マイナンバこうじん用
                For x = 1 To 15
                    mynumberdata(x).shanamae = Space(20)          '社員名前
                    mynumberdata(x).shahuri = Space(20)
                    mynumberdata(x).shamynumber = 0                    'MNUMBER
                    mynumberdata(x).shakubun = 0
                Next x
            ' Empties dummymynumber1 with "" for the names instead of spaces, so the name fields
            ' have length 0 until assigned again.
            Case 13
                dummymynumber1.nyukakunin = 0                 '入力確認
                dummymynumber1.shanamae1 = ""          '社員名前     
                dummymynumber1.shahuri1 = ""           '社員名前
                dummymynumber1.shamynumber1 = 0                    'MNUMBER
                dummymynumber1.shakubun1 = 0
                dummymynumber1.shanamae2 = ""          '社員名前     
                dummymynumber1.shahuri2 = ""           '社員名前
                dummymynumber1.shamynumber2 = 0                    'MNUMBER
                dummymynumber1.shakubun2 = 0
                dummymynumber1.shanamae3 = ""          '社員名前     
                dummymynumber1.shahuri3 = ""           '社員名前
                dummymynumber1.shamynumber3 = 0                    'MNUMBER
                dummymynumber1.shakubun3 = 0
                dummymynumber1.shanamae4 = ""          '社員名前     
                dummymynumber1.shahuri4 = ""           '社員名前
                dummymynumber1.shamynumber4 = 0                    'MNUMBER
                dummymynumber1.shakubun4 = 0
                dummymynumber1.shanamae5 = ""          '社員名前     
                dummymynumber1.shahuri5 = ""           '社員名前
                dummymynumber1.shamynumber5 = 0                    'MNUMBER
                dummymynumber1.shakubun5 = 0
                dummymynumber1.shanamae6 = ""          '社員名前     
                dummymynumber1.shahuri6 = ""           '社員名前
                dummymynumber1.shamynumber6 = 0                    'MNUMBER
                dummymynumber1.shakubun6 = 0
                dummymynumber1.shanamae7 = ""          '社員名前     
                dummymynumber1.shahuri7 = ""           '社員名前
                dummymynumber1.shamynumber7 = 0                    'MNUMBER
                dummymynumber1.shakubun7 = 0
                dummymynumber1.shanamae8 = ""          '社員名前     
                dummymynumber1.shahuri8 = ""           '社員名前
                dummymynumber1.shamynumber8 = 0                    'MNUMBER
                dummymynumber1.shakubun8 = 0
                dummymynumber1.shanamae9 = ""          '社員名前     
                dummymynumber1.shahuri9 = ""           '社員名前
                dummymynumber1.shamynumber9 = 0                    'MNUMBER
                dummymynumber1.shakubun9 = 0
            ' Clears slots 10 to 15 in the same way as Case 13; this structure has no flag field
            ' to reset.
            Case 14
                dummymynumber2.shanamae10 = ""          '社員名前     
                dummymynumber2.shahuri10 = ""           '社員名前
                dummymynumber2.shamynumber10 = 0                    'MNUMBER
                dummymynumber2.shakubun10 = 0
                dummymynumber2.shanamae11 = ""          '社員名前     
                dummymynumber2.shahuri11 = ""           '社員名前
                dummymynumber2.shamynumber11 = 0                    'MNUMBER
                dummymynumber2.shakubun11 = 0
                dummymynumber2.shanamae12 = ""          '社員名前     
                dummymynumber2.shahuri12 = ""           '社員名前
                dummymynumber2.shamynumber12 = 0                    'MNUMBER
                dummymynumber2.shakubun12 = 0
                dummymynumber2.shanamae13 = ""          '社員名前     
                dummymynumber2.shahuri13 = ""           '社員名前
                dummymynumber2.shamynumber13 = 0                    'MNUMBER
                dummymynumber2.shakubun13 = 0
                dummymynumber2.shanamae14 = ""          '社員名前     
                dummymynumber2.shahuri14 = ""           '社員名前
                dummymynumber2.shamynumber14 = 0                    'MNUMBER
                dummymynumber2.shakubun14 = 0
                dummymynumber2.shanamae15 = ""          '社員名前     
                dummymynumber2.shahuri15 = ""           '社員名前
                dummymynumber2.shamynumber15 = 0                    'MNUMBER
                dummymynumber2.shakubun15 = 0
            ' Sets the menu defaults. menubangou starts at 1 rather than 0, and ansyounyusen
            ' relies on this when its settings file is absent.
            Case 50
                menusentaku.passkakunin = 0                         'パスワード確認
                menusentaku.kyupass = ""                            'パスワードワーク
                menusentaku.tansentaku = 0                          ' 単独選択
                menusentaku.menubangou = 1                          '一段階前ワークエリア
                menusentaku.henbangou = 0
                menusentaku.verno = ""
        End Select
    End Sub
    ''' <summary>
    ''' Loads the menu settings into menusentaku when a is 1, or saves them from it when a is 2,
    ''' using the file kyusettei.kyu under Fname. Values are read in the same order they are
    ''' written, as delimited text. Only IOException is handled; any other exception, such as a
    ''' value that cannot convert to an Integer field, passes to the caller.
    ''' </summary>
    Public Sub ansyounyusen(ByVal a As Integer)
        Dim filename As String
        Try
            ' When Fname is empty, as drvkakunin leaves it, the path is "\kyusettei.kyu", which is
            ' relative to the root of the current drive.
            filename = Fname & "\" & "kyusettei.kyu"
            Select Case a
                Case 1
                    ' The defaults are set before the existence check, so a missing file leaves
                    ' menusentaku at the Case 50 values, with menubangou equal to 1.
                    datashoki(50)
                    If File.Exists(filename) = True Then

                        ' File number 1 is fixed here rather than taken from FreeFile, so it must
                        ' not be open elsewhere when this runs. If a read fails after FileOpen,
                        ' number 1 is closed in the Catch.
                        FileOpen(1, filename, OpenMode.Input)
                        ' The six Input calls must match the six Write calls in Case 2 in order
                        ' and in type. Reordering either list moves values into the wrong fields,
                        ' or makes a text value fail to convert into an Integer.
                        Input(1, menusentaku.passkakunin)
                        Input(1, menusentaku.kyupass)
                        Input(1, menusentaku.tansentaku)
                        Input(1, menusentaku.menubangou)
                        Input(1, menusentaku.henbangou)
                        Input(1, menusentaku.verno)
                        FileClose(1)
                        ' Returns early once the load is done. If the file is absent, control
                        ' falls out of the Select with only the defaults in place.
                        Exit Sub
                    End If
                Case 2
                    ' Output mode creates the file or empties an existing one, so the file is
                    ' rewritten in full every time. No existence check is needed here.
                    FileOpen(1, filename, OpenMode.Output)
                    ' Write puts each value out as a comma-separated field, with strings in
                    ' quotes, so kyupass and verno can contain commas and still be read back by
                    ' Input.
                    Write(1, menusentaku.passkakunin)
                    Write(1, menusentaku.kyupass)
                    Write(1, menusentaku.tansentaku)
                    Write(1, menusentaku.menubangou)
                    Write(1, menusentaku.henbangou)
                    Write(1, menusentaku.verno)
                    FileClose(1)

            End Select
        Catch ex As IOException
            ' Releases file number 1 after an IO failure so that a later call can open it again.
            FileClose(1)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the drives and then calls datanyusen with 0. It empties Fname, datadrv and HDdrv,
    ''' takes the first removable drive for datadrv and Bakkudrv, and leaves HDdrv set to "C:".
    ''' </summary>
    Public Sub drvkakunin()
        Dim d As DriveInfo
        Try
            ' Emptying Fname here means that later file names built from it start with a
            ' backslash, until other code assigns a folder to it.
            Fname = ""
            datadrv = ""
            HDdrv = ""
            ' The drive type is compared by its enum name as text. The first removable drive found
            ' wins, and drive names from DriveInfo end in a backslash, for example "E:\".
            For Each d In DriveInfo.GetDrives
                If d.DriveType.ToString = "Removable" Then
                    datadrv = d.Name
                    Exit For
                End If
            Next
            ' Bakkudrv always ends up equal to datadrv. Both stay "" when no removable drive is
            ' present.
            Bakkudrv = datadrv
            ' This loop records the first fixed drive in HDdrv, in the "X:\" form.
            For Each d In DriveInfo.GetDrives
                If d.DriveType.ToString = "Fixed" Then
                    HDdrv = d.Name
                    Exit For
                End If
            Next
            ' The value from the loop is replaced by "C:", which has no trailing backslash, unlike
            ' the drive names set above.
            HDdrv = "C" & ":"
        Catch ex As IOException
        End Try
        ' Runs after the Try as well, so HDdrv is "C:" even when the drive search throws an
        ' IOException.
        HDdrv = "C" & ":"
        ' Runs whether or not the drive search failed. It sees datadrv and Bakkudrv as left above,
        ' HDdrv as "C:" and Fname empty.
        datanyusen(0)
    End Sub

    ''' <summary>
    ''' Reads kaidata from, or writes it to, record 1 of kyushogo.kyu under Fname, as a Random-mode
    ''' file whose record length is Len(kaidata). A value of 1 loads and 2 saves; any other value
    ''' does nothing. Any exception is caught and the file number is closed, so a failed load or
    ''' save ends without an error and leaves kaidata as it was when the failure happened.
    ''' </summary>
    Public Sub kaidatanyusen(ByVal a As Integer)
        Dim filename As String
        Dim filehdl As Integer
        filename = Fname & "\" & "kyushogo.kyu"
        ' FreeFile is called outside the Try, so the Catch always has a valid number to close. The
        ' number is not in use at the time of this call, unlike the fixed number 1 in
        ' ansyounyusen.
        filehdl = FreeFile()
        Try
            Select Case a
                Case 1
                    ' The record length comes from Len of the structure, which counts each
                    ' VBFixedString field at its declared width. The stored file therefore has to
                    ' match the current TGkaishadata layout.
                    FileOpen(filehdl, filename, OpenMode.Random, , , Len(kaidata))
                    ' Only record 1 is used; the file holds one company record.
                    FileGet(filehdl, kaidata, 1)
                    FileClose(filehdl)
                Case 2
                    FileOpen(filehdl, filename, OpenMode.Random, , , Len(kaidata))
                    ' Writes over record 1. Random mode creates the file if it does not exist, so
                    ' a first save needs no earlier load.
                    FilePut(filehdl, kaidata, 1)      '新しく会社データーを作成
                    FileClose(filehdl)
            End Select
        Catch ex As Exception
            ' Closes the file number after any failure, so a later call can reuse it and the file
            ' is not left open.
            FileClose(filehdl)
        End Try
    End Sub
End Module
