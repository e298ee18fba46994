Imports DevExpress.XtraEditors

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private WithEvents rgbiThemes As DevExpress.XtraBars.RibbonGalleryBarItem

    Private Sub ClientPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ClientPanel.Paint
    End Sub

    ''' <summary>
    ''' Runs once the form is disposed, so the controls read below still hold their last values. It
    ''' copies the skin, volume, sura and ayat position into strings and writes them, with the view,
    ''' title and S_ settings, into sysdef. Only then does it close Con and dispose Splash; the
    ''' update needs Con open, so that order must hold.
    ''' </summary>
    Private Sub frmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' All four are Strings, so the numeric volume and index are converted to text on
        ' assignment and stored in that form.
        Dim SkinName, SV, SLSN, SLAN As String
        SkinName = DefaultLookAndFeel1.LookAndFeel.SkinName '// Skin 
        SV = PlayVolume.Value '// Volume
        ' SelectedIndex is zero-based, so the first sura (index 0) is saved as 1; with nothing
        ' selected the index is -1 and 0 is saved.
        SLSN = SuraList.SelectedIndex + 1 '// Last Sura Number
        ' The ayat is taken from the list's text as shown, not from an index.
        SLAN = SIAyatsList.Text '// Last Ayat Number

        ' * Save config *
        Dim com As New OleDb.OleDbCommand
        com.Connection = Con
        ' OLE DB binds the ? markers by position, not by the names given to AddWithValue, so the
        ' parameters below must be added in exactly this column order. Only the row with SDNo 1 is
        ' updated; if it is absent, nothing is saved and no error is raised.
        com.CommandText = "Update sysdef Set LSkinName=?,LVolume=?,LSuraNo=?,LAyatNo=?,ViewName=?,ContentTitle=?,SearResuPerPage=?,DefaQir=?,DefaAF=?,AFPath=? Where SDNo=1"
        com.Parameters.AddWithValue("@LSkinName", SkinName)
        com.Parameters.AddWithValue("@LVolume", SV)
        com.Parameters.AddWithValue("@LSuraNo", SLSN)
        com.Parameters.AddWithValue("@LAyatNo", SLAN)
        com.Parameters.AddWithValue("@ViewName", ViewName.Text)
        com.Parameters.AddWithValue("@ContentTitle", ContentTitle.Text)
        ' The S_ values are written as they stand at close time, without checks.
        com.Parameters.AddWithValue("@SearResuPerPage", S_SearResuPerPage)
        com.Parameters.AddWithValue("@DefaQir", S_DefaQir)
        com.Parameters.AddWithValue("@DefaAF", S_DefaAF)
        com.Parameters.AddWithValue("@AFPath", S_AFPath)
        ' Any failure of the update is discarded, so closing continues and the settings from this
        ' session are simply not stored.
        Try
            com.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' Con.Close and Splash.Dispose share one Try: if closing the connection throws, the splash
        ' screen is not disposed, and the exception is discarded either way.
        Try
            Con.Close()
            Splash.Dispose()
        Catch ex As Exception
        End Try
    End Sub


End Class
