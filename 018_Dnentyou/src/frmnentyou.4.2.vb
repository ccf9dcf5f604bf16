' Builds a person's year-end totals on this form and lets the user confirm or leave it.
' Nentyounyusen with kubun 0 reads monthly and bonus records from random-access files for the
' record number datateigi.kojindata.shano. It writes the sums into datateigi.nentyoudata, derives
' the combined figures and shows them. With kubun 1 it only redisplays and re-derives from the
' values already held in nentyoudata. The kakunin buttons and Button1 close and dispose this form,
' then return focus to frmnennamae, so nothing here may touch controls after Me.Dispose.
Partial Public Class Frmnentyou
    Inherits System.Windows.Forms.Form

    Private Sub Nentyounyusen(ByVal kubun As Integer)
        ' With On Error Resume Next, a missing file or unreadable record does not stop the sum.
        ' Execution moves on, so that month counts as unconfirmed and the totals cover only what
        ' was read.
        On Error Resume Next
        Dim kyuyofilename As String
        Dim shouyofilename As String
        Dim tuki_yousu_no As Integer
        Dim fnum As Integer
        kyuyofilename = ""
        tuki_yousu_no = 0
        Select Case kubun
            Case 0
                ' dummykyuyo is a shared scratch accumulator, reused for three separate sums
                ' (monthly, bonus, previous employer). It must be zeroed before each one or the
                ' earlier totals leak in.
                dummykyuyo.kazei = 0
                dummykyuyo.shakei = 0
                dummykyuyo.gensen = 0
                For tuki_yousu_no = 1 To 12
                    fnum = FreeFile()
                    ' The flag is cleared before each read. If FileGet fails, the previous month's
                    ' nyukakunin = 1 would otherwise still be set and its amounts would be added a
                    ' second time.
                    kyuyo.nyukakunin = 0
                    ' Str puts a leading space before a positive number, which LTrim removes. For
                    ' month 7 the name becomes Fname & "\tukikyuyo.t7".
                    kyuyofilename = datateigi.Fname & "\tukikyuyo.t" & LTrim(Str(tuki_yousu_no))
                    ' The record length is Len(kyuyo), so FileGet can index directly by shano.
                    ' Record n in every monthly file belongs to the same person.
                    FileOpen(fnum, kyuyofilename, _
                             OpenMode.Random, , , Len(kyuyo))
                    FileGet(fnum, kyuyo, datateigi.kojindata.shano)

                    ' Only records flagged 1 are summed. For example, if months 1–3 are flagged
                    ' with taxable 300,000 each, the monthly total is 900,000 regardless of
                    ' unflagged months.
                    If kyuyo.nyukakunin = 1 Then
                        dummykyuyo.kazei = dummykyuyo.kazei + kyuyo.kazei
                        dummykyuyo.shakei = dummykyuyo.shakei + kyuyo.shakei
                        dummykyuyo.gensen = dummykyuyo.gensen + kyuyo.gensen
                    End If
                    FileClose(fnum)
                Next

                datateigi.nentyoudata.kyuyo = dummykyuyo.kazei
                datateigi.nentyoudata.kyugen = dummykyuyo.gensen
                datateigi.nentyoudata.kyushaho = dummykyuyo.shakei

                dummykyuyo.kazei = 0
                dummykyuyo.shakei = 0
                dummykyuyo.gensen = 0
                ' The loop counter runs 14 to 17 (four passes), while tuki_yousu_no2 runs 1 to 4
                ' and alone picks the file, shouyo.k1 through shouyo.k4.
                Dim tuki_yousu_no2 As Integer
                tuki_yousu_no2 = 1
                For tuki_yousu_no = 14 To 17
                    fnum = FreeFile()
                    shouyo.nyukakunin = 0
                    shouyofilename = datateigi.Fname & "\shouyo.k" & LTrim(Str(tuki_yousu_no2))
                    FileOpen(fnum, shouyofilename, _
                             OpenMode.Random, , , Len(shouyo))
                    FileGet(fnum, shouyo, datateigi.kojindata.shano)

                    If shouyo.nyukakunin = 1 Then
                        ' For bonuses the taxable part comes from shouyo.sougaku, not a kazei
                        ' field.
                        dummykyuyo.kazei += shouyo.sougaku
                        dummykyuyo.shakei += shouyo.shakei
                        dummykyuyo.gensen += shouyo.gensen
                    End If
                    FileClose(fnum)
                    tuki_yousu_no2 += 1
                Next

                datateigi.nentyoudata.shouyo = dummykyuyo.kazei
                datateigi.nentyoudata.shougen = dummykyuyo.gensen
                ' Bonus insurance is added to the same kyushaho total as monthly insurance, so
                ' kyushaho ends as the combined amount while kyuyo and shouyo stay separate.
                datateigi.nentyoudata.kyushaho += dummykyuyo.shakei

                dummykyuyo.kazei = 0
                dummykyuyo.shakei = 0
                dummykyuyo.gensen = 0
                datanyusen(31)

                ' If zenshokudata is flagged 1 after datanyusen(31), its three amounts are added
                ' to the monthly totals below. Otherwise dummykyuyo is still zero from the reset
                ' above, so those additions change nothing.
                If zenshokudata.nyukakunin = 1 Then
                    dummykyuyo.kazei = zenshokudata.kazei

                    dummykyuyo.shakei = zenshokudata.shakei
                    dummykyuyo.gensen = zenshokudata.gensen
                End If

                FileClose(fnum)
                datateigi.nentyoudata.kyuyo += dummykyuyo.kazei
                datateigi.nentyoudata.kyugen += dummykyuyo.gensen
                datateigi.nentyoudata.kyushaho += dummykyuyo.shakei

                ' These rebuild genkei and kyukei as monthly plus bonus, as Kubun 1 does.
                datateigi.nentyoudata.genkei = datateigi.nentyoudata.kyugen + datateigi.nentyoudata.shougen
                datateigi.nentyoudata.kyukei = datateigi.nentyoudata.kyuyo + datateigi.nentyoudata.shouyo

                ' kyukoujogo is the mode-1 result on the combined pay minus the mode-35 result.
                datateigi.nentyoudata.tyou_mae_kyukoujogo = Nentyoukeisan(1, datateigi.nentyoudata.kyukei)
                datateigi.nentyoudata.kyu_tyou_koujo = Nentyoukeisan(35, 0)
                datateigi.nentyoudata.kyukoujogo = datateigi.nentyoudata.tyou_mae_kyukoujogo - datateigi.nentyoudata.kyu_tyou_koujo

                suukin0.Text = datateigi.nentyoudata.kyuyo
                suukin1.Text = datateigi.nentyoudata.shouyo
                suukin2.Text = datateigi.nentyoudata.kyukei
                suukin14.Text = datateigi.nentyoudata.tyou_mae_kyukoujogo
                suukin15.Text = datateigi.nentyoudata.kyu_tyou_koujo
                suukin3.Text = datateigi.nentyoudata.kyukoujogo

                suukin4.Text = datateigi.nentyoudata.kyushaho
                suuzei0.Text = datateigi.nentyoudata.kyugen
                suuzei1.Text = datateigi.nentyoudata.shougen
                suuzei2.Text = datateigi.nentyoudata.genkei
                ' honrounen is reset to 0 on every fresh read with kubun 0.
                datateigi.nentyoudata.honrounen = 0

            Case 1

                ' Kubun 1 reads no files. It relies on nentyoudata already holding kyuyo, shouyo,
                ' kyugen, shougen and kyushaho, and recomputes kyukei, genkei and kyukoujogo from
                ' them.
                suukin0.Text = datateigi.nentyoudata.kyuyo
                suukin1.Text = datateigi.nentyoudata.shouyo
                datateigi.nentyoudata.kyukei = datateigi.nentyoudata.kyuyo + datateigi.nentyoudata.shouyo
                suukin2.Text = datateigi.nentyoudata.kyukei
                suukin4.Text = datateigi.nentyoudata.kyushaho
                suuzei0.Text = datateigi.nentyoudata.kyugen
                suuzei1.Text = datateigi.nentyoudata.shougen
                datateigi.nentyoudata.genkei = datateigi.nentyoudata.kyugen + datateigi.nentyoudata.shougen
                suuzei2.Text = datateigi.nentyoudata.genkei
                datateigi.nentyoudata.kyu_tyou_koujo = Nentyoukeisan(35, 0)
                datateigi.nentyoudata.tyou_mae_kyukoujogo = Nentyoukeisan(1, datateigi.nentyoudata.kyukei)
                datateigi.nentyoudata.kyukoujogo = datateigi.nentyoudata.tyou_mae_kyukoujogo - datateigi.nentyoudata.kyu_tyou_koujo
                ' A stored honsyotoku of 1 or more is kept as entered. Zero or negative is
                ' replaced by kyukoujogo and written back, so the default persists.
                If datateigi.nentyoudata.honsyotoku >= 1 Then
                    Textex31.Text = datateigi.nentyoudata.honsyotoku
                Else
                    datateigi.nentyoudata.honsyotoku = datateigi.nentyoudata.kyukoujogo
                    Textex31.Text = datateigi.nentyoudata.honsyotoku
                End If
                suukin14.Text = datateigi.nentyoudata.tyou_mae_kyukoujogo
                suukin15.Text = datateigi.nentyoudata.kyu_tyou_koujo
                suukin3.Text = datateigi.nentyoudata.kyukoujogo

                suukin5.Text = datateigi.nentyoudata.sinkokushaho
                suukin6.Text = datateigi.nentyoudata.shoukibo
                suukin7.Text = datateigi.nentyoudata.seimeikoujo
                ' The two values are capped at 50,000 together by shrinking sontyoukikoujo. For
                ' example, 30,000 + 40,000 = 70,000 is over the cap, so sontyoukikoujo becomes
                ' 20,000 and the displayed sum is 50,000.
                If datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo > 50000 Then
                    datateigi.nentyoudata.sontyoukikoujo = 50000 - datateigi.nentyoudata.sontankikoujo
                End If
                suukin8.Text = datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo
                suukin9.Text = datateigi.nentyoudata.haitokugaku + datateigi.nentyoudata.haiguugaku
                suukin10.Text = datateigi.nentyoudata.sonotakoujo
                suukin11.Text = datateigi.nentyoudata.kisokoujyo
                suukin12.Text = datateigi.nentyoudata.koujokei
                ' Rounds the amount left after deductions down to a whole 1,000. For example,
                ' 3,456,789 − 1,200,000 = 2,256,789, minus 789 gives 2,256,000. VB Mod keeps the
                ' sign, so −1,500 becomes −1,000.
                suukin13.Text = datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei - ((datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei) Mod 1000)
                ' Any result of zero or below is shown as 0.
                If suukin13.Text <= 0 Then suukin13.Text = 0

                suuzei3.Text = datateigi.nentyoudata.nenzei
                ' sasihikinenzei is nenzei minus zyuutaku and is stored, not only displayed.
                datateigi.nentyoudata.sasihikinenzei = datateigi.nentyoudata.nenzei - datateigi.nentyoudata.zyuutaku
                suuzei5.Text = datateigi.nentyoudata.sasihikinenzei

                suuzei7.Text = datateigi.nentyoudata.utishoukibo
                suuzei8.Text = datateigi.nentyoudata.utikokunenkin

                ' Shows the stored tax minus tax already withheld. For example, 100,000 − 30,000 =
                ' 70,000, and with genkei 85,000 this shows −15,000.
                suuzei6.Text = datateigi.nentyoudata.sasihikinenzei - datateigi.nentyoudata.genkei
                Textex35.Text = datateigi.nentyoudata.kyu_tyou_kubun
                Textex1.Text = datateigi.nentyoudata.sinkokushaho
                Textex2.Text = datateigi.nentyoudata.shoukibo
                Textex3.Text = datateigi.nentyoudata.sin_seiitupansisyutu
                Textex4.Text = datateigi.nentyoudata.kyu_seiitupansisyutu
                Textex5.Text = datateigi.nentyoudata.seikaigosisyutu
                Textex6.Text = datateigi.nentyoudata.sin_seinenkinsisyutu
                Textex7.Text = datateigi.nentyoudata.kyu_seinenkinsisyutu
                Textex8.Text = datateigi.nentyoudata.sontankisisyutu
                Textex9.Text = datateigi.nentyoudata.sontyoukisisyutu
                Textex10.Text = datateigi.nentyoudata.honsyougai
                Textex11.Text = datateigi.nentyoudata.honkahu
                Textex12.Text = datateigi.nentyoudata.honkinrou
                Textex13.Text = datateigi.nentyoudata.haiguu

                If datateigi.nentyoudata.honsyotoku >= 1 Then
                    Textex31.Text = datateigi.nentyoudata.honsyotoku
                Else
                    datateigi.nentyoudata.honsyotoku = datateigi.nentyoudata.kyukoujogo
                    Textex31.Text = datateigi.nentyoudata.honsyotoku
                End If

                Textex32.Text = datateigi.nentyoudata.honhitorioya
                Textex33.Text = datateigi.nentyoudata.hon_ta_syotoku
                Textex34.Text = datateigi.nentyoudata.kisokoujyo
                Textex14.Text = datateigi.nentyoudata.haitokuku
                Textex15.Text = datateigi.nentyoudata.haisyotoku
                Textex16.Text = datateigi.nentyoudata.tokutei
                Textex17.Text = datateigi.nentyoudata.tokuitushougai
                Textex18.Text = datateigi.nentyoudata.tokutokushougai
                Textex19.Text = datateigi.nentyoudata.tokudoutokushougai
                Textex20.Text = datateigi.nentyoudata.roujin
                Textex21.Text = datateigi.nentyoudata.douroujin
                Textex22.Text = datateigi.nentyoudata.rouitushougai
                Textex23.Text = datateigi.nentyoudata.routokushougai
                Textex24.Text = datateigi.nentyoudata.roudoutokushougai
                Textex25.Text = datateigi.nentyoudata.tahuyou
                Textex26.Text = datateigi.nentyoudata.sonotahuyou
                Textex27.Text = datateigi.nentyoudata.taitushougai
                Textex28.Text = datateigi.nentyoudata.tatokushougai
                Textex29.Text = datateigi.nentyoudata.tadoutokushougai
                Textex30.Text = datateigi.nentyoudata.zyuutaku
        End Select
    End Sub
    Private Sub Kakunin1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kakunin1.Click, kakunin2.Click, kakunin3.Click
        ' The button number is taken from the control name, so "kakunin2" gives 2. Renaming these
        ' buttons changes which case runs.
        Select Case Val(Trim(CType(sender, Button).Name.Replace("kakunin", "")))
            Case 1
                ' Only when kyukei is 20,000,000 or less is nentyouku set to 1 before
                ' datanyusen(27). Above that, and for kakunin3, it is set to 0. kakunin2 saves
                ' nothing and only closes.
                If datateigi.nentyoudata.kyukei <= 20000000 Then
                    datateigi.nentyoudata.nentyouku = 1
                    Label63.Text = datateigi.kojindata.shano
                    datanyusen(27)
                    ' When shokusuu is 6, nenteigendata is flagged as entered only if koujogaku is
                    ' at least 1. It is then written with gzdatanyusen(32).
                    Select Case shokusuu
                        Case Is = 6
                            If nenteigendata.koujogaku >= 1 Then
                                nenteigendata.nyukakunin = 1
                            Else
                                nenteigendata.nyukakunin = 0
                            End If
                            gzdatanyusen(32)
                    End Select
                Else
                    datateigi.nentyoudata.nentyouku = 0
                    datanyusen(27)
                End If
            Case 2
            Case 3
                datateigi.nentyoudata.nentyouku = 0
                datanyusen(27)
        End Select


        ' The panels are hidden before the form closes. After Dispose, focus moves to
        ' frmnennamae.suutinyu for the next entry.
        If Panel6.Visible = True Then Panel6.Visible = False
        If Panel7.Visible = True Then Panel7.Visible = False
        If Panel4.Visible = True Then Panel4.Visible = False
        Me.Close()
        Call Me.Dispose()
        frmnennamae.Visible = True
        frmnennamae.suutinyu.Focus()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Leaves without saving anything, unlike the kakunin handler, but returns to frmnennamae
        ' the same way.
        If Panel4.Visible = True Then Panel4.Visible = False
        Me.Close()
        Call Me.Dispose()
        frmnennamae.Visible = True
        frmnennamae.suutinyu.Focus()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Toggles the explanation panel and swaps the button caption to match, so the caption
        ' always names the next action.
        If Panel4.Visible = True Then
            Panel4.Visible = False
            Button2.Text = "解説の表示"
        Else
            Panel4.Visible = True
            Button2.Text = "解説の非表示"
        End If

        ' After the click, focus goes back to the input box numbered by genzaidatano. A value
        ' outside 1–35 leaves focus where the click put it.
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
    Private Sub Suuzei7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suuzei7.GotFocus
        ' Focusing suuzei7 refreshes both suuzei7 and suuzei8 from stored values, discarding any
        ' edits not yet committed with Enter.
        suuzei7.Text = datateigi.nentyoudata.utishoukibo
        suuzei8.Text = datateigi.nentyoudata.utikokunenkin
    End Sub
    Private Sub Suuzei7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suuzei7.KeyDown, suuzei8.KeyDown
        ' The box number comes from the control name, as with the kakunin buttons.
        Dim cmbthno As String = Trim(CType(sender, TextBox).Name.Replace("suuzei", ""))
        ' Values reach nentyoudata only when Enter is pressed. Leaving a box any other way stores
        ' nothing.
        If e.KeyCode = Keys.Enter Then
            Select Case Val(cmbthno)
                Case 7
                    datateigi.nentyoudata.utishoukibo = suuzei7.Value
                Case 8
                    datateigi.nentyoudata.utikokunenkin = suuzei8.Value
                    ' When shokusuu is 6, Enter in suuzei8 also opens Panel7 and moves on to
                    ' Textex36.
                    Select Case shokusuu
                        Case Is = 6
                            Panel7.Visible = True
                            Textex36.Focus()
                    End Select

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Releases the designer's component container before the base form's own disposal. Finally
    ''' ensures the base call runs even if the first step throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
