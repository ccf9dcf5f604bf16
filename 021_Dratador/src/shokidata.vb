''' <summary>
''' Builds the starting data for a new data folder and writes it to disk. shokisettei fills shared
''' arrays in memory: 197 entries in kamoku, each pairing a three-digit code with a Japanese account
''' title, plus the label lists in kyuyoteate, shouyoteate and shomeishou. shokinyusen then creates
''' a set of files under the folder named in Fname. It copies those arrays, writes fixed default
''' rate records, and builds two short lists by picking kamoku entries by index. shokisettei has to
''' run first, because shokinyusen only reads the arrays and writes whatever they hold at that
''' moment.
''' </summary>
Module shokidata
    Public Sub shokisettei()
        ' Entries start at index 1, and index 0 is left untouched here. Other code relies on the
        ' index, not the code, as the identity: shokinyusen stores it as kamokuno and picks
        ' entries for kyuden.kam and shoden.kam by index. Inserting or reordering entries here
        ' therefore silently shifts those picks.
        kamoku(1).kamokucode = "111"
        kamoku(1).kamokumei = "現金"
        kamoku(2).kamokucode = "112"
        kamoku(2).kamokumei = "現金2"
        kamoku(3).kamokucode = "113"
        kamoku(3).kamokumei = "現金3"
        kamoku(4).kamokucode = "121"
        kamoku(4).kamokumei = "当座預金"
        kamoku(5).kamokucode = "122"
        kamoku(5).kamokumei = "当座2"
        kamoku(6).kamokucode = "123"
        kamoku(6).kamokumei = "当座3"
        kamoku(7).kamokucode = "124"
        kamoku(7).kamokumei = "当座4"
        kamoku(8).kamokucode = "125"
        kamoku(8).kamokumei = "当座5"
        kamoku(9).kamokucode = "131"
        kamoku(9).kamokumei = "普通預金"
        kamoku(10).kamokucode = "132"
        kamoku(10).kamokumei = "普通2"
        kamoku(11).kamokucode = "133"
        kamoku(11).kamokumei = "普通3"
        kamoku(12).kamokucode = "134"
        kamoku(12).kamokumei = "普通4"
        kamoku(13).kamokucode = "135"
        kamoku(13).kamokumei = "普通5"
        kamoku(14).kamokucode = "141"
        kamoku(14).kamokumei = "定期預金"
        kamoku(15).kamokucode = "142"
        kamoku(15).kamokumei = "定期積金"
        kamoku(16).kamokucode = "143"
        kamoku(16).kamokumei = "定期3"
        kamoku(17).kamokucode = "144"
        kamoku(17).kamokumei = "定期4"
        kamoku(18).kamokucode = "145"
        kamoku(18).kamokumei = "定期5"
        kamoku(19).kamokucode = "151"
        kamoku(19).kamokumei = "受取手形"
        kamoku(20).kamokucode = "152"
        kamoku(20).kamokumei = "売掛金"
        kamoku(21).kamokucode = "153"
        kamoku(21).kamokumei = "営債権1"
        kamoku(22).kamokucode = "154"
        kamoku(22).kamokumei = "営債権2"
        kamoku(23).kamokucode = "161"
        kamoku(23).kamokumei = "債権償却特別勘定"
        kamoku(24).kamokucode = "162"
        kamoku(24).kamokumei = "貸倒引当金"
        kamoku(25).kamokucode = "171"
        kamoku(25).kamokumei = "商品"
        kamoku(26).kamokucode = "172"
        kamoku(26).kamokumei = "製品"
        kamoku(27).kamokucode = "173"
        kamoku(27).kamokumei = "半製品"
        kamoku(28).kamokucode = "174"
        kamoku(28).kamokumei = "原材料"
        kamoku(29).kamokucode = "175"
        kamoku(29).kamokumei = "仕掛品"
        kamoku(30).kamokucode = "176"
        kamoku(30).kamokumei = "棚卸1"
        kamoku(31).kamokucode = "181"
        kamoku(31).kamokumei = "前渡金"
        kamoku(32).kamokucode = "182"
        kamoku(32).kamokumei = "短期貸付金"
        kamoku(33).kamokucode = "183"
        kamoku(33).kamokumei = "仮払金"
        kamoku(34).kamokucode = "184"
        kamoku(34).kamokumei = "前払費用"
        kamoku(35).kamokucode = "185"
        kamoku(35).kamokumei = "未収入金"
        kamoku(36).kamokucode = "186"
        kamoku(36).kamokumei = "流動1"
        kamoku(37).kamokucode = "187"
        kamoku(37).kamokumei = "流動2"
        kamoku(38).kamokucode = "188"
        kamoku(38).kamokumei = "流動3"
        kamoku(39).kamokucode = "189"
        kamoku(39).kamokumei = "仮払消費税"
        ' The table is not kept in code order. Codes "000" and "999" sit at indexes 40 and 41,
        ' between the 1xx and 2xx groups, and "451" is appended last at index 197. Code that needs
        ' code order has to sort or search by code rather than assume the index follows it.
        kamoku(40).kamokucode = "000"
        kamoku(40).kamokumei = "諸口"
        kamoku(41).kamokucode = "999"
        kamoku(41).kamokumei = "未整理勘定"
        kamoku(42).kamokucode = "211"
        kamoku(42).kamokumei = "建物"
        kamoku(43).kamokucode = "212"
        kamoku(43).kamokumei = "建物付属設備"
        kamoku(44).kamokucode = "213"
        kamoku(44).kamokumei = "構築物"
        kamoku(45).kamokucode = "214"
        kamoku(45).kamokumei = "機械装置"
        kamoku(46).kamokucode = "215"
        kamoku(46).kamokumei = "車両運搬具"
        kamoku(47).kamokucode = "216"
        kamoku(47).kamokumei = "工具器具備品"
        kamoku(48).kamokucode = "217"
        kamoku(48).kamokumei = "有形1"
        kamoku(49).kamokucode = "218"
        kamoku(49).kamokumei = "有形2"
        kamoku(50).kamokucode = "221"
        kamoku(50).kamokumei = "土地"
        kamoku(51).kamokucode = "222"
        kamoku(51).kamokumei = "建設仮勘定"
        kamoku(52).kamokucode = "251"
        kamoku(52).kamokumei = "減価償却累計額"
        kamoku(53).kamokucode = "261"
        kamoku(53).kamokumei = "借地権"
        kamoku(54).kamokucode = "262"
        kamoku(54).kamokumei = "電話加入権"
        kamoku(55).kamokucode = "263"
        kamoku(55).kamokumei = "無形1"
        kamoku(56).kamokucode = "271"
        kamoku(56).kamokumei = "投資有価証券"
        kamoku(57).kamokucode = "272"
        kamoku(57).kamokumei = "出資金"
        kamoku(58).kamokucode = "273"
        kamoku(58).kamokumei = "長期貸付金"
        kamoku(59).kamokucode = "274"
        kamoku(59).kamokumei = "差入保証金"
        kamoku(60).kamokucode = "275"
        kamoku(60).kamokumei = "敷金"
        kamoku(61).kamokucode = "276"
        kamoku(61).kamokumei = "保険積立金"
        kamoku(62).kamokucode = "277"
        kamoku(62).kamokumei = "投資1"
        kamoku(63).kamokucode = "278"
        kamoku(63).kamokumei = "投資2"
        kamoku(64).kamokucode = "291"
        kamoku(64).kamokumei = "繰延資産"
        kamoku(65).kamokucode = "292"
        kamoku(65).kamokumei = "繰延1"
        kamoku(66).kamokucode = "293"
        kamoku(66).kamokumei = "繰延2"
        kamoku(67).kamokucode = "294"
        kamoku(67).kamokumei = "繰延3"
        kamoku(68).kamokucode = "311"
        kamoku(68).kamokumei = "支払手形"
        kamoku(69).kamokucode = "312"
        kamoku(69).kamokumei = "買掛金"
        kamoku(70).kamokucode = "313"
        kamoku(70).kamokumei = "短期借入金"
        kamoku(71).kamokucode = "314"
        kamoku(71).kamokumei = "未払金"
        kamoku(72).kamokucode = "315"
        kamoku(72).kamokumei = "未払費用"
        kamoku(73).kamokucode = "316"
        kamoku(73).kamokumei = "未払法人税等"
        kamoku(74).kamokucode = "317"
        kamoku(74).kamokumei = "前受金"
        kamoku(75).kamokucode = "318"
        kamoku(75).kamokumei = "預り金"
        kamoku(76).kamokucode = "319"
        kamoku(76).kamokumei = "仮受金"
        kamoku(77).kamokucode = "321"
        kamoku(77).kamokumei = "割引手形"
        kamoku(78).kamokucode = "322"
        kamoku(78).kamokumei = "流動負1"
        kamoku(79).kamokucode = "323"
        kamoku(79).kamokumei = "流動負2"
        kamoku(80).kamokucode = "324"
        kamoku(80).kamokumei = "流動負3"
        kamoku(81).kamokucode = "325"
        kamoku(81).kamokumei = "賞与引当金"
        kamoku(82).kamokucode = "326"
        kamoku(82).kamokumei = "仮受消費税"
        kamoku(83).kamokucode = "361"
        kamoku(83).kamokumei = "長期借入金"
        kamoku(84).kamokucode = "362"
        kamoku(84).kamokumei = "預り保証金"
        kamoku(85).kamokucode = "363"
        kamoku(85).kamokumei = "長期預り金"
        kamoku(86).kamokucode = "364"
        kamoku(86).kamokumei = "固定負1"
        kamoku(87).kamokucode = "365"
        kamoku(87).kamokumei = "退職給与引当金"
        kamoku(88).kamokucode = "411"
        kamoku(88).kamokumei = "資本金"
        kamoku(89).kamokucode = "431"
        kamoku(89).kamokumei = "資本準備金"
        kamoku(90).kamokucode = "432"
        kamoku(90).kamokumei = "利益準備金"
        kamoku(91).kamokucode = "433"
        kamoku(91).kamokumei = "法定準備1"
        kamoku(92).kamokucode = "441"
        kamoku(92).kamokumei = "別途積立金"
        kamoku(93).kamokucode = "442"
        kamoku(93).kamokumei = "剰余金1"
        kamoku(94).kamokucode = "443"
        kamoku(94).kamokumei = "剰余金2"
        kamoku(95).kamokucode = "444"
        kamoku(95).kamokumei = "剰余金3"
        kamoku(96).kamokucode = "445"
        kamoku(96).kamokumei = "剰余金4"
        kamoku(97).kamokucode = "612"
        kamoku(97).kamokumei = "売上高"
        kamoku(98).kamokucode = "613"
        kamoku(98).kamokumei = "売上2"
        kamoku(99).kamokucode = "614"
        kamoku(99).kamokumei = "売上3"
        kamoku(100).kamokucode = "615"
        kamoku(100).kamokumei = "売上4"
        kamoku(101).kamokucode = "618"
        kamoku(101).kamokumei = "売上値引き戻り高"
        kamoku(102).kamokucode = "711"
        kamoku(102).kamokumei = "期首棚卸高"
        kamoku(103).kamokucode = "712"
        kamoku(103).kamokumei = "仕入高"
        kamoku(104).kamokucode = "713"
        kamoku(104).kamokumei = "仕入2"
        kamoku(105).kamokucode = "714"
        kamoku(105).kamokumei = "仕入3"
        kamoku(106).kamokucode = "715"
        kamoku(106).kamokumei = "仕入4"
        kamoku(107).kamokucode = "716"
        kamoku(107).kamokumei = "仕入5"
        kamoku(108).kamokucode = "718"
        kamoku(108).kamokumei = "仕入値引き戻り高"
        kamoku(109).kamokucode = "719"
        kamoku(109).kamokumei = "期末棚卸高"
        kamoku(110).kamokucode = "721"
        kamoku(110).kamokumei = "期首材料棚卸高"
        kamoku(111).kamokucode = "722"
        kamoku(111).kamokumei = "材料仕入高"
        kamoku(112).kamokucode = "723"
        kamoku(112).kamokumei = "材料仕入2"
        kamoku(113).kamokucode = "724"
        kamoku(113).kamokumei = "材料仕入3"
        kamoku(114).kamokucode = "725"
        kamoku(114).kamokumei = "材料仕入4"
        kamoku(115).kamokucode = "726"
        kamoku(115).kamokumei = "材料仕入5"
        kamoku(116).kamokucode = "727"
        kamoku(116).kamokumei = "材料仕入6"
        kamoku(117).kamokucode = "728"
        kamoku(117).kamokumei = "材料仕入値引き戻り高"
        kamoku(118).kamokucode = "729"
        kamoku(118).kamokumei = "期末材料棚卸高"
        ' Many titles from here on reappear in the 8xx group, for example 雑給 at indexes 120 and
        ' 147 and 法定福利費 at 122 and 150. Only the code and the index tell such pairs apart, so a
        ' lookup by title alone can hit the wrong entry.
        kamoku(119).kamokucode = "732"
        kamoku(119).kamokumei = "賃金給料"
        kamoku(120).kamokucode = "733"
        kamoku(120).kamokumei = "雑給"
        kamoku(121).kamokucode = "734"
        kamoku(121).kamokumei = "労務費1"
        kamoku(122).kamokucode = "736"
        kamoku(122).kamokumei = "法定福利費"
        kamoku(123).kamokucode = "741"
        kamoku(123).kamokumei = "外注加工費"
        kamoku(124).kamokucode = "742"
        kamoku(124).kamokumei = "旅費交通費"
        kamoku(125).kamokucode = "743"
        kamoku(125).kamokumei = "通信費"
        kamoku(126).kamokucode = "744"
        kamoku(126).kamokumei = "交際費"
        kamoku(127).kamokucode = "745"
        kamoku(127).kamokumei = "減価償却費"
        kamoku(128).kamokucode = "746"
        kamoku(128).kamokumei = "地代家賃"
        kamoku(129).kamokucode = "747"
        kamoku(129).kamokumei = "保険料"
        kamoku(130).kamokucode = "748"
        kamoku(130).kamokumei = "修繕費"
        kamoku(131).kamokucode = "749"
        kamoku(131).kamokumei = "水道光熱費"
        kamoku(132).kamokucode = "750"
        kamoku(132).kamokumei = "リース料"
        kamoku(133).kamokucode = "751"
        kamoku(133).kamokumei = "電力費"
        kamoku(134).kamokucode = "752"
        kamoku(134).kamokumei = "消耗品費"
        kamoku(135).kamokucode = "753"
        kamoku(135).kamokumei = "租税公課"
        kamoku(136).kamokucode = "754"
        kamoku(136).kamokumei = "運賃"
        kamoku(137).kamokucode = "755"
        kamoku(137).kamokumei = "製造経費1"
        kamoku(138).kamokucode = "756"
        kamoku(138).kamokumei = "製造経費2"
        kamoku(139).kamokucode = "757"
        kamoku(139).kamokumei = "製造経費3"
        kamoku(140).kamokucode = "758"
        kamoku(140).kamokumei = "製造経費4"
        kamoku(141).kamokucode = "769"
        kamoku(141).kamokumei = "雑費"
        kamoku(142).kamokucode = "770"
        kamoku(142).kamokumei = "他勘定振替高"
        kamoku(143).kamokucode = "771"
        kamoku(143).kamokumei = "期首仕掛品棚卸高"
        kamoku(144).kamokucode = "772"
        kamoku(144).kamokumei = "期末仕掛品棚卸高"
        kamoku(145).kamokucode = "831"
        kamoku(145).kamokumei = "役員報酬"
        kamoku(146).kamokucode = "832"
        kamoku(146).kamokumei = "給与手当"
        kamoku(147).kamokucode = "833"
        kamoku(147).kamokumei = "雑給"
        kamoku(148).kamokucode = "834"
        kamoku(148).kamokumei = "賞与"
        kamoku(149).kamokucode = "835"
        kamoku(149).kamokumei = "人件費1"
        kamoku(150).kamokucode = "836"
        kamoku(150).kamokumei = "法定福利費"
        kamoku(151).kamokucode = "837"
        kamoku(151).kamokumei = "福利厚生費"
        kamoku(152).kamokucode = "841"
        kamoku(152).kamokumei = "外注費"
        kamoku(153).kamokucode = "842"
        kamoku(153).kamokumei = "旅費交通費"
        kamoku(154).kamokucode = "843"
        kamoku(154).kamokumei = "通信費"
        kamoku(155).kamokucode = "844"
        kamoku(155).kamokumei = "交際費"
        kamoku(156).kamokucode = "845"
        kamoku(156).kamokumei = "減価償却費"
        kamoku(157).kamokucode = "846"
        kamoku(157).kamokumei = "地代家賃"
        kamoku(158).kamokucode = "847"
        kamoku(158).kamokumei = "保険料"
        kamoku(159).kamokucode = "848"
        kamoku(159).kamokumei = "修繕費"
        kamoku(160).kamokucode = "849"
        kamoku(160).kamokumei = "水道光熱費"
        kamoku(161).kamokucode = "851"
        kamoku(161).kamokumei = "ガソリン代"
        kamoku(162).kamokucode = "852"
        kamoku(162).kamokumei = "消耗品費"
        kamoku(163).kamokucode = "853"
        kamoku(163).kamokumei = "租税公課"
        kamoku(164).kamokucode = "854"
        kamoku(164).kamokumei = "運賃"
        kamoku(165).kamokucode = "855"
        kamoku(165).kamokumei = "荷造包装費"
        kamoku(166).kamokucode = "856"
        kamoku(166).kamokumei = "事務用品費"
        kamoku(167).kamokucode = "857"
        kamoku(167).kamokumei = "広告宣伝費"
        kamoku(168).kamokucode = "858"
        kamoku(168).kamokumei = "支払手数料"
        kamoku(169).kamokucode = "859"
        kamoku(169).kamokumei = "諸会費"
        kamoku(170).kamokucode = "860"
        kamoku(170).kamokumei = "リース料"
        kamoku(171).kamokucode = "861"
        kamoku(171).kamokumei = "新聞図書費"
        kamoku(172).kamokucode = "862"
        kamoku(172).kamokumei = "貸倒れ引当金繰入額"
        kamoku(173).kamokucode = "863"
        kamoku(173).kamokumei = "販管費1"
        kamoku(174).kamokucode = "864"
        kamoku(174).kamokumei = "販管費2"
        kamoku(175).kamokucode = "865"
        kamoku(175).kamokumei = "販管費3"
        kamoku(176).kamokucode = "869"
        kamoku(176).kamokumei = "雑費"
        kamoku(177).kamokucode = "911"
        kamoku(177).kamokumei = "受取利息"
        kamoku(178).kamokucode = "912"
        kamoku(178).kamokumei = "受取配当金"
        kamoku(179).kamokucode = "913"
        kamoku(179).kamokumei = "営業外収1"
        kamoku(180).kamokucode = "914"
        kamoku(180).kamokumei = "雑収入"
        kamoku(181).kamokucode = "921"
        kamoku(181).kamokumei = "支払利息割引料"
        kamoku(182).kamokucode = "922"
        kamoku(182).kamokumei = "営業外費1"
        kamoku(183).kamokucode = "923"
        kamoku(183).kamokumei = "営業外費2"
        kamoku(184).kamokucode = "924"
        kamoku(184).kamokumei = "雑損失"
        kamoku(185).kamokucode = "931"
        kamoku(185).kamokumei = "固定資産売却益"
        kamoku(186).kamokucode = "932"
        kamoku(186).kamokumei = "貸倒れ引当金戻入益"
        kamoku(187).kamokucode = "933"
        kamoku(187).kamokumei = "特別収1"
        kamoku(188).kamokucode = "934"
        kamoku(188).kamokumei = "特別収2"
        kamoku(189).kamokucode = "941"
        kamoku(189).kamokumei = "固定資産売却損"
        kamoku(190).kamokucode = "942"
        kamoku(190).kamokumei = "特別損1"
        kamoku(191).kamokucode = "943"
        kamoku(191).kamokumei = "特別損2"
        kamoku(192).kamokucode = "951"
        kamoku(192).kamokumei = "法人税等"
        kamoku(193).kamokucode = "952"
        kamoku(193).kamokumei = "積立金目的取崩額"
        kamoku(194).kamokucode = "953"
        kamoku(194).kamokumei = "中間配当金"
        kamoku(195).kamokucode = "954"
        kamoku(195).kamokumei = "利益準備金積立額"
        kamoku(196).kamokucode = "955"
        kamoku(196).kamokumei = "取崩1"
        ' Index 197 is the last entry, and shokinyusen copies exactly 1 To 197 into siwake.kam.
        ' Adding an entry means raising that loop bound as well, and kamoku must be declared large
        ' enough for the new index.
        kamoku(197).kamokucode = "451"
        kamoku(197).kamokumei = "前期繰越利益"

        ' These are 25 labels, written in this order to kyuyo.tea by a 1 To 25 loop in
        ' shokinyusen. Position is the item number, so 7 and 8, and 21 to 23, are separate slots
        ' even though they carry the same label.
        kyuyoteate(1) = "基本手当"
        kyuyoteate(2) = "残業手当"
        kyuyoteate(3) = "休日手当"
        kyuyoteate(4) = "皆勤手当"
        kyuyoteate(5) = "住宅手当"
        kyuyoteate(6) = "家族手当"
        kyuyoteate(7) = "その他手当"
        kyuyoteate(8) = "その他手当"
        kyuyoteate(9) = "通勤手当"
        kyuyoteate(10) = "総支給額"
        kyuyoteate(11) = "非課税額"
        kyuyoteate(12) = "課税分給与"
        kyuyoteate(13) = "健康保険"
        kyuyoteate(14) = "厚生年金"
        kyuyoteate(15) = "雇用保険"
        kyuyoteate(16) = "社会保険計"
        kyuyoteate(17) = "社保控除後"
        kyuyoteate(18) = "扶養人数"
        kyuyoteate(19) = "源泉所得税"
        kyuyoteate(20) = "住民税"
        kyuyoteate(21) = "その他控除"
        kyuyoteate(22) = "その他控除"
        kyuyoteate(23) = "その他控除"
        kyuyoteate(24) = "控除計"
        kyuyoteate(25) = "差引支給額"

        ' These are 20 labels, matching the 1 To 20 loop that writes shouyo.tea. A new label here
        ' also needs that bound raised, or it is never saved.
        shouyoteate(1) = "基本給"
        shouyoteate(2) = "手当1"
        shouyoteate(3) = "手当2"
        shouyoteate(4) = "手当3"
        shouyoteate(5) = "手当4"
        shouyoteate(6) = "勤怠控除"
        shouyoteate(7) = "総支給額"
        shouyoteate(8) = "健康保険"
        shouyoteate(9) = "厚生年金"
        shouyoteate(10) = "雇用保険"
        shouyoteate(11) = "社会保険計"
        shouyoteate(12) = "社保控除後"
        shouyoteate(13) = "扶養人数"
        shouyoteate(14) = "所得税率"
        shouyoteate(15) = "源泉所得税"
        shouyoteate(16) = "控除1"
        shouyoteate(17) = "控除2"
        shouyoteate(18) = "控除3"
        shouyoteate(19) = "控除計"
        shouyoteate(20) = "差引支給額"

        ' These are four entries, written to shouyo.mei by a 1 To 4 loop.
        shomeishou(1) = "夏期賞与"
        shomeishou(2) = "冬期賞与"
        shomeishou(3) = "決算賞与"
        shomeishou(4) = "特別賞与"


    End Sub

    ''' <summary>
    ''' Creates the folder's files in a fixed order, interleaved with datashoki calls. Each write
    ''' sees the shared records as the preceding calls left them, so moving a call changes what the
    ''' following files contain. Random-mode files use the record length of the structure passed to
    ''' Len, and record n starts at offset (n − 1) times that length. Changing a structure's layout
    ''' therefore changes the layout of every file built from it.
    ''' </summary>
    Public Sub shokinyusen()
        Dim shoki As Integer
        Dim siwakeshoki As Integer
        Dim shokidengeb As Integer
        Dim shokidengeka As Integer
        Dim shokihousyu As Integer
        Dim shokishaho As Integer

        Dim path As String
        ' One kaidata record goes to record 1 of kyushogo.kyu. The same kaidata is read again
        ' further down, where its yuu1 field chooses the health rate.
        path = Fname & "\kyushogo.kyu"
        FileOpen(1, path, OpenMode.Random, , , Len(kaidata))
        FilePut(1, kaidata, 1)
        FileClose(1)

        ' Record n of siwake.kam receives kamoku(n), so the file mirrors the in-memory table
        ' position for position, including the out-of-order "000", "999" and "451" entries.
        path = Fname & "\siwake.kam"
        FileOpen(1, path, OpenMode.Random, , , Len(filekamoku))
        For siwakeshoki = 1 To 197
            ' kamokuno is written back into the shared array as well as the copy, so after this
            ' loop each kamoku(i).kamokuno equals i. The kyuden.kam and shoden.kam blocks set the
            ' same field to the index they pick, which keeps that rule in the derived files.
            kamoku(siwakeshoki).kamokuno = siwakeshoki
            filekamoku = kamoku(siwakeshoki)
            FilePut(1, filekamoku, siwakeshoki)
        Next
        FileClose(1)
        ' This call runs after siwake.kam is closed and before siwake.hoj is opened. The filehojo
        ' record written next is whatever state it holds at that point.
        datashoki(4)

        path = Fname & "\siwake.hoj"
        ' Random mode, so this writes one fixed-length record of filehojo.
        FileOpen(1, path, OpenMode.Random, , , Len(filehojo))
        FilePut(1, filehojo, 1)
        FileClose(1)

        ' Output mode recreates the file on each run. Write stores each label as a quoted,
        ' delimited field, so a reader has to take them back in the same order and count.
        path = Fname & "\kyuyo.tea"
        FileOpen(1, path, OpenMode.Output)
        For shoki = 1 To 25
            Write(1, kyuyoteate(shoki))
        Next
        FileClose(1)

        ' This uses the same format as kyuyo.tea, with 20 fields.
        path = Fname & "\shouyo.tea"
        FileOpen(1, path, OpenMode.Output)
        For shoki = 1 To 20
            Write(1, shouyoteate(shoki))
        Next
        FileClose(1)

        ' This uses the same format again, with four fields.
        path = Fname & "\shouyo.mei"
        FileOpen(1, path, OpenMode.Output)
        For shoki = 1 To 4
            Write(1, shomeishou(shoki))
        Next
        FileClose(1)

        ' This call runs before the rate block below. Any dummyshahodata field that is not
        ' assigned here keeps the value it has after this call, in all 13 records.
        datashoki(8)
        ' The health rate depends on one code in kaidata.yuu1. When Trim and Val give 223 the rate
        ' is 100.2; any other value, including blank text where Val yields 0, gives 99.8. For
        ' example, yuu1 " 223 " trims to "223", converts to 223 and selects 100.2.
        If Val(Trim(kaidata.yuu1)) = 223 Then
            dummyshahodata.kenporitu = 100.2
        Else
            dummyshahodata.kenporitu = 99.8
        End If
        ' These defaults are set once before the loop, so records 1 to 3 (tuki 0 to 2) already
        ' carry them before any branch inside the loop runs.
        dummyshahodata.kaigoritu = 16
        dummyshahodata.kouseiritu = 183
        dummyshahodata.koyourituA = 6
        dummyshahodata.koyourituB = 7
        path = Fname & "\shaho.kyu"
        ' Random mode, and the record length is taken from dummyshahodata.
        FileOpen(1, path, OpenMode.Random, , , Len(dummyshahodata))
        ' There are thirteen records, with tuki running from 0 in record 1 up to 12 in record 13.
        For shokishaho = 1 To 13
            dummyshahodata.tuki = shokishaho - 1
            ' At tuki 3, 4 and 9 the loop reassigns rates, but with the same values set before the
            ' loop, so all 13 records come out identical apart from tuki. Because dummyshahodata
            ' carries over between iterations, a different value in one of these branches would
            ' apply from that month to the end. For example, a kouseiritu of 190 at tuki 9 would
            ' land in records 10 to 13, while records 1 to 9 keep 183. Keep the pre-loop values
            ' and the branch values in step.
            If dummyshahodata.tuki = 3 Then
                If Val(Trim(kaidata.yuu1)) = 223 Then
                    dummyshahodata.kenporitu = 100.2
                Else
                    dummyshahodata.kenporitu = 99.8
                End If
                dummyshahodata.kaigoritu = 16
            End If
            If dummyshahodata.tuki = 4 Then
                dummyshahodata.koyourituA = 6
                dummyshahodata.koyourituB = 7
            End If
            If dummyshahodata.tuki = 9 Then
                dummyshahodata.kouseiritu = 183
            End If
            ' The record number is shokishaho, so it always equals tuki + 1.
            FilePut(1, dummyshahodata, shokishaho)
        Next
        FileClose(1)

        path = Fname & "\housyu.kyu"
        FileOpen(1, path, OpenMode.Random, , , Len(dummyhoudata))
        ' datashoki(3) runs before the loop, so all 60 records are identical copies of whatever
        ' dummyhoudata holds after it. Nothing inside the loop varies them.
        datashoki(3)
        For shokihousyu = 1 To 60
            FilePut(1, dummyhoudata, shokihousyu)
        Next
        FileClose(1)

        ' These two calls run before the kyuden.kam block. That block sets kamokuno, kamokucode
        ' and kamokumei explicitly for every record, so those three fields do not depend on what
        ' the calls leave in filekamoku.
        datashoki(9)
        Call datanyusen(2)

        ' This file gets twelve records, each a copy of one kamoku entry chosen by index: 153,
        ' 124, 75, 75, 150, 122, 75, 75, 40, 40, 40, 71. For example, record 1 gets kamokuno 153
        ' with code "842" and the title stored at kamoku(153), and records 9 to 11 all get index
        ' 40, code "000". Entries repeat, so the file is keyed by record position. Because the
        ' picks are by index, they follow the entries only while shokisettei keeps its current
        ' order.
        path = Fname & "\kyuden.kam"
        Dim kyu As Integer
        FileOpen(1, path, OpenMode.Random, , , Len(filekamoku))
        For kyu = 1 To 12
            Select Case kyu
                Case 1 : filekamoku.kamokuno = 153
                    filekamoku.kamokucode = kamoku(153).kamokucode
                    filekamoku.kamokumei = kamoku(153).kamokumei
                Case 2 : filekamoku.kamokuno = 124
                    filekamoku.kamokucode = kamoku(124).kamokucode
                    filekamoku.kamokumei = kamoku(124).kamokumei
                Case 3 : filekamoku.kamokuno = 75
                    filekamoku.kamokucode = kamoku(75).kamokucode
                    filekamoku.kamokumei = kamoku(75).kamokumei
                Case 4 : filekamoku.kamokuno = 75
                    filekamoku.kamokucode = kamoku(75).kamokucode
                    filekamoku.kamokumei = kamoku(75).kamokumei
                Case 5 : filekamoku.kamokuno = 150
                    filekamoku.kamokucode = kamoku(150).kamokucode
                    filekamoku.kamokumei = kamoku(150).kamokumei
                Case 6 : filekamoku.kamokuno = 122
                    filekamoku.kamokucode = kamoku(122).kamokucode
                    filekamoku.kamokumei = kamoku(122).kamokumei
                Case 7 : filekamoku.kamokucode = 318
                    filekamoku.kamokuno = 75
                    filekamoku.kamokucode = kamoku(75).kamokucode
                    filekamoku.kamokumei = kamoku(75).kamokumei
                Case 8 : filekamoku.kamokuno = 75
                    filekamoku.kamokucode = kamoku(75).kamokucode
                    filekamoku.kamokumei = kamoku(75).kamokumei
                Case 9 : filekamoku.kamokuno = 40
                    filekamoku.kamokucode = kamoku(40).kamokucode
                    filekamoku.kamokumei = kamoku(40).kamokumei
                Case 10 : filekamoku.kamokuno = 40
                    filekamoku.kamokucode = kamoku(40).kamokucode
                    filekamoku.kamokumei = kamoku(40).kamokumei
                Case 11 : filekamoku.kamokuno = 40
                    filekamoku.kamokucode = kamoku(40).kamokucode
                    filekamoku.kamokumei = kamoku(40).kamokumei
                Case 12 : filekamoku.kamokuno = 71
                    filekamoku.kamokucode = kamoku(71).kamokucode
                    filekamoku.kamokumei = kamoku(71).kamokumei
            End Select
            ' kyu is also the record number, so record k holds the pick made by Case k.
            FilePut(1, filekamoku, kyu)
        Next
        FileClose(1)

        ' This uses the same scheme as kyuden.kam with nine picks: 75, 75, 150, 122, 75, 40, 40,
        ' 40, 71. Every entry it uses also appears in kyuden.kam, and it skips indexes 153 and
        ' 124. For example, record 3 gets kamokuno 150 with code "836".
        path = Fname & "\shoden.kam"
        Dim sho As Integer
        FileOpen(1, path, OpenMode.Random, , , Len(filekamoku))
        For sho = 1 To 9
            Select Case sho
                Case 1 : filekamoku.kamokuno = 75
                    filekamoku.kamokucode = kamoku(75).kamokucode
                    filekamoku.kamokumei = kamoku(75).kamokumei
                Case 2 : filekamoku.kamokuno = 75
                    filekamoku.kamokucode = kamoku(75).kamokucode
                    filekamoku.kamokumei = kamoku(75).kamokumei
                Case 3 : filekamoku.kamokuno = 150
                    filekamoku.kamokucode = kamoku(150).kamokucode
                    filekamoku.kamokumei = kamoku(150).kamokumei
                Case 4 : filekamoku.kamokuno = 122
                    filekamoku.kamokucode = kamoku(122).kamokucode
                    filekamoku.kamokumei = kamoku(122).kamokumei
                Case 5 : filekamoku.kamokuno = 75
                    filekamoku.kamokucode = kamoku(75).kamokucode
                    filekamoku.kamokumei = kamoku(75).kamokumei
                Case 6 : filekamoku.kamokuno = 40
                    filekamoku.kamokucode = kamoku(40).kamokucode
                    filekamoku.kamokumei = kamoku(40).kamokumei
                Case 7 : filekamoku.kamokuno = 40
                    filekamoku.kamokucode = kamoku(40).kamokucode
                    filekamoku.kamokumei = kamoku(40).kamokumei
                Case 8 : filekamoku.kamokuno = 40
                    filekamoku.kamokucode = kamoku(40).kamokucode
                    filekamoku.kamokumei = kamoku(40).kamokumei
                Case 9 : filekamoku.kamokuno = 71
                    filekamoku.kamokucode = kamoku(71).kamokucode
                    filekamoku.kamokumei = kamoku(71).kamokumei
            End Select
            ' The record number is sho, so record k holds the pick made by Case k. As with
            ' kyuden.kam, each Case sets all three fields, so no value carries over from the
            ' previous record.
            FilePut(1, filekamoku, sho)
        Next
        FileClose(1)

    End Sub

End Module
