Imports System.Data.OleDb
Module Find_VU
    Dim Dr As OleDbDataReader = Nothing
    Dim Cm As New OleDbCommand
    Public Function CheckContentTitle(ByVal CheckTitle As String) As Boolean
        ' A new command each call keeps parameters from piling up on the shared Cm across calls.
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select * From ContentsMaster where ContentTitle=?"
        ' Nothing is sent as an empty string.
        Cm.Parameters.AddWithValue("@ContentTitle", If(CheckTitle, ""))
        Dr = Cm.ExecuteReader()

        ' Only the first matching row is read and True returned; with no match, the shared
        ' settings keep their earlier values and False is returned.
        If Dr.Read Then
            Mem_AlignmentOrder = Dr.Item("AlignmentOrder")
            Mem_ContentLanguage = Dr.Item("ContentLanguage")
            CheckContentTitle = True
        End If
        Dr.Close()
    End Function
    Public Function CheckFontSpec(ByVal CheckFont As String) As Boolean

    End Function
End Module
