' Stand-in for DevExpress.XtraBars.Docking: DockManager, DockPanel, ControlContainer and
' AutoHideContainer, as plain WinForms panels. A panel docks by its DockingStyle (Float: not docked);
' a Tabbed panel shows its child panels one at a time under a row of tabs, ActiveChild first; an
' auto-hide panel simply stays docked. The manager puts its root panels on its form and keeps the
' ribbon and status bar outermost. Panels have no caption, close button or floating window.
Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    ' Top puts a tabbed panel's tabs above its panels; any other value below them.
    Public Enum TabsPosition
        Bottom
        Top
    End Enum

    Public Class DockManagerOptions
        Public Property ShowCloseButton As Boolean = True
    End Class

    Public Class DockPanelOptions
        Public Property ShowCloseButton As Boolean = True
    End Class

    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _RootPanels As New List(Of DockPanel)
        Private ReadOnly _AutoHideContainers As New List(Of AutoHideContainer)
        Private ReadOnly _TopZIndexControls As New List(Of String)
        Private ReadOnly _DockingOptions As New DockManagerOptions

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property AutoHideContainers As List(Of AutoHideContainer)
            Get
                Return _AutoHideContainers
            End Get
        End Property

        Public ReadOnly Property DockingOptions As DockManagerOptions
            Get
                Return _DockingOptions
            End Get
        End Property

        Public Property Form As ContainerControl
        Public Property Images As Utils.ImageCollection

        Public ReadOnly Property RootPanels As List(Of DockPanel)
            Get
                Return _RootPanels
            End Get
        End Property

        ' Full type names of the form's controls that dock outside the panels.
        Public ReadOnly Property TopZIndexControls As List(Of String)
            Get
                Return _TopZIndexControls
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' Puts root panels and auto-hide containers not yet placed on the form, then sends the
        ' TopZIndexControls to the back so that they dock first, at the form's edges.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Form Is Nothing Then Return
            For Each p As DockPanel In _RootPanels
                If p.Parent Is Nothing Then Form.Controls.Add(p)
            Next
            For Each c As AutoHideContainer In _AutoHideContainers
                If c.Parent Is Nothing Then Form.Controls.Add(c)
            Next
            For Each name As String In _TopZIndexControls
                For Each c As Control In Form.Controls
                    If c.GetType().FullName = name Then
                        c.SendToBack()
                        Exit For
                    End If
                Next
            Next
        End Sub
    End Class

    Public Class DockPanel
        Inherits Panel

        Private _Dock As DockingStyle = DockingStyle.Float
        Private _Tabbed As Boolean
        Private _ActiveChild As DockPanel
        Private _TabsPosition As TabsPosition
        Private TabRow As FlowLayoutPanel
        Private ReadOnly _Options As New DockPanelOptions

        Public Shadows Property Dock As DockingStyle
            Get
                Return _Dock
            End Get
            Set(ByVal value As DockingStyle)
                _Dock = value
                Select Case value
                    Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                    Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                    Case Else : MyBase.Dock = DockStyle.None
                End Select
            End Set
        End Property

        ' The child panel a Tabbed panel shows.
        Public Property ActiveChild As DockPanel
            Get
                Return _ActiveChild
            End Get
            Set(ByVal value As DockPanel)
                _ActiveChild = value
                ShowActive()
            End Set
        End Property

        ' Shows the child panels as tabs, one at a time.
        Public Property Tabbed As Boolean
            Get
                Return _Tabbed
            End Get
            Set(ByVal value As Boolean)
                _Tabbed = value
                ShowTabs()
            End Set
        End Property

        Public Property TabsPosition As TabsPosition
            Get
                Return _TabsPosition
            End Get
            Set(ByVal value As TabsPosition)
                _TabsPosition = value
                ShowTabs()
            End Set
        End Property

        ' Floating, saved-dock and auto-hide settings: kept only (no floating window, no auto-hide).
        Public Property FloatSize As Size
        Public Property FloatVertical As Boolean
        Public Property ID As Guid
        Public Property ImageIndex As Integer = -1
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property Visibility As DockVisibility

        Public ReadOnly Property Options As DockPanelOptions
            Get
                Return _Options
            End Get
        End Property

        ' The child panels' names are set after they were added.
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            ShowActive()
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is DockPanel Then ShowTabs()
        End Sub

        Protected Overrides Sub OnControlRemoved(ByVal e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            If TypeOf e.Control Is DockPanel Then ShowTabs()
        End Sub

        Private Function ChildPanels() As List(Of DockPanel)
            Dim panels As New List(Of DockPanel)
            For Each c As Control In Controls
                If TypeOf c Is DockPanel Then panels.Add(CType(c, DockPanel))
            Next
            Return panels
        End Function

        ' Redraws the tab row (a radio button per child panel) and shows only the active child.
        Private Sub ShowTabs()
            Dim panels As List(Of DockPanel) = ChildPanels()
            If Not _Tabbed OrElse panels.Count = 0 Then
                If TabRow IsNot Nothing Then TabRow.Visible = False
                For Each p As DockPanel In panels
                    p.Visible = True
                Next
                Return
            End If
            If TabRow Is Nothing Then
                TabRow = New FlowLayoutPanel With {.Name = "Tabs", .Height = 26, .WrapContents = False}
                Controls.Add(TabRow)
            End If
            TabRow.Visible = True
            TabRow.Dock = If(_TabsPosition = TabsPosition.Top, DockStyle.Top, DockStyle.Bottom)
            TabRow.SendToBack()
            Dim old(TabRow.Controls.Count - 1) As Control
            TabRow.Controls.CopyTo(old, 0)
            TabRow.Controls.Clear()
            For Each o As Control In old
                o.Dispose()
            Next
            For Each p As DockPanel In panels
                Dim panel As DockPanel = p
                Dim tab As New RadioButton With {.Appearance = Appearance.Button, .AutoSize = True, .Tag = p}
                Dim name As EventHandler = Sub()
                                               tab.Text = panel.Text
                                               tab.Name = panel.Name
                                           End Sub
                name(Nothing, Nothing)
                AddHandler panel.TextChanged, name
                AddHandler tab.Disposed, Sub() RemoveHandler panel.TextChanged, name
                AddHandler tab.Click, Sub() ActiveChild = panel
                TabRow.Controls.Add(tab)
            Next
            ShowActive()
        End Sub

        ' Checks the active child's tab and shows that child only.
        Private Sub ShowActive()
            If TabRow Is Nothing OrElse Not TabRow.Visible Then Return
            Dim panels As List(Of DockPanel) = ChildPanels()
            Dim active As DockPanel = If(panels.Contains(_ActiveChild), _ActiveChild, panels(0))
            For Each tab As RadioButton In TabRow.Controls
                tab.Checked = tab.Tag Is active
                tab.Name = CType(tab.Tag, DockPanel).Name
            Next
            For Each p As DockPanel In panels
                p.Visible = p Is active
            Next
        End Sub
    End Class

    ' The panel inside a DockPanel that holds its controls; it fills the dock panel and scrolls to
    ' controls that lie past its edges.
    Public Class ControlContainer
        Inherits Panel

        Public Sub New()
            MyBase.Dock = DockStyle.Fill
            AutoScroll = True
        End Sub
    End Class

    ' The edge strip that holds auto-hide panels; here it is as wide (or high) as the panel it holds,
    ' so the panel stays in view.
    Public Class AutoHideContainer
        Inherits Panel

        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
            If Controls.Count > 0 Then
                If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then width = Controls(0).Width
                If Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then height = Controls(0).Height
            End If
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub
    End Class

End Namespace
