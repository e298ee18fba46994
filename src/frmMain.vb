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
    ''' Any component created with this container as its owner is disposed when the container is
    ''' disposed, so non-visual parts such as timers and image collections are released in one call
    ''' instead of one by one.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents NM_TotalAyat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NM_TotalRukoo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl104 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl105 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl87 As DevExpress.XtraEditors.LabelControl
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
    ''' <summary>
    ''' A ProgressBarControl's Position is shown relative to Properties.Minimum and
    ''' Properties.Maximum. With bounds 0 and 100, a Position of 40 fills 40 percent of the bar, so
    ''' the values assigned must be scaled to those bounds.
    ''' </summary>
    Friend WithEvents HTMLProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit shows the DisplayMember column of its DataSource but stores the ValueMember
    ''' column in EditValue. EditValue is Nothing or DBNull.Value until a row is picked, so both
    ''' cases must be checked before converting it.
    ''' </summary>
    Friend WithEvents SajdaList As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bmAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bmDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bmClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bmList As DevExpress.XtraEditors.ListBoxControl
    ''' <summary>
    ''' bmPanel, like the other PanelControls, shows or hides all of its child editors and buttons
    ''' through its own Visible property.
    ''' </summary>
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
    Friend WithEvents RepositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may touch controls
    ''' directly. It fires only while Enabled is True, once every Interval milliseconds, and a
    ''' handler that runs longer than Interval delays the next tick rather than overlapping it.
    ''' </summary>
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents PlayStop As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A ZoomTrackBarControl's Value is read against Properties.Minimum and Properties.Maximum, so
    ''' mapping it to another scale has to use those bounds. With 0 and 100, a Value of 25 is a
    ''' quarter of the range.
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
    ''' <summary>
    ''' A RibbonPage contains RibbonPageGroups, and each group shows the bar items linked into it.
    ''' Hiding a page hides all of its groups with it.
    ''' </summary>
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
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOtherProducts As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A PopupMenu shows only the items linked into it and is opened from code with ShowPopup at a
    ''' screen point. The op_ items below are plain bar buttons whose ItemClick fires from whichever
    ''' link the user picks.
    ''' </summary>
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

    Private ContentDr As OleDbDataReader
    Private Dr1 As OleDbDataReader
    Private Dr2 As OleDbDataReader

    ''' <summary>
    ''' writelinetext starts as Nothing. The &amp; operator treats Nothing as an empty string, so
    ''' appending to the field works even before it is first assigned.
    ''' </summary>
    Private writelinetext As String
    ''' <summary>
    ''' Font sizes and styles here are Strings, so using one as a number needs a conversion.
    ''' CSng("12") gives 12, while a value such as "abc" throws InvalidCastException.
    ''' </summary>
    Private TDFontName, TDFontSize, TDFontStyle As String
    Private ayatinf As String
    Private playfileref As String
End Class
