' Stand-in for OLE DB's Jet provider (System.Data.OleDb), which does not run under Mono. It holds
' only the members that ClsOutToDB calls and hands the work on to SQLite through Mono.Data.Sqlite:
' the file named by "Data Source" is a SQLite file holding tblarticle.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Char] = 129
    End Enum

    Public Class OleDbConnection
        Friend Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim path As String = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            ' Like Jet, a file that does not exist fails to open; none is made.
            Connection = New SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public ParameterName As String
        Public Value As Object

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Items As New List(Of OleDbParameter)

        Public Function Add(ByVal value As OleDbParameter) As OleDbParameter
            Items.Add(value)
            Return value
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                Return Items.Find(Function(p) p.ParameterName = name)
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Private ReadOnly CommandText As String
        Private ReadOnly Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' Binds the parameters by position, as OLE DB does: the n-th one added fills the n-th
        ''' placeholder, whatever its name.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer
            Using command As New SqliteCommand(Regex.Replace(CommandText, "@\w+", "?"), Connection.Connection)
                For Each parameter In Parameters.Items
                    command.Parameters.Add(New SqliteParameter With {.Value = parameter.Value})
                Next
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class

End Namespace
