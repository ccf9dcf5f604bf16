Imports Xunit

''' <summary>019 Lorretia: bonus entry (shouyo.kN) and its withholding and insurance rules.</summary>
Public Class BonusEntryTests
    Private Function Saved(ByVal bonus As Integer, ByVal employee As Integer) As TGshouyodata
        datashoki(2)
        dummytuki = bonus
        kojindata.shano = employee
        datanyusen(19)
        Return shouyo
    End Function

    ''' <summary>Bonus and pay date on the start screen, then 氏名の画面: the employee list.</summary>
    Private Function OpenList(ByVal bonus As Integer) As Form
        Dim start As New Lorretia.frmshomidasi()
        start.Show()
        Application.DoEvents()
        Fill(start, "meisentaku", CStr(bonus))
        Fill(start, "datanyu1", "7")
        Fill(start, "datanyu2", "12")
        Fill(start, "datanyu3", "10")
        Ctl(start, "xCmdBtn1").Focus()
        Click(start, "xCmdBtn1")
        Return OpenLorretiaForm("frmnamae")
    End Function

    ''' <summary>Bonus 1's list, the employee chosen: the base-amount screen (frmshokihon) with the amount and rate typed.</summary>
    Private Function TypeBaseAmount(ByVal employee As Integer, ByVal amount As String, ByVal rate As String) As Form
        Dim list = OpenList(1)
        Fill(list, "suutinyu", CStr(employee))
        PressKey(list, "suutinyu", Keys.Enter)
        Dim kihon = OpenLorretiaForm("frmshokihon")
        Fill(kihon, "suutinyu0", amount)
        Fill(kihon, "suutinyu1", rate)
        Return kihon
    End Function

    <Fact>
    Public Sub ListIsPagedAndMarksFinished()
        NewWorkFolder()
        RegisterCompany()
        For i As Integer = 1 To 11
            AddEmployee("社員" & i, "ｼｬｲﾝ" & i)
        Next
        EnterBonus(2, 11, 400000)
        Dim list = OpenList(2)
        Assert.Contains("冬期賞与", Ctl(list, "midasi1").Text)
        Assert.Equal("1.社員1", Ctl(list, "lblnamae1").Text.Trim())
        Assert.Equal("", Ctl(list, "xlblsumi1").Text.Trim())
        PressKey(list, "suutinyu", Keys.PageDown)
        Assert.Equal("11.社員11", Ctl(list, "lblnamae1").Text.Trim())
        Assert.Equal("済", Ctl(list, "xlblsumi1").Text)
        Assert.Equal("", Ctl(list, "lblnamae2").Text)
    End Sub

    <Fact>
    Public Sub BonusIsComputedAndSaved()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        EnterSalary(5, e, 280000)
        EnterBonus(1, e, 600000)
        Dim s = Saved(1, e)
        Assert.Equal(1, s.nyukakunin)
        Assert.Equal("070630", s.shikyuhi)
        Assert.Equal(600000D, s.sougaku)
        Assert.Equal(54900D, s.kousei)
        Assert.Equal(29940D, s.kenpo)
        Assert.Equal(3600D, s.koyou)
        ' May's pay after insurance (about 260,000) sets the rate: 6.126% of 511,560.
        Assert.Equal(6126D, s.gensenritu)
        Assert.Equal(31338D, s.gensen)
        Assert.Equal(600000D - 88440D - 31338D, s.shikyukingaku)
    End Sub

    <Fact>
    Public Sub HeiseiBornEmployeePaysInsuranceOnTheBonus()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("鈴木花子", "ｽｽﾞｷﾊﾅｺ")
        Dim kiso As Form = OpenEmployee(e)
        Fill(kiso, "datanyu5", "4")
        Fill(kiso, "datanyu6", "050415")
        Click(kiso, "Button1")
        CloseBkisonyu()
        EnterBonus(1, e, 375000)
        Dim s = Saved(1, e)
        Assert.Equal(34312D, s.kousei)
        Assert.Equal(18712D, s.kenpo)
    End Sub

    <Fact>
    Public Sub ReturningToTheBaseAmountKeepsWhatWasTyped()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        Dim kihon = TypeBaseAmount(e, "500000", "2")
        Ctl(kihon, "suutinyu0").Focus()
        Application.DoEvents()
        Assert.Equal(500000.0, Val(Ctl(kihon, "suutinyu0").Text.Replace(",", "")))
        Assert.Equal(2.0, Val(Ctl(kihon, "suutinyu1").Text))
        kihon.Dispose()
    End Sub

    <Fact>
    Public Sub NoAndCancelLeaveItUnsaved()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        For Each button As String In {"Button2", "Button3"}
            Dim kihon = TypeBaseAmount(e, "500000", "1")
            Ctl(kihon, "suutinyu2").Focus()
            Click(kihon, "Button1")
            Click(OpenLorretiaForm("frmshomei"), button)
            Assert.Equal("frmnamae", OpenLorretiaForm("frmnamae").Name)
            Assert.Equal(0, Saved(1, e).nyukakunin)
        Next
    End Sub

    <Fact>
    Public Sub ReenteringAMarchBonusLeavesItOutOfTheYearTotal()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        EnterBonus(4, e, 3000000, #3/10/2025#)
        Dim first As Decimal = Saved(4, e).kenpo
        ' The same bonus entered again: its own amount must not fill the yearly health cap.
        EnterBonus(4, e, 3000000, #3/10/2025#)
        Assert.Equal(first, Saved(4, e).kenpo)
    End Sub

    <Fact>
    Public Sub WithholdingFollowsTheBonusTable()
        NewWorkFolder()
        ' 甲, previous month's pay after insurance 300,000: 0 dependants 8.168%, 2 dependants 4.084%.
        Assert.Equal(40840D, csvshogensen(500000, 300000, 0, 1))
        Assert.Equal(8168D, shouyo.gensenritu)
        Assert.Equal(20420D, csvshogensen(500000, 300000, 2, 1))
        ' Top bands: 41.861% below 3,495,000, 45.945% from it.
        Assert.Equal(209305D, csvshogensen(500000, 3000000, 0, 1))
        Assert.Equal(229725D, csvshogensen(500000, 4000000, 0, 1))
        ' Below the first band no tax; 乙 takes the flat rates by previous pay.
        Assert.Equal(0D, csvshogensen(500000, 60000, 0, 1))
        Assert.Equal(153150D, csvshogensen(500000, 300000, 0, 2))
    End Sub

    <Fact>
    Public Sub InsuranceIsCappedAndTakesCareFromForty()
        NewWorkFolder()
        kaidata.nen = "7"
        shikyuhi = "071210"
        shahodata(12).kouseiritu = 183
        shahodata(12).kenporitu = 99.8
        shahodata(12).kaigoritu = 16
        kojindata.shaseigen = 3
        ' Pension on at most 1,500 thousand a bonus; health on what is left of 5,400 thousand a year.
        shouyo.kazei = 2000000
        shoukeisan.shouyoruikei = 5000000
        kojindata.shaseinen = "630415"
        shakaihokenkeisan()
        Assert.Equal(137250D, shouyo.kousei)
        Assert.Equal(19960D, shouyo.kenpo)
        ' Born S50: care insurance is added to health.
        kojindata.shaseinen = "500415"
        shakaihokenkeisan()
        Assert.Equal(23160D, shouyo.kenpo)
    End Sub

    ''' <summary>Era codes as on the employee screen: 4 平成 (H1 = 1989), 5 令和 (R1 = 2019).</summary>
    Private Sub Born(ByVal era As Integer, ByVal yymmdd As String)
        kaidata.nen = "11"
        kaidata.shahoku = 1
        keisantuki = 7
        shikyuhi = "110710"
        shahodata(7).kouseiritu = 183
        shahodata(7).kenporitu = 99.8
        shahodata(7).kaigoritu = 16
        kojindata.shaseigen = era
        kojindata.shaseinen = yymmdd
    End Sub

    <Fact>
    Public Sub BonusInsuranceReadsHeiseiAndReiwaBirthYears()
        NewWorkFolder()
        shouyo.kazei = 500000
        shoukeisan.shouyoruikei = 0
        ' Born H1.04.15: 40 in April 2029, so care is added to July's bonus.
        Born(4, "010415")
        shakaihokenkeisan()
        Assert.Equal(28950D, shouyo.kenpo)
        ' Born R1.05.15: pension and health are charged.
        Born(5, "010515")
        shakaihokenkeisan()
        Assert.Equal(45750D, shouyo.kousei)
        Assert.Equal(24950D, shouyo.kenpo)
    End Sub

    <Fact>
    Public Sub MonthlyInsuranceReadsHeiseiAndReiwaBirthYears()
        NewWorkFolder()
        dummyhyoujunkenpo = 300000
        dummyhyoujunkousei = 300000
        Born(4, "010415")
        shakaikeisan.kenkoukeisan()
        Assert.Equal(2400D, kyuyo.kaigo)
        Born(5, "010515")
        shakaikeisan.kenkoukeisan()
        shakaikeisan.kouseikeisan()
        Assert.Equal(14970D, kyuyo.kenpo)
        Assert.Equal(27450D, kyuyo.kousei)
    End Sub
End Class
