<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Notes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Notes))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.NoteTitle = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.btnNex = New DevExpress.XtraEditors.SimpleButton
        Me.imageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnPre = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.BrowserTab = New System.Windows.Forms.WebBrowser
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.NoteTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.NoteTitle)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(692, 51)
        Me.PanelControl1.TabIndex = 0
        '
        'NoteTitle
        '
        Me.NoteTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoteTitle.Location = New System.Drawing.Point(5, 5)
        Me.NoteTitle.Name = "NoteTitle"
        Me.NoteTitle.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteTitle.Properties.Appearance.Options.UseFont = True
        Me.NoteTitle.Properties.Appearance.Options.UseTextOptions = True
        Me.NoteTitle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NoteTitle.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Al Qalam Quran 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteTitle.Properties.AppearanceDropDown.Options.UseFont = True
        Me.NoteTitle.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.NoteTitle.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NoteTitle.Properties.AppearanceFocused.Font = New System.Drawing.Font("Al Qalam Quran 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteTitle.Properties.AppearanceFocused.Options.UseFont = True
        Me.NoteTitle.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.NoteTitle.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NoteTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Notes", -1, True, True, True, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.NoteTitle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.NoteTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NoteTitle.Size = New System.Drawing.Size(596, 40)
        Me.NoteTitle.TabIndex = 9
        '
        'LabelControl14
        '
        Me.LabelControl14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(607, 8)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(73, 34)
        Me.LabelControl14.TabIndex = 8
        Me.LabelControl14.Text = "عنوان"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnNex)
        Me.PanelControl2.Controls.Add(Me.btnPre)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 430)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(692, 36)
        Me.PanelControl2.TabIndex = 1
        '
        'btnNex
        '
        Me.btnNex.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNex.ImageIndex = 30
        Me.btnNex.ImageList = Me.imageCollection2
        Me.btnNex.Location = New System.Drawing.Point(350, 7)
        Me.btnNex.Name = "btnNex"
        Me.btnNex.Size = New System.Drawing.Size(75, 23)
        Me.btnNex.TabIndex = 1
        Me.btnNex.Text = "&Next"
        '
        'imageCollection2
        '
        Me.imageCollection2.ImageStream = CType(resources.GetObject("imageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'btnPre
        '
        Me.btnPre.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPre.ImageIndex = 31
        Me.btnPre.ImageList = Me.imageCollection2
        Me.btnPre.Location = New System.Drawing.Point(268, 7)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.Size = New System.Drawing.Size(75, 23)
        Me.btnPre.TabIndex = 0
        Me.btnPre.Text = "&Previous"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.BrowserTab)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 51)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(692, 379)
        Me.PanelControl3.TabIndex = 2
        '
        'BrowserTab
        '
        Me.BrowserTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BrowserTab.Location = New System.Drawing.Point(2, 2)
        Me.BrowserTab.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BrowserTab.Name = "BrowserTab"
        Me.BrowserTab.Size = New System.Drawing.Size(688, 375)
        Me.BrowserTab.TabIndex = 1
        Me.BrowserTab.TabStop = False
        '
        'Notes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 466)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Notes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Information & Notes"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.NoteTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnNex As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BrowserTab As System.Windows.Forms.WebBrowser
    Private WithEvents imageCollection2 As DevExpress.Utils.ImageCollection
End Class
