' frmAbout as frmMain opens it: a dialog with the program's title and version that OK closes.
Imports Galvilin

Public Class frmAboutTests

    <Fact>
    Public Sub ShowsTheTitleAndVersionAndOKClosesIt()
        FreshDatabase()
        Dim F As New frmAbout
        Dim Shown As String = ""
        ' ShowDialog blocks until the dialog closes, so this timer ticks inside its modal loop,
        ' reads the labels and clicks OK. Stopping it first keeps it to one run.
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               T.Stop()
                               Shown = F.lblTitle.Text & " " & F.lblVersion.Text
                               F.btnOK.PerformClick()
                           End Sub
        T.Start()
        Dim Result As DialogResult = F.ShowDialog()
        T.Dispose()
        Assert.Equal(DialogResult.OK, Result)
        ' The version comes from the program's assembly.
        Assert.Equal("Galvilin Version " & GetType(frmAbout).Assembly.GetName().Version.ToString, Shown)
        Assert.False(F.Visible)
        F.Dispose()
    End Sub

End Class
