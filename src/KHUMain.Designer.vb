<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KHUMain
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
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DPInformation = New DevExpress.XtraBars.Docking.DockPanel
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer
        Me.DPSurahList = New DevExpress.XtraBars.Docking.DockPanel
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel
        Me.DPParahList = New DevExpress.XtraBars.Docking.DockPanel
        Me.ControlContainer2 = New DevExpress.XtraBars.Docking.ControlContainer
        Me.DPAyatSajdaIndex = New DevExpress.XtraBars.Docking.DockPanel
        Me.ControlContainer3 = New DevExpress.XtraBars.Docking.ControlContainer
        Me.DPBookMark = New DevExpress.XtraBars.Docking.DockPanel
        Me.ControlContainer4 = New DevExpress.XtraBars.Docking.ControlContainer
        Me.hideContainerRight = New DevExpress.XtraBars.Docking.AutoHideContainer
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DPInformation.SuspendLayout()
        Me.DPSurahList.SuspendLayout()
        Me.panelContainer1.SuspendLayout()
        Me.DPParahList.SuspendLayout()
        Me.DPAyatSajdaIndex.SuspendLayout()
        Me.DPBookMark.SuspendLayout()
        Me.hideContainerRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'DockManager1
        '
        Me.DockManager1.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerRight})
        Me.DockManager1.Form = Me
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DPInformation
        '
        Me.DPInformation.Controls.Add(Me.DockPanel1_Container)
        Me.DPInformation.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPInformation.FloatVertical = True
        Me.DPInformation.ID = New System.Guid("274302d6-04e4-483c-8293-f52eca58a8cf")
        Me.DPInformation.Location = New System.Drawing.Point(3, 25)
        Me.DPInformation.Name = "DPInformation"
        Me.DPInformation.Size = New System.Drawing.Size(194, 431)
        Me.DPInformation.TabsPosition = DevExpress.XtraBars.Docking.TabsPosition.Top
        Me.DPInformation.Text = "Information & Statics"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(194, 431)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'DPSurahList
        '
        Me.DPSurahList.Controls.Add(Me.ControlContainer1)
        Me.DPSurahList.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPSurahList.ID = New System.Guid("899b79ce-66df-4ba0-9e6a-85b45b23be26")
        Me.DPSurahList.Location = New System.Drawing.Point(3, 25)
        Me.DPSurahList.Name = "DPSurahList"
        Me.DPSurahList.Size = New System.Drawing.Size(194, 431)
        Me.DPSurahList.Text = "Surah Index"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(194, 431)
        Me.ControlContainer1.TabIndex = 0
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.DPBookMark
        Me.panelContainer1.Controls.Add(Me.DPInformation)
        Me.panelContainer1.Controls.Add(Me.DPSurahList)
        Me.panelContainer1.Controls.Add(Me.DPParahList)
        Me.panelContainer1.Controls.Add(Me.DPAyatSajdaIndex)
        Me.panelContainer1.Controls.Add(Me.DPBookMark)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.FloatVertical = True
        Me.panelContainer1.ID = New System.Guid("0e6d4405-f4d1-4757-9ba2-408e2a71044d")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.SavedIndex = 0
        Me.panelContainer1.Size = New System.Drawing.Size(200, 459)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.TabsPosition = DevExpress.XtraBars.Docking.TabsPosition.Top
        Me.panelContainer1.Text = "panelContainer1"
        Me.panelContainer1.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'DPParahList
        '
        Me.DPParahList.Controls.Add(Me.ControlContainer2)
        Me.DPParahList.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPParahList.ID = New System.Guid("4f3cbca9-8f03-4926-8373-ecef0ebe3268")
        Me.DPParahList.Location = New System.Drawing.Point(3, 25)
        Me.DPParahList.Name = "DPParahList"
        Me.DPParahList.Size = New System.Drawing.Size(194, 431)
        Me.DPParahList.Text = "Parah Index"
        '
        'ControlContainer2
        '
        Me.ControlContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer2.Name = "ControlContainer2"
        Me.ControlContainer2.Size = New System.Drawing.Size(194, 431)
        Me.ControlContainer2.TabIndex = 0
        '
        'DPAyatSajdaIndex
        '
        Me.DPAyatSajdaIndex.Controls.Add(Me.ControlContainer3)
        Me.DPAyatSajdaIndex.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPAyatSajdaIndex.ID = New System.Guid("7711899f-d04b-4740-ad70-77bbe6157add")
        Me.DPAyatSajdaIndex.Location = New System.Drawing.Point(3, 25)
        Me.DPAyatSajdaIndex.Name = "DPAyatSajdaIndex"
        Me.DPAyatSajdaIndex.Size = New System.Drawing.Size(194, 431)
        Me.DPAyatSajdaIndex.Text = "Ayat-e-Sajda"
        '
        'ControlContainer3
        '
        Me.ControlContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer3.Name = "ControlContainer3"
        Me.ControlContainer3.Size = New System.Drawing.Size(194, 431)
        Me.ControlContainer3.TabIndex = 0
        '
        'DPBookMark
        '
        Me.DPBookMark.Controls.Add(Me.ControlContainer4)
        Me.DPBookMark.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPBookMark.ID = New System.Guid("5ca98bb4-9395-4cea-8f7a-6213903fac9a")
        Me.DPBookMark.Location = New System.Drawing.Point(3, 25)
        Me.DPBookMark.Name = "DPBookMark"
        Me.DPBookMark.Size = New System.Drawing.Size(194, 431)
        Me.DPBookMark.Text = "Bookmarks"
        '
        'ControlContainer4
        '
        Me.ControlContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer4.Name = "ControlContainer4"
        Me.ControlContainer4.Size = New System.Drawing.Size(194, 431)
        Me.ControlContainer4.TabIndex = 0
        '
        'hideContainerRight
        '
        Me.hideContainerRight.Controls.Add(Me.panelContainer1)
        Me.hideContainerRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.hideContainerRight.Location = New System.Drawing.Point(596, 0)
        Me.hideContainerRight.Name = "hideContainerRight"
        Me.hideContainerRight.Size = New System.Drawing.Size(19, 459)
        '
        'KHUMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(615, 459)
        Me.Controls.Add(Me.hideContainerRight)
        Me.Name = "KHUMain"
        Me.Text = "KHUMain"
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DPInformation.ResumeLayout(False)
        Me.DPSurahList.ResumeLayout(False)
        Me.panelContainer1.ResumeLayout(False)
        Me.DPParahList.ResumeLayout(False)
        Me.DPAyatSajdaIndex.ResumeLayout(False)
        Me.DPBookMark.ResumeLayout(False)
        Me.hideContainerRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DPSurahList As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents DPInformation As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents DPParahList As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer2 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents hideContainerRight As DevExpress.XtraBars.Docking.AutoHideContainer
    Friend WithEvents DPBookMark As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer4 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents DPAyatSajdaIndex As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer3 As DevExpress.XtraBars.Docking.ControlContainer
End Class
