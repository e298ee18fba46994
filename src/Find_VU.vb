Imports System.Data.OleDb
Module Find_VU
    Dim Dr As OleDbDataReader = Nothing
    Dim Cm As New OleDbCommand
    Public Function CheckContentTitle(ByVal CheckTitle As String) As Boolean
        ' A new command each call keeps parameters from piling up on the shared Cm across calls.
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select * From ContentsMaster where ContentTitle=?"
        ' OleDb binds by position to the ?, so the name is only a label; Nothing is sent as an
        ' empty string.
        Cm.Parameters.AddWithValue("@ContentTitle", If(CheckTitle, ""))
        Dr = Cm.ExecuteReader()

        ' Only the first matching row is read and True returned; with no match, the shared
        ' settings keep their earlier values and False is returned.
        If Dr.Read Then
            Mem_AlignmentOrder = CType(Dr.Item("AlignmentOrder"), String)
            Mem_ContentLanguage = CType(Dr.Item("ContentLanguage"), String)
            CheckContentTitle = True
        End If
        Dr.Close()
    End Function
    Public Function CheckFontSpec(ByVal CheckFont As String) As Boolean

    End Function
End Module
