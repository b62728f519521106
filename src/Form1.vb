''' <summary>? > About: the program's name and version.</summary>
Public Class Form1
    Inherits Dialogue

    Public Sub New()
        MyBase.New("About", My.Application.Info.ProductName & vbCrLf & "Version " & My.Application.Info.Version.ToString(), New Size(260, 110))
    End Sub
End Class
