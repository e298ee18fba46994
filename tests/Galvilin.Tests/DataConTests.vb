' DataCon and Find_VU as the program calls them.
Imports Galvilin

''' <summary>
''' Calls DataCon's shared text routines, its settings loader and Find_VU's title lookup directly,
''' and checks the shared fields they leave behind. CountArabicWords returns nothing here; its
''' totals, as strings, and its derived texts are read from DataCon afterwards, so each call
''' overwrites the previous one. The settings and title tests read the database, so they start from
''' FreshDatabase. The SysDef test rewrites the settings row between loads to see each audio-folder
''' choice.
''' </summary>
Public Class DataConTests

    <Fact>
    Public Sub CountArabicWordsCountsLettersSignsAndWordBreaks()
        DataCon.CountArabicWords("بِسْمِ اللّٰهِ")
        ' Seven letters, six marks split five and one between the Aerabs and TashMads totals, and
        ' one space make up the 14 characters.
        Assert.Equal({"2", "7", "5", "1", "14"}, {DataCon.TotalNoWords, DataCon.TotalNoLetters, DataCon.TotalNoAerabs, DataCon.TotalNoTashMads, DataCon.TotalNoChars})
        ' ProofText puts a dash between words, EnhancedText widens the gap to two spaces, and
        ' calcArabicWithoutAerab strips every mark.
        Assert.Equal("بِسْمِ – اللّٰهِ", DataCon.ProofText)
        Assert.Equal("بِسْمِ  اللّٰهِ", DataCon.EnhancedText)
        Assert.Equal("بسم الله", DataCon.calcArabicWithoutAerab)
    End Sub

    <Fact>
    Public Sub CountArabicWordsSkipsDoubledSpacesAndSpacesBeforeASign()
        DataCon.CountArabicWords("بسم  الله")
        ' Both spaces of a doubled gap are counted as ignored, and the text then counts as a
        ' single word.
        Assert.Equal({"1", "2"}, {DataCon.TotalNoWords, DataCon.TotalNoIgnore})
        DataCon.CountArabicWords("قل ۚ")
        ' A space before the pause sign is ignored too, and the sign is counted as an Alamat.
        Assert.Equal({"1", "1", "1"}, {DataCon.TotalNoWords, DataCon.TotalNoAlamats, DataCon.TotalNoIgnore})
    End Sub

    <Fact>
    Public Sub CountArabicWordsCountsATrailingSpaceAsABreak()
        DataCon.CountArabicWords("بسم ")
        ' A trailing space counts as a break, so one word reads as two; empty text gives zero.
        Assert.Equal({"2", "1"}, {DataCon.TotalNoWords, DataCon.TotalNoSpace})
        DataCon.CountArabicWords("")
        Assert.Equal("0", DataCon.TotalNoWords)
    End Sub

    <Fact>
    Public Sub CountArabicWordsTakesAHamzaMarkAtTheStartOfTheText()
        DataCon.CountArabicWords("ٔب")
        ' A hamza mark at the very start counts as a UDHamza but not as a conjunct, while ؤ counts
        ' as both.
        Assert.Equal({"1", "0"}, {DataCon.TotalNoUDHamza, DataCon.TotalNoConjuct})
        DataCon.CountArabicWords("ؤ")
        Assert.Equal({"1", "1"}, {DataCon.TotalNoUDHamza, DataCon.TotalNoConjuct})
    End Sub

    <Fact>
    Public Sub GnSrStStripsSignsFoldsLetterFormsAndDropsSpaces()
        ' Marks and spaces are dropped and letter forms folded (ه to ہ, ك to ک, آ to ا, ئ to ی);
        ' Latin text is lowercased and its punctuation removed.
        Assert.Equal("بسماللہ", DataCon.GnSrSt("بِسْمِ اللّٰهِ"))
        Assert.Equal("کتب", DataCon.GnSrSt("كِتٰبٌ"))
        Assert.Equal("الکتابی", DataCon.GnSrSt("آلْكتابِ ئ"))
        Assert.Equal("alkitab", DataCon.GnSrSt("Al Kitab!"))
    End Sub

    <Fact>
    Public Sub UrduAndEnglishDigitsConvertBothWays()
        Assert.Equal("123 آیت", DataCon.UrduNumToEng("۱۲۳ آیت"))
        Assert.Equal("۱۱۴", DataCon.EngNumToUrdu("114"))
    End Sub

    <Fact>
    Public Sub SysDefRetriveLoadsTheSettingsAndPicksTheAudioFolders()
        Dim Dir As String = FreshDatabase()
        DataCon.SysDefRetrive()
        Assert.Equal("Medium Fonts", DataCon.S_ViewName)
        Assert.Equal("Caramel", DataCon.S_LSkinName)
        Assert.Equal(50, DataCon.S_LVolume)
        ' With the seeded settings, the audio folders sit under the fresh database's folder and
        ' are joined with a backslash.
        Assert.Equal(Dir & "\Audio\ABF", DataCon.ABFDIR)
        Assert.Equal("\", DataCon.AudFolSap)

        ' DefaAF=1 takes AFPath as the root and still joins with a backslash, even though this
        ' path uses forward slashes.
        Sql("Update SysDef Set DefaAF=1, AFPath=?, LSuraNo=2", "/media/q")
        DataCon.SysDefRetrive()
        Assert.Equal({"/media/q\ABF", "/media/q\ASF", "/media/q\TKI", "\"}, {DataCon.ABFDIR, DataCon.ASFDIR, DataCon.TKIDIR, DataCon.AudFolSap})
        Assert.Equal(2, DataCon.S_LSuraNo)

        ' DefaAF=2 switches the folders to a web address, so the separator becomes a forward
        ' slash.
        Sql("Update SysDef Set DefaAF=2")
        DataCon.SysDefRetrive()
        Assert.StartsWith("http://", DataCon.TKIDIR)
        Assert.Equal("/", DataCon.AudFolSap)
    End Sub

    <Fact>
    Public Sub CheckContentTitleSetsAlignmentAndLanguageOfAKnownTitleOnly()
        FreshDatabase()
        Assert.True(Find_VU.CheckContentTitle("English Transliteration"))
        Assert.Equal({"ltr", "English"}, {DataCon.Mem_AlignmentOrder, DataCon.Mem_ContentLanguage})
        ' A title that is not found returns False and leaves the remembered alignment and language
        ' untouched.
        Assert.False(Find_VU.CheckContentTitle("No such title"))
        Assert.Equal({"ltr", "English"}, {DataCon.Mem_AlignmentOrder, DataCon.Mem_ContentLanguage})
        ' The lookup ignores case.
        Find_VU.CheckContentTitle("urdu translation - kanz-ul-iman")
        Assert.Equal({"rtl", "Urdu"}, {DataCon.Mem_AlignmentOrder, DataCon.Mem_ContentLanguage})
    End Sub

End Class
