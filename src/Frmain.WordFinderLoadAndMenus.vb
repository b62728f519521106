' Finds words matching a letter pattern in an Access word database and sets up the main window. At
' load, it reads a saved theme and word list. It compares a value read from a file under the
' application data folder with a number derived from a stored setting. That comparison picks
' either a full mode or a mode capped at 6 letters, and the result is kept in result.Tag.
' Code_RCommand2 builds a LIKE pattern from the txtNumber1 position boxes, adds required letters
' from oblig1 and excluded letters from interdit1, then runs one query per word length into the
' result list. NOM_DICO, set by ChoisirLexique, names the database file and must be set before any
' query. uob and uint track which letter box takes focus next, and Enter in those boxes starts the
' search.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.OleDb


Partial Public Class Frmain
	Inherits System.Windows.Forms.Form
	

    ''' <summary>
    ''' Returns the characters of mot in ascending order, using an exchange sort over a 1-based
    ''' array with the string &lt; operator, so "TAC" gives "ACT" and "" gives "". t has slots 0 to
    ''' 12, so mot may hold at most 12 characters.
    ''' </summary>
    Public Function trie(ByRef mot As String) As String
        Dim i, j, o As Short
        Dim temp As String
        Dim t(12) As String
        Dim resultat As String = ""
        o = Len(mot)

        For i = 1 To o
            t(i) = Mid(mot, i, 1)
        Next i

        For j = 1 To o
            For i = j + 1 To o
                If (t(i) < t(j)) Then
                    temp = t(i)
                    t(i) = t(j)
                    t(j) = temp
                End If
            Next i
        Next j
        For j = 1 To o
            resultat = resultat & t(j)
        Next j
        trie = resultat
    End Function

    ''' <summary>
    ''' Runs the search. It builds one SELECT per word length from the form's boxes and fills result
    ''' with every matching word, or with "No solution" when no table returns a row.
    ''' </summary>
    Private Sub Code_RCommand2()

        Dim i As Short
        Dim chaine, trou1, trou2, valeur, mot As String
        Dim trou3(), trou4(), or_final() As String

        Dim t(12) As String
        Dim z, d, f, x, y, cpt, Z_mini, Z_maxi, nbdelig As Short
        Dim deb As Boolean
        Dim e_or, e_and_not As String
        Dim Actions() As String
		Dim cxn As OleDbConnection
        Dim rdr0() As OleDbDataReader
        Dim allovaleur, compteurlettre As String
        Dim cmds(10) As OleDbCommand
		
        ' The connection is built on each call from the current NOM_DICO and is only opened once
        ' all command texts are ready.
        cxn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & My.Application.Info.DirectoryPath & "\" & NOM_DICO & ".MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")

        ' Commands are used from index 1, matching d, which starts counting at 1 below.
        For i = 1 To 10

            cmds(i) = cxn.CreateCommand()
        Next i

        allovaleur = ""
        compteurlettre = ""
        Label8.Visible = True
        ' Update repaints the busy label now, since the queries below block the window until they
        ' finish.
        Label8.Update()
        nb_anag.Visible = False

		result.Items.Clear()
		hidelist.Items.Clear()

        ReDim Actions(10)
        ReDim or_final(26)
        ReDim trou3(26)
        ReDim trou4(26)
		
		
        result.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(result.Font, 12)

        e_or = ""
        e_and_not = ""
        trou1 = ""
' Each non-empty position box adds one pattern character: a letter as typed, "*" as % (which also
' sets deb), and "?" as _. nbdelig counts the letters and "?" marks, so the boxes C, ?, T, * give
' trou1 "C_T%", nbdelig 3 and deb True.
NewTrou:
        nbdelig = 0
        deb = False
        For i = 0 To 8
            chaine = txtNumber1(i).Text
            If chaine <> "" Then
                If ((Asc(chaine) > 64) And (Asc(chaine) < 91)) Or ((Asc(chaine) > 96) And (Asc(chaine) < 123)) Or (chaine = "*") Or (chaine = "?") Then
                    If chaine <> "*" Then
                        nbdelig = nbdelig + 1
                    Else
                        deb = True
                        chaine = "%"

                    End If

                    If chaine = "?" Then
                        chaine = "_"
                    End If
                    trou1 = trou1 & chaine
                End If
            End If
        Next i

        allovaleur = ""
        For i = 0 To 8

            valeur = oblig1(i).Text
            If valeur <> "" Then
                If ((Asc(valeur) > 64) And (Asc(valeur) < 91)) Or ((Asc(valeur) > 96) And (Asc(valeur) < 123)) Then
                    allovaleur = allovaleur & valeur
                End If
            End If
        Next i

        ' Sorting places repeated required letters next to each other, so the grouping step below
        ' can merge them.
        allovaleur = trie(allovaleur)

        ' If no position box is filled but required letters exist, box 0 is set to "*" and the
        ' pattern is rebuilt as "%", which matches any length; with nothing entered at all, the
        ' search stops.
        If trou1 <> "" Then
            GoTo Suite
        End If
        If allovaleur = "" Then
            Label8.Visible = False
            Exit Sub
        Else
            txtNumber1(0).Text = "*"
            GoTo NewTrou
        End If
Suite:

        For i = 0 To 5
            chaine = interdit1(i).Text
            If chaine <> "" Then
                If ((Asc(chaine) > 64) And (Asc(chaine) < 91)) Or ((Asc(chaine) > 96) And (Asc(chaine) < 123)) Then
                    compteurlettre = compteurlettre & chaine
                End If
            End If
        Next i
        trou2 = trie(trou1)

        'le nombre de lettres du début et de la fin
        x = Val(Combo1.Text)
        ' Val returns 0 for empty or non-numeric combo text; the bounds are then corrected by the
        ' rules below.
        y = Val(Combo2.Text)

		'on coupe le nombre de lettre
		z = Len(allovaleur)
		' Equal neighbours in the sorted required letters are joined with %, so "AEE" gives the
		' groups "A" and "E%E". These become like '%A%' and like '%E%E%', which keep only words
		' holding an A and at least two E's.
		If z > 0 Then
			For cpt = 1 To z
				t(cpt) = Mid(allovaleur, cpt, 1)
			Next cpt
			Z_mini = 1
			
			or_final(1) = t(1)
			For cpt = 1 To z - 1
				If t(cpt + 1) = t(cpt) Then
					or_final(Z_mini) = or_final(Z_mini) & ("%") & t(cpt + 1)
				Else 
					Z_mini = Z_mini + 1
					or_final(Z_mini) = t(cpt + 1)
				End If
			Next cpt
			e_or = ""
			For cpt = 1 To Z_mini
				' Quotes are doubled so that a letter can never end the SQL string literal.
				trou3(cpt) = " and mots like '%" & Replace(or_final(cpt), "'", "''") & "%'"
				e_or = e_or & trou3(cpt)
			Next 
		End If

        ' Excluded letters are grouped the same way but are not sorted, so only adjacent repeats
        ' merge. Two neighbouring E boxes give not like '%E%E%', which still allows a single E.
        Z_maxi = Len(compteurlettre)
        If Z_maxi > 0 Then
            For cpt = 1 To Z_maxi
                t(cpt) = Mid(compteurlettre, cpt, 1)
            Next cpt
            Z_mini = 1
            or_final(1) = t(1)
            For cpt = 1 To (Z_maxi - 1)
                If t(cpt + 1) = t(cpt) Then
                    or_final(Z_mini) = or_final(Z_mini) & "%" & t(cpt + 1)
                Else
                    Z_mini = Z_mini + 1
                    or_final(Z_mini) = t(cpt + 1)
                End If
            Next cpt
            e_and_not = ""
            For cpt = 1 To Z_mini
                trou4(cpt) = " and not(mots like '%" & Replace(or_final(cpt), "'", "''") & "%')"
                e_and_not = e_and_not & trou4(cpt)
            Next
        End If

        d = 0
        ' Without "*" the pattern fixes the word length, so the upper bound is brought down to
        ' nbdelig as well. Example: "C?T" with lengths 2 to 6 gives x = 3 and y = 3, so only tab3
        ' is queried.
        If deb = False Then
            y = min(nbdelig, y)
        End If

        ' The minimum length can never be below the number of fixed positions, nor below 2, the
        ' shortest table. Example: "C*T" with lengths 2 to 6 gives x = 2 and y = 6, so tab2 to tab6
        ' are queried.
        x = max(nbdelig, x)
        If x < 2 Then x = 2

        ' One query per length into tables named tab2 to tab9, stored from cmds(1) onward; y - x +
        ' 1 must stay at most 10. If x exceeds y no query runs, f stays 0 and "No solution" is
        ' shown.
        For i = x To y
            d = d + 1
            ' The pattern matches the whole mots value, and each required and excluded group adds
            ' its own " and ..." condition after it.
            Actions(d) = "Select * FROM tab" & i & " WHERE (mots Like '" & Replace(trou1, "'", "''") & "') " & e_or & e_and_not
            cmds(d).CommandText = Actions(d)
        Next i
        ' The readers run one after another, and each is closed before the next command executes.
        cxn.Open()
        ReDim rdr0(10)

        ' This runs the same number of times as the loop that filled the commands, so it executes
        ' exactly the prepared queries.
        For i = 1 To y - x + 1
            rdr0(i) = cmds(i).ExecuteReader
            Do While (rdr0(i).Read())


                ' The first column of each row is taken as the word.
                mot = rdr0(i).GetString(0)
                ' f becomes 1 on the first row from any table, which is what separates a hit list
                ' from "No solution".
                f = 1
                ' A failure while adding to the list jumps to filllarge, which keeps the words
                ' already shown.
                On Error GoTo filllarge
                result.Items.Add(mot)
                On Error GoTo 0
            Loop
            rdr0(i).Close()
        Next i
        cxn.Close()
        If f = 0 Then
            result.Items.Add("No solution")
        Else
            nb_anag.Visible = True
            nb_anag.Text = "Number of words : " & result.Items.Count
        End If
		Label8.Visible = False
        Exit Sub
' Closes the reader that was open when the add failed, then closes the connection. It shows the
' count reached so far and asks for narrower criteria.
filllarge:
        rdr0(i).Close()
        cxn.Close()
        Label8.Visible = False
        nb_anag.Text = "Number of words : " & result.Items.Count
        nb_anag.Visible = True
        MsgBox(" Unable to display more than 32736 words" & vbCrLf & " Please refine yours criteria.",  , "Motamo")
	End Sub

	''' <summary>
	''' Shows the busy label when there is input and empties both result lists.
	''' </summary>
	Private Sub anag_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
		If saisie.Text <> "" Then Label8.Visible = True
		
		result.Items.Clear()
		hidelist.Items.Clear()
	End Sub
	
	Private Sub anag1_Click()
		
	End Sub

