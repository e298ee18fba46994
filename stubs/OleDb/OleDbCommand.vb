' Stand-in for System.Data.OleDb.OleDbCommand and its parameter collection, over SQLite.
' The given Jet SQL is run as written, but for the two Jet forms SQLite does not take:
' "Delete * From" and string concatenation with + beside a quoted literal.
Imports Mono.Data.Sqlite
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' The name is only a label: the values are bound to the ? marks by position.
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            Values.Add(If(value, DBNull.Value))
            Return value
        End Function

        Public Sub Clear()
            Values.Clear()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property Connection As OleDbConnection
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Friend Shared Function ToSqlite(ByVal Sql As String) As String
            Sql = Regex.Replace(Sql, "\bDelete\s+\*\s+From\b", "Delete From", RegexOptions.IgnoreCase)
            Sql = Regex.Replace(Sql, "('(?:[^']|'')*')\s*\+", "$1 ||")
            Return Regex.Replace(Sql, "\+\s*('(?:[^']|'')*')", "|| $1")
        End Function

        Private Function Prepare() As SqliteCommand
            Dim Cmd As New SqliteCommand(ToSqlite(CommandText), Connection.Inner)
            For Each V As Object In Parameters.Values
                Cmd.Parameters.Add(New SqliteParameter With {.Value = V})
            Next
            Return Cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using Cmd As SqliteCommand = Prepare()
                Return Cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
