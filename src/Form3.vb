''' <summary>
''' Order > Full Version, and Yes in a trial refusal: how to get the full version. No payment
''' happens here, and nothing here registers the program.
''' </summary>
Public Class Form3
    Inherits Dialogue

    Public Sub New()
        MyBase.New("Full version", "This trial version is limited to words of 6 letters." & vbCrLf & vbCrLf &
            "To get the full version, order it on" & vbCrLf & "http://www.wordtools.example/logic2uk.html" & vbCrLf &
            "with this number, for which your unlock code is made:" & vbCrLf & vbCrLf &
            GetSetting("CatrootB", "cdesk", "phv4", "0") & vbCrLf & vbCrLf &
            "Then enter the code in Order > Unlock.", New Size(380, 220))
    End Sub
End Class