Public Sub aide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles aide.Click, PictureAide.Click
    ' Opens the compiled help file named by a relative path.
    System.Windows.Forms.Help.ShowHelp(Me, "Motamo-Help.chm")
End Sub

    Public Sub apropos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles apropos.Click
        aprp()
    End Sub

	''' <summary>
	''' In limited mode (result.Tag 0), a minimum length above 6 is reset to 6 and the registration
	''' form is offered; Form3 opens only if the user accepts.
	''' </summary>
	Private Sub Combo1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.Leave
        If CDbl(result.Tag) = 0 Then
            If Val(Combo1.Text) > 6 Then
                Dim rep As Boolean
                Label8.Visible = False
                Combo1.Text = 6
                rep = MyMsgbox("Trial version only allows access to words" & vbCrLf & "up to 6 letters in length." & vbCrLf & "To remove this limitation please register " & vbCrLf & "the program." & vbCrLf & vbCrLf & "Buy the full version now ?", "Trial version")
                If rep = True Then Form3.ShowDialog()
            End If
        End If

	End Sub
	
	''' <summary>
	''' Also runs on SelectedIndexChanged, so choosing 7 to 9 from the list is capped at once, not
	''' only when focus leaves.
	''' </summary>
	Private Sub Combo2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo2.Leave, Combo2.SelectedIndexChanged
        If CDbl(result.Tag) = 0 Then
            If Val(Combo2.Text) > 6 Then
                Dim rep As Boolean
                Label8.Visible = False
                Combo2.Text = 6
                rep = MyMsgbox("Trial version only allows access to words" & vbCrLf & "up to 6 letters in length." & vbCrLf & "To remove this limitation please register " & vbCrLf & "the program." & vbCrLf & vbCrLf & "Buy the full version now ?", "Trial version")
                If rep = True Then Form3.ShowDialog()
            End If
        End If

	End Sub
	
    Public Sub ContacteAuteur_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ContacteAuteur.Click
        SendMail("contact@wordtools.example", "", "", "Motamo", "")
    End Sub

    Public Sub Deverouillage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Deverouillage.Click
        deve.ShowDialog()
	End Sub

    ''' <summary>
    ''' Runs on both Activated and Shown, so the input box gets focus on first display and on every
    ''' return to the window.
    ''' </summary>
    Private Sub Frmain_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated, Me.Shown
        SaisieCBox.Focus()
    End Sub
	
	Private Sub HScroll1_Change()

	End Sub
	
    Private Sub Frmain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim lngRC, i As Short
        Dim dsn As String
        Dim cmd As OleDbCommand
        Dim cxn As OleDbConnection
        Dim rdr As OleDbDataReader 'Data reader for row-by-row access to the query
        Dim re As Double
        Dim myDir As System.IO.DirectoryInfo
        Dim currentDir As String
        Dim fichier_init As String
        Dim registre As String
        Dim somme As Double
        Dim TBLock1() As Integer
        fichier_init = ""

        ' The reference size divided into 29 units sets the window size further down.
        LARGEUR_REF = PictureSite.Width
        HAUTEUR_REF = PictureSite.Height
        UNITE_H = LARGEUR_REF / 29
        UNITE_V = HAUTEUR_REF / 29

        ' The stored value must be 0 to 5, a valid index of theme, or the lookup fails.
        i = GetSetting("CatrootB", "cdesk", "asd", "0")
        theme(i).Checked = True
        ' Each case applies one colour theme; an index outside 0 to 5 has already failed at
        ' theme(i).
        Select Case i
            Case 0
                col0()
            Case 1
                col1()
            Case 2
                col2()
            Case 3
                col3()
            Case 4
                col4()
            Case 5
                col5()
        End Select

        ' Restores the saved word list (0 when none is saved), so NOM_DICO is set before the test
        ' query at the end of Load.
        ChoisirLexique(GetSetting("CatrootB", "cursors", "cid", "0"))

        Dim version As New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(128)
        lngRC = GetWindowsDirectory(version.Value, 128)

        ' lngRC is reused to hold a free file number for the random-access file below.
        lngRC = FreeFile()

        dsn = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' Makes sure the System subfolder exists under the application data folder.
        If (My.Computer.FileSystem.FileExists(dsn & "\System") = False) Then
            myDir = New System.IO.DirectoryInfo(dsn)
            myDir.CreateSubdirectory("System")
        End If
        currentDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\System"
        dsn = currentDir & "\tappls.eax"

        ' Random mode with 15-byte records creates the file if needed; on an empty file EOF is
        ' true, so fichier_init stays "" and Val gives 0.
        FileOpen(lngRC, dsn, OpenMode.Random, , OpenShare.Default, 15)

        If Not (EOF(lngRC)) Then FileGet(lngRC, fichier_init, 4L)
        ReDim TBLock1(0)
        TBLock1(0) = lngRC
        FileClose(TBLock1)

        registre = GetSetting("CatrootB", "cdesk", "phv4", "0")

        ' Computes the value that record 4 must hold for full mode, derived from the stored phv4
        ' number through its cosine and sine.
        re = Math.Abs(Int(Math.Cos(Val(registre)) * 1000000)) + Math.Abs(Int(Math.Sin(Val(registre)) * 1000000)) + 30582581

        ' On a match, full mode is set: result.Tag 1, input up to 9 letters, maximum length 9, and
        ' the unlock menu disabled.
        If Val(fichier_init) = re Then
            result.Tag = 1
            Me.Text = "Motamo - Registered Version"
            SaisieCBox.MaxLength = 9
            Combo2.Text = 9
            Deverouillage.Enabled = False

        Else
            ' The first run is detected when phv4 is unset or 0. It stores six random eight-digit
            ' numbers from 10000000 to 99999999, and the one saved as phv4 feeds the check above
            ' on later runs.
            If Val(registre) = 0 Then
                Randomize()
                somme = 10000000 + Int(Rnd() * 90000000)
                SaveSetting("CatrootB", "cdesk", "apps1", 10000000 + Int(Rnd() * 90000000))
                SaveSetting("CatrootB", "cdesk", "apps2", 10000000 + Int(Rnd() * 90000000))
                SaveSetting("CatrootB", "cdesk", "apps3", 10000000 + Int(Rnd() * 90000000))
                SaveSetting("CatrootB", "cdesk", "phv4", somme)
                SaveSetting("CatrootB", "cdesk", "apps5", 10000000 + Int(Rnd() * 90000000))
                SaveSetting("CatrootB", "cdesk", "apps6", 10000000 + Int(Rnd() * 90000000))
            End If
            Me.Text = "Motamo - Trial version limited to 6 letters"

            ' result.Tag 0 is what the Combo1 and Combo2 handlers read to enforce the 6-letter
            ' cap.
            result.Tag = 0
            SaisieCBox.MaxLength = 6
            Combo2.Text = 6
        End If
        ' Offers lengths 2 to 9, the same range as the tab2 to tab9 tables that the search
        ' queries.
        For i = 2 To 9
            Combo1.Items.Add((CStr(i)))
            Combo2.Items.Add((CStr(i)))
        Next i

        Me.Width = 318 * UNITE_H
        Me.Height = 292 * UNITE_V
        cxn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & My.Application.Info.DirectoryPath & "\" & NOM_DICO & ".MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        cmd = cxn.CreateCommand()
        ' A single lookup opens the selected database during load, so a missing file or a rejected
        ' connection fails here and not at the first search.
        cmd.CommandText = "Select * FROM tab2 WHERE mots = 'AI'"
        cxn.Open()

        rdr = cmd.ExecuteReader
        rdr.Close()
        cxn.Close()

    End Sub

    ''' <summary>Lexicon cid (0 SOWPODS, 1 TWL06, 2 ENABLE): the file searched, Label1 and the one checked item.</summary>
    Private Sub ChoisirLexique(ByVal cid As Short)
        SOWPODSMenu.Checked = False
        TWLMenu.Checked = False
        ENABLEMenu.Checked = False
        ' A cid outside 0 to 2 leaves all three items unchecked and NOM_DICO unchanged.
        Select Case cid
            Case 0 : NOM_DICO = "bd2pass_sowpod2" : Label1.Text = "Dictionary: SOWPODS" : SOWPODSMenu.Checked = True
            Case 1 : NOM_DICO = "bd2pass_twl06" : Label1.Text = "Dictionary: TWL06" : TWLMenu.Checked = True
            Case 2 : NOM_DICO = "bd2pass_en" : Label1.Text = "Dictionary: ENABLE" : ENABLEMenu.Checked = True
        End Select
    End Sub

    Private Sub Lexique_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SOWPODSMenu.Click, TWLMenu.Click, ENABLEMenu.Click
        ' The array order must match the cases of ChoisirLexique; the index is saved under the cid
        ' setting that Load reads back.
        Dim cid As Short = Array.IndexOf(New Object() {SOWPODSMenu, TWLMenu, ENABLEMenu}, eventSender)
        ChoisirLexique(cid)
        SaveSetting("CatrootB", "cursors", "cid", cid)
    End Sub

    Private Sub Frmain_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Private Sub Form_Terminate_Renamed()

    End Sub
    Private Sub Frmain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Public Sub FormulaireEnregistrement_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FormulaireEnregistrement.Click
        Form3.ShowDialog()
    End Sub

    Private Sub PictureSite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PictureSite.Click
        ' Hands the site address to the shell, which opens it in the default browser.
        ShellExecute(0, "Open", "http://www.wordtools.example/logic2uk.html", "", "", 1)
    End Sub

	Private Sub nplusun_Click()
		
	End Sub
	
	''' <summary>
	''' Shows the busy label when there is input and empties both result lists.
	''' </summary>
	Private Sub nplusun_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
		If SaisieCBox.Text <> "" Then Label8.Visible = True
		
		result.Items.Clear()
		hidelist.Items.Clear()
	End Sub
	
	Private Sub Text10_Change(ByRef Index As Short)
		
	End Sub
	
    ''' <summary>
    ''' After a box gets a letter, focus moves to the next of the six boxes, and the last one wraps
    ''' to box 0. When a box is cleared, uint keeps its value, so focus returns to the last saved
    ''' index.
    ''' </summary>
    Private Sub Interdit1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles interdit1.TextChanged
        Dim Index As Short = interdit1.GetIndex(eventSender)
        If Index = 5 Then
            interdit1(0).Focus()
            uint = 0
        Else
            If interdit1(Index).Text <> "" Then uint = Index + 1
            interdit1(uint).Focus()
        End If
    End Sub

    Private Sub Interdit1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles interdit1.Click
        Dim Index As Short = interdit1.GetIndex(eventSender)
        ' A click sets where TextChanged resumes moving focus from.
        uint = Index
    End Sub

    Private Sub Interdit1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles interdit1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode

        Dim Index As Short = interdit1.GetIndex(eventSender)
        ' Letter keys replace the box's text with the uppercase letter given by the key code, so
        ' each box holds one letter.
        Select Case KeyCode
            Case Asc("A") To Asc("Z")
                interdit1(Index).Text = Chr(KeyCode)
        End Select
    End Sub

    Private Sub Interdit1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles interdit1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = interdit1.GetIndex(eventSender)
        ' Enter (13) in any excluded-letter box starts the search.
        If KeyAscii = 13 Then Code_RCommand2()

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    Private Sub nblettre_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles nblettre.TextChanged
        ' Keeps nblettre either "n" or a number from 2 up to one less than the input length. An
        ' input of 5 letters turns 7 into 4, and an input of 2 letters or fewer gives "n". Setting
        ' Text starts this handler again, but the new value already passes.
        If Val(nblettre.Text) < 2 And nblettre.Text <> "n" Then
            nblettre.Text = "n"
        Else
            If Val(nblettre.Text) > Len(SaisieCBox.Text) - 1 Then
                If Len(SaisieCBox.Text) > 2 Then
                    nblettre.Text = Len(SaisieCBox.Text) - 1
                Else
                    nblettre.Text = "n"
                End If
            End If
        End If
    End Sub

    
    Private Sub Oblig_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oblig1.TextChanged
        Dim Index As Short = oblig1.GetIndex(eventSender)
        ' Same focus logic as the excluded boxes, over nine boxes, with uob tracking the next one
        ' and box 8 wrapping to box 0.
        If Index = 8 Then
            oblig1(0).Focus()
            uob = 0
        Else
            If oblig1(Index).Text <> "" Then uob = Index + 1
            oblig1(uob).Focus()
        End If
    End Sub

    Private Sub Oblig_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oblig1.Click
        Dim Index As Short = oblig1.GetIndex(eventSender)
        ' A click sets where TextChanged resumes moving focus from.
        uob = Index
    End Sub

    Private Sub Oblig_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles oblig1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode

        Dim Index As Short = oblig1.GetIndex(eventSender)
        ' Letter keys replace the box's text with the uppercase letter given by the key code, so
        ' each box holds one letter.
        Select Case KeyCode
            Case Asc("A") To Asc("Z")
                oblig1(Index).Text = Chr(KeyCode)
        End Select
    End Sub

    Private Sub Oblig_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles oblig1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = oblig1.GetIndex(eventSender)
        ' Enter (13) in any required-letter box starts the search.
        If KeyAscii = 13 Then Code_RCommand2()

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


End Class
