Imports System.Diagnostics
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup

        '
        'op_prod
        '
        Me.op_prod.Id = 68
        Me.op_prod.LargeImageIndex = 27
        Me.op_prod.Name = "op_prod"
        '
        'op_medis
        '
        Me.op_medis.Caption = "Pelbetix Medicine Distribution System 2.0"
        Me.op_medis.Id = 69
        Me.op_medis.LargeImageIndex = 30
        Me.op_medis.Name = "op_medis"
        '
        'op_payroll
        '
        Me.op_payroll.Caption = "Pelbetix Small Payroll System 2.0"
        Me.op_payroll.Id = 70
        Me.op_payroll.LargeImageIndex = 32
        Me.op_payroll.Name = "op_payroll"
        '
        'op_store
        '
        Me.op_store.Caption = "Pelbetix Store Department Controller"
        Me.op_store.Id = 71
        Me.op_store.LargeImageIndex = 36
        Me.op_store.Name = "op_store"
        '
        'op_more
        '
        Me.op_more.Caption = "More Products"
        Me.op_more.Id = 59
        Me.op_more.LargeImageIndex = 38
        Me.op_more.Name = "op_more"
        '
        'rgbiThemes
        '
        Me.rgbiThemes.Caption = "Themes"
        '
        'rgbiThemes.Gallery
        '
        Me.rgbiThemes.Gallery.AllowHoverImages = True
        Me.rgbiThemes.Gallery.ColumnCount = 3
        Me.rgbiThemes.Gallery.FixedHoverImageSize = False
        GalleryItemGroup1.Caption = "Main Themes"
        GalleryItemGroup2.Caption = "Office Themes"
        Me.rgbiThemes.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1, GalleryItemGroup2})
        Me.rgbiThemes.Gallery.ImageSize = New System.Drawing.Size(32, 17)
        Me.rgbiThemes.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Right
        Me.rgbiThemes.Gallery.RowCount = 5
        Me.rgbiThemes.Id = 75
        Me.rgbiThemes.Name = "rgbiThemes"
        '
        'imageCollection1
        '
        Me.imageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.imageCollection1.ImageStream = CType(resources.GetObject("imageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup10})
        Me.RibbonPage1.KeyTip = "H"
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Home"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnBack1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnForward1)
        Me.RibbonPageGroup1.KeyTip = ""
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Navigation"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnQirat)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnSearch, True)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Files"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnInfo)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BtnSurahList, True)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnParahList)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Information"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnAbout)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnOtherProducts, True)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Introduction"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnAddOn)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnContents, True)
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Personalize"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnStyles)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.rgbiThemes, True)
        Me.RibbonPageGroup6.KeyTip = ""
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Appearance"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnExit)
        Me.RibbonPageGroup10.KeyTip = ""
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Close"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup9})
        Me.RibbonPage3.KeyTip = "D"
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Downloads"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.bdownArabic)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.bdownArWords, True)
        Me.RibbonPageGroup7.KeyTip = ""
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Arabic"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.bdownUTW)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.bdownUTWo)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.bdownURWords, True)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.bdownKIText, True)
        Me.RibbonPageGroup8.KeyTip = ""
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Urdu"
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.ItemLinks.Add(Me.bdownEText)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.bdownTText, True)
        Me.RibbonPageGroup9.KeyTip = ""
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "English"
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'RepositoryItemZoomTrackBar1
        '
        Me.RepositoryItemZoomTrackBar1.Maximum = 100
        Me.RepositoryItemZoomTrackBar1.Name = "RepositoryItemZoomTrackBar1"
        Me.RepositoryItemZoomTrackBar1.ScrollThumbStyle = CType(1, DevExpress.XtraEditors.Repository.ScrollThumbStyle)
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(3, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.LabelControl25)
        Me.ClientPanel.Controls.Add(Me.LabelControl4)
        Me.ClientPanel.Controls.Add(Me.NewsPanel)
        Me.ClientPanel.Controls.Add(Me.QRFGo)
        Me.ClientPanel.Controls.Add(Me.QRFText)
        Me.ClientPanel.Controls.Add(Me.BottomPanel)
        Me.ClientPanel.Controls.Add(Me.BrowsePanel)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(725, 531)
        Me.ClientPanel.TabIndex = 2
        '
        'LabelControl25
        '
        Me.LabelControl25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl25.Location = New System.Drawing.Point(35, 490)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(149, 13)
        Me.LabelControl25.TabIndex = 8
        Me.LabelControl25.Text = "Sura.Ayat (e.g. 2.282 or 12.5)"
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Location = New System.Drawing.Point(5, 472)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "&Quick Reference Finder"
        '
        'NewsPanel
        '
        Me.NewsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewsPanel.Controls.Add(Me.WebBrowser1)
        Me.NewsPanel.Location = New System.Drawing.Point(238, 468)
        Me.NewsPanel.Name = "NewsPanel"
        Me.NewsPanel.Size = New System.Drawing.Size(484, 35)
        Me.NewsPanel.TabIndex = 6
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(7, 5)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(470, 25)
        Me.WebBrowser1.TabIndex = 1
        '
        'QRFGo
        '
        Me.QRFGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QRFGo.ImageIndex = 24
        Me.QRFGo.ImageList = Me.imageCollection2
        Me.QRFGo.Location = New System.Drawing.Point(190, 469)
        Me.QRFGo.Name = "QRFGo"
        Me.QRFGo.Size = New System.Drawing.Size(42, 21)
        Me.QRFGo.TabIndex = 2
        Me.QRFGo.Text = "&Go"
        '
        'QRFText
        '
        Me.QRFText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QRFText.Location = New System.Drawing.Point(122, 469)
        Me.QRFText.Name = "QRFText"
        Me.QRFText.Properties.Mask.EditMask = "(999)000-0000"
        Me.QRFText.Size = New System.Drawing.Size(65, 20)
        Me.QRFText.TabIndex = 1
        '
        'BottomPanel
        '
        Me.BottomPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BottomPanel.Controls.Add(Me.PlayStop)
        Me.BottomPanel.Controls.Add(Me.PlayVolume)
        Me.BottomPanel.Controls.Add(Me.LabelControl2)
        Me.BottomPanel.Controls.Add(Me.ContentTitle)
        Me.BottomPanel.Controls.Add(Me.LabelControl1)
        Me.BottomPanel.Controls.Add(Me.ViewName)
        Me.BottomPanel.Location = New System.Drawing.Point(3, 504)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(719, 26)
        Me.BottomPanel.TabIndex = 2
        '
        'PlayStop
        '
        Me.PlayStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlayStop.ImageIndex = 37
        Me.PlayStop.ImageList = Me.imageCollection2
        Me.PlayStop.Location = New System.Drawing.Point(658, 2)
        Me.PlayStop.Name = "PlayStop"
        Me.PlayStop.Size = New System.Drawing.Size(56, 23)
        Me.PlayStop.TabIndex = 5
        Me.PlayStop.Text = "Stop"
        '
        'PlayVolume
        '
        Me.PlayVolume.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlayVolume.EditValue = Nothing
        Me.PlayVolume.Location = New System.Drawing.Point(550, 5)
        Me.PlayVolume.Name = "PlayVolume"
        Me.PlayVolume.Properties.Maximum = 100
        Me.PlayVolume.Properties.ScrollThumbStyle = CType(2, DevExpress.XtraEditors.Repository.ScrollThumbStyle)
        Me.PlayVolume.Properties.SmallChange = 10
        Me.PlayVolume.Size = New System.Drawing.Size(104, 16)
        Me.PlayVolume.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(186, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Content :"
        '
        'ContentTitle
        '
        Me.ContentTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContentTitle.Location = New System.Drawing.Point(238, 3)
        Me.ContentTitle.Name = "ContentTitle"
        Me.ContentTitle.Properties.AllowFocused = False
        Me.ContentTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Contents", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.ContentTitle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ContentTitle.Size = New System.Drawing.Size(306, 20)
        Me.ContentTitle.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Style :"
        '
        'ViewName
        '
        Me.ViewName.Location = New System.Drawing.Point(43, 3)
        Me.ViewName.Name = "ViewName"
        Me.ViewName.Properties.AllowFocused = False
        Me.ViewName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ViewName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ViewName.Size = New System.Drawing.Size(127, 20)
        Me.ViewName.TabIndex = 0
        '
        'BrowsePanel
        '
        Me.BrowsePanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowsePanel.Controls.Add(Me.bmAppMenu)
        Me.BrowsePanel.Controls.Add(Me.bmPanel)
        Me.BrowsePanel.Controls.Add(Me.ContinueRukooNo)
        Me.BrowsePanel.Controls.Add(Me.HLID)
        Me.BrowsePanel.Controls.Add(Me.HTMLProgress)
        Me.BrowsePanel.Controls.Add(Me.BrowserTab)
        Me.BrowsePanel.Location = New System.Drawing.Point(3, 0)
        Me.BrowsePanel.Name = "BrowsePanel"
        Me.BrowsePanel.Size = New System.Drawing.Size(719, 467)
        Me.BrowsePanel.TabIndex = 0
        '
        'bmPanel
        '
        Me.bmPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bmPanel.Controls.Add(Me.bmpclose)
        Me.bmPanel.Controls.Add(Me.bmSave)
        Me.bmPanel.Controls.Add(Me.bmeref)
        Me.bmPanel.Controls.Add(Me.LabelControl15)
        Me.bmPanel.Controls.Add(Me.LabelControl14)
        Me.bmPanel.Controls.Add(Me.bmename)
        Me.bmPanel.Location = New System.Drawing.Point(216, 196)
        Me.bmPanel.Name = "bmPanel"
        Me.bmPanel.Size = New System.Drawing.Size(287, 74)
        Me.bmPanel.TabIndex = 18
        Me.bmPanel.Visible = False
        '
        'bmpclose
        '
        Me.bmpclose.ImageIndex = 22
        Me.bmpclose.ImageList = Me.imageCollection2
        Me.bmpclose.Location = New System.Drawing.Point(179, 44)
        Me.bmpclose.Name = "bmpclose"
        Me.bmpclose.Size = New System.Drawing.Size(58, 23)
        Me.bmpclose.TabIndex = 15
        Me.bmpclose.Text = "Close"
        '
        'bmSave
        '
        Me.bmSave.ImageIndex = 21
        Me.bmSave.ImageList = Me.imageCollection2
        Me.bmSave.Location = New System.Drawing.Point(119, 44)
        Me.bmSave.Name = "bmSave"
        Me.bmSave.Size = New System.Drawing.Size(58, 23)
        Me.bmSave.TabIndex = 14
        Me.bmSave.Text = "Save"
        '
        'bmeref
        '
        Me.bmeref.Location = New System.Drawing.Point(47, 45)
        Me.bmeref.Name = "bmeref"
        Me.bmeref.Properties.Mask.EditMask = "(999)000-0000"
        Me.bmeref.Size = New System.Drawing.Size(65, 20)
        Me.bmeref.TabIndex = 13
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(9, 49)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl15.TabIndex = 12
        Me.LabelControl15.Text = "Ref. #"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(243, 9)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(34, 29)
        Me.LabelControl14.TabIndex = 7
        Me.LabelControl14.Text = "نام"
        '
        'bmename
        '
        Me.bmename.Location = New System.Drawing.Point(9, 5)
        Me.bmename.Name = "bmename"
        Me.bmename.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmename.Properties.Appearance.Options.UseFont = True
        Me.bmename.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.bmename.Size = New System.Drawing.Size(228, 34)
        Me.bmename.TabIndex = 0
        '
        'ContinueRukooNo
        '
        Me.ContinueRukooNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ContinueRukooNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContinueRukooNo.FormattingEnabled = True
        Me.ContinueRukooNo.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ContinueRukooNo.Location = New System.Drawing.Point(76, 5)
        Me.ContinueRukooNo.Name = "ContinueRukooNo"
        Me.ContinueRukooNo.Size = New System.Drawing.Size(47, 24)
        Me.ContinueRukooNo.TabIndex = 17
        Me.ContinueRukooNo.Visible = False
        '
        'HLID
        '
        Me.HLID.Location = New System.Drawing.Point(7, 5)
        Me.HLID.Name = "HLID"
        Me.HLID.Size = New System.Drawing.Size(63, 20)
        Me.HLID.TabIndex = 16
        Me.HLID.Text = "HLID"
        Me.HLID.Visible = False
        '
        'HTMLProgress
        '
        Me.HTMLProgress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.HTMLProgress.Controls.Add(Me.HTMLProgressBar)
        Me.HTMLProgress.Location = New System.Drawing.Point(227, 221)
        Me.HTMLProgress.Name = "HTMLProgress"
        Me.HTMLProgress.Size = New System.Drawing.Size(264, 24)
        Me.HTMLProgress.TabIndex = 1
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
        Me.BrowserTab.Size = New System.Drawing.Size(715, 463)
        Me.BrowserTab.TabIndex = 0
        '
        'cbHistory
        '
        Me.cbHistory.FormattingEnabled = True
        Me.cbHistory.Location = New System.Drawing.Point(809, 57)
        Me.cbHistory.Name = "cbHistory"
        Me.cbHistory.Size = New System.Drawing.Size(121, 21)
        Me.cbHistory.TabIndex = 14
        Me.cbHistory.Visible = False
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.Text = "Status bar"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.Text = "Main menu"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.Text = "Tools"
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.Images = Me.imageCollection2
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer2})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'panelContainer2
        '
        Me.panelContainer2.Controls.Add(Me.panelContainer1)
        Me.panelContainer2.Controls.Add(Me.panelContainer3)
        Me.panelContainer2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer2.ID = New System.Guid("5819d021-fc4e-4072-9363-9c4d7355c93b")
        Me.panelContainer2.Location = New System.Drawing.Point(725, 143)
        Me.panelContainer2.Name = "panelContainer2"
        Me.panelContainer2.Size = New System.Drawing.Size(217, 531)
        Me.panelContainer2.TabsPosition = CType(4, DevExpress.XtraBars.Docking.TabsPosition)
        Me.panelContainer2.Text = "panelContainer2"
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.DPSurahIndex
        Me.panelContainer1.Controls.Add(Me.DPSurahIndex)
        Me.panelContainer1.Controls.Add(Me.DPParahList)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.panelContainer1.FloatVertical = True
        Me.panelContainer1.ID = New System.Guid("f93ed684-bc7d-4185-ae8c-d6b7f433dcb0")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.Options.ShowCloseButton = False
        Me.panelContainer1.Size = New System.Drawing.Size(217, 272)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.TabsPosition = CType(4, DevExpress.XtraBars.Docking.TabsPosition)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'DPSurahIndex
        '
        Me.DPSurahIndex.Controls.Add(Me.ControlContainer1)
        Me.DPSurahIndex.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPSurahIndex.ID = New System.Guid("e330e1f5-5dbd-49b3-b274-0af72e557590")
        Me.DPSurahIndex.ImageIndex = 34
        Me.DPSurahIndex.Location = New System.Drawing.Point(3, 25)
        Me.DPSurahIndex.Name = "DPSurahIndex"
        Me.DPSurahIndex.Options.ShowCloseButton = False
        Me.DPSurahIndex.Size = New System.Drawing.Size(188, 244)
        Me.DPSurahIndex.Text = "Surah Index"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.SuraList)
        Me.ControlContainer1.Controls.Add(Me.SIAyatsList)
        Me.ControlContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(188, 244)
        Me.ControlContainer1.TabIndex = 0
        '
        'SuraList
        '
        Me.SuraList.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuraList.Appearance.Options.UseFont = True
        Me.SuraList.Dock = System.Windows.Forms.DockStyle.Right
        Me.SuraList.ImageList = Me.imageCollection2
        Me.SuraList.ItemHeight = 30
        Me.SuraList.Location = New System.Drawing.Point(48, 0)
        Me.SuraList.Name = "SuraList"
        Me.SuraList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SuraList.Size = New System.Drawing.Size(140, 244)
        Me.SuraList.TabIndex = 0
        '
        'SIAyatsList
        '
        Me.SIAyatsList.Dock = System.Windows.Forms.DockStyle.Left
        Me.SIAyatsList.Location = New System.Drawing.Point(0, 0)
        Me.SIAyatsList.Name = "SIAyatsList"
        Me.SIAyatsList.Size = New System.Drawing.Size(45, 244)
        Me.SIAyatsList.TabIndex = 1
        '
        'DPParahList
        '
        Me.DPParahList.Controls.Add(Me.ControlContainer2)
        Me.DPParahList.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPParahList.ID = New System.Guid("bc4c9807-8864-47a9-9f6c-56bee8364a30")
        Me.DPParahList.ImageIndex = 32
        Me.DPParahList.Location = New System.Drawing.Point(3, 25)
        Me.DPParahList.Name = "DPParahList"
        Me.DPParahList.Options.ShowCloseButton = False
        Me.DPParahList.Size = New System.Drawing.Size(188, 244)
        Me.DPParahList.Text = "Parah Index"
        '
        'ControlContainer2
        '
        Me.ControlContainer2.Controls.Add(Me.ParaList)
        Me.ControlContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer2.Name = "ControlContainer2"
        Me.ControlContainer2.Size = New System.Drawing.Size(188, 244)
        Me.ControlContainer2.TabIndex = 0
        '
        'ParaList
        '
        Me.ParaList.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ParaList.Appearance.Options.UseFont = True
        Me.ParaList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ParaList.ItemHeight = 30
        Me.ParaList.Location = New System.Drawing.Point(0, 0)
        Me.ParaList.Name = "ParaList"
        Me.ParaList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ParaList.Size = New System.Drawing.Size(188, 244)
        Me.ParaList.TabIndex = 6
        '
        'panelContainer3
        '
        Me.panelContainer3.ActiveChild = Me.DPStatics
        Me.panelContainer3.Controls.Add(Me.DPStatics)
        Me.panelContainer3.Controls.Add(Me.DPSajdaAyaat)
        Me.panelContainer3.Controls.Add(Me.DPBookmarks)
        Me.panelContainer3.Controls.Add(Me.DockPanel1)
        Me.panelContainer3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.panelContainer3.FloatVertical = True
        Me.panelContainer3.ID = New System.Guid("f599c0ed-b251-4766-88f5-4e6eb82ddc06")
        Me.panelContainer3.Location = New System.Drawing.Point(0, 272)
        Me.panelContainer3.Name = "panelContainer3"
        Me.panelContainer3.Options.ShowCloseButton = False
        Me.panelContainer3.Size = New System.Drawing.Size(217, 259)
        Me.panelContainer3.Tabbed = True
        Me.panelContainer3.TabsPosition = CType(4, DevExpress.XtraBars.Docking.TabsPosition)
        Me.panelContainer3.Text = "panelContainer3"
        '
        'DPStatics
        '
        Me.DPStatics.Controls.Add(Me.ControlContainer5)
        Me.DPStatics.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPStatics.ID = New System.Guid("e09d5af5-8fcb-4274-bd69-da9dd8c9a440")
        Me.DPStatics.ImageIndex = 35
        Me.DPStatics.Location = New System.Drawing.Point(3, 25)
        Me.DPStatics.Name = "DPStatics"
        Me.DPStatics.Options.ShowCloseButton = False
        Me.DPStatics.Size = New System.Drawing.Size(188, 231)
        Me.DPStatics.Text = "Statics"
        '
        'ControlContainer5
        '
        Me.ControlContainer5.Controls.Add(Me.XtraTabControl1)
        Me.ControlContainer5.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer5.Name = "ControlContainer5"
        Me.ControlContainer5.Size = New System.Drawing.Size(188, 231)
        Me.ControlContainer5.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.HeaderLocation = CType(0, DevExpress.XtraTab.TabHeaderLocation)
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(188, 231)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5, Me.XtraTabPage6})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.AutoScroll = True
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton8)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl5)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl8)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl6)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl7)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(157, 222)
        Me.XtraTabPage1.Text = "Surah"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Location = New System.Drawing.Point(3, 434)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton8.TabIndex = 16
        Me.SimpleButton8.Text = "More..."
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.N_ParaCovered)
        Me.PanelControl5.Controls.Add(Me.LabelControl7)
        Me.PanelControl5.Location = New System.Drawing.Point(3, 142)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(134, 35)
        Me.PanelControl5.TabIndex = 13
        '
        'N_ParaCovered
        '
        Me.N_ParaCovered.Appearance.Options.UseTextOptions = True
        Me.N_ParaCovered.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.N_ParaCovered.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.N_ParaCovered.Location = New System.Drawing.Point(5, 11)
        Me.N_ParaCovered.Name = "N_ParaCovered"
        Me.N_ParaCovered.Size = New System.Drawing.Size(39, 13)
        Me.N_ParaCovered.TabIndex = 14
        Me.N_ParaCovered.Text = "123456"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Location = New System.Drawing.Point(51, 7)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "مشتمل پاره"
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.N_SuraName)
        Me.PanelControl8.Controls.Add(Me.N_MakMad)
        Me.PanelControl8.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(134, 63)
        Me.PanelControl8.TabIndex = 8
        '
        'N_SuraName
        '
        Me.N_SuraName.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_SuraName.Appearance.Options.UseFont = True
        Me.N_SuraName.Appearance.Options.UseTextOptions = True
        Me.N_SuraName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.N_SuraName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.N_SuraName.Location = New System.Drawing.Point(5, 7)
        Me.N_SuraName.Name = "N_SuraName"
        Me.N_SuraName.Size = New System.Drawing.Size(124, 23)
        Me.N_SuraName.TabIndex = 6
        Me.N_SuraName.Text = "سُوْرَةُ الْفَاتِحَة"
        '
        'N_MakMad
        '
        Me.N_MakMad.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_MakMad.Appearance.Options.UseFont = True
        Me.N_MakMad.Appearance.Options.UseTextOptions = True
        Me.N_MakMad.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.N_MakMad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.N_MakMad.Location = New System.Drawing.Point(5, 34)
        Me.N_MakMad.Name = "N_MakMad"
        Me.N_MakMad.Size = New System.Drawing.Size(124, 23)
        Me.N_MakMad.TabIndex = 7
        Me.N_MakMad.Text = "سُوْرَةُ الْفَاتِحَة"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.NS_TotalOther)
        Me.PanelControl6.Controls.Add(Me.LabelControl12)
        Me.PanelControl6.Controls.Add(Me.NS_TotalNumber)
        Me.PanelControl6.Controls.Add(Me.NS_TotalAlamat)
        Me.PanelControl6.Controls.Add(Me.LabelControl5)
        Me.PanelControl6.Controls.Add(Me.LabelControl6)
        Me.PanelControl6.Controls.Add(Me.NS_TotalTM)
        Me.PanelControl6.Controls.Add(Me.NS_TotalAerab)
        Me.PanelControl6.Controls.Add(Me.LabelControl9)
        Me.PanelControl6.Controls.Add(Me.LabelControl10)
        Me.PanelControl6.Controls.Add(Me.NS_TotalChar)
        Me.PanelControl6.Controls.Add(Me.NS_TotalWord)
        Me.PanelControl6.Controls.Add(Me.LabelControl20)
        Me.PanelControl6.Controls.Add(Me.LabelControl23)
        Me.PanelControl6.Controls.Add(Me.NS_TotalRukoo)
        Me.PanelControl6.Controls.Add(Me.NS_TotalAyat)
        Me.PanelControl6.Controls.Add(Me.LabelControl26)
        Me.PanelControl6.Controls.Add(Me.LabelControl27)
        Me.PanelControl6.Location = New System.Drawing.Point(3, 183)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(134, 245)
        Me.PanelControl6.TabIndex = 11
        '
        'NS_TotalOther
        '
        Me.NS_TotalOther.Appearance.Options.UseTextOptions = True
        Me.NS_TotalOther.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalOther.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalOther.Location = New System.Drawing.Point(5, 225)
        Me.NS_TotalOther.Name = "NS_TotalOther"
        Me.NS_TotalOther.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalOther.TabIndex = 25
        Me.NS_TotalOther.Text = "123456"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Location = New System.Drawing.Point(51, 221)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl12.TabIndex = 24
        Me.LabelControl12.Text = "كُل دیگر"
        '
        'NS_TotalNumber
        '
        Me.NS_TotalNumber.Appearance.Options.UseTextOptions = True
    End Sub
End Class
