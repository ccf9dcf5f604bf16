Imports System.Reflection
Imports Xunit

''' <summary>028 Ashaho: the social-insurance rates of the 13 months in shaho.kyu.</summary>
Public Class RateTests
    Private Function Open() As Ashaho.frmshahoritu
        Dim f As New Ashaho.frmshahoritu()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Sub PressEnter(ByVal f As Form, ByVal name As String)
        ' OnKeyDown is protected, so reflection calls it on the control to run its key handling as
        ' an Enter press would.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(f, name), {New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub EnterCopiesDownAndYesSaves()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        ' A freshly registered company starts with a health rate of 99.8.
        Assert.Equal(99.8, Val(Ctl(f, "Textex1").Text))
        Fill(f, "Textex16", "99.1")       ' 3月 health insurance
        ' Enter in the March box copies the value down into the later box Textex61 and leaves the
        ' earlier Textex11 unchanged.
        PressEnter(f, "Textex16")
        Assert.Equal(99.1, Val(Ctl(f, "Textex61").Text))
        Assert.Equal(99.8, Val(Ctl(f, "Textex11").Text))
        ' Button1 saves and closes. After datanyusen(10) reloads shahodata, index 2 keeps 99.8,
        ' indexes 3 through 12 hold 99.1, and the care rate is untouched.
        Click(f, "Button1")
        Assert.True(f.IsDisposed)
        nyusen.datanyusen(10)
        Assert.Equal(99.8, shahodata(2).kenporitu)
        Assert.Equal(99.1, shahodata(3).kenporitu)
        Assert.Equal(99.1, shahodata(12).kenporitu)
        Assert.Equal(16.0, shahodata(12).kaigoritu)
    End Sub

    <Fact>
    Public Sub EndClosesWithoutSaving()
        NewWorkFolder()
        RegisterCompany()
        Dim f = Open()
        Fill(f, "Textex16", "99.1")
        PressEnter(f, "Textex16")
        ' Button3 closes without writing, so the reloaded rate is still the default.
        Click(f, "Button3")
        Assert.True(f.IsDisposed)
        nyusen.datanyusen(10)
        Assert.Equal(99.8, shahodata(12).kenporitu)
    End Sub

    <Fact>
    Public Sub BulkChangeTakesTheDownloadedRatesByChangeMonth()
        NewWorkFolder()
        RegisterCompany()
        Dim server = RatesServer.RatesServer.Start()
        ' The proxy that Ashaho.exe.config (028_Ashaho/src/App.config) gives the program: the stand-in on this machine.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://localhost:" & RatesServer.RatesServer.DefaultPort)
        ' The finally block stops the local server even if opening the form or the click throws.
        Try
            Dim f = Open()
            ' Yes is queued before Button4 because the bulk-change question is modal. Accepting it
            ' closes the form.
            Answer(DialogResult.Yes)
            Click(f, "Button4")
            Assert.True(f.IsDisposed)
        Finally
            server.Stop()
        End Try
        nyusen.datanyusen(10)
        ' The downloaded rates apply from their change months. For example, koyourituA is 6.0 in
        ' index 3 and 5.5 from index 4, while index 2 keeps 99.8.
        Assert.Equal(99.8, shahodata(2).kenporitu)
        Assert.Equal(99.1, shahodata(3).kenporitu)
        Assert.Equal(15.9, shahodata(3).kaigoritu)
        Assert.Equal(6.0, shahodata(3).koyourituA)
        Assert.Equal(5.5, shahodata(4).koyourituA)
        Assert.Equal(6.5, shahodata(12).koyourituB)
        Assert.Equal(183.0, shahodata(12).kouseiritu)
    End Sub

    <Fact>
    Public Sub NoAtTheBulkChangeQuestionKeepsTheRates()
        NewWorkFolder()
        RegisterCompany()
        Dim server = RatesServer.RatesServer.Start()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://localhost:" & RatesServer.RatesServer.DefaultPort)
        Try
            Dim f = Open()
            ' Answering No keeps the form open, so the test disposes it itself, and the stored
            ' rates stay at their defaults.
            Answer(DialogResult.No)
            Click(f, "Button4")
            Assert.False(f.IsDisposed)
            f.Dispose()
        Finally
            server.Stop()
        End Try
        nyusen.datanyusen(10)
        Assert.Equal(99.8, shahodata(12).kenporitu)
        Assert.Equal(16.0, shahodata(12).kaigoritu)
    End Sub
End Class
