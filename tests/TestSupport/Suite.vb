Imports System.IO
Imports Dgenzeimenu

''' <summary>
''' What the suite's tests share: a working folder of their own, the controls of a form by name,
''' answers to the modal dialogs the programs open, and the PDFs the PDF printer writes.
''' </summary>
Public Module Suite
    ''' <summary>A new, empty working folder, made the current folder, with the data files the programs read from it.</summary>
    Public Function NewWorkFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "suite-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        For Each pattern As String In {"*.csv", "*.bmp"}
            For Each f As String In Directory.GetFiles(Path.GetDirectoryName(GetType(Suite).Assembly.Location), pattern)
                File.Copy(f, Path.Combine(d, Path.GetFileName(f)))
            Next
        Next
        Environment.CurrentDirectory = d
        Return d
    End Function

    ''' <summary>The control of that name on the form (searched through its children).</summary>
    Public Function Ctl(ByVal f As Control, ByVal name As String) As Control
        Dim found() As Control = f.Controls.Find(name, True)
        If found.Length = 0 Then Throw New ArgumentException(name & " is not on " & f.Name)
        Return found(0)
    End Function

    ''' <summary>Types the text into the box as a person would: focus, text, then on to the next box.</summary>
    Public Sub Fill(ByVal f As Control, ByVal name As String, ByVal text As String)
        Dim c As Control = Ctl(f, name)
        c.Focus()
        c.Text = text
        Application.DoEvents()
    End Sub

    ''' <summary>Presses a key in the box (Enter, arrows, F1 ...): its KeyDown handlers run as for a person's key.</summary>
    Public Sub PressKey(ByVal f As Control, ByVal name As String, ByVal key As Keys)
        Dim c As Control = Ctl(f, name)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {New KeyEventArgs(key)})
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal f As Control, ByVal name As String)
        DirectCast(Ctl(f, name), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Answers the modal dialogs that open from now on (message boxes, the print dialog), one
    ''' result each, in order.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray results() As DialogResult)
        Dim pending As New Queue(Of DialogResult)(results)
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If pending.Count > 0 AndAlso f.Modal AndAlso Not known.Contains(f) Then
                        known.Add(f)
                        f.DialogResult = pending.Dequeue()
                    End If
                Next
                If pending.Count = 0 Then t.Stop() : t.Dispose()
            End Sub
        t.Start()
    End Sub

    Public ReadOnly Property PdfFolder As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        End Get
    End Property

    ''' <summary>The PDFs the PDF printer writes after the given time, once it has written count of them (a minute at most).</summary>
    Public Function PrintedSince(ByVal since As DateTime, Optional ByVal count As Integer = 1) As List(Of String)
        Dim found As New List(Of String)
        For i As Integer = 1 To 600
            If Directory.Exists(PdfFolder) Then
                found = Directory.GetFiles(PdfFolder, "*.pdf").Where(Function(p) File.GetLastWriteTimeUtc(p) >= since.ToUniversalTime().AddSeconds(-1)).OrderBy(Function(p) File.GetLastWriteTimeUtc(p)).ToList()
                If found.Count >= count Then
                    Threading.Thread.Sleep(500)
                    Return found
                End If
            End If
            Threading.Thread.Sleep(100)
        Next
        Return found
    End Function

    ''' <summary>
    ''' The text of the PDF written after the given time that holds the marker (other test assemblies
    ''' print into the same folder at the same time); "" when none does within a minute or so.
    ''' </summary>
    Public Function PrintedWith(ByVal since As DateTime, ByVal marker As String) As String
        For n As Integer = 1 To 4
            For Each pdf As String In PrintedSince(since, n)
                Dim s As String = PdfText(pdf)
                If s.Contains(marker) Then Return s
            Next
        Next
        Return ""
    End Function

    ''' <summary>The form's print document, CsmDocument1 (a component, so Ctl does not find it).</summary>
    Public Function Document(ByVal f As Form) As Drawing.Printing.PrintDocument
        Return DirectCast(f.GetType().GetProperty("CsmDocument1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Drawing.Printing.PrintDocument)
    End Function

    ''' <summary>The employee (kojindata.shanamae) of each page the form prints; the job stops after three pages, so a print that runs on fails instead of hanging.</summary>
    Public Function NamesPrinted(ByVal f As Form) As List(Of String)
        Dim printed As New List(Of String)
        AddHandler Document(f).PrintPage, Sub(s, e)
                                              printed.Add(Trim(kojindata.shanamae))
                                              If printed.Count = 3 Then e.HasMorePages = False
                                          End Sub
        Return printed
    End Function

    ''' <summary>The text of a PDF, page by page in reading order (pdftotext -layout).</summary>
    Public Function PdfText(ByVal pdf As String) As String
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.StartInfo.StandardOutputEncoding = Text.Encoding.UTF8
        p.Start()
        Dim s As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return s
    End Function

    ''' <summary>How many pages a PDF has.</summary>
    Public Function PdfPages(ByVal pdf As String) As Integer
        Return PdfText(pdf).Split(ChrW(12)).Count(Function(pg) pg.Trim().Length > 0)
    End Function
End Module
