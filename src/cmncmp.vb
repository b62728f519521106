''' <summary>
''' The message box that every trial refusal asks with, and the mail sent from Order > Contact.
''' </summary>
Module cmncmp
    ''' <summary>A Yes/No question: True for Yes.</summary>
    Public Function MyMsgbox(ByVal prompt As String, ByVal title As String) As Boolean
        Return MsgBox(prompt, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, title) = MsgBoxResult.Yes
    End Function

    ''' <summary>Hands a mailto: message with these fields to the user's mail client.</summary>
    Public Sub SendMail(ByVal sTo As String, ByVal cc As String, ByVal bcc As String, ByVal subject As String, ByVal body As String)
        Dim fields As String = ""
        If cc <> "" Then fields &= "&cc=" & Uri.EscapeDataString(cc)
        If bcc <> "" Then fields &= "&bcc=" & Uri.EscapeDataString(bcc)
        If subject <> "" Then fields &= "&subject=" & Uri.EscapeDataString(subject)
        If body <> "" Then fields &= "&body=" & Uri.EscapeDataString(body)
        If fields <> "" Then fields = "?" & fields.Substring(1)
        ShellExecute(0, "Open", "mailto:" & sTo & fields, "", "", 1)
    End Sub
End Module
