Imports Xunit

''' <summary>032 FhouteiGoukeihyou: the statutory payment summary (法定調書合計表).</summary>
Public Class HouteiTests
    ''' <summary>
    ''' Shows a new Frmhoutei1 and pumps the message queue once, so whatever it does on loading has
    ''' run before its boxes are read. Each test disposes the form it gets.
    ''' </summary>
    Private Function Open() As FhouteiGoukeihyou.Frmhoutei1
        Dim f As New FhouteiGoukeihyou.Frmhoutei1()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub OpeningShowsTheYearsCountPayAndTax()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("法定太郎", "ホウテイタロウ")
        EnterSalary(1, no, 300000)
        EnterSalary(2, no, 300000)
        ' The expected totals come from the saved salary records. With kojindata.shano set, each
        ' month is loaded by datanyusen(9) under dummytuki, and its kyuyo.kazei and kyuyo.gensen
        ' are summed, so the form is checked against stored figures rather than a hand-worked tax.
        kojindata.shano = no
        Dim pay As Decimal = 0, tax As Decimal = 0
        For m = 1 To 2
            dummytuki = m
            nyusen.datanyusen(9)
            pay += kyuyo.kazei
            tax += kyuyo.gensen
        Next
        Dim f = Open()
        Assert.Equal("1", Ctl(f, "Textex6").Text)
        Assert.Equal(pay, CDec(Ctl(f, "Textex8").Text))
        Assert.Equal(tax, CDec(Ctl(f, "Textex9").Text))
        ' Keeps the equalities above from passing on zeros: two months of 300,000 must give more
        ' than 500,000 taxable and some withheld tax.
        Assert.True(pay > 500000 And tax > 0)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AnAdjustedEmployeeCountsWithTheYearEndTax()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("法定太郎", "ホウテイタロウ")
        EnterSalary(1, no, 300000)
        AdjustYearEnd(no)
        Dim f = Open()
        ' One month's pay is under the year's deductions: the withheld tax is all refunded.
        Assert.Equal("1", Ctl(f, "Textex6").Text)
        Assert.Equal("0", Ctl(f, "Textex9").Text)
        ' Textex7 is expected to read 1 here, after AdjustYearEnd has confirmed the employee's
        ' adjustment.
        Assert.Equal("1", Ctl(f, "Textex7").Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ABonusInTheThirdFileCountsOnce()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("法定太郎", "ホウテイタロウ")
        EnterSalary(5, no, 300000)
        EnterBonus(3, no, 500000)
        ' Salary month 5 is loaded with datanyusen(9) and bonus 3 with datanyusen(19). Pay is
        ' kazei plus sougaku and tax is the two gensen, so a bonus dropped or counted twice would
        ' not match.
        kojindata.shano = no
        dummytuki = 5
        nyusen.datanyusen(9)
        dummytuki = 3
        nyusen.datanyusen(19)
        Dim pay As Decimal = kyuyo.kazei + shouyo.sougaku, tax As Decimal = kyuyo.gensen + shouyo.gensen
        Assert.True(shouyo.sougaku = 500000 And shouyo.gensen > 0)
        Dim f = Open()
        Assert.Equal("1", Ctl(f, "Textex6").Text)
        Assert.Equal(pay, CDec(Ctl(f, "Textex8").Text))
        Assert.Equal(tax, CDec(Ctl(f, "Textex9").Text))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SaveWritesTheHeaderAndReadBringsItBack()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        Fill(f, "Textmoji4", "カブシキガイシャテストショウジ")
        Fill(f, "Textmoji2", "卸売業")
        DirectCast(Ctl(f, "ComboBox2"), ComboBox).SelectedIndex = 6
        ' Button3 saves the header to houteityou.kai in the company folder Fname. Index 6 is only
        ' a value to see come back.
        Click(f, "Button3")
        f.Dispose()
        Assert.True(IO.File.Exists(Fname & "\houteityou.kai"))
        f = Open()
        ' A new form opens with the name box empty, so the values below show that Button2 read
        ' them back from the file.
        Assert.Equal("", Ctl(f, "Textmoji4").Text.Trim())
        Click(f, "Button2")
        Assert.Equal("カブシキガイシャテストショウジ", Ctl(f, "Textmoji4").Text.Trim())
        Assert.Equal("卸売業", Ctl(f, "Textmoji2").Text.Trim())
        Assert.Equal(6, DirectCast(Ctl(f, "ComboBox2"), ComboBox).SelectedIndex)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub PrintPutsTheSummaryOnTheForm()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        Fill(f, "Textmoji2", "卸売業")
        ' Taken before printing so that PrintedWith considers only PDFs written after it. 卸売業 is
        ' the marker that picks this form's PDF out of the shared folder.
        Dim t = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim text = PrintedWith(t, "卸売業")
        Assert.Contains("株式会社テスト商事", text)
        Assert.Contains("卸売業", text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ReadBringsBackTheSavedCorporateNumber()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        ' Thirteen digits, compared as text after the round trip of save (Button3) and read
        ' (Button2).
        Fill(f, "Textex5", "1234567890123")
        Click(f, "Button3")
        f.Dispose()
        f = Open()
        Click(f, "Button2")
        Assert.Equal("1234567890123", Ctl(f, "Textex5").Text)
        f.Dispose()
    End Sub
End Class
