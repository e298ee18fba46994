Imports System.Data.OleDb

''' <summary>
''' Every member is module-level, so the rest of the program reads and writes these fields directly.
''' Make_Con sets up Con, and the connection must already be open before SysDefRetrive runs, because
''' ExecuteReader needs an open connection and nothing here opens it.
''' </summary>
Module DataCon
    ''' <summary>
    ''' One connection shared by the whole program; Make_Con only assigns its connection string.
    ''' </summary>
    Public Con As New OleDbConnection

    Public WBURL As String
    ''' <summary>
    ''' The S_ fields hold defaults that stay in force when SysDef has no row; otherwise
    ''' SysDefRetrive overwrites all of them from that table's first row.
    ''' </summary>
    Public S_ViewName As String = "Medium Fonts"
    Public S_ContentTitle As String = "Arabic, Urdu, English, Transliteration & Urdu Tafseer"
    Public S_SuraListLang As String = "Arabic"
    Public S_SearResuPerPage As String = "11"
    Public S_DefaQir As Integer = 1
    Public S_LSkinName As String = "Caramel"
    Public S_LVolume As Integer = 50
    Public S_LSuraNo As Integer = 1
    Public S_LAyatNo As Integer = 0
    ''' <summary>
    ''' Selects the audio source in SysDefRetrive: 0 means the Audio folder under the startup path,
    ''' 1 means the folder in S_AFPath, and any other value means the online folders.
    ''' </summary>
    Public S_DefaAF As Integer = 0
    ''' <summary>
    ''' Read only when S_DefaAF is 1, where the ABF, ASF and TKI subfolders are appended to it.
    ''' </summary>
    Public S_AFPath As String = Application.StartupPath.ToString

    Public TFViewName As String = ""
    Public TFSuraSerialNo As String
    Public TFKITafseerNo As Integer
    Public TFFromAyatID As String
    Public TFToAyatID As String
    Public TFFromAyatNo As String
    Public TFToAyatNo As String
    Public TFEntryNo As String
    Public TFSuraMode As Integer
    Public TFAyatID As Integer
    Public Mem_ViewName As String
    Public Mem_ContentTitle As String
    Public Mem_AlignmentOrder As String
    Public Mem_ContentLanguage As String
    Public Mem_FontName As String
    Public Mem_FontSize As String
    Public Mem_FontStyle As String

    ''' <summary>
    ''' Outputs of CountArabicWords. Each call resets them to zero first, so they describe only the
    ''' most recent text counted.
    ''' </summary>
    Public TotalNoWords As String
    Public TotalNoLetters As String
    Public TotalNoAerabs As String
    Public TotalNoTashMads As String
    Public TotalNoAlamats As String
    Public TotalNoNumbers As String
    Public TotalNoTabds As String
    Public TotalNoOthers As String
    Public TotalNoChars As String
    Public TotalNoDiff As String
    Public TotalNoSpace As String
    Public TotalNoIgnore As String
    Public TotalNoUDHamza As String
    Public TotalNoConjuct As String
    Public TotalNoNVLetter As String
    Public TotalNoWow As String
    ''' <summary>
    ''' Built by CountArabicWords as two display copies of the input; ProofText marks each counted
    ''' word break with " – " and EnhancedText marks it with a double space.
    ''' </summary>
    Public ProofText As String
    Public EnhancedText As String

    ''' <summary>
    ''' The counted text with diacritics, tashdid/madd marks, signs and digits dropped; it keeps
    ''' letters, word-breaking spaces, ignored characters and hamza marks.
    ''' </summary>
    Public calcArabicWithoutAerab As String

    '-------- Audio-----------
    Public MemQirRef As String = ""
    Public MemQirTP1 As Integer = 3
    Public MemQirTP2 As Integer = 3
    Public MemDefNot As Integer = -1
    Public MemSuraNo As Integer = -1
    Public MemAyatNo As Integer = -1
    Public ShowKIT As Integer = 1

    ''' <summary>
    ''' Base folder for both the database file and the local audio folders.
    ''' </summary>
    Public CurDirPath As String = Application.StartupPath.ToString
    ''' <summary>
    ''' These defaults match the S_DefaAF = 0 case, so the audio paths point somewhere usable even
    ''' if SysDefRetrive is never called or finds no row.
    ''' </summary>
    Public ABFDIR As String = CurDirPath & "\Audio\ABF"
    Public ASFDIR As String = CurDirPath & "\Audio\ASF"
    Public TKIDIR As String = CurDirPath & "\Audio\TKI"
    ''' <summary>
    ''' Separator placed between an audio folder and a file name: a backslash for local folders and
    ''' a forward slash for the online ones.
    ''' </summary>
    Public AudFolSap As String = ("\")

    Public DetailCountWhat As String = "Quran"
    Public DetailCountNo As Integer = 0
    Public DetailCountHead As String = "پورے قرآن شریف کا عددی تجزیہ"


    Public DataPath As String
    ''' <summary>
    ''' Builds a Jet connection string for KHQDB.CAD in the startup folder and assigns it to Con. It
    ''' neither opens nor tests the connection.
    ''' </summary>
    Public Sub Make_Con()
        Con.ConnectionString = "Provider=Microsoft.JET.OLEDB.4.0;Data Source=" & CurDirPath & "\KHQDB.CAD;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    End Sub

    ''' <summary>
    ''' Loads saved settings from only the first row of SysDef and then chooses the three audio
    ''' folders from S_DefaAF. If the table is empty, every setting and folder keeps its current
    ''' value.
    ''' </summary>
    Public Sub SysDefRetrive()
        Dim Cmd As New OleDbCommand

        Cmd.Connection = Con
        Cmd.CommandText = "Select * From SysDef"
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        If DR.Read Then
            S_ViewName = DR("ViewName")
            S_ContentTitle = DR("ContentTitle")
            S_SuraListLang = DR("SuraListLang")
            S_SearResuPerPage = DR("SearResuPerPage")
            S_DefaQir = DR("DefaQir")
            S_LSkinName = DR("LSkinName")
            S_LVolume = DR("LVolume")
            S_LSuraNo = DR("LSuraNo")
            S_LAyatNo = DR("LAyatNo")
            S_DefaAF = DR("DefaAF")
            S_AFPath = DR("AFPath")
            ' Example: with S_DefaAF = 1 and S_AFPath = "D:\Q", ABFDIR becomes "D:\Q\ABF" and the
            ' separator stays a backslash.
            If S_DefaAF = 0 Then
                ABFDIR = CurDirPath & "\Audio\ABF"
                ASFDIR = CurDirPath & "\Audio\ASF"
                TKIDIR = CurDirPath & "\Audio\TKI"
                AudFolSap = ("\")
            ElseIf S_DefaAF = 1 Then
                ABFDIR = S_AFPath & "\ABF"
                ASFDIR = S_AFPath & "\ASF"
                TKIDIR = S_AFPath & "\TKI"
                AudFolSap = ("\")
            Else
                ABFDIR = "http://www.quranaudio.example/softcont/khq/audio/abf"
                ASFDIR = "http://www.quranaudio.example/softcont/khq/audio/asf"
                TKIDIR = "http://www.quranaudio.example/softcont/khq/audio/tki"
                AudFolSap = "/"
            End If
        End If
        ' The reader is closed so the shared connection can run later commands; OleDb allows only
        ' one open reader per connection.
        DR.Close()
    End Sub

#Region "No of Words Check Start"
    ''' <summary>
    ''' Walks the text one character at a time. Each character is placed in the first category whose
    ''' Is- test matches, and the results go into the module-level totals and text fields. Words are
    ''' counted as 1 plus the number of spaces that qualify as word breaks.
    ''' </summary>
    Public Sub CountArabicWords(ByVal TextForNoWords As String)
        Dim TempPreChar As String = ""
        Dim TempChar As String = ""
        Dim TempAfterChar As String = ""
        TotalNoWords = 0
        TotalNoLetters = 0
        TotalNoAerabs = 0
        TotalNoTashMads = 0
        TotalNoAlamats = 0
        TotalNoNumbers = 0
        TotalNoTabds = 0
        TotalNoOthers = 0
        TotalNoChars = 0
        TotalNoDiff = 0
        TotalNoSpace = 0
        TotalNoIgnore = 0
        TotalNoUDHamza = 0
        TotalNoConjuct = 0
        TotalNoNVLetter = 0
        TotalNoWow = 0
        calcArabicWithoutAerab = ""
        ProofText = ""
        EnhancedText = ""
        ' Empty input leaves every total at 0, including TotalNoWords, and all three text fields
        ' empty.
        If TextForNoWords.Length > 0 Then
            ' Any non-empty text has one word before its first qualifying space. Example: "ab cd"
            ' has one qualifying space, which gives 2.
            TotalNoWords = 1
            For Lopi As Integer = 1 To TextForNoWords.Length
                TempChar = TextForNoWords(Lopi - 1)
                Try
                    ' This reads the next character. On the last character the index equals
                    ' Length, so it throws and the Catch block handles the final character.
                    ' TempAfterChar then keeps its value from the previous pass, which is the last
                    ' character itself.
                    TempAfterChar = TextForNoWords(Lopi)
                    If (TempChar = " " And IsAlamat(TempAfterChar) = False And TempAfterChar <> " " And TempAfterChar <> "ۧ") Then
                        ProofText = ProofText & " – "
                        EnhancedText = EnhancedText & "  "
                    Else
                        ProofText = ProofText & TempChar
                        EnhancedText = EnhancedText & TempChar
                    End If
                    ' Stricter than the display test above: the space must also differ from both
                    ' its neighbours, and the next character must not be ۧ or a sign. Spaces that
                    ' fail this test go to TotalNoIgnore instead of adding a word.
                    If (TempChar = " " And TempChar <> TempPreChar And TempChar <> TempAfterChar And IsAlamat(TempAfterChar) = False And TempAfterChar <> "ۧ") Then
                        TotalNoWords = TotalNoWords + 1
                        TotalNoSpace = TotalNoSpace + 1
                        calcArabicWithoutAerab = calcArabicWithoutAerab & TempChar
                    ElseIf (TempChar = " ") Then
                        TotalNoIgnore = TotalNoIgnore + 1
                    End If
                Catch ex As Exception
                    ' At the last character only the previous character is checked, so a single
                    ' trailing space still counts as a break. Example: "ab " gives 2 words.
                    If (TempChar = " " And TempChar <> TempPreChar) Then
                        TotalNoWords = TotalNoWords + 1
                        TotalNoSpace = TotalNoSpace + 1
                        calcArabicWithoutAerab = calcArabicWithoutAerab & TempChar
                    ElseIf (TempChar = " ") Then
                        TotalNoIgnore = TotalNoIgnore + 1
                    End If
                    ProofText = ProofText & TempChar
                    EnhancedText = EnhancedText & TempChar
                End Try
                ' Only the first matching category counts a character. Spaces match none of the
                ' tests and skip TotalNoDiff through the GoTo at the Else branch.
                If (IsLetter(TempChar)) Then
                    Try
                        ' A letter followed by ۨ counts as ignored instead of as a letter, but it
                        ' is still copied into calcArabicWithoutAerab.
                        If (TempAfterChar <> "ۨ") Then
                            TotalNoLetters = TotalNoLetters + 1
                            calcArabicWithoutAerab = calcArabicWithoutAerab & TempChar
                        End If
                        If (TempAfterChar = "ۨ") Then
                            TotalNoIgnore = TotalNoIgnore + 1
                            calcArabicWithoutAerab = calcArabicWithoutAerab & TempChar
                        End If
                    Catch ex As Exception
                        TotalNoLetters = TotalNoLetters + 1
                        calcArabicWithoutAerab = calcArabicWithoutAerab & TempChar
                    End Try
                ElseIf (IsAerab(TempChar)) Then
                    TotalNoAerabs = TotalNoAerabs + 1
                ElseIf (IsTashMad(TempChar)) Then
                    TotalNoTashMads = TotalNoTashMads + 1
                ElseIf (IsAlamat(TempChar)) Then
                    TotalNoAlamats = TotalNoAlamats + 1
                ElseIf (IsNumber(TempChar)) Then
                    TotalNoNumbers = TotalNoNumbers + 1
                ElseIf (IsTabd(TempChar)) Then
                    TotalNoTabds = TotalNoTabds + 1
                ElseIf (IsOther(TempChar)) Then
                    TotalNoOthers = TotalNoOthers + 1
                ElseIf (IsIgnore(TempChar)) Then
                    TotalNoIgnore = TotalNoIgnore + 1
                    calcArabicWithoutAerab = calcArabicWithoutAerab & TempChar
                ElseIf (IsUDHamza(TempChar)) Then
                    ' A hamza mark adds a conjunct when either of the two characters before it is
                    ' و or ى. Both checks can add, so a single hamza can add two conjuncts. Near
                    ' the start of the text only the characters that exist are looked at.
                    If Lopi > 1 AndAlso TextForNoWords(Lopi - 2) = "و" OrElse Lopi > 2 AndAlso TextForNoWords(Lopi - 3) = "و" Then
                        TotalNoConjuct = TotalNoConjuct + 1
                    End If
                    If Lopi > 1 AndAlso TextForNoWords(Lopi - 2) = "ى" OrElse Lopi > 2 AndAlso TextForNoWords(Lopi - 3) = "ى" Then
                        TotalNoConjuct = TotalNoConjuct + 1
                    End If
                    TotalNoUDHamza = TotalNoUDHamza + 1
                    calcArabicWithoutAerab = calcArabicWithoutAerab & TempChar
                Else
                    ' Spaces are routed past the unknown-character handling so they are not
                    ' counted in TotalNoDiff.
                    If TempChar = " " Then
                        GoTo NoSpace
                    End If
                    ' Shows any unclassified character with its position and neighbours. At the
                    ' first or last character the neighbour lookup throws before MsgBox runs, so
                    ' no box appears there, but the character is still counted.
                    Try
                        MsgBox(TempChar & "  " & Lopi - 1 & "  " & TextForNoWords(Lopi - 2) & "  " & TextForNoWords(Lopi))
                    Catch ex As Exception

                    End Try
                    TotalNoDiff = TotalNoDiff + 1
                End If
NoSpace:

                ' The ـ character is already counted as a letter by IsLetter. Here it also adds a
                ' conjunct unless ۨ follows it.
                If TempChar = "ـ" And TempAfterChar <> "ۨ" Then
                    TotalNoConjuct = TotalNoConjuct + 1
                End If
                Try
                    ' At a space, this looks back for a standalone word و+َ or و+ّ+َ with a space
                    ' before it. VB's And evaluates every index, so near the start of the text an
                    ' out-of-range index throws and the check is silently skipped.
                    If (TempChar = " " And TextForNoWords(Lopi - 2) = "َ" And TextForNoWords(Lopi - 3) = "ّ" And TextForNoWords(Lopi - 4) = "و" And TextForNoWords(Lopi - 5) = " ") Or (TempChar = " " And TextForNoWords(Lopi - 2) = "َ" And TextForNoWords(Lopi - 3) = "و" And TextForNoWords(Lopi - 4) = " ") Then
                        TotalNoWow = TotalNoWow + 1
                    End If
                Catch ex As Exception

                End Try
                Try
                    ' The same standalone-wow test for the start of the text, where no leading
                    ' space exists. Because all indexes are evaluated, text shorter than three
                    ' characters throws here and is skipped.
                    If (Lopi = 1 And TextForNoWords(Lopi - 1) = "و" And TextForNoWords(Lopi) = "ّ" And TextForNoWords(Lopi + 1) = "َ") Or (Lopi = 1 And TextForNoWords(Lopi - 1) = "و" And TextForNoWords(Lopi) = "َ") Then
                        TotalNoWow = TotalNoWow + 1
                    End If
                Catch ex As Exception

                End Try
                Try
                    ' Counts ا, ى, ی, ل or و when the next character is not a diacritic,
                    ' tashdid/madd, hamza, tabd or ignored mark. A sign or digit after the letter
                    ' does not stop the count. The last character is never counted, because
                    ' reading its next character throws.
                    If TempChar Like "[اىیلو]" And IsAerab(TextForNoWords(Lopi)) = False And IsTashMad(TextForNoWords(Lopi)) = False And IsUDHamza(TextForNoWords(Lopi)) = False And IsTabd(TextForNoWords(Lopi)) = False And IsOther(TextForNoWords(Lopi)) = False And IsIgnore(TextForNoWords(Lopi)) = False Then
                        TotalNoNVLetter = TotalNoNVLetter + 1
                    End If
                Catch ex As Exception

                End Try
                ' Incremented once per completed pass, spaces included, so after a full run it
                ' equals the input length.
                TotalNoChars = TotalNoChars + 1
                ' Used by the next pass's space tests to detect repeated spaces.
                TempPreChar = TempChar
            Next

        End If
    End Sub

    ''' <summary>
    ''' Each test compares against a one-character string, so any argument longer than one character
    ''' returns False. The set includes ـ and ى, which CountArabicWords also treats specially.
    ''' </summary>
    Public Function IsLetter(ByVal TempChar As String) As Boolean
        If (TempChar = "ق" Or TempChar = "و" Or TempChar = "ع" Or TempChar = "ر" Or TempChar = "ت" Or TempChar = "ئ" Or TempChar = "ی" Or TempChar = "ه" Or TempChar = "ا" Or TempChar = "س" Or TempChar = "د" Or TempChar = "ف" Or TempChar = "ج" Or TempChar = "ك" Or TempChar = "ل" Or TempChar = "ز" Or TempChar = "ش" Or TempChar = "ط" Or TempChar = "ب" Or TempChar = "ن" Or TempChar = "م" Or TempChar = "ذ" Or TempChar = "ء" Or TempChar = "ة" Or TempChar = "ص" Or TempChar = "غ" Or TempChar = "ح" Or TempChar = "ض" Or TempChar = "خ" Or TempChar = "ث" Or TempChar = "ظ" Or TempChar = "ؤ" Or TempChar = "ـ" Or TempChar = "ى") Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Diacritics counted in TotalNoAerabs. GnSrSt strips this same set.
    ''' </summary>
    Public Function IsAerab(ByVal TempChar As String) As Boolean
        If (TempChar = "ٍ" Or TempChar = "ٰ" Or TempChar = "ً" Or TempChar = "ٖ" Or TempChar = "ُ" Or TempChar = "ْ" Or TempChar = "ٌ" Or TempChar = "ِ" Or TempChar = "َ" Or TempChar = "ٗ" Or TempChar = "ۡ") Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function IsTashMad(ByVal TempChar As String) As Boolean
        If (TempChar = "ّ" Or TempChar = "ٓ" Or TempChar = "ۤ") Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Signs counted in TotalNoAlamats. CountArabicWords also uses this test to decide that a space
    ''' followed by a sign is not a word break.
    ''' </summary>
    Public Function IsAlamat(ByVal TempChar As String) As Boolean
        If (TempChar = "ٚ" Or TempChar = "ۙ" Or TempChar = "ۚ" Or TempChar = "ۛ" Or TempChar = "ۖ" Or TempChar = "ۣ" Or TempChar = "ۥ" Or TempChar = "ؗ" Or TempChar = "۬" Or TempChar = "۠" Or TempChar = "ۘ" Or TempChar = "ؕ" Or TempChar = "۫" Or TempChar = "۩" Or TempChar = "۪" Or TempChar = "٘" Or TempChar = "ۗ" Or TempChar = "ٙ" Or TempChar = ChrW(&H6DD) Or TempChar = "ؔ" Or TempChar = "ؐ") Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The ten digits ۰–۹ plus ۦ, all counted in TotalNoNumbers.
    ''' </summary>
    Public Function IsNumber(ByVal TempChar As String) As Boolean
        If (TempChar = "۱" Or TempChar = "۲" Or TempChar = "۳" Or TempChar = "۴" Or TempChar = "۵" Or TempChar = "۶" Or TempChar = "۷" Or TempChar = "۸" Or TempChar = "۹" Or TempChar = "۰" Or TempChar = "ۦ") Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Besides counting these in TotalNoTabds, CountArabicWords gives ۨ and ۧ extra roles in its
    ''' letter and space rules.
    ''' </summary>
    Public Function IsTabd(ByVal TempChar As String) As Boolean
        If (TempChar = "ۜ" Or TempChar = "ۢ" Or TempChar = "ۨ" Or TempChar = "۟" Or TempChar = "ۭ" Or TempChar = "ۧ") Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The condition is the constant False, so this always returns False and TotalNoOthers stays 0.
    ''' </summary>
    Public Function IsOther(ByVal TempChar As String) As Boolean
        If (False) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Characters here are counted as ignored but, unlike diacritics, are kept in
    ''' calcArabicWithoutAerab.
    ''' </summary>
    Public Function IsIgnore(ByVal TempChar As String) As Boolean
        If (TempChar = ChrW(&H2006) Or TempChar = "١" Or TempChar = "٢" Or TempChar = "٣" Or TempChar = "٤" Or TempChar = "٥") Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The hamza marks that feed TotalNoUDHamza and the conjunct check in CountArabicWords.
    ''' </summary>
    Public Function IsUDHamza(ByVal TempChar As String) As Boolean
        If (TempChar = "ٕ" Or TempChar = "ٔ") Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
    ''' <summary>
    ''' Builds a search key. It lowercases the text, strips diacritics, signs and digits, maps
    ''' letter variants to one Urdu form, drops punctuation, then keeps only Latin letters, ASCII
    ''' and Urdu digits, and the listed Urdu letters. Spaces are in no allowed class, so the result
    ''' has none. Example: "Al Kitab" becomes "alkitab".
    ''' </summary>
    Public Function GnSrSt(ByVal TempText As String) As String
        Dim TempResult As String
        TempResult = TempText
        TempResult = TempResult.ToLower()
        TempResult = TempResult.Replace("َ", "")
        TempResult = TempResult.Replace("ِ", "")
        TempResult = TempResult.Replace("ُ", "")
        TempResult = TempResult.Replace("ً", "")
        TempResult = TempResult.Replace("ٍ", "")
        TempResult = TempResult.Replace("ٌ", "")
        TempResult = TempResult.Replace("ٰ", "")
        TempResult = TempResult.Replace("ٖ", "")
        TempResult = TempResult.Replace("ٗ", "")
        TempResult = TempResult.Replace("ْ", "")
        TempResult = TempResult.Replace("ۡ", "")
        TempResult = TempResult.Replace("ّ", "")
        TempResult = TempResult.Replace("ٓ", "")
        TempResult = TempResult.Replace("ۤ", "")
        TempResult = TempResult.Replace("ٚ", "")
        TempResult = TempResult.Replace("ۙ", "")
        TempResult = TempResult.Replace("ۚ", "")
        TempResult = TempResult.Replace("ۛ", "")
        TempResult = TempResult.Replace("ۖ", "")
        TempResult = TempResult.Replace("ؔ", "")
        TempResult = TempResult.Replace("۬", "")
        TempResult = TempResult.Replace("۠", "")
        TempResult = TempResult.Replace("ۘ", "")
        TempResult = TempResult.Replace("ؕ", "")
        TempResult = TempResult.Replace("۫", "")
        TempResult = TempResult.Replace("۩", "")
        TempResult = TempResult.Replace("۪", "")
        TempResult = TempResult.Replace("٘", "")
        TempResult = TempResult.Replace("ۗ", "")
        TempResult = TempResult.Replace("ٙ", "")
        TempResult = TempResult.Replace(ChrW(&H6DD), "")
        TempResult = TempResult.Replace("ۣ", "")
        TempResult = TempResult.Replace("ؐ", "")
        TempResult = TempResult.Replace("۱", "")
        TempResult = TempResult.Replace("۲", "")
        TempResult = TempResult.Replace("۳", "")
        TempResult = TempResult.Replace("۴", "")
        TempResult = TempResult.Replace("۵", "")
        TempResult = TempResult.Replace("۶", "")
        TempResult = TempResult.Replace("۷", "")
        TempResult = TempResult.Replace("۸", "")
        TempResult = TempResult.Replace("۹", "")
        TempResult = TempResult.Replace("۰", "")
        TempResult = TempResult.Replace("ۦ", "")
        TempResult = TempResult.Replace("١", "")
        TempResult = TempResult.Replace("٢", "")
        TempResult = TempResult.Replace("٣", "")
        TempResult = TempResult.Replace("٤", "")
        TempResult = TempResult.Replace("٥", "")
        TempResult = TempResult.Replace("ۜ", "")
        TempResult = TempResult.Replace("ۢ", "")
        TempResult = TempResult.Replace("ۨ", "")
        TempResult = TempResult.Replace("۟", "")
        TempResult = TempResult.Replace("ۭ", "")
        TempResult = TempResult.Replace("ۧ", "")
        ' Arabic kaf becomes Urdu kaf, the ta forms become ت, the heh forms become ہ, the yeh
        ' forms become ی, and the hamza-carrying letters become their bare letters.
        TempResult = TempResult.Replace("ك", "ک")
        TempResult = TempResult.Replace("ۃ", "ت")
        TempResult = TempResult.Replace("ة", "ت")
        TempResult = TempResult.Replace("ھ", "ہ")
        TempResult = TempResult.Replace("ه", "ہ")
        ' The combined forms with a hamza mark are replaced before the bare ـ and hamza marks are
        ' removed below. Reversing that order would stop them from matching.
        TempResult = TempResult.Replace("ـٔ", "ء")
        TempResult = TempResult.Replace("ى", "ی")
        TempResult = TempResult.Replace("ے", "ی")
        TempResult = TempResult.Replace("ي", "ی") 'Arabic
        TempResult = TempResult.Replace("یٔ", "ی")
        TempResult = TempResult.Replace("یٕ", "ی")
        TempResult = TempResult.Replace("ئ", "ی")
        TempResult = TempResult.Replace("ؤ", "و")
        TempResult = TempResult.Replace("ؤ", "و")
        TempResult = TempResult.Replace("وٕ", "و")
        TempResult = TempResult.Replace("أ", "ا")
        TempResult = TempResult.Replace("إ", "ا")
        TempResult = TempResult.Replace("أ", "ا")
        TempResult = TempResult.Replace("إ", "ا")
        TempResult = TempResult.Replace("آ", "ا")
        TempResult = TempResult.Replace("ٱ", "ا")
        ' Removed only after the ـٔ pair above has been turned into ء.
        TempResult = TempResult.Replace("ـ", "")
        TempResult = TempResult.Replace("""", "")
        TempResult = TempResult.Replace("'", "")
        TempResult = TempResult.Replace(",", "")
        TempResult = TempResult.Replace("-", "")
        TempResult = TempResult.Replace("!", "")
        TempResult = TempResult.Replace("۔", "")
        TempResult = TempResult.Replace("،", "")
        ' These bare hamza marks are removed last, after the pairs that carried them have been
        ' mapped to ء, ی or و.
        TempResult = TempResult.Replace("ٔ", "")
        TempResult = TempResult.Replace("ٕ", "")
        TempResult = TempResult.Replace("؟", "")
        TempResult = TempResult.Replace("?", "")
        TempResult = TempResult.Replace("۔", "")
        TempResult = TempResult.Replace("-", "")
        TempResult = TempResult.Replace("،", "")
        TempResult = TempResult.Replace("`", "")
        ' Runs are collapsed longest first. Example: seven spaces become two after the six-space
        ' pass, then one after the two-space pass.
        TempResult = TempResult.Replace("      ", " ")
        TempResult = TempResult.Replace("     ", " ")
        TempResult = TempResult.Replace("    ", " ")
        TempResult = TempResult.Replace("   ", " ")
        TempResult = TempResult.Replace("  ", " ")
        TempResult = TempResult.Trim()
        Dim FltTexOutUrd As String
        FltTexOutUrd = ""
        Dim TempChar As String
        TempChar = ""
        Dim RegEngChar As String
        RegEngChar = "[abcdefghijklmnopqrstuvwxyz]"
        Dim RegEngCharCap As String
        RegEngCharCap = "[ABCDEFGHIJKLMNOPQRSTUVWXYZ]"
        Dim RegEngNum As String
        RegEngNum = "[0123456789]"
        Dim RegUrdNumChar As String
        RegUrdNumChar = "[۰۱۲۳۴۵۶۷۸۹]"
        Dim RegUrdAllChar As String
        RegUrdAllChar = "[ابپتٹثجچحخدڈذرڑزژسشصضطظعغفقکلمنوءہی]"
        ' Anything outside the five classes is dropped, including spaces and the characters left
        ' unmapped above.
        For Lopi As Integer = 1 To TempResult.Length
            TempChar = TempResult(Lopi - 1)
            If (TempChar Like RegEngChar Or TempChar Like RegEngCharCap Or TempChar Like RegEngNum Or TempChar Like RegUrdNumChar Or TempChar Like RegUrdAllChar) Then
                FltTexOutUrd = FltTexOutUrd & TempChar
            End If
        Next
        Return FltTexOutUrd
    End Function

    ''' <summary>
    ''' Maps only the ten digits ۰–۹ to ASCII and leaves every other character unchanged. Example:
    ''' "۱۲۳" becomes "123".
    ''' </summary>
    Public Function UrduNumToEng(ByVal TempText As String) As String
        Dim TempResult As String
        TempResult = TempText
        TempResult = TempResult.Replace("۱", "1")
        TempResult = TempResult.Replace("۲", "2")
        TempResult = TempResult.Replace("۳", "3")
        TempResult = TempResult.Replace("۴", "4")
        TempResult = TempResult.Replace("۵", "5")
        TempResult = TempResult.Replace("۶", "6")
        TempResult = TempResult.Replace("۷", "7")
        TempResult = TempResult.Replace("۸", "8")
        TempResult = TempResult.Replace("۹", "9")
        TempResult = TempResult.Replace("۰", "0")
        Return TempResult
    End Function

    ''' <summary>
    ''' The reverse mapping, from ASCII digits to ۰–۹. Example: "114" becomes "۱۱۴". For text made
    ''' only of these digits, the two functions undo each other.
    ''' </summary>
    Public Function EngNumToUrdu(ByVal TempText As String) As String
        Dim TempResult As String
        TempResult = TempText
        TempResult = TempResult.Replace("1", "۱")
        TempResult = TempResult.Replace("2", "۲")
        TempResult = TempResult.Replace("3", "۳")
        TempResult = TempResult.Replace("4", "۴")
        TempResult = TempResult.Replace("5", "۵")
        TempResult = TempResult.Replace("6", "۶")
        TempResult = TempResult.Replace("7", "۷")
        TempResult = TempResult.Replace("8", "۸")
        TempResult = TempResult.Replace("9", "۹")
        TempResult = TempResult.Replace("0", "۰")
        Return TempResult
    End Function
End Module
