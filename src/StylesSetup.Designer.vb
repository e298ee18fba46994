<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StylesSetup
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StylesSetup))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton
        Me.imageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrev = New DevExpress.XtraEditors.SimpleButton
        Me.btnDefault = New DevExpress.XtraEditors.SimpleButton
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.EnglishFontName = New DevExpress.XtraEditors.FontEdit
        Me.EnglishFontSize = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.UrduFontName = New DevExpress.XtraEditors.FontEdit
        Me.UrduFontSize = New DevExpress.XtraEditors.TextEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.ArabicFontSize = New DevExpress.XtraEditors.TextEdit
        Me.ArabicFontStyle = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ArabicFontName = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ArabicSpace = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.CornerFileName = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ShowSideCorners = New DevExpress.XtraEditors.CheckEdit
        Me.SaperateAyatByHL = New DevExpress.XtraEditors.CheckEdit
        Me.ShowTableBorders = New DevExpress.XtraEditors.CheckEdit
        Me.ViewName = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.EnglishFontName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnglishFontSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrduFontName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrduFontSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ArabicFontSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArabicFontStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArabicFontName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArabicSpace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CornerFileName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowSideCorners.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaperateAyatByHL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowTableBorders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnNext)
        Me.PanelControl2.Controls.Add(Me.btnExit)
        Me.PanelControl2.Controls.Add(Me.btnPrev)
        Me.PanelControl2.Controls.Add(Me.btnDefault)
        Me.PanelControl2.Controls.Add(Me.btnRefresh)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 292)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(419, 76)
        Me.PanelControl2.TabIndex = 1
        '
        'btnNext
        '
        Me.btnNext.ImageIndex = 30
        Me.btnNext.ImageList = Me.imageCollection2
        Me.btnNext.Location = New System.Drawing.Point(330, 41)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(71, 23)
        Me.btnNext.TabIndex = 5
        Me.btnNext.Text = "&Next"
        '
        'imageCollection2
        '
        Me.imageCollection2.ImageStream = CType(resources.GetObject("imageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'btnExit
        '
        Me.btnExit.ImageIndex = 22
        Me.btnExit.ImageList = Me.imageCollection2
        Me.btnExit.Location = New System.Drawing.Point(330, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(71, 23)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "E&xit"
        '
        'btnPrev
        '
        Me.btnPrev.ImageIndex = 31
        Me.btnPrev.ImageList = Me.imageCollection2
        Me.btnPrev.Location = New System.Drawing.Point(226, 41)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(71, 23)
        Me.btnPrev.TabIndex = 4
        Me.btnPrev.Text = "&Previous"
        '
        'btnDefault
        '
        Me.btnDefault.ImageIndex = 13
        Me.btnDefault.ImageList = Me.imageCollection2
        Me.btnDefault.Location = New System.Drawing.Point(226, 12)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(71, 23)
        Me.btnDefault.TabIndex = 2
        Me.btnDefault.Text = "&Delete"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageIndex = 1
        Me.btnRefresh.ImageList = Me.imageCollection2
        Me.btnRefresh.Location = New System.Drawing.Point(122, 12)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(71, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "&Refresh"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 10
        Me.btnSave.ImageList = Me.imageCollection2
        Me.btnSave.Location = New System.Drawing.Point(18, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(71, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "&Save"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.GroupControl3)
        Me.PanelControl3.Controls.Add(Me.GroupControl2)
        Me.PanelControl3.Controls.Add(Me.GroupControl1)
        Me.PanelControl3.Controls.Add(Me.ViewName)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(419, 292)
        Me.PanelControl3.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.EnglishFontName)
        Me.GroupControl3.Controls.Add(Me.EnglishFontSize)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.UrduFontName)
        Me.GroupControl3.Controls.Add(Me.UrduFontSize)
        Me.GroupControl3.Location = New System.Drawing.Point(11, 203)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(397, 75)
        Me.GroupControl3.TabIndex = 29
        Me.GroupControl3.Text = "Urdu && English Text Options"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(5, 53)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl7.TabIndex = 31
        Me.LabelControl7.Text = "English Font Name :"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(260, 53)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl9.TabIndex = 30
        Me.LabelControl9.Text = "English Font Size :"
        '
        'EnglishFontName
        '
        Me.EnglishFontName.Location = New System.Drawing.Point(107, 50)
        Me.EnglishFontName.Name = "EnglishFontName"
        Me.EnglishFontName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EnglishFontName.Properties.ImmediatePopup = True
        Me.EnglishFontName.Properties.ShowSymbolFontPreview = False
        Me.EnglishFontName.Size = New System.Drawing.Size(145, 20)
        Me.EnglishFontName.TabIndex = 2
        '
        'EnglishFontSize
        '
        Me.EnglishFontSize.Location = New System.Drawing.Point(352, 49)
        Me.EnglishFontSize.Name = "EnglishFontSize"
        Me.EnglishFontSize.Properties.Mask.EditMask = "n0"
        Me.EnglishFontSize.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EnglishFontSize.Size = New System.Drawing.Size(40, 20)
        Me.EnglishFontSize.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl6.TabIndex = 27
        Me.LabelControl6.Text = "Urdu Font Name :"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(260, 27)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl8.TabIndex = 26
        Me.LabelControl8.Text = "Urdu Font Size :"
        '
        'UrduFontName
        '
        Me.UrduFontName.Location = New System.Drawing.Point(107, 24)
        Me.UrduFontName.Name = "UrduFontName"
        Me.UrduFontName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UrduFontName.Properties.ImmediatePopup = True
        Me.UrduFontName.Properties.ShowSymbolFontPreview = False
        Me.UrduFontName.Size = New System.Drawing.Size(145, 20)
        Me.UrduFontName.TabIndex = 0
        '
        'UrduFontSize
        '
        Me.UrduFontSize.Location = New System.Drawing.Point(352, 23)
        Me.UrduFontSize.Name = "UrduFontSize"
        Me.UrduFontSize.Properties.Mask.EditMask = "n0"
        Me.UrduFontSize.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.UrduFontSize.Size = New System.Drawing.Size(40, 20)
        Me.UrduFontSize.TabIndex = 1
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.ArabicFontSize)
        Me.GroupControl2.Controls.Add(Me.ArabicFontStyle)
        Me.GroupControl2.Controls.Add(Me.ArabicFontName)
        Me.GroupControl2.Controls.Add(Me.ArabicSpace)
        Me.GroupControl2.Location = New System.Drawing.Point(11, 124)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(397, 73)
        Me.GroupControl2.TabIndex = 22
        Me.GroupControl2.Text = "Arabic Text Options"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(299, 23)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl5.TabIndex = 28
        Me.LabelControl5.Text = "Enhancement :"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(215, 23)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl4.TabIndex = 27
        Me.LabelControl4.Text = "Style :"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(169, 23)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Size :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 23)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Font Name :"
        '
        'ArabicFontSize
        '
        Me.ArabicFontSize.Location = New System.Drawing.Point(169, 42)
        Me.ArabicFontSize.Name = "ArabicFontSize"
        Me.ArabicFontSize.Properties.Mask.EditMask = "n0"
        Me.ArabicFontSize.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ArabicFontSize.Size = New System.Drawing.Size(40, 20)
        Me.ArabicFontSize.TabIndex = 1
        '
        'ArabicFontStyle
        '
        Me.ArabicFontStyle.Location = New System.Drawing.Point(215, 42)
        Me.ArabicFontStyle.Name = "ArabicFontStyle"
        Me.ArabicFontStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArabicFontStyle.Properties.Items.AddRange(New Object() {"Normal", "Underline"})
        Me.ArabicFontStyle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ArabicFontStyle.Size = New System.Drawing.Size(78, 20)
        Me.ArabicFontStyle.TabIndex = 2
        '
        'ArabicFontName
        '
        Me.ArabicFontName.Location = New System.Drawing.Point(5, 42)
        Me.ArabicFontName.Name = "ArabicFontName"
        Me.ArabicFontName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArabicFontName.Properties.Items.AddRange(New Object() {"Al Qalam Quran 2", "Al Qalam Quran 2A", "Al Qalam Quran Majeed Web", "Al Qalam Quran Majeed Web2"})
        Me.ArabicFontName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ArabicFontName.Size = New System.Drawing.Size(158, 20)
        Me.ArabicFontName.TabIndex = 0
        '
        'ArabicSpace
        '
        Me.ArabicSpace.Location = New System.Drawing.Point(299, 42)
        Me.ArabicSpace.Name = "ArabicSpace"
        Me.ArabicSpace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArabicSpace.Properties.Items.AddRange(New Object() {"Normal", "Proof Reading"})
        Me.ArabicSpace.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ArabicSpace.Size = New System.Drawing.Size(93, 20)
        Me.ArabicSpace.TabIndex = 3
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CornerFileName)
        Me.GroupControl1.Controls.Add(Me.ShowSideCorners)
        Me.GroupControl1.Controls.Add(Me.SaperateAyatByHL)
        Me.GroupControl1.Controls.Add(Me.ShowTableBorders)
        Me.GroupControl1.Location = New System.Drawing.Point(11, 41)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(397, 77)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Lines && Corner"
        '
        'CornerFileName
        '
        Me.CornerFileName.Location = New System.Drawing.Point(135, 48)
        Me.CornerFileName.Name = "CornerFileName"
        Me.CornerFileName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CornerFileName.Properties.Items.AddRange(New Object() {"corner1", "corner2", "corner3", "corner4", "corner5", "corner6"})
        Me.CornerFileName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CornerFileName.Size = New System.Drawing.Size(141, 20)
        Me.CornerFileName.TabIndex = 3
        '
        'ShowSideCorners
        '
        Me.ShowSideCorners.Location = New System.Drawing.Point(6, 49)
        Me.ShowSideCorners.Name = "ShowSideCorners"
        Me.ShowSideCorners.Properties.Caption = "Show Side Corners"
        Me.ShowSideCorners.Size = New System.Drawing.Size(119, 19)
        Me.ShowSideCorners.TabIndex = 2
        '
        'SaperateAyatByHL
        '
        Me.SaperateAyatByHL.Location = New System.Drawing.Point(135, 24)
        Me.SaperateAyatByHL.Name = "SaperateAyatByHL"
        Me.SaperateAyatByHL.Properties.Caption = "Separate Ayats By Line"
        Me.SaperateAyatByHL.Size = New System.Drawing.Size(141, 19)
        Me.SaperateAyatByHL.TabIndex = 1
        '
        'ShowTableBorders
        '
        Me.ShowTableBorders.Location = New System.Drawing.Point(6, 24)
        Me.ShowTableBorders.Name = "ShowTableBorders"
        Me.ShowTableBorders.Properties.Caption = "Show Table Borders"
        Me.ShowTableBorders.Size = New System.Drawing.Size(119, 19)
        Me.ShowTableBorders.TabIndex = 0
        '
        'ViewName
        '
        Me.ViewName.Location = New System.Drawing.Point(92, 14)
        Me.ViewName.Name = "ViewName"
        Me.ViewName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ViewName.Size = New System.Drawing.Size(316, 20)
        Me.ViewName.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Style Name :"
        '
        'StylesSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 368)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StylesSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Styles Setup"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.EnglishFontName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnglishFontSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrduFontName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrduFontSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.ArabicFontSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArabicFontStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArabicFontName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArabicSpace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.CornerFileName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowSideCorners.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaperateAyatByHL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowTableBorders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ViewName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowSideCorners As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SaperateAyatByHL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShowTableBorders As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CornerFileName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UrduFontName As DevExpress.XtraEditors.FontEdit
    Friend WithEvents ArabicSpace As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ArabicFontName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ArabicFontSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ArabicFontStyle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UrduFontSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDefault As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EnglishFontName As DevExpress.XtraEditors.FontEdit
    Friend WithEvents EnglishFontSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Private WithEvents imageCollection2 As DevExpress.Utils.ImageCollection
End Class
