Imports Dgenzeimenu

Public Module DnentyouSupport
    ''' <summary>
    ''' Runs and confirms the year-end adjustment of the employee (by employee number) through 018's
    ''' list (frmnennamae) and frmnentyou: the year's pay is loaded, 年末調整を確定する saves
    ''' nentyousei.kyu with the adjustment done.
    ''' </summary>
    Public Sub AdjustYearEnd(ByVal employee As Integer)
        Dim f As Form = OpenNentyou(employee)
        ' As a person goes through the boxes: leaving box 35 sets the basic deduction, and the box
        ' left last recomputes the tax before the button runs.
        Ctl(f, "Textex35").Focus()
        Application.DoEvents()
        Ctl(f, "kakunin1").Focus()
        Application.DoEvents()
        Click(f, "kakunin1")
        CloseDnentyou()
    End Sub

    ''' <summary>Starts 018, picks the employee in the list and returns frmnentyou with the year's figures loaded.</summary>
    Public Function OpenNentyou(ByVal employee As Integer) As Form
        Dim list As New Dnentyou.frmnennamae()
        list.Show()
        Application.DoEvents()
        Fill(list, "suutinyu", CStr(Array.FindIndex(datateigi.namae, Function(n) n.shano = employee)))
        PressKey(list, "suutinyu", Keys.Enter)
        Dim f As Form = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = "frmnentyou" AndAlso x.Visible)
        ' Entering box 1 loads the employee's year (frmnentyou.dataokikae).
        Ctl(f, "Textex1").Focus()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Closes the screens of 018 still open (the list is hidden while frmnentyou shows).</summary>
    Public Sub CloseDnentyou()
        For Each fm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Assembly Is GetType(Dnentyou.frmnennamae).Assembly).ToList()
            fm.Dispose()
        Next
        Application.DoEvents()
    End Sub
End Module
