' Builds and prints a payroll debit/credit slip on this form. denkei visits each employee, reloads
' that employee's pay record, and sums pay per debit account plus the deductions into goukeikyuyo.
' okikae then writes those sums into numbered debit and credit rows of text boxes, and puts the
' side totals in row 11. kariokikae and kasiokikae each fill one row, taking the account name and
' code from kyudentoutal or kyudenkamoku. okikae reads the figures and the month in dummytuki that
' denkei leaves behind, so denkei has to run first for the rows to reflect current data. Button1
' prints the page in landscape, and the PrintPage handler hands the drawing to hyoujidatatoku.
Option Strict On
Partial Public Class frmprnden
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills debit row z with one entry. sen picks where the name and code come from: 1 reads
    ''' kyudentoutal(a), and 2 reads kyudenkamoku(a) and converts its code with CStr. Any other sen
    ''' leaves all four strings empty, which blanks the row. A z outside 0 to 10 matches no case, so
    ''' nothing is shown, although the caller still adds the amount to its total.
    ''' </summary>
    Private Sub kariokikae(ByVal sen As Integer, ByVal z As Integer, ByVal a As Integer, ByVal kingaku As Decimal, ByVal tekiyou As String)
        Dim kamokumei As String = ""
        Dim kamokucode As String = ""
        Dim kamokukingaku As String = ""
        Dim kamokutekiyou As String = ""

        Select Case sen
            Case 1
                kamokumei = kyudentoutal(a).kamokumei
                kamokucode = kyudentoutal(a).kamokucode
                ' Decimal.ToString gives no digit grouping, so 290000 shows as 290000.
                kamokukingaku = kingaku.ToString
                kamokutekiyou = tekiyou

            Case 2
                kamokumei = kyudenkamoku(a).kamokumei
                kamokucode = CStr(kyudenkamoku(a).kamokucode)
                kamokukingaku = kingaku.ToString
                kamokutekiyou = tekiyou

        End Select
        ' Each row index maps to a fixed set of four text boxes. Row 11 cannot be reached here
        ' because okikae writes the totals there directly.
        Select Case z
            Case 0
                karikamoku0.Text = kamokumei
                karicode0.Text = kamokucode
                karikingaku0.Text = kamokukingaku
                karitekiyou0.Text = kamokutekiyou
            Case 1
                karikamoku1.Text = kamokumei
                karicode1.Text = kamokucode
                karikingaku1.Text = kamokukingaku
                karitekiyou1.Text = kamokutekiyou
            Case 2
                karikamoku2.Text = kamokumei
                karicode2.Text = kamokucode
                karikingaku2.Text = kamokukingaku
                karitekiyou2.Text = kamokutekiyou
            Case 3
                karikamoku3.Text = kamokumei
                karicode3.Text = kamokucode
                karikingaku3.Text = kamokukingaku
                karitekiyou3.Text = kamokutekiyou
            Case 4
                karikamoku4.Text = kamokumei
                karicode4.Text = kamokucode
                karikingaku4.Text = kamokukingaku
                karitekiyou4.Text = kamokutekiyou
            Case 5
                karikamoku5.Text = kamokumei
                karicode5.Text = kamokucode
                karikingaku5.Text = kamokukingaku
                karitekiyou5.Text = kamokutekiyou
            Case 6
                karikamoku6.Text = kamokumei
                karicode6.Text = kamokucode
                karikingaku6.Text = kamokukingaku
                karitekiyou6.Text = kamokutekiyou
            Case 7
                karikamoku7.Text = kamokumei
                karicode7.Text = kamokucode
                karikingaku7.Text = kamokukingaku
                karitekiyou7.Text = kamokutekiyou
            Case 8
                karikamoku8.Text = kamokumei
                karicode8.Text = kamokucode
                karikingaku8.Text = kamokukingaku
                karitekiyou8.Text = kamokutekiyou
            Case 9
                karikamoku9.Text = kamokumei
                karicode9.Text = kamokucode
                karikingaku9.Text = kamokukingaku
                karitekiyou9.Text = kamokutekiyou
            Case 10
                karikamoku10.Text = kamokumei
                karicode10.Text = kamokucode
                karikingaku10.Text = kamokukingaku
                karitekiyou10.Text = kamokutekiyou
        End Select
    End Sub
    ''' <summary>
    ''' Credit-side twin of kariokikae, with the same sen and z rules, writing into the kasi text
    ''' boxes instead.
    ''' </summary>
    Private Sub kasiokikae(ByVal sen As Integer, ByVal z As Integer, ByVal a As Integer, ByVal kingaku As Decimal, ByVal tekiyou As String)
        Dim kamokumei As String = ""
        Dim kamokucode As String = ""
        Dim kamokukingaku As String = ""
        Dim kamokutekiyou As String = ""

        Select Case sen
            Case 1
                kamokumei = kyudentoutal(a).kamokumei
                kamokucode = kyudentoutal(a).kamokucode
                kamokukingaku = kingaku.ToString
                kamokutekiyou = tekiyou
            Case 2
                kamokumei = kyudenkamoku(a).kamokumei
                kamokucode = CStr(kyudenkamoku(a).kamokucode)
                kamokukingaku = kingaku.ToString
                kamokutekiyou = tekiyou
        End Select

        Select Case z
            Case 0
                kasikamoku0.Text = kamokumei
                kasicode0.Text = kamokucode
                kasikingaku0.Text = kamokukingaku
                kasitekiyou0.Text = kamokutekiyou

            Case 1
                kasikamoku1.Text = kamokumei
                kasicode1.Text = kamokucode
                kasikingaku1.Text = kamokukingaku
                kasitekiyou1.Text = kamokutekiyou
            Case 2
                kasikamoku2.Text = kamokumei
                kasicode2.Text = kamokucode
                kasikingaku2.Text = kamokukingaku
                kasitekiyou2.Text = kamokutekiyou
            Case 3
                kasikamoku3.Text = kamokumei
                kasicode3.Text = kamokucode
                kasikingaku3.Text = kamokukingaku
                kasitekiyou3.Text = kamokutekiyou
            Case 4
                kasikamoku4.Text = kamokumei
                kasicode4.Text = kamokucode
                kasikingaku4.Text = kamokukingaku
                kasitekiyou4.Text = kamokutekiyou
            Case 5
                kasikamoku5.Text = kamokumei
                kasicode5.Text = kamokucode
                kasikingaku5.Text = kamokukingaku
                kasitekiyou5.Text = kamokutekiyou
            Case 6
                kasikamoku6.Text = kamokumei
                kasicode6.Text = kamokucode
                kasikingaku6.Text = kamokukingaku
                kasitekiyou6.Text = kamokutekiyou
            Case 7
                kasikamoku7.Text = kamokumei
                kasicode7.Text = kamokucode
                kasikingaku7.Text = kamokukingaku
                kasitekiyou7.Text = kamokutekiyou
            Case 8
                kasikamoku8.Text = kamokumei
                kasicode8.Text = kamokucode
                kasikingaku8.Text = kamokukingaku
                kasitekiyou8.Text = kamokutekiyou
            Case 9
                kasikamoku9.Text = kamokumei
                kasicode9.Text = kamokucode
                kasikingaku9.Text = kamokukingaku
                kasitekiyou9.Text = kamokutekiyou
            Case 10
                kasikamoku10.Text = kamokumei
                kasicode10.Text = kamokucode
                kasikingaku10.Text = kamokukingaku
                kasitekiyou10.Text = kamokutekiyou
        End Select
    End Sub

    ''' <summary>
    ''' Lays out the slip from the sums that denkei produced. Each side keeps its own row counter z,
    ''' which advances only when an entry is written, so zero amounts leave no gap. For example, if
    ''' kenpo+kaigo is 0 and kousei is 5000, kousei lands in credit row 0.
    ''' </summary>
    Sub okikae()
        datanyusen(14)
        Dim sen As Integer
        Dim a As Integer
        Dim tekiyou As String = ""
        ' Both totals are rebuilt from zero on each call, so calling this again does not double
        ' them.
        karitoutal = 0
        kasitoutal = 0

        '****************借方*************
        Dim z As Integer = 0
        sen = 1
        ' Every account index flagged with kakunin 1 becomes a debit row, in index order. Str puts
        ' a leading space before a non-negative number, so month 5 gives the text " 5月分".
        For a = 1 To 197
            If kyudentoutal(a).kakunin = 1 Then
                kariokikae(sen, z, a, kyudentoutal(a).kingaku, Str(dummytuki) & "月分")
                ' The total includes every flagged account, even one past row 10 where kariokikae
                ' shows nothing.
                karitoutal = karitoutal + kyudentoutal(a).kingaku
                z = z + 1
            End If
        Next
        ' Commuting pay for accounts outside 119 to 141 is posted under the name and code in
        ' kyudenkamoku(1). The share for 119 to 141 below uses kyudenkamoku(2), so the two appear
        ' as separate lines.
        If goukeikyuyo.hikazei1 <> 0 Then
            a = 1
            sen = 2
            kariokikae(sen, z, a, goukeikyuyo.hikazei1, "通勤費")
            karitoutal = karitoutal + goukeikyuyo.hikazei1
            z = z + 1
        End If
        If goukeikyuyo.dummyhikazei1 <> 0 Then
            a = 2
            sen = 2
            kariokikae(sen, z, a, goukeikyuyo.dummyhikazei1, "通勤費")
            karitoutal = karitoutal + goukeikyuyo.dummyhikazei1
            z = z + 1
        End If
        ' Unlike the other extra lines, this one takes its name and code from kyudentoutal(167)
        ' through sen 1.
        If goukeikyuyo.hikazei2 <> 0 Then
            a = 167
            sen = 1
            kariokikae(sen, z, a, goukeikyuyo.hikazei2, "その他")
            karitoutal = karitoutal + goukeikyuyo.hikazei2
            z = z + 1
        End If
        '****************貸方*************
        z = 0
        ' Health and nursing-care deductions are posted together as one line; for example, kenpo
        ' 12000 and kaigo 2000 post 14000.
        If goukeikyuyo.kenpo + goukeikyuyo.kaigo <> 0 Then
            a = 3
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.kenpo + goukeikyuyo.kaigo, "健康保険料")
            kasitoutal = kasitoutal + goukeikyuyo.kenpo + goukeikyuyo.kaigo
            z = z + 1
        End If


        If goukeikyuyo.kousei <> 0 Then
            a = 4
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.kousei, "厚生年金料")
            kasitoutal = kasitoutal + goukeikyuyo.kousei
            z = z + 1
        End If

        If goukeikyuyo.koyou <> 0 Then
            a = 5
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.koyou, "雇用保険料")
            kasitoutal = kasitoutal + goukeikyuyo.koyou
            z = z + 1
        End If
        If goukeikyuyo.dummykoyou <> 0 Then
            a = 6
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.dummykoyou, "雇用保険料")
            kasitoutal = kasitoutal + goukeikyuyo.dummykoyou
            z = z + 1
        End If


        If goukeikyuyo.gensen <> 0 Then
            a = 7
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.gensen, "源泉所得税")
            kasitoutal = kasitoutal + goukeikyuyo.gensen
            z = z + 1
        End If

        If goukeikyuyo.juumin <> 0 Then
            a = 8
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.juumin, "住民税")
            kasitoutal = kasitoutal + goukeikyuyo.juumin
            z = z + 1
        End If

        ' The captions for these three deduction lines come from kyuyoteate(21) to kyuyoteate(23),
        ' so their text follows whatever those entries hold.
        If goukeikyuyo.koujo1 <> 0 Then
            tekiyou = kyuyoteate(21)
            a = 9
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.koujo1, tekiyou)
            kasitoutal = kasitoutal + goukeikyuyo.koujo1
            z = z + 1
        End If

        If goukeikyuyo.koujo2 <> 0 Then
            tekiyou = kyuyoteate(22)

            a = 10
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.koujo2, tekiyou)
            kasitoutal = kasitoutal + goukeikyuyo.koujo2
            z = z + 1
        End If


        If goukeikyuyo.koujo3 <> 0 Then
            tekiyou = kyuyoteate(23)
            a = 11
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.koujo3, tekiyou)
            kasitoutal = kasitoutal + goukeikyuyo.koujo3
            z = z + 1
        End If


        ' The paid amount closes the credit side, and z is not advanced because nothing follows.
        ' Its description uses keisantuki directly, while the debit lines use dummytuki.
        If goukeikyuyo.shikyugaku <> 0 Then
            tekiyou = Str(keisantuki) & "月分"

            a = 12
            sen = 2
            kasiokikae(sen, z, a, goukeikyuyo.shikyugaku, tekiyou)
            kasitoutal = kasitoutal + goukeikyuyo.shikyugaku
        End If

        ' Row 11 holds the side totals, which are not summed from the text boxes but accumulated
        ' alongside each posting.
        karikingaku11.Text = karitoutal.ToString
        kasikingaku11.Text = kasitoutal.ToString
    End Sub
    ''' <summary>
    ''' Rebuilds the monthly totals. It clears goukeikyuyo and each per-account amount, then loads
    ''' each employee in turn and adds their figures. Only kingaku is cleared in kyudentoutal;
    ''' kakunin flags, codes and names set by an earlier call stay in place.
    ''' </summary>
    Sub denkei()
        Dim a As Integer
        Dim b As Integer
        goukeikyuyo.kihongaku = 0
        goukeikyuyo.zangyou = 0
        goukeikyuyo.kyugitu = 0
        goukeikyuyo.kaikin = 0
        goukeikyuyo.juutaku = 0
        goukeikyuyo.kazoku = 0
        goukeikyuyo.sonota1 = 0
        goukeikyuyo.sonota2 = 0
        goukeikyuyo.tuukingaku = 0
        goukeikyuyo.sougaku = 0
        goukeikyuyo.hikazei0 = 0
        goukeikyuyo.hikazei1 = 0
        goukeikyuyo.hikazei2 = 0
        goukeikyuyo.kazei = 0
        goukeikyuyo.kenpo = 0
        goukeikyuyo.kaigo = 0
        goukeikyuyo.kousei = 0
        goukeikyuyo.koyou = 0
        goukeikyuyo.shakei = 0
        goukeikyuyo.genkazei = 0
        goukeikyuyo.gensen = 0
        goukeikyuyo.juumin = 0
        goukeikyuyo.koujo1 = 0
        goukeikyuyo.koujo2 = 0
        goukeikyuyo.koujo3 = 0
        goukeikyuyo.koujokei = 0
        goukeikyuyo.shikyugaku = 0
        goukeikyuyo.dummykoyou = 0
        goukeikyuyo.dummyhikazei1 = 0


        For a = 1 To 197
            kyudentoutal(a).kingaku = 0
        Next

        ' Employees are visited by number from 1 to kaidata.maxsha. sentakushano is set before
        ' namaenyusen(2) and datanyusen(9) are called, and kojindata and kyuyo are read only after
        ' those calls, so keep this order.
        For b = 1 To kaidata.maxsha
            sentakushano = b
            namaenyusen(2)
            ' dummytuki is set to keisantuki on every pass; okikae later uses it for the debit
            ' descriptions.
            dummytuki = keisantuki
            datanyusen(9)
            ' An employee contributes only when nyukakunin is 1 and the paid amount is nonzero. VB
            ' And evaluates both sides.
            If kyuyo.nyukakunin = 1 And kyuyo.shikyugaku <> 0 Then
                ' kkamokuno picks the debit account that this employee's pay goes to. It must lie
                ' within kyudentoutal's bounds, or the indexing fails.
                a = kojindata.kkamokuno
                kyudentoutal(a).kakunin = 1
                kyudentoutal(a).kamokucode = CStr(kojindata.kkamokucode)
                kyudentoutal(a).kamokumei = kojindata.kkamokumei
                ' The account gets gross pay minus commuting pay; for example, sougaku 300000 and
                ' tuukingaku 12000 add 288000. Commuting pay is posted separately through hikazei1
                ' or dummyhikazei1.
                kyudentoutal(a).kingaku = kyudentoutal(a).kingaku + _
                                         kyuyo.sougaku - kyuyo.tuukingaku
                goukeikyuyo.kazei = goukeikyuyo.kazei + kyuyo.sougaku - kyuyo.tuukingaku
                goukeikyuyo.kenpo = goukeikyuyo.kenpo + kyuyo.kenpo
                goukeikyuyo.kaigo = goukeikyuyo.kaigo + kyuyo.kaigo
                goukeikyuyo.kousei = goukeikyuyo.kousei + kyuyo.kousei
                ' Accounts 119 to 141 keep their employment insurance and commuting pay in the
                ' dummy fields, so okikae can post them on their own lines. Commuting pay is
                ' counted only when shatuukinku is 1.
                If a >= 119 And a <= 141 Then
                    goukeikyuyo.dummykoyou = goukeikyuyo.dummykoyou + kyuyo.koyou
                    If kojindata.shatuukinku = 1 Then
                        goukeikyuyo.dummyhikazei1 = goukeikyuyo.dummyhikazei1 + kyuyo.tuukingaku
                    End If

                Else
                    goukeikyuyo.koyou = goukeikyuyo.koyou + kyuyo.koyou
                    If kojindata.shatuukinku = 1 Then
                        goukeikyuyo.hikazei1 = goukeikyuyo.hikazei1 + kyuyo.tuukingaku
                    End If
                End If
                goukeikyuyo.gensen = goukeikyuyo.gensen + kyuyo.gensen

                goukeikyuyo.juumin = goukeikyuyo.juumin + kyuyo.juumin

                goukeikyuyo.koujo1 = goukeikyuyo.koujo1 + kyuyo.koujo1
                goukeikyuyo.koujo2 = goukeikyuyo.koujo2 + kyuyo.koujo2
                goukeikyuyo.koujo3 = goukeikyuyo.koujo3 + kyuyo.koujo3
                goukeikyuyo.shikyugaku = goukeikyuyo.shikyugaku + kyuyo.shikyugaku

            End If

        Next


    End Sub

    ''' <summary>
    ''' Shows the print dialog with fresh PrinterSettings each time, so an earlier printer choice is
    ''' not carried over. On OK, the document prints in landscape to the chosen printer, which
    ''' raises PrintPage.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Button1.Click 'プリント印刷
        PrintDialog1.PrinterSettings = New Printing.PrinterSettings
        Dim g As DialogResult = PrintDialog1.ShowDialog()
        If g = DialogResult.OK Then
            CsmDocument1.DefaultPageSettings.Landscape = True
            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.Print()
        End If
        ' Focus moves to the close button whether or not anything was printed.
        Button2.Focus()

    End Sub


    ''' <summary>
    ''' Draws the page. It sets up a 10-point font, a pen and a brush, lets CsmDocument1 set margins
    ''' and font state, then hands the content to hyoujidatatoku starting at row 0. HasMorePages is
    ''' left false, so each Print produces one page.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As System.Object, _
                     ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage


        Dim g As Graphics = e.Graphics
        Dim leftmargin As Single
        Dim toppitch As Single
        Dim italic As Integer
        Dim tateretu As Integer
        Dim bold As Integer = 0
        Dim stfo As StringFormat = New StringFormat()
        Dim penhaba As Single = 0.2


        Dim spen As Pen = New Pen(Color.Black, penhaba)

        Dim sbrush As SolidBrush = New SolidBrush(Color.Green)
        Dim fonsize As Integer = 10


        '基本設定
        Dim fontb As Font

        'フォント基本設定
        Dim row As Single
        fontb = New Font("ＭＳ Ｐ明朝", fonsize, FontStyle.Regular)
        CsmDocument1.kihonsettei(leftmargin, toppitch, g)

        CsmDocument1.setfont(fontb, fonsize, bold, italic, tateretu)
        row = 0

        With CsmDocument1
            .DefaultPageSettings.Landscape = True
            hyoujidatatoku(row, leftmargin, toppitch, fontb, stfo, spen, sbrush, g)
        End With

        ' The drawing objects are created for each page, so they are released here once drawing is
        ' done.
        stfo.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        fontb.Dispose()
    End Sub

    ''' <summary>
    ''' Close followed by Dispose ends this form instance, so it cannot be shown again afterwards.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub dentukinyu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dentukinyu.TextChanged

    End Sub
End Class
