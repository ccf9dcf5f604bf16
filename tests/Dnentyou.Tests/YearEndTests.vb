Imports Xunit

''' <summary>018 Dnentyou: the year-end tax adjustment (frmnennamae, frmnentyou; nentyousei.kyu).</summary>
Public Class YearEndTests
    ''' <summary>A company with one employee paid a 5,000,000 bonus; returns the employee number.</summary>
    Private Function Employee() As Integer
        NewWorkFolder()
        RegisterCompany()
        Dim no As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        ' Bonus number 1 carries this employee's whole 5,000,000, which the tests below expect as
        ' the bonus pay figure and use in the income arithmetic.
        EnterBonus(1, no, 5000000)
        Return no
    End Function

    Private Function Num(ByVal f As Form, ByVal name As String) As Long
        ' Commas are stripped because Val stops at the first one: "1,000" would read as 1. A blank
        ' or non-numeric box reads as 0.
        Return CLng(Val(Ctl(f, name).Text.Replace(",", "")))
    End Function

    ''' <summary>The employee's record in nentyousei.kyu.</summary>
    Private Function Saved(ByVal no As Integer) As datateigi.TGnentyouteigi
        ' The employee number goes on kojindata before datanyusen(26), so the nentyoudata returned
        ' belongs to this employee.
        kojindata.shano = no
        datanyusen(26)
        Return nentyoudata
    End Function

    <Fact>
    Public Sub PickingAnEmployeeLoadsTheYearsPay()
        Dim no As Integer = Employee()
        EnterSalary(4, no, 300000)
        ' Eleven employees fill more than the ten rows the list shows, so Right is expected to
        ' start the first row at employee 11.
        For i As Integer = 2 To 11
            AddEmployee("社員" & i, "ｼｬｲﾝ" & i)
        Next
        Dim list As New Dnentyou.frmnennamae()
        list.Show()
        Application.DoEvents()
        Try
            PressKey(list, "suutinyu", Keys.Right)
            Assert.StartsWith(" 11.", Ctl(list, "lblnamae1").Text)
            PressKey(list, "suutinyu", Keys.Left)
            Assert.Contains("山田太郎", Ctl(list, "lblnamae1").Text)
            ' The list is disposed before the adjustment screen for the employee is opened.
            list.Dispose()
            Dim f As Form = OpenNentyou(no)
            Assert.Equal(300000, Num(f, "suukin0"))
            Assert.Equal(5000000, Num(f, "suukin1"))
            Assert.Equal(5300000, Num(f, "suukin2"))
            Assert.True(Num(f, "suuzei0") > 0)
            ' The tax total must be the sum of the two tax figures above it, as suukin2 is of
            ' suukin0 and suukin1.
            Assert.Equal(Num(f, "suuzei0") + Num(f, "suuzei1"), Num(f, "suuzei2"))
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub PreviousEmployersPayEnteredIn005IsLoadedAndCounted()
        Dim no As Integer = Employee()
        Dim kiso As Form = OpenEmployee(no)
        Click(kiso, "Button4")
        Dim zen As Form = Application.OpenForms("frmzenshoku")
        Fill(zen, "zenkainyu", "前職商事")
        Fill(zen, "zendatanyu1", "1000000")
        Fill(zen, "zendatanyu2", "150000")
        Fill(zen, "zendatanyu3", "20000")
        Click(zen, "zenbtn1")
        ' The employee screen is confirmed after the previous-employer screen has been confirmed,
        ' and only then closed before the adjustment screen opens.
        Click(kiso, "Button1")
        CloseBkisonyu()
        Dim f As Form = OpenNentyou(no)
        Try
            ' No salary is entered here, so the first pay figure is the previous employer's
            ' 1,000,000 alone. The total adds the 5,000,000 bonus, and by the formula below
            ' 6,000,000 \ 4,000 = 1,500, x 1,000 x 3.2 = 4,800,000, less 440,000 gives 4,360,000.
            Assert.Equal(1000000, Num(f, "suukin0"))
            Assert.Equal(6000000, Num(f, "suukin2"))
            Assert.Equal(20000, Num(f, "suuzei0"))
            Assert.Equal(20000 + Num(f, "suuzei1"), Num(f, "suuzei2"))
            ' pay 6,000,000 after the employment income deduction: 6,000,000 \ 4,000 x 1,000 x 3.2 - 440,000
            Assert.Equal(4360000, Num(f, "suukin14"))
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub LeavingABoxRecomputesTheTaxAndTheHelpToggles()
        Dim f As Form = OpenNentyou(Employee())
        Try
            Dim before As Long = Num(f, "suukin12")
            Fill(f, "Textex3", "100000")
            ' Filling Textex4 moves off Textex3, so its 100,000 has been taken in before the
            ' figures are read. The test expects 40,000 in suukin7 and the same 40,000 added to
            ' suukin12.
            Fill(f, "Textex4", "0")
            Assert.Equal(40000, Num(f, "suukin7"))
            Assert.Equal(before + 40000, Num(f, "suukin12"))
            Dim help As Control = Ctl(f, "Panel4")
            ' The help panel's state is recorded before the click, so the test holds whichever way
            ' it starts.
            Dim shown As Boolean = help.Visible
            Click(f, "Button2")
            Assert.NotEqual(shown, help.Visible)
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub ConfirmSavesItDoneCancelSavesItUndoneBackSavesNothing()
        Dim no As Integer = Employee()
        AdjustYearEnd(no)
        Dim r As datateigi.TGnentyouteigi = Saved(no)
        ' AdjustYearEnd's confirmation saves the record marked 1, with the bonus as its pay and a
        ' positive tax.
        Assert.Equal(1, r.nentyouku)
        Assert.Equal(5000000D, r.kyukei)
        Assert.True(r.sasihikinenzei > 0)

        Dim f As Form = OpenNentyou(no)
        Fill(f, "Textex3", "100000")
        ' Focusing kakunin3 first makes Textex3 lose focus, so the 100,000 is taken in before the
        ' save.
        Ctl(f, "kakunin3").Focus()
        Click(f, "kakunin3")
        Assert.Equal(0, Saved(no).nentyouku)
        ' nentyoudata still holds the record Saved just read, so this checks the record kakunin3
        ' wrote with the mark 0.
        Assert.Equal(100000D, nentyoudata.sin_seiitupansisyutu)
        CloseDnentyou()

        f = OpenNentyou(no)
        Fill(f, "Textex3", "20000")
        ' Button1 closes without writing: the record keeps 100,000, not 20,000, and the employee
        ' list is shown again.
        Click(f, "Button1")
        Assert.True(f.IsDisposed)
        Assert.True(Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Name = "frmnennamae" AndAlso x.Visible))
        Assert.Equal(100000D, Saved(no).sin_seiitupansisyutu)
        CloseDnentyou()
    End Sub

    <Fact>
    Public Sub TaxOfTheYear()
        ' By the formula below, 5,000,000 \ 4,000 = 1,250, x 1,000 x 3.2 = 4,000,000, less 440,000
        ' gives 3,560,000.
        Dim f As Form = OpenNentyou(Employee())
        Try
            ' pay 5,000,000: after the employment income deduction 5,000,000 \ 4,000 x 1,000 x 3.2 - 440,000
            Assert.Equal(3560000, Num(f, "suukin14"))
            ' Textex35 and Textex2 are zeroed first, so the deductions entering the taxable income
            ' are only suukin4 and the 480,000 of suukin11.
            Fill(f, "Textex35", "0")
            Fill(f, "Textex2", "0")
            Assert.Equal(480000, Num(f, "suukin11"))
            ' taxable income in whole thousands, tax 10% - 97,500, then the 2.1% surtax down to the hundred
            Dim taxable As Long = 3560000 - (Num(f, "suukin4") + 480000)
            ' Mod 1000 drops the part below a thousand: 2,345,678 becomes 2,345,000.
            taxable -= taxable Mod 1000
            Assert.Equal(taxable, Num(f, "suukin13"))
            ' Taxable income is whole thousands, so 10% of it is a whole hundred and CLng changes
            ' nothing: 3,000,000 gives 300,000 - 97,500 = 202,500.
            Assert.Equal(CLng(taxable * 0.1 - 97500), Num(f, "suuzei3"))
            ' For example 202,500 x 1.021 = 206,752.5, / 100 = 2,067.525, Int gives 2,067, so
            ' 206,700.
            Assert.Equal(Int(Num(f, "suuzei5") * 1.021 / 100) * 100, Num(f, "suuzei6"))
            ' The difference is negative whenever suuzei2 exceeds the final tax.
            Assert.Equal(Num(f, "suuzei6") - Num(f, "suuzei2"), Num(f, "suuzei9"))
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub OnLoadingTheYearOutsideTheFlatReductionTheFinalTaxIsTheTaxWithSurtax()
        Dim f As Form = OpenNentyou(Employee())
        Try
            ' 令和7 has no 定額減税 (令和6 only): the year's tax with the 2.1% surtax, down to the hundred
            Assert.True(Num(f, "suuzei5") > 0)
            Assert.Equal(Int(Num(f, "suuzei5") * 1.021 / 100) * 100, Num(f, "suuzei6"))
            Assert.Equal(Num(f, "suuzei6") - Num(f, "suuzei2"), Num(f, "suuzei9"))
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub SpouseAndDependantsRules()
        Dim f As Form = OpenNentyou(Employee())
        Try
            ' spouse special deduction by the spouse's income band; spouse with no income: 380,000
            Fill(f, "Textex15", "1000000")
            Fill(f, "Textex14", "1")
            Fill(f, "Textex12", "0")
            ' Each group ends by filling Textex12 so that the last box filled has been left before
            ' the deduction is read.
            Assert.Equal(360000, Num(f, "suukin9"))
            Fill(f, "Textex15", "0")
            Fill(f, "Textex13", "1")
            Fill(f, "Textex12", "0")
            Assert.Equal(380000D, nentyoudata.haiguugaku)
            Assert.Equal(0D, nentyoudata.haitokugaku)
            ' a breakdown above its total raises the total; other dependants are cut to theirs
            Fill(f, "Textex16", "1")
            Fill(f, "Textex17", "2")
            Fill(f, "Textex18", "0")
            ' Textex17's 2 exceeds Textex16's 1, so Textex16 is expected to be raised to 2.
            Assert.Equal(2, Num(f, "Textex16"))
            Fill(f, "Textex25", "1")
            Fill(f, "Textex26", "3")
            Fill(f, "Textex27", "0")
            ' Textex26's 3 exceeds Textex25's 1, so Textex26 is expected to be cut back to 1.
            Assert.Equal(1, Num(f, "Textex26"))
            ' 2 specified x 630,000 + 2 of them disabled x 270,000 + 1 other x 380,000
            Assert.Equal(1260000 + 540000 + 380000, Num(f, "suukin10"))
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub AnElderlyDependantLowersTheTaxableIncomeBy480000()
        Dim f As Form = OpenNentyou(Employee())
        Try
            Fill(f, "Textex35", "0")
            Fill(f, "Textex20", "0")
            Dim before As Long = Num(f, "suukin13")
            Fill(f, "Textex20", "1")
            ' Filling Textex21 moves off Textex20 so its 1 counts before suukin13 is read again.
            Fill(f, "Textex21", "0")
            Assert.Equal(before - 480000, Num(f, "suukin13"))
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub TheSpouseDeductionFollowsTheTotalIncomeAndCode5()
        Dim f As Form = OpenNentyou(Employee())
        Try
            ' code 5 (general spouse, special disability) is a general spouse: 380,000
            Fill(f, "Textex13", "5")
            Fill(f, "Textex12", "0")
            Assert.Equal(380000D, nentyoudata.haiguugaku)
            ' wage income 3,000,000 plus other income 6,500,000: a total of 9,500,000 gives 260,000
            Fill(f, "Textex31", "3000000")
            Fill(f, "Textex33", "6500000")
            ' Textex13 is entered again so the spouse deduction is worked out with the new
            ' incomes: 3,000,000 + 6,500,000 = 9,500,000.
            Fill(f, "Textex13", "1")
            Fill(f, "Textex12", "0")
            Assert.Equal(260000D, nentyoudata.haiguugaku)
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub NoOtherDependantsAlsoClearsTheirBreakdown()
        Dim f As Form = OpenNentyou(Employee())
        Try
            Dim before As Long = Num(f, "suukin10")
            Fill(f, "Textex25", "1")
            Fill(f, "Textex26", "1")
            Fill(f, "Textex27", "0")
            Fill(f, "Textex25", "0")
            Fill(f, "Textex12", "0")
            ' Setting Textex25 back to 0 is expected to clear the 1 in Textex26 and return
            ' suukin10 to its starting value.
            Assert.Equal(0, Num(f, "Textex26"))
            Assert.Equal(before, Num(f, "suukin10"))
        Finally
            CloseDnentyou()
        End Try
    End Sub
End Class
