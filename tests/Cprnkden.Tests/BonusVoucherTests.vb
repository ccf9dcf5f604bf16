Imports Xunit

''' <summary>010 Cprnkden: the bonus voucher, totalled by account from every employee's shouyo.kN.</summary>
Public Class BonusVoucherTests
    <Fact>
    Public Sub TotalsByAccountAndPrints()
        NewWorkFolder()
        RegisterCompany()
        EnterBonus(1, AddEmployee("青木一郎", "ｱｵｷ"), 600000)
        EnterBonus(1, AddEmployee("井上二郎", "ｲﾉｳｴ"), 400000)
        AddEmployee("上田三郎", "ｳｴﾀﾞ")
        Dim f As New Cprnkden.VoucherPrintForm()
        f.Show()
        Application.DoEvents()
        Fill(f, "meisentaku", "1")
        Fill(f, "nennyu", "7")
        Fill(f, "tukinyu", "6")
        Fill(f, "hinyu", "30")
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        ' Debit: the gross on the bonus account; credit: insurance and net pay, balancing it.
        Assert.Equal(1000000D, karitoutal)
        Assert.Equal(1000000D, kasitoutal)
        Assert.Equal(49900D, goukeishouyo.kenpo)
        Assert.Equal(852600D, goukeishouyo.shikyukingaku)
        Dim since = DateTime.Now
        Answer(DialogResult.OK)
        Click(f, "Button1")
        Dim text = PrintedWith(since, "夏期賞与 伝 票")
        Assert.Contains("夏期賞与", text)
        Assert.Contains("1,000,000", text)
        Assert.Contains("852,600", text)
        Assert.Contains("健康保険料", text)
        ' Choosing next a bonus with no data leaves none of the first one's rows on the form.
        Fill(f, "meisentaku", "2")
        Ctl(f, "Button1").Focus()
        Application.DoEvents()
        Assert.Equal("", Ctl(f, "karicode0").Text)
        Assert.Equal("", Ctl(f, "kasicode0").Text)
        Click(f, "Button2")
        Assert.True(f.IsDisposed)
    End Sub
End Class
