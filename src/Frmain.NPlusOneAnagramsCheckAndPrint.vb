' Runs the main form's word-search buttons against a Jet database. In that database, table tabN
' holds the words of N letters in a column mots. The N+1 and anagram handlers turn the entry box
' text into one LIKE pattern per group of equal letters, read the matching words into the hidden
' list hidelist, then copy them into the visible list result along with a count. The check handler
' looks up a single exact word. Clicking a result line copies its letters back into the entry box,
' and every change to that text resets the N+1 button caption and the letter-count choices used by
' the draw. Printing walks through result using the shared cursor NB_DEJA_IMPRIME, and the
' txtNumber1 boxes share the index u to pass focus from box to box.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class Frmain
    Inherits System.Windows.Forms.Form

#Region "Déclaration des variables"
#End Region
#Region "Code de RCommand5 :   N+1"


    ''' <summary>
    ''' Lists the words one letter longer than the entry that contain all of its letters, each shown
    ''' as the added letters and the word, e.g. "+C = word". Entries over 8 characters are refused.
    ''' When result.Tag is 0, entries over 5 characters get a message that can open Form3 instead of
    ''' a search.
    ''' </summary>
    Private Sub RCommand5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RCommand5.Click
        Dim mot As String = ""
        Dim sans1_mot As String = ""
        Dim lettre_sans1 As String = ""
        Dim anagramme As String = ""
        Dim classe_mot As String = ""
        Dim lettres() As String
        Dim sql_end() As String
        Dim sans1 As Short
        Dim autre_lettre() As String
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim l As Short
        '-------------------------------------------------
        SaisieCBox.Text = SaisieCBox.Text.Replace("'", " ")
        SaisieCBox.Text = Trim(SaisieCBox.Text)
        ' Quotes become spaces and the text is trimmed first, so an entry made only of quotes and
        ' spaces ends up empty and nothing happens.
        If Len(SaisieCBox.Text) < 1 Then
        Else
            Dim oleConnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & My.Application.Info.DirectoryPath & "\" & NOM_DICO & ".MDB;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;")

            Dim oleCMD As OleDbCommand = oleConnect.CreateCommand
            Dim oleread As OleDbDataReader
            result.Items.Clear()
            hidelist.Items.Clear()
            Label8.Visible = False
            nb_anag.Visible = False
            If SaisieCBox.Text = "" Then Exit Sub
            Dim mot_letters As String = UCase(SaisieCBox.Text)
            ' Both ? and * become _, the one-character LIKE wildcard, so in this search each blank
            ' stands for exactly one letter.
            Dim motsans_ As String = mot_letters.Replace("?", "_")
            motsans_ = motsans_.Replace("*", "_")
            Dim mot_anagramme As Short = Len(motsans_)
            Dim klasse_mot As String = trie(motsans_)
            If mot_anagramme < 1 Then
                Exit Sub
            End If
            Label8.Visible = True
            result.Font = VB6.FontChangeSize(result.Font, 12)
            If mot_anagramme > 8 Then
                Label8.Visible = False
                MsgBox("N+1 search is available only for words shorter than 9 letters", MsgBoxStyle.OkOnly, "Motamo")
            ElseIf CDbl(result.Tag) = 0 And mot_anagramme > 5 Then
                Label8.Visible = False
                If MyMsgbox("Trial version only allows access to words" & Chr(13) & Chr(10) & "up to 6 letters in length." & Chr(13) & Chr(10) & "To remove this limitation please register " & Chr(13) & Chr(10) & "the program." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Buy the full version now ?", "Trial version") = True Then Form3.ShowDialog()
            Else
                ' At most slots 1 to 9 are touched, since entries longer than 8 characters never
                ' reach this branch.
                ReDim sql_end(10)
                ReDim autre_lettre(10)
                ReDim lettres(10)
                '----------------------------------------------
                'verif of the number de blank
                For i = 1 To mot_anagramme
                    If Mid(klasse_mot, i, 1) = "_" Then
                        sans1 = sans1 + 1
                    End If
                Next i
                ' Keeps the first length-minus-blanks characters of trie's result. These are the
                ' letters alone only when trie puts the underscores last, and the extraction loop
                ' below compares each found word against this string.
                sans1_mot = Mid(klasse_mot, 1, mot_anagramme - sans1)
                For i = 1 To mot_anagramme
                    autre_lettre(i) = Mid(klasse_mot, i, 1)
                Next
                ' Equal neighbours are joined with %, so for "AAB" lettres(1) becomes "A%A" and
                ' lettres(2) becomes "B", with l = 2. The pattern %A%A% then requires two A's
                ' anywhere in the word.
                l = 1
                lettres(1) = autre_lettre(1)
                For i = 1 To mot_anagramme - 1
                    If autre_lettre(i + 1) = autre_lettre(i) Then
                        lettres(l) = lettres(l) & "%" & autre_lettre(i + 1)
                    Else
                        l = l + 1
                        lettres(l) = autre_lettre(i + 1)
                    End If
                Next i
                For i = 1 To l
                    sql_end(i) = " and mots like ?"
                Next
                ' The table is picked by length plus one, so a 4-letter entry searches tab5. Only
                ' sql_end(1) to sql_end(l) are filled, so the loop adds a condition and a
                ' parameter for groups 2 to l only. The ? placeholders bind to @p1 to @pl by
                ' position, as OLE DB parameters are positional.
                sql = "Select mots FROM tab" & mot_anagramme + 1 & " WHERE mots like ?"
                oleCMD.Parameters.AddWithValue("@p1", "%" & lettres(1) & "%")
                For i = 2 To mot_anagramme
                    sql = sql & sql_end(i)
                    If sql_end(i) <> "" Then oleCMD.Parameters.AddWithValue("@p" & i, "%" & lettres(i) & "%")
                Next i
                '---------------------------------------------------
                oleCMD.CommandText = sql
                oleConnect.Open()
                oleread = oleCMD.ExecuteReader
                Dim reussite As Short
                While oleread.Read
                    mot = oleread.GetString(0)
                    klasse_mot = trie(mot)

                    ' Walks the found word's trie form, with k pointing into sans1_mot. A
                    ' character that doesn't match the next expected one is an added letter: it is
                    ' appended and k is held back. For sans1_mot "AB" and "ABC", the C meets
                    ' Mid("AB", 3, 1) = "", so anagramme becomes "C". With blanks, 1 + sans1
                    ' letters are collected.
                    anagramme = ""
                    classe_mot = ""
                    k = 0
                    For j = 1 To Len(klasse_mot)
                        k = k + 1

                        lettre_sans1 = Mid(sans1_mot, k, 1)
                        classe_mot = Mid(klasse_mot, j, 1)

                        If lettre_sans1 <> classe_mot Then
                            anagramme = anagramme & classe_mot
                            k = k - 1
                        End If
                    Next j

                    hidelist.Items.Add("+" & anagramme & " = " & mot)
                    reussite = 1
                End While

                ' A line "+" & anagramme & " = " & mot has 1 + (1 + sans1) + 3 + (length + 1) = 6
                ' + sans1 + length characters. For example, 8 letters with 2 blanks gives 16, so
                ' the font drops to 11.
                If 6 + sans1 + mot_anagramme > 15 Then result.Font = VB6.FontChangeSize(result.Font, 11)
                If 6 + sans1 + mot_anagramme > 16 Then result.Font = VB6.FontChangeSize(result.Font, 10)
                For i = 0 To hidelist.Items.Count - 1
                    result.Items.Add(VB6.GetItemString(hidelist, i))
                Next i
                Label8.Visible = False
                ' reussite starts at 0 as a Short and becomes 1 only when at least one row was
                ' read.
                If reussite = 1 Then
                    nb_anag.Visible = True
                    nb_anag.Text = "Number of words : " & hidelist.Items.Count
                Else
                    result.Items.Clear()
                    result.Items.Add(mot_letters)
                    result.Items.Add("No solution")
                    result.Items.Add("")
                    hidelist.Items.Clear()
                End If
                oleread.Close()
                oleConnect.Close()
            End If
        End If
    End Sub
#End Region
#Region "Code de RCommand7 Anagramme"

    ''' <summary>
    ''' Lists the words of the same length as the entry that contain all of its letters, under a
    ''' header made of the entry and "=". Here ? becomes the one-letter wildcard _, while * becomes
    ''' %, which matches any run of characters.
    ''' </summary>
    Private Sub RCommand7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RCommand7.Click
        '-------------------------------------------------
        SaisieCBox.Text = SaisieCBox.Text.Replace("'", " ")
        SaisieCBox.Text = Trim(SaisieCBox.Text)
        If Len(SaisieCBox.Text) < 2 Then
        Else
            Dim oleConnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & My.Application.Info.DirectoryPath & "\" & NOM_DICO & ".MDB;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;")

            Dim oleCMD As OleDbCommand = oleConnect.CreateCommand
            Dim oleread As OleDbDataReader
            If SaisieCBox.Text <> "" And Len(SaisieCBox.Text) > 1 Then
                Label8.Visible = True
                nb_anag.Visible = False
            End If
            result.Items.Clear()
            hidelist.Items.Clear()
            If SaisieCBox.Text <> "" And Len(SaisieCBox.Text) > 1 Then
                Label8.Visible = True
                nb_anag.Visible = False
            End If
            result.Items.Clear()
            hidelist.Items.Clear()

            If SaisieCBox.Text = "" Or Len(SaisieCBox.Text) = 1 Then Exit Sub
            Dim sql_end(10) As String
            Dim autre_lettre(10) As String
            Dim lettres(10) As String
            result.Font = VB6.FontChangeSize(result.Font, 12)
            '----------------------------------------------
            'seek for words => return result

            'seek alphagram return klasse_mot
            Dim classe_mot As String

            classe_mot = UCase(SaisieCBox.Text)

            Dim lettre_mot As String = classe_mot.Replace("?", "_")
            lettre_mot = lettre_mot.Replace("*", "%")
            Dim longueure_mot As Short = Len(lettre_mot)
            Dim klasse_mot As String = trie(lettre_mot)

            Dim i As Short
            Dim j As Short
            For i = 1 To longueure_mot
                autre_lettre(i) = Mid(klasse_mot, i, 1)
            Next
            j = 1
            lettres(1) = autre_lettre(1)
            For i = 1 To longueure_mot - 1
                If autre_lettre(i + 1) = autre_lettre(i) Then
                    lettres(j) = lettres(j) & "%" & autre_lettre(i + 1)
                Else
                    j = j + 1
                    lettres(j) = autre_lettre(i + 1)
                End If
            Next i
            For i = 1 To j
                sql_end(i) = " and mots like ?"
            Next
            ' Uses the same group patterns as the N+1 search but on the table of the entry's own
            ' length. For example, "ABC" searches tab3 with the three conditions %A%, %B% and %C%.
            sql = "Select mots FROM tab" & longueure_mot & " WHERE mots like ?"
            oleCMD.Parameters.AddWithValue("@p1", "%" & lettres(1) & "%")
            For i = 2 To longueure_mot
                sql = sql & sql_end(i)
                If sql_end(i) <> "" Then oleCMD.Parameters.AddWithValue("@p" & i, "%" & lettres(i) & "%")
            Next i
            oleCMD.CommandText = sql
            oleConnect.Open()
            oleread = oleCMD.ExecuteReader
            Dim mot As String
            Dim reussite As Short
            While oleread.Read
                mot = oleread.GetString(0)
                reussite = 1
                'list building below......
                hidelist.Items.Add(mot)
            End While
            ' The header and a blank line go only into result, so hidelist still holds just the
            ' words the count is taken from.
            If hidelist.Items.Count > 0 Then
                result.Items.Add(classe_mot & " =")
                result.Items.Add("")
            End If
            For i = 0 To hidelist.Items.Count - 1
                result.Items.Add(VB6.GetItemString(hidelist, i))
            Next i
            Label8.Visible = False

            If reussite = 1 Then
                nb_anag.Visible = True

                nb_anag.Text = hidelist.Items.Count & " anagram(s)"
            Else
                result.Items.Clear()
                result.Items.Add("     " & classe_mot)
                result.Items.Add("No solution")
                result.Items.Add("")
            End If

            oleread.Close()
            oleConnect.Close()
        End If

    End Sub

#End Region
#Region "Code RCommand9: Tirage"

    ''' <summary>
    ''' Checks the wanted letter count and then hands it to tirage. Quotes, edge spaces and entries
    ''' under 2 characters are handled as in the other searches.
    ''' </summary>
    Private Sub RCommand9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RCommand9.Click
        If SaisieCBox.Text.Replace("'", "") <> SaisieCBox.Text Then
            SaisieCBox.Text = SaisieCBox.Text.Replace("'", " ")
        End If
        If Len(SaisieCBox.Text) <> Len(Trim(SaisieCBox.Text)) Then
            SaisieCBox.Text = Trim(SaisieCBox.Text)
        End If
        If Len(SaisieCBox.Text) < 2 Then
        Else
            If SaisieCBox.Text <> "" Then
                Label8.Visible = True
                nb_anag.Visible = False
            End If
            result.Items.Clear()
            hidelist.Items.Clear()
            If SaisieCBox.Text = "" Then Exit Sub
            result.Font = VB6.FontChangeSize(result.Font, 12)

            ' Accepts a count from 2 up to one less than the entry length, e.g. 2 to 6 for 7
            ' letters. Val reads the leading-space text that Str writes in SaisieCBox_TextChanged,
            ' and it gives 0 for "n", which is refused.
            If Val(nblettre.Text) < 2 Or Val(nblettre.Text) > Len(SaisieCBox.Text) - 1 Then
                Label8.Visible = False
                MsgBox("number of letters is invalid", MsgBoxStyle.OkOnly, "Motamo")
                Exit Sub
            End If
            result.Font = VB6.FontChangeSize(result.Font, 12)
            tirage(CShort(Val(nblettre.Text)))
        End If
    End Sub
#End Region
#Region "result SelectedIndexChanged"

    ''' <summary>
    ''' Puts the letters of the clicked result line back into the entry box and records them in its
    ''' history.
    ''' </summary>
    Private Sub result_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles result.SelectedIndexChanged

        Dim h As Long
        Dim i As Short
        Dim j As Short
        Dim tab(18) As String
        Dim letter_i As String = ""
        h = result.SelectedIndex
        If h < 0 Then Exit Sub
        ' An "=" with at least two characters after it blanks out every character up to and
        ' including itself. So "+c = abcd" keeps " abcd", while a header such as "WORD =" is kept
        ' whole, because its "=" is last.
        Dim mot As String = LCase(Trim(VB6.GetItemString(result, h)))
        '----------------------------- DELETE +
        For i = 1 To Len(mot)
            tab(i) = Mid(mot, i, 1)
            If tab(i) = "=" And Len(mot) > i + 1 Then
                For j = 1 To i
                    tab(j) = ""
                Next
            End If
        Next i
        For i = 1 To Len(mot)
            If tab(i) <> "" Then
                ' Only ASCII letters and ? survive, so spaces, "+", and the header's "=" are
                ' dropped. "+c = abcd" therefore yields "abcd".
                If Asc(tab(i)) > 64 And Asc(tab(i)) < 91 Or Asc(tab(i)) > 96 And Asc(tab(i)) < 123 Or tab(i) = "?" Then
                    letter_i = letter_i & tab(i)
                End If
            End If
        Next i
        ' The text is cut to the box's MaxLength, and the Leave handler is called directly so the
        ' new text joins the history list.
        SaisieCBox.Text = Strings.Left(letter_i, SaisieCBox.MaxLength)
        SaisieCBox_Leave(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' Inserts the current text at the top of the entry box's list unless it equals the first item.
    ''' This only stops the same entry being added twice in a row.
    ''' </summary>
    Private Sub SaisieCBox_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaisieCBox.Leave
        If SaisieCBox.Items.Count > 0 Then
            If SaisieCBox.Text <> "" Then
                If SaisieCBox.Items.Item(0) <> SaisieCBox.Text Then SaisieCBox.Items.Insert(0, SaisieCBox.Text)
            End If
        Else
            If SaisieCBox.Text <> "" Then SaisieCBox.Items.Insert(0, SaisieCBox.Text)
        End If
    End Sub
#End Region
#Region "Code RImp_Click : BoutonImprimer"

    Private Sub RImp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RImp.Click
        Dim nb_maxi_ligne As Long
        Dim nb_page_des_fichiers As Long
        nb_maxi_ligne = result.Items.Count
        ' Each page holds 240 lines, so 240 lines give Int(239 / 240) + 1 = 1 page and 241 give 2.
        ' This figure is only shown in the dialog title.
        nb_page_des_fichiers = Int((nb_maxi_ligne - 1) / 240) + 1
        If result.Items.Count = 0 Then
            MsgBox("     List is empty !      ", MsgBoxStyle.OkOnly, "Print")
        Else
            If MsgBox("Please make sure your printer is ready " & vbCrLf & "Print list ? ", MsgBoxStyle.YesNo, "printing " & Str(nb_page_des_fichiers) & " page(s)") = MsgBoxResult.No Then Exit Sub
            ' The cursor is reset so the first PrintPage call starts from the first line of
            ' result.
            NB_DEJA_IMPRIME = 0
            PrintDocument1.Print()
        End If

    End Sub

    ''' <summary>
    ''' One page of result lines from NB_DEJA_IMPRIME on: 240 a page, in four columns of 60, the
    ''' count RImp_Click announces.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal eventSender As System.Object, ByVal eventArgs As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim police As New Font("Courier New", 8)
        Dim zone As Rectangle = eventArgs.MarginBounds
        Dim i As Short
        ' The margins are in hundredths of an inch: the lines are placed in points.
        eventArgs.Graphics.PageUnit = GraphicsUnit.Point
        For i = 0 To 239
            If NB_DEJA_IMPRIME >= result.Items.Count Then Exit For
            ' Line i goes to column i \ 60 and row i Mod 60 of the margin area; i = 61, for
            ' example, lands in column 1, row 1.
            eventArgs.Graphics.DrawString(VB6.GetItemString(result, NB_DEJA_IMPRIME), police, Brushes.Black, (zone.Left + (i \ 60) * zone.Width / 4) * 0.72, (zone.Top + (i Mod 60) * zone.Height / 60) * 0.72)
            NB_DEJA_IMPRIME = NB_DEJA_IMPRIME + 1
        Next i
        ' While lines remain, the print system calls this handler again for a new page, resuming
        ' from NB_DEJA_IMPRIME.
        eventArgs.HasMorePages = NB_DEJA_IMPRIME < result.Items.Count
    End Sub
#End Region
#Region "Code Rverifier_Click: VerifyValidity"

    ''' <summary>
    ''' Reports whether the entry is a word of its own length's table. Entries containing ? are
    ''' turned away before the query.
    ''' </summary>
    Private Sub Rverifier_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Rverifier.Click
        '----------------------------------------
        SaisieCBox.Text = SaisieCBox.Text.Replace("'", " ")
        SaisieCBox.Text = Trim(SaisieCBox.Text)
        If Len(SaisieCBox.Text) < 2 Then
        Else
            Dim oleConnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & My.Application.Info.DirectoryPath & "\" & NOM_DICO & ".MDB;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;")

            Dim oleCMD As OleDbCommand = oleConnect.CreateCommand
            Dim oleread As OleDbDataReader
            '-------------------------------------------------
            result.Items.Clear()
            '-------------------------------------------------
            If SaisieCBox.Text = "" Then Exit Sub
            result.Font = VB6.FontChangeSize(result.Font, 12)
            Dim mot As String = SaisieCBox.Text
            Dim flag As Short = Len(mot)
            Dim i As Short
            If flag < 2 Then Exit Sub
            For i = 1 To flag
                If Mid(mot, i, 1) = "?" Then
                    MsgBox("Word checking is not available with a blank [?]", MsgBoxStyle.OkOnly, "Motamo")
                    Exit Sub
                End If
            Next
            ' The table follows the entry length, so "MAISON" is looked up in tab6 by an exact
            ' match on mots.
            oleCMD.CommandText = "Select * FROM tab" & flag & " WHERE mots = ?"
            oleCMD.Parameters.AddWithValue("@mot", SaisieCBox.Text)
            oleConnect.Open()
            oleread = oleCMD.ExecuteReader

            If oleread.HasRows = False Then
                result.Items.Add("Invalid word")
            Else
                result.Items.Add("  VALID WORD")
            End If
            oleread.Close()
            oleConnect.Close()
        End If
    End Sub
#End Region
#Region "Code saisie change"

    ''' <summary>
    ''' Rebuilds the N+1 caption and the letter-count box whenever the entry changes. For "ABCDE",
    ''' the caption becomes " 5 + 1", nblettre shows 4, and the list offers 4, 3 and 2. Entries of 3
    ''' letters get the text " 2" with no list, and shorter ones get "n".
    ''' </summary>
    Private Sub SaisieCBox_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaisieCBox.TextChanged, SaisieCBox.SelectedIndexChanged
        nblettre.Items.Clear()
        Dim flag As Short = Len(SaisieCBox.Text)
        Dim i As Short
        If flag > 0 Then
            RCommand5.Text = Str(flag) & " + 1"
        Else
            RCommand5.Text = "N + 1"
        End If
        If flag > 2 Then
            nblettre.Text = Str(flag - 1)
        Else
            nblettre.Text = "n"
        End If
        If Len(SaisieCBox.Text) > 3 Then
            nblettre.Text = flag - 1
            For i = flag - 1 To 2 Step -1
                nblettre.Items.Add(CStr(i))
            Next
        End If
    End Sub
#End Region
    'UPGRADE_WARNING: Event saisie.Enter may fire when form is initialized. Analysis of the event code is recommended. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub saisie_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles saisie.Enter

    End Sub

    Private Sub Text4_Change(ByRef Index As Short)

    End Sub

    Private Sub Text8_Change(ByRef Index As Short)

    End Sub

    Private Sub Text9_Change(ByRef Index As Short)

    End Sub
    Private Sub Text2_Change(ByRef Index As Short)

    End Sub

    Private Sub Text2_Click(ByRef Index As Short)
        ' u records the box last clicked; the txtNumber handlers read and move the same index.
        u = Index
    End Sub

    Private Sub Text2_KeyDown(ByRef Index As Short, ByRef KeyCode As Short, ByRef Shift As Short)

    End Sub
    Private Sub Text1_Change(ByRef Index As Short)

    End Sub

    ''' <summary>
    ''' Moves focus as letters are typed: after box 8 it wraps to box 0. Otherwise, a filled box
    ''' moves u to the next box, while an emptied box leaves u unchanged before focusing.
    ''' </summary>
    Private Sub txtNumber_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNumber1.TextChanged
        Dim Index As Short = txtNumber1.GetIndex(eventSender)
        If Index = 8 Then
            txtNumber1(0).Focus()
            u = 0
        Else
            If txtNumber1(Index).Text <> "" Then
                u = Index + 1
            End If
            txtNumber1(u).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clicking a box makes it current in u, so the TextChanged handler's focus moves continue from
    ''' there.
    ''' </summary>
    Private Sub txtNumber_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNumber1.Click
        Dim Index As Short = txtNumber1.GetIndex(eventSender)
        u = Index
    End Sub

    Private Sub txtNumber_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNumber1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Index As Short = txtNumber1.GetIndex(eventSender)

        ' A letter key gives its letter, the numeric keypad's multiply key "*", and the comma key
        ' "?", a blank. Setting Text replaces the box content, so each box holds one character.
        Select Case KeyCode
            Case Asc("A") To Asc("Z")
                txtNumber1(Index).Text = Chr(KeyCode)
            Case Keys.Multiply
                txtNumber1(Index).Text = "*"
            Case Keys.Oemcomma
                txtNumber1(Index).Text = "?"
        End Select
    End Sub

    Private Sub txtNumber_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNumber1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = txtNumber1.GetIndex(eventSender)
        ' Enter in any box runs Code_RCommand2.
        If KeyAscii = 13 Then Code_RCommand2()
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
