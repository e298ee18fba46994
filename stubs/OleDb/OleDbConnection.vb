' Stand-in for System.Data.OleDb.OleDbConnection: the Jet OLE DB engine can't be had under Mono.
' It opens the Jet file named by the connection string's Data Source as a SQLite database
' (Mono.Data.Sqlite); Provider and password are ignored.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String = ""
        Friend Inner As SqliteConnection

        Public Sub Open()
            Dim Path As String = ""
            For Each Part As String In ConnectionString.Split(";"c)
                Dim Pair() As String = Part.Split(New Char() {"="c}, 2)
                If Pair.Length = 2 AndAlso Pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Path = Pair(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            Inner = New SqliteConnection("Data Source=" & Path & ";FailIfMissing=True")
            Inner.Open()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
