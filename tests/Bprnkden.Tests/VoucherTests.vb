Imports Xunit

''' <summary>022 Bprnkden: the month's salary voucher, totalled from every employee's tukikyuyo.tN by account, and printed.</summary>
Public Class VoucherTests
    <Fact>
    Public Sub VoucherTotalsTheMonthByAccountAndPrints()
        NewWorkFolder()
        RegisterCompany()
        Dim a As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        Dim b As Integer = AddEmployee("鈴木花子", "ｽｽﾞｷﾊﾅｺ")
        EnterSalary(4, a, 250000)
        EnterSalary(4, b, 200000)
        Dim f As New Bprnkden.frmprnden()
        f.Show()
        Application.DoEvents()
        Fill(f, "dentukinyu", "4")
        Fill(f, "nennyu", "7")
        Fill(f, "tukinyu", "4")
        Fill(f, "hinyu", "30")
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        ' Both employees post to 832 給与手当: one debit row with the two gross pays.
        Assert.Equal("832", Trim(Ctl(f, "karicode0").Text))
        Assert.Equal(450000, CDec(Ctl(f, "karikingaku0").Text))
        Assert.Equal("", Trim(Ctl(f, "karicode1").Text))
        ' The credit side (deductions and net pay) balances the debit side.
        Assert.Equal(CDec(Ctl(f, "karikingaku11").Text), CDec(Ctl(f, "kasikingaku11").Text))

        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim text = PrintedWith(since, "月分 給 料 伝 票")
        Assert.Contains("月分 給 料 伝 票", text)
        Assert.Contains("給与手当", text)
        Assert.Contains("商号：株式会社テスト商事", text)
        ' A second print in the same window is written too.
        Fill(f, "hinyu", "29")
        Ctl(f, "Button1").Focus()
        since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Assert.Contains("月分 給 料 伝 票", PrintedWith(since, "4月 29日"))
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub
End Class
