' Declares the fields of the program's main window, a DevExpress ribbon form marked as
' designer-generated. It holds labels, combo boxes, buttons, a list box, a lookup editor, text
' editors, a progress bar, dock panels, a track bar, a timer, ribbon pages and groups, bar button
' items, a popup menu, and repository items that configure in-place editors. Every control field
' is Friend WithEvents, so handler methods can attach through Handles clauses, and those handlers
' move to any new instance assigned to the field. After the controls come three OLE DB data
' readers and several strings, which are private state shared by the form's methods.
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo
Imports System.Globalization.DateTimeFormatInfo
Imports csMusicLibraryPro
Imports System.Drawing.Image
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Components added to this container are disposed along with it. The field is Nothing until
    ''' something assigns it, so code that disposes it has to check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents NM_TotalAyat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NM_TotalRukoo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl104 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl105 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl87 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A ComboBoxEdit accepts typed text as well as its listed items unless its text edit style is
    ''' restricted, so values read from these five selectors may not be among the listed items.
    ''' </summary>
    Friend WithEvents N_RevNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents N_RukooNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents N_AyatNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents N_ParaNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents N_ManzilNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents QRFText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QRFGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents N_ParaCovered As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl14 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents N_ParaName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelContainer2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents panelContainer3 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents HTMLProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit exposes the chosen row's value-member field through EditValue, which is Nothing
    ''' while no row is selected.
    ''' </summary>
    Friend WithEvents SajdaList As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bmAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bmDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bmClear As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' SelectedIndex is -1 when no entry is selected, so code that acts on the selected entry must
    ''' check for that first.
    ''' </summary>
    Friend WithEvents bmList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents bmPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bmename As DevExpress.XtraEditors.TextEdit
    Friend WithEvents bmpclose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bmSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bmeref As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tmpBRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bmGo As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Repository items hold editor settings rather than standalone controls. Any in-place editor
    ''' that references one uses its settings, so changing the item affects every such editor.
    ''' </summary>
    Friend WithEvents RepositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents PlayStop As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Value is an integer kept within the control's Minimum and Maximum, so any volume derived
    ''' from it stays inside that range.
    ''' </summary>
    Friend WithEvents PlayVolume As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents btnAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents btnQirat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStyles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContents As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnSurahList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnParahList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddOn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnBack1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnForward1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These repository items likewise configure in-place editors, here text and button editors,
    ''' and are shared by every bar item that references them.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOtherProducts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pmOP As DevExpress.XtraBars.PopupMenu
    Friend WithEvents op_more As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_dict As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_xp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_tcs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_igstr As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_distb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_sfin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_sman As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_mlevel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_prod As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_medis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_payroll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents op_store As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' An OLE DB data reader keeps its connection busy until it is closed. Because these readers
    ''' are fields that outlive any single method, whichever method opens one must close it before
    ''' another reader is opened on the same connection. They are Nothing until a command executes,
    ''' so reading from one first needs a null check.
    ''' </summary>
    Private ContentDr As OleDbDataReader
    Private Dr1 As OleDbDataReader
    Private Dr2 As OleDbDataReader

    ''' <summary>
    ''' This string starts as Nothing and is shared by every method of the form that writes or reads
    ''' it.
    ''' </summary>
    Private writelinetext As String
    ''' <summary>
    ''' Font size and style are stored as strings, not numbers or FontStyle values, so building a
    ''' Font from them requires parsing, and all three start as Nothing.
    ''' </summary>
    Private TDFontName, TDFontSize, TDFontStyle As String
    ''' <summary>
    ''' Like the fields around it, this starts as Nothing until a method assigns it, so callers must
    ''' handle that case.
    ''' </summary>
    Private ayatinf As String
    ''' <summary>
    ''' This reference starts as Nothing, so playback code that reads it before it is set gets no
    ''' value.
    ''' </summary>
    Private playfileref As String
End Class
