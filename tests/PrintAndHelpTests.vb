''' <summary>Printing to the cups-pdf printer, and the help file handed to the help viewer.</summary>
Public Class PrintAndHelpTests
    <Test>
    Public Sub AnEmptyListIsNotPrinted()
        Using f = Start()
            Dim printed As Integer = 0
            ' Counting BeginPrint shows whether printing started at all, apart from what the
            ' message says.
            AddHandler f.PrintDocument1.BeginPrint, Sub() printed += 1
            Dim said = Answer(Sub() f.RImp.PerformClick(), DialogResult.OK)
            ' The message text is matched exactly, including its surrounding spaces.
            Assert.That(said, Iz.EqualTo(New String() {"Print:      List is empty !      "}))
            Assert.That(printed, Iz.EqualTo(0))
        End Using
    End Sub

    <Test>
    Public Sub EveryLinePrintsOnceAndInOrder240APage()
        ' New PDFs are looked for in the PDF folder under the user's home. Files already there are
        ' noted, so only the newly made one is read.
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(folder)
        Dim before As New List(Of String)(Directory.GetFiles(folder, "*.pdf"))
        Dim expected As New List(Of String)
        Using f = Start()
            ' 241 lines at 240 a page means page one is full and LINE241 is alone on page two,
            ' hence "2 page(s)".
            For i As Integer = 1 To 241
                expected.Add("LINE" & i.ToString("000"))
                f.result.Items.Add(expected(i - 1))
            Next
            Dim said = Answer(Sub() f.RImp.PerformClick(), DialogResult.Yes)
            Assert.That(said(0), Does.StartWith("printing  2 page(s): Please make sure your printer is ready"))
        End Using
        Dim pdf As String = Nothing
        Dim info As String = Nothing
        ' Another process writes the PDF. The loop waits until a new file exists and pdfinfo
        ' succeeds on it; Output returns Nothing while pdfinfo fails on an unfinished file.
        Assert.That(WaitFor(Function()
                                Dim made = Directory.GetFiles(folder, "*.pdf").Except(before).ToList()
                                If made.Count = 0 Then Return False
                                pdf = made(0)
                                info = Output("pdfinfo", pdf)
                                Return info IsNot Nothing AndAlso info.Contains("Pages:")
                            End Function), Iz.True)
        Assert.That(info, Does.Match("Pages:\s+2\s"))
        ' -raw keeps the text in stream order. Splitting on line feeds and form feeds, with empty
        ' entries removed, must give the 241 lines exactly once each, in order, and nothing else.
        Dim text As String() = Run("pdftotext", "-raw", pdf, "-").Split(New Char() {ControlChars.Lf, ControlChars.FormFeed}, StringSplitOptions.RemoveEmptyEntries)
        Assert.That(text, Iz.EqualTo(expected))
    End Sub

    <Test>
    Public Sub HelpMenuAndPictureHandTheHelpFileBesideTheProgramToTheViewer()
        Dim log As String = Recorder("help-viewer")
        ' The viewer variable is set to the recorder script (the log path minus ".log"), so each
        ' help call is logged.
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", log.Substring(0, log.Length - 4))
        Environment.CurrentDirectory = Folder ' start.sh starts the program from its folder
        Using f = Start()
            f.aide.PerformClick()
            Raise(f.PictureAide, "OnClick", EventArgs.Empty)
            ' Two lines are awaited: one from the menu and one from the picture.
            Assert.That(WaitFor(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length = 2), Iz.True)
        End Using
        For Each called As String In File.ReadAllLines(log)
            ' Each logged line is "folder|arguments". The help file must be passed by name alone,
            ' and that folder must hold both it and the program.
            Dim parts As String() = called.Split("|"c)
            Assert.That(parts(1), Iz.EqualTo("Motamo-Help.chm"))
            Assert.That(File.Exists(Path.Combine(parts(0), parts(1))), Iz.True)
            Assert.That(File.Exists(Path.Combine(parts(0), "Motamo.exe")), Iz.True)
        Next
    End Sub
End Class
