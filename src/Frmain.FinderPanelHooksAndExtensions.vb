' Event handlers for a word-search form: one switches the form between a compact entry view and
' two placements of a letter-box finder panel, and two run dictionary searches for the text typed
' in SaisieCBox. Both searches follow the same path: they clean and check the input, enforce a
' trial limit when result.Tag is zero, query Jet tables named "tab" plus a word length, and gather
' the matches in hidelist. They then format those matches into result and clear hidelist, so
' hidelist is only a scratch buffer between the query and the display. The last two handlers hand
' off to Code_RCommand2 and reset the finder inputs.
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class Frmain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Cycles through three layouts depending on the current form size; every panel control is
    ''' placed at a shared origin (R, C) plus a fixed offset, then scaled by UNITE_V vertically and
    ''' UNITE_H horizontally.
    ''' </summary>
    Private Sub RCommand1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RCommand1.Click
        hidelist.Focus()

        Dim R, C As Short
        ' This first test compares Width and Height with unscaled numbers, while the later
        ' branches scale their thresholds by UNITE_H or UNITE_V.
        If Me.Width < 500 And Me.Height < 480 Then
            ' Puts the panel to the right of the entry area, e.g. Label7 ends up at Top = (27 + 8)
            ' * UNITE_V = 35 * UNITE_V and Left = (321 + 20) * UNITE_H = 341 * UNITE_H.
            R = 321
            C = 27
            RCommand1.Text = "<< Word Finder"

            ' Left column
            Label7.Top = (C + 8) * UNITE_V
            Label7.Left = (R + 20) * UNITE_H
            Label5.Top = (C + 8) * UNITE_V
            Label5.Left = (R + 91) * UNITE_H
            Label6.Top = (C + 8) * UNITE_V
            Label6.Left = (R + 156) * UNITE_H
            Label2.Top = (C + 37) * UNITE_V
            Label2.Left = (R + 20) * UNITE_H

            Label3.Top = (C + 87) * UNITE_V
            Label3.Left = (R + 20) * UNITE_H

            Label4.Top = (C + 137) * UNITE_V
            Label4.Left = (R + 20) * UNITE_H

            Combo1.Top = (C + 4) * UNITE_V
            Combo1.Left = (R + 119) * UNITE_H
            Combo2.Top = (C + 4) * UNITE_V
            Combo2.Left = (R + 187) * UNITE_H

            RCommand2.Top = (C + 195) * UNITE_V
            RCommand2.Left = (R + 20) * UNITE_H

            RCommand3.Top = (C + 195) * UNITE_V
            RCommand3.Left = (R + 152) * UNITE_H

            PictureAide.Top = (C + 150) * UNITE_V
            PictureAide.Left = (R + 183) * UNITE_H

            For i As Short = 0 To 8
                txtNumber1.Item(i).Top = ((C + 53) * UNITE_V)
                ' Boxes are 22 units apart, so txtNumber1(3).Left = (321 + 20 + 3 * 22) * UNITE_H
                ' = 407 * UNITE_H; the oblig1 and interdit1 rows below repeat this spacing.
                txtNumber1.Item(i).Left = ((R + 20 + i * 22) * UNITE_H)
            Next
            '------------------------------------------------------------------------------------------------ Boxing letters
            For i As Short = 0 To 8
                oblig1.Item(i).Top = ((C + 103) * UNITE_V)
                oblig1.Item(i).Left = ((R + 20 + i * 22) * UNITE_H)
            Next
            '------------------------------------------------------------------------------------------------ Boxing of forbidden letters
            For i As Short = 0 To 5
                interdit1.Item(i).Top = ((C + 154) * UNITE_V)
                interdit1.Item(i).Left = ((R + 20 + i * 22) * UNITE_H)

            Next
            ' Widens the form so that the right-hand panel placed above is visible.
            Me.Width = 577 * UNITE_V

            txtNumber1.Item(0).Focus()
        Else
            If Me.Width > 500 * UNITE_V Then
                RCommand1.Text = "<< Word Finder"
                ' The same offsets with a new origin stack the panel under the entry area; the
                ' form becomes narrow and tall (318 by 540) to show it.
                R = 32
                C = 283
                ' Left column
                Label7.Top = ((C + 8) * UNITE_V)
                Label7.Left = ((R + 20) * UNITE_H)
                Label5.Top = ((C + 8) * UNITE_V)
                Label5.Left = ((R + 91) * UNITE_H)
                Label6.Top = ((C + 8) * UNITE_V)
                Label6.Left = ((R + 156) * UNITE_H)
                Label2.Top = ((C + 37) * UNITE_V)
                Label2.Left = ((R + 20) * UNITE_H)
                Label3.Top = ((C + 87) * UNITE_V)
                Label3.Left = ((R + 20) * UNITE_H)
                Label4.Top = ((C + 137) * UNITE_V)
                Label4.Left = ((R + 20) * UNITE_H)
                Combo1.Top = ((C + 4) * UNITE_V)
                Combo1.Left = ((R + 119) * UNITE_H)
                Combo2.Top = ((C + 4) * UNITE_V)
                Combo2.Left = ((R + 187) * UNITE_H)
                RCommand2.Top = ((C + 195) * UNITE_V)
                RCommand2.Left = ((R + 20) * UNITE_H)
                RCommand3.Top = ((C + 195) * UNITE_V)
                RCommand3.Left = ((R + 152) * UNITE_H)
                PictureAide.Top = ((C + 150) * UNITE_V)
                PictureAide.Left = ((R + 183) * UNITE_H)
                '------------------------------------------------------------------------------------------------ Boxing letters
                For i As Short = 0 To 8
                    txtNumber1.Item(i).Top = ((C + 53) * UNITE_V)
                    txtNumber1.Item(i).Left = ((R + 20 + i * 22) * UNITE_H)
                Next
                '------------------------------------------------------------------------------------------------ Boxing letters obligatoires
                For i As Short = 0 To 8
                    oblig1.Item(i).Top = ((C + 103) * UNITE_V)
                    oblig1.Item(i).Left = ((R + 20 + i * 22) * UNITE_H)
                Next
                '------------------------------------------------------------------------------------------------ Boxing letters interdites
                For i As Short = 0 To 5
                    interdit1.Item(i).Top = ((C + 154) * UNITE_V)
                    interdit1.Item(i).Left = ((R + 20 + i * 22) * UNITE_H)
                Next

                Me.Width = 318 * UNITE_H
                Me.Height = 540 * UNITE_V

                txtNumber1.Item(0).Focus()
            Else
                ' A narrow but tall form shrinks back to 292 high, which hides the panel region,
                ' and the button text flips to offer the finder again.
                If Me.Width < 500 * UNITE_H And Me.Height > 480 * UNITE_V Then
                    '------------------------------------------------------------------------------------------------ Ecran : ampoule saisie
                    Me.Height = 292 * UNITE_V
                    Me.Width = 318 * UNITE_H
                    SaisieCBox.Focus()
                    RCommand1.Text = "Word Finder >>"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Extension search: lists dictionary words exactly one letter longer than the input that begin
    ''' or end with it.
    ''' </summary>
    Private Sub RCommand10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RCommand10.Click
        Dim a, mots As String
        Dim i, L, flag2, p, f, start, end1, longueur_mbre As Short
        Dim cmd As OleDb.OleDbCommand
        Dim cnn As OleDb.OleDbConnection
        Dim rdr As OleDb.OleDbDataReader
        cnn =
        New OleDb.OleDbConnection(
        "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data source=" & My.Application.Info.DirectoryPath & "\" & NOM_DICO & ".MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")

        cmd = cnn.CreateCommand

        ' ------------------------------------------------------------------------------- traitement de la zone de saisie puis la Liste 1 & 2
        SaisieCBox.Text = SaisieCBox.Text.Replace("'", " ")
        SaisieCBox.Text = Trim(SaisieCBox.Text)

        If Len(SaisieCBox.Text) < 2 Then Exit Sub
        If SaisieCBox.Text <> "" Then
            Label8.Visible = True
            nb_anag.Visible = False
        End If
        Me.result.Items.Clear()
        hidelist.Items.Clear()
        If SaisieCBox.Text = "" Then
            Exit Sub
        End If
        a = UCase(SaisieCBox.Text)
        mots = trie(a)
        L = Len(a)

        If L < 2 Then Exit Sub
        result.Font = VB6.FontChangeSize(result.Font, 12)
        ' L is limited to 2 through 8, so the queried table is at most tab9.
        If L > 8 Then
            Label8.Visible = False
            MsgBox("Extension search is available only for words from 2 to 8 letters", MsgBoxStyle.OkOnly, "Motamo")
            Exit Sub
        End If

        ' A Tag of zero marks the trial mode, which refuses inputs longer than 5 letters and
        ' offers Form3 if the user accepts.
        If CDbl(result.Tag) = 0 And L > 5 Then
            Label8.Visible = False

            Dim temp2 As Boolean = MyMsgbox("Trial version only allows access to words" & vbCrLf & "up to 6 letters in length." & vbCrLf & "To remove this limitation please register " & vbCrLf & "the program." & vbCrLf & vbCrLf & "Buy the full version now ?", "Trial version")
            If temp2 Then
                Form3.ShowDialog()
            End If
            Exit Sub
        End If

        ' The result of trie(a) is scanned for "?", and any blank stops the search.
        For i = 1 To L
            If Mid(mots, i, 1) = "?" Then
                Label8.Visible = False
                MsgBox("Extension search is not available with a blank [?]", MsgBoxStyle.OkOnly, "Motamo")
                Exit Sub
            End If
        Next
        ' ------------------------------------------------------------------------------- zone de resultat    
        p = 3
        If CDbl(result.Tag) = 0 Then
            f = 6
        Else
            f = 9
        End If

        start = max(Len(a) + 1, p)
        end1 = max(Len(a) + 1, p)
        ' With OleDb the "?" markers are bound by position, so the two parameters added next must
        ' stay in this order. For "CAT" this queries tab4 for "_CAT" or "CAT_", where "_" matches
        ' exactly one character.
        sql = "Select * FROM tab" & L + 1 & " WHERE (mots Like ?) or (mots Like ?)"

        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@debut", "_" & a)
        cmd.Parameters.AddWithValue("@fin", a & "_")
        cnn.Open()
        rdr = cmd.ExecuteReader
        While rdr.Read
            ' Column 0 is read as the word; flag2 records that at least one row came back.
            mots = rdr.GetString(0)
            flag2 = 1
            hidelist.Items.Add(mots)
        End While

        rdr.Close()
        cnn.Close()
        Me.result.Items.Add("Extension:")
        Me.result.Items.Add("----(back)-----")
        For i = 0 To hidelist.Items.Count - 1
            mots = VB6.GetItemString(hidelist, i)
            longueur_mbre = Len(mots)
            ' Words that start with the input are shown as "    CAT-S".
            If Mid(mots, 1, L) = a Then result.Items.Add(Space(4) & a & "-" & Mid(mots, L + 1, longueur_mbre - L))
        Next
        Me.result.Items.Add("----(front)----")
        For i = 0 To hidelist.Items.Count - 1
            mots = VB6.GetItemString(hidelist, i)
            longueur_mbre = Len(mots)


            ' Words that end with the input are padded to line up, e.g. a 4-letter word with L = 3
            ' gets max(0, 3 - 4 + 3) = 2 spaces: "  S-CAT". A word that fits both patterns is
            ' listed in both sections but counted once.
            If Mid(mots, longueur_mbre - L + 1, L) = a Then result.Items.Add(Space(max(0, 3 - longueur_mbre + L)) & Mid(mots, 1, longueur_mbre - L) & "-" & a)
        Next

        ' With no rows, the section headers already added are replaced by "(no solution)".
        If flag2 = 0 Then
            Me.result.Items.Clear()
            Me.result.Items.Add("(no solution)")
            nb_anag.Text = "Number of words :0 "
        End If
        Label8.Visible = False
        If flag2 > 0 Then
            nb_anag.Visible = True
            nb_anag.Text = "Number of words : " & hidelist.Items.Count
        End If
        hidelist.Items.Clear()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Hook search: lists longer words that contain the input anywhere, split into three sections:
    ''' prefix, suffix and interior matches.
    ''' </summary>
    Private Sub RCommand11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RCommand11.Click
        Dim sql(10), a, mots As String
        Dim i, j, L, flag2, longueur_mbre As Long
        Dim start, nb_sql, min, max1 As Short
        Dim cmd(10) As OleDb.OleDbCommand
        Dim cnn As OleDb.OleDbConnection
        Dim rdr(10) As OleDb.OleDbDataReader

        SaisieCBox.Text = SaisieCBox.Text.Replace("'", " ")

        SaisieCBox.Text = Trim(SaisieCBox.Text)

        If Len(SaisieCBox.Text) < 2 Then Exit Sub
        cnn = New OleDb.OleDbConnection(
        "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data source=" & My.Application.Info.DirectoryPath & "\" & NOM_DICO & ".MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")

        ' Commands are created for indexes 1 to 10, which covers the at most seven tables that one
        ' search can query.
        For i = 1 To 10
            cmd(i) = cnn.CreateCommand
        Next
        Label8.Visible = False
        nb_anag.Visible = False
        result.Items.Clear()
        hidelist.Items.Clear()
        If SaisieCBox.Text = "" Then
            Exit Sub
        End If
        a = UCase(SaisieCBox.Text)
        mots = trie(a)

        L = Len(a)
        If L < 2 Then Exit Sub
        Label8.Visible = True

        result.Font = VB6.FontChangeSize(result.Font, 12)
        If L > 8 Then
            Label8.Visible = False
            MsgBox("hook search is available only for words from 2 to 8 letters", MsgBoxStyle.OkOnly, "Motamo")
            Exit Sub
        End If
        If CDbl(result.Tag) = 0 And L > 5 Then
            Label8.Visible = False
            Dim temp2 As Boolean = MyMsgbox("Trial version only allows access to words" & vbCrLf & "up to 6 letters in length." & vbCrLf & "To remove this limitation please register " & vbCrLf & "the program." & vbCrLf & vbCrLf & "Buy the full version now ?", "Trial version")
            If temp2 = True Then
                Form3.ShowDialog()
            End If
            Exit Sub
        End If

        For i = 1 To L
            If Mid(mots, i, 1) = "?" Then
                Label8.Visible = False
                MsgBox("hook search is not available with a blank [?]", MsgBoxStyle.OkOnly, "Motamo")
                Exit Sub
            End If
        Next

        ' The queried word lengths run from max(L + 1, 3) to 6 in trial mode or 9 in full mode;
        ' longueur_mbre holds that upper bound here and is later reused as each word's length.
        max1 = 3
        If CDbl(result.Tag) = 0 Then
            longueur_mbre = 6
        Else
            longueur_mbre = 9
        End If

        start = max(Len(a) + 1, max1)
        min = max(Len(a) + 1, max1)


        nb_sql = 0
        ' One command per table. For "CAT" in full mode that is tab4 to tab9, so nb_sql = 6, each
        ' using the pattern "%CAT%".
        For i = min To longueur_mbre
            nb_sql = nb_sql + 1
            sql(nb_sql) = "Select * FROM tab" & i & " WHERE (mots Like ?)"

            cmd(nb_sql).CommandText = sql(nb_sql)
            cmd(nb_sql).Parameters.AddWithValue("@mots", "%" & a & "%")

        Next i

        cnn.Open()
        ReDim rdr(10)

        ' This bound equals nb_sql, so only the commands filled above are run. Each reader is
        ' closed before the next one opens, so only one reader is active on the shared connection
        ' at a time.
        For i = 1 To longueur_mbre - min + 1

            rdr(i) = cmd(i).ExecuteReader
            While rdr(i).Read
                mots = rdr(i).GetString(0)
                flag2 = 1
                hidelist.Items.Add(mots)
            End While
            rdr(i).Close()
        Next
        cnn.Close()

        For i = 0 To hidelist.Items.Count - 1
            mots = VB6.GetItemString(hidelist, i)
            longueur_mbre = Len(mots)
            ' Prefix matches. A longer word can also turn up in the suffix or interior sections if
            ' the input occurs there as well.
            If Mid(mots, 1, L) = a Then result.Items.Add(Space(4) & a & "-" & Mid(mots, L + 1, longueur_mbre - L))
        Next
        result.Items.Add("---------------")
        For i = 0 To hidelist.Items.Count - 1
            mots = VB6.GetItemString(hidelist, i)
            longueur_mbre = Len(mots)

            ' Suffix matches, padded as in the extension search.
            If Mid(mots, longueur_mbre - L + 1, L) = a Then result.Items.Add(Space(max(0, 3 - longueur_mbre + L)) & Mid(mots, 1, longueur_mbre - L) & "-" & a)

        Next
        result.Items.Add("---------------")
        For i = 0 To hidelist.Items.Count - 1
            mots = VB6.GetItemString(hidelist, i)
            longueur_mbre = Len(mots)
            ' Every position where the input occurs is tested; matches at the first or last
            ' position are skipped because the two sections above already list them.
            For j = 1 To longueur_mbre
                If Mid(mots, j, L) = a Then
                    ' For "SCATS" with "CAT", j = 2 gives Space(max(0, 3 - 2 + 1)) = 2 spaces,
                    ' then "S-CAT-S": the tail length is 5 - 3 - 2 + 1 = 1.
                    If j <> longueur_mbre - L + 1 And j <> 1 Then result.Items.Add(Space(max(0, 3 - j + 1)) & Mid(mots, 1, j - 1) & "-" & a & "-" & Mid(mots, j + L, longueur_mbre - L - j + 1))
                End If

            Next
        Next
        ' Unlike the extension search, this path does not reset the nb_anag text when nothing is
        ' found.
        If flag2 = 0 Then
            Me.result.Items.Clear()
            Me.result.Items.Add("(no solution)")
        End If
        Label8.Visible = False
        If flag2 > 0 Then
            nb_anag.Visible = True
            nb_anag.Text = "Number of words : " & hidelist.Items.Count
        End If
        hidelist.Items.Clear()

    End Sub
    ''' <summary>
    ''' The finder search itself lives in Code_RCommand2, so other callers can reuse it.
    ''' </summary>
    Private Sub RCommand2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RCommand2.Click
        Code_RCommand2()
    End Sub

    ''' <summary>
    ''' Clears both lists, the count label and all 24 finder boxes (9 letters, 9 required, 6
    ''' forbidden), then returns focus to the first letter box.
    ''' </summary>
    Private Sub RCommand3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RCommand3.Click
        Dim i As Short
        result.Items.Clear()
        hidelist.Items.Clear()
        nb_anag.Text = ""
        For i = 0 To 8
            txtNumber1.Item(i).Text = ""
        Next
        For i = 0 To 8
            oblig1.Item(i).Text = ""
        Next
        For i = 0 To 5
            interdit1.Item(i).Text = ""
        Next
        txtNumber1.Item(0).Focus()
    End Sub
End Class
