Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnBrowse.Text = "Browse"
        Me.AFPath.Enabled = False
        Me.AFPath.Location = New System.Drawing.Point(3, 101)
        Me.AFPath.Name = "AFPath"
        Me.AFPath.Size = New System.Drawing.Size(182, 74)
        Me.AFPath.TabIndex = 25
        Me.DefaAF.Location = New System.Drawing.Point(3, 71)
        Me.DefaAF.Name = "DefaAF"
        Me.DefaAF.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Default"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Custom"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Web")})
        Me.DefaAF.Size = New System.Drawing.Size(182, 24)
        Me.DefaAF.TabIndex = 24
        Me.LabelControl21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl21.Location = New System.Drawing.Point(3, 52)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl21.TabIndex = 23
        Me.LabelControl21.Text = "Audio Folder :"
        Me.LabelControl19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl19.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl19.TabIndex = 22
        Me.LabelControl19.Text = "Default Qari :"
        Me.DefaQir.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DefaQir.Location = New System.Drawing.Point(3, 26)
        Me.DefaQir.Name = "DefaQir"
        Me.DefaQir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DefaQir.Properties.Items.AddRange(New Object() {"Qir'at: Qari Abdul Basit Abdul Samad", "Qir'at: Qari Abu Bakr As-Shaatri"})
        Me.DefaQir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.DefaQir.Size = New System.Drawing.Size(182, 20)
        Me.DefaQir.TabIndex = 21
        Me.DefaQir.ToolTip = "This is best for Range Playing"
        Me.DefaQir.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.DefaQir.ToolTipTitle = "Qir'at: Qari Abdul Basit Abdul Samad"
        Me.t.Interval = 1000
        Me.Timer1News.Enabled = True
        Me.Timer1News.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 699)
        Me.Controls.Add(Me.cbHistory)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.panelContainer2)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Khazain-ul-Hidayat 2.0 (The Digital Qur'an)"
        CType(Me.khAppMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmAppMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bmAppMenu.ResumeLayout(False)
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl16.ResumeLayout(False)
        CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl17.ResumeLayout(False)
        Me.PanelControl17.PerformLayout()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmpbmamRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmamlist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ClientPanel.PerformLayout()
        CType(Me.NewsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NewsPanel.ResumeLayout(False)
        CType(Me.QRFText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomPanel.ResumeLayout(False)
        Me.BottomPanel.PerformLayout()
        CType(Me.PlayVolume.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrowsePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BrowsePanel.ResumeLayout(False)
        Me.BrowsePanel.PerformLayout()
        CType(Me.bmPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bmPanel.ResumeLayout(False)
        Me.bmPanel.PerformLayout()
        CType(Me.bmeref.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmename.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HTMLProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HTMLProgress.ResumeLayout(False)
        CType(Me.HTMLProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer2.ResumeLayout(False)
        Me.panelContainer1.ResumeLayout(False)
        Me.DPSurahIndex.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.SuraList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIAyatsList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DPParahList.ResumeLayout(False)
        Me.ControlContainer2.ResumeLayout(False)
        CType(Me.ParaList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer3.ResumeLayout(False)
        Me.DPStatics.ResumeLayout(False)
        Me.ControlContainer5.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.N_RevNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_SuraNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.N_RukooNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.N_AyatNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl14.ResumeLayout(False)
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        CType(Me.N_ParaNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl12.ResumeLayout(False)
        CType(Me.N_ManzilNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        CType(Me.PanelControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl18.ResumeLayout(False)
        Me.DPSajdaAyaat.ResumeLayout(False)
        Me.ControlContainer3.ResumeLayout(False)
        Me.ControlContainer3.PerformLayout()
        CType(Me.SajdaList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DPBookmarks.ResumeLayout(False)
        Me.ControlContainer4.ResumeLayout(False)
        Me.ControlContainer4.PerformLayout()
        CType(Me.tmpBRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.DockPanel1_Container.PerformLayout()
        CType(Me.AFPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaAF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaQir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
