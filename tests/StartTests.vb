''' <summary>The start, the colour themes, the word finder panel, Clear, picking a result and the letter boxes.</summary>
Public Class StartTests
    <Test>
    Public Sub StartOpensTheTrialWindowOnTheSavedLexicon()
        ' The default settings give the trial title, the SOWPODS lexicon, a 6-character entry
        ' limit, and focus on the entry.
        Using f = Start()
            Assert.That(f.Text, Iz.EqualTo("Motamo - Trial version limited to 6 letters"))
            Assert.That(f.Label1.Text, Iz.EqualTo("Dictionary: SOWPODS"))
            Assert.That(f.SaisieCBox.MaxLength, Iz.EqualTo(6))
            Assert.That(f.SaisieCBox.Focused, Iz.True)
        End Using
    End Sub

    <Test>
    Public Sub ThemeChangesTheColoursChecksOneItemAndIsRestored()
        Using f = Start(theme:=0)
            ' Colours are compared by ToArgb because a Color built from ARGB values is not Equal
            ' to one with the same value made another way.
            f._theme_2.PerformClick()
            Assert.That(f.BackColor.ToArgb(), Iz.EqualTo(Drawing.Color.FromArgb(234, 204, 164).ToArgb()))
            Assert.That(f.Label1.ForeColor, Iz.EqualTo(Drawing.Color.SaddleBrown))
            ' Exactly one of the six theme items is checked: the one clicked.
            Assert.That(Checked(f), Iz.EqualTo(New Boolean() {False, False, True, False, False, False}))
        End Using
        ' Reopen builds a new window, so both the check mark and the colours must come from the
        ' stored theme.
        Using f = Reopen()
            Assert.That(Checked(f), Iz.EqualTo(New Boolean() {False, False, True, False, False, False}))
            Assert.That(f.BackColor.ToArgb(), Iz.EqualTo(Drawing.Color.FromArgb(234, 204, 164).ToArgb()))
        End Using
    End Sub

    ''' <summary>
    ''' The six theme items' check marks, in menu order.
    ''' </summary>
    Private Function Checked(ByVal f As Motamo.Frmain) As Boolean()
        Return New Boolean() {f._theme_0.Checked, f._theme_1.Checked, f._theme_2.Checked, f._theme_3.Checked, f._theme_4.Checked, f._theme_5.Checked}
    End Function

    <Test>
    Public Sub WordFinderPanelShowsBesideThenBelowThenHides()
        Using f = Start()
            ' The height with the panel closed, to compare after it is hidden again.
            Dim closedHeight As Integer = f.Height
            ' The first click shows the panel beside the result list and widens the form past the
            ' last excluded-letter box.
            f.RCommand1.PerformClick()
            Assert.That(f.RCommand1.Text, Iz.EqualTo("<< Word Finder"))
            Assert.That(f._txtNumber_0.Left, Iz.GreaterThan(f.result.Right))
            Assert.That(f.Width, Iz.GreaterThan(f._interdit_5.Right))
            Dim besideWidth As Integer = f.Width
            ' The second click moves the panel below the list, making the form narrower and
            ' taller.
            f.RCommand1.PerformClick()
            Assert.That(f._txtNumber_0.Top, Iz.GreaterThan(f.result.Bottom))
            Assert.That(f.Height, Iz.GreaterThan(f._interdit_5.Bottom))
            Assert.That(f.Width, Iz.LessThan(besideWidth))
            ' The third click hides the panel and restores the caption and the original height.
            f.RCommand1.PerformClick()
            Assert.That(f.RCommand1.Text, Iz.EqualTo("Word Finder >>"))
            Assert.That(f.Height, Iz.EqualTo(closedHeight))
        End Using
    End Sub

    <Test>
    Public Sub ClearEmptiesTheListsAndEveryLetterBox()
        Using f = Start()
            f.result.Items.Add("RATE")
            ' One box at each end of every row is filled.
            For Each box As TextBox In {f._txtNumber_0, f._txtNumber_8, f._oblig_0, f._oblig_8, f._interdit_0, f._interdit_5}
                box.Text = "A"
            Next
            f.RCommand3.PerformClick()
            Assert.That(f.result.Items.Count, Iz.EqualTo(0))
            For Each box As TextBox In {f._txtNumber_0, f._txtNumber_8, f._oblig_0, f._oblig_8, f._interdit_0, f._interdit_5}
                Assert.That(box.Text, Iz.Empty)
            Next
        End Using
    End Sub

    <Test>
    Public Sub PickingAResultLineTakesItsWordToTheEntryAndItsHistory()
        Using f = Start()
            f.SaisieCBox.Text = "RAT"
            f.RCommand5.PerformClick()
            ' Picking a line puts its word, in lower case, into the entry and at the top of the
            ' history. Picking RATE twice adds it only once, and clearing the selection leaves the
            ' entry as it was.
            f.result.SelectedIndex = 1
            Assert.That(f.SaisieCBox.Text, Iz.EqualTo("tare"))
            Assert.That(Lines(f.SaisieCBox), Iz.EqualTo(New String() {"tare"}))
            f.result.SelectedIndex = 0
            f.result.SelectedIndex = 0
            Assert.That(Lines(f.SaisieCBox), Iz.EqualTo(New String() {"rate", "tare"}))
            f.result.SelectedIndex = -1
            Assert.That(f.SaisieCBox.Text, Iz.EqualTo("rate"))
        End Using
    End Sub

    <Test>
    Public Sub LetterKeysFillTheBoxesAndMoveOn()
        Using f = Start()
            f.RCommand1.PerformClick()
            ' A letter key types that letter in upper case and moves the focus to the next box.
            Raise(f._txtNumber_0, "OnKeyDown", New KeyEventArgs(Keys.C))
            Assert.That(f._txtNumber_0.Text, Iz.EqualTo("C"))
            Assert.That(f._txtNumber_1.Focused, Iz.True)
            ' The Multiply key types "*" and the Oemcomma key types "?".
            Raise(f._txtNumber_1, "OnKeyDown", New KeyEventArgs(Keys.Multiply))
            Raise(f._txtNumber_2, "OnKeyDown", New KeyEventArgs(Keys.Oemcomma))
            Assert.That(f._txtNumber_1.Text & f._txtNumber_2.Text, Iz.EqualTo("*?"))
            ' The last required box (8) moves the focus back to the first (0).
            Raise(f._oblig_8, "OnKeyDown", New KeyEventArgs(Keys.E))
            Assert.That(f._oblig_8.Text, Iz.EqualTo("E"))
            Assert.That(f._oblig_0.Focused, Iz.True)
        End Using
    End Sub
End Class
