<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchEngine
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchEngine))
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PlayStop = New DevExpress.XtraEditors.SimpleButton()
        Me.imageCollection2_1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PlayVolume = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.ViewName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.rbMatch = New DevExpress.XtraEditors.RadioGroup()
        Me.lbSearchResultIndexes = New System.Windows.Forms.ListBox()
        Me.SearchNot3 = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchNot2 = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchNot1 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchString3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchString2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchString1 = New DevExpress.XtraEditors.TextEdit()
        Me.SearchIn = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.SearResuPerPage = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.rbtech = New DevExpress.XtraEditors.RadioGroup()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.ShowWR = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblResult = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalPages = New DevExpress.XtraEditors.LabelControl()
        Me.btnPageLast = New DevExpress.XtraEditors.SimpleButton()
        Me.lbResultPages = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnPageNext = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPagePrevious = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPageFirst = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.HTMLProgress = New DevExpress.XtraEditors.PanelControl()
        Me.HTMLProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.BrowserTab = New System.Windows.Forms.WebBrowser()
        Me.t = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayVolume.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.rbMatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchNot3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchNot2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchNot1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchString3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchString2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchString1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchIn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.SearResuPerPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.rbtech.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.ShowWR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbResultPages.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.HTMLProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HTMLProgress.SuspendLayout()
        CType(Me.HTMLProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DockManager1
        '
        Me.DockManager1.DockingOptions.ShowCloseButton = False
        Me.DockManager1.Form = Me
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(7, 62)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl5.TabIndex = 22
        Me.LabelControl5.Text = "Volume :"
        '
        'PlayStop
        '
        Me.PlayStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlayStop.ImageIndex = 37
        Me.PlayStop.ImageList = Me.imageCollection2_1
        Me.PlayStop.Location = New System.Drawing.Point(105, 75)
        Me.PlayStop.Name = "PlayStop"
        Me.PlayStop.Size = New System.Drawing.Size(27, 23)
        Me.PlayStop.TabIndex = 8
        Me.PlayStop.TabStop = False
        '
        'imageCollection2_1
        '
        Me.imageCollection2_1.ImageStream = CType(resources.GetObject("imageCollection2_1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(7, 23)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl4.TabIndex = 21
        Me.LabelControl4.Text = "Style :"
        '
        'PlayVolume
        '
        Me.PlayVolume.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlayVolume.EditValue = Nothing
        Me.PlayVolume.Location = New System.Drawing.Point(7, 78)
        Me.PlayVolume.Name = "PlayVolume"
        Me.PlayVolume.Properties.Maximum = 100
        Me.PlayVolume.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.PlayVolume.Properties.SmallChange = 10
        Me.PlayVolume.Size = New System.Drawing.Size(92, 16)
        Me.PlayVolume.TabIndex = 7
        Me.PlayVolume.TabStop = False
        '
        'ViewName
        '
        Me.ViewName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewName.Location = New System.Drawing.Point(7, 39)
        Me.ViewName.Name = "ViewName"
        Me.ViewName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ViewName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ViewName.Size = New System.Drawing.Size(125, 20)
        Me.ViewName.TabIndex = 20
        Me.ViewName.TabStop = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.rbMatch)
        Me.GroupControl1.Controls.Add(Me.lbSearchResultIndexes)
        Me.GroupControl1.Controls.Add(Me.SearchNot3)
        Me.GroupControl1.Controls.Add(Me.SearchNot2)
        Me.GroupControl1.Controls.Add(Me.SearchNot1)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.SearchString3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.SearchString2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.SearchString1)
        Me.GroupControl1.Location = New System.Drawing.Point(293, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(394, 132)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Searching Text"
        '
        'rbMatch
        '
        Me.rbMatch.Location = New System.Drawing.Point(5, 104)
        Me.rbMatch.Name = "rbMatch"
        Me.rbMatch.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Match all written words"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Match any from above words")})
        Me.rbMatch.Size = New System.Drawing.Size(354, 21)
        Me.rbMatch.TabIndex = 6
        '
        'lbSearchResultIndexes
        '
        Me.lbSearchResultIndexes.FormattingEnabled = True
        Me.lbSearchResultIndexes.Location = New System.Drawing.Point(54, 81)
        Me.lbSearchResultIndexes.Name = "lbSearchResultIndexes"
        Me.lbSearchResultIndexes.Size = New System.Drawing.Size(65, 17)
        Me.lbSearchResultIndexes.TabIndex = 12
        Me.lbSearchResultIndexes.Visible = False
        '
        'SearchNot3
        '
        Me.SearchNot3.Location = New System.Drawing.Point(3, 79)
        Me.SearchNot3.Name = "SearchNot3"
        Me.SearchNot3.Properties.Caption = "Not"
        Me.SearchNot3.Size = New System.Drawing.Size(57, 19)
        Me.SearchNot3.TabIndex = 5
        '
        'SearchNot2
        '
        Me.SearchNot2.Location = New System.Drawing.Point(123, 79)
        Me.SearchNot2.Name = "SearchNot2"
        Me.SearchNot2.Properties.Caption = "Not"
        Me.SearchNot2.Size = New System.Drawing.Size(57, 19)
        Me.SearchNot2.TabIndex = 4
        '
        'SearchNot1
        '
        Me.SearchNot1.Location = New System.Drawing.Point(245, 79)
        Me.SearchNot1.Name = "SearchNot1"
        Me.SearchNot1.Properties.Caption = "Not"
        Me.SearchNot1.Size = New System.Drawing.Size(57, 19)
        Me.SearchNot1.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "3rd Word (Optional) :"
        '
        'SearchString3
        '
        Me.SearchString3.Location = New System.Drawing.Point(5, 38)
        Me.SearchString3.Name = "SearchString3"
        Me.SearchString3.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchString3.Properties.Appearance.Options.UseFont = True
        Me.SearchString3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SearchString3.Size = New System.Drawing.Size(114, 40)
        Me.SearchString3.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(125, 22)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(105, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "2nd Word (Optional) :"
        '
        'SearchString2
        '
        Me.SearchString2.Location = New System.Drawing.Point(125, 38)
        Me.SearchString2.Name = "SearchString2"
        Me.SearchString2.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchString2.Properties.Appearance.Options.UseFont = True
        Me.SearchString2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SearchString2.Size = New System.Drawing.Size(114, 40)
        Me.SearchString2.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(245, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "1st Word :"
        '
        'SearchString1
        '
        Me.SearchString1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchString1.Location = New System.Drawing.Point(245, 38)
        Me.SearchString1.Name = "SearchString1"
        Me.SearchString1.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchString1.Properties.Appearance.Options.UseFont = True
        Me.SearchString1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SearchString1.Size = New System.Drawing.Size(143, 40)
        Me.SearchString1.TabIndex = 0
        '
        'SearchIn
        '
        Me.SearchIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchIn.Location = New System.Drawing.Point(5, 23)
        Me.SearchIn.Name = "SearchIn"
        Me.SearchIn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchIn.Properties.Items.AddRange(New Object() {"All", "Arabic Text", "Urdu Translation", "English Translation", "Tafseer Khazain-ul-Irfan"})
        Me.SearchIn.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SearchIn.Size = New System.Drawing.Size(128, 20)
        Me.SearchIn.TabIndex = 0
        Me.SearchIn.ToolTip = "This is best for Range Playing"
        Me.SearchIn.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.SearchIn.ToolTipTitle = "Qir'at: Qari Abdul Basit Abdul Samad"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl4)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.btnReset)
        Me.PanelControl1.Controls.Add(Me.btnSearch)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(692, 143)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionLocation = DevExpress.Utils.Locations.Bottom
        Me.GroupControl4.Controls.Add(Me.LabelControl7)
        Me.GroupControl4.Controls.Add(Me.SearResuPerPage)
        Me.GroupControl4.Controls.Add(Me.LabelControl6)
        Me.GroupControl4.Controls.Add(Me.LabelControl5)
        Me.GroupControl4.Controls.Add(Me.LabelControl4)
        Me.GroupControl4.Controls.Add(Me.ViewName)
        Me.GroupControl4.Controls.Add(Me.PlayStop)
        Me.GroupControl4.Controls.Add(Me.PlayVolume)
        Me.GroupControl4.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(138, 132)
        Me.GroupControl4.TabIndex = 5
        Me.GroupControl4.Text = "Other Options"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(34, 114)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl7.TabIndex = 25
        Me.LabelControl7.Text = "(Per Page)"
        '
        'SearResuPerPage
        '
        Me.SearResuPerPage.Location = New System.Drawing.Point(91, 100)
        Me.SearResuPerPage.Name = "SearResuPerPage"
        Me.SearResuPerPage.Properties.Mask.EditMask = "n0"
        Me.SearResuPerPage.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SearResuPerPage.Size = New System.Drawing.Size(41, 20)
        Me.SearResuPerPage.TabIndex = 24
        Me.SearResuPerPage.TabStop = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(7, 100)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl6.TabIndex = 23
        Me.LabelControl6.Text = "Search Results :"
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionLocation = DevExpress.Utils.Locations.Bottom
        Me.GroupControl3.Controls.Add(Me.rbtech)
        Me.GroupControl3.Location = New System.Drawing.Point(149, 60)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(138, 51)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "Search Technique"
        '
        'rbtech
        '
        Me.rbtech.Location = New System.Drawing.Point(5, 24)
        Me.rbtech.Name = "rbtech"
        Me.rbtech.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Normal"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Advance")})
        Me.rbtech.Size = New System.Drawing.Size(129, 21)
        Me.rbtech.TabIndex = 0
        '
        'btnReset
        '
        Me.btnReset.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnReset.ImageIndex = 11
        Me.btnReset.ImageList = Me.imageCollection2_1
        Me.btnReset.Location = New System.Drawing.Point(217, 114)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(70, 23)
        Me.btnReset.TabIndex = 4
        Me.btnReset.Text = "Reset"
        '
        'btnSearch
        '
        Me.btnSearch.ImageIndex = 3
        Me.btnSearch.ImageList = Me.imageCollection2_1
        Me.btnSearch.Location = New System.Drawing.Point(149, 114)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(67, 23)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Search"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionLocation = DevExpress.Utils.Locations.Bottom
        Me.GroupControl2.Controls.Add(Me.SearchIn)
        Me.GroupControl2.Location = New System.Drawing.Point(149, 5)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(138, 49)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Search In"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LabelControl8)
        Me.PanelControl4.Controls.Add(Me.ShowWR)
        Me.PanelControl4.Controls.Add(Me.lblResult)
        Me.PanelControl4.Controls.Add(Me.lblTotalPages)
        Me.PanelControl4.Controls.Add(Me.btnPageLast)
        Me.PanelControl4.Controls.Add(Me.lbResultPages)
        Me.PanelControl4.Controls.Add(Me.btnPageNext)
        Me.PanelControl4.Controls.Add(Me.btnPagePrevious)
        Me.PanelControl4.Controls.Add(Me.btnPageFirst)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 534)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(692, 32)
        Me.PanelControl4.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(494, 10)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "Show With Result  :"
        '
        'ShowWR
        '
        Me.ShowWR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShowWR.Location = New System.Drawing.Point(592, 6)
        Me.ShowWR.Name = "ShowWR"
        Me.ShowWR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ShowWR.Properties.Items.AddRange(New Object() {"None", "Arabic Text", "Urdu Translation", "English Translation", "Tafseer Khazain-ul-Irfan"})
        Me.ShowWR.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ShowWR.Size = New System.Drawing.Size(98, 20)
        Me.ShowWR.TabIndex = 1
        Me.ShowWR.ToolTip = "This is best for Range Playing"
        Me.ShowWR.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.ShowWR.ToolTipTitle = "Qir'at: Qari Abdul Basit Abdul Samad"
        '
        'lblResult
        '
        Me.lblResult.Appearance.Options.UseTextOptions = True
        Me.lblResult.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblResult.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblResult.Location = New System.Drawing.Point(5, 10)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(256, 13)
        Me.lblResult.TabIndex = 0
        '
        'lblTotalPages
        '
        Me.lblTotalPages.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotalPages.Location = New System.Drawing.Point(392, 10)
        Me.lblTotalPages.Name = "lblTotalPages"
        Me.lblTotalPages.Size = New System.Drawing.Size(33, 13)
        Me.lblTotalPages.TabIndex = 4
        '
        'btnPageLast
        '
        Me.btnPageLast.ImageIndex = 29
        Me.btnPageLast.ImageList = Me.imageCollection2_1
        Me.btnPageLast.Location = New System.Drawing.Point(460, 5)
        Me.btnPageLast.Name = "btnPageLast"
        Me.btnPageLast.Size = New System.Drawing.Size(27, 23)
        Me.btnPageLast.TabIndex = 6
        '
        'lbResultPages
        '
        Me.lbResultPages.Location = New System.Drawing.Point(331, 7)
        Me.lbResultPages.Name = "lbResultPages"
        Me.lbResultPages.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lbResultPages.Properties.Items.AddRange(New Object() {"All", "Arabic Text", "Urdu Translation", "English Translation", "Tafseer Khazain-ul-Irfan"})
        Me.lbResultPages.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.lbResultPages.Size = New System.Drawing.Size(57, 20)
        Me.lbResultPages.TabIndex = 3
        Me.lbResultPages.ToolTip = "This is best for Range Playing"
        Me.lbResultPages.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.lbResultPages.ToolTipTitle = "Qir'at: Qari Abdul Basit Abdul Samad"
        '
        'btnPageNext
        '
        Me.btnPageNext.ImageIndex = 30
        Me.btnPageNext.ImageList = Me.imageCollection2_1
        Me.btnPageNext.Location = New System.Drawing.Point(429, 5)
        Me.btnPageNext.Name = "btnPageNext"
        Me.btnPageNext.Size = New System.Drawing.Size(27, 23)
        Me.btnPageNext.TabIndex = 5
        '
        'btnPagePrevious
        '
        Me.btnPagePrevious.ImageIndex = 31
        Me.btnPagePrevious.ImageList = Me.imageCollection2_1
        Me.btnPagePrevious.Location = New System.Drawing.Point(298, 5)
        Me.btnPagePrevious.Name = "btnPagePrevious"
        Me.btnPagePrevious.Size = New System.Drawing.Size(27, 23)
        Me.btnPagePrevious.TabIndex = 2
        '
        'btnPageFirst
        '
        Me.btnPageFirst.ImageIndex = 28
        Me.btnPageFirst.ImageList = Me.imageCollection2_1
        Me.btnPageFirst.Location = New System.Drawing.Point(266, 5)
        Me.btnPageFirst.Name = "btnPageFirst"
        Me.btnPageFirst.Size = New System.Drawing.Size(27, 23)
        Me.btnPageFirst.TabIndex = 1
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.HTMLProgress)
        Me.PanelControl5.Controls.Add(Me.BrowserTab)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 143)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(692, 391)
        Me.PanelControl5.TabIndex = 4
        '
        'HTMLProgress
        '
        Me.HTMLProgress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.HTMLProgress.Controls.Add(Me.HTMLProgressBar)
        Me.HTMLProgress.Location = New System.Drawing.Point(214, 183)
        Me.HTMLProgress.Name = "HTMLProgress"
        Me.HTMLProgress.Size = New System.Drawing.Size(264, 24)
        Me.HTMLProgress.TabIndex = 3
        Me.HTMLProgress.Visible = False
        '
        'HTMLProgressBar
        '
        Me.HTMLProgressBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HTMLProgressBar.Location = New System.Drawing.Point(2, 2)
        Me.HTMLProgressBar.Name = "HTMLProgressBar"
        Me.HTMLProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.HTMLProgressBar.TabIndex = 0
        '
        'BrowserTab
        '
        Me.BrowserTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BrowserTab.Location = New System.Drawing.Point(2, 2)
        Me.BrowserTab.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BrowserTab.Name = "BrowserTab"
        Me.BrowserTab.Size = New System.Drawing.Size(688, 387)
        Me.BrowserTab.TabIndex = 0
        Me.BrowserTab.TabStop = False
        '
        't
        '
        Me.t.Interval = 1000
        '
        'SearchEngine
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnReset
        Me.ClientSize = New System.Drawing.Size(692, 566)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SearchEngine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SearchEngine"
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayVolume.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.rbMatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchNot3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchNot2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchNot1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchString3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchString2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchString1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchIn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.SearResuPerPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.rbtech.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.ShowWR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbResultPages.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.HTMLProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HTMLProgress.ResumeLayout(False)
        CType(Me.HTMLProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchString3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchString2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchString1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchIn As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchNot3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SearchNot2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SearchNot1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Private WithEvents imageCollection2_1 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbSearchResultIndexes As System.Windows.Forms.ListBox
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTotalPages As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbResultPages As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnPagePrevious As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPageFirst As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPageLast As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPageNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblResult As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BrowserTab As System.Windows.Forms.WebBrowser
    Friend WithEvents HTMLProgress As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HTMLProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ViewName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents rbtech As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents rbMatch As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PlayStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PlayVolume As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearResuPerPage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowWR As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
End Class
