' Fills in, stores and prints a one-page summary form, drawing the entered values over a bitmap of
' the blank form. On load, Okikae(0) walks every record counted by kaidata.maxsha and fills the
' count and total boxes. The combo boxes are filled after that. Okikae(1) and Okikae(2) copy the
' houteikaisha fields between that record and the controls. Printing runs from Button1 through the
' CsmDocument1 PrintPage handler, which draws the background and then calls Printsyousai.
' Printsyousai reads only the controls, so whatever is on screen at that moment is what gets
' printed.
Namespace FhouteiGoukeihyou
Public Class Frmhoutei1

    ''' <summary>
    ''' Every field is placed at a fixed form position with hyoujitext or hyoujinum. sp shifts all
    ''' fields sideways and tate shifts all of them down, so the whole layout can be moved against
    ''' the background by changing one value. Each setfont call stays in effect for every later
    ''' field until the next one, so the order of the calls sets which size each field gets.
    ''' </summary>
    Private Sub Printsyousai(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, _
                       ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim prtstr As String
        Dim syori As Integer = 0
        Dim myzeigaku As Long
        Dim myn1 As String, myn2 As String
        Dim myi As Integer
        Dim sp As Single = 0
        Dim tate As Single = 5
        With CsmDocument1
            .setfont(sfont, 12, 0, 0, 0)
            .setsuumoji(0, sdrawformat)
            prtstr = Textex1.Text
            .hyoujitext((27 + sp), (21 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            prtstr = Textmoji1.Text
            .hyoujitext((55 + sp), (36 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textex2.Text
            .hyoujitext((165 + sp), (25.5 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textex3.Text
            .hyoujitext((156 + sp), (34 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textmoji3.Text
            .hyoujitext((30 + sp), (41 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            prtstr = Textmoji4.Text
            .hyoujitext((30 + sp), (49 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            prtstr = Textmoji5.Text
            .hyoujitext((30 + sp), (54 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textex5.Text
            ' Textex5 is skipped when it reads "0", so an unset number leaves its box blank
            ' instead of printing a zero.
            If prtstr <> "0" Then
                .hyoujitext((30 + sp), (63 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            End If
            .setfont(sfont, 6, 0, 0, 0)
            prtstr = Textmoji6.Text
            .hyoujitext((30 + sp), (67.5 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            prtstr = Textmoji7.Text
            .hyoujitext((30 + sp), (72 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textmoji10.Text
            .hyoujitext((55 + sp), (45 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textmoji2.Text
            ' The trimmed text is split over two lines of six characters, and anything past twelve
            ' is dropped. For example, nine characters print as six at y 32 and three at y 35.
            ' Text of six characters or fewer is printed once at y 33, between those two lines.
            prtstr = Trim(prtstr)
            If Len(prtstr) > 6 Then
                myn1 = Mid(prtstr, 1, 6)
                myn2 = Mid(prtstr, 7, 6)
                .hyoujitext((113 + sp), (32 + tate), myn1, syori, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext((113 + sp), (35 + tate), myn2, syori, lm, tm, sfont, sdrawformat, 0, g)
            Else
                .hyoujitext((113 + sp), (33 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            End If
            ' The index of ComboBox1 is printed as it is. The items added in Load put each code at
            ' its own index, so "訂正＝3" is index 3. Index 0 (blank) and -1 (nothing selected) print
            ' nothing.
            myzeigaku = ComboBox1.SelectedIndex
            If myzeigaku >= 1 Then
                .hyoujinum((110 + sp), (44 + tate), myzeigaku, syori, 1, lm, tm, sfont, sdrawformat, 0, g)
            End If
            myi = ComboBox2.SelectedIndex
            ' Index 1 to 7 is turned into the number after "＝" in the matching item from Load, so
            ' index 6 prints 30. Blank (0) and no selection (-1) print nothing, so the value
            ' myzeigaku kept from the previous field is never drawn. The same mapping is repeated
            ' for ComboBox3 to ComboBox7 below, each at its own x position.
            Select Case myi
                Case 1 : myzeigaku = 14
                Case 2 : myzeigaku = 15
                Case 3 : myzeigaku = 16
                Case 4 : myzeigaku = 17
                Case 5 : myzeigaku = 18
                Case 6 : myzeigaku = 30
                Case 7 : myzeigaku = 99
            End Select
            Label1.Text = myi
            If myi >= 1 Then
                .hyoujinum((127 + sp), (44 + tate), myzeigaku, syori, 2, lm, tm, sfont, sdrawformat, 0, g)
            End If
            myi = ComboBox3.SelectedIndex
            Select Case myi
                Case 1 : myzeigaku = 14
                Case 2 : myzeigaku = 15
                Case 3 : myzeigaku = 16
                Case 4 : myzeigaku = 17
                Case 5 : myzeigaku = 18
                Case 6 : myzeigaku = 30
                Case 7 : myzeigaku = 99
            End Select
            If myi >= 1 Then
                .hyoujinum((141 + sp), (44 + tate), myzeigaku, syori, 2, lm, tm, sfont, sdrawformat, 0, g)
            End If
            myi = 0
            myi = ComboBox4.SelectedIndex
            Select Case myi
                Case 1 : myzeigaku = 14
                Case 2 : myzeigaku = 15
                Case 3 : myzeigaku = 16
                Case 4 : myzeigaku = 17
                Case 5 : myzeigaku = 18
                Case 6 : myzeigaku = 30
                Case 7 : myzeigaku = 99
            End Select
            If myi >= 1 Then
                .hyoujinum((153 + sp), (44 + tate), myzeigaku, syori, 2, lm, tm, sfont, sdrawformat, 0, g)
            End If
            myi = 0
            myi = ComboBox5.SelectedIndex
            Select Case myi
                Case 1 : myzeigaku = 14
                Case 2 : myzeigaku = 15
                Case 3 : myzeigaku = 16
                Case 4 : myzeigaku = 17
                Case 5 : myzeigaku = 18
                Case 6 : myzeigaku = 30
                Case 7 : myzeigaku = 99
            End Select
            If myi >= 1 Then
                .hyoujinum((165 + sp), (44 + tate), myzeigaku, syori, 2, lm, tm, sfont, sdrawformat, 0, g)
            End If
            myi = ComboBox6.SelectedIndex
            Select Case myi
                Case 1 : myzeigaku = 14
                Case 2 : myzeigaku = 15
                Case 3 : myzeigaku = 16
                Case 4 : myzeigaku = 17
                Case 5 : myzeigaku = 18
                Case 6 : myzeigaku = 30
                Case 7 : myzeigaku = 99
            End Select
            If myi >= 1 Then
                .hyoujinum((176 + sp), (44 + tate), myzeigaku, syori, 2, lm, tm, sfont, sdrawformat, 0, g)
            End If
            myi = ComboBox7.SelectedIndex
            Select Case myi
                Case 1 : myzeigaku = 14
                Case 2 : myzeigaku = 15
                Case 3 : myzeigaku = 16
                Case 4 : myzeigaku = 17
                Case 5 : myzeigaku = 18
                Case 6 : myzeigaku = 30
                Case 7 : myzeigaku = 99
            End Select
            If myi >= 1 Then
                .hyoujinum((190 + sp), (44 + tate), myzeigaku, syori, 2, lm, tm, sfont, sdrawformat, 0, g)
            End If
            prtstr = Textmoji8.Text
            .hyoujitext((120 + sp), (50 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textmoji9.Text
            .hyoujitext((120 + sp), (54 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            ' Each ticked box prints a mark at its own x position; an unticked box leaves its
            ' space blank.
            If CheckBox1.Checked = True Then
                prtstr = "○"
                .hyoujitext((185 + sp), (62 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            End If
            If CheckBox2.Checked = True Then
                prtstr = "○"
                .hyoujitext((190 + sp), (62 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            End If
            prtstr = Textmoji12.Text
            .hyoujitext((120 + sp), (69 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textmoji13.Text
            .hyoujitext((117 + sp), (73 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            prtstr = Textex4.Text
            .hyoujitext((175 + sp), (72 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
            ' From here on the counts and totals are drawn through hyoujinum with the
            ' setsuumoji(1) setting and a larger font. They are taken from each control's Value
            ' rather than its Text.
            .setsuumoji(1, sdrawformat)
            .setfont(sfont, 10, 0, 0, 0)
            myzeigaku = Textex6.Value
            .hyoujinum((50 + sp), (86 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            myzeigaku = Textex12.Value
            .hyoujinum((50 + sp), (98 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            myzeigaku = Textex7.Value
            .hyoujinum((74 + sp), (86 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            myzeigaku = Textex8.Value
            prtstr = Str(myzeigaku)
            .hyoujinum((135 + sp), (86 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            myzeigaku = Textex10.Value
            .hyoujinum((135 + sp), (93 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            myzeigaku = Textex13.Value
            .hyoujinum((135 + sp), (98 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            myzeigaku = Textex9.Value
            .hyoujinum((189 + sp), (86 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            myzeigaku = Textex14.Value
            .hyoujinum((189 + sp), (95 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            myzeigaku = Textex11.Value
            .hyoujinum((189 + sp), (98 + tate), myzeigaku, syori, 12, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            ' Textex12 holds the count of records over the threshold, filled from ninzuu(2) in
            ' Okikae(0). When it is zero, "該当なし" is printed; otherwise an empty string is drawn at
            ' the same place.
            If Textex12.Value = 0 Then
                prtstr = "該当なし"
            Else
                prtstr = ""
            End If
            .hyoujitext((100 + sp), (110 + tate), prtstr, syori, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub
    ''' <summary>
    ''' Mode 0 builds the totals and company fields from the stored data. Mode 1 loads the saved
    ''' houteikaisha entries into the controls. Mode 2 writes the controls back into houteikaisha
    ''' and saves them. Modes 1 and 2 mirror each other field by field, so a field added to one must
    ''' also be added to the other.
    ''' </summary>
    Private Sub Okikae(ByVal mode As Integer)
        Dim j As Integer, l As Integer
        Select Case mode
            Case 0
                ' Each pass resets the record state and selects record j through sentakushano
                ' before reading it. The later calls rely on sentakushano to know which record to
                ' load.
                If kaidata.maxsha >= 1 Then
                    For j = 1 To kaidata.maxsha
                        Call Datashoki(10)
                        sentakushano = j
                        Call Namaenyusen(2)
                        Call Datanyusen(26)
                        If nentyoudata.nentyouku <> 1 Then
                            Call Houteigenbonyusen(0)
                        End If
                        ' Records with kyukei below 1 are left out of every count and total.
                        If nentyoudata.kyukei >= 1 Then
                            ninzuu(1) = ninzuu(1) + 1
                            ' The threshold depends on shayaku. For values 1 to 3 it is 1,500,000;
                            ' for any other value it is 5,000,000. For example, kyukei 2,000,000
                            ' sets l to 1 when shayaku is 2, but leaves it at 0 when shayaku is 5.
                            Select Case kojindata.shayaku
                                Case 1, 2, 3
                                    If nentyoudata.kyukei > 1500000 Then
                                        l = 1
                                    Else
                                        l = 0
                                    End If
                                Case Else
                                    If nentyoudata.kyukei > 5000000 Then
                                        l = 1
                                    Else
                                        l = 0
                                    End If
                            End Select
                            If nentyoudata.sasihikinenzei = 0 Then
                                ninzuu(4) = ninzuu(4) + 1
                            End If
                            ' nyukakunin is cleared before Datanyusen(31). Without this, a 1 left
                            ' over from an earlier record could cause this record to have amounts
                            ' subtracted that do not belong to it.
                            zenshokudata.nyukakunin = 0
                            Call Datanyusen(31)
                            ' When both flags are 1, the zenshokudata amounts are taken out of
                            ' total 1 before kyukei and sasihikinenzei are added. Total 3 is never
                            ' reduced this way.
                            If nentyoudata.nentyouku = 1 And zenshokudata.nyukakunin = 1 Then
                                houteikingaku(1) = houteikingaku(1) - zenshokudata.kazei
                                houteigensen(1) = houteigensen(1) - zenshokudata.gensen
                            End If
                            houteikingaku(1) = houteikingaku(1) + nentyoudata.kyukei
                            houteigensen(1) = houteigensen(1) + nentyoudata.sasihikinenzei
                            If l = 1 Then
                                ninzuu(2) = ninzuu(2) + 1
                                houteikingaku(3) = houteikingaku(3) + nentyoudata.kyukei
                                houteigensen(3) = houteigensen(3) + nentyoudata.sasihikinenzei
                            End If
                        End If
                    Next j
                End If
                ' The loop only ever adds to ninzuu, houteikingaku and houteigensen and never
                ' clears them. Running mode 0 a second time without resetting them elsewhere would
                ' double every figure shown here.
                Textex6.Text = ninzuu(1)
                Textex7.Text = ninzuu(4)
                Textex12.Text = ninzuu(2)
                Textex8.Text = houteikingaku(1)
                Textex9.Text = houteigensen(1)
                Textex13.Text = houteikingaku(3)
                Textex11.Text = houteigensen(3)
                Textex1.Text = kaidata.nen
                Textex2.Text = kaidata.zeimushoban
                Textex3.Text = kaidata.zeimushoseiriban
                Textmoji1.Text = kaidata.zeimushomei
                Textmoji3.Text = Trim(kaidata.tokoro1) & Trim(kaidata.tokoro2)
                Textmoji5.Text = kaidata.shogo
                ' Textex5 is filled from kaidata.mynumber here. Okikae(1) later replaces it with
                ' houteikaisha.houjinbangou.
                Textex5.Text = Trim(Str(kaidata.mynumber))
                Textmoji10.Text = kaidata.denwa
                Textmoji12.Text = "山田　太郎"
                Textmoji13.Text = "03-0000-0000"
                Textex4.Text = "123456"
            Case 1
                Call Houteigenbonyusen(1)
                Textmoji4.Text = houteikaisha.kanashogo
                Textmoji6.Text = houteikaisha.kanadaihyou
                Textex5.Text = houteikaisha.houjinbangou
                Textmoji7.Text = houteikaisha.daihyou
                Textmoji2.Text = houteikaisha.gyousyu
                ' Setting SelectedIndex throws if the stored value is at or beyond the item count.
                ' That means 0 to 4 for ComboBox1 and 0 to 7 for the others, using the items added
                ' in Load. This mode is reached only from Button2, after Load has added those
                ' items.
                ComboBox1.SelectedIndex = houteikaisha.teisyutukubun
                ComboBox2.SelectedIndex = houteikaisha.teisyutubaitai1
                ComboBox3.SelectedIndex = houteikaisha.teisyutubaitai2
                ComboBox4.SelectedIndex = houteikaisha.teisyutubaitai3
                ComboBox5.SelectedIndex = houteikaisha.teisyutubaitai4
                ComboBox6.SelectedIndex = houteikaisha.teisyutubaitai5
                ComboBox7.SelectedIndex = houteikaisha.teisyutubaitai6
                Textmoji8.Text = houteikaisha.kanasekininsya
                Textmoji9.Text = houteikaisha.sekininsya
                CheckBox1.Checked = houteikaisha.ikkatuumu
                CheckBox2.Checked = houteikaisha.soufuyouhi
                Textmoji12.Text = houteikaisha.zeirismei
                Textmoji13.Text = houteikaisha.zeirisi_denwa
                Textex4.Text = houteikaisha.zeirisi_bangou
            Case 2
                houteikaisha.kanashogo = Textmoji4.Text
                houteikaisha.kanadaihyou = Textmoji6.Text
                ' The number is read from Value, not Text, so it is stored in whatever form that
                ' control gives back rather than as typed text.
                houteikaisha.houjinbangou = Textex5.Value
                houteikaisha.daihyou = Textmoji7.Text
                houteikaisha.gyousyu = Textmoji2.Text
                houteikaisha.teisyutukubun = ComboBox1.SelectedIndex
                houteikaisha.teisyutubaitai1 = ComboBox2.SelectedIndex
                houteikaisha.teisyutubaitai2 = ComboBox3.SelectedIndex
                houteikaisha.teisyutubaitai3 = ComboBox4.SelectedIndex
                houteikaisha.teisyutubaitai4 = ComboBox5.SelectedIndex
                houteikaisha.teisyutubaitai5 = ComboBox6.SelectedIndex
                houteikaisha.teisyutubaitai6 = ComboBox7.SelectedIndex
                houteikaisha.kanasekininsya = Textmoji8.Text
                houteikaisha.sekininsya = Textmoji9.Text
                houteikaisha.ikkatuumu = CheckBox1.Checked
                houteikaisha.soufuyouhi = CheckBox2.Checked
                houteikaisha.zeirismei = Textmoji12.Text
                houteikaisha.zeirisi_denwa = Textmoji13.Text
                houteikaisha.zeirisi_bangou = Textex4.Text
                Call Houteigenbonyusen(2)
        End Select
    End Sub


    Private Sub Frmhoutei1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetProcessesByName includes this process as well. An upper bound above 0 therefore means
        ' at least one other copy with the same name is running, and End stops this one at once.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close() : Me.Dispose() : End
        End If
        ' The client size is recorded before and after maximizing. Kakudai receives both sizes and
        ' can scale the controls from the designed size to the maximized one.
        Dim mysize As Size = Me.ClientSize
        maeheight = mysize.Height
        maewidth = mysize.Width
        Me.WindowState = FormWindowState.Maximized
        mysize = Me.ClientSize
        goheight = mysize.Height
        gowidth = mysize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Call Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        ' The order matters: Okikae(0) reads kaidata and the shared totals, so the loading calls
        ' above it must run first.
        Call Drvkakunin()
        Call Ansyounyusen(1)
        Call Nyusen.Datanyusen(0)
        Call Kaidatanyusen(1)
        Call Houteidata(0)
        Call Okikae(0)
        ' The position of each item is the index that Printsyousai maps to a printed code and that
        ' Okikae(2) stores. Reordering or inserting items changes both, and older stored indexes
        ' would then point to different items.
        Me.ComboBox1.Items.Add("")
        Me.ComboBox1.Items.Add("新規＝1")
        Me.ComboBox1.Items.Add("追加＝2")
        Me.ComboBox1.Items.Add("訂正＝3")
        Me.ComboBox1.Items.Add("無効＝4")
        Me.ComboBox2.Items.Add("")
        Me.ComboBox2.Items.Add("電子＝14")
        Me.ComboBox2.Items.Add("ＦＤ＝15")
        Me.ComboBox2.Items.Add("ＭＯ＝16")
        Me.ComboBox2.Items.Add("ＣＤ＝17")
        Me.ComboBox2.Items.Add("ＤＶＤ＝18")
        Me.ComboBox2.Items.Add("書面＝30")
        Me.ComboBox2.Items.Add("その他＝99")
        Me.ComboBox3.Items.Add("")
        Me.ComboBox3.Items.Add("電子＝14")
        Me.ComboBox3.Items.Add("ＦＤ＝15")
        Me.ComboBox3.Items.Add("ＭＯ＝16")
        Me.ComboBox3.Items.Add("ＣＤ＝17")
        Me.ComboBox3.Items.Add("ＤＶＤ＝18")
        Me.ComboBox3.Items.Add("書面＝30")
        Me.ComboBox3.Items.Add("その他＝99")
        Me.ComboBox4.Items.Add("")
        Me.ComboBox4.Items.Add("電子＝14")
        Me.ComboBox4.Items.Add("ＦＤ＝15")
        Me.ComboBox4.Items.Add("ＭＯ＝16")
        Me.ComboBox4.Items.Add("ＣＤ＝17")
        Me.ComboBox4.Items.Add("ＤＶＤ＝18")
        Me.ComboBox4.Items.Add("書面＝30")
        Me.ComboBox4.Items.Add("その他＝99")
        Me.ComboBox5.Items.Add("")
        Me.ComboBox5.Items.Add("電子＝14")
        Me.ComboBox5.Items.Add("ＦＤ＝15")
        Me.ComboBox5.Items.Add("ＭＯ＝16")
        Me.ComboBox5.Items.Add("ＣＤ＝17")
        Me.ComboBox5.Items.Add("ＤＶＤ＝18")
        Me.ComboBox5.Items.Add("書面＝30")
        Me.ComboBox5.Items.Add("その他＝99")
        Me.ComboBox6.Items.Add("")
        Me.ComboBox6.Items.Add("電子＝14")
        Me.ComboBox6.Items.Add("ＦＤ＝15")
        Me.ComboBox6.Items.Add("ＭＯ＝16")
        Me.ComboBox6.Items.Add("ＣＤ＝17")
        Me.ComboBox6.Items.Add("ＤＶＤ＝18")
        Me.ComboBox6.Items.Add("書面＝30")
        Me.ComboBox6.Items.Add("その他＝99")
        Me.ComboBox7.Items.Add("")
        Me.ComboBox7.Items.Add("電子＝14")
        Me.ComboBox7.Items.Add("ＦＤ＝15")
        Me.ComboBox7.Items.Add("ＭＯ＝16")
        Me.ComboBox7.Items.Add("ＣＤ＝17")
        Me.ComboBox7.Items.Add("ＤＶＤ＝18")
        Me.ComboBox7.Items.Add("書面＝30")
        Me.ComboBox7.Items.Add("その他＝99")
    End Sub

    ''' <summary>
    ''' Draws the single page. The bitmap of the blank form goes first, then the field values are
    ''' drawn on top of it.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Static MyDrv As Integer = shano1
        Dim row As Single
        Dim leftmargin As Single
        Dim tm As Single
        Dim g As Graphics = e.Graphics
        Dim sdrawformat As New StringFormat
        Dim penwidth As Single = 0
        Dim drawFont As Font
        Dim pens As New Pen(Color.Black, penwidth)
        Dim brush As New SolidBrush(Color.Green)
        Dim numSize As Integer = 8
        drawFont = New Font("ＭＳ Ｐ明朝", numSize, FontStyle.Regular)
        Dim bold As Integer = 0, italic As Integer = 0, underline As Integer = 0
        ' kihonsettei is given leftmargin and tm before they are used. Those values are passed on
        ' to Printsyousai as the lm and tm arguments.
        CsmDocument1.kihonsettei(leftmargin, tm, g)
        CsmDocument1.setfont(drawFont, numSize, bold, italic, underline)
        ' The background is loaded by a relative file name, so it is looked up from the process's
        ' current directory on every page. If the file is missing, Image.FromFile throws and
        ' nothing is printed.
        Dim haikei As Image = Image.FromFile("法定調書合計表.bmp")
        With CsmDocument1

            ' Drawn at (-5, -5) so the bitmap starts slightly up and to the left of the page
            ' origin. The field positions in Printsyousai are placed to match this.
            g.DrawImage(haikei, -5, -5)
        End With
        Call Printsyousai(row, leftmargin, tm, drawFont, sdrawformat, g)

        ' Only one page is ever printed. The objects created in this handler are disposed here,
        ' once drawing is finished.
        e.HasMorePages = False
        sdrawformat.Dispose()
        pens.Dispose()
        brush.Dispose()
        haikei.Dispose()
        drawFont.Dispose()
        ' e.Graphics belongs to the print controller: under Mono, disposing it here crashes the next print.
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A new PrinterSettings is created on each click, so the dialog opens with defaults rather
        ' than the previous choice. Print is called only after OK and raises the PrintPage handler
        ' above.
        Me.PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
        If Me.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.CsmDocument1.PrinterSettings = Me.PrintDialog1.PrinterSettings
            Me.CsmDocument1.DefaultPageSettings.Landscape = False
            Me.CsmDocument1.Print()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Replaces the on-screen company fields with the saved values, discarding any unsaved
        ' edits.
        Call Okikae(1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Saves the current control values through Okikae(2).
        Call Okikae(2)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Close ends the form; Dispose then releases its controls.
        Me.Close() : Me.Dispose()
    End Sub

End Class
End Namespace
