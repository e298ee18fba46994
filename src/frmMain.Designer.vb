Partial Class frmMain
  Inherits DevExpress.XtraBars.Ribbon.RibbonForm

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
    Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Me.TopRuk = New DevExpress.XtraBars.BarButtonItem
    Me.PrevRuk = New DevExpress.XtraBars.BarButtonItem
    Me.NextRuk = New DevExpress.XtraBars.BarButtonItem
    Me.LastRuk = New DevExpress.XtraBars.BarButtonItem
    Me.btnAbout = New DevExpress.XtraBars.BarButtonItem
    Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
    Me.khAppMenu = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
    Me.btnQirat = New DevExpress.XtraBars.BarButtonItem
    Me.btnSearch = New DevExpress.XtraBars.BarButtonItem
    Me.btnInfo = New DevExpress.XtraBars.BarButtonItem
    Me.btnAddOn = New DevExpress.XtraBars.BarButtonItem
    Me.btnStyles = New DevExpress.XtraBars.BarButtonItem
    Me.btnContents = New DevExpress.XtraBars.BarButtonItem
    Me.BtnSurahList = New DevExpress.XtraBars.BarButtonItem
    Me.btnParahList = New DevExpress.XtraBars.BarButtonItem
    Me.btnDownload = New DevExpress.XtraBars.BarSubItem
    Me.bdownArabic = New DevExpress.XtraBars.BarButtonItem
    Me.bdownArWords = New DevExpress.XtraBars.BarButtonItem
    Me.bdownTText = New DevExpress.XtraBars.BarButtonItem
    Me.bdownUTW = New DevExpress.XtraBars.BarButtonItem
    Me.bdownUTWo = New DevExpress.XtraBars.BarButtonItem
    Me.bdownURWords = New DevExpress.XtraBars.BarButtonItem
    Me.bdownEText = New DevExpress.XtraBars.BarButtonItem
    Me.bdownKIText = New DevExpress.XtraBars.BarButtonItem
    Me.btnExit = New DevExpress.XtraBars.BarButtonItem
    Me.bmAppMenu = New DevExpress.XtraBars.PopupControlContainer(Me.components)
    Me.PanelControl16 = New DevExpress.XtraEditors.PanelControl
    Me.PanelControl17 = New DevExpress.XtraEditors.PanelControl
    Me.bmamGo = New DevExpress.XtraEditors.SimpleButton
    Me.imageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
    Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
    Me.tmpbmamRef = New DevExpress.XtraEditors.TextEdit
    Me.bmamlist = New DevExpress.XtraEditors.ListBoxControl
    Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl15 = New DevExpress.XtraEditors.PanelControl
    Me.iSkins = New DevExpress.XtraBars.BarSubItem
    Me.btnBack1 = New DevExpress.XtraBars.BarButtonItem
    Me.btnForward1 = New DevExpress.XtraBars.BarButtonItem
    Me.btnOtherProducts = New DevExpress.XtraBars.BarButtonItem
    Me.pmOP = New DevExpress.XtraBars.PopupMenu(Me.components)
    Me.op_dict = New DevExpress.XtraBars.BarButtonItem
    Me.op_xp = New DevExpress.XtraBars.BarButtonItem
    Me.op_tcs = New DevExpress.XtraBars.BarButtonItem
    Me.op_igstr = New DevExpress.XtraBars.BarButtonItem
    Me.op_distb = New DevExpress.XtraBars.BarButtonItem
    Me.op_sfin = New DevExpress.XtraBars.BarButtonItem
    Me.op_sman = New DevExpress.XtraBars.BarButtonItem
    Me.op_mlevel = New DevExpress.XtraBars.BarButtonItem
    Me.op_prod = New DevExpress.XtraBars.BarButtonItem
    Me.op_medis = New DevExpress.XtraBars.BarButtonItem
    Me.op_payroll = New DevExpress.XtraBars.BarButtonItem
    Me.op_store = New DevExpress.XtraBars.BarButtonItem
    Me.op_more = New DevExpress.XtraBars.BarButtonItem
    Me.rgbiThemes = New DevExpress.XtraBars.RibbonGalleryBarItem
    Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
    Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
    Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage
    Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Me.RepositoryItemZoomTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Me.ClientPanel = New DevExpress.XtraEditors.PanelControl
    Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
    Me.NewsPanel = New DevExpress.XtraEditors.PanelControl
    Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
    Me.QRFGo = New DevExpress.XtraEditors.SimpleButton
    Me.QRFText = New DevExpress.XtraEditors.TextEdit
    Me.BottomPanel = New DevExpress.XtraEditors.PanelControl
    Me.PlayStop = New DevExpress.XtraEditors.SimpleButton
    Me.PlayVolume = New DevExpress.XtraEditors.ZoomTrackBarControl
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
    Me.ContentTitle = New DevExpress.XtraEditors.ComboBoxEdit
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
    Me.ViewName = New DevExpress.XtraEditors.ComboBoxEdit
    Me.BrowsePanel = New DevExpress.XtraEditors.PanelControl
    Me.bmPanel = New DevExpress.XtraEditors.PanelControl
    Me.bmpclose = New DevExpress.XtraEditors.SimpleButton
    Me.bmSave = New DevExpress.XtraEditors.SimpleButton
    Me.bmeref = New DevExpress.XtraEditors.TextEdit
    Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
    Me.bmename = New DevExpress.XtraEditors.TextEdit
    Me.ContinueRukooNo = New System.Windows.Forms.ComboBox
    Me.HLID = New System.Windows.Forms.TextBox
    Me.HTMLProgress = New DevExpress.XtraEditors.PanelControl
    Me.HTMLProgressBar = New DevExpress.XtraEditors.ProgressBarControl
    Me.BrowserTab = New System.Windows.Forms.WebBrowser
    Me.cbHistory = New System.Windows.Forms.ComboBox
    Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
    Me.Bar3 = New DevExpress.XtraBars.Bar
    Me.Bar2 = New DevExpress.XtraBars.Bar
    Me.Bar1 = New DevExpress.XtraBars.Bar
    Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
    Me.panelContainer2 = New DevExpress.XtraBars.Docking.DockPanel
    Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel
    Me.DPSurahIndex = New DevExpress.XtraBars.Docking.DockPanel
    Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer
    Me.SuraList = New DevExpress.XtraEditors.ImageListBoxControl
    Me.SIAyatsList = New DevExpress.XtraEditors.ListBoxControl
    Me.DPParahList = New DevExpress.XtraBars.Docking.DockPanel
    Me.ControlContainer2 = New DevExpress.XtraBars.Docking.ControlContainer
    Me.ParaList = New DevExpress.XtraEditors.ListBoxControl
    Me.panelContainer3 = New DevExpress.XtraBars.Docking.DockPanel
    Me.DPStatics = New DevExpress.XtraBars.Docking.DockPanel
    Me.ControlContainer5 = New DevExpress.XtraBars.Docking.ControlContainer
    Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
    Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
    Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton
    Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
    Me.N_ParaCovered = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl
    Me.N_SuraName = New DevExpress.XtraEditors.LabelControl
    Me.N_MakMad = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl
    Me.NS_TotalOther = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
    Me.NS_TotalNumber = New DevExpress.XtraEditors.LabelControl
    Me.NS_TotalAlamat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
    Me.NS_TotalTM = New DevExpress.XtraEditors.LabelControl
    Me.NS_TotalAerab = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
    Me.NS_TotalChar = New DevExpress.XtraEditors.LabelControl
    Me.NS_TotalWord = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
    Me.NS_TotalRukoo = New DevExpress.XtraEditors.LabelControl
    Me.NS_TotalAyat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl
    Me.N_RevNo = New DevExpress.XtraEditors.ComboBoxEdit
    Me.N_SuraNo = New DevExpress.XtraEditors.ComboBoxEdit
    Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
    Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
    Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton
    Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
    Me.NR_TotalOther = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
    Me.NR_TotalNumber = New DevExpress.XtraEditors.LabelControl
    Me.NR_TotalAlamat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
    Me.NR_TotalTM = New DevExpress.XtraEditors.LabelControl
    Me.NR_TotalAerab = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl
    Me.NR_TotalChar = New DevExpress.XtraEditors.LabelControl
    Me.NR_TotalWord = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl
    Me.NR_TotalAyat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
    Me.N_RukooNo = New DevExpress.XtraEditors.ComboBoxEdit
    Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl
    Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
    Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton
    Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
    Me.NA_TotalOther = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl
    Me.NA_TotalNumber = New DevExpress.XtraEditors.LabelControl
    Me.NA_TotalAlamat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl
    Me.NA_TotalTM = New DevExpress.XtraEditors.LabelControl
    Me.NA_TotalAerab = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl
    Me.NA_TotalChar = New DevExpress.XtraEditors.LabelControl
    Me.NA_TotalWord = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl
    Me.N_AyatNo = New DevExpress.XtraEditors.ComboBoxEdit
    Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl
    Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage
    Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton
    Me.PanelControl14 = New DevExpress.XtraEditors.PanelControl
    Me.N_ParaName = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl
    Me.NP_TotalOther = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl
    Me.NP_TotalNumber = New DevExpress.XtraEditors.LabelControl
    Me.NP_TotalAlamat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl
    Me.NP_TotalTM = New DevExpress.XtraEditors.LabelControl
    Me.NP_TotalAerab = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl76 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl
    Me.NP_TotalChar = New DevExpress.XtraEditors.LabelControl
    Me.NP_TotalWord = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl81 = New DevExpress.XtraEditors.LabelControl
    Me.NP_TotalAyat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl
    Me.N_ParaNo = New DevExpress.XtraEditors.ComboBoxEdit
    Me.LabelControl85 = New DevExpress.XtraEditors.LabelControl
    Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage
    Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton
    Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl
    Me.NM_TotalSura = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl107 = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalOther = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl89 = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalNumber = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalAlamat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl92 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl93 = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalTM = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalAerab = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl96 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl97 = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalChar = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalWord = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl100 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl101 = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalAyat = New DevExpress.XtraEditors.LabelControl
    Me.NM_TotalRukoo = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl104 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl105 = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl12 = New DevExpress.XtraEditors.PanelControl
    Me.N_ManzilNo = New DevExpress.XtraEditors.ComboBoxEdit
    Me.LabelControl87 = New DevExpress.XtraEditors.LabelControl
    Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage
    Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton
    Me.PanelControl18 = New DevExpress.XtraEditors.PanelControl
    Me.FQ_TotalSura = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalPara = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalManzil = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalOther = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalNumber = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalAlamat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalTM = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalAerab = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalChar = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalWord = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalRukoo = New DevExpress.XtraEditors.LabelControl
    Me.FQ_TotalAyat = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl
    Me.DPSajdaAyaat = New DevExpress.XtraBars.Docking.DockPanel
    Me.ControlContainer3 = New DevExpress.XtraBars.Docking.ControlContainer
    Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
    Me.SajdaList = New DevExpress.XtraEditors.LookUpEdit
    Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
    Me.DPBookmarks = New DevExpress.XtraBars.Docking.DockPanel
    Me.ControlContainer4 = New DevExpress.XtraBars.Docking.ControlContainer
    Me.bmGo = New DevExpress.XtraEditors.SimpleButton
    Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
    Me.tmpBRef = New DevExpress.XtraEditors.TextEdit
    Me.bmList = New DevExpress.XtraEditors.ListBoxControl
    Me.bmAdd = New DevExpress.XtraEditors.SimpleButton
    Me.bmDelete = New DevExpress.XtraEditors.SimpleButton
    Me.bmClear = New DevExpress.XtraEditors.SimpleButton
    Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel
    Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer
    Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton
    Me.AFPath = New DevExpress.XtraEditors.MemoEdit
    Me.DefaAF = New DevExpress.XtraEditors.RadioGroup
    Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
    Me.DefaQir = New DevExpress.XtraEditors.ComboBoxEdit
    Me.t = New System.Windows.Forms.Timer(Me.components)
    Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
    Me.Timer1News = New System.Windows.Forms.Timer(Me.components)
    CType(Me.khAppMenu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bmAppMenu, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.bmAppMenu.SuspendLayout()
    CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl16.SuspendLayout()
    CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl17.SuspendLayout()
    CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tmpbmamRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bmamlist, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pmOP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ClientPanel.SuspendLayout()
    CType(Me.NewsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.NewsPanel.SuspendLayout()
    CType(Me.QRFText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BottomPanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BottomPanel.SuspendLayout()
    CType(Me.PlayVolume.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ContentTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ViewName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BrowsePanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BrowsePanel.SuspendLayout()
    CType(Me.bmPanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.bmPanel.SuspendLayout()
    CType(Me.bmeref.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bmename.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.HTMLProgress, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.HTMLProgress.SuspendLayout()
    CType(Me.HTMLProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.panelContainer2.SuspendLayout()
    Me.panelContainer1.SuspendLayout()
    Me.DPSurahIndex.SuspendLayout()
    Me.ControlContainer1.SuspendLayout()
    CType(Me.SuraList, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SIAyatsList, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.DPParahList.SuspendLayout()
    Me.ControlContainer2.SuspendLayout()
    CType(Me.ParaList, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.panelContainer3.SuspendLayout()
    Me.DPStatics.SuspendLayout()
    Me.ControlContainer5.SuspendLayout()
    CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabControl1.SuspendLayout()
    Me.XtraTabPage1.SuspendLayout()
    CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl5.SuspendLayout()
    CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl8.SuspendLayout()
    CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl6.SuspendLayout()
    CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl7.SuspendLayout()
    CType(Me.N_RevNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.N_SuraNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabPage2.SuspendLayout()
    CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl2.SuspendLayout()
    CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl3.SuspendLayout()
    CType(Me.N_RukooNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabPage3.SuspendLayout()
    CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl4.SuspendLayout()
    CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl9.SuspendLayout()
    CType(Me.N_AyatNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabPage4.SuspendLayout()
    CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl14.SuspendLayout()
    CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl10.SuspendLayout()
    CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl11.SuspendLayout()
    CType(Me.N_ParaNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabPage5.SuspendLayout()
    CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl13.SuspendLayout()
    CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl12.SuspendLayout()
    CType(Me.N_ManzilNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabPage6.SuspendLayout()
    CType(Me.PanelControl18, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl18.SuspendLayout()
    Me.DPSajdaAyaat.SuspendLayout()
    Me.ControlContainer3.SuspendLayout()
    CType(Me.SajdaList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.DPBookmarks.SuspendLayout()
    Me.ControlContainer4.SuspendLayout()
    CType(Me.tmpBRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bmList, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.DockPanel1.SuspendLayout()
    Me.DockPanel1_Container.SuspendLayout()
    CType(Me.AFPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DefaAF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DefaQir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'RibbonStatusBar
    '
    Me.RibbonStatusBar.ItemLinks.Add(Me.TopRuk)
    Me.RibbonStatusBar.ItemLinks.Add(Me.PrevRuk)
    Me.RibbonStatusBar.ItemLinks.Add(Me.NextRuk)
    Me.RibbonStatusBar.ItemLinks.Add(Me.LastRuk)
    Me.RibbonStatusBar.ItemLinks.Add(Me.btnAbout)
    Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 674)
    Me.RibbonStatusBar.Name = "RibbonStatusBar"
    Me.RibbonStatusBar.Ribbon = Me.RibbonControl
    Me.RibbonStatusBar.Size = New System.Drawing.Size(942, 25)
    '
    'TopRuk
    '
    Me.TopRuk.Caption = "First Rukoo"
    Me.TopRuk.Hint = "To View First Rukoo of Selected Surah"
    Me.TopRuk.Id = 4
    Me.TopRuk.ImageIndex = 28
    Me.TopRuk.Name = "TopRuk"
    '
    'PrevRuk
    '
    Me.PrevRuk.Caption = "Previous Rukoo"
    Me.PrevRuk.Hint = "To View Previous Rukoo"
    Me.PrevRuk.Id = 5
    Me.PrevRuk.ImageIndex = 31
    Me.PrevRuk.Name = "PrevRuk"
    '
    'NextRuk
    '
    Me.NextRuk.Caption = "Next Rukoo"
    Me.NextRuk.Hint = "To View Next Rukoo"
    Me.NextRuk.Id = 6
    Me.NextRuk.ImageIndex = 30
    Me.NextRuk.Name = "NextRuk"
    '
    'LastRuk
    '
    Me.LastRuk.Caption = "Last Rukoo"
    Me.LastRuk.Hint = "To View Last Rukoo of Selected Surah"
    Me.LastRuk.Id = 7
    Me.LastRuk.ImageIndex = 29
    Me.LastRuk.Name = "LastRuk"
    '
    'btnAbout
    '
    Me.btnAbout.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.btnAbout.Caption = "About"
    Me.btnAbout.Id = 22
    Me.btnAbout.LargeImageIndex = 20
    Me.btnAbout.Name = "btnAbout"
    '
    'RibbonControl
    '
    Me.RibbonControl.ApplicationButtonDropDownControl = Me.khAppMenu
    Me.RibbonControl.ApplicationButtonKeyTip = "F"
    Me.RibbonControl.ApplicationCaption = "Khazain-ul-Hidayat 2.0 (The Digital Qur'an)"
    Me.RibbonControl.ApplicationIcon = CType(resources.GetObject("RibbonControl.ApplicationIcon"), System.Drawing.Bitmap)
    Me.RibbonControl.Images = Me.imageCollection2
    Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.iSkins, Me.TopRuk, Me.PrevRuk, Me.NextRuk, Me.LastRuk, Me.btnAbout, Me.btnQirat, Me.btnSearch, Me.btnInfo, Me.btnStyles, Me.btnContents, Me.BtnSurahList, Me.btnParahList, Me.btnExit, Me.btnDownload, Me.bdownArabic, Me.bdownArWords, Me.bdownTText, Me.bdownUTW, Me.bdownUTWo, Me.bdownURWords, Me.bdownEText, Me.bdownKIText, Me.btnAddOn, Me.btnBack1, Me.btnForward1, Me.btnOtherProducts, Me.op_more, Me.op_dict, Me.op_xp, Me.op_tcs, Me.op_igstr, Me.op_distb, Me.op_sfin, Me.op_sman, Me.op_mlevel, Me.op_prod, Me.op_medis, Me.op_payroll, Me.op_store, Me.rgbiThemes})
    Me.RibbonControl.LargeImages = Me.imageCollection1
    Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
    Me.RibbonControl.MaxItemId = 76
    Me.RibbonControl.Name = "RibbonControl"
    Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage3})
    Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1, Me.RepositoryItemZoomTrackBar1, Me.RepositoryItemHyperLinkEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemButtonEdit1, Me.RepositoryItemTextEdit2})
    Me.RibbonControl.SelectedPage = Me.RibbonPage1
    Me.RibbonControl.ShowToolbarCustomizeItem = False
    Me.RibbonControl.Size = New System.Drawing.Size(942, 143)
    '
    'RibbonControl.Toolbar
    '
    Me.RibbonControl.Toolbar.ItemLinks.Add(Me.btnQirat)
    Me.RibbonControl.Toolbar.ItemLinks.Add(Me.btnSearch)
    Me.RibbonControl.Toolbar.ItemLinks.Add(Me.btnInfo)
    Me.RibbonControl.Toolbar.ItemLinks.Add(Me.iSkins, True)
    Me.RibbonControl.Toolbar.ShowCustomizeItem = False
    '
    'khAppMenu
    '
    Me.khAppMenu.BottomPaneControlContainer = Nothing
    Me.khAppMenu.ItemLinks.Add(Me.btnQirat)
    Me.khAppMenu.ItemLinks.Add(Me.btnSearch)
    Me.khAppMenu.ItemLinks.Add(Me.btnInfo)
    Me.khAppMenu.ItemLinks.Add(Me.btnAddOn, True)
    Me.khAppMenu.ItemLinks.Add(Me.btnStyles, True)
    Me.khAppMenu.ItemLinks.Add(Me.btnContents)
    Me.khAppMenu.ItemLinks.Add(Me.BtnSurahList, True)
    Me.khAppMenu.ItemLinks.Add(Me.btnParahList)
    Me.khAppMenu.ItemLinks.Add(Me.btnDownload, True)
    Me.khAppMenu.ItemLinks.Add(Me.btnAbout)
    Me.khAppMenu.ItemLinks.Add(Me.btnExit, True)
    Me.khAppMenu.Name = "khAppMenu"
    Me.khAppMenu.Ribbon = Me.RibbonControl
    Me.khAppMenu.RightPaneControlContainer = Me.bmAppMenu
    Me.khAppMenu.RightPaneWidth = 240
    Me.khAppMenu.ShowRightPane = True
    '
    'btnQirat
    '
    Me.btnQirat.Caption = "Qur'an Audio Station"
    Me.btnQirat.Hint = "Recitation of Arabic & Urdu Translation"
    Me.btnQirat.Id = 23
    Me.btnQirat.ImageIndex = 38
    Me.btnQirat.LargeImageIndex = 10
    Me.btnQirat.Name = "btnQirat"
    '
    'btnSearch
    '
    Me.btnSearch.Caption = "Search Engine"
    Me.btnSearch.Hint = "To Search Text Within Available Books"
    Me.btnSearch.Id = 24
    Me.btnSearch.ImageIndex = 41
    Me.btnSearch.LargeImageIndex = 13
    Me.btnSearch.Name = "btnSearch"
    '
    'btnInfo
    '
    Me.btnInfo.Caption = "Information && Notes"
    Me.btnInfo.Hint = "Important Information About Software & Its Contents"
    Me.btnInfo.Id = 25
    Me.btnInfo.ImageIndex = 40
    Me.btnInfo.LargeImageIndex = 12
    Me.btnInfo.Name = "btnInfo"
    '
    'btnAddOn
    '
    Me.btnAddOn.Caption = "Add-ons: Qur'anic Books"
    Me.btnAddOn.Hint = "To add translations & other qur'anic books"
    Me.btnAddOn.Id = 44
    Me.btnAddOn.LargeImageIndex = 22
    Me.btnAddOn.Name = "btnAddOn"
    '
    'btnStyles
    '
    Me.btnStyles.Caption = "Styles Setup"
    Me.btnStyles.Hint = "To Customize Font & View"
    Me.btnStyles.Id = 27
    Me.btnStyles.LargeImageIndex = 15
    Me.btnStyles.Name = "btnStyles"
    '
    'btnContents
    '
    Me.btnContents.Caption = "Contents Setup"
    Me.btnContents.Hint = "To Configure Software Contents"
    Me.btnContents.Id = 28
    Me.btnContents.LargeImageIndex = 18
    Me.btnContents.Name = "btnContents"
    '
    'BtnSurahList
    '
    Me.BtnSurahList.Caption = "Surah Index"
    Me.BtnSurahList.Hint = "Surah Index View && Printout"
    Me.BtnSurahList.Id = 29
    Me.BtnSurahList.LargeImageIndex = 14
    Me.BtnSurahList.Name = "BtnSurahList"
    '
    'btnParahList
    '
    Me.btnParahList.Caption = "Parah Index"
    Me.btnParahList.Hint = "Parah Index View && Printout"
    Me.btnParahList.Id = 30
    Me.btnParahList.LargeImageIndex = 16
    Me.btnParahList.Name = "btnParahList"
    '
    'btnDownload
    '
    Me.btnDownload.Caption = "Download (Offline)"
    Me.btnDownload.Id = 35
    Me.btnDownload.LargeImageIndex = 21
    Me.btnDownload.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bdownArabic), New DevExpress.XtraBars.LinkPersistInfo(Me.bdownArWords), New DevExpress.XtraBars.LinkPersistInfo(Me.bdownTText, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bdownUTW, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bdownUTWo), New DevExpress.XtraBars.LinkPersistInfo(Me.bdownURWords), New DevExpress.XtraBars.LinkPersistInfo(Me.bdownEText, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bdownKIText, True)})
    Me.btnDownload.Name = "btnDownload"
    '
    'bdownArabic
    '
    Me.bdownArabic.Caption = "Arabic Text (Unicode)"
    Me.bdownArabic.Description = "Download Arabic text to use in your application, website and other publications."
    Me.bdownArabic.Id = 36
    Me.bdownArabic.LargeImageIndex = 21
    Me.bdownArabic.Name = "bdownArabic"
    '
    'bdownArWords
    '
    Me.bdownArWords.Caption = "Arabic Words List (Excel)"
    Me.bdownArWords.Description = "Download Arabic Words & Its Number of Time Appearance List "
    Me.bdownArWords.Id = 37
    Me.bdownArWords.LargeImageIndex = 21
    Me.bdownArWords.Name = "bdownArWords"
    '
    'bdownTText
    '
    Me.bdownTText.Caption = "Transliteration Text (HTML)"
    Me.bdownTText.Description = "Download HTML based Transliteration  text to use in your application, website an" & _
        "d other publications."
    Me.bdownTText.Id = 38
    Me.bdownTText.LargeImageIndex = 21
    Me.bdownTText.Name = "bdownTText"
    '
    'bdownUTW
    '
    Me.bdownUTW.Caption = "Urdu Text With Tafseer Points"
    Me.bdownUTW.Description = "Download Kanzuliman text with tafseer points to use in your application, website" & _
        " and other publications."
    Me.bdownUTW.Id = 39
    Me.bdownUTW.LargeImageIndex = 21
    Me.bdownUTW.Name = "bdownUTW"
    '
    'bdownUTWo
    '
    Me.bdownUTWo.Caption = "Urdu Text W/o Tafseer Points"
    Me.bdownUTWo.Description = "Download Kanzuliman text without tafseer points to use in your application, webs" & _
        "ite and other publications."
    Me.bdownUTWo.Id = 40
    Me.bdownUTWo.LargeImageIndex = 21
    Me.bdownUTWo.Name = "bdownUTWo"
    '
    'bdownURWords
    '
    Me.bdownURWords.Caption = "Kanzuliman Words List (Excel)"
    Me.bdownURWords.Description = "Download Kanzuliman Words & Its Number of Time Appearance List "
    Me.bdownURWords.Id = 41
    Me.bdownURWords.LargeImageIndex = 21
    Me.bdownURWords.Name = "bdownURWords"
    '
    'bdownEText
    '
    Me.bdownEText.Caption = "English Translation Text"
    Me.bdownEText.Description = "Download English Translation text to use in your application, website and other " & _
        "publications."
    Me.bdownEText.Id = 42
    Me.bdownEText.LargeImageIndex = 21
    Me.bdownEText.Name = "bdownEText"
    '
    'bdownKIText
    '
    Me.bdownKIText.Caption = "Tafseer Khazainulirfan Text"
    Me.bdownKIText.Description = "Download Khazainulirfan text to use in your application, website and other publi" & _
        "cations."
    Me.bdownKIText.Id = 43
    Me.bdownKIText.LargeImageIndex = 21
    Me.bdownKIText.Name = "bdownKIText"
    '
    'btnExit
    '
    Me.btnExit.Caption = "Exit"
    Me.btnExit.Id = 31
    Me.btnExit.LargeImageIndex = 17
    Me.btnExit.Name = "btnExit"
    '
    'bmAppMenu
    '
    Me.bmAppMenu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.bmAppMenu.Controls.Add(Me.PanelControl16)
    Me.bmAppMenu.Controls.Add(Me.LabelControl17)
    Me.bmAppMenu.Controls.Add(Me.PanelControl15)
    Me.bmAppMenu.Location = New System.Drawing.Point(225, 62)
    Me.bmAppMenu.Name = "bmAppMenu"
    Me.bmAppMenu.Ribbon = Me.RibbonControl
    Me.bmAppMenu.Size = New System.Drawing.Size(297, 64)
    Me.bmAppMenu.TabIndex = 6
    Me.bmAppMenu.Visible = False
    '
    'PanelControl16
    '
    Me.PanelControl16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl16.Controls.Add(Me.PanelControl17)
    Me.PanelControl16.Controls.Add(Me.bmamlist)
    Me.PanelControl16.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelControl16.Location = New System.Drawing.Point(10, 13)
    Me.PanelControl16.Name = "PanelControl16"
    Me.PanelControl16.Size = New System.Drawing.Size(287, 51)
    Me.PanelControl16.TabIndex = 2
    '
    'PanelControl17
    '
    Me.PanelControl17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl17.Controls.Add(Me.bmamGo)
    Me.PanelControl17.Controls.Add(Me.LabelControl18)
    Me.PanelControl17.Controls.Add(Me.tmpbmamRef)
    Me.PanelControl17.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PanelControl17.Location = New System.Drawing.Point(0, 23)
    Me.PanelControl17.Name = "PanelControl17"
    Me.PanelControl17.Size = New System.Drawing.Size(287, 28)
    Me.PanelControl17.TabIndex = 9
    '
    'bmamGo
    '
    Me.bmamGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.bmamGo.ImageIndex = 24
    Me.bmamGo.ImageList = Me.imageCollection2
    Me.bmamGo.Location = New System.Drawing.Point(225, 4)
    Me.bmamGo.Name = "bmamGo"
    Me.bmamGo.Size = New System.Drawing.Size(56, 21)
    Me.bmamGo.TabIndex = 19
    Me.bmamGo.Text = "Go"
    '
    'imageCollection2
    '
    Me.imageCollection2.ImageStream = CType(resources.GetObject("imageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
    '
    'LabelControl18
    '
    Me.LabelControl18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LabelControl18.Location = New System.Drawing.Point(119, 8)
    Me.LabelControl18.Name = "LabelControl18"
    Me.LabelControl18.Size = New System.Drawing.Size(32, 13)
    Me.LabelControl18.TabIndex = 18
    Me.LabelControl18.Text = "Ref. #"
    '
    'tmpbmamRef
    '
    Me.tmpbmamRef.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tmpbmamRef.Enabled = False
    Me.tmpbmamRef.Location = New System.Drawing.Point(157, 4)
    Me.tmpbmamRef.Name = "tmpbmamRef"
    Me.tmpbmamRef.Properties.Mask.EditMask = "(999)000-0000"
    Me.tmpbmamRef.Size = New System.Drawing.Size(62, 20)
    Me.tmpbmamRef.TabIndex = 17
    '
    'bmamlist
    '
    Me.bmamlist.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bmamlist.Appearance.Options.UseFont = True
    Me.bmamlist.Dock = System.Windows.Forms.DockStyle.Fill
    Me.bmamlist.ItemHeight = 30
    Me.bmamlist.Location = New System.Drawing.Point(0, 0)
    Me.bmamlist.Name = "bmamlist"
    Me.bmamlist.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.bmamlist.Size = New System.Drawing.Size(287, 51)
    Me.bmamlist.TabIndex = 8
    '
    'LabelControl17
    '
    Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelControl17.Appearance.Options.UseFont = True
    Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Top
    Me.LabelControl17.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
    Me.LabelControl17.LineVisible = True
    Me.LabelControl17.Location = New System.Drawing.Point(10, 0)
    Me.LabelControl17.Name = "LabelControl17"
    Me.LabelControl17.Size = New System.Drawing.Size(287, 13)
    Me.LabelControl17.TabIndex = 1
    Me.LabelControl17.Text = "Bookmarks:"
    '
    'PanelControl15
    '
    Me.PanelControl15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl15.Dock = System.Windows.Forms.DockStyle.Left
    Me.PanelControl15.Location = New System.Drawing.Point(0, 0)
    Me.PanelControl15.Name = "PanelControl15"
    Me.PanelControl15.Size = New System.Drawing.Size(10, 64)
    Me.PanelControl15.TabIndex = 0
    '
    'iSkins
    '
    Me.iSkins.Caption = "Skins"
    Me.iSkins.Hint = "To Change Skin"
    Me.iSkins.Id = 2
    Me.iSkins.ImageIndex = 39
    Me.iSkins.LargeImageIndex = 11
    Me.iSkins.Name = "iSkins"
    '
    'btnBack1
    '
    Me.btnBack1.Caption = "&Back"
    Me.btnBack1.Id = 46
    Me.btnBack1.LargeImageIndex = 23
    Me.btnBack1.Name = "btnBack1"
    '
    'btnForward1
    '
    Me.btnForward1.Caption = "&Forward"
    Me.btnForward1.Id = 47
    Me.btnForward1.LargeImageIndex = 24
    Me.btnForward1.Name = "btnForward1"
    '
    'btnOtherProducts
    '
    Me.btnOtherProducts.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
    Me.btnOtherProducts.Caption = "Other Products"
    Me.btnOtherProducts.DropDownControl = Me.pmOP
    Me.btnOtherProducts.Id = 58
    Me.btnOtherProducts.LargeImageIndex = 25
    Me.btnOtherProducts.Name = "btnOtherProducts"
    '
    'pmOP
    '
    Me.pmOP.ItemLinks.Add(Me.op_dict)
    Me.pmOP.ItemLinks.Add(Me.op_xp)
    Me.pmOP.ItemLinks.Add(Me.op_tcs)
    Me.pmOP.ItemLinks.Add(Me.op_igstr)
    Me.pmOP.ItemLinks.Add(Me.op_distb)
    Me.pmOP.ItemLinks.Add(Me.op_sfin)
    Me.pmOP.ItemLinks.Add(Me.op_sman)
    Me.pmOP.ItemLinks.Add(Me.op_mlevel)
    Me.pmOP.ItemLinks.Add(Me.op_prod)
    Me.pmOP.ItemLinks.Add(Me.op_medis)
    Me.pmOP.ItemLinks.Add(Me.op_payroll)
    Me.pmOP.ItemLinks.Add(Me.op_store)
    Me.pmOP.ItemLinks.Add(Me.op_more)
    Me.pmOP.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
    Me.pmOP.Name = "pmOP"
    Me.pmOP.Ribbon = Me.RibbonControl
    '
    'op_dict
    '
    Me.op_dict.Caption = "Pelbetix Urdu Dictionary 7.0"
    Me.op_dict.Id = 60
    Me.op_dict.LargeImageIndex = 39
    Me.op_dict.Name = "op_dict"
    '
    'op_xp
    '
    Me.op_xp.Caption = "Pelbetix Accounts XP 2010"
    Me.op_xp.Id = 61
    Me.op_xp.LargeImageIndex = 25
    Me.op_xp.Name = "op_xp"
    '
    'op_tcs
    '
    Me.op_tcs.Caption = "Pelbetix Trading Control System 2.0"
    Me.op_tcs.Id = 62
    Me.op_tcs.LargeImageIndex = 37
    Me.op_tcs.Name = "op_tcs"
    '
    'op_igstr
    '
    Me.op_igstr.Caption = "Pelbetix InventGST Reloaded"
    Me.op_igstr.Id = 63
    Me.op_igstr.LargeImageIndex = 28
    Me.op_igstr.Name = "op_igstr"
    '
    'op_distb
    '
    Me.op_distb.Caption = "Pelbetix General Distribution System"
    Me.op_distb.Id = 64
    Me.op_distb.LargeImageIndex = 26
    Me.op_distb.Name = "op_distb"
    '
    'op_sfin
    '
    Me.op_sfin.Caption = "Pelbetix School Finance Controller 3.0"
    Me.op_sfin.Id = 65
    Me.op_sfin.LargeImageIndex = 34
    Me.op_sfin.Name = "op_sfin"
    '
    'op_sman
    '
    Me.op_sman.Caption = "Pelbetix School Management System 3.0"
    Me.op_sman.Id = 66
    Me.op_sman.LargeImageIndex = 35
    Me.op_sman.Name = "op_sman"
    '
    'op_mlevel
    '
    Me.op_mlevel.Caption = "Pelbetix Multi-Level Accounting 2.0"
    Me.op_mlevel.Id = 67
    Me.op_mlevel.LargeImageIndex = 31
    Me.op_mlevel.Name = "op_mlevel"
    '
    'op_prod
    '
    Me.op_prod.Caption = "Pelbetix General Production System"
    InitializeComponentPart2()
    InitializeComponentPart3()
    InitializeComponentPart4()
    InitializeComponentPart5()
    InitializeComponentPart6()
  End Sub

End Class
