<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Drives the real Frmain on a small dictionary that the tests make, answers the message boxes
''' and dialogs that an action opens, and stands in for the programs that Motamo hands things to.
''' </summary>
Public Module Ui
    ''' <summary>The program's folder as My.Application.Info.DirectoryPath gives it in a test run.</summary>
    Public ReadOnly Folder As String = TestContext.CurrentContext.TestDirectory
    Public ReadOnly Words As String() = {"AI", "AT", "TA", "ART", "RAT", "TAR", "EAT", "TEA", "ATE", "CAT", "ACT", "BAT",
        "RATE", "TEAR", "TARE", "CATS", "BATS", "STAB", "TABS", "BATH", "RATES", "CRATE", "TRACE", "HOUSE", "BATHS",
        "CRATES", "HOUSES", "CRATERS"}

    ''' <summary>Makes a dictionary file in the program's folder with src/mkdict.sh.</summary>
    Public Sub MakeDictionary(ByVal name As String, ByVal list As String())
        Dim listFile As String = Path.Combine(Folder, name & ".txt")
        File.WriteAllLines(listFile, list)
        Run("bash", Path.Combine(Folder, "..", "..", "..", "..", "src", "mkdict.sh"), listFile, Path.Combine(Folder, name & ".MDB"))
    End Sub

    Public Function Run(ByVal program As String, ByVal ParamArray args As String()) As String
        Dim text As String = Output(program, args)
        Assert.That(text, Iz.Not.Null, program)
        Return text
    End Function

    ''' <summary>What a program prints, or Nothing when it fails (a PDF still being written).</summary>
    Public Function Output(ByVal program As String, ByVal ParamArray args As String()) As String
        Dim info As New ProcessStartInfo(program, """" & String.Join(""" """, args) & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using p As Process = Process.Start(info)
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return If(p.ExitCode = 0, text, Nothing)
        End Using
    End Function

    ''' <summary>A new main window, loaded and shown as the program shows it, on these settings.</summary>
    Public Function Start(Optional ByVal theme As Integer = 0, Optional ByVal lexicon As Integer = 0) As Motamo.Frmain
        If Not File.Exists(Path.Combine(Folder, "bd2pass_sowpod2.MDB")) Then MakeDictionary("bd2pass_sowpod2", Words)
        SaveSetting("CatrootB", "cdesk", "asd", theme)
        SaveSetting("CatrootB", "cursors", "cid", lexicon)
        Return Reopen()
    End Function

    ''' <summary>A new main window on the settings that the last one left.</summary>
    Public Function Reopen() As Motamo.Frmain
        Dim f As New Motamo.Frmain()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function Lines(ByVal list As Object) As String()
        Dim all As New List(Of String)
        For Each item As Object In list.Items
            all.Add(CStr(item))
        Next
        Return all.ToArray()
    End Function

    ''' <summary>
    ''' Runs the action; each message box or dialog that it opens is closed with the next answer
    ''' (the last one again when they run out). Returns "caption: text" of each of them.
    ''' </summary>
    Public Function Answer(ByVal action As Action, ByVal ParamArray answers As DialogResult()) As List(Of String)
        Return Handle(action, Sub(dialog, n) dialog.DialogResult = answers(Math.Min(n, answers.Length - 1)))
    End Function

    ''' <summary>Runs the action, and hands each dialog that it opens, the top one first, to handler.</summary>
    Public Function Handle(ByVal action As Action, ByVal handler As Action(Of Form, Integer)) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New List(Of Form)
        Dim timer As New Timer()
        timer.Interval = 50
        AddHandler timer.Tick,
            Sub()
                For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                    Dim dialog As Form = Application.OpenForms(i)
                    If dialog.Modal AndAlso dialog.Visible AndAlso Not handled.Contains(dialog) Then
                        handled.Add(dialog)
                        seen.Add(dialog.Text & ": " & Said(dialog))
                        handler(dialog, seen.Count - 1)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>The text that a dialog shows: a message box's text, or its labels.</summary>
    Private Function Said(ByVal dialog As Form) As String
        Dim field As Reflection.FieldInfo = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If field IsNot Nothing Then Return CStr(field.GetValue(dialog))
        Dim text As String = ""
        For Each c As Control In dialog.Controls
            If TypeOf c Is Label Then text &= c.Text
        Next
        Return text
    End Function

    ''' <summary>Raises a control's event the way a key or a click does (OnKeyDown, OnClick...).</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {args})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A program, first on the PATH, that only writes down how it was called, one line
    ''' "folder|arguments" a call, in the file that this returns.
    ''' </summary>
    Public Function Recorder(ByVal program As String) As String
        Dim dir As String = Path.Combine(Folder, "recorders")
        Directory.CreateDirectory(dir)
        Dim script As String = Path.Combine(dir, program)
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$PWD|$*"" >> ""$0.log""" & vbLf)
        Run("chmod", "+x", script)
        File.Delete(script & ".log")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(dir) Then
            Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Return script & ".log"
    End Function

    ''' <summary>Lets the window work until the condition holds, 30 seconds at most.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit As Date = Now.AddSeconds(30)
        While Not condition() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        End While
        Return condition()
    End Function
End Module
