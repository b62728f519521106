''' <summary>The fixed dialog that Form1, Form3 and deve are: a text, and an OK button that closes it.</summary>
Public Class Dialogue
    Inherits System.Windows.Forms.Form

    Public ReadOnly Message As New Label()
    Public WithEvents Valider As New Button()

    Public Sub New(ByVal title As String, ByVal text As String, ByVal size As Size)
        Message.AutoSize = True
        Message.Location = New Point(20, 20)
        Message.Text = text
        Valider.DialogResult = DialogResult.OK
        Valider.Location = New Point(20, size.Height - 40)
        Valider.Text = "OK"
        Me.AcceptButton = Valider
        Me.ClientSize = size
        Me.Controls.AddRange(New Control() {Message, Valider})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = title
    End Sub
End Class
