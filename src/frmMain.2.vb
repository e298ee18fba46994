Imports Galvilin.DataCon
Imports csMusicLibraryPro
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Declarations"

    Dim csMusic As New csMusicLibrary

    ''' <summary>
    ''' The three commands are created once with the form and reused; a new OleDbCommand has no
    ''' connection, so one must be assigned before any of them is executed.
    ''' </summary>
    Dim ContentCM As New OleDbCommand
    Dim Cm1 As New OleDbCommand
    Dim Cm2 As New OleDbCommand
    Dim ShowTableBorders As Boolean = True
    Dim SaperateAyatByHL As Boolean = True
    Dim ArabicFontName As String = "Al Qalam Quran 2"
    ''' <summary>
    ''' Font sizes are held as text rather than numbers, so any arithmetic on them needs a parse
    ''' first.
    ''' </summary>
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

    Dim MTTKHStart As Integer = 0
    Dim MTTKHEnd As Integer = 0

    Dim NoAyatBeingProceed As Integer = 0
    Dim CurrentSura As Integer = 0


    Dim autohid As Integer = 0

    ''' <summary>
    ''' The integer 0 is implicitly converted, so these string fields start as the text "0", not an
    ''' empty string.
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

    ''' <summary>
    ''' All the field initializers above have run by this point; InitializeComponent then builds the
    ''' designer's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is only checked for Nothing on a disposing call, and the base form is
        ' disposed either way.
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
