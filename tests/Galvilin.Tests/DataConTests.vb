' DataCon and Find_VU as the program calls them.
Public Class DataConTests

    <Fact>
    Public Sub CountArabicWordsCountsWordBreaksAndTheLastCharacter()
        Galvilin.DataCon.CountArabicWords("بسم الله")
        Assert.Equal("2", Galvilin.DataCon.TotalNoWords)
    End Sub

End Class
