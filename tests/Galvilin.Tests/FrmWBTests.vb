' The product-page window as frmMain's btnOtherProducts opens it.
Imports Galvilin

''' <summary>
''' Points DataCon.WBURL at the local products page and shows frmWB. It waits up to five seconds for
''' the caption to take the page's title, then counts the page's links.
''' </summary>
Public Class FrmWBTests

    <Fact>
    Public Sub OpensThePageAndTakesItsTitleAsCaption()
        FreshDatabase()
        DataCon.WBURL = DataCon.CurDirPath & "\Other Products\index.html"
        Using F As New frmWB
            F.Show()
            Dim Until As Date = Now.AddSeconds(5)
            Do While F.Text <> "Other Products" AndAlso Now < Until
                Pump()
            Loop
            Assert.Equal("Other Products", F.Text)
            Assert.Equal(13, F.Controls.OfType(Of WebBrowser).Single.Document.Links.Count)
        End Using
    End Sub

End Class
