''' <summary>
''' Order > Full Version, and Yes in a trial refusal: how to get the full version. No payment
''' happens here, and nothing here registers the program.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim order As New Label()
        Dim close As New Button()
        order.AutoSize = True
        order.Location = New Point(20, 20)
        order.Text = "This trial version is limited to words of 6 letters." & vbCrLf & vbCrLf &
            "To get the full version, order it on" & vbCrLf & "http://www.wordtools.example/logic2uk.html" & vbCrLf &
            "with this number, for which your unlock code is made:" & vbCrLf & vbCrLf &
            GetSetting("CatrootB", "cdesk", "phv4", "0") & vbCrLf & vbCrLf &
            "Then enter the code in Order > Unlock."
        close.DialogResult = DialogResult.OK
        close.Location = New Point(20, 180)
        close.Text = "OK"
        Me.AcceptButton = close
        Me.ClientSize = New Size(380, 220)
        Me.Controls.AddRange(New Control() {order, close})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Full version"
    End Sub
End Class
