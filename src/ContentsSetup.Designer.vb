<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContentsSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContentsSetup))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton
        Me.imageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnDefault = New DevExpress.XtraEditors.SimpleButton
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.EntryNo = New DevExpress.XtraEditors.TextEdit
        Me.Column1Content = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.Column2Content = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Column2ShowRef = New DevExpress.XtraEditors.CheckEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.Column1ShowRef = New DevExpress.XtraEditors.CheckEdit
        Me.ContentTitle = New DevExpress.XtraEditors.ComboBoxEdit
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.Dtg = New System.Windows.Forms.DataGridView
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntryNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Column1Content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.Column2Content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Column2ShowRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.Column1ShowRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.Dtg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnExit)
        Me.PanelControl2.Controls.Add(Me.btnDefault)
        Me.PanelControl2.Controls.Add(Me.btnRefresh)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 344)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(592, 34)
        Me.PanelControl2.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.ImageIndex = 22
        Me.btnExit.ImageList = Me.imageCollection2
        Me.btnExit.Location = New System.Drawing.Point(412, 5)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(71, 23)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "E&xit"
        '
        'imageCollection2
        '
        Me.imageCollection2.ImageStream = CType(resources.GetObject("imageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'btnDefault
        '
        Me.btnDefault.ImageIndex = 13
        Me.btnDefault.ImageList = Me.imageCollection2
        Me.btnDefault.Location = New System.Drawing.Point(311, 5)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(71, 23)
        Me.btnDefault.TabIndex = 2
        Me.btnDefault.Text = "&Delete"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageIndex = 1
        Me.btnRefresh.ImageList = Me.imageCollection2
        Me.btnRefresh.Location = New System.Drawing.Point(210, 5)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(71, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "&Refresh"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 10
        Me.btnSave.ImageList = Me.imageCollection2
        Me.btnSave.Location = New System.Drawing.Point(109, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(71, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "&Save"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Row #"
        '
        'EntryNo
        '
        Me.EntryNo.Location = New System.Drawing.Point(43, 23)
        Me.EntryNo.Name = "EntryNo"
        Me.EntryNo.Properties.Mask.EditMask = "n0"
        Me.EntryNo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EntryNo.Size = New System.Drawing.Size(40, 20)
        Me.EntryNo.TabIndex = 0
        '
        'Column1Content
        '
        Me.Column1Content.Location = New System.Drawing.Point(57, 23)
        Me.Column1Content.Name = "Column1Content"
        Me.Column1Content.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Column1Content.Properties.Items.AddRange(New Object() {"corner1", "corner2", "corner3", "corner4", "corner5"})
        Me.Column1Content.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Column1Content.Size = New System.Drawing.Size(186, 20)
        Me.Column1Content.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GroupControl3)
        Me.GroupControl1.Controls.Add(Me.GroupControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.EntryNo)
        Me.GroupControl1.Location = New System.Drawing.Point(11, 41)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(569, 128)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Table Configuration"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.Column2Content)
        Me.GroupControl3.Controls.Add(Me.Column2ShowRef)
        Me.GroupControl3.Location = New System.Drawing.Point(300, 49)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(251, 72)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "2nd Column"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl4.TabIndex = 27
        Me.LabelControl4.Text = "Content :"
        '
        'Column2Content
        '
        Me.Column2Content.Location = New System.Drawing.Point(57, 23)
        Me.Column2Content.Name = "Column2Content"
        Me.Column2Content.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Column2Content.Properties.Items.AddRange(New Object() {"corner1", "corner2", "corner3", "corner4", "corner5"})
        Me.Column2Content.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Column2Content.Size = New System.Drawing.Size(186, 20)
        Me.Column2Content.TabIndex = 0
        '
        'Column2ShowRef
        '
        Me.Column2ShowRef.Location = New System.Drawing.Point(55, 49)
        Me.Column2ShowRef.Name = "Column2ShowRef"
        Me.Column2ShowRef.Properties.Caption = "Show Ref. #"
        Me.Column2ShowRef.Size = New System.Drawing.Size(84, 19)
        Me.Column2ShowRef.TabIndex = 1
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.Column1Content)
        Me.GroupControl2.Controls.Add(Me.Column1ShowRef)
        Me.GroupControl2.Location = New System.Drawing.Point(43, 49)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(251, 72)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "1st Column"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl2.TabIndex = 27
        Me.LabelControl2.Text = "Content :"
        '
        'Column1ShowRef
        '
        Me.Column1ShowRef.Location = New System.Drawing.Point(55, 49)
        Me.Column1ShowRef.Name = "Column1ShowRef"
        Me.Column1ShowRef.Properties.Caption = "Show Ref. #"
        Me.Column1ShowRef.Size = New System.Drawing.Size(84, 19)
        Me.Column1ShowRef.TabIndex = 1
        '
        'ContentTitle
        '
        Me.ContentTitle.Location = New System.Drawing.Point(92, 14)
        Me.ContentTitle.Name = "ContentTitle"
        Me.ContentTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ContentTitle.Size = New System.Drawing.Size(488, 20)
        Me.ContentTitle.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.Dtg)
        Me.PanelControl3.Controls.Add(Me.GroupControl1)
        Me.PanelControl3.Controls.Add(Me.ContentTitle)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(592, 378)
        Me.PanelControl3.TabIndex = 0
        '
        'Dtg
        '
        Me.Dtg.AllowUserToAddRows = False
        Me.Dtg.AllowUserToDeleteRows = False
        Me.Dtg.AllowUserToOrderColumns = True
        Me.Dtg.BackgroundColor = System.Drawing.SystemColors.ControlDark
        Me.Dtg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dtg.Location = New System.Drawing.Point(11, 176)
        Me.Dtg.MultiSelect = False
        Me.Dtg.Name = "Dtg"
        Me.Dtg.ReadOnly = True
        Me.Dtg.RowHeadersVisible = False
        Me.Dtg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dtg.Size = New System.Drawing.Size(569, 155)
        Me.Dtg.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Content Title :"
        '
        'ContentsSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 378)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ContentsSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contents Setup"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntryNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Column1Content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.Column2Content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Column2ShowRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.Column1ShowRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.Dtg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Private WithEvents imageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDefault As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EntryNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Column1Content As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Column1ShowRef As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ContentTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Column2Content As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Column2ShowRef As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Dtg As System.Windows.Forms.DataGridView
End Class
