''' <summary>The trial refusal's question, Full Version, Unlock, Contact and About.</summary>
Public Class DialogTests
    <Test>
    Public Sub YesToATrialRefusalOpensTheFullVersion()
        ' Start stores theme 0 and lexicon 0, builds the test dictionary if it is missing, and
        ' shows a new window, so the test begins in the trial state on known words.
        Using f = Start()
            f.SaisieCBox.Text = "CRATES"
            ' The first dialog is closed with Yes and any later one with OK. Answer reuses its
            ' last answer when it runs out. Two recorded captions show that the Yes on the trial
            ' question led to a second box, the Full version one.
            Dim said = Answer(Sub() f.RCommand10.PerformClick(), DialogResult.Yes, DialogResult.OK)
            Assert.That(said.Count, Iz.EqualTo(2))
            Assert.That(said(1), Does.StartWith("Full version: This trial version is limited to words of 6 letters."))
        End Using
    End Sub

    <Test>
    Public Sub FullVersionShowsTheSiteAndTheNumberThatTheCodeIsMadeFor()
        Using f = Start()
            Dim said = Answer(Sub() f.FormulaireEnregistrement.PerformClick(), DialogResult.OK)
            Assert.That(said.Count, Iz.EqualTo(1))
            ' The number is read back from the CatrootB settings rather than written in, so the
            ' assertion follows whatever value is stored on the machine. "0" applies only when
            ' none is stored.
            Assert.That(said(0), Does.Contain("http://www.wordtools.example/logic2uk.html").And.Contain(GetSetting("CatrootB", "cdesk", "phv4", "0")))
        End Using
    End Sub

    <Test>
    Public Sub UnlockKeepsTheCodeForTheNextStartWhereAWrongOneLeavesTheTrial()
        Using f = Start()
            ' This uses Handle rather than Answer because the unlock dialog needs its code box
            ' filled before it is confirmed. Every other dialog is simply closed with OK.
            Dim said = Handle(Sub() f.Deverouillage.PerformClick(),
                              Sub(dialog, n)
                                  Dim unlock = TryCast(dialog, Motamo.deve)
                                  If unlock Is Nothing Then
                                      dialog.DialogResult = DialogResult.OK
                                  Else
                                      unlock.Code.Text = "12345678"
                                      ' BeginInvoke queues the Valider click, so it runs from the
                                      ' modal dialog's own message loop after the timer's Tick
                                      ' handler has returned, not inside it.
                                      unlock.BeginInvoke(New MethodInvoker(AddressOf unlock.Valider.PerformClick))
                                  End If
                              End Sub)
            ' Said joins the unlock form's labels after its caption, which gives the first string.
            ' The second is the message box that follows the confirm.
            Assert.That(said, Iz.EqualTo(New String() {
                "Unlock: Your number: " & GetSetting("CatrootB", "cdesk", "phv4", "0") & vbCrLf & vbCrLf & "Unlock code:",
                "Unlock: The code takes effect at the next start of Motamo."}))
        End Using
        ' The code is checked on disk. The file is opened for random access with 15-byte records,
        ' and record 4 must hold the typed code.
        Dim file As Integer = FreeFile()
        FileOpen(file, Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "System", "tappls.eax"), OpenMode.Random, , , 15)
        Dim kept As String = ""
        FileGet(file, kept, 4)
        FileClose(file)
        Assert.That(kept, Iz.EqualTo("12345678"))
        ' A kept but wrong code still starts in trial mode: the same title, the 6-letter entry
        ' limit, and Unlock still enabled.
        Using f = Reopen()
            Assert.That(f.Text, Iz.EqualTo("Motamo - Trial version limited to 6 letters"))
            Assert.That(f.SaisieCBox.MaxLength, Iz.EqualTo(6))
            Assert.That(f.Deverouillage.Enabled, Iz.True)
        End Using
    End Sub

    <Test>
    Public Sub ContactHandsAMailToTheMailClient()
        ' Recorder puts a script named xdg-open first on the PATH, so the opener that ShellExecute
        ' starts only logs "folder|arguments".
        Dim log As String = Recorder("xdg-open")
        Using f = Start()
            f.ContacteAuteur.PerformClick()
            ' The script runs as its own process, so its log appears later. WaitFor pumps messages
            ' for up to 30 seconds until the log exists.
            Assert.That(WaitFor(Function() File.Exists(log)), Iz.True)
        End Using
        Assert.That(File.ReadAllText(log), Does.EndWith("|mailto:contact@wordtools.example?subject=Motamo" & vbLf))
    End Sub

    <Test>
    Public Sub AboutShowsTheVersion()
        Using f = Start()
            ' Only the caption and the word "Version " are checked, so the test does not depend on
            ' the build's version number.
            Dim said = Answer(Sub() f.apropos.PerformClick(), DialogResult.OK)
            Assert.That(said.Count, Iz.EqualTo(1))
            Assert.That(said(0), Does.StartWith("About: ").And.Contain("Version "))
        End Using
    End Sub
End Class
