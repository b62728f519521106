''' <summary>
''' Order > Unlock: takes the unlock code and keeps it in record 4 of tappls.eax, where
''' Frmain_Load reads it at the next start. Only Frmain_Load's check decides whether the code
''' registers.
''' </summary>
Public Class deve
    Inherits Dialogue

    Public ReadOnly Code As New TextBox()

    Public Sub New()
        MyBase.New("Unlock", "Your number: " & GetSetting("CatrootB", "cdesk", "phv4", "0") & vbCrLf & vbCrLf & "Unlock code:", New Size(300, 120))
        Code.Location = New Point(20, 75)
        Code.MaxLength = 13
        Code.Width = 150
        Valider.Location = New Point(190, 74)
        Me.Controls.Add(Code)
    End Sub

    Private Sub Valider_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Valider.Click
        Dim fileNumber As Integer = FreeFile()
        ' The same file, mode and record length as Frmain_Load opens.
        FileOpen(fileNumber, IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "System", "tappls.eax"), OpenMode.Random, , OpenShare.Default, 15)
        FilePut(fileNumber, Code.Text, 4)
        FileClose(fileNumber)
        MsgBox("The code takes effect at the next start of Motamo.", MsgBoxStyle.OkOnly, "Unlock")
    End Sub
End Class
