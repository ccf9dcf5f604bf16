' Draws one year-end adjustment withholding slip onto a Graphics surface. It does this by passing
' positioned strings and numbers to CsmDocument1's hyoujitext and hyoujinum, with every coordinate
' offset by the caller's x and y. The data comes from shared records rather than parameters:
' kojindata for the employee, kaidata for the payer and year, nentyoudata or the dummykyuyo
' fallback for amounts, dummymynumber1 and dummymynumber2 for spouse and dependents, and
' zenshokudata after Datanyusen(31). Prngensen.insatuflag and Prngensen.zeimuflag decide which
' personal numbers are drawn and shift some rows. The row counters tekiyougyou, bikougyou,
' fuyougyou and nensyoufuyougyou are declared outside this method and only incremented here, so
' their starting values, set elsewhere, decide where listed rows land.
Imports NorraNex
Partial Public Class Frmgensenhyou
	Inherits System.Windows.Forms.Form
	
	'印字データ（年調）
	Private Sub Prnnentyoudata(ByVal x As Single, ByVal y As Single, ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
		' shind is set to 0 once below and passed unchanged to every draw call in the method.
		Dim shind As Integer
		Dim shittei As String = ""
		Dim shopq As String = ""
		Dim shr0 As String = ""
		Dim shs0 As String = ""
		Dim shs1 As String = ""
		Dim shs2 As String = ""
		Dim shg As Integer
        Dim shh As Integer
		Dim snum As Long
		Dim shnum As Long
		' shg0 is set to 0 and never changed, so the "+ shg0" terms in the postal code and address
		' positions add nothing.
		Dim shg0 As Double
		shind = 0
		' Every draw goes through CsmDocument1. Each group of draws is preceded by its own setfont
		' or setsuumoji call, so moving a draw to another group can change the settings it is
		' drawn with.
		With CsmDocument1
			
			'源泉徴収票
			
			shg0 = 0
			
			'font          
			.setfont(sfont, 12, 0, 0, 0)
			'数字出力状態
			.setsuumoji(0, sdrawformat)
			
			'数字出力状態
			.setsuumoji(0, sdrawformat)
			
			'font          
			.setfont(sfont, 6, 0, 0, 0)
			
			'社員コード
			.hyoujitext(118.5! + x, 17! + y, Str(kojindata.shacode), shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'氏名（フリガナ）
			.hyoujitext(108.5! + x, 30.5! + y, kojindata.shahuri, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'役職(1：代表取締役、2:取締役、3:監査役)
			Select Case kojindata.shayaku
				' Codes outside 1 to 3 give an empty string, which is still passed to hyoujitext
				' at the same position.
				Case 1
					shittei = "代表取締役"
				Case 2
					shittei = "取締役"
				Case 3
					shittei = "監査役"
				Case Else
					shittei = ""
			End Select
			.hyoujitext(108.5! + x, 26.5! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
				
			'font          
			.setfont(sfont, 8, 0, 0, 0)
			'氏名
			.hyoujitext(108.5! + x, 34! + y, kojindata.shanamae, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'郵便番号
			shittei = kojindata.shayuu
			' Val of the trimmed code is 0 for a blank or all-zero code and for text that does not
			' start with a digit, so in those cases no postal line is drawn at all.
			If Val(Trim(shittei)) <> 0 Then
				shittei = "〒" & kojindata.shayuu
				' Print flags 4 and 5 draw the postal code three units lower than every other
				' flag; the address lines below use the same shift so the block stays together.
				Select Case Prngensen.insatuflag
					Case 4, 5
						.hyoujitext(30.5! + x, 22! + y + shg0 + 3, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					Case Else
						.hyoujitext(30.5! + x, 22! + y + shg0, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
				End Select
			End If
			'住所
			shg = Len(Trim(kojindata.shatokoro1) & Trim(kojindata.shatokoro2))
			If shg >= 20 Then
				shh = 20
				shopq = Mid(Trim(kojindata.shatokoro1) & Trim(kojindata.shatokoro2), 1, shh)
				' At exactly 20 characters this takes Mid with length 0, so shr0 is empty and the
				' second address line draws nothing.
				shr0 = Mid(Trim(kojindata.shatokoro1) & Trim(kojindata.shatokoro2), shh + 1, shg - shh)
			Else
				shopq = Trim(kojindata.shatokoro1) & Trim(kojindata.shatokoro2)
				shr0 = ""
			End If
			
			'font          
			.setfont(sfont, 8, 0, 0, 0)
			' The two address lines sit four units apart (27 and 31). Flags 4 and 5 add the same
			' 3-unit shift used for the postal code.
			Select Case Prngensen.insatuflag
				Case 4, 5
					.hyoujitext(30! + x, 27! + y + shg0 + 3, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
					.hyoujitext(30! + x, 31! + y + shg0 + 3, shr0, shind, lm, tm, sfont, sdrawformat, 0, g)
				Case Else
					.hyoujitext(30! + x, 27! + y + shg0, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
					.hyoujitext(30! + x, 31! + y + shg0, shr0, shind, lm, tm, sfont, sdrawformat, 0, g)
			End Select
			
			'生年月日の元号(1：明、2:大、3:昭、4:平)
			Select Case kojindata.shaseigen
				' Era codes 1 to 4 map to an era name; any other code draws an empty string at the
				' era position.
				Case 1
					shopq = "明治"
				Case 2
					shopq = "大正"
				Case 3
					shopq = "昭和"
                Case 4
                    shopq = "平成"
				Case Else
					shopq = ""
			End Select
			.hyoujitext(114! + x, 176! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			shopq = ""
			shr0 = ""
			shs0 = ""
			' setsuumoji(1) stays in effect from here until the retirement block switches back to
			' 0. That means the hire "○" mark below is drawn under setting 1, while the retirement
			' "○" is drawn under setting 0.
			.setsuumoji(1, sdrawformat)
			' shaseinen is read as three two-character slices. For example, "630415" gives 63, 04
			' and 15, which Val turns into 63, 4 and 15 for the three date columns at x 127, 134
			' and 141.
			shopq = Mid(kojindata.shaseinen, 1, 2)
			shr0 = Mid(kojindata.shaseinen, 3, 2)
			shs0 = Mid(kojindata.shaseinen, 5, 2)
			.hyoujinum(127! + x, 176! + y, Val(shopq), shind, 2, lm, tm, sfont, sdrawformat, 0, g)
			.hyoujinum(134! + x, 176! + y, Val(shr0), shind, 2, lm, tm, sfont, sdrawformat, 0, g)
			.hyoujinum(141! + x, 176! + y, Val(shs0), shind, 2, lm, tm, sfont, sdrawformat, 0, g)
			
			' Draws the hire marker only when shanyugen is 5, the first two characters of
			' shanyusha equal Val(kaidata.nen), and its middle two characters are at least 1. For
			' example, nen "05" with shanyusha "050401" passes (5 = 5, month 4), while "040401"
			' does not. The And operator evaluates all three parts.
			If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then '翌年1月以降入社は不要2004.12.25追加
				' When the same person also retired in the same year, the hire row moves up to
				' 174.5; the retirement row then moves down to 177. Otherwise both use 176.
				If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then
					shittei = "○" '支給が翌年の1月以降の場合に、翌年の1月で判断することに変更2007.12.20
					.hyoujitext(78! + x, 174.5! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					snum = Val(kaidata.nen)
					.hyoujinum(95! + x, 174.5! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					' The two-character slice is converted implicitly to Long, so a non-numeric
					' slice raises a conversion error instead of becoming 0 as Val would.
					snum = Mid(kojindata.shanyusha, 3, 2)
					.hyoujinum(103! + x, 174.5! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = Mid(kojindata.shanyusha, 5, 2)
					.hyoujinum(110! + x, 174.5! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				Else
					shittei = "○"
					.hyoujitext(78! + x, 176! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					snum = Val(kaidata.nen)
					.hyoujinum(95! + x, 176! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = Mid(kojindata.shanyusha, 3, 2)
					.hyoujinum(103! + x, 176! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = Mid(kojindata.shanyusha, 5, 2)
					.hyoujinum(110! + x, 176! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					
				End If
			End If
			
			' Sets a control on this form as a side effect of drawing. Mid past the end of a short
			' shataisha yields an empty string.
			Label11.Text = Mid(kojindata.shataisha, 3, 2)
			
			' Uses the same test as the hire block, but on shataigen and shataisha. The retirement
			' mark is drawn at x 85 instead of 78, and the date numbers share the 95, 103 and 110
			' columns with the hire date.
			If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then '翌年1月以降退社は不要2004.12.25追加
				If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then '翌年1月以降退社は不要2005.12.19追加
					'2010.3.10追加開始
					.setsuumoji(0, sdrawformat)
					shittei = "○"
					.hyoujitext(85! + x, 177! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					.setsuumoji(1, sdrawformat)
					snum = Val(kaidata.nen)
					.hyoujinum(95! + x, 177! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = Mid(kojindata.shataisha, 3, 2)
					.hyoujinum(103! + x, 177! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = Mid(kojindata.shataisha, 5, 2)
					.hyoujinum(110! + x, 177! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					'2010.3.10追加終了
				Else
					.setsuumoji(0, sdrawformat)
					shittei = "○"
					.hyoujitext(85! + x, 176! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					.setsuumoji(1, sdrawformat)
					snum = Val(kaidata.nen)
					.hyoujinum(95! + x, 176! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = Mid(kojindata.shataisha, 3, 2)
					.hyoujinum(103! + x, 176! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = Mid(kojindata.shataisha, 5, 2)
					.hyoujinum(110! + x, 176! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				End If
			End If
			
			'2007.2.16追加開始
			
			'種別
			.setsuumoji(0, sdrawformat)
			' The payment-kind label is fixed text and is drawn for every slip, whichever data
			' branch follows.
			.hyoujitext(15! + x, 43! + y, "給　料・賞　与", shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'印字データ
			If nentyoudata.nentyouku = 1 Then
				' nentyouku = 1 selects the full nentyoudata layout. Any other value falls through
				' to the short dummykyuyo branch at the end, which draws only three amounts.
				.setsuumoji(1, sdrawformat)
				' Row 44 holds four amounts in columns 63, 90, 116 and 141.5: kyukei, kyukoujogo,
				' koujokei and sasihikinenzei.
				shnum = nentyoudata.kyukei
				.hyoujinum(63! + x, 44! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.kyukoujogo
				.hyoujinum(90! + x, 44! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.koujokei
				.hyoujinum(116! + x, 44! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				' A zero total also gets a literal "0" drawn two units left of the numeric
				' position. The tax amount below is handled the same way.
				If shnum = 0 Then
					shittei = "0"
					.hyoujitext(114! + x, 44! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
				End If
				shnum = nentyoudata.sasihikinenzei
				.hyoujinum(141.5! + x, 44! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				If shnum = 0 Then
					shittei = "0"
					.hyoujitext(139.5! + x, 44! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
				End If
				
				'配偶者
				Select Case nentyoudata.haiguu
					' haiguu 1 or 3 sets only the first spouse mark (x 13); 2 or 4 sets both marks
					' (x 13 and 28); any other value clears both.
					Case 1, 3
						shopq = "○"
						shs0 = ""
					Case 2, 4
						shopq = "○"
						shs0 = "○"
					Case Else
						shopq = ""
						shs0 = ""
				End Select
				.hyoujitext(13! + x, 61! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
				.hyoujitext(28! + x, 61! + y, shs0, shind, lm, tm, sfont, sdrawformat, 0, g)
				' haiguugaku and haitokugaku go to the same point (52, 60). When both conditions
				' hold, the second amount is drawn over the first.
				If nentyoudata.haiguu >= 1 And nentyoudata.haiguu <= 4 Then
					shnum = nentyoudata.haiguugaku
					.hyoujinum(52! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				End If
				If nentyoudata.haitokuku = 1 Then
					shnum = nentyoudata.haitokugaku
					.hyoujinum(52! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				End If
				' The row-72 amount is the sum of three fields, and shoukibo is also drawn alone
				' three units above it. For example, 400000 + 0 + 60000 prints 460000, with 60000
				' above.
				shnum = nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo
				.hyoujinum(42! + x, 72! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.shoukibo
				.hyoujinum(42! + x, 69! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.seimeikoujo
				.hyoujinum(75! + x, 72! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
				.hyoujinum(107! + x, 72! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				' Prints the smaller of nenzei and zyuutaku. For example, nenzei 30000 and
				' zyuutaku 50000 prints 30000; the full 50000 is then printed further down,
				' because zyuutaku exceeds nenzei.
				If nentyoudata.nenzei < nentyoudata.zyuutaku Then
					shnum = nentyoudata.nenzei
				Else
					shnum = nentyoudata.zyuutaku
				End If
				.hyoujinum(139! + x, 72! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				' Row 60 from x 59 to 94 carries the dependent counts tokutei, douroujin, roujin
				' and sonotahuyou, each read straight from nentyoudata.
				shnum = nentyoudata.tokutei
				.hyoujinum(59! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.douroujin
				.hyoujinum(72! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.roujin
				.hyoujinum(80! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.sonotahuyou
				.hyoujinum(94! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				' The remaining count is tahuyou minus sonotahuyou, drawn with width 2 instead of
				' 12. For example, tahuyou 3 and sonotahuyou 1 prints 2.
				shnum = nentyoudata.tahuyou - nentyoudata.sonotahuyou
				.hyoujinum(108! + x, 60! + y, shnum, shind, 2, lm, tm, sfont, sdrawformat, 0, g)
				' The disability counts each sum three fields. haiguu 4 adds one to this count and
				' to the next one, while haiguu 3 adds one only to the third count.
				shnum = nentyoudata.tokudoutokushougai + nentyoudata.roudoutokushougai + nentyoudata.tadoutokushougai
				Select Case nentyoudata.haiguu
					Case 4
						shnum = shnum + 1
				End Select
				.hyoujinum(117! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.tokutokushougai + nentyoudata.routokushougai + nentyoudata.tatokushougai
				Select Case nentyoudata.haiguu
					Case 4
						shnum = shnum + 1
				End Select
				.hyoujinum(124! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.tokuitushougai + nentyoudata.rouitushougai + nentyoudata.taitushougai
				Select Case nentyoudata.haiguu
					Case 3
						shnum = shnum + 1
				End Select
				.hyoujinum(132! + x, 60! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				
				'2008.1.15追加開始
				'年齢
                shopq = Trim(Str(Val(kaidata.nen) + 30 - 19 + 2)) & "0103"
				If kojindata.shaseigen = 4 And Val(kojindata.shaseinen) >= Val(shopq) Then
					shopq = "○"
				Else
					shopq = ""
				End If
				.hyoujitext(17! + x, 176! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
				'2008.1.15追加終了
				
				'税区分
				If kojindata.shazeiku = 2 Then
					shopq = "○"
				Else
					shopq = ""
				End If
				.hyoujitext(36! + x, 176! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
				
				'本人障害者
				Select Case nentyoudata.honsyougai
					' honsyougai 2 marks x 37 and honsyougai 1 marks x 45. Any other value clears
					' both positions.
					Case 1
						shopq = ""
						shr0 = "○"
					Case 2
						shr0 = ""
						shopq = "○"
					Case Else
						shopq = ""
						shr0 = ""
				End Select
				.hyoujitext(37! + x, 176! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
				.hyoujitext(45! + x, 176! + y, shr0, shind, lm, tm, sfont, sdrawformat, 0, g)
				
				'本人寡婦
				If nentyoudata.honkahu = 1 Then
					' This and the next two single marks (x 55, 60 and 67 on row 176) are each
					' drawn only when their nentyoudata flag is exactly 1.
					shopq = "○"
				Else
					shopq = ""
				End If
				.hyoujitext(55! + x, 176! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
				
				'本人ひとり親
				If nentyoudata.honhitorioya = 1 Then
					shopq = "○"
				Else
					shopq = ""
				End If
				.hyoujitext(60! + x, 176! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
				
				'本人勤労学生
				If nentyoudata.honkinrou = 1 Then
					shopq = "○"
				Else
					shopq = ""
				End If
				.hyoujitext(67! + x, 176! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)'変更2007.1.2
				
				' Draws the full zyuutaku only when it is larger than nenzei, which is the case
				' where the row-72 amount above was capped at nenzei.
				If nentyoudata.zyuutaku > nentyoudata.nenzei Then
					.setfont(sfont, 6, 0, 0, 0)
					shnum = nentyoudata.zyuutaku
					.hyoujinum(42! + x, 106! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				End If
				' Row 95 holds five breakdown amounts at x 42, 67, 90, 116 and 141. They are drawn
				' unconditionally, zero included.
				.setfont(sfont, 6, 0, 0, 0)
				shnum = nentyoudata.sin_seiitupansisyutu
				.hyoujinum(42! + x, 95! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.kyu_seiitupansisyutu
				.hyoujinum(67! + x, 95! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.seikaigosisyutu
				.hyoujinum(90! + x, 95! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.sin_seinenkinsisyutu
				.hyoujinum(116! + x, 95! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.kyu_seinenkinsisyutu
				.hyoujinum(141! + x, 95! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				
				' haisyotoku appears only when haitokuku is 1, the same flag that decides whether
				' haitokugaku is drawn above.
				If nentyoudata.haitokuku = 1 Then
					shnum = nentyoudata.haisyotoku
					.hyoujinum(92! + x, 113! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				End If
				' utikokunenkin is skipped when it is 0 or negative; sontyoukisisyutu on the same
				' row is drawn unconditionally.
				If nentyoudata.utikokunenkin >= 1 Then
					shnum = nentyoudata.utikokunenkin
					.hyoujinum(117! + x, 111! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				End If
				shnum = nentyoudata.sontyoukisisyutu
				.hyoujinum(142! + x, 111! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				' Row 117 holds kisokoujyo and kyu_tyou_koujo in the same two columns used for row
				' 111 just above.
				shnum = nentyoudata.kisokoujyo
				.hyoujinum(117! + x, 117! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				shnum = nentyoudata.kyu_tyou_koujo
				.hyoujinum(142! + x, 117! + y, shnum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				
				'2008.1.24追加開始
				If "7" = 6 Then
					Call Gzdatashoki(5)
					Call Gzdatanyusen(31)
					If nenteigendata.nyukakunin = 1 Then
						.setsuumoji(1, sdrawformat)
						'2010.8.30変更
						.setfont(sfont, 5, 0, 0, 0)
						shittei = "源泉徴収時所得税減税控除済額" & nenteigendata.koujogaku & "円、" &
						          "控除外額" & nenteigendata.zangaku & "円"
						.hyoujitext(62! + x, 77.0! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					End If
				End If
				
				' Datanyusen(31) runs on every full-layout slip. The previous-employer block is
				' drawn only when zenshokudata.nyukakunin is 1 afterwards, and only in this
				' nentyouku = 1 branch.
				Call Datanyusen(31)
				If zenshokudata.nyukakunin = 1 Then
					.setsuumoji(1, sdrawformat)
					.setfont(sfont, 5, 0, 0, 0)
					' The block uses rows 80 to 89 at x 62, with setfont 5: name, address, a
					' column header line, then three amounts under it at x 72, 82 and 92.
					shittei = "[ 前 職 ]会社：" & zenshokudata.shogo
					.hyoujitext(62! + x, 80.0! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					
					shittei = "住所：" & zenshokudata.tokoro
					.hyoujitext(62! + x, 83.0! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					
					'2008.4.12追加開始
					shittei = "  支払金額　  　社会保険料  　源泉税"
					.hyoujitext(62! + x, 86.0! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
					snum = zenshokudata.kazei
					.hyoujinum(72! + x, 89.0! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = zenshokudata.shakei
					.hyoujinum(82! + x, 89.0! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					snum = zenshokudata.gensen
					.hyoujinum(92! + x, 89.0! + y, snum, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
					'2008.4.12追加終了
					
				End If
				'2008.1.24追加終了
				
			Else
				' The fallback draws only kazei, gensen and shakei. None of the marks, counts or
				' breakdown rows of the full layout appear in this case.
				.setsuumoji(1, sdrawformat)
				.hyoujinum(63.5! + x, 44! + y, dummykyuyo.kazei, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				.hyoujinum(141.5! + x, 44! + y, dummykyuyo.gensen, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
				.hyoujinum(43.5! + x, 72! + y, dummykyuyo.shakei, shind, 12, lm, tm, sfont, sdrawformat, 0, g)
			End If
			'2007.2.16追加終了
			
			.setfont(sfont, 7, 0, 0, 0)
			'2008.1.15追加開始
			Select Case Prngensen.insatuflag
				' The payer's number is drawn only for print flags 1, 3, 4 and 5. For any other
				' flag nothing happens here.
				Case 1, 3, 4, 5
					' Flag 3 combined with zeimuflag 0 jumps past the number to l5, so that
					' combination prints the slip without it.
					If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then GoTo l5
					If kaidata.mynumber >= 1 Then
						shopq = Trim(Str(kaidata.mynumber))
						' The payer number is padded to 13 characters only when it has 11 or 12
						' digits, then split 1-4-4-4. For example, 12345678901 becomes
						' "0012345678901", which prints as "0-0123-4567-8901".
						Select Case Len(shopq)
							Case 11
								shopq = "00" & shopq
							Case 12
								shopq = "0" & shopq
						End Select
						shittei = Mid(shopq, 1, 1) & "-"
						shs0 = Mid(shopq, 2, 4) & "-"
						shs1 = Mid(shopq, 6, 4) & "-"
						shs2 = Mid(shopq, 10, 4)
						' Hyphenated number draws pass 1 as the argument before g, whereas plain
						' text draws in this method pass 0.
						.hyoujitext(37! + x, 182! + y, shittei & shs0 & shs1 & shs2, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
					End If
				Case Else
			End Select
l5:
            
			' The employee's number uses the 12-character format: 10 or 11 digits are left-padded,
			' then split 4-4-4. For example, 1234567890 becomes "001234567890", which prints as
			' "0012-3456-7890". Other lengths are split unpadded.
			If dummymynumber1.shamynumber1 >= 1 Then
				Select Case Prngensen.insatuflag
					Case 1, 3, 4, 5
						' The same flag 3 with zeimuflag 0 rule skips to l6, so only this number
						' is left out.
						If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then GoTo l6
						shopq = Trim(Str(dummymynumber1.shamynumber1))
						Select Case Len(shopq)
							Case 10
								shopq = "00" & shopq
							Case 11
								shopq = "0" & shopq
						End Select
						shittei = Mid(shopq, 1, 4) & "-"
						shs0 = Mid(shopq, 5, 4) & "-"
						shs1 = Mid(shopq, 9, 4)
						.hyoujitext(103! + x, 21! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
					Case Else
				End Select
			End If
l6:
			
			' And binds tighter than Or, so the spouse block runs when haiguu is between 1 and 4,
			' or when haitokuku is 1 whatever haiguu is.
			If nentyoudata.haiguu >= 1 And nentyoudata.haiguu <= 4 Or nentyoudata.haitokuku = 1 Then
				' 配偶者の氏名（フリガナ）
				.setfont(sfont, 5, 0, 0, 0)
				shopq = dummymynumber1.shahuri2
				.hyoujitext(32! + x, 110! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
				' 配偶者の氏名（漢字）
				.setfont(sfont, 6, 0, 0, 0)
				shopq = dummymynumber1.shanamae2
				.hyoujitext(32! + x, 113! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
				
				'マイナンバー（配偶者）
				.setfont(sfont, 7, 0, 0, 0)
				' The spouse number follows the same flag rule. Skipping to l7 still draws the
				' shakubun2 mark that follows.
				If dummymynumber1.shamynumber2 >= 1 Then
					Select Case Prngensen.insatuflag
						Case 1, 3, 4, 5
							If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then GoTo l7
							shopq = Trim(Str(dummymynumber1.shamynumber2))
							Select Case Len(shopq)
								Case 10
									shopq = "00" & shopq
								Case 11
									shopq = "0" & shopq
							End Select
							shittei = Mid(shopq, 1, 4) & "-"
							shs0 = Mid(shopq, 5, 4) & "-"
							shs1 = Mid(shopq, 9, 4)
							.hyoujitext(27! + x, 117! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
						Case Else
					End Select
				End If
				
l7:
				' shakubun2 equal to 1 puts a mark at (64, 110); any other value draws an empty
				' string there.
				If dummymynumber1.shakubun2 = 1 Then
					shopq = "○"
				Else
					shopq = ""
				End If
				.hyoujitext(64! + x, 110! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			End If
			
			'控除対象扶養親族1
			' 扶養親族の氏名（フリガナ）
			.setfont(sfont, 5, 0, 0, 0)
			' dummymynumber1 slots 4 to 7 fill four fixed rows starting near y 121, 132, 144 and
			' 154. Names are drawn even when empty, while each number needs a value of 1 or more.
			shopq = dummymynumber1.shahuri4
			.hyoujitext(32! + x, 121! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			' 扶養親族の氏名（漢字）
			.setfont(sfont, 6, 0, 0, 0)
			shopq = dummymynumber1.shanamae4
			.hyoujitext(32! + x, 124! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'マイナンバー（控除対象扶養親族1）
			.setfont(sfont, 7, 0, 0, 0)
			If dummymynumber1.shamynumber4 >= 1 Then
				Select Case Prngensen.insatuflag
					Case 1, 3, 4, 5
						If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then GoTo l8
						shopq = Trim(Str(dummymynumber1.shamynumber4))
						Select Case Len(shopq)
							Case 10
								shopq = "00" & shopq
							Case 11
								shopq = "0" & shopq
						End Select
						shittei = Mid(shopq, 1, 4) & "-"
						shs0 = Mid(shopq, 5, 4) & "-"
						shs1 = Mid(shopq, 9, 4)
						.hyoujitext(27! + x, 128! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
					Case Else
				End Select
			End If
			
' The slot mark after each label is drawn whether or not the number was skipped by the flag rule.
l8:
			If dummymynumber1.shakubun4 = 1 Then
				shopq = "○"
			Else
				shopq = ""
			End If
			.hyoujitext(64! + x, 124! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'控除対象扶養親族
			' 扶養親族の氏名（フリガナ）
			.setfont(sfont, 5, 0, 0, 0)
			shopq = dummymynumber1.shahuri5
			.hyoujitext(32! + x, 132! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			' 扶養親族の氏名（漢字）
			.setfont(sfont, 6, 0, 0, 0)
			shopq = dummymynumber1.shanamae5
			.hyoujitext(32! + x, 135! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'マイナンバー（控除対象扶養親族）
			.setfont(sfont, 7, 0, 0, 0)
			If dummymynumber1.shamynumber5 >= 1 Then
				Select Case Prngensen.insatuflag
					Case 1, 3, 4, 5
						If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then GoTo l9
						shopq = Trim(Str(dummymynumber1.shamynumber5))
						Select Case Len(shopq)
							Case 10
								shopq = "00" & shopq
							Case 11
								shopq = "0" & shopq
						End Select
						shittei = Mid(shopq, 1, 4) & "-"
						shs0 = Mid(shopq, 5, 4) & "-"
						shs1 = Mid(shopq, 9, 4)
						.hyoujitext(27! + x, 139! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
					Case Else
				End Select
			End If
l9:
			If dummymynumber1.shakubun5 = 1 Then
				shopq = "○"
			Else
				shopq = ""
			End If
			.hyoujitext(64! + x, 134! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'控除対象扶養親族2
			' 扶養親族の氏名（フリガナ）
			.setfont(sfont, 5, 0, 0, 0)
			shopq = dummymynumber1.shahuri6
			.hyoujitext(32! + x, 144! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			' 扶養親族の氏名（漢字）
			.setfont(sfont, 6, 0, 0, 0)
			shopq = dummymynumber1.shanamae6
			.hyoujitext(32! + x, 146! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'マイナンバー（控除対象扶養親族2）
			.setfont(sfont, 7, 0, 0, 0)
			If dummymynumber1.shamynumber6 >= 1 Then
				Select Case Prngensen.insatuflag
					Case 1, 3, 4, 5
						If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then GoTo l91
						shopq = Trim(Str(dummymynumber1.shamynumber6))
						Select Case Len(shopq)
							Case 10
								shopq = "00" & shopq
							Case 11
								shopq = "0" & shopq
						End Select
						shittei = Mid(shopq, 1, 4) & "-"
						shs0 = Mid(shopq, 5, 4) & "-"
						shs1 = Mid(shopq, 9, 4)
						.hyoujitext(27! + x, 149! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
					Case Else
				End Select
			End If
l91:
			
			If dummymynumber1.shakubun6 = 1 Then
				shopq = "○"
			Else
				shopq = ""
			End If
			.hyoujitext(64! + x, 146! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'控除対象扶養親族3
			' 扶養親族の氏名（フリガナ）
			.setfont(sfont, 5, 0, 0, 0)
			shopq = dummymynumber1.shahuri7
			.hyoujitext(32! + x, 154! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			' 扶養親族の氏名（漢字）
			.setfont(sfont, 6, 0, 0, 0)
			shopq = dummymynumber1.shanamae7
			.hyoujitext(32! + x, 158! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			
			'マイナンバー（控除対象扶養親族3）
			.setfont(sfont, 7, 0, 0, 0)
			If dummymynumber1.shamynumber7 >= 1 Then
				Select Case Prngensen.insatuflag
					Case 1, 3, 4, 5
						If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then GoTo l92
						shopq = Trim(Str(dummymynumber1.shamynumber7))
						Select Case Len(shopq)
							Case 10
								shopq = "00" & shopq
							Case 11
								shopq = "0" & shopq
						End Select
						shittei = Mid(shopq, 1, 4) & "-"
						shs0 = Mid(shopq, 5, 4) & "-"
						shs1 = Mid(shopq, 9, 4)
						.hyoujitext(27! + x, 160! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
					Case Else
				End Select
			End If
l92:
			
			If dummymynumber1.shakubun7 = 1 Then
				shopq = "○"
			Else
				shopq = ""
			End If
			.hyoujitext(64! + x, 158! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
			'2008.1.15追加終了

            '控除対象扶養親族4
            .setfont(sfont, 5, 0, 0, 0)
            .setfont(sfont, 6, 0, 0, 0)

            ' Slots 8 and 9 are not printed in fixed rows. A trimmed name longer than 1 and
            ' shorter than 20 characters is appended to a numbered list; anything else is skipped
            ' entirely.
            shittei = Trim(dummymynumber1.shanamae8)

            If Len(shittei) < 20 And Len(shittei) > 1 Then
                ' tekiyougyou numbers the list and sets its row at 75 + 3 × n. For example, a
                ' starting value of 0 puts this name at y + 78 and the next one at y + 81.
                tekiyougyou = tekiyougyou + 1
                shopq = "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber1.shanamae8)
                If dummymynumber1.shakubun8 = 1 Then
                    shopq = shopq & "(非居住者)"
                End If
                .hyoujitext(22! + x, 75! + y + (tekiyougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)

                'マイナンバー（控除対象扶養親族4）
                .setfont(sfont, 4, 0, 0, 0)
                ' Flags 1 and 3 list the number under bikougyou from base row 123; flags 4 and 5
                ' list it under fuyougyou from base row 121. The "(n)" prefix ties the number to
                ' its name's list entry.
                Select Case Prngensen.insatuflag
                    Case 1, 3
                        ' Exit Select leaves before bikougyou is incremented, so a skipped number
                        ' does not use up a row.
                        If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then Exit Select
                        bikougyou = bikougyou + 1
                        ' No check for a value of 1 or more is made here, so a zero number prints
                        ' as "(n)0".
                        shopq = Trim(Str(dummymynumber1.shamynumber8))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shopq = "(" & Trim(Str(tekiyougyou)) & ")" & shopq
                        .hyoujitext(141! + x, 123! + y + (bikougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
                    Case 4, 5
                        fuyougyou = fuyougyou + 1
                        shopq = Trim(Str(dummymynumber1.shamynumber8))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shopq = "(" & Trim(Str(tekiyougyou)) & ")" & shopq
                        .hyoujitext(141! + x, 121! + y + (fuyougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
                    Case Else
                End Select
            End If
            '2010.12.11変更終了

            '控除対象扶養親族5
            .setfont(sfont, 5, 0, 0, 0)
            .setfont(sfont, 6, 0, 0, 0)
            shittei = Trim(dummymynumber1.shanamae9)
            ' Slot 9 repeats the slot 8 rules, continuing the same counters, so its list and
            ' number rows follow on from slot 8's.
            If Len(shittei) < 20 And Len(shittei) > 1 Then
                tekiyougyou = tekiyougyou + 1
                shopq = "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber1.shanamae9)
                If dummymynumber1.shakubun9 = 1 Then
                    shopq = shopq & "(非居住者)"
                End If
                .hyoujitext(22! + x, 75! + y + (tekiyougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)

                'マイナンバー（控除対象扶養親族5）
                .setfont(sfont, 4, 0, 0, 0)
                Select Case Prngensen.insatuflag
                    Case 1, 3
                        If Prngensen.insatuflag = 3 And Prngensen.zeimuflag = 0 Then Exit Select
                        bikougyou = bikougyou + 1
                        shopq = Trim(Str(dummymynumber1.shamynumber9))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shopq = "(" & Trim(Str(tekiyougyou)) & ")" & shopq
                        .hyoujitext(141! + x, 123! + y + (bikougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
                    Case 4, 5
                        fuyougyou = fuyougyou + 1
                        shopq = Trim(Str(dummymynumber1.shamynumber9))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shopq = "(" & Trim(Str(tekiyougyou)) & ")" & shopq
                        .hyoujitext(141! + x, 121! + y + (fuyougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
                    Case Else
                End Select
            End If
            '2010.2.12追加終了
            
            
            '控除対象扶養親族6
            ' 扶養親族の氏名（フリガナ）
            .setfont(sfont, 5, 0, 0, 0)
            ' dummymynumber2 slots 10 to 13 fill a second column at x 87, with their marks at x
            ' 121. Their numbers are drawn only for flags 4 and 5, and no zeimuflag check applies.
            shopq = dummymynumber2.shahuri10
            .hyoujitext(87! + x, 121! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            ' 扶養親族の氏名（漢字）
            .setfont(sfont, 6, 0, 0, 0)
            shopq = dummymynumber2.shanamae10
            .hyoujitext(87! + x, 124! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            If dummymynumber2.shakubun10 = 1 Then
                shopq = "○"
            Else
                shopq = ""
            End If
            .hyoujitext(121! + x, 121! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            'マイナンバー（控除対象扶養親族6）
            If dummymynumber2.shamynumber10 >= 1 Then
                ' The font is set to 7 only when a number exists, so each later group sets its own
                ' font again before drawing names.
                .setfont(sfont, 7, 0, 0, 0)
                Select Case Prngensen.insatuflag
                    Case 4, 5
                        shopq = Trim(Str(dummymynumber2.shamynumber10))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shittei = Mid(shopq, 1, 4) & "-"
                        shs0 = Mid(shopq, 5, 4) & "-"
                        shs1 = Mid(shopq, 9, 4)
                        .hyoujitext(89! + x, 128! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
                    Case Else
                End Select
            End If
            
            '控除対象扶養親族7
            ' 扶養親族の氏名（フリガナ）
            .setfont(sfont, 5, 0, 0, 0)
            shopq = dummymynumber2.shahuri11
            .hyoujitext(87! + x, 132! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            ' 扶養親族の氏名（漢字）
            .setfont(sfont, 6, 0, 0, 0)
            shopq = dummymynumber2.shanamae11
            .hyoujitext(87! + x, 135! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            If dummymynumber2.shakubun11 = 1 Then
                shopq = "○"
            Else
                shopq = ""
            End If
            .hyoujitext(121! + x, 132! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            'マイナンバー（控除対象扶養親族7）
            If dummymynumber2.shamynumber11 >= 1 Then
                .setfont(sfont, 7, 0, 0, 0)
                Select Case Prngensen.insatuflag
                    Case 4, 5
                        shopq = Trim(Str(dummymynumber2.shamynumber11))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shittei = Mid(shopq, 1, 4) & "-"
                        shs0 = Mid(shopq, 5, 4) & "-"
                        shs1 = Mid(shopq, 9, 4)
                        .hyoujitext(89! + x, 139! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
                    Case Else
                End Select
            End If
            
            '控除対象扶養親族8
            ' 扶養親族の氏名（フリガナ）
            .setfont(sfont, 5, 0, 0, 0)
            shopq = dummymynumber2.shahuri12
            .hyoujitext(87! + x, 143! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            ' 扶養親族の氏名（漢字）
            .setfont(sfont, 6, 0, 0, 0)
            shopq = dummymynumber2.shanamae12
            .hyoujitext(87! + x, 146! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            If dummymynumber2.shakubun12 = 1 Then
                shopq = "○"
            Else
                shopq = ""
            End If
            .hyoujitext(121! + x, 143! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            'マイナンバー（控除対象扶養親族8）
            If dummymynumber2.shamynumber12 >= 1 Then
                .setfont(sfont, 7, 0, 0, 0)
                Select Case Prngensen.insatuflag
                    Case 4, 5
                        shopq = Trim(Str(dummymynumber2.shamynumber12))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shittei = Mid(shopq, 1, 4) & "-"
                        shs0 = Mid(shopq, 5, 4) & "-"
                        shs1 = Mid(shopq, 9, 4)
                        .hyoujitext(89! + x, 150! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
                    Case Else
                End Select
            End If
            
            '控除対象扶養親族9
            ' 扶養親族の氏名（フリガナ）
            .setfont(sfont, 5, 0, 0, 0)
            shopq = dummymynumber2.shahuri13
            .hyoujitext(87! + x, 155! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            ' 扶養親族の氏名（漢字）
            .setfont(sfont, 6, 0, 0, 0)
            shopq = dummymynumber2.shanamae13
            .hyoujitext(87! + x, 158! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            If dummymynumber2.shakubun13 = 1 Then
                shopq = "○"
            Else
                shopq = ""
            End If
            .hyoujitext(121! + x, 155! + y, shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
            
            'マイナンバー（控除対象扶養親族9）
            If dummymynumber2.shamynumber13 >= 1 Then
                .setfont(sfont, 7, 0, 0, 0)
                Select Case Prngensen.insatuflag
                    Case 4, 5
                        shopq = Trim(Str(dummymynumber2.shamynumber13))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shittei = Mid(shopq, 1, 4) & "-"
                        shs0 = Mid(shopq, 5, 4) & "-"
                        shs1 = Mid(shopq, 9, 4)
                        .hyoujitext(89! + x, 161! + y, shittei & shs0 & shs1, shind, lm, tm, sfont, sdrawformat, 1, g)'2009.12.15変更
                    Case Else
                End Select
            End If
            
            .setfont(sfont, 6, 0, 0, 0)
            '年少扶養親族該当項
            shittei = Trim(dummymynumber2.shanamae14)
            ' Slots 14 and 15 use the same name-length filter and tekiyougyou list as slots 8 and
            ' 9, adding "(年少)" and, when their mark is 1, "(非居住者)".
            If Len(shittei) < 20 And Len(shittei) > 1 Then
                tekiyougyou = tekiyougyou + 1
                shopq = "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber2.shanamae14) & "(年少)"
                If dummymynumber2.shakubun14 = 1 Then
                    shopq = shopq & "(非居住者)"
                End If
                .hyoujitext(22! + x, 75! + y + (tekiyougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
                
                'マイナンバー（年少扶養親族1）
                .setfont(sfont, 4, 0, 0, 0)'2009.12.30追加
                Select Case Prngensen.insatuflag
                    Case 4, 5
                        
                        ' nensyoufuyougyou has its own count but draws in the same column and from
                        ' the same base row 121 as fuyougyou, so rows depend on both counters'
                        ' starting values.
                        nensyoufuyougyou = nensyoufuyougyou + 1
                        shopq = Trim(Str(dummymynumber2.shamynumber14))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shopq = "(" & Trim(Str(tekiyougyou)) & ")" & shopq
                        .hyoujitext(141! + x, 121! + y + (nensyoufuyougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
                    Case Else
                End Select
            End If
            
            '年少扶養親族該当項
            shittei = Trim(dummymynumber2.shanamae15)
            If Len(shittei) < 20 And Len(shittei) > 1 Then
                tekiyougyou = tekiyougyou + 1
                shopq = "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber2.shanamae15) & "(年少)"
                If dummymynumber2.shakubun15 = 1 Then
                    shopq = shopq & "(非居住者)"
                End If
                .hyoujitext(22! + x, 75! + y + (tekiyougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
                
                'マイナンバー（年少扶養親族2）
                .setfont(sfont, 4, 0, 0, 0)
                Select Case Prngensen.insatuflag
                    Case 4, 5
                       
                        nensyoufuyougyou = nensyoufuyougyou + 1
                        shopq = Trim(Str(dummymynumber2.shamynumber15))
                        Select Case Len(shopq)
                            Case 10
                                shopq = "00" & shopq
                            Case 11
                                shopq = "0" & shopq
                        End Select
                        shopq = "(" & Trim(Str(tekiyougyou)) & ")" & shopq
                        .hyoujitext(141! + x, 121! + y + (nensyoufuyougyou * 3), shopq, shind, lm, tm, sfont, sdrawformat, 0, g)
                    Case Else
                End Select
            End If
            
            ' 支払を受ける者の住所又は居所
            .setfont(sfont, 6, 0, 0, 0)
            
            ' The payer's postal line appears only when Val of yuu1 is non-zero, joined as "〒" +
            ' yuu1 + "-" + yuu2.
            shittei = kaidata.yuu1
            If Val(Trim(shittei)) <> 0 Then
                shittei = "〒" & kaidata.yuu1 & "-" & kaidata.yuu2
                .hyoujitext(40.5! + x, 186.5! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
            End If
            .setfont(sfont, 8, 0, 0, 0)
            ' The payer address is drawn as one joined line without the 20-character split applied
            ' to the employee address.
            shittei = Trim(kaidata.tokoro1) & Trim(kaidata.tokoro2)'kaidata.tokoro1,kaidata.tokoro2変更
            .hyoujitext(40.5! + x, 189! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
            shittei = kaidata.shogo
            '20101031変更開始
            .hyoujitext(40.5! + x, 195! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
            ' The phone number is drawn at size 5 to the right of the name row, after the name has
            ' been drawn at size 8.
            .setfont(sfont, 5, 0, 0, 0)
            shittei = kaidata.denwa
            .hyoujitext(100! + x, 196.5! + y, shittei, shind, lm, tm, sfont, sdrawformat, 0, g)
            '20101031変更終了
            
        End With
	End Sub
End Class
