<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SurahList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SurahList))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnProceed = New DevExpress.XtraEditors.SimpleButton
        Me.ToSuraNo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.FromSuraNo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.BrowserTab = New System.Windows.Forms.WebBrowser
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ToSuraNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromSuraNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnProceed)
        Me.GroupControl1.Controls.Add(Me.ToSuraNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.FromSuraNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(592, 77)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Proceeding Options"
        '
        'btnProceed
        '
        Me.btnProceed.Image = CType(resources.GetObject("btnProceed.Image"), System.Drawing.Image)
        Me.btnProceed.Location = New System.Drawing.Point(300, 38)
        Me.btnProceed.Name = "btnProceed"
        Me.btnProceed.Size = New System.Drawing.Size(97, 34)
        Me.btnProceed.TabIndex = 2
        Me.btnProceed.Text = "Proceed"
        '
        'ToSuraNo
        '
        Me.ToSuraNo.Location = New System.Drawing.Point(152, 38)
        Me.ToSuraNo.Name = "ToSuraNo"
        Me.ToSuraNo.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToSuraNo.Properties.Appearance.Options.UseFont = True
        Me.ToSuraNo.Properties.Appearance.Options.UseTextOptions = True
        Me.ToSuraNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToSuraNo.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Al Qalam Quran", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToSuraNo.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ToSuraNo.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.ToSuraNo.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToSuraNo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Al Qalam Quran", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToSuraNo.Properties.AppearanceFocused.Options.UseFont = True
        Me.ToSuraNo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.ToSuraNo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToSuraNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Sura Titles", -1, True, True, True, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.ToSuraNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ToSuraNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToSuraNo.Size = New System.Drawing.Size(141, 34)
        Me.ToSuraNo.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(152, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 30
        Me.LabelControl1.Text = "To Surah #"
        '
        'FromSuraNo
        '
        Me.FromSuraNo.Location = New System.Drawing.Point(5, 38)
        Me.FromSuraNo.Name = "FromSuraNo"
        Me.FromSuraNo.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromSuraNo.Properties.Appearance.Options.UseFont = True
        Me.FromSuraNo.Properties.Appearance.Options.UseTextOptions = True
        Me.FromSuraNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromSuraNo.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Al Qalam Quran", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromSuraNo.Properties.AppearanceDropDown.Options.UseFont = True
        Me.FromSuraNo.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.FromSuraNo.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromSuraNo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Al Qalam Quran", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromSuraNo.Properties.AppearanceFocused.Options.UseFont = True
        Me.FromSuraNo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.FromSuraNo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromSuraNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Sura Titles", -1, True, True, True, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.FromSuraNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.FromSuraNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.FromSuraNo.Size = New System.Drawing.Size(141, 34)
        Me.FromSuraNo.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 23)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 28
        Me.LabelControl3.Text = "From Surah #"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.BrowserTab)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 83)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(592, 283)
        Me.PanelControl1.TabIndex = 3
        '
        'BrowserTab
        '
        Me.BrowserTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BrowserTab.Location = New System.Drawing.Point(2, 2)
        Me.BrowserTab.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BrowserTab.Name = "BrowserTab"
        Me.BrowserTab.Size = New System.Drawing.Size(588, 279)
        Me.BrowserTab.TabIndex = 1
        Me.BrowserTab.TabStop = False
        '
        'SurahList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SurahList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Surah Index"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ToSuraNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromSuraNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnProceed As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToSuraNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromSuraNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BrowserTab As System.Windows.Forms.WebBrowser
End Class
