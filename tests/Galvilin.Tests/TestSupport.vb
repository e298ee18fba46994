' Helpers shared by the tests: a fresh copy of the sample database for each test, and an answerer
' for the program's message boxes (a modal box would wait for a user under Xvfb).
Imports System.Reflection

Public Module TestSupport

    ' Copies the built sample database into a new folder, points the program there (CurDirPath,
    ' as Application.StartupPath is under the program) and opens the shared connection.
    Public Function FreshDatabase() As String
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "galvilin-" & Guid.NewGuid().ToString("N"))
        Dim Source As String = Path.GetDirectoryName(GetType(TestSupport).Assembly.Location)
        CopyFolder(Source, Dir)
        Galvilin.DataCon.Con.Close()
        Galvilin.DataCon.CurDirPath = Dir
        Galvilin.DataCon.Make_Con()
        Galvilin.DataCon.Con.Open()
        Return Dir
    End Function

    ' Runs a statement on the current test database (its own SQLite connection: the Jet stand-in's
    ' OleDb types are ambiguous outside Galvilin) and returns the first column of its first row.
    Public Function Sql(ByVal Statement As String, ByVal ParamArray Values() As Object) As Object
        Dim File As String = Path.Combine(Galvilin.DataCon.CurDirPath, "KHQDB.CAD")
        Using Con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & File)
            Con.Open()
            Using Cm As New Mono.Data.Sqlite.SqliteCommand(Statement, Con)
                For Each V As Object In Values
                    Cm.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = V})
                Next
                Return Cm.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Sub CopyFolder(ByVal Source As String, ByVal Target As String)
        Directory.CreateDirectory(Target)
        For Each F As String In Directory.GetFiles(Source)
            If Not F.EndsWith(".dll") AndAlso Not F.EndsWith(".pdb") Then File.Copy(F, Path.Combine(Target, Path.GetFileName(F)))
        Next
        For Each D As String In Directory.GetDirectories(Source)
            CopyFolder(D, Path.Combine(Target, Path.GetFileName(D)))
        Next
    End Sub

    ' Runs Action; every message box it shows is answered with Answer and its text recorded.
    Public Function MessagesOf(ByVal Action As Action, Optional ByVal Answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim Shown As New List(Of String)
        WhileTicking(Sub()
                         For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                             If F.GetType().Name = "MessageBoxForm" AndAlso F.Visible Then
                                 Dim Field As FieldInfo = F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                 Shown.Add(CStr(Field.GetValue(F)))
                                 F.DialogResult = Answer
                                 F.Close()
                             End If
                         Next
                     End Sub, Action)
        Return Shown
    End Function

    ' Runs Action while Tick runs every 30 ms: the timer ticks on inside the modal loop of a dialog
    ' or message box that Action opens, so Tick can answer it.
    Public Sub WhileTicking(ByVal Tick As Action, ByVal Action As Action)
        Dim T As New Timer With {.Interval = 30}
        AddHandler T.Tick, Sub() Tick()
        T.Start()
        Try
            Action()
        Finally
            T.Stop()
            T.Dispose()
        End Try
    End Sub

    ' Opens the main window as Splash's Continue button does (the default instance, which
    ' SearchEngine also calls), on a fresh copy of the database; Before, when given, runs on that
    ' database before the window opens (the window's open readers keep another connection from writing).
    Public Function OpenMain(Optional ByVal Before As Action = Nothing) As Galvilin.frmMain
        FreshDatabase()
        If Before IsNot Nothing Then Before()
        Return ShowMain()
    End Function

    ' Opens the main window on the database in use, as the program's next start does.
    Public Function ShowMain() As Galvilin.frmMain
        Dim F As Galvilin.frmMain = Galvilin.My.MyProject.Forms.frmMain
        F.Show()
        Pump(100)
        Return F
    End Function

    ' Closes the main window as the user does: its Disposed handler saves the settings into
    ' SysDef and closes the connection.
    Public Sub CloseMain()
        Galvilin.My.MyProject.Forms.frmMain.Close()
        Galvilin.My.MyProject.Forms.frmMain = Nothing
        Pump(50)
    End Sub

    ' Clicks the page's link whose href ends in HrefEnd (e.g. "QIR003"), as a user does.
    Public Sub ClickLink(ByVal Browser As WebBrowser, ByVal HrefEnd As String)
        Dim Links As HtmlElementCollection = Browser.Document.Links
        For i As Integer = 0 To Links.Count - 1
            If Links(i).GetAttribute("href").EndsWith(HrefEnd) Then
                CObj(Browser.Controls(0)).ClickLink(i)
                Exit Sub
            End If
        Next
        Throw New Xunit.Sdk.XunitException("No link " & HrefEnd)
    End Sub

    ' Makes an empty file at the path of those parts, with its folders.
    Public Sub MakeFile(ByVal ParamArray Parts() As String)
        Dim F As String = Path.Combine(Parts)
        Directory.CreateDirectory(Path.GetDirectoryName(F))
        File.WriteAllBytes(F, New Byte() {})
    End Sub

    ' Lets the forms handle their pending messages (loads, paints, timers).
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 50)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < Until
    End Sub

End Module
