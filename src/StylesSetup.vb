Imports System.Data.OleDb

Public Class StylesSetup
    ''' <summary>
    ''' Shared by RefreshP, ShowRecordP, SaveP and AddStyleParameters; each of the first three
    ''' replaces it with a new command, so parameters never carry over from an earlier query.
    ''' </summary>
    Dim Cm As New OleDbCommand
    ''' <summary>
    ''' Holds the most recent reader opened by RefreshP or ShowRecordP.
    ''' </summary>
    Dim Dr As OleDbDataReader

    ''' <summary>
    ''' A name left in DataCon.Mem_ViewName opens that style straight in edit mode; otherwise the
    ''' form starts with a blank new style.
    ''' </summary>
    Private Sub StylesSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon
        ' Keeps the window from shrinking below its designed size.
        Me.MinimumSize = Me.Size
        If DataCon.Mem_ViewName.Trim = "" Then
            RefreshP()
        Else
            ViewName.Text = DataCon.Mem_ViewName
            ShowRecordP()
            ' Cleared after use so the next opening of the form, without a preset name, falls back
            ' to RefreshP.
            DataCon.Mem_ViewName = ""
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list of style names and resets every option to its default; re-enabling ViewName
    ''' puts the form back in insert mode.
    ''' </summary>
    Private Sub RefreshP()
        ViewName.Properties.Items.Clear()
        Cm = New OleDbCommand
        Cm.Connection = DataCon.Con
        Cm.CommandText = "Select DISTINCT ViewName From ViewPrimery"
        Dr = Cm.ExecuteReader
        While Dr.Read
            ViewName.Properties.Items.Add(Dr("ViewName").ToString)
        End While
        Dr.Close()

        ' A single space, which SaveP's Trim check treats as blank, so a name must be typed or
        ' picked before saving.
        ViewName.Text = " "
        ShowTableBorders.Checked = True
        SaperateAyatByHL.Checked = False
        ArabicFontName.Text = "Al Qalam Quran 2"
        ' The default sizes 5, 4 and 3 lie inside the 1 to 7 range that SaveP accepts.
        ArabicFontSize.Text = 5
        ArabicFontStyle.Text = "Normal"
        UrduFontName.Text = "Nafees Web Naskh"
        UrduFontSize.Text = 4
        EnglishFontName.Text = "Arial"
        EnglishFontSize.Text = 3
        ShowSideCorners.Checked = True
        ' Selects the first corner image, corner1.
        CornerFileName.SelectedIndex = 0
        ArabicSpace.Text = "Normal"

        ViewName.Enabled = True
        ViewName.Focus()
    End Sub

    ''' <summary>
    ''' Runs only in insert mode; when the name matches a stored row, it fills the editors and
    ''' disables ViewName, which switches SaveP to an update. An unknown name leaves the form in
    ''' insert mode for a new style.
    ''' </summary>
    Private Sub ShowRecordP()
        If ViewName.Enabled = True Then
            Cm = New OleDbCommand
            Cm.Connection = DataCon.Con
            Cm.CommandText = "Select * From ViewPrimery where ViewName=?"
            Cm.Parameters.AddWithValue("@ViewName", ViewName.Text)
            Dr = Cm.ExecuteReader
            If Dr.Read Then
                ShowTableBorders.Checked = Dr("ShowTableBorders")
                SaperateAyatByHL.Checked = Dr("SaperateAyatByHL")
                ArabicFontName.Text = Dr("ArabicFontName")
                ArabicFontSize.Text = Dr("ArabicFontSize").ToString
                ArabicFontStyle.Text = Dr("ArabicFontStyle").ToString
                UrduFontName.Text = Dr("UrduFontName").ToString
                UrduFontSize.Text = Dr("UrduFontSize").ToString
                EnglishFontName.Text = Dr("EnglishFontName").ToString
                EnglishFontSize.Text = Dr("EnglishFontSize").ToString
                ShowSideCorners.Checked = Dr("ShowSideCorners")
                CornerFileName.Text = Dr("CornerFileName").ToString
                ArabicSpace.Text = Dr("ArabicSpace").ToString
                ShowTableBorders.Focus()
                ViewName.Enabled = False
            End If
            Dr.Close()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order (name, blanks, then each size); the first failure shows a message and
    ''' nothing is written. For example, an Urdu size of 8 stops here with "Invalid Urdu Font Size".
    ''' </summary>
    Private Sub SaveP()
        Dim Sq As String

        If ViewName.Text.Trim = "" Then
            MsgBox("Please Write View Name")
            Exit Sub
        End If

        If ArabicFontSize.Text.Trim = "" Or ArabicFontStyle.Text.Trim = "" Or UrduFontName.Text.Trim = "" Or ArabicFontName.Text.Trim = "" Or UrduFontSize.Text.Trim = "" Or EnglishFontName.Text.Trim = "" Or EnglishFontSize.Text.Trim = "" Then
            MsgBox("Please check... Some options are blank or invalid")
            Exit Sub
        End If

        ' The size text is compared with the numbers 1 and 7 by VB's implicit conversion, so "7"
        ' passes and "0" fails.
        If Not IsNumeric(ArabicFontSize.Text) OrElse ArabicFontSize.Text < 1 OrElse ArabicFontSize.Text > 7 Then
            MsgBox("Invalid Arabic Font Size")
            Exit Sub
        End If

        If Not IsNumeric(UrduFontSize.Text) OrElse UrduFontSize.Text < 1 OrElse UrduFontSize.Text > 7 Then
            MsgBox("Invalid Urdu Font Size")
            Exit Sub
        End If

        If Not IsNumeric(EnglishFontSize.Text) OrElse EnglishFontSize.Text < 1 OrElse EnglishFontSize.Text > 7 Then
            MsgBox("Invalid English Font Size")
            Exit Sub
        End If

        Cm = New OleDbCommand
        Cm.Connection = DataCon.Con
        ' OleDb matches parameters to the ? marks by position, not name. For an insert ViewName is
        ' added first; for an update it comes last, matching the WHERE clause.
        If ViewName.Enabled = True Then
            Sq = "Insert Into ViewPrimery(ViewName,ShowTableBorders,SaperateAyatByHL,ArabicFontName,ArabicFontSize,ArabicFontStyle,UrduFontName,UrduFontSize,EnglishFontName,EnglishFontSize,ShowSideCorners,CornerFileName,ArabicSpace) Values(?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Cm.Parameters.AddWithValue("@ViewName", ViewName.Text)
            AddStyleParameters()
        Else
            Sq = "Update ViewPrimery Set ShowTableBorders=?,SaperateAyatByHL=?,ArabicFontName=?,ArabicFontSize=?,ArabicFontStyle=?,UrduFontName=?,UrduFontSize=?,EnglishFontName=?,EnglishFontSize=?,ShowSideCorners=?,CornerFileName=?,ArabicSpace=? Where ViewName=?"
            AddStyleParameters()
            Cm.Parameters.AddWithValue("@ViewName", ViewName.Text)
        End If

        Cm.CommandText = Sq
        Try
            Cm.ExecuteNonQuery()
            MsgBox("Saved Seccessful! Please restart software to apply changes")
            ' After a successful save the form returns to insert mode with defaults.
            RefreshP()
        Catch
            MsgBox("Saving Failed...")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the twelve option values in the same column order both SQL statements list them. Sizes
    ''' go in as Double, and the check boxes go in as Boolean.
    ''' </summary>
    Private Sub AddStyleParameters()
        Cm.Parameters.AddWithValue("@ShowTableBorders", ShowTableBorders.Checked)
        Cm.Parameters.AddWithValue("@SaperateAyatByHL", SaperateAyatByHL.Checked)
        Cm.Parameters.AddWithValue("@ArabicFontName", ArabicFontName.Text)
        Cm.Parameters.AddWithValue("@ArabicFontSize", CDbl(ArabicFontSize.Text))
        Cm.Parameters.AddWithValue("@ArabicFontStyle", ArabicFontStyle.Text)
        Cm.Parameters.AddWithValue("@UrduFontName", UrduFontName.Text)
        Cm.Parameters.AddWithValue("@UrduFontSize", CDbl(UrduFontSize.Text))
        Cm.Parameters.AddWithValue("@EnglishFontName", EnglishFontName.Text)
        Cm.Parameters.AddWithValue("@EnglishFontSize", CDbl(EnglishFontSize.Text))
        Cm.Parameters.AddWithValue("@ShowSideCorners", ShowSideCorners.Checked)
        Cm.Parameters.AddWithValue("@CornerFileName", CornerFileName.Text)
        Cm.Parameters.AddWithValue("@ArabicSpace", ArabicSpace.Text)
    End Sub

    ''' <summary>
    ''' Deletes whatever name is in ViewName, in either mode, using a local command rather than the
    ''' shared field. Any answer other than Yes leaves the row in place.
    ''' </summary>
    Private Sub DeleteP()
        Dim Confirmation As String
        Confirmation = MsgBox("Are You Sure you want to Delete This Record?", MsgBoxStyle.YesNo, "Question")
        If Confirmation = vbYes Then
            Dim Cm As New OleDbCommand("Delete From ViewPrimery Where ViewName=?", DataCon.Con)
            Cm.Parameters.AddWithValue("@ViewName", ViewName.Text)
            Try
                Cm.ExecuteNonQuery()
                MsgBox("Deleted Seccessful! Please restart software to apply changes")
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

    ''' <summary>
    ''' This button is captioned Delete.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        DeleteP()
    End Sub

    ''' <summary>
    ''' Leaving the name box after typing or picking an existing style loads it; once ViewName is
    ''' disabled, this has no effect.
    ''' </summary>
    Private Sub ViewName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewName.Leave
        ShowRecordP()
    End Sub

    ''' <summary>
    ''' Also fires when RefreshP or ShowRecordP set the box, so the corner picker tracks loaded
    ''' values.
    ''' </summary>
    Private Sub ShowSideCorners_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowSideCorners.CheckedChanged
        CornerFileName.Enabled = ShowSideCorners.Checked
    End Sub

    ''' <summary>
    ''' ViewName is re-enabled before the index changes so ShowRecordP passes its insert-mode check
    ''' and loads the neighbouring style. At index 0, or with a typed name not in the list (index
    ''' -1), nothing happens.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        If ViewName.SelectedIndex > 0 Then
            ViewName.Enabled = True
            ViewName.SelectedIndex = ViewName.SelectedIndex - 1
            ShowRecordP()
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' With a typed name not in the list the index is -1, which is below Count - 1, so Next
        ' jumps to the first style.
        If ViewName.SelectedIndex < (ViewName.Properties.Items.Count - 1) Then
            ViewName.Enabled = True
            ViewName.SelectedIndex = ViewName.SelectedIndex + 1
            ShowRecordP()
        End If
    End Sub

    Private Sub PanelControl3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl3.Paint

    End Sub
End Class
