''' <summary>
''' Builds and prints a one-page landscape table of labour-insurance wage totals for an
''' April-to-March year: monthly rows, packed bonus rows, a total row and two cost-group rows. On
''' load the form exits if another copy is running, scales itself to the maximized window and runs
''' its data setup. Button1 opens a print dialog for CsmDocument1, whose PrintPage handler runs
''' Goukei, Ipan_goukei and Seizou_goukei to rebuild shared month arrays from employee wage and
''' bonus records. Hyoujiwaku then draws the grid and Prnroudou fills it. Data moves through
''' module-level arrays and records rather than parameters, so the order of calls matters.
''' </summary>
Public Class Frmroudou



  ''' <summary>
  ''' Runs once when the form opens. The duplicate-process check comes first, so a second copy exits
  ''' before touching any data. The layout is scaled next, and the data setup calls run last.
  ''' </summary>
  Private Sub frmroudou_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' ２重起動禁止 'プロジェクト名は実行オプションで設定

    If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
      ' GetProcessesByName returns every process with this executable's name, this one included,
      ' so an upper bound above 0 means at least one other copy is running; End then stops the
      ' whole program, not only this form.
      Me.Close()
      Me.Dispose()
      End

    End If


    '解像度セット
    maeheight = Me.ClientSize.Height
    ' maewidth and maeheight keep the client size from before maximizing, and gowidth and goheight
    ' the size after, so both sizes reach Kakudai; reading them the other way round would hand it
    ' two equal sizes.
    maewidth = Me.ClientSize.Width

    Me.WindowState = FormWindowState.Maximized

    goheight = Me.ClientSize.Height
    gowidth = Me.ClientSize.Width

    Me.Height = goheight
    Me.Width = gowidth

    Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

    ' Drvkakunin and Kaidatanyusen(1) run only here, once per form load; nothing else in this form
    ' assigns kaidata, yet the print path reads kaidata.nen, kaidata.maxsha and kaidata.shogo.
    Drvkakunin()

    Kaidatanyusen(1)

  End Sub

  ''' <summary>
  ''' Sets landscape and shows a print dialog; the figures themselves are computed inside
  ''' CsmDocument1_PrintPage, not here, so each print run works from totals rebuilt at that moment.
  ''' </summary>
  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    CsmDocument1.DefaultPageSettings.Landscape = True  '横にする

    PrintDialog1.Document = CsmDocument1
    ' Only an OK result starts printing, and Print then raises PrintPage; a cancelled dialog
    ' prints nothing.
    If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      CsmDocument1.Print()
    End If

    ' Focus moves to Button2 whether or not anything was printed.
    Button2.Focus()

  End Sub

  ''' <summary>
  ''' Runs Datanyusen with codes 6, 7 and 16 each time the print button gains focus, which normally
  ''' happens before its Click fires, so these calls come before printing; tabbing onto the button
  ''' runs them too, even when nothing is printed.
  ''' </summary>
  Private Sub Button1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.GotFocus
    Datanyusen(6)
    Datanyusen(7)
    Datanyusen(16)

  End Sub

  ''' <summary>
  ''' Handles the only page of the document: HasMorePages is never set, so it keeps its default of
  ''' False and printing stops after this page. Each call rebuilds every array before drawing, so
  ''' printing twice shows any data changed in between.
  ''' </summary>
  Private Sub CsmDocument1_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) _
Handles CsmDocument1.PrintPage

    Dim g As Graphics = ev.Graphics
    Dim lm As Single
    Dim tm As Single
    ' One StringFormat is passed to every text call below; setsuumoji changes it between labels
    ' and figures, so its state carries over from one call to the next.
    Dim drawFormat As New StringFormat
    Dim pen As New System.Drawing.Pen(Color.Black, 0.25)
    Dim brush As New SolidBrush(Color.Green)
    Dim fontsize As Integer = 10
    ' This single font is shared by all text; Prnroudou resizes it through setfont, to 10 for the
    ' title and 8 for everything after it.
    Dim sfont As New Font("ＭＳ Ｐ明朝", fontsize, FontStyle.Regular) '//////////フォント
    Dim bold As Integer = 0
    Dim italic As Integer = 0
    Dim underline As Integer = 0

    Dim row As Single

    With CsmDocument1
      .kihonsettei(lm, tm, g)    '//最初に１回だけ必要
      .setfont(sfont, fontsize, bold, italic, underline)
    End With
    row = 0

    CsmDocument1.DefaultPageSettings.Landscape = True

    ' Order matters here: the three aggregation routines clear and refill roudoudata,
    ' rousyouyodata and their ipan_ and seizou_ counterparts, and Prnroudou only reads those
    ' arrays, so moving it above them would print stale or zero figures.
    Call Goukei()  ' 常用雇入法　計算集計

    Call Ipan_goukei() ' 一般経費　常用雇入期計器集計

    Call Seizou_goukei() ' 製造経費　常用雇入期間集計

    ' The grid is drawn before the text, and both take the same lm and tm offsets, so grid and
    ' figures shift together.
    Call Hyoujiwaku(row, lm, tm, sfont, drawFormat, pen, brush, g)

    Call Prnroudou(row, lm, tm, sfont, drawFormat, g)

    ' Only the objects created in this handler are disposed here.
    drawFormat.Dispose()
    pen.Dispose()
    brush.Dispose()
    sfont.Dispose()
    ' e.Graphics belongs to the print controller: under Mono, disposing it here crashes the next print.

  End Sub


  ''' <summary>
  ''' Rebuilds roudoudata and rousyouyodata from zero in three passes. The first pass adds monthly
  ''' wages per calendar month, the second adds bonuses loaded through codes 0, 6 and 8, and the
  ''' third adds bonuses loaded through codes 1, 7 and 9. Each pass walks employees 1 to
  ''' kaidata.maxsha, loads that person's type and pay through Roudounyusen, then adds counts and
  ''' amounts into the month's slot.
  ''' </summary>
  Sub Goukei() '// 常用雇入法期間算定

    Dim tuki As Integer
    Dim sn As Integer
    Dim s1 As Long
    Dim s2 As Long
    Dim s3 As Long
    Dim ss1 As Long
    Dim ss2 As Long
    Dim ss3 As Long
    Dim i As Integer
    Dim gy As Integer
    Dim eto As Long

    ' Clearing first matters because every step below only adds; without it a second print would
    ' add every figure again. A nyukakunin of 0 marks a month as having nothing to print. Slot 13
    ' is cleared here but not written anywhere in this method.
    For tuki = 1 To 13
      roudoudata(tuki).nyukakunin = 0
      roudoudata(tuki).shikyuhi = Space(6)
      roudoudata(tuki).rou1_ninzuu = 0
      roudoudata(tuki).rousai1 = 0
      roudoudata(tuki).rou2_ninzuu = 0
      roudoudata(tuki).rousai2 = 0
      roudoudata(tuki).rou3_ninzuu = 0
      roudoudata(tuki).rousai3 = 0
      roudoudata(tuki).rou4_ninzuu = 0
      roudoudata(tuki).rousai4 = 0
      roudoudata(tuki).koyo1_ninzuu = 0
      roudoudata(tuki).koyou1 = 0
      roudoudata(tuki).koyo2_ninzuu = 0
      roudoudata(tuki).koyou2 = 0
      roudoudata(tuki).koyo3_ninzuu = 0
      roudoudata(tuki).koyou3 = 0
      roudoudata(tuki).koyo4_ninzuu = 0
      roudoudata(tuki).koyou4 = 0
    Next tuki


    ' Bonus slots are indexed by the calendar month of the payment date, so only slots 1 to 12
    ' exist and there is no total slot.
    For tuki = 1 To 12
      rousyouyodata(tuki).nyukakunin = 0
      rousyouyodata(tuki).shikyuhi = Space(6)
      rousyouyodata(tuki).rou1_ninzuu = 0
      rousyouyodata(tuki).rousai1 = 0
      rousyouyodata(tuki).rou2_ninzuu = 0
      rousyouyodata(tuki).rousai2 = 0
      rousyouyodata(tuki).rou3_ninzuu = 0
      rousyouyodata(tuki).rousai3 = 0
      rousyouyodata(tuki).rou4_ninzuu = 0
      rousyouyodata(tuki).rousai4 = 0
      rousyouyodata(tuki).koyo1_ninzuu = 0
      rousyouyodata(tuki).koyou1 = 0
      rousyouyodata(tuki).koyo2_ninzuu = 0
      rousyouyodata(tuki).koyou2 = 0
      rousyouyodata(tuki).koyo3_ninzuu = 0
      rousyouyodata(tuki).koyou3 = 0
      rousyouyodata(tuki).koyo4_ninzuu = 0
      rousyouyodata(tuki).koyou4 = 0
    Next tuki


    '--社員
    For tuki = 1 To 12
      ' tuki is both the array slot and the calendar month, and dummytuki carries the same value
      ' to the loading calls, which take only a code number. Months 1 to 3 use codes 0, 6 and 3;
      ' months 4 to 12 use codes 1, 7 and 4.
      dummytuki = tuki

      If dummytuki <= 3 Then ' 前期
        Call Roudounyusen(0) ' 社員入力
      Else ' 後期
        Call Roudounyusen(1) ' 社内役員入力
      End If


      ' kojindata.shano is set to sn just before the loading calls, which take no employee
      ' argument. If maxsha is 0 or less, the body never runs and the month stays cleared.
      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        If dummytuki <= 3 Then ' 前期
          Call Roudounyusen(6) ' 種類
          Call Roudounyusen(3) ' 給料
        Else ' 後期
          Call Roudounyusen(7) ' 種類
          Call Roudounyusen(4)
        End If

        ' shayaku 1 to 3 are skipped outright. A value of 4 adds to the rou1 columns, and 5 or 6
        ' add to rou3. Any other value adds nothing to the rou columns but still reaches the
        ' shakoyouku check. Only the 4, 5 and 6 branches set nyukakunin, which is what makes
        ' Prnroudou print the month.
        Select Case kojindata.shayaku
          Case 1, 2, 3 '//社員でなければ 

          Case Else ' 社員の場合
            ' A record counts only when its flag is 1 and shikyugaku is nonzero, yet the amount
            ' added is sougaku, so a record with zero sougaku still raises the head count by one.
            If kyuyo.nyukakunin = 1 And kyuyo.shikyugaku <> 0 Then
              Select Case kojindata.shayaku
                Case 4 ' 常用雇入法労働者
                  roudoudata(tuki).nyukakunin = 1
                  roudoudata(tuki).rou1_ninzuu = roudoudata(tuki).rou1_ninzuu + 1
                  roudoudata(tuki).rousai1 = roudoudata(tuki).rousai1 + kyuyo.sougaku
                Case 5, 6 '18歳未満
                  roudoudata(tuki).nyukakunin = 1
                  roudoudata(tuki).rou3_ninzuu = roudoudata(tuki).rou3_ninzuu + 1
                  roudoudata(tuki).rousai3 = roudoudata(tuki).rousai3 + kyuyo.sougaku
              End Select

              ' A shakoyouku of 1 or 3 adds the person and sougaku to the koyo1 columns and then
              ' runs the age test for koyo4; any other value adds nothing to the koyo columns.
              Select Case kojindata.shakoyouku
                Case 1, 3 '追加ではない雇用保険があるもの
                  roudoudata(tuki).koyo1_ninzuu = roudoudata(tuki).koyo1_ninzuu + 1
                  roudoudata(tuki).koyou1 = roudoudata(tuki).koyou1 + kyuyo.sougaku

                  '免除高年齢の抽出  65歳に達していないもの
                  ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                  ' ss1 and ss2 fix the reference point; the cutoff used below is year ss1 − 64,
                  ' month ss2 + 1, day 1, measured in the same rough day count as the birth date.
                  ss2 = 4 ' 月
                  s1 = ss1 ' no era code, so no birth date: not taken as exempt
                  If kojindata.shaseigen >= 1 And kojindata.shaseigen <= 5 Then
                    ' shaseinen is read as a two-digit year, month and day in characters 1–2, 3–4
                    ' and 5–6, the year within the era code (1 明治 to 5 令和). One day is taken off
                    ' here, and the two rollovers below carry the borrow into the month and then the
                    ' year, so 昭和 "010101" ends as year 1925, month 12, day 31.
                    ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)) - 1)  '//日にちより１日前日
                    s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                    If ss3 = 0 Then
                      s2 = s2 - 1
                      ss3 = 31
                    End If
                    s1 = CLng(Choose(kojindata.shaseigen, 1867, 1911, 1925, 1988, 2018) + Val(Mid(kojindata.shaseinen, 1, 2)))
                    If s2 = 0 Then
                      s1 = s1 - 1
                      s2 = 12
                    End If
                  End If

                  ' Dates become a rough day count of year × 365 + month × 31 + day, used only for
                  ' comparison. Worked example: nen "6" gives ss1 1994 and s3 = 1930 × 365 + 5 ×
                  ' 31 + 1 = 704606. 昭和 "050402" becomes 1930, 4, 1, so eto is 704575 and the
                  ' person is counted. "050503" gives 704607, which is not counted.
                  eto = s1 * 365 + s2 * 31 + ss3
                  s3 = (ss1 - 64) * 365 + (ss2 + 1) * 31 + 1

                  ' When the day before birth falls on or before the cutoff, the person and
                  ' sougaku also go into the koyo4 columns; both stay in koyo1 as well.
                  If eto <= s3 Then

                    roudoudata(tuki).koyo4_ninzuu = roudoudata(tuki).koyo4_ninzuu + 1
                    roudoudata(tuki).koyou4 = roudoudata(tuki).koyou4 + kyuyo.sougaku
                  End If
              End Select
            End If
        End Select

      Next sn
    Next tuki

    '--正社員    
    Call Roudounyusen(0) ' 正社員入力        

    gy = Val(kaidata.nen)

    ' Bonus pass for the code 0 path. dummytuki runs from 1 to 4, and for each value every
    ' employee's record is loaded with codes 6 and 8, so one person can add up to four bonuses.
    For i = 1 To 4
      dummytuki = i


      ' Roudounyusen(0) is repeated inside the loop, so it runs again after each change of
      ' dummytuki.
      Call Roudounyusen(0) 'データ呼び出し

      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        Call Roudounyusen(6) ' 種類
        Call Roudounyusen(8) ' 給料

        Select Case kojindata.shayaku
          Case 1, 2, 3 '//正社員でなければ 

          Case Else ' 正社員の場合
            ' Filtered like wages, on the flag and a nonzero shikyukingaku, while sougaku is the
            ' amount summed.
            If shouyo.nyukakunin = 1 And shouyo.shikyukingaku <> 0 Then
              ' shikyuhi is compared as a number against strings such as " 50401", which VB
              ' converts to numbers for the comparison; the leading space Str adds does not affect
              ' the conversion. For gy 6 the window is 50401 to 60331, so "050615" is kept and
              ' "060401" is dropped.
              If Val(shouyo.shikyuhi) >= Str(gy - 1) & "0401" And Val(shouyo.shikyuhi) <= Str(gy) & "0331" Then
                ' The month comes from characters 3 and 4 of shikyuhi, so bonuses paid in the same
                ' calendar month by different people merge into one slot.
                tuki = CInt(Mid(shouyo.shikyuhi, 3, 2))

                Select Case kojindata.shayaku
                  Case 4 ' 常用雇入法労働者
                    rousyouyodata(tuki).nyukakunin = 1
                    ' Each bonus added to the slot overwrites shikyuhi, so the slot keeps the date
                    ' of the last one processed, and Prnroudou uses that date for the row label.
                    rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    rousyouyodata(tuki).rou1_ninzuu = rousyouyodata(tuki).rou1_ninzuu + 1
                    rousyouyodata(tuki).rousai1 = rousyouyodata(tuki).rousai1 + shouyo.sougaku
                  Case 5, 6 '18歳未満
                    rousyouyodata(tuki).nyukakunin = 1
                    rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    rousyouyodata(tuki).rou3_ninzuu = rousyouyodata(tuki).rou3_ninzuu + 1
                    rousyouyodata(tuki).rousai3 = rousyouyodata(tuki).rousai3 + shouyo.sougaku
                End Select

                Select Case kojindata.shakoyouku
                  Case 1, 3 '追加ではない雇用保険があるもの
                    rousyouyodata(tuki).koyo1_ninzuu = rousyouyodata(tuki).koyo1_ninzuu + 1
                    rousyouyodata(tuki).koyou1 = rousyouyodata(tuki).koyou1 + shouyo.sougaku

                    '免除高年齢の抽出  65歳に達していないもの
                    ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                    ss2 = 4 ' 月
                    s1 = ss1 ' no era code, so no birth date: not taken as exempt
                    If kojindata.shaseigen >= 1 And kojindata.shaseigen <= 5 Then
                      ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)) - 1)  '//日にちより１日前日
                      s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                      If ss3 = 0 Then
                        s2 = s2 - 1
                        ss3 = 31
                      End If
                      s1 = CLng(Choose(kojindata.shaseigen, 1867, 1911, 1925, 1988, 2018) + Val(Mid(kojindata.shaseinen, 1, 2)))
                      If s2 = 0 Then
                        s1 = s1 - 1
                        s2 = 12
                      End If
                    End If

                    ' Same rough-day-count test as for monthly wages, against the same cutoff
                    ' taken from kaidata.nen.
                    eto = s1 * 365 + s2 * 31 + ss3
                    s3 = (ss1 - 64) * 365 + (ss2 + 1) * 31 + 1
                    If eto <= s3 Then
                      rousyouyodata(tuki).koyo4_ninzuu = rousyouyodata(tuki).koyo4_ninzuu + 1
                      rousyouyodata(tuki).koyou4 = rousyouyodata(tuki).koyou4 + shouyo.sougaku
                    End If
                End Select
              End If
            End If
        End Select
      Next sn
    Next i


    '--社内役員
    Call Roudounyusen(0) ' 正社員入力        

    gy = Val(kaidata.nen)

    ' Second bonus pass: the same four dummytuki values, but loaded through code 1 and then codes
    ' 7 and 9. It adds into the same rousyouyodata slots, so both paths share month rows.
    For i = 1 To 4
      dummytuki = i
      Call Roudounyusen(1) 'データ呼び出し

      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        Call Roudounyusen(7) ' 種類
        Call Roudounyusen(9) ' 給料

        Select Case kojindata.shayaku
          Case 1, 2, 3 '//正社員でなければ 

          Case Else ' 正社員の場合
            If shouyo.nyukakunin = 1 And shouyo.shikyukingaku <> 0 Then
              If Val(shouyo.shikyuhi) >= Str(gy - 1) & "0401" And Val(shouyo.shikyuhi) <= Str(gy) & "0331" Then
                tuki = CInt(Mid(shouyo.shikyuhi, 3, 2))

                Select Case kojindata.shayaku
                  Case 4 ' 常用雇入法労働者
                    rousyouyodata(tuki).nyukakunin = 1
                    rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    rousyouyodata(tuki).rou1_ninzuu = rousyouyodata(tuki).rou1_ninzuu + 1
                    rousyouyodata(tuki).rousai1 = rousyouyodata(tuki).rousai1 + shouyo.sougaku
                  Case 5, 6 '18歳未満
                    rousyouyodata(tuki).nyukakunin = 1
                    rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    rousyouyodata(tuki).rou3_ninzuu = rousyouyodata(tuki).rou3_ninzuu + 1
                    rousyouyodata(tuki).rousai3 = rousyouyodata(tuki).rousai3 + shouyo.sougaku
                End Select

                Select Case kojindata.shakoyouku
                  Case 1, 3 '追加ではない雇用保険があるもの
                    rousyouyodata(tuki).koyo1_ninzuu = rousyouyodata(tuki).koyo1_ninzuu + 1
                    rousyouyodata(tuki).koyou1 = rousyouyodata(tuki).koyou1 + shouyo.sougaku

                    '免除高年齢の抽出  65歳に達していないもの
                    ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                    ss2 = 4 ' 月
                    s1 = ss1 ' no era code, so no birth date: not taken as exempt
                    If kojindata.shaseigen >= 1 And kojindata.shaseigen <= 5 Then
                      ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)) - 1)  '//日にちより１日前日
                      s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                      If ss3 = 0 Then
                        s2 = s2 - 1
                        ss3 = 31
                      End If
                      s1 = CLng(Choose(kojindata.shaseigen, 1867, 1911, 1925, 1988, 2018) + Val(Mid(kojindata.shaseinen, 1, 2)))
                      If s2 = 0 Then
                        s1 = s1 - 1
                        s2 = 12
                      End If
                    End If

                    eto = s1 * 365 + s2 * 31 + ss3
                    s3 = (ss1 - 64) * 365 + (ss2 + 1) * 31 + 1
                    If eto <= s3 Then
                      rousyouyodata(tuki).koyo4_ninzuu = rousyouyodata(tuki).koyo4_ninzuu + 1
                      rousyouyodata(tuki).koyou4 = rousyouyodata(tuki).koyou4 + shouyo.sougaku
                    End If
                End Select
              End If
            End If
        End Select
      Next sn
    Next i

  End Sub

  Sub Hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As System.Drawing.Pen, ByVal sbrush As System.Drawing.SolidBrush, ByVal g As Graphics)

    Dim ts As Integer
    Dim ni As Integer
    Dim i As Integer

    With CsmDocument1
      .setsen(spen, sbrush, 1, 0.25)
      ' The outer box runs from 33,31 to 257,192.
      .hyouRectangle(33, 31, 257, 192, ts, ni, lm, tm, spen, sbrush, g)

      .setsen(spen, sbrush, 1, 0.25)
      ' Verticals at 59, 85, 106, 129, 152, 177, 198 and 223 run the full height. Those at 66,
      ' 112, 135, 158 and 204 start at 40, below the header band, splitting a column into a narrow
      ' and a wide cell.
      .hyouLine(59, 31, 59, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(66, 40, 66, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(85, 31, 85, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(106, 31, 106, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(112, 40, 112, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(129, 31, 129, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(135, 40, 135, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(152, 31, 152, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(158, 40, 158, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(177, 31, 177, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(198, 31, 198, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(204, 40, 204, 192, ts, ni, lm, tm, spen, sbrush, g)
      .hyouLine(223, 31, 223, 192, ts, ni, lm, tm, spen, sbrush, g)

      ' The line at 40 closes the header band that Prnroudou fills at height 35.
      .hyouLine(33, 40, 257, 40, ts, ni, lm, tm, spen, sbrush, g)
      ' Twelve lines from 49 to 148 close twelve month rows starting at 40; Prnroudou writes month
      ' i at 35 + i × 9, which is 44 to 143, inside row i.
      For i = 1 To 12
        .hyouLine(33, 40 + i * 9, 257, 40 + i * 9, ts, ni, lm, tm, spen, sbrush, g)
      Next

      ' No lines are drawn between 148 and 184, leaving open space for bonus rows; the band from
      ' 184 to the box bottom at 192 holds the total row.
      .hyouLine(33, 184, 257, 184, ts, ni, lm, tm, spen, sbrush, g)
    End With


  End Sub


  ''' <summary>
  ''' Writes the title and column headers, then up to twelve month rows from April to March, the
  ''' packed bonus rows, the total row, and the 一般経費 and 製造経費 rows. Month and bonus slots print only
  ''' when their nyukakunin is 1; the last three rows always print. Each row holds eight categories,
  ''' each written as a count followed by an amount.
  ''' </summary>
  Private Sub Prnroudou(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)

    ' Before any drawing, data is loaded with code 0 and three calculation routines run, so the
    ' slot 13 figures read below are taken after those routines.
    Call Roudounyusen(0)

    '//計算
    Call Roudoukeisan()
    Call Ipan_roudoukeisan() '//計算
    Call Seizou_roudoukeisan() '//計算


    Dim ts As Integer
    Dim tuki As Integer
    Dim stuki As Integer
    Dim i As Integer
    Dim sn As Long
    Dim gg As Integer  '//月/年
    Dim zz As Integer


    Dim s1 As Single
    Dim ss1 As Single


    With CsmDocument1

      Call .setfont(sfont, 10, 0, 0, 0)
      ' The title uses kaidata.nen directly as the 令和 year.
      Call .hyoujitext(100, 20, "令和　" + kaidata.nen + "　年度　　労働保険　算定基礎賃金集計表", ts, lm, tm, sfont, sdrawformat, 0, g)

      Call .setfont(sfont, 8, 0, 0, 0)
      Call .hyoujitext(25, 27, "商号：" & Trim(kaidata.shogo), ts, lm, tm, sfont, sdrawformat, 0, g)


      ' tuki starts at 4, so the month rows run from April to March, matching the payment-date
      ' window used for bonuses.
      tuki = 4

      ss1 = 35
      ' Header x positions start at 63 and step by 23, the same width each category takes in the
      ' data rows (5 plus 18).
      s1 = 40
      s1 = s1 + 23  '//社員
      Call .hyoujitext(s1, ss1, "常用労働者", ts, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 23  '//役員 
      Call .hyoujitext(s1, ss1, "役員で労働者", ts, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 23  '//パート 
      Call .hyoujitext(s1, ss1, "臨時労働者", ts, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 23  '//合計
      Call .hyoujitext(s1, ss1, "合　　計", ts, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 23  '//雇用
      Call .hyoujitext(s1, ss1, "常用労働者", ts, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 23  '//雇用
      Call .hyoujitext(s1, ss1, "今役員で雇用", ts, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 23  '//雇用合計
      Call .hyoujitext(s1, ss1, "合　　計", ts, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 23  '//高年齢 
      Call .hyoujitext(s1, ss1, "免除高年齢労働者", ts, lm, tm, sfont, sdrawformat, 0, g)

      For i = 1 To 12

        s1 = 60


        ' Months 4 to 12 belong to the year before kaidata.nen: with nen "6", April prints as year
        ' 5 and January as year 6.
        If tuki >= 4 Then ' 会計年度
          gg = CInt(Val(kaidata.nen) - 1)
        Else
          gg = CInt(Val(kaidata.nen))
        End If
        ' ss1 is reset from i on every pass, whether or not the month prints, so a skipped month
        ' leaves its grid row empty and ss1 is 143 after the loop.
        ss1 = 35 + i * 9
        zz = tuki '// 行

        If roudoudata(zz).nyukakunin = 1 Then
          Call .setsuumoji(0, sdrawformat)
          ' The label starts 25 left of the first column, and Str puts a space before each number.
          Call .hyoujitext(s1 - 25, ss1, "令和" & Str(gg) & "年" & Str(tuki) & "月", ts, lm, tm, sfont, sdrawformat, 0, g)

          ' Each count is placed 5 past the previous amount, and each amount 18 past its count.
          ' The eight counts land at 65, 88, 111, 134, 157, 180, 203 and 226, with each amount 18
          ' further right.
          s1 = s1 + 5
          sn = roudoudata(zz).rou1_ninzuu '社員
          Call .setsuumoji(1, sdrawformat)
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = roudoudata(zz).rousai1
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = roudoudata(zz).rou2_ninzuu '役員
          Call .hyoujinum(s1, ss1, sn, ts, 2, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = roudoudata(zz).rousai2
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = roudoudata(zz).rou3_ninzuu '臨時
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = roudoudata(zz).rousai3
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = roudoudata(zz).rou4_ninzuu '合計
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = roudoudata(zz).rousai4
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)


          s1 = s1 + 5
          sn = roudoudata(zz).koyo1_ninzuu '雇用
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = roudoudata(zz).koyou1
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = roudoudata(zz).koyo2_ninzuu '雇用役員
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = roudoudata(zz).koyou2
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = roudoudata(zz).koyo3_ninzuu '臨時
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = roudoudata(zz).koyou3
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = roudoudata(zz).koyo4_ninzuu '免除高年齢 人数よりの抽出　後期高年齢の人数
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = roudoudata(zz).koyou4      '労災
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

        End If

        ' Wraps December to January, so twelve passes cover April through March.
        If tuki = 12 Then
          tuki = 1
        Else
          tuki = tuki + 1
        End If
      Next


      ' stuki walks the bonus slots in the same April-to-March order.
      stuki = 4
      For i = 1 To 12

        If stuki >= 4 Then ' 会計年度
          gg = CInt(Val(kaidata.nen) - 1)
        Else
          gg = CInt(Val(kaidata.nen))
        End If

        zz = stuki '//月


        If rousyouyodata(zz).nyukakunin = 1 Then
          s1 = 60
          ' ss1 advances only for slots that print, so bonus rows pack below the last month row at
          ' 152, 161 and so on, with no gaps for empty slots.
          ss1 = ss1 + 9

          ' The label comes from the stored payment date, with characters 1–2 as the year and 3–4
          ' as the month, so "050615" prints as 賞与 5年 6月.
          gg = CInt(Val(Mid(rousyouyodata(zz).shikyuhi, 1, 2)))
          tuki = CInt(Val(Mid(rousyouyodata(zz).shikyuhi, 3, 2)))

          Call .setsuumoji(0, sdrawformat)
          Call .hyoujitext(s1 - 25, ss1, "賞与" & Str(gg) & "年" & Str(tuki) & "月", ts, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = rousyouyodata(zz).rou1_ninzuu '社員
          Call .setsuumoji(1, sdrawformat)
          Call .hyoujinum(s1, ss1, sn, ts, 2, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = rousyouyodata(zz).rousai1
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = rousyouyodata(zz).rou2_ninzuu '役員
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = rousyouyodata(zz).rousai2
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = rousyouyodata(zz).rou3_ninzuu '臨時
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = rousyouyodata(zz).rousai3
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = rousyouyodata(zz).rou4_ninzuu '合計
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = rousyouyodata(zz).rousai4
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)


          s1 = s1 + 5
          sn = rousyouyodata(zz).koyo1_ninzuu '雇用
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = rousyouyodata(zz).koyou1
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = rousyouyodata(zz).koyo2_ninzuu '雇用役員
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = rousyouyodata(zz).koyou2
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = rousyouyodata(zz).koyo3_ninzuu '臨時
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = rousyouyodata(zz).koyou3
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

          s1 = s1 + 5
          sn = rousyouyodata(zz).koyo4_ninzuu '免除高年齢 人数よりの抽出　後期高年齢の人数
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
          s1 = s1 + 18
          sn = rousyouyodata(zz).koyou4      '労災
          Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

        End If

        If stuki = 12 Then
          stuki = 1
        Else
          stuki = stuki + 1
        End If

      Next i



      ' ------------------------------------------------------------------------------------------------------
      '                      合　計　
      s1 = 60
      ' The total row goes at 188 unless bonus rows pushed ss1 further. With four bonus rows ss1
      ' is 179, so the total still lands at 188, inside the 184–192 band; a fifth bonus row pushes
      ' it to 197.
      If ss1 <= 179 Then
        ss1 = 179
      End If

      ss1 = ss1 + 9
      ' Slot 13 of each array holds the totals; Goukei, Ipan_goukei and Seizou_goukei only clear
      ' that slot, so these figures are whatever it holds after the calculation calls at the top
      ' of this method.
      zz = 13

      Call .setsuumoji(0, sdrawformat)
      Call .hyoujitext(s1 - 25, ss1, "合　　計", ts, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = roudoudata(zz).rou1_ninzuu '社員
      Call .setsuumoji(1, sdrawformat)
      Call .hyoujinum(s1, ss1, sn, ts, 2, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = roudoudata(zz).rousai1
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = roudoudata(zz).rou2_ninzuu '役員
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = roudoudata(zz).rousai2
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = roudoudata(zz).rou3_ninzuu '臨時
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = roudoudata(zz).rousai3
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = roudoudata(zz).rou4_ninzuu '合計
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = roudoudata(zz).rousai4
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = roudoudata(zz).koyo1_ninzuu '雇用
      Call .hyoujinum(s1, ss1, sn, ts, 2, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = roudoudata(zz).koyou1
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = roudoudata(zz).koyo2_ninzuu '雇用役員
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = roudoudata(zz).koyou2
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = roudoudata(zz).koyo3_ninzuu '臨時
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = roudoudata(zz).koyou3
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = roudoudata(zz).koyo4_ninzuu '免除高年齢 人数よりの抽出　後期高年齢の人数
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = roudoudata(zz).koyou4      '労災
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)


      ' ------------------------------------------------------------------------------------------------------
      '                                      一般経費

      s1 = 60
      ' The cost-group rows follow the total at +7 and then +5; with the total at 188 they land at
      ' 195 and 200.
      ss1 = ss1 + 7
      zz = 13

      Call .setsuumoji(0, sdrawformat)
      Call .hyoujitext(s1 - 25, ss1, "一般経費", ts, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = ipan_roudoudata(zz).rou1_ninzuu
      Call .setsuumoji(1, sdrawformat)
      Call .hyoujinum(s1, ss1, sn, ts, 2, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = ipan_roudoudata(zz).rousai1
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = ipan_roudoudata(zz).rou2_ninzuu '役員
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = ipan_roudoudata(zz).rousai2
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = ipan_roudoudata(zz).rou3_ninzuu '臨時
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = ipan_roudoudata(zz).rousai3
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = ipan_roudoudata(zz).rou4_ninzuu '合計
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = ipan_roudoudata(zz).rousai4
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = ipan_roudoudata(zz).koyo1_ninzuu '雇用
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = ipan_roudoudata(zz).koyou1
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = ipan_roudoudata(zz).koyo2_ninzuu '雇用役員
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = ipan_roudoudata(zz).koyou2
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = ipan_roudoudata(zz).koyo3_ninzuu '臨時
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = ipan_roudoudata(zz).koyou3
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = ipan_roudoudata(zz).koyo4_ninzuu '免除高年齢 人数よりの抽出　後期高年齢の人数
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = ipan_roudoudata(zz).koyou4      '労災
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      ' ------------------------------------------------------------------------------------------------------
      '                                      製造経費
      s1 = 60
      ss1 = ss1 + 5
      zz = 13

      Call .setsuumoji(0, sdrawformat)
      Call .hyoujitext(s1 - 25, ss1, "製造経費", ts, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = seizou_roudoudata(zz).rou1_ninzuu
      Call .setsuumoji(1, sdrawformat)
      Call .hyoujinum(s1, ss1, sn, ts, 2, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = seizou_roudoudata(zz).rousai1
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = seizou_roudoudata(zz).rou2_ninzuu '役員
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = seizou_roudoudata(zz).rousai2
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = seizou_roudoudata(zz).rou3_ninzuu '臨時
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = seizou_roudoudata(zz).rousai3
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = seizou_roudoudata(zz).rou4_ninzuu '合計
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = seizou_roudoudata(zz).rousai4
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)


      s1 = s1 + 5
      sn = seizou_roudoudata(zz).koyo1_ninzuu '雇用
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = seizou_roudoudata(zz).koyou1
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = seizou_roudoudata(zz).koyo2_ninzuu '雇用役員
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = seizou_roudoudata(zz).koyou2
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = seizou_roudoudata(zz).koyo3_ninzuu '臨時
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = seizou_roudoudata(zz).koyou3
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

      s1 = s1 + 5
      sn = seizou_roudoudata(zz).koyo4_ninzuu '免除高年齢 人数よりの抽出　後期高年齢の人数
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)
      s1 = s1 + 18
      sn = seizou_roudoudata(zz).koyou4      '労災
      Call .hyoujinum(s1, ss1, sn, ts, 12, lm, tm, sfont, sdrawformat, 0, g)

    End With


  End Sub

  ''' <summary>
  ''' Repeats Goukei's three passes into ipan_roudoudata and ipan_rousyouyodata, taking only people
  ''' whose subject code is 831 or more: kkamokucode for monthly wages, skamokucode for bonuses. Its
  ''' clearing, month slots, payment-date window and nyukakunin rules follow Goukei's.
  ''' </summary>
  Sub Ipan_goukei()

    '一般経費 期間雇入算定

    Dim tuki As Integer
    Dim sn As Integer
    Dim s1 As Long
    Dim s2 As Long
    Dim ss1 As Long
    Dim ss3 As Long
    Dim i As Integer
    Dim gy As Integer

    For tuki = 1 To 13
      ipan_roudoudata(tuki).nyukakunin = 0
      ipan_roudoudata(tuki).shikyuhi = Space(6)
      ipan_roudoudata(tuki).rou1_ninzuu = 0
      ipan_roudoudata(tuki).rousai1 = 0
      ipan_roudoudata(tuki).rou2_ninzuu = 0
      ipan_roudoudata(tuki).rousai2 = 0
      ipan_roudoudata(tuki).rou3_ninzuu = 0
      ipan_roudoudata(tuki).rousai3 = 0
      ipan_roudoudata(tuki).rou4_ninzuu = 0
      ipan_roudoudata(tuki).rousai4 = 0
      ipan_roudoudata(tuki).koyo1_ninzuu = 0
      ipan_roudoudata(tuki).koyou1 = 0
      ipan_roudoudata(tuki).koyo2_ninzuu = 0
      ipan_roudoudata(tuki).koyou2 = 0
      ipan_roudoudata(tuki).koyo3_ninzuu = 0
      ipan_roudoudata(tuki).koyou3 = 0
      ipan_roudoudata(tuki).koyo4_ninzuu = 0
      ipan_roudoudata(tuki).koyou4 = 0

    Next tuki

    For tuki = 1 To 12
      ipan_rousyouyodata(tuki).nyukakunin = 0
      ipan_rousyouyodata(tuki).shikyuhi = Space(6)
      ipan_rousyouyodata(tuki).rou1_ninzuu = 0
      ipan_rousyouyodata(tuki).rousai1 = 0
      ipan_rousyouyodata(tuki).rou2_ninzuu = 0
      ipan_rousyouyodata(tuki).rousai2 = 0
      ipan_rousyouyodata(tuki).rou3_ninzuu = 0
      ipan_rousyouyodata(tuki).rousai3 = 0
      ipan_rousyouyodata(tuki).rou4_ninzuu = 0
      ipan_rousyouyodata(tuki).rousai4 = 0
      ipan_rousyouyodata(tuki).koyo1_ninzuu = 0
      ipan_rousyouyodata(tuki).koyou1 = 0
      ipan_rousyouyodata(tuki).koyo2_ninzuu = 0
      ipan_rousyouyodata(tuki).koyou2 = 0
      ipan_rousyouyodata(tuki).koyo3_ninzuu = 0
      ipan_rousyouyodata(tuki).koyou3 = 0
      ipan_rousyouyodata(tuki).koyo4_ninzuu = 0
      ipan_rousyouyodata(tuki).koyou4 = 0

    Next tuki

    '--社員
    For tuki = 1 To 12
      ' Same month-by-month choice of loading codes as in Goukei: 0, 6 and 3 for months 1 to 3,
      ' and 1, 7 and 4 for the rest.
      dummytuki = tuki

      If dummytuki <= 3 Then ' 前期
        Call Roudounyusen(0) ' 社員入力
      Else ' 後期
        Call Roudounyusen(1) ' 社内役員入力
      End If


      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        If dummytuki <= 3 Then ' 前期
          Call Roudounyusen(6) ' 種類
          Call Roudounyusen(3) ' 給料
        Else ' 後期
          Call Roudounyusen(7) ' 種類
          Call Roudounyusen(4)
        End If

        Select Case kojindata.shayaku
          Case 1, 2, 3 '//社員でなければ 

          Case Else ' 社員の場合
            ' kkamokucode is the extra filter here; a person below 831 adds nothing to any ipan_
            ' column for that month.
            If kyuyo.nyukakunin = 1 And kyuyo.shikyugaku <> 0 And kojindata.kkamokucode >= 831 Then
              Select Case kojindata.shayaku
                Case 4 ' 常用雇入法労働者
                  ipan_roudoudata(tuki).nyukakunin = 1
                  ipan_roudoudata(tuki).rou1_ninzuu = ipan_roudoudata(tuki).rou1_ninzuu + 1
                  ipan_roudoudata(tuki).rousai1 = ipan_roudoudata(tuki).rousai1 + kyuyo.sougaku
                Case 5, 6 '18歳未満
                  ipan_roudoudata(tuki).nyukakunin = 1
                  ipan_roudoudata(tuki).rou3_ninzuu = ipan_roudoudata(tuki).rou3_ninzuu + 1
                  ipan_roudoudata(tuki).rousai3 = ipan_roudoudata(tuki).rousai3 + kyuyo.sougaku
              End Select

              Select Case kojindata.shakoyouku
                Case 1, 3 '追加ではない雇用保険があるもの
                  ipan_roudoudata(tuki).koyo1_ninzuu = ipan_roudoudata(tuki).koyo1_ninzuu + 1
                  ipan_roudoudata(tuki).koyou1 = ipan_roudoudata(tuki).koyou1 + kyuyo.sougaku

                  '免除高年齢の抽出  65歳に達していないもの
                  ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                  If kojindata.shaseigen = 3 Then
                    ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)))
                    s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                    s1 = CLng(1925 + Val(Mid(kojindata.shaseinen, 1, 2)))
                  End If

                  If s1 + 64 >= ss1 Then
                    If s1 + 64 < ss1 And s2 * 100 + ss3 <= 401 Then
                    End If

                  End If
              End Select
            End If
        End Select

      Next sn
    Next tuki

    '--正社員    
    Call Roudounyusen(0) ' 正社員入力        

    gy = Val(kaidata.nen)

    For i = 1 To 4

      dummytuki = i

      Call Roudounyusen(0) 'データ呼び出し

      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        Call Roudounyusen(6) ' 種類
        Call Roudounyusen(8) ' 給料

        Select Case kojindata.shayaku
          Case 1, 2, 3 '//正社員でなければ 

          Case Else ' 正社員の場合
            ' The bonus passes here test skamokucode rather than kkamokucode.
            If shouyo.nyukakunin = 1 And shouyo.shikyukingaku <> 0 And kojindata.skamokucode >= 831 Then
              If Val(shouyo.shikyuhi) >= Str(gy - 1) & "0401" And Val(shouyo.shikyuhi) <= Str(gy) & "0331" Then
                tuki = CInt(Mid(shouyo.shikyuhi, 3, 2))

                Select Case kojindata.shayaku
                  Case 4 ' 常用雇入法労働者
                    ipan_rousyouyodata(tuki).nyukakunin = 1
                    ipan_rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    ipan_rousyouyodata(tuki).rou1_ninzuu = ipan_rousyouyodata(tuki).rou1_ninzuu + 1
                    ipan_rousyouyodata(tuki).rousai1 = ipan_rousyouyodata(tuki).rousai1 + shouyo.sougaku
                  Case 5, 6 '18歳未満
                    ipan_rousyouyodata(tuki).nyukakunin = 1
                    ipan_rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    ipan_rousyouyodata(tuki).rou3_ninzuu = ipan_rousyouyodata(tuki).rou3_ninzuu + 1
                    ipan_rousyouyodata(tuki).rousai3 = ipan_rousyouyodata(tuki).rousai3 + shouyo.sougaku
                End Select

                Select Case kojindata.shakoyouku
                  Case 1, 3 '追加ではない雇用保険があるもの
                    ipan_rousyouyodata(tuki).koyo1_ninzuu = ipan_rousyouyodata(tuki).koyo1_ninzuu + 1
                    ipan_rousyouyodata(tuki).koyou1 = ipan_rousyouyodata(tuki).koyou1 + shouyo.sougaku

                    '免除高年齢の抽出  65歳に達していないもの
                    ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                    If kojindata.shaseigen = 3 Then
                      ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)))
                      s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                      s1 = CLng(1925 + Val(Mid(kojindata.shaseinen, 1, 2)))
                    End If

                    If s1 + 64 >= ss1 Then
                      If s1 + 64 < ss1 And s2 * 100 + ss3 <= 401 Then
                      End If
                    End If
                End Select
              End If
            End If
        End Select
      Next sn
    Next i


    '--社内役員
    Call Roudounyusen(0) ' 正社員入力        

    gy = Val(kaidata.nen)

    ' The code 1, 7 and 9 bonus pass, filtered on skamokucode like the one above.
    For i = 1 To 4
      dummytuki = i
      Call Roudounyusen(1) 'データ呼び出し

      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        Call Roudounyusen(7) ' 種類
        Call Roudounyusen(9) ' 給料

        Select Case kojindata.shayaku
          Case 1, 2, 3 '//正社員でなければ 

          Case Else ' 正社員の場合
            If shouyo.nyukakunin = 1 And shouyo.shikyukingaku <> 0 And kojindata.skamokucode >= 831 Then
              If Val(shouyo.shikyuhi) >= Str(gy - 1) & "0401" And Val(shouyo.shikyuhi) <= Str(gy) & "0331" Then
                tuki = CInt(Mid(shouyo.shikyuhi, 3, 2))

                Select Case kojindata.shayaku
                  Case 4 ' 常用雇入法労働者
                    ipan_rousyouyodata(tuki).nyukakunin = 1
                    ipan_rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    ipan_rousyouyodata(tuki).rou1_ninzuu = ipan_rousyouyodata(tuki).rou1_ninzuu + 1
                    ipan_rousyouyodata(tuki).rousai1 = ipan_rousyouyodata(tuki).rousai1 + shouyo.sougaku
                  Case 5, 6 '18歳未満
                    ipan_rousyouyodata(tuki).nyukakunin = 1
                    ipan_rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    ipan_rousyouyodata(tuki).rou3_ninzuu = ipan_rousyouyodata(tuki).rou3_ninzuu + 1
                    ipan_rousyouyodata(tuki).rousai3 = ipan_rousyouyodata(tuki).rousai3 + shouyo.sougaku
                End Select

                Select Case kojindata.shakoyouku
                  Case 1, 3 '追加ではない雇用保険があるもの
                    ipan_rousyouyodata(tuki).koyo1_ninzuu = ipan_rousyouyodata(tuki).koyo1_ninzuu + 1
                    ipan_rousyouyodata(tuki).koyou1 = ipan_rousyouyodata(tuki).koyou1 + shouyo.sougaku

                    '免除高年齢の抽出  65歳に達していないもの
                    ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                    If kojindata.shaseigen = 3 Then
                      ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)))
                      s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                      s1 = CLng(1925 + Val(Mid(kojindata.shaseinen, 1, 2)))
                    End If

                    If s1 + 64 < ss1 Or s1 + 64 < ss1 And s2 * 100 + ss3 <= 401 Then
                    End If
                End Select
              End If
            End If
        End Select
      Next sn
    Next i

  End Sub

  ''' <summary>
  ''' Repeats the three passes into the seizou_ arrays for people with kkamokucode 769 or less, and
  ''' applies that test in the bonus passes too. Codes 770 to 830 fall in neither this group nor
  ''' Ipan_goukei's group of 831 and up, so such people appear only in Goukei's figures.
  ''' </summary>
  Sub Seizou_goukei()

    '製造経費 期間雇入算定

    Dim tuki As Integer
    Dim sn As Integer
    Dim s1 As Long
    Dim s2 As Long
    Dim ss1 As Long
    Dim ss3 As Long
    Dim i As Integer
    Dim gy As Integer

    For tuki = 1 To 13
      seizou_roudoudata(tuki).nyukakunin = 0
      seizou_roudoudata(tuki).shikyuhi = Space(6)
      seizou_roudoudata(tuki).rou1_ninzuu = 0
      seizou_roudoudata(tuki).rousai1 = 0
      seizou_roudoudata(tuki).rou2_ninzuu = 0
      seizou_roudoudata(tuki).rousai2 = 0
      seizou_roudoudata(tuki).rou3_ninzuu = 0
      seizou_roudoudata(tuki).rousai3 = 0
      seizou_roudoudata(tuki).rou4_ninzuu = 0
      seizou_roudoudata(tuki).rousai4 = 0
      seizou_roudoudata(tuki).koyo1_ninzuu = 0
      seizou_roudoudata(tuki).koyou1 = 0
      seizou_roudoudata(tuki).koyo2_ninzuu = 0
      seizou_roudoudata(tuki).koyou2 = 0
      seizou_roudoudata(tuki).koyo3_ninzuu = 0
      seizou_roudoudata(tuki).koyou3 = 0
      seizou_roudoudata(tuki).koyo4_ninzuu = 0
      seizou_roudoudata(tuki).koyou4 = 0

    Next tuki

    For tuki = 1 To 12
      seizou_rousyouyodata(tuki).nyukakunin = 0
      seizou_rousyouyodata(tuki).shikyuhi = Space(6)
      seizou_rousyouyodata(tuki).rou1_ninzuu = 0
      seizou_rousyouyodata(tuki).rousai1 = 0
      seizou_rousyouyodata(tuki).rou2_ninzuu = 0
      seizou_rousyouyodata(tuki).rousai2 = 0
      seizou_rousyouyodata(tuki).rou3_ninzuu = 0
      seizou_rousyouyodata(tuki).rousai3 = 0
      seizou_rousyouyodata(tuki).rou4_ninzuu = 0
      seizou_rousyouyodata(tuki).rousai4 = 0
      seizou_rousyouyodata(tuki).koyo1_ninzuu = 0
      seizou_rousyouyodata(tuki).koyou1 = 0
      seizou_rousyouyodata(tuki).koyo2_ninzuu = 0
      seizou_rousyouyodata(tuki).koyou2 = 0
      seizou_rousyouyodata(tuki).koyo3_ninzuu = 0
      seizou_rousyouyodata(tuki).koyou3 = 0
      seizou_rousyouyodata(tuki).koyo4_ninzuu = 0
      seizou_rousyouyodata(tuki).koyou4 = 0

    Next tuki

    '--社員
    For tuki = 1 To 12
      dummytuki = tuki

      If dummytuki <= 3 Then ' 前期
        Call Roudounyusen(0) ' 社員入力
      Else ' 後期
        Call Roudounyusen(1) ' 社内役員入力
      End If


      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        If dummytuki <= 3 Then ' 前期
          Call Roudounyusen(6) ' 種類
          Call Roudounyusen(3) ' 給料
        Else ' 後期
          Call Roudounyusen(7) ' 種類
          Call Roudounyusen(4)
        End If

        Select Case kojindata.shayaku
          Case 1, 2, 3 '//社員でなければ 

          Case Else ' 社員の場合
            ' The same kkamokucode bound decides every monthly record here; a code of 770 or more
            ' adds nothing to any seizou_ column.
            If kyuyo.nyukakunin = 1 And kyuyo.shikyugaku <> 0 And kojindata.kkamokucode <= 769 Then
              Select Case kojindata.shayaku
                Case 4 ' 常用雇入法労働者
                  seizou_roudoudata(tuki).nyukakunin = 1
                  seizou_roudoudata(tuki).rou1_ninzuu = seizou_roudoudata(tuki).rou1_ninzuu + 1
                  seizou_roudoudata(tuki).rousai1 = seizou_roudoudata(tuki).rousai1 + kyuyo.sougaku
                Case 5, 6 '18歳未満
                  seizou_roudoudata(tuki).nyukakunin = 1
                  seizou_roudoudata(tuki).rou3_ninzuu = seizou_roudoudata(tuki).rou3_ninzuu + 1
                  seizou_roudoudata(tuki).rousai3 = seizou_roudoudata(tuki).rousai3 + kyuyo.sougaku
              End Select

              Select Case kojindata.shakoyouku
                Case 1, 3 '追加ではない雇用保険があるもの
                  seizou_roudoudata(tuki).koyo1_ninzuu = seizou_roudoudata(tuki).koyo1_ninzuu + 1
                  seizou_roudoudata(tuki).koyou1 = seizou_roudoudata(tuki).koyou1 + kyuyo.sougaku

                  '免除高年齢の抽出  65歳に達していないもの
                  ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                  If kojindata.shaseigen = 3 Then
                    ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)))
                    s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                    s1 = CLng(1925 + Val(Mid(kojindata.shaseinen, 1, 2)))
                  End If

                  If s1 + 64 >= ss1 Then
                    If s1 + 64 < ss1 And s2 * 100 + ss3 <= 401 Then
                    End If
                  End If
              End Select
            End If
        End Select
      Next sn
    Next tuki

    '--正社員    
    Call Roudounyusen(0) ' 正社員入力        

    gy = Val(kaidata.nen)

    For i = 1 To 4

      dummytuki = i

      Call Roudounyusen(0) 'データ呼び出し

      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        Call Roudounyusen(6) ' 種類
        Call Roudounyusen(8) ' 給料

        Select Case kojindata.shayaku
          Case 1, 2, 3 '//正社員でなければ 

          Case Else ' 正社員の場合
            If shouyo.nyukakunin = 1 And shouyo.shikyukingaku <> 0 And kojindata.kkamokucode <= 769 Then
              If Val(shouyo.shikyuhi) >= Str(gy - 1) & "0401" And Val(shouyo.shikyuhi) <= Str(gy) & "0331" Then
                tuki = CInt(Mid(shouyo.shikyuhi, 3, 2))

                Select Case kojindata.shayaku
                  Case 4 ' 常用雇入法労働者
                    seizou_rousyouyodata(tuki).nyukakunin = 1
                    seizou_rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    seizou_rousyouyodata(tuki).rou1_ninzuu = seizou_rousyouyodata(tuki).rou1_ninzuu + 1
                    seizou_rousyouyodata(tuki).rousai1 = seizou_rousyouyodata(tuki).rousai1 + shouyo.sougaku
                  Case 5, 6 '18歳未満
                    seizou_rousyouyodata(tuki).nyukakunin = 1
                    seizou_rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    seizou_rousyouyodata(tuki).rou3_ninzuu = seizou_rousyouyodata(tuki).rou3_ninzuu + 1
                    seizou_rousyouyodata(tuki).rousai3 = seizou_rousyouyodata(tuki).rousai3 + shouyo.sougaku
                End Select

                Select Case kojindata.shakoyouku
                  Case 1, 3 '追加ではない雇用保険があるもの
                    seizou_rousyouyodata(tuki).koyo1_ninzuu = seizou_rousyouyodata(tuki).koyo1_ninzuu + 1
                    seizou_rousyouyodata(tuki).koyou1 = seizou_rousyouyodata(tuki).koyou1 + shouyo.sougaku

                    '免除高年齢の抽出  65歳に達していないもの
                    ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                    If kojindata.shaseigen = 3 Then
                      ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)))
                      s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                      s1 = CLng(1925 + Val(Mid(kojindata.shaseinen, 1, 2)))
                    End If

                    If s1 + 64 >= ss1 Then
                      If s1 + 64 < ss1 And s2 * 100 + ss3 <= 401 Then
                      End If
                    End If
                End Select
              End If
            End If
        End Select
      Next sn
    Next i


    '--社内役員
    Call Roudounyusen(0) ' 正社員入力        

    gy = Val(kaidata.nen)

    ' The code 1, 7 and 9 bonus pass, filtered on kkamokucode like the other passes in this
    ' method.
    For i = 1 To 4
      dummytuki = i
      Call Roudounyusen(1) 'データ呼び出し

      For sn = 1 To kaidata.maxsha
        kojindata.shano = sn

        Call Roudounyusen(7) ' 種類
        Call Roudounyusen(9) ' 給料

        Select Case kojindata.shayaku
          Case 1, 2, 3 '//正社員でなければ 

          Case Else ' 正社員の場合
            If shouyo.nyukakunin = 1 And shouyo.shikyukingaku <> 0 And kojindata.kkamokucode <= 769 Then
              If Val(shouyo.shikyuhi) >= Str(gy - 1) & "0401" And Val(shouyo.shikyuhi) <= Str(gy) & "0331" Then
                tuki = CInt(Mid(shouyo.shikyuhi, 3, 2))

                Select Case kojindata.shayaku
                  Case 4 ' 常用雇入法労働者
                    seizou_rousyouyodata(tuki).nyukakunin = 1
                    seizou_rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    seizou_rousyouyodata(tuki).rou1_ninzuu = seizou_rousyouyodata(tuki).rou1_ninzuu + 1
                    seizou_rousyouyodata(tuki).rousai1 = seizou_rousyouyodata(tuki).rousai1 + shouyo.sougaku
                  Case 5, 6 '18歳未満
                    seizou_rousyouyodata(tuki).nyukakunin = 1
                    seizou_rousyouyodata(tuki).shikyuhi = shouyo.shikyuhi
                    seizou_rousyouyodata(tuki).rou3_ninzuu = seizou_rousyouyodata(tuki).rou3_ninzuu + 1
                    seizou_rousyouyodata(tuki).rousai3 = seizou_rousyouyodata(tuki).rousai3 + shouyo.sougaku
                End Select

                Select Case kojindata.shakoyouku
                  Case 1, 3 '追加ではない雇用保険があるもの
                    seizou_rousyouyodata(tuki).koyo1_ninzuu = seizou_rousyouyodata(tuki).koyo1_ninzuu + 1
                    seizou_rousyouyodata(tuki).koyou1 = seizou_rousyouyodata(tuki).koyou1 + shouyo.sougaku

                    '免除高年齢の抽出  65歳に達していないもの
                    ss1 = CLng(1988 + Val(kaidata.nen))  ' 初年度の４月１日時点で65歳になる生まれ年
                    If kojindata.shaseigen = 3 Then
                      ss3 = CLng(Val(Mid(kojindata.shaseinen, 5, 2)))
                      s2 = CLng(Val(Mid(kojindata.shaseinen, 3, 2)))
                      s1 = CLng(1925 + Val(Mid(kojindata.shaseinen, 1, 2)))
                    End If

                    If s1 + 64 >= ss1 Then
                      If s1 + 64 < ss1 And s2 * 100 + ss3 <= 401 Then
                      End If
                    End If
                End Select
              End If
            End If
        End Select
      Next sn
    Next i

  End Sub


  ''' <summary>
  ''' Closes and disposes the form without printing anything.
  ''' </summary>
  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    Me.Close()
    Me.Dispose()
  End Sub
End Class
