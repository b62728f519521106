' Holds the main form's colour themes and a dictionary word search. Clicking one of six theme
' items checks only that item, repaints the form through the matching colN routine and stores the
' choice with SaveSetting. tirage takes the letters typed in SaisieCBox and builds a LIKE pattern
' that admits only words of the requested length made of those letters. It adds exclusion patterns
' that reject any word using a letter more often than it was typed, then queries a Jet database.
' The matches are collected in hidelist as a scratch list and copied, indented, into the result
' list.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class Frmain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        ' Visual styles only apply to controls created after this call, so it has to come before
        ' InitializeComponent.
        Application.EnableVisualStyles()
        Application.DoEvents()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private Sub aprp()
        ' Shows Form1 modally, so this returns only once that form is closed.
        Form1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles every item of the theme control array; GetIndex turns the sender into its array
    ''' position, which picks both the colour routine and the value saved.
    ''' </summary>
    Public Sub theme_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles theme.Click
        Dim i As Short
        Dim Index As Short = theme.GetIndex(eventSender)
        ' Unchecks every other item so exactly one theme stays checked; the bound of 5 assumes the
        ' array holds items 0 to 5.
        For i = 0 To 5
            If i <> Index Then
                theme(i).Checked = False
            End If
        Next i
        theme(Index).Checked = True

        Select Case Index
            Case 0
                col0()
                ' SaveSetting writes the index under CatrootB/cdesk/asd in the per-user Visual
                ' Basic settings area of the registry, so it persists between runs.
                SaveSetting("CatrootB", "cdesk", "asd", 0)
            Case 1
                col1()
                SaveSetting("CatrootB", "cdesk", "asd", 1)
            Case 2
                col2()
                SaveSetting("CatrootB", "cdesk", "asd", 2)
            Case 3
                col3()
                SaveSetting("CatrootB", "cdesk", "asd", 3)
            Case 4
                col4()
                SaveSetting("CatrootB", "cdesk", "asd", 4)
            Case 5
                col5()
                SaveSetting("CatrootB", "cdesk", "asd", 5)

        End Select
    End Sub
    ''' <summary>
    ''' Each of the six colN routines sets the same controls: the form background, ten command
    ''' buttons and nine labels. Switching themes therefore overwrites every colour the previous
    ''' theme set. FromOle reads its integer as an OLE colour with red in the low byte.
    ''' </summary>
    Private Sub col0()
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(8488901)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(238, 222, 145)
        Me.Rverifier.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RImp.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label7.ForeColor = System.Drawing.ColorTranslator.FromOle(16777215)
        Me.Label5.ForeColor = System.Drawing.ColorTranslator.FromOle(16777215)
        Me.Label6.ForeColor = System.Drawing.ColorTranslator.FromOle(16777215)
        Me.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(16777215)
        Me.Label3.ForeColor = System.Drawing.ColorTranslator.FromOle(16777215)
        Me.Label4.ForeColor = System.Drawing.ColorTranslator.FromOle(16777215)
        Me.Label8.ForeColor = System.Drawing.ColorTranslator.FromOle(16777215)
        Me.nb_anag.ForeColor = System.Drawing.ColorTranslator.FromOle(16777215)
    End Sub
    Private Sub col1()
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(5927548)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(238, 222, 145)
        Me.Rverifier.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RCommand7.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RCommand5.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RCommand11.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RCommand10.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RCommand9.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RImp.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RCommand1.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RCommand2.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.RCommand3.BackColor = System.Drawing.ColorTranslator.FromOle(11139834)
        Me.Label7.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label5.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label6.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label3.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label4.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label8.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.nb_anag.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
    End Sub
    Private Sub col2()
        Me.BackColor = System.Drawing.Color.FromArgb(234, 204, 164)
        Me.Label1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Rverifier.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RImp.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label7.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label5.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label6.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label2.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label3.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label4.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label8.ForeColor = System.Drawing.Color.DarkViolet
        ' Unlike the other labels in this theme, nb_anag gets an OLE colour constant instead of
        ' DarkViolet.
        Me.nb_anag.ForeColor = System.Drawing.ColorTranslator.FromOle(&H4000)
    End Sub
    Private Sub col4()
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(9345414)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(238, 222, 145)
        Me.Rverifier.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RImp.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label7.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label5.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label6.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label3.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label4.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label8.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.nb_anag.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
    End Sub
    Private Sub col5()
        Me.BackColor = System.Drawing.Color.FromArgb(97, 175, 239)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(238, 222, 145)
        Me.Rverifier.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RImp.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        ' Label1 is assigned twice in this routine; this later BlanchedAlmond value is the one
        ' that remains.
        Me.Label1.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label7.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label5.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label6.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label2.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label3.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label4.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label8.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.nb_anag.ForeColor = System.Drawing.Color.BlanchedAlmond

    End Sub
    Private Sub col3()
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(4602490)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(238, 222, 145)
        Me.Rverifier.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RImp.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RCommand3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label7.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label5.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label6.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label3.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label4.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.Label8.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
        Me.nb_anag.ForeColor = System.Drawing.ColorTranslator.FromOle(11851245)
    End Sub


    ''' <summary>
    ''' Finds dictionary words of exactly n letters that can be built from the typed letters. n
    ''' selects both the table queried and the pattern length, and is only read, never changed.
    ''' </summary>
    Public Sub tirage(ByRef n As Short)
        Dim sa, tir1, tirage1 As String
        Dim changer, h, te As Short
        Dim tir() As String, tir2() As String
        Dim and_no() As String, and_no2() As String
        Dim tiragedd As String
        Dim con As System.Data.OleDb.OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader
        Dim e, x As Short
        ' The database file is the NOM_DICO value plus .MDB in the application folder, opened
        ' through the Jet OLE DB provider.
        con = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" + My.Application.Info.DirectoryPath + "\" + NOM_DICO + ".MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        cmd = con.CreateCommand
        sa = UCase(SaisieCBox.Text)

        x = n
        te = Len(sa)
        ' Any "?" in the input stops the search before the database is touched, with Label8 hidden
        ' and a message shown.
        For h = 1 To te
            If Mid(sa, h, 1) = "?" Then
                Label8.Visible = False
                MsgBox("Search not available with a  blank [?]", , "Motamo")
                Exit Sub
            End If
        Next h
        ' The arrays hold indexes 0 to 10 and filling starts at 1, so inputs longer than ten
        ' characters would index past them and throw.
        ReDim tir(10), tir2(10), and_no(10), and_no2(10)
        ' The run grouping below only compares neighbouring characters, so repeated letters are
        ' counted fully only when trie returns equal letters side by side.
        tiragedd = trie(sa)
        changer = 1
        tir2(1) = Mid(tiragedd, 1, 1)
        and_no2(1) = tir2(1) + "%" + tir2(1)
        ' Starts one exclusion pattern per run of equal letters, each holding two copies of that
        ' letter.
        For h = 2 To te
            tir2(h) = Mid(tiragedd, h, 1)
            If tir2(h) <> tir2(h - 1) Then
                changer = changer + 1
                and_no2(changer) = tir2(h) + "%" + tir2(h)
            End If
        Next h
        ' Adds one more copy of the letter for each adjacent repeat, so a letter typed k times
        ' ends with k+1 copies. For "AAB": "A%A" becomes "A%A%A" and "B%B" stays, leaving changer
        ' at 2.
        changer = 1
        For h = 1 To te - 1
            If tir2(h + 1) = tir2(h) Then
                and_no2(changer) = and_no2(changer) + "%" + tir2(h + 1)
            Else
                changer = changer + 1
            End If
        Next h
        ' Wrapping in % lets the exclusion match anywhere in the word. "%A%A%A%" rejects words
        ' with three or more A, and "%B%B%" rejects words with two or more B.
        For h = 1 To changer
            and_no(h) = "%" + and_no2(h) + "%"
        Next h

        ' One table per word length, named tab followed by the length; sql is not declared here,
        ' so it is shared with the rest of the class.
        sql = "Select mots FROM tab" & x & " WHERE mots like ?"
        ' Each bracket matches one character from the typed set, and there is one bracket per
        ' letter of length. For "AAB" with n = 2, "[AAB][AAB]" admits AA, AB, BA and BB; the B
        ' exclusion then removes BB.
        tir1 = "[" + tiragedd + "]"
        For h = 2 To x
            tir1 = tir1 + "[" + tiragedd + "]"
        Next
        ' OleDb placeholders are positional, so the parameter names are ignored and the adding
        ' order must match the order of the ? marks: the pattern first, then each exclusion.
        cmd.Parameters.AddWithValue("@motif", tir1)
        For h = 1 To changer
            sql = sql + " and not(mots like ?)"
            cmd.Parameters.AddWithValue("@exclu" & h, and_no(h))
        Next h
        cmd.CommandText = sql
        con.Open()
        dr = cmd.ExecuteReader()

        ' e starts at 0 and becomes 1 on the first row, recording whether anything matched;
        ' hidelist gathers the words before they are copied.
        While dr.Read
            tirage1 = dr.GetString(0)
            e = 1
            hidelist.Items.Add(tirage1)
        End While


        ' The header line is written only when this length produced words, so empty lengths leave
        ' no heading.
        If hidelist.Items.Count > 0 Then
            result.Items.Add("   " & x & "-letter:")
        End If


        For h = 0 To hidelist.Items.Count - 1
            result.Items.Add("     " & VB6.GetItemString(hidelist, h))
        Next h
        ' With no match the whole result list is cleared, not just this length's section, so
        ' output added by earlier calls is lost too.
        If e = 0 Then
            result.Items.Clear()
            result.Items.Add(" No " & x & "-letter")
            result.Items.Add(" solution")
            Label8.Visible = False
        Else
            nb_anag.Visible = True
            ' The count covers only this call's length, because hidelist is emptied at the end of
            ' each call.
            nb_anag.Text = "Number of words : " & hidelist.Items.Count
            Label8.Visible = False
        End If


        dr.Close()
        con.Close()
        ' Emptying hidelist here leaves it ready for the next call, which appends to it without
        ' clearing first.
        hidelist.Items.Clear()

    End Sub
    ''' <summary>
    ''' Returns the larger of the two values; when they are equal, a2 is returned, which has the
    ''' same value.
    ''' </summary>
    Public Function max(ByRef a1 As Short, ByRef a2 As Short) As Short
        If a1 > a2 Then
            max = a1
        Else
            max = a2
        End If
    End Function
    ''' <summary>
    ''' Returns the smaller of the two values; on a tie, a2 is returned.
    ''' </summary>
    Public Function min(ByRef a1 As Short, ByRef a2 As Short) As Short
        If a1 < a2 Then
            min = a1
        Else
            min = a2
        End If
    End Function
End Class
