Public Class frmWB
    ''' <summary>
    ''' Maximizes the window, then starts navigation to the DataCon.WBURL address; the page loads
    ''' asynchronously, so the caption is set later by the handler below.
    ''' </summary>
    Private Sub frmWB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        webBrowser1.Navigate(DataCon.WBURL)
    End Sub
    ''' <summary>
    ''' Replaces the "frmWB" placeholder caption whenever the loaded page reports a new title.
    ''' </summary>
    Private Sub webBrowser1_DocumentTitleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles webBrowser1.DocumentTitleChanged

        ' Set form title.
        Me.Text = webBrowser1.DocumentTitle

    End Sub
End Class
