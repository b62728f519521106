''' <summary>? > About: the program's name and version.</summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim about As New Label()
        Dim close As New Button()
        about.AutoSize = True
        about.Location = New Point(20, 20)
        about.Text = My.Application.Info.ProductName & vbCrLf & "Version " & My.Application.Info.Version.ToString()
        close.DialogResult = DialogResult.OK
        close.Location = New Point(20, 70)
        close.Text = "OK"
        Me.AcceptButton = close
        Me.ClientSize = New Size(260, 110)
        Me.Controls.AddRange(New Control() {about, close})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "About"
    End Sub
End Class
