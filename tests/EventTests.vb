''' <summary>The lexicon menu, the entry box's events and the web-site picture.</summary>
Public Class EventTests
    <Test>
    Public Sub LexiconChoiceIsSearchedShownAndRestored()
        ' QI is not among the default Words, so it can only be found if the search really uses the
        ' TWL06 file built here.
        MakeDictionary("bd2pass_twl06", New String() {"QI", "ZA"})
        ' Lexicon 0 starts on SOWPODS, as the start test shows, so the menu click is a real
        ' change.
        Using f = Start(lexicon:=0)
            f.TWLMenu.PerformClick()
            Assert.That(f.Label1.Text, Iz.EqualTo("Dictionary: TWL06"))
            Assert.That(New Boolean() {f.SOWPODSMenu.Checked, f.TWLMenu.Checked, f.ENABLEMenu.Checked}, Iz.EqualTo(New Boolean() {False, True, False}))
            f.SaisieCBox.Text = "QI"
            f.Rverifier.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"  VALID WORD"}))
        End Using
        ' Reopen creates a new window, so the TWL06 choice and its checked item must come back
        ' from the stored setting.
        Using f = Reopen()
            Assert.That(f.Label1.Text, Iz.EqualTo("Dictionary: TWL06"))
            Assert.That(f.TWLMenu.Checked, Iz.True)
        End Using
    End Sub

    <Test>
    Public Sub TypingOrPickingFromTheHistoryFillsTheDrawSizesAndTheNPlusOneCaption()
        Using f = Start()
            f.SaisieCBox.Text = "HOUSE"
            ' For a 5-letter entry, the sub-word sizes run from one less down to 2 (4, 3, 2), with
            ' the largest selected.
            Assert.That(Lines(f.nblettre), Iz.EqualTo(New String() {"4", "3", "2"}))
            Assert.That(f.nblettre.Text, Iz.EqualTo("4"))
            Assert.That(f.RCommand5.Text, Iz.EqualTo(" 5 + 1"))
            f.SaisieCBox.Items.Add("RATE")
            ' Picking RATE (4 letters) from the history refreshes the list the same way: sizes 3
            ' and 2, and the caption " 4 + 1".
            f.SaisieCBox.SelectedIndex = 0
            Assert.That(Lines(f.nblettre), Iz.EqualTo(New String() {"3", "2"}))
            Assert.That(f.RCommand5.Text, Iz.EqualTo(" 4 + 1"))
        End Using
    End Sub

    <Test>
    Public Sub LeavingTheEntryAddsItToTheTopOfItsHistoryOnce()
        Using f = Start()
            f.SaisieCBox.Text = "TEAR"
            ' The same text is left twice to show that a repeat is not added again. The newer
            ' entry then goes above it.
            Raise(f.SaisieCBox, "OnLeave", EventArgs.Empty)
            Raise(f.SaisieCBox, "OnLeave", EventArgs.Empty)
            f.SaisieCBox.Text = "RATE"
            Raise(f.SaisieCBox, "OnLeave", EventArgs.Empty)
            Assert.That(Lines(f.SaisieCBox), Iz.EqualTo(New String() {"RATE", "TEAR"}))
        End Using
    End Sub

    <Test>
    Public Sub WebSitePictureHandsTheAddressToTheBrowser()
        Dim log As String = Recorder("xdg-open")
        Using f = Start()
            ' The picture is clicked through OnClick because a PictureBox has no PerformClick.
            Raise(f.PictureSite, "OnClick", EventArgs.Empty)
            Assert.That(WaitFor(Function() File.Exists(log)), Iz.True)
        End Using
        Assert.That(File.ReadAllText(log), Does.EndWith("|http://www.wordtools.example/logic2uk.html" & vbLf))
    End Sub
End Class
