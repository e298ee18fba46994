' Stand-in for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder over SQLite:
' Fill adds the select's rows (and any missing columns) to a DataTable.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim Dr As OleDbDataReader = SelectCommand.ExecuteReader()
            Dim Count As Integer = 0
            For i As Integer = 0 To Dr.Inner.FieldCount - 1
                If Not dataTable.Columns.Contains(Dr.Inner.GetName(i)) Then dataTable.Columns.Add(Dr.Inner.GetName(i), GetType(Object))
            Next
            While Dr.Read()
                Dim Row As DataRow = dataTable.NewRow()
                For i As Integer = 0 To Dr.Inner.FieldCount - 1
                    Row(Dr.Inner.GetName(i)) = Dr.Inner.GetValue(i)
                Next
                dataTable.Rows.Add(Row)
                Count += 1
            End While
            Dr.Close()
            Return Count
        End Function
    End Class

    ' Jet's builder makes the insert, update and delete commands for an adapter; the program
    ' only attaches it and writes through its own commands, so it holds the adapter alone.
    Public Class OleDbCommandBuilder
        Public ReadOnly Property DataAdapter As OleDbDataAdapter

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            DataAdapter = adapter
        End Sub
    End Class

End Namespace
