' Holds the form-wide state that the HTML page builder reads and overwrites: view display settings
' with their starting values, the shared database commands, the footnote range, the progress count
' and the output page path. The constructor only builds the designer controls, and Dispose
' releases the component container before the base form.
Imports Galvilin.DataCon
Imports csMusicLibraryPro
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Declarations"

    Dim csMusic As New csMusicLibrary

    Dim ContentCM As New OleDbCommand
    Dim Cm1 As New OleDbCommand
    Dim Cm2 As New OleDbCommand
    ''' <summary>
    ''' Starting view settings. GenContentHTML overwrites them from a matching ViewPrimery row; when
    ''' no row matches, the values loaded for the previous view stay.
    ''' </summary>
    Dim ShowTableBorders As Boolean = True
    Dim SaperateAyatByHL As Boolean = True
    Dim ArabicFontName As String = "Al Qalam Quran 2"
    Dim ArabicFontSize As String = "5"
    Dim ArabicFontStyle As String = "Normal"

    Dim UrduFontName As String = "Nafees Web Naskh"
    Dim UrduFontSize As String = "4"
    Dim EnglishFontName As String = "Arial"
    Dim EnglishFontSize As String = "3"
    Dim ShowSideCorners As Boolean = True
    Dim ArabicSpace As String = "Normal"
    Dim optAlignText As Boolean = True
    Dim HLSAyat As Boolean = True

    Dim ColumnContent As String = "Al-Quran Arabic"
    Dim DisplayColumnNos As String = "1"
    Dim ColumnWidth As String = "100"
    Dim RowsColumns As String = "1"

    Dim showref As Boolean = True

    ''' <summary>
    ''' A zero at either end turns off footnote colouring in the Urdu translation cell.
    ''' </summary>
    Dim MTTKHStart As Integer = 0
    Dim MTTKHEnd As Integer = 0

    ''' <summary>
    ''' Must hold the rukoo's ayat count before GenContentHTML runs, as it becomes the progress bar
    ''' maximum.
    ''' </summary>
    Dim NoAyatBeingProceed As Integer = 0
    Dim CurrentSura As Integer = 0


    Dim autohid As Integer = 0

    ''' <summary>
    ''' Assigning Integer 0 to these String fields stores "0".
    ''' </summary>
    Dim CurrSurName As String = 0
    Dim CurrRukNo As String = 0
    Dim CurrAyNo As String = 0
    Dim CurrParaNo As Integer = 0
    Dim CurrID As Integer = 0
    ''' <summary>
    ''' Field initializers run when the form is constructed, before InitializeComponent, so
    ''' CurDirPath must already hold its value by then.
    ''' </summary>
    Dim procfilname As String = CurDirPath & "\qview.html"
    Dim FCOldSura As Integer = 0
    Dim FCOldRuk As Integer = 0
    Dim FCOldHLID As Integer = 0
    Dim FCOldPara As Integer = 0
    Dim FCOldManzil As Integer = 0

    Dim filetoplay As String = ""
    Dim PlayTimeFrom As Integer = 0
    Dim PlayTimeTo As Integer = 0
    Dim addhist As Integer = 1

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked before disposal.
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
