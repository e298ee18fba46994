<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParaList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParaList))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnProceed = New DevExpress.XtraEditors.SimpleButton
        Me.ToParaNo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.FromParaNo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.BrowserTab = New System.Windows.Forms.WebBrowser
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ToParaNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromParaNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnProceed)
        Me.GroupControl1.Controls.Add(Me.ToParaNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.FromParaNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(592, 77)
        Me.GroupControl1.TabIndex = 0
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
        Me.btnProceed.ToolTip = "For Printing Index, Click Right Button of Mouse on Result"
        Me.btnProceed.ToolTipTitle = "How To Print?"
        '
        'ToParaNo
        '
        Me.ToParaNo.Location = New System.Drawing.Point(152, 38)
        Me.ToParaNo.Name = "ToParaNo"
        Me.ToParaNo.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToParaNo.Properties.Appearance.Options.UseFont = True
        Me.ToParaNo.Properties.Appearance.Options.UseTextOptions = True
        Me.ToParaNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToParaNo.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToParaNo.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ToParaNo.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.ToParaNo.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToParaNo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToParaNo.Properties.AppearanceFocused.Options.UseFont = True
        Me.ToParaNo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.ToParaNo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToParaNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Sura Titles", -1, True, True, True, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.ToParaNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ToParaNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToParaNo.Size = New System.Drawing.Size(141, 35)
        Me.ToParaNo.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(152, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 30
        Me.LabelControl1.Text = "To Parah #"
        '
        'FromParaNo
        '
        Me.FromParaNo.Location = New System.Drawing.Point(5, 38)
        Me.FromParaNo.Name = "FromParaNo"
        Me.FromParaNo.Properties.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromParaNo.Properties.Appearance.Options.UseFont = True
        Me.FromParaNo.Properties.Appearance.Options.UseTextOptions = True
        Me.FromParaNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromParaNo.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromParaNo.Properties.AppearanceDropDown.Options.UseFont = True
        Me.FromParaNo.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.FromParaNo.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromParaNo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromParaNo.Properties.AppearanceFocused.Options.UseFont = True
        Me.FromParaNo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.FromParaNo.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromParaNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Sura Titles", -1, True, True, True, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.FromParaNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.FromParaNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.FromParaNo.Size = New System.Drawing.Size(141, 35)
        Me.FromParaNo.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 23)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 28
        Me.LabelControl3.Text = "From Parah #"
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
        Me.PanelControl1.TabIndex = 1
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
        'ParaList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ParaList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parah Index"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ToParaNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromParaNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnProceed As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToParaNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromParaNo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BrowserTab As System.Windows.Forms.WebBrowser
End Class
