' Stand-in for the two Windows DLL calls that Motamo declared (kernel32 GetWindowsDirectory and
' shell32 ShellExecute), which cannot be loaded here: the desktop's xdg-open does the opening.
Imports System.Diagnostics

Public Module WindowsApi
    ''' <summary>
    ''' The length of the Windows folder's path; 0, the failure value, on a machine that has none.
    ''' The buffer, passed by value, is left as it is.
    ''' </summary>
    Public Function GetWindowsDirectory(ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
        Return Len(Environment.GetFolderPath(Environment.SpecialFolder.Windows))
    End Function

    ''' <summary>
    ''' Hands a file or an address to the desktop, which opens it with the user's program for it.
    ''' A return above 32 means success; 2 means the desktop's opener could not be started.
    ''' </summary>
    Public Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Dim info As New ProcessStartInfo("xdg-open", """" & lpFile.Replace("""", "\""") & """")
        info.UseShellExecute = False
        If lpDirectory <> "" Then info.WorkingDirectory = lpDirectory
        Try
            Process.Start(info)
            Return 33
        Catch ex As ComponentModel.Win32Exception
            Return 2
        End Try
    End Function
End Module
