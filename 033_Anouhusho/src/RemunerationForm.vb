' Collects up to five remuneration payment rows (payment date, payee, amount, withheld tax) for
' one month, or for a half-year summary, then hands them to Frmnouhusho. Focusing MonthInput loads
' master data and zeroes the tallies. Leaving it fixes the month code keisantuki (1 to 12, or 13
' for January to June and 14 for July to December) and loads houdata, which Houdataokikae(1) then
' shows on screen. Button3 can instead fill houdata from a comma-separated text file. Button1
' copies the screen back with Houdataokikae(2) and passes control on, so houdata rows 0 to 4 and
' keisantuki form the state these handlers share.
Imports System.IO

Public Class RemunerationForm
    ''' <summary>
    ''' 源泉納付書の報酬データを入力
    ''' </summary>
    Private Sub RemunerationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '二重起動阻止
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            ' Reached when GetProcessesByName returns at least two entries, meaning another copy
            ' of this program is running; End then stops the whole application, not only this
            ' form.
            Me.Close()
            Me.Dispose()
            End
        End If

        ' The pre-maximize client size is captured first because Kakudai needs both the old and
        ' new sizes to scale the controls.
        datateigi.maeheight = Me.ClientSize.Height                      'もとのフォ－ムの高さ
        datateigi.maewidth = Me.ClientSize.Width

        ' ClientSize is read again right after maximizing, so goheight and gowidth hold the
        ' enlarged area.
        Me.WindowState = FormWindowState.Maximized 'フォ－ムを最大化
        datateigi.goheight = Me.ClientSize.Height                          '変更後のフォ－ムの高さ
        datateigi.gowidth = Me.ClientSize.Width

        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        'コントロ－ルの拡大率を計算して代入する
        datateigi.Kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
    End Sub
    ''' <summary>
    ''' 月分入力
    ''' </summary>
    Private Sub MonthInput_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthInput.GotFocus
        'マスタ－より印刷ファイル作成
        datateigi.Drvkakunin()
        ' Counters 1 to 14 are reset on every focus, matching the 14 month codes accepted in
        ' MonthInput.
        datateigi.Kaidatanyusen(1)
        Dim n As Integer
        For n = 1 To 14
            dummykyudata(n).shikyuhi = 0
            dummykyudata(n).kazei = 0
            dummykyudata(n).gensen = 0
            kninzuu(n) = 0
        Next n
        For n = 1 To 14
            dummyshodata(n).shikyuhi = 0
            dummyshodata(n).kazei = 0
            dummyshodata(n).gensen = 0
            sninzuu(n) = 0
        Next n
        '和暦表示
        If Val(kaidata.nen) >= 31 Then
            ' Values of 31 and up are shifted by 30 into the later era, for example 33 becomes 3;
            ' Str keeps a leading blank before positive numbers, so an extra space appears after
            ' the era name.
            Label7.Text = "令和 " & Str(Val(kaidata.nen) - 30) & "年"
        Else
            ' Years below 31 are shown unchanged after the same era label.
            Label7.Text = "令和 " & kaidata.nen & "年"
        End If
        '印刷ファイル作成
        '源泉徴収税額の表
        If Not File.Exists(Fname & "\" & "housyu.kyu") Then
            ' Runs only when housyu.kyu is missing from the Fname folder, so an existing file is
            ' left as it is.
            Houdatanyusen(9, 0)
        End If
    End Sub
    ''' <summary>
    ''' Leaving the month box settles keisantuki and loads the rows for it; out-of-range input such
    ''' as 0 or 15 falls back to month 1.
    ''' </summary>
    Private Sub MonthInput_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthInput.LostFocus
        '月分を入力
        If MonthInput.Value >= 1 And MonthInput.Value <= 14 Then
            keisantuki = MonthInput.Value
        Else
            keisantuki = 1
        End If
        ' Half-year codes reuse the data of their last month: 13 loads month 6 and 14 loads month
        ' 12.
        Select Case keisantuki
            Case 1 To 12     '正規には１～１２の入力
                Houdatanyusen(1, keisantuki)
            Case 13
                Houdatanyusen(1, 6)
            Case 14
                Houdatanyusen(1, 12)
        End Select
        ' Loading must come before display, since Houdataokikae(1) only copies what houdata
        ' already holds.
        Houdataokikae(1)
        Denkei()
        PayDate0.Focus()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The screen is copied into houdata before Houdatanyusen(2, ...) runs, so that call sees
        ' the edited rows; the month mapping matches MonthInput_LostFocus.
        Houdataokikae(2)
        Select Case keisantuki
            Case 1 To 12                                 '正規には１～１２の入力
                Houdatanyusen(2, keisantuki)
            Case 13
                Houdatanyusen(2, 6)
            Case 14
                Houdatanyusen(2, 12)
        End Select
        ' The form is hidden, not closed, so its controls and houdata stay as they were when
        ' Frmnouhusho is shown.
        Me.Visible = False
        Frmnouhusho.Show()
    End Sub
    ''' <summary>
    ''' Moves the five rows between houdata(0 to 4) and the PayDate, husiharaisaki, hukin and hugen
    ''' controls whose names end in the row number; mode 1 fills the screen, mode 2 reads it back.
    ''' </summary>
    Private Sub Houdataokikae(ByVal a As Integer)
        'a=1   支払先マスタ－から配列内容を取り出す
        'a=2   画面から配列に置き換える
        Dim huhi As String = ""
        Dim husiharaisaki As String = ""
        Dim hukin As Long = 0
        Dim hugen As Long = 0
        Dim kyudate As String = ""
        Dim kyutuki As String = ""
        Select Case a
            Case 1            '取り出し
                For n = 0 To 4
                    kyudate = "" : huhi = ""
                    ' Dates are handled as six characters, two for the year and then month and
                    ' day; a five-character date gets a leading zero.
                    kyutuki = Trim(houdata(n).siharaihi)
                    If Len(kyutuki) = 5 Then
                        kyutuki = "0" & kyutuki
                    End If
                    kyudate = Trim(Mid(kyutuki, 1, 2))
                    If Len(kyudate) = 1 Then
                        kyudate = "0" & kyudate
                    End If
                    '平成31年未満は平成表示
                    If Val(kyudate) >= 31 Then
                        ' An era year of 31 or more is shifted by 30, so "330415" becomes "03"
                        ' plus "0415", giving "030415". Half-year labels pass through too: "1-6月"
                        ' stays "1-6月", and "7-12月" is padded to "07-12月".
                        kyudate = "0" & Trim(Str(Val(kyudate) - 30))
                    End If


                    huhi = kyudate & Mid(kyutuki, 3, 4)
                    husiharaisaki = houdata(n).siharaisaki
                    ' Amounts become Long before being placed in the text boxes, so they show as
                    ' whole numbers.
                    hukin = CType(houdata(n).kingaku, Long)
                    hugen = CType(houdata(n).gensen, Long)
                    Select Case n
                        Case 0
                            PayDate0.Text = huhi
                            husiharaisaki0.Text = husiharaisaki
                            hukin0.Text = hukin
                            hugen0.Text = hugen
                        Case 1
                            PayDate1.Text = huhi
                            husiharaisaki1.Text = husiharaisaki
                            hukin1.Text = hukin
                            hugen1.Text = hugen
                        Case 2
                            PayDate2.Text = huhi
                            husiharaisaki2.Text = husiharaisaki
                            hukin2.Text = hukin
                            hugen2.Text = hugen
                        Case 3
                            PayDate3.Text = huhi
                            husiharaisaki3.Text = husiharaisaki
                            hukin3.Text = hukin
                            hugen3.Text = hugen
                        Case 4
                            PayDate4.Text = huhi
                            husiharaisaki4.Text = husiharaisaki
                            hukin4.Text = hukin
                            hugen4.Text = hugen
                    End Select
                Next
            ' Mode 2 stores the date text as shown, without the padding or era shift that mode 1
            ' applies.
            Case 2                           '配列にデ－タ－を格納
                For n = 0 To 4
                    Select Case n
                        Case 0
                            huhi = PayDate0.Value
                            husiharaisaki = husiharaisaki0.Text
                            hukin = hukin0.Value
                            hugen = hugen0.Value
                        Case 1
                            huhi = PayDate1.Text
                            husiharaisaki = husiharaisaki1.Text
                            hukin = hukin1.Value
                            hugen = hugen1.Value
                        Case 2
                            huhi = PayDate2.Text
                            husiharaisaki = husiharaisaki2.Text
                            hukin = hukin2.Value
                            hugen = hugen2.Value
                        Case 3
                            huhi = PayDate3.Text
                            husiharaisaki = husiharaisaki3.Text
                            hukin = hukin3.Value
                            hugen = hugen3.Value
                        Case 4
                            huhi = PayDate4.Text
                            husiharaisaki = husiharaisaki4.Text
                            hukin = hukin4.Value
                            hugen = hugen4.Value
                    End Select
                    houdata(n).siharaihi = huhi
                    houdata(n).siharaisaki = husiharaisaki
                    houdata(n).kingaku = hukin
                    houdata(n).gensen = hugen
                Next
        End Select
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' End stops the application, not only this form.
        Me.Close()
        Me.Dispose()
        End
    End Sub
    ''' <summary>
    ''' One handler serves all five date boxes; the row comes from the control name, so "PayDate3"
    ''' gives 3.
    ''' </summary>
    Private Sub PayDate0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PayDate4.KeyDown, PayDate3.KeyDown, PayDate2.KeyDown, PayDate1.KeyDown, PayDate0.KeyDown
        Dim no As String
        With CType(sender, TextBox)
            '対象行番号セット
            no = Trim(.Name.Replace("PayDate", ""))      '番号セット
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Enter on an empty date ends entry by moving to Button1; otherwise focus goes
                    ' to the payee box of the same row.
                    If Trim(.Text) = "" Then
                        Button1.Focus()                        '次の入力時
                    Else
                        Select Case Val(no)
                            Case 0
                                husiharaisaki0.Focus()
                            Case 1
                                husiharaisaki1.Focus()
                            Case 2
                                husiharaisaki2.Focus()
                            Case 3
                                husiharaisaki3.Focus()
                            Case 4
                                husiharaisaki4.Focus()
                        End Select
                    End If
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Fills houdata from c:\csvhou\7houdata.txt, where each record has seven fields. The first
    ''' pass reads only the first record so that its count field tells how many records to loop
    ''' over.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '１（１～１２）月選択なら該当月の者のみ表示可能
        Dim header As String = ""
        Dim fname As String
        Dim huhikin As String = ""
        Dim siharaisaki As String = ""
        Dim kingaku As String = "0"
        Dim gensen As String = "0"
        Dim kensu As String = "0"
        Dim chk As String = ""
        Dim buki As Integer = 0
        Dim lnouhuka As String = ""
        Dim tuki As Integer
        fname = "c:\csvhou\7houdata.txt"
        FileOpen(7, fname, OpenMode.Input)
        Input(7, header)
        Input(7, huhikin)
        Input(7, siharaisaki)
        Input(7, kingaku)
        Input(7, gensen)
        Input(7, kensu)
        Input(7, chk)
        FileClose(7)
        ' Records are matched on the company name with "株式会社" and "有限会社" removed and blanks
        ' trimmed.
        lnouhuka = datateigi.kaidata.shogo
        lnouhuka = Trim(lnouhuka)
        lnouhuka = Trim(lnouhuka.Replace("株式会社", ""))
        lnouhuka = Trim(lnouhuka.Replace("有限会社", ""))
        Dim hakkou, owari As Integer
        Select Case keisantuki
            Case 1 To 12
                ' The file is opened again so the loop starts from the first record. The loop
                ' limit is fixed when For begins, so kensu being overwritten by each record does
                ' not change the count.
                FileOpen(8, fname, OpenMode.Input)
                For n = 1 To CInt(Val(kensu))
                    Input(8, header)
                    Input(8, huhikin)
                    Input(8, siharaisaki)
                    Input(8, kingaku)
                    Input(8, gensen)
                    Input(8, kensu)
                    Input(8, chk)
                    ' A record is kept when its name matches, characters 3 and 4 of its date equal
                    ' the month ("030415" gives 4), its withheld tax is at least 1 and its flag is
                    ' 1.
                    If header = lnouhuka And Val(Trim(Mid(huhikin, 3, 2))) = datateigi.keisantuki _
                    And Val(gensen) >= 1 And Val(chk) = 1 Then
                        Label17.Text = huhikin & siharaisaki & kingaku & gensen
                        houdata(buki).siharaihi = huhikin                '受け皿に格納
                        houdata(buki).siharaisaki = siharaisaki
                        houdata(buki).kingaku = Val(kingaku)
                        houdata(buki).gensen = Val(gensen)
                        ' The screen is redrawn after each match; each kept record goes into the
                        ' next houdata slot.
                        Houdataokikae(1)       '配列の内容を画面に表示
                        buki = buki + 1
                    End If
                Next
                ' Rows after the last match are blanked so that data left from an earlier load
                ' does not stay on screen.
                For n = buki To 4
                    houdata(n).siharaihi = ""
                    houdata(n).siharaisaki = ""
                    houdata(n).kingaku = 0
                    houdata(n).gensen = 0
                Next
                Houdataokikae(1)            '配列の内容を画面に表示
                FileClose(8)
            Case 13
                ' The half-year code gives one summary row in slot 0, with the months 1 to 6
                ' totalled instead of listed.
                hakkou = 1 : owari = 6      '発行は１～6月又は７～１２月
                houdata(buki).siharaihi = "1-6月"              '該当目的月を表示
                ' At this point siharaisaki still holds the payee from the first record read by
                ' the first pass.
                houdata(buki).siharaisaki = siharaisaki
                houdata(buki).kingaku = 0
                houdata(buki).gensen = 0
                FileOpen(8, fname, OpenMode.Input)
                For n = 1 To CInt(Val(kensu))
                    Input(8, header)
                    Input(8, huhikin)
                    Input(8, siharaisaki)
                    Input(8, kingaku)
                    Input(8, gensen)
                    Input(8, kensu)
                    Input(8, chk)
                    ' The month is read from characters 3 and 4 of the date, as in the monthly
                    ' case, but is checked against the range hakkou to owari instead of
                    ' keisantuki.
                    tuki = Val(Trim(Mid(huhikin, 3, 2)))
                    If header = lnouhuka And Val(gensen) >= 1 And Val(chk) = 1 Then
                        If tuki >= hakkou And tuki <= owari Then
                            Label17.Text = lnouhuka & header
                            houdata(buki).kingaku = houdata(buki).kingaku + Val(kingaku)
                            houdata(buki).gensen = houdata(buki).gensen + Val(gensen)
                        End If
                    End If
                Next
                FileClose(8)
                ' Only slot 0 is used, so the blanking loop clears rows 1 to 4.
                buki = buki + 1               '次のデ－タ－格納場所
                For n = buki To 4
                    houdata(n).siharaihi = ""
                    houdata(n).siharaisaki = ""
                    houdata(n).kingaku = 0
                    houdata(n).gensen = 0
                Next
                Houdataokikae(1)            '配列の内容を画面に表示
            Case 14
                ' Same summary as code 13, over months 7 to 12.
                hakkou = 7 : owari = 12
                houdata(buki).siharaihi = "7-12月"              '該当目的月を表示

                houdata(buki).siharaisaki = siharaisaki
                houdata(buki).kingaku = 0
                houdata(buki).gensen = 0
                FileOpen(8, fname, OpenMode.Input)
                For n = 1 To CInt(Val(kensu))
                    Input(8, header)
                    Input(8, huhikin)
                    Input(8, siharaisaki)
                    Input(8, kingaku)
                    Input(8, gensen)
                    Input(8, kensu)
                    Input(8, chk)
                    tuki = Val(Trim(Mid(huhikin, 3, 2)))
                    If header = lnouhuka And Val(gensen) >= 1 And Val(chk) = 1 Then
                        If tuki >= hakkou And tuki <= owari Then
                            houdata(buki).kingaku = houdata(buki).kingaku + Val(kingaku)
                            houdata(buki).gensen = houdata(buki).gensen + Val(gensen)
                        End If
                    End If
                Next
                FileClose(8)
                buki = buki + 1               '次のデ－タ－格納場所
                For n = buki To 4
                    houdata(n).siharaihi = ""
                    houdata(n).siharaisaki = ""
                    houdata(n).kingaku = 0
                    houdata(n).gensen = 0
                Next
                Houdataokikae(1)            '配列の内容を画面に表示
        End Select
        PayDate0.Focus()
    End Sub

    Private Sub PayDate4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayDate4.TextChanged

    End Sub
End Class
