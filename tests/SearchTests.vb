''' <summary>The searches, each through its button, on the tests' own dictionary.</summary>
Public Class SearchTests
    <Test>
    Public Sub CheckTellsValidFromInvalidAndRefusesABlank()
        Using f = Start()
            ' The words are stored in upper case, so finding "tear" valid shows that the check
            ' ignores case.
            f.SaisieCBox.Text = "tear"
            f.Rverifier.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"  VALID WORD"}))
            f.SaisieCBox.Text = "TEAX"
            f.Rverifier.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"Invalid word"}))
            f.SaisieCBox.Text = "TE?R"
            ' A check with ? is refused with a message box and leaves the result list empty.
            Dim said = Answer(Sub() f.Rverifier.PerformClick(), DialogResult.OK)
            Assert.That(said, Iz.EqualTo(New String() {"Motamo: Word checking is not available with a blank [?]"}))
            Assert.That(f.result.Items.Count, Iz.EqualTo(0))
        End Using
    End Sub

    <Test>
    Public Sub AnagramsListTheWordsOfTheSameLetters()
        Using f = Start()
            f.SaisieCBox.Text = "RATE"
            ' The anagram list starts with the entry and "=", then a blank line, then the words in
            ' alphabetical order. nb_anag counts only the words: 3.
            f.RCommand7.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"RATE =", "", "RATE", "TARE", "TEAR"}))
            Assert.That(f.nb_anag.Text, Iz.EqualTo("3 anagram(s)"))
        End Using
    End Sub

    <Test>
    Public Sub AnagramBlanksStandForLettersAndNoneGivesNoSolution()
        Using f = Start()
            f.SaisieCBox.Text = "CA?"
            f.RCommand7.PerformClick()
            ' The ? stands for one letter. CA? with T gives ACT and CAT.
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"CA? =", "", "ACT", "CAT"}))
            f.SaisieCBox.Text = "BA*S"
            f.RCommand7.PerformClick()
            ' * also stands for exactly one letter. BA*S gives BATS, STAB and TABS but not the
            ' 5-letter BATHS.
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"BA*S =", "", "BATS", "STAB", "TABS"}))
            f.SaisieCBox.Text = "QZX"
            f.RCommand7.PerformClick()
            ' With no match the layout differs: the entry is indented, then "No solution", then a
            ' blank line.
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"     QZX", "No solution", ""}))
        End Using
    End Sub

    <Test>
    Public Sub NPlusOneAddsOneLetter()
        Using f = Start()
            f.SaisieCBox.Text = "RAT"
            ' N+1 lists each word made of the entry's letters plus one more, showing that letter.
            ' RAT + E gives RATE, TARE and TEAR, so the count is 3.
            f.RCommand5.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"+E = RATE", "+E = TARE", "+E = TEAR"}))
            Assert.That(f.nb_anag.Text, Iz.EqualTo("Number of words : 3"))
            f.SaisieCBox.Text = "RA?"
            f.RCommand5.PerformClick()
            ' With a blank, the shown letters include the one that the ? became. RA? + E + T gives
            ' the same three words, each shown as "+ET".
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"+ET = RATE", "+ET = TARE", "+ET = TEAR"}))
        End Using
    End Sub

    <Test>
    Public Sub TrialRefusesMoreThanFiveLetters()
        Using f = Start()
            ' CRATES has 6 letters. Each of N+1, hooks and extensions asks the trial question.
            ' Answering No gives one message and no results; the Yes case is in DialogTests.
            f.SaisieCBox.Text = "CRATES"
            For Each search As Button In {f.RCommand5, f.RCommand10, f.RCommand11}
                Dim said = Answer(Sub() search.PerformClick(), DialogResult.No)
                Assert.That(said.Count, Iz.EqualTo(1), search.Text)
                Assert.That(said(0), Does.StartWith("Trial version: Trial version only allows access to words"))
                Assert.That(f.result.Items.Count, Iz.EqualTo(0))
            Next
        End Using
    End Sub

    <Test>
    Public Sub HooksGiveTheOneLetterExtensionsBackAndFront()
        Using f = Start()
            f.SaisieCBox.Text = "AT"
            ' Hooks list the back extensions first (AT-E), then the front ones (B-AT, C-AT, E-AT,
            ' R-AT), so the count is 1 + 4 = 5.
            f.RCommand10.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"Extension:", "----(back)-----", "    AT-E", "----(front)----", "  B-AT", "  C-AT", "  E-AT", "  R-AT"}))
            Assert.That(f.nb_anag.Text, Iz.EqualTo("Number of words : 5"))
            f.SaisieCBox.Text = "QZ"
            f.RCommand10.PerformClick()
            ' With no hook on either side, only "(no solution)" is listed.
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"(no solution)"}))
        End Using
    End Sub

    <Test>
    Public Sub ExtensionsListLongerWordsInThreeSectionsUpToSixLetters()
        Using f = Start()
            f.SaisieCBox.Text = "AT"
            ' Three sections are split by dashed lines: back hooks, front hooks, then longer words
            ' holding AT with letters on one or both sides. The 7-letter CRATERS is missing, which
            ' fits the 6-letter cap.
            f.RCommand11.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"    AT-E", "---------------", "  B-AT", "  C-AT", "  E-AT", "  R-AT", "---------------",
                "  B-AT-H", "  B-AT-HS", "  B-AT-S", "  C-AT-S", " CR-AT-E", " CR-AT-ES", "  R-AT-E", "  R-AT-ES"}))
        End Using
    End Sub

    <Test>
    Public Sub SubWordsOfNLettersUseEachLetterOnce()
        Using f = Start()
            f.SaisieCBox.Text = "RATES"
            ' RATES has 5 letters, so sizes 4, 3 and 2 are offered.
            Assert.That(Lines(f.nblettre), Iz.EqualTo(New String() {"4", "3", "2"}))
            f.nblettre.Text = "3"
            ' Only 3-letter words that use each letter of RATES at most once are listed: ART, ATE,
            ' EAT, RAT, TAR, TEA. CAT, ACT and BAT need a letter RATES lacks.
            f.RCommand9.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"   3-letter:", "     ART", "     ATE", "     EAT", "     RAT", "     TAR", "     TEA"}))
            Assert.That(f.nb_anag.Text, Iz.EqualTo("Number of words : 6"))
            ' A size that is not a number is refused with a message box.
            f.nblettre.Text = "n"
            Dim said = Answer(Sub() f.RCommand9.PerformClick(), DialogResult.OK)
            Assert.That(said, Iz.EqualTo(New String() {"Motamo: number of letters is invalid"}))
        End Using
    End Sub

    <Test>
    Public Sub WordFinderMatchesThePattern()
        Using f = Start()
            ' RCommand1 opens the word finder panel. Fill then clears it and types the pattern.
            f.RCommand1.PerformClick()
            ' Each ? fills one box, so R??E matches only 4-letter words from R to E, which is RATE
            ' alone here.
            Fill(f, "R??E", "", "")
            f.RCommand2.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"RATE"}))
            Assert.That(f.nb_anag.Text, Iz.EqualTo("Number of words : 1"))
            ' The process's open file descriptors are listed to show that no .MDB file is still
            ' open after the search.
            Assert.That(Run("ls", "-l", "/proc/" & Process.GetCurrentProcess().Id & "/fd"), Does.Not.Contain(".MDB"))
            Fill(f, "QZ", "", "")
            f.RCommand2.PerformClick()
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"No solution"}))
        End Using
    End Sub

    <Test>
    Public Sub WordFinderTakesRequiredAndExcludedLettersWithinMinAndMax()
        Using f = Start()
            f.RCommand1.PerformClick()
            Fill(f, "", "H", "")
            f.RCommand2.PerformClick()
            ' EquivalentTo ignores order. These are all the words that hold an H.
            Assert.That(Lines(f.result), Iz.EquivalentTo(New String() {"BATH", "HOUSE", "BATHS", "HOUSES"}))
            Fill(f, "", "H", "S")
            ' Enter in an excluded-letter box also runs the search. Excluding S leaves only BATH.
            Raise(f._interdit_0, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.That(Lines(f.result), Iz.EqualTo(New String() {"BATH"}))
            Fill(f, "*", "H", "")
            f.Combo1.Text = "5"
            f.Combo2.Text = "5"
            f.RCommand2.PerformClick()
            ' With min and max both at 5, only the 5-letter words with H remain.
            Assert.That(Lines(f.result), Iz.EquivalentTo(New String() {"HOUSE", "BATHS"}))
            f.Combo1.Text = ""
            ' Clearing the minimum leaves only the maximum of 5. BATH comes back, and HOUSES (6
            ' letters) stays out.
            f.RCommand2.PerformClick()
            Assert.That(Lines(f.result), Iz.EquivalentTo(New String() {"BATH", "HOUSE", "BATHS"}))
        End Using
    End Sub

    <Test>
    Public Sub TrialCapsMinAndMaxAtSix()
        Using f = Start()
            f.Combo1.Text = "8"
            ' Leaving min at 8 and picking max 9 each raise a trial question. Answering No sets
            ' both boxes back to 6.
            Dim said = Answer(Sub()
                                  Raise(f.Combo1, "OnLeave", EventArgs.Empty)
                                  f.Combo2.SelectedItem = "9"
                              End Sub, DialogResult.No)
            Assert.That(said.Count, Iz.EqualTo(2))
            Assert.That(f.Combo1.Text & f.Combo2.Text, Iz.EqualTo("66"))
        End Using
    End Sub

    ''' <summary>Types the pattern, required and excluded letters into their boxes, one a box.</summary>
    Private Sub Fill(ByVal f As Motamo.Frmain, ByVal pattern As String, ByVal required As String, ByVal excluded As String)
        ' RCommand3 is Clear, so letters from an earlier Fill do not stay in boxes that this call
        ' leaves empty.
        f.RCommand3.PerformClick()
        For i As Short = 0 To 8
            ' Mid past the end of a string returns "", so a shorter string leaves the rest of the
            ' 9 pattern and required boxes empty.
            f.txtNumber1(i).Text = Mid(pattern, i + 1, 1)
            f.oblig1(i).Text = Mid(required, i + 1, 1)
        Next
        For i As Short = 0 To 5
            ' The excluded letters have only 6 boxes.
            f.interdit1(i).Text = Mid(excluded, i + 1, 1)
        Next
    End Sub
End Class
