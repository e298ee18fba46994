' Helpers for the tests of the setup windows (styles, contents, add-ons): the main window's ribbon
' buttons, a modal window worked while it shows, and an answer to the program's file dialog.
Imports System.Runtime.ExceptionServices

Public Module SetupWindowSupport

    ' Clicks the ribbon button named Name inside one ribbon group of the main window.
    Public Sub ClickRibbon(ByVal Group As Control, ByVal Name As String)
        CType(Group.Controls.Find(Name, True)(0), Button).PerformClick()
    End Sub

    ' Runs Open, which shows a window of type T as a modal dialog; once it shows, Work runs on it
    ' and the window is closed as its Exit button does. A failure inside Work is thrown here.
    Public Sub WhileShown(Of T As Form)(ByVal Open As Action, ByVal Work As Action(Of T))
        Dim Failure As ExceptionDispatchInfo = Nothing
        Dim Ticker As New Timer With {.Interval = 30}
        AddHandler Ticker.Tick, Sub()
                                    Dim F As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(X) X.Visible)
                                    If F Is Nothing Then Return
                                    Ticker.Stop()
                                    Try
                                        Work(F)
                                    Catch ex As Exception
                                        Failure = ExceptionDispatchInfo.Capture(ex)
                                    Finally
                                        F.Close()
                                    End Try
                                End Sub
        Ticker.Start()
        Try
            Open()
        Finally
            Ticker.Dispose()
        End Try
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    ' Runs Action; the file dialog it opens is answered with FileName, or cancelled when FileName
    ' is Nothing. Mono's dialog window holds the file name in its one editable plain ComboBox.
    Public Sub AnswerFileDialog(ByVal Action As Action, ByVal FileName As String)
        WhileTicking(Sub()
                         For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                             If F.GetType().Name = "DialogForm" AndAlso F.Visible AndAlso F.AcceptButton IsNot Nothing Then
                                 If FileName Is Nothing Then
                                     CType(F.CancelButton, Button).PerformClick()
                                 Else
                                     F.Controls.OfType(Of ComboBox)().First(Function(C) C.GetType() Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                                     CType(F.AcceptButton, Button).PerformClick()
                                 End If
                             End If
                         Next
                     End Sub, Action)
    End Sub

    ' The page the main window wrote last.
    Public Function MainPage() As String
        Return File.ReadAllText(Path.Combine(Galvilin.DataCon.CurDirPath, "qview.html"))
    End Function

End Module
