<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddons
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddons))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.imageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrev = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDefault = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.BookLang = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BookFont = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.HTMLProgress = New DevExpress.XtraEditors.PanelControl()
        Me.HTMLProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.BookType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BookTitle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FontName = New DevExpress.XtraEditors.FontEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Source = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookLang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookFont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.HTMLProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HTMLProgress.SuspendLayout()
        CType(Me.HTMLProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FontName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.Source.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnNext)
        Me.PanelControl2.Controls.Add(Me.btnExit)
        Me.PanelControl2.Controls.Add(Me.btnPrev)
        Me.PanelControl2.Controls.Add(Me.btnDefault)
        Me.PanelControl2.Controls.Add(Me.btnImport)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 430)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(419, 48)
        Me.PanelControl2.TabIndex = 1
        '
        'btnNext
        '
        Me.btnNext.ImageIndex = 30
        Me.btnNext.ImageList = Me.imageCollection2
        Me.btnNext.Location = New System.Drawing.Point(253, 12)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(71, 23)
        Me.btnNext.TabIndex = 3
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
        Me.btnExit.Location = New System.Drawing.Point(332, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(71, 23)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "E&xit"
        '
        'btnPrev
        '
        Me.btnPrev.ImageIndex = 31
        Me.btnPrev.ImageList = Me.imageCollection2
        Me.btnPrev.Location = New System.Drawing.Point(174, 12)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(71, 23)
        Me.btnPrev.TabIndex = 2
        Me.btnPrev.Text = "&Previous"
        '
        'btnDefault
        '
        Me.btnDefault.ImageIndex = 13
        Me.btnDefault.ImageList = Me.imageCollection2
        Me.btnDefault.Location = New System.Drawing.Point(95, 12)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(71, 23)
        Me.btnDefault.TabIndex = 1
        Me.btnDefault.Text = "&Delete"
        '
        'btnImport
        '
        Me.btnImport.ImageIndex = 45
        Me.btnImport.ImageList = Me.imageCollection2
        Me.btnImport.Location = New System.Drawing.Point(16, 12)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(71, 23)
        Me.btnImport.TabIndex = 0
        Me.btnImport.Text = "&Import"
        '
        'BookLang
        '
        Me.BookLang.Enabled = False
        Me.BookLang.Location = New System.Drawing.Point(92, 66)
        Me.BookLang.Name = "BookLang"
        Me.BookLang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BookLang.Properties.Items.AddRange(New Object() {"Arabic", "Urdu", "English"})
        Me.BookLang.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BookLang.Size = New System.Drawing.Size(316, 20)
        Me.BookLang.TabIndex = 2
        '
        'BookFont
        '
        Me.BookFont.Location = New System.Drawing.Point(92, 92)
        Me.BookFont.Name = "BookFont"
        Me.BookFont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BookFont.Properties.Items.AddRange(New Object() {"System", "Custom"})
        Me.BookFont.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BookFont.Size = New System.Drawing.Size(93, 20)
        Me.BookFont.TabIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.HTMLProgress)
        Me.PanelControl3.Controls.Add(Me.LabelControl7)
        Me.PanelControl3.Controls.Add(Me.BookType)
        Me.PanelControl3.Controls.Add(Me.btnSave)
        Me.PanelControl3.Controls.Add(Me.BookTitle)
        Me.PanelControl3.Controls.Add(Me.FontName)
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Controls.Add(Me.GroupControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.Source)
        Me.PanelControl3.Controls.Add(Me.LabelControl11)
        Me.PanelControl3.Controls.Add(Me.LabelControl10)
        Me.PanelControl3.Controls.Add(Me.BookLang)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.BookFont)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(419, 478)
        Me.PanelControl3.TabIndex = 0
        '
        'HTMLProgress
        '
        Me.HTMLProgress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.HTMLProgress.Controls.Add(Me.HTMLProgressBar)
        Me.HTMLProgress.Location = New System.Drawing.Point(16, 400)
        Me.HTMLProgress.Name = "HTMLProgress"
        Me.HTMLProgress.Size = New System.Drawing.Size(392, 24)
        Me.HTMLProgress.TabIndex = 42
        Me.HTMLProgress.Visible = False
        '
        'HTMLProgressBar
        '
        Me.HTMLProgressBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HTMLProgressBar.Location = New System.Drawing.Point(2, 2)
        Me.HTMLProgressBar.Name = "HTMLProgressBar"
        Me.HTMLProgressBar.Size = New System.Drawing.Size(388, 20)
        Me.HTMLProgressBar.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 44)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl7.TabIndex = 41
        Me.LabelControl7.Text = "Book Type :"
        '
        'BookType
        '
        Me.BookType.Enabled = False
        Me.BookType.Location = New System.Drawing.Point(92, 40)
        Me.BookType.Name = "BookType"
        Me.BookType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BookType.Properties.Items.AddRange(New Object() {"Al-Quran", "Transliteration", "Translation", "Tafseer"})
        Me.BookType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BookType.Size = New System.Drawing.Size(316, 20)
        Me.BookType.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 10
        Me.btnSave.ImageList = Me.imageCollection2
        Me.btnSave.Location = New System.Drawing.Point(92, 144)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(102, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "&Save Changes"
        '
        'BookTitle
        '
        Me.BookTitle.Location = New System.Drawing.Point(92, 14)
        Me.BookTitle.Name = "BookTitle"
        Me.BookTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BookTitle.Properties.Items.AddRange(New Object() {"System", "Custom"})
        Me.BookTitle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BookTitle.Size = New System.Drawing.Size(316, 20)
        Me.BookTitle.TabIndex = 0
        '
        'FontName
        '
        Me.FontName.Location = New System.Drawing.Point(191, 92)
        Me.FontName.Name = "FontName"
        Me.FontName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FontName.Properties.ImmediatePopup = True
        Me.FontName.Properties.ShowSymbolFontPreview = False
        Me.FontName.Size = New System.Drawing.Size(217, 20)
        Me.FontName.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(16, 329)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(387, 68)
        Me.LabelControl6.TabIndex = 9
        Me.LabelControl6.Text = resources.GetString("LabelControl6.Text")
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Location = New System.Drawing.Point(11, 173)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(397, 154)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = "Instructions:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(5, 91)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(387, 53)
        Me.LabelControl5.TabIndex = 37
        Me.LabelControl5.Text = resources.GetString("LabelControl5.Text")
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(5, 57)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(387, 28)
        Me.LabelControl4.TabIndex = 36
        Me.LabelControl4.Text = "All the contributors are requested to send us configured file by e-mail so we can" & _
            " available it to other users at http://www.galvilin.example."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(5, 23)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(387, 28)
        Me.LabelControl3.TabIndex = 35
        Me.LabelControl3.Text = "Please check the files located in 'root>addons>Al-Quran Uthmani v1.0.2' folder to" & _
            " understand how to create XML file to import in Khazain-ul-Hidayat."
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 122)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl2.TabIndex = 33
        Me.LabelControl2.Text = "Source :"
        '
        'Source
        '
        Me.Source.Enabled = False
        Me.Source.Location = New System.Drawing.Point(92, 118)
        Me.Source.Name = "Source"
        Me.Source.Size = New System.Drawing.Size(316, 20)
        Me.Source.TabIndex = 5
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(11, 96)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl11.TabIndex = 31
        Me.LabelControl11.Text = "Font :"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(11, 70)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl10.TabIndex = 30
        Me.LabelControl10.Text = "Language :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Book Title :"
        '
        'frmAddons
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 478)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAddons"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add-ons: Qur'anic Books"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BookLang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BookFont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.HTMLProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HTMLProgress.ResumeLayout(False)
        CType(Me.HTMLProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BookType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BookTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FontName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.Source.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Private WithEvents imageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDefault As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BookLang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BookFont As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Source As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FontName As DevExpress.XtraEditors.FontEdit
    Friend WithEvents BookTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BookType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents HTMLProgress As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HTMLProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
