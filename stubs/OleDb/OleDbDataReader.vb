' Stand-in for System.Data.OleDb.OleDbDataReader over a SQLite reader: columns by name without
' regard to case (Dr("Col") and Dr!Col), NULL as DBNull.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Implements IDisposable

        Friend ReadOnly Inner As SqliteDataReader
        Private ReadOnly Ordinals As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal reader As SqliteDataReader)
            Inner = reader
            For i As Integer = 0 To reader.FieldCount - 1
                If Not Ordinals.ContainsKey(reader.GetName(i)) Then Ordinals.Add(reader.GetName(i), i)
            Next
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        ''' <summary>
        ''' Only this indexer by name exists here, while the real OleDbDataReader also reads by
        ''' column number, through Item(Integer), GetString, GetInt32 and the like.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim i As Integer
                If Not Ordinals.TryGetValue(name, i) Then Throw New IndexOutOfRangeException(name)
                Return Inner.GetValue(i)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
