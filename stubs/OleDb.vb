' Stand-in for the System.Data.OleDb members that Motamo calls, in place of Windows' Jet OLE DB
' engine and its .MDB files, which are not to be had here. The SQL is handed on to SQLite through
' Mono.Data.Sqlite; a dictionary file is an SQLite database (see src/mkdict.sh).
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetLike))
        End Sub

        ''' <summary>Opens the connection string's Data source; the provider and password are not read.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim file As String = ""
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso String.Equals(pair(0).Trim(), "Data source", StringComparison.OrdinalIgnoreCase) Then
                    file = pair(1).Trim().Replace("\"c, Path.DirectorySeparatorChar)
                End If
            Next
            Sqlite = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly m_Connection As OleDbConnection
        Private ReadOnly m_Parameters As New OleDbParameterCollection

        Friend Sub New(ByVal connection As OleDbConnection)
            m_Connection = connection
        End Sub

        Public Property CommandText As String

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        ''' <summary>Binds the ? placeholders by position, in the order the parameters were added.</summary>
        Public Function ExecuteReader() As OleDbDataReader
            Dim command As SqliteCommand = m_Connection.Sqlite.CreateCommand()
            command.CommandText = CommandText
            For Each value As Object In m_Parameters.Values
                Dim parameter As New SqliteParameter()
                parameter.Value = value
                command.Parameters.Add(parameter)
            Next
            Return New OleDbDataReader(command)
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>The name is not used: OLE DB binds by position.</summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly m_Command As SqliteCommand
        Private ReadOnly m_Reader As SqliteDataReader

        Friend Sub New(ByVal command As SqliteCommand)
            m_Command = command
            m_Reader = command.ExecuteReader()
        End Sub

        Public Function Read() As Boolean
            Return m_Reader.Read()
        End Function

        Public Function GetString(ByVal ordinal As Integer) As String
            Return m_Reader.GetString(ordinal)
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return m_Reader.HasRows
            End Get
        End Property

        ''' <summary>Releases the statement too, so that closing the connection lets go of the file.</summary>
        Public Sub Close()
            m_Reader.Close()
            m_Command.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' LIKE as Jet has it, in place of SQLite's: no case, % any run, _ one character, [ABC] one of
    ''' the set, [!ABC] none of them. SQLite calls it with the pattern first.
    ''' </summary>
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetLike
        Inherits SqliteFunction

        Private Shared ReadOnly Patterns As New Dictionary(Of String, Regex)

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim pattern As String = CStr(args(0))
            Dim found As Regex = Nothing
            If Not Patterns.TryGetValue(pattern, found) Then
                found = New Regex(ToRegex(pattern), RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Patterns(pattern) = found
            End If
            Return If(found.IsMatch(CStr(args(1))), 1, 0)
        End Function

        Private Shared Function ToRegex(ByVal pattern As String) As String
            Dim re As New StringBuilder("^")
            Dim i As Integer = 0
            While i < pattern.Length
                Dim c As Char = pattern(i)
                Dim close As Integer = If(c = "["c, pattern.IndexOf("]"c, i + 1), -1)
                If c = "%"c Then
                    re.Append(".*")
                ElseIf c = "_"c Then
                    re.Append(".")
                ElseIf close > i Then
                    Dim letters As String = pattern.Substring(i + 1, close - i - 1)
                    re.Append("[")
                    If letters.StartsWith("!") Then
                        re.Append("^")
                        letters = letters.Substring(1)
                    End If
                    re.Append(Regex.Escape(letters).Replace("]", "\]")).Append("]")
                    i = close
                Else
                    re.Append(Regex.Escape(c))
                End If
                i += 1
            End While
            Return re.Append("$").ToString()
        End Function
    End Class

End Namespace
