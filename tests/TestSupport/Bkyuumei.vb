Imports Dgenzeimenu

Public Module BkyuumeiSupport
    ''' <summary>
    ''' Enters and saves a month's salary through 011's forms: month and pay date (令和7年, the same
    ''' month, the 25th), the employee (by employee number) picked from the name list, 20 days and
    ''' the basic pay on the basic-pay screen, the overtime and holiday screens passed on, and はい on
    ''' the payslip grid. tukikyuyo.t{month} then holds the employee's record. onSlip, if given, runs
    ''' on the payslip grid before the answer (Button1 はい, Button2 いいえ, Button3 中止) is clicked;
    ''' keepOpen leaves the name list open. onHoliday, if given, runs on the holiday screen before
    ''' it is passed on.
    ''' </summary>
    Public Sub EnterSalary(ByVal month As Integer, ByVal employee As Integer, ByVal basicPay As Long,
                           Optional ByVal onSlip As Action(Of Form) = Nothing, Optional ByVal answer As String = "Button1",
                           Optional ByVal keepOpen As Boolean = False, Optional ByVal onHoliday As Action(Of Form) = Nothing)
        Dim list As Form = OpenSalaryList(month)
        Dim pos As Integer = Array.FindIndex(datateigi.namae, Function(n) n.shano = employee)
        Fill(list, "suutinyu", CStr(pos))
        PressKey(list, "suutinyu", Keys.Enter)
        Dim kihon As Form = OpenBkyuumeiForm("BasicPayFormA", "BasicPayForm")
        Fill(kihon, "suutinyu0", "20")
        Fill(kihon, "suutinyu1", CStr(basicPay))
        Ctl(kihon, "suutinyu2").Focus()
        Application.DoEvents()
        Click(kihon, "Button1")
        Click(OpenBkyuumeiForm("OvertimeInputForm"), "Button2")
        Dim holiday As Form = OpenBkyuumeiForm("HolidayPayForm")
        If onHoliday IsNot Nothing Then onHoliday(holiday)
        Click(holiday, "Button1")
        Dim slip As Form = OpenBkyuumeiForm("frmkyuuyo")
        If onSlip IsNot Nothing Then onSlip(slip)
        Click(slip, answer)
        If Not keepOpen Then CloseBkyuumei()
    End Sub

    ''' <summary>Starts 011 (frmtukinyu), enters the month and the pay date 令和7年 month/25 and opens the name list.</summary>
    Public Function OpenSalaryList(ByVal month As Integer) As Form
        Dim start As New Payslip.frmtukinyu()
        start.Show()
        Application.DoEvents()
        Fill(start, "datanyu0", CStr(month))
        Fill(start, "datanyu1", "7")
        Fill(start, "datanyu2", CStr(month))
        Fill(start, "datanyu3", "25")
        Ctl(start, "xCmdBtn1").Focus()
        Application.DoEvents()
        Click(start, "xCmdBtn1")
        Return OpenBkyuumeiForm("NameSelectionForm")
    End Function

    ''' <summary>The open, visible 011 form with one of these names.</summary>
    Public Function OpenBkyuumeiForm(ByVal ParamArray names() As String) As Form
        Application.DoEvents()
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) names.Contains(f.Name) AndAlso f.Visible AndAlso f.GetType().Assembly Is GetType(Payslip.frmtukinyu).Assembly)
    End Function

    ''' <summary>Closes the screens of 011 still open (the start form is hidden, not closed, by the program).</summary>
    Public Sub CloseBkyuumei()
        For Each fm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Assembly Is GetType(Payslip.frmtukinyu).Assembly).ToList()
            fm.Dispose()
        Next
        Application.DoEvents()
    End Sub
End Module
