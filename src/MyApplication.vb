Namespace My
    ''' <summary>The start: Frmain is the main form.</summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Motamo.Frmain
        End Sub
    End Class
End Namespace
