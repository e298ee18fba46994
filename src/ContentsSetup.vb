Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Edits the numbered display rows stored in ContentsSetup for one content title at a time. Load
''' fills the column pickers from ContentsMaster and AddonBooksInfo and then calls RefreshP, which
''' works out the next free row number, clears the editors, reloads the grid through FillGrid and
''' rebuilds the title list. Whether EntryNo is enabled acts as the mode flag. Enabled means a new
''' row, so SaveP inserts and ShowRecordP may look up a row. Disabled means ShowRecordP has loaded
''' an existing row, so SaveP updates it. The fields Cm and Dr are shared by every method and
''' replaced before each query.
''' </summary>
Public Class ContentsSetup

    Dim Cm As New OleDbCommand
    Dim Dr As OleDbDataReader

    ''' <summary>
    ''' Adapter and table used by FillGrid; MainDTable is the grid's DataSource and is reused across
    ''' refreshes.
    ''' </summary>
    Dim MainDAdpt As OleDbDataAdapter
    Dim MainComBuild As OleDbCommandBuilder
    Dim MainDSet As New DataSet
    Dim MainDTable As New DataTable

    Private Sub ContentsSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon
        Me.MinimumSize = Me.Size
        ' The design-time placeholder items are cleared so the lists hold only "None" plus the
        ' titles read from the database.
        Column1Content.Properties.Items.Clear()
        Column2Content.Properties.Items.Clear()
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select DISTINCT ContentTitle From ContentsMaster"
        Dr = Cm.ExecuteReader

        ' "None" goes first in both lists because RefreshP resets both columns to it and SaveP
        ' treats it as "no content".
        Column1Content.Properties.Items.Add("None")
        Column2Content.Properties.Items.Add("None")

        Do While Dr.Read
            Column1Content.Properties.Items.Add(Dr("ContentTitle").ToString)
            Column2Content.Properties.Items.Add(Dr("ContentTitle").ToString)
        Loop
        Dr.Close()

        'Addons List
        Cm.CommandText = "Select DISTINCT BookTitle From AddonBooksInfo order by BookTitle"
        Dr = Cm.ExecuteReader
        Do While Dr.Read
            ' The "Add-ons: " prefix keeps add-on books apart from master titles in the saved
            ' column content.
            Column1Content.Properties.Items.Add("Add-ons: " & Dr("BookTitle").ToString)
            Column2Content.Properties.Items.Add("Add-ons: " & Dr("BookTitle").ToString)
        Loop
        Dr.Close()

        'Content Titles
        ContentTitle.Properties.Items.Clear()
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select DISTINCT ContentTitle From ContentsSetup"
        Dr = Cm.ExecuteReader
        Do While Dr.Read
            ContentTitle.Properties.Items.Add(Dr("ContentTitle").ToString)
        Loop
        Dr.Close()
        ' The first title is chosen as a default, but the main form's current title takes priority
        ' when it is not blank.
        If ContentTitle.Properties.Items.Count > 0 Then ContentTitle.SelectedIndex = 0

        If frmMain.ContentTitle.Text.Trim <> "" Then ContentTitle.Text = frmMain.ContentTitle.Text

        RefreshP()

    End Sub

    ''' <summary>
    ''' Puts the form in new-row mode for the current title. It does not save, so any unsaved edits
    ''' are discarded.
    ''' </summary>
    Private Sub RefreshP()
        Dim SavedTitle As String
        SavedTitle = ContentTitle.Text


        ' Defaults to 1 when the title has no rows, because Max returns one row holding DBNull.
        ' Otherwise the next number is the max plus 1: a max of 4 gives "4" + 1 = 5.
        EntryNo.Text = 1
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select Max(EntryNo) as MaxEntryNo From ContentsSetup where ContentTitle=?"
        Cm.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
        Dr = Cm.ExecuteReader
        If Dr.Read Then
            If Not IsDBNull(Dr("MaxEntryNo")) Then
                EntryNo.Text = Dr("MaxEntryNo").ToString + 1
            End If
        End If
        Dr.Close()

        Column1Content.Text = "None"
        Column1ShowRef.Checked = False

        Column2Content.Text = "None"
        Column2ShowRef.Checked = False
        

        ' The grid is filled before the title list is rebuilt, using ContentTitle.Text as it is at
        ' this point.
        FillGrid()
        ' Re-enabling EntryNo returns the form to insert mode after an edit or delete.
        EntryNo.Enabled = True

        ContentTitle.Properties.Items.Clear()
        Cm = New OleDbCommand
        Cm.Connection = Con
        Cm.CommandText = "Select DISTINCT ContentTitle From ContentsSetup"
        Dr = Cm.ExecuteReader
        Do While Dr.Read
            ContentTitle.Properties.Items.Add(Dr("ContentTitle").ToString)
        Loop
        Dr.Close()

        ' SavedTitle is written back after the list is rebuilt, so the title being
        ' edited stays selected. This also holds for a new title that has no rows yet.
        ContentTitle.Text = SavedTitle
        EntryNo.Focus()

    End Sub
    Sub FillGrid()
        Dim SqlText As String

        SqlText = "Select EntryNo, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef from ContentsSetup where ContentTitle=? order by EntryNo"

        ' The command builder is attached to this adapter. The grid itself stays read-only, and
        ' all writes go through SaveP and DeleteP.
        MainDAdpt = New OleDbDataAdapter(SqlText, Con)
        MainDAdpt.SelectCommand.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
        MainComBuild = New OleDbCommandBuilder(MainDAdpt)

        ' Clearing before Fill keeps rows from the previous title from piling up in the shared
        ' table.
        MainDTable.Clear()
        MainDAdpt.Fill(MainDTable)
        Dtg.DataSource = MainDTable

        Dtg.ReadOnly = True
        With Dtg
            ' Column indexes follow the order of the SELECT list, so changing that list means
            ' updating these lines.
            .Columns(0).HeaderText = "Entry #"
            .Columns(1).HeaderText = "Column1 Content"
            .Columns(2).HeaderText = "Column1 Show Ref."
            .Columns(3).HeaderText = "Column2 Content"
            .Columns(4).HeaderText = "Column2 Show Ref."

            ' The widths split the grid width minus 20 pixels by percentages that add up to 100.
            ' With a width of 569, the first column is 549 / 100 * 14 = 76.86, which rounds to 77.
            .Columns(0).Width = (Dtg.Width - 20) / 100 * 14
            .Columns(1).Width = (Dtg.Width - 20) / 100 * 23
            .Columns(2).Width = (Dtg.Width - 20) / 100 * 20
            .Columns(3).Width = (Dtg.Width - 20) / 100 * 23
            .Columns(4).Width = (Dtg.Width - 20) / 100 * 20

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

    End Sub


    ''' <summary>
    ''' Runs only in new-row mode. If the typed number already exists for this title, it loads that
    ''' row and disables EntryNo, which switches SaveP to update. If no row matches, the editors
    ''' stay as they are.
    ''' </summary>
    Private Sub ShowRecordP()
        If EntryNo.Enabled Then
            Cm = New OleDbCommand
            Cm.Connection = Con

            Cm.CommandText = "Select * From ContentsSetup Where ContentTitle=? and EntryNo=?"
            Cm.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
            Cm.Parameters.AddWithValue("@EntryNo", Val(EntryNo.Text))
            Dr = Cm.ExecuteReader
            If Dr.Read Then
                Column1Content.Text = Dr("Column1Content").ToString
                Column1ShowRef.Checked = Dr("Column1ShowRef")

                Column2Content.Text = Dr("Column2Content").ToString
                Column2ShowRef.Checked = Dr("Column2ShowRef")
                

                Column1Content.Focus()
                EntryNo.Enabled = False

            End If
            Dr.Close()
        End If
    End Sub
    ''' <summary>
    ''' The checks run in order and stop at the first failure. Column1 must have content other than
    ''' "None".
    ''' </summary>
    Private Sub SaveP()
        Dim DisplayCols As Integer
        Dim SqlText As String


        If ContentTitle.Text.Trim = "" Then
            MsgBox("Please Check... View Name is Blank")
        ElseIf Not IsNumeric(EntryNo.Text) Then
            MsgBox("Invalid Entry #")
        ElseIf Column1Content.Text.Trim = "None" Then
            MsgBox("Selecting Content is compulsory in Column1")
        Else

            ' DisplayColumns is 2 only when Column2 has content other than "None".
            DisplayCols = 1
            If Column2Content.Text.Trim <> "None" Then
                DisplayCols = 2
            End If

            Cm = New OleDbCommand
            Cm.Connection = Con

            ' OLE DB binds ? placeholders by position, not by name. The parameters must therefore
            ' be added in the same order as the ? marks. That is why the update adds ContentTitle
            ' and EntryNo last, to match its WHERE clause.
            If EntryNo.Enabled Then
                SqlText = "Insert Into ContentsSetup(ContentTitle,EntryNo,DisplayColumns,Column1Content,Column1ShowRef,Column2Content,Column2ShowRef) Values(?,?,?,?,?,?,?)"
                Cm.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
                Cm.Parameters.AddWithValue("@EntryNo", CDbl(EntryNo.Text))
                Cm.Parameters.AddWithValue("@DisplayColumns", DisplayCols)
                Cm.Parameters.AddWithValue("@Column1Content", Column1Content.Text)
                Cm.Parameters.AddWithValue("@Column1ShowRef", Column1ShowRef.Checked)
                Cm.Parameters.AddWithValue("@Column2Content", Column2Content.Text)
                Cm.Parameters.AddWithValue("@Column2ShowRef", Column2ShowRef.Checked)
            Else
                SqlText = "Update ContentsSetup Set DisplayColumns=?,Column1Content=?,Column1ShowRef=?,Column2Content=?,Column2ShowRef=? Where ContentTitle=? and EntryNo=?"
                Cm.Parameters.AddWithValue("@DisplayColumns", DisplayCols)
                Cm.Parameters.AddWithValue("@Column1Content", Column1Content.Text)
                Cm.Parameters.AddWithValue("@Column1ShowRef", Column1ShowRef.Checked)
                Cm.Parameters.AddWithValue("@Column2Content", Column2Content.Text)
                Cm.Parameters.AddWithValue("@Column2ShowRef", Column2ShowRef.Checked)
                Cm.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
                Cm.Parameters.AddWithValue("@EntryNo", CDbl(EntryNo.Text))

            End If

            Cm.CommandText = SqlText

            ' Any exception is reported only with a generic message. The editors keep their values
            ' so the user can try again, and RefreshP runs only on success.
            Try
                Cm.ExecuteNonQuery()
                MsgBox("Saved Seccessful!")
                RefreshP()
            Catch
                MsgBox("Saving Failed...")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Deletes the row whose number is currently in EntryNo for the current title, whether or not
    ''' it was loaded first. If no row matches, the statement affects nothing and the success
    ''' message still shows.
    ''' </summary>
    Private Sub DeleteP()
        Dim Answer As String = ""
        ' This local Cm hides the shared field, so the command built here does not replace the
        ' form's shared command.
        Dim Cm As OleDbCommand

        Answer = MsgBox("Are You Sure you want to Delete This Record?", MsgBoxStyle.YesNo, "Question")
        If Answer = vbYes Then
            'Start Deleting Now on the basis of record number laoded 
            Cm = New OleDbCommand("Delete From ContentsSetup Where ContentTitle=? and EntryNo=?", Con)
            Cm.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
            Cm.Parameters.AddWithValue("@EntryNo", Val(EntryNo.Text))
            Try
                Cm.ExecuteNonQuery()
                MsgBox("Deleted Seccessful!")
                RefreshP()
            Catch
                MsgBox("Deleting Failed...")
            End Try
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveP()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshP()
    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        DeleteP()
    End Sub

    Private Sub EntryNo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryNo.EditValueChanged

    End Sub

    ''' <summary>
    ''' Leaving the row number box is what loads an existing row for editing.
    ''' </summary>
    Private Sub EntryNo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryNo.Leave
        ShowRecordP()
    End Sub

    Private Sub Dtg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dtg.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a row copies its Entry # into EntryNo. EntryNo is re-enabled first so that
    ''' ShowRecordP's guard lets it run even while another row is loaded. When there is no current
    ''' row, reading the cell throws, and the user is asked to select a record.
    ''' </summary>
    Private Sub Dtg_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dtg.CellDoubleClick
        Try
            EntryNo.Text = Dtg.Item(0, Dtg.CurrentCellAddress.Y).Value.ToString
            EntryNo.Enabled = True
            ShowRecordP()
        Catch ex As Exception
            MsgBox("Please Select Record to Edit")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Leaving the title box always calls RefreshP, which reloads the grid and the next row number
    ''' for the new title and resets the editors.
    ''' </summary>
    Private Sub ContentTitle_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentTitle.Leave
        RefreshP()

    End Sub

    Private Sub ContentTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentTitle.SelectedIndexChanged

    End Sub


    
End Class
