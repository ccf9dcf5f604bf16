' Gathers one person's year-end pay and tax totals, shows them on this form, and lets the user
' confirm or leave. nentyounyusen(0) reads twelve monthly files and four bonus files at the record
' numbered kojindata.shano and adds zenshokudata when its flag is 1. It fills nentyoudata and the
' display boxes from those sums. nentyounyusen(1) only recomputes and redisplays from what
' nentyoudata already holds. The kakunin buttons set nentyouku, call datanyusen(27) and return to
' frmnennamae, while Button1 returns without that call. All of this works through shared
' structures such as nentyoudata, kyuyo, shouyo and dummykyuyo.
Option Explicit On

Partial Public Class frmnentyou
    Inherits System.Windows.Forms.Form

#Region "その他サブ処理"
    ''' <summary>
    ''' a = 0 rebuilds the pay and withheld-tax totals from the files. a = 1 redisplays every
    ''' deduction field and derives the subtotals from nentyoudata. Any other value does nothing.
    ''' </summary>
    Private Sub nentyounyusen(ByVal a As Integer)
        ' A failed open, read or conversion skips only that statement, so the loops carry on with
        ' the record as datashoki left it.
        On Error Resume Next
        Dim datatext As String = ""
        Dim freeno As Integer
        Dim datano As Integer = 0
        Dim i As Integer

        Dim sonkoujokei As Long
        Dim kazeisyotoku As Long
        Dim amount As Long
        Select Case a

            ' dummykyuyo is a scratch accumulator that is reset before each of the three sources:
            ' monthly pay, bonuses and zenshokudata.
            Case 0
                dummykyuyo.kazei = 0
                dummykyuyo.shakei = 0
                dummykyuyo.gensen = 0
                For datano = 1 To 12
                    freeno = FreeFile()
                    datatext = Fname & "\" & "tukikyuyo.t" & LTrim(Str(datano))
                    FileOpen(freeno, datatext, OpenMode.Random, , , Len(kyuyo))
                    ' Cleared first: Mono's FileGet throws past the last record (Windows reads an empty
                    ' record), and a month without one must not count the previous month again.
                    datashoki(1)
                    ' The record number is the employee number, so every file holds one record per
                    ' employee at the same position.
                    FileGet(freeno, kyuyo, kojindata.shano)
                    ' Only records whose nyukakunin is 1 are summed. For example, if only months 1
                    ' to 3 are confirmed with kazei 300000 each, kyuyo becomes 900000.
                    If kyuyo.nyukakunin = 1 Then
                        dummykyuyo.kazei += kyuyo.kazei
                        dummykyuyo.shakei += kyuyo.shakei
                        dummykyuyo.gensen += kyuyo.gensen
                    End If
                    FileClose(freeno)
                Next
                nentyoudata.kyuyo = dummykyuyo.kazei
                nentyoudata.kyugen = dummykyuyo.gensen
                nentyoudata.kyushaho = dummykyuyo.shakei
                dummykyuyo.kazei = 0
                dummykyuyo.shakei = 0
                dummykyuyo.gensen = 0
                i = 1
                ' datano only counts four passes; i supplies the file suffix, so the files read
                ' are shouyo.k1 to shouyo.k4.
                For datano = 14 To 17
                    freeno = FreeFile()
                    datatext = Fname & "\" & "shouyo.k" & LTrim(Str(i))
                    FileOpen(freeno, datatext, OpenMode.Random, , , Len(shouyo))
                    datashoki(2)
                    FileGet(freeno, shouyo, kojindata.shano)
                    If shouyo.nyukakunin = 1 Then
                        ' For bonuses the total sougaku, not kazei, is what is summed into pay.
                        dummykyuyo.kazei += shouyo.sougaku
                        dummykyuyo.shakei += shouyo.shakei
                        dummykyuyo.gensen += shouyo.gensen
                    End If
                    FileClose(freeno)
                    i = 1 + i
                Next
                nentyoudata.shouyo = dummykyuyo.kazei
                nentyoudata.shougen = dummykyuyo.gensen

                ' Bonus social insurance is added onto the monthly figure, so kyushaho holds both.
                nentyoudata.kyushaho += dummykyuyo.shakei
                dummykyuyo.kazei = 0
                dummykyuyo.shakei = 0
                dummykyuyo.gensen = 0
                ' zenshokudata is only read after this call, and its three amounts are added to
                ' the monthly pay fields, not the bonus ones.
                Call datanyusen(31)
                If zenshokudata.nyukakunin = 1 Then
                    dummykyuyo.kazei = zenshokudata.kazei
                    dummykyuyo.shakei = zenshokudata.shakei
                    dummykyuyo.gensen = zenshokudata.gensen
                End If
                FileClose(freeno)
                nentyoudata.kyuyo += dummykyuyo.kazei
                nentyoudata.kyugen += dummykyuyo.gensen
                nentyoudata.kyushaho += dummykyuyo.shakei
                ' Example: kyuyo 3,000,000 and shouyo 600,000 give kyukei 3,600,000; kyugen 70,000
                ' and shougen 20,000 give genkei 90,000.
                nentyoudata.genkei = nentyoudata.kyugen + nentyoudata.shougen
                nentyoudata.kyukei = nentyoudata.kyuyo + nentyoudata.shouyo
                ' nentyoukeisan(1, kyukei) supplies the amount before adjustment, and
                ' nentyoukeisan(35, 0) supplies the adjustment that is subtracted from it to give
                ' kyukoujogo.
                nentyoudata.tyou_mae_kyukoujogo = nentyoukeisan(1, CLng(nentyoudata.kyukei))
                nentyoudata.kyu_tyou_koujo = nentyoukeisan(35, 0)
                nentyoudata.kyukoujogo = nentyoudata.tyou_mae_kyukoujogo - nentyoudata.kyu_tyou_koujo

                suukin0.Text = nentyoudata.kyuyo
                suukin1.Text = nentyoudata.shouyo
                suukin2.Text = nentyoudata.kyukei
                suukin14.Text = nentyoudata.tyou_mae_kyukoujogo
                suukin15.Text = nentyoudata.kyu_tyou_koujo
                suukin3.Text = nentyoudata.kyukoujogo
                suukin4.Text = nentyoudata.kyushaho
                suuzei0.Text = nentyoudata.kyugen
                suuzei1.Text = nentyoudata.shougen
                suuzei2.Text = nentyoudata.genkei
                ' honrounen is always reset to 0 by a reload.
                nentyoudata.honrounen = 0
            ' Unlike case 0, no file is read here. kyukei and genkei are recomputed from the
            ' stored parts, so edits to those parts show up.
            Case 1
                suukin0.Text = nentyoudata.kyuyo
                suukin1.Text = nentyoudata.shouyo
                nentyoudata.kyukei = nentyoudata.kyuyo + nentyoudata.shouyo
                suukin2.Text = nentyoudata.kyukei
                suukin4.Text = nentyoudata.kyushaho
                suuzei0.Text = nentyoudata.kyugen
                suuzei1.Text = nentyoudata.shougen
                nentyoudata.genkei = nentyoudata.kyugen + nentyoudata.shougen
                suuzei2.Text = nentyoudata.genkei
                nentyoudata.kyu_tyou_koujo = nentyoukeisan(35, 0)
                nentyoudata.tyou_mae_kyukoujogo = nentyoukeisan(1, CLng(nentyoudata.kyukei))
                nentyoudata.kyukoujogo = nentyoudata.tyou_mae_kyukoujogo - nentyoudata.kyu_tyou_koujo
                ' honsyotoku is filled with kyukoujogo only when it is below 1, so a value the
                ' user entered is kept.
                If nentyoudata.honsyotoku >= 1 Then
                    Textex31.Text = nentyoudata.honsyotoku
                Else
                    nentyoudata.honsyotoku = nentyoudata.kyukoujogo
                    Textex31.Text = nentyoudata.honsyotoku
                End If
                suukin14.Text = nentyoudata.tyou_mae_kyukoujogo
                suukin15.Text = nentyoudata.kyu_tyou_koujo
                suukin3.Text = nentyoudata.kyukoujogo
                suukin5.Text = nentyoudata.sinkokushaho
                suukin6.Text = nentyoudata.shoukibo
                suukin7.Text = nentyoudata.seimeikoujo
                ' The two sontan/sontyou deductions are capped at 50000 together by cutting
                ' sontyoukikoujo. For example, 30000 + 40000 = 70000 sets sontyoukikoujo to 20000,
                ' and 50000 is shown.
                sonkoujokei = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
                If sonkoujokei > 50000 Then
                    nentyoudata.sontyoukikoujo = 50000 - nentyoudata.sontankikoujo
                End If
                suukin8.Text = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
                suukin9.Text = nentyoudata.haitokugaku + nentyoudata.haiguugaku
                suukin10.Text = nentyoudata.sonotakoujo
                suukin11.Text = nentyoudata.kisokoujyo
                suukin12.Text = nentyoudata.koujokei
                ' Rounds the taxable amount down to a whole 1000, for example 1,234,567 to
                ' 1,234,000. A negative result shows as 0. kazeisyotoku is only displayed and never stored
                ' in nentyoudata.
                kazeisyotoku = (nentyoudata.kyukoujogo - nentyoudata.koujokei) - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
                If kazeisyotoku <= 0 Then
                    kazeisyotoku = 0
                End If
                suukin13.Text = kazeisyotoku
                suuzei3.Text = nentyoudata.nenzei
                ' The housing amount zyuutaku is taken off the annual tax, for example 100000 -
                ' 20000 = 80000.
                nentyoudata.sasihikinenzei = nentyoudata.nenzei - nentyoudata.zyuutaku
                suuzei5.Text = nentyoudata.sasihikinenzei
                suuzei7.Text = nentyoudata.utishoukibo
                suuzei8.Text = nentyoudata.utikokunenkin
                ' The difference from the tax already withheld, for example 80000 - 90000 =
                ' -10000, is shown but not stored.
                amount = nentyoudata.sasihikinenzei - nentyoudata.genkei
                suuzei6.Text = amount
                Textex35.Text = nentyoudata.kyu_tyou_kubun

                Textex1.Text = nentyoudata.sinkokushaho
                Textex2.Text = nentyoudata.shoukibo
                Textex3.Text = nentyoudata.sin_seiitupansisyutu
                Textex4.Text = nentyoudata.kyu_seiitupansisyutu
                Textex5.Text = nentyoudata.seikaigosisyutu
                Textex6.Text = nentyoudata.sin_seinenkinsisyutu
                Textex7.Text = nentyoudata.kyu_seinenkinsisyutu
                Textex8.Text = nentyoudata.sontankisisyutu
                Textex9.Text = nentyoudata.sontyoukisisyutu
                Textex10.Text = nentyoudata.honsyougai
                Textex11.Text = nentyoudata.honkahu
                Textex12.Text = nentyoudata.honkinrou
                Textex13.Text = nentyoudata.haiguu
                ' Because of the check above, this fills honsyotoku again only when kyukoujogo
                ' itself is below 1.
                If nentyoudata.honsyotoku >= 1 Then
                    Textex31.Text = nentyoudata.honsyotoku
                Else
                    nentyoudata.honsyotoku = nentyoudata.kyukoujogo
                    Textex31.Text = nentyoudata.honsyotoku
                End If
                Textex32.Text = nentyoudata.honhitorioya
                Textex33.Text = nentyoudata.hon_ta_syotoku
                Textex34.Text = nentyoudata.kisokoujyo
                Textex14.Text = nentyoudata.haitokuku
                Textex15.Text = nentyoudata.haisyotoku
                Textex16.Text = nentyoudata.tokutei
                Textex17.Text = nentyoudata.tokuitushougai
                Textex18.Text = nentyoudata.tokutokushougai
                Textex19.Text = nentyoudata.tokudoutokushougai
                Textex20.Text = nentyoudata.roujin
                Textex21.Text = nentyoudata.douroujin
                Textex22.Text = nentyoudata.rouitushougai
                Textex23.Text = nentyoudata.routokushougai
                Textex24.Text = nentyoudata.roudoutokushougai
                Textex25.Text = nentyoudata.tahuyou
                Textex26.Text = nentyoudata.sonotahuyou
                Textex27.Text = nentyoudata.taitushougai
                Textex28.Text = nentyoudata.tatokushougai
                Textex29.Text = nentyoudata.tadoutokushougai
                Textex30.Text = nentyoudata.zyuutaku
        End Select
    End Sub

#End Region
#Region "その他"
    ''' <summary>
    ''' Shared by three buttons. The number is taken from the button name, for example "kakunin3"
    ''' gives 3.
    ''' </summary>
    Private Sub kakunin1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kakunin3.Click, kakunin2.Click, kakunin1.Click
        Dim aa As Button
        aa = CType(sender, Button)
        Dim sname As String = Trim(aa.Name.Replace("kakunin", ""))
        Dim s As Double = Val(sname)
        Select Case s
            Case 1
                ' Only a combined pay total of up to 20,000,000 is marked with nentyouku = 1.
                ' Above that, nentyouku is set to 0 and still saved.
                If nentyoudata.kyukei <= 20000000 Then
                    nentyoudata.nentyouku = 1
                    Label63.Text = kojindata.shano
                    Call datanyusen(27)
                    ' When gzsyugyou is 6, nenteigendata is flagged by whether koujogaku is at
                    ' least 1 before gzdatanyusen(32) is called.
                    If gzsyugyou = 6 Then
                        If nenteigendata.koujogaku >= 1 Then
                            nenteigendata.nyukakunin = 1
                        Else
                            nenteigendata.nyukakunin = 0
                        End If
                        Call gzdatanyusen(32)
                    End If
                Else
                    nentyoudata.nentyouku = 0
                    Call datanyusen(27)
                End If
            ' Button 2 changes no data but still closes the form below.
            Case 2
            Case 3
                nentyoudata.nentyouku = 0
                Call datanyusen(27)
        End Select
        If Panel6.Visible = True Then
            Panel6.Visible = False
        End If
        If Panel7.Visible = True Then
            Panel7.Visible = False
        End If
        If Panel4.Visible = True Then
            Panel4.Visible = False
        End If
        ' Panels are hidden before closing. The form is disposed, and control returns to
        ' frmnennamae with focus on suutinyu.
        Me.Close()
        Me.Dispose()
        frmnennamae.Visible = True
        frmnennamae.suutinyu.Focus()
    End Sub


    ''' <summary>
    ''' Leaves for frmnennamae without calling datanyusen, so nentyouku is not written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Panel4.Visible = True Then
            Panel4.Visible = False
        End If
        Me.Close()
        Me.Dispose()
        frmnennamae.Visible = True
        frmnennamae.suutinyu.Focus()
    End Sub

    ''' <summary>
    ''' Toggles the Panel4 help panel and swaps the button caption between showing and hiding it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Panel4.Visible = True Then
            Panel4.Visible = False
            Button2.Text = "解説の表示"
        Else
            Panel4.Visible = True
            Button2.Text = "解説の非表示"
        End If
        ' Focus returns to the Textex box numbered genzaidatano (1 to 35). Any other value leaves
        ' focus on this button.
        Select Case genzaidatano
            Case 1
                Textex1.Focus()
            Case 2
                Textex2.Focus()
            Case 3
                Textex3.Focus()
            Case 4
                Textex4.Focus()
            Case 5
                Textex5.Focus()
            Case 6
                Textex6.Focus()
            Case 7
                Textex7.Focus()
            Case 8
                Textex8.Focus()
            Case 9
                Textex9.Focus()
            Case 10
                Textex10.Focus()
            Case 11
                Textex11.Focus()
            Case 12
                Textex12.Focus()
            Case 13
                Textex13.Focus()
            Case 14
                Textex14.Focus()
            Case 15
                Textex15.Focus()
            Case 16
                Textex16.Focus()
            Case 17
                Textex17.Focus()
            Case 18
                Textex18.Focus()
            Case 19
                Textex19.Focus()
            Case 20
                Textex20.Focus()
            Case 21
                Textex21.Focus()
            Case 22
                Textex22.Focus()
            Case 23
                Textex23.Focus()
            Case 24
                Textex24.Focus()
            Case 25
                Textex25.Focus()
            Case 26
                Textex26.Focus()
            Case 27
                Textex27.Focus()
            Case 28
                Textex28.Focus()
            Case 29
                Textex29.Focus()
            Case 30
                Textex30.Focus()
            Case 31
                Textex31.Focus()
            Case 32
                Textex32.Focus()
            Case 33
                Textex33.Focus()
            Case 34
                Textex34.Focus()
            Case 35
                Textex35.Focus()
        End Select
    End Sub

#End Region
#Region "suuzei"
    ''' <summary>
    ''' Each time suuzei7 gains focus, both boxes are reloaded from nentyoudata, which drops edits
    ''' that were not confirmed with Enter.
    ''' </summary>
    Private Sub suuzei7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suuzei7.GotFocus
        suuzei7.Text = nentyoudata.utishoukibo
        suuzei8.Text = nentyoudata.utikokunenkin
    End Sub

    ''' <summary>
    ''' Shared by suuzei7 and suuzei8. The number comes from the box name, and only Enter writes a
    ''' value back; other keys are ignored.
    ''' </summary>
    Private Sub suuzei7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suuzei8.KeyDown, suuzei7.KeyDown
        Dim aa As TextBox
        aa = CType(sender, TextBox)
        Dim sname As String = Trim(aa.Name.Replace("suuzei", ""))
        If (e.KeyCode = Keys.Enter) Then
            Select Case Val(sname)
                Case 7
                    nentyoudata.utishoukibo = suuzei7.Value
                Case 8
                    nentyoudata.utikokunenkin = suuzei8.Value
                    ' Only after the suuzei8 value is stored, and only when gzsyugyou is 6, does
                    ' Panel7 open with focus on Textex36. Enter in suuzei7 does not move focus.
                    If gzsyugyou = 6 Then
                        Panel7.Visible = True
                        Textex36.Focus()
                    End If
            End Select
        End If
    End Sub
#End Region
End Class
