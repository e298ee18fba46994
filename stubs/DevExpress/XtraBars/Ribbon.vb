' Stand-in for DevExpress.XtraBars.Ribbon: RibbonForm, RibbonControl, RibbonPage, RibbonPageGroup,
' RibbonStatusBar and ApplicationMenu, as plain WinForms. The ribbon docks at the top: a line with
' the application button (drops down its ApplicationMenu), the quick-access toolbar and the
' application caption, then a TabControl with one tab per page, each showing its groups as group
' boxes of buttons. The status bar docks at the bottom and shows its links as buttons.
Namespace DevExpress.XtraBars.Ribbon

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonControl
        Inherits Panel

        Private ReadOnly TopLine As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .WrapContents = False}
        Private ReadOnly AppButton As New Button With {.Name = "ApplicationButton", .Text = "File", .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .TextImageRelation = TextImageRelation.ImageBeforeText}
        Private ReadOnly ToolbarPanel As New FlowLayoutPanel With {.Name = "Toolbar", .AutoSize = True, .WrapContents = False, .Margin = New Padding(10, 0, 0, 0)}
        Private ReadOnly CaptionLabel As New Label With {.AutoSize = True, .Margin = New Padding(20, 8, 0, 0)}
        Private ReadOnly Tabs As New TabControl With {.Dock = DockStyle.Fill}

        Private ReadOnly _Items As RibbonBarItems
        Private ReadOnly _Pages As RibbonPageCollection
        Private ReadOnly _RepositoryItems As New List(Of Object)
        Private ReadOnly _Toolbar As New RibbonQuickAccessToolbar
        Private _ApplicationButtonDropDownControl As ApplicationMenu
        Private _ApplicationIcon As Bitmap

        Public Sub New()
            Dock = DockStyle.Top
            Height = 143
            _Items = New RibbonBarItems(Me)
            _Pages = New RibbonPageCollection(Tabs)
            TopLine.Controls.Add(AppButton)
            TopLine.Controls.Add(ToolbarPanel)
            TopLine.Controls.Add(CaptionLabel)
            Controls.Add(Tabs)
            Controls.Add(TopLine)
            AddHandler _Toolbar.ItemLinks.Changed, Sub() BarViews.ShowLinks(ToolbarPanel, _Toolbar.ItemLinks, False)
            AddHandler AppButton.Click, Sub()
                                            If _ApplicationButtonDropDownControl IsNot Nothing Then _ApplicationButtonDropDownControl.Menu.Show(AppButton, New Point(0, AppButton.Height))
                                        End Sub
        End Sub

        ' The application button drops this menu down.
        Public Property ApplicationButtonDropDownControl As ApplicationMenu
            Get
                Return _ApplicationButtonDropDownControl
            End Get
            Set(ByVal value As ApplicationMenu)
                _ApplicationButtonDropDownControl = value
                AppButton.ContextMenuStrip = If(value Is Nothing, Nothing, value.Menu)
            End Set
        End Property

        ''' <summary>
        ''' Kept but never shown. DevExpress displays key tips over the ribbon when Alt is pressed,
        ''' and this stub has no such display. The KeyTip values of pages and groups are likewise
        ''' only stored.
        ''' </summary>
        Public Property ApplicationButtonKeyTip As String = ""

        Public Property ApplicationCaption As String
            Get
                Return CaptionLabel.Text
            End Get
            Set(ByVal value As String)
                CaptionLabel.Text = value
            End Set
        End Property

        ' Shown on the application button.
        Public Property ApplicationIcon As Bitmap
            Get
                Return _ApplicationIcon
            End Get
            Set(ByVal value As Bitmap)
                _ApplicationIcon = value
                AppButton.Image = value
            End Set
        End Property

        Public Property Images As Utils.ImageCollection
        Public Property LargeImages As Utils.ImageCollection

        Public ReadOnly Property Items As RibbonBarItems
            Get
                Return _Items
            End Get
        End Property

        ' The Id the next item made by Items.CreateCheckItem gets.
        Public Property MaxItemId As Integer

        Public ReadOnly Property Pages As RibbonPageCollection
            Get
                Return _Pages
            End Get
        End Property

        ' Editors for edit items; none is shown, as no link holds an edit item.
        Public ReadOnly Property RepositoryItems As List(Of Object)
            Get
                Return _RepositoryItems
            End Get
        End Property

        Public Property SelectedPage As RibbonPage
            Get
                Return TryCast(Tabs.SelectedTab, RibbonPage)
            End Get
            Set(ByVal value As RibbonPage)
                Tabs.SelectedTab = value
            End Set
        End Property

        ' There is no customize item to show or hide.
        Public Property ShowToolbarCustomizeItem As Boolean

        Public ReadOnly Property Toolbar As RibbonQuickAccessToolbar
            Get
                Return _Toolbar
            End Get
        End Property
    End Class

    ' The quick-access toolbar: links shown beside the application button.
    Public Class RibbonQuickAccessToolbar
        Private ReadOnly _ItemLinks As New BarItemLinkCollection

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property

        ''' <summary>
        ''' Stored only, and nothing reads it. In DevExpress it shows or hides the drop-down arrow
        ''' for customizing the quick-access toolbar.
        ''' </summary>
        Public Property ShowCustomizeItem As Boolean
    End Class

    ' The ribbon's items: each item takes its pictures from the ribbon's image collections.
    Public Class RibbonBarItems
        Inherits RangeCollection(Of BarItem)

        Private ReadOnly Owner As RibbonControl

        Friend Sub New(ByVal owner As RibbonControl)
            Me.Owner = owner
        End Sub

        Public Function CreateCheckItem(ByVal caption As String, ByVal check As Boolean) As BarCheckItem
            Dim item As New BarCheckItem With {.Caption = caption, .Checked = check, .Id = Owner.MaxItemId}
            Owner.MaxItemId += 1
            Add(item)
            Return item
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BarItem)
            MyBase.InsertItem(index, item)
            item.Ribbon = Owner
            item.OnChanged()
        End Sub
    End Class

    Public Class RibbonPageCollection
        Inherits RangeCollection(Of RibbonPage)

        Private ReadOnly Tabs As TabControl

        Friend Sub New(ByVal tabs As TabControl)
            Me.Tabs = tabs
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RibbonPage)
            MyBase.InsertItem(index, item)
            Tabs.TabPages.Insert(index, item)
        End Sub
    End Class

    ' A ribbon tab: its groups side by side.
    Public Class RibbonPage
        Inherits TabPage

        Private ReadOnly GroupsPanel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
        Private ReadOnly _Groups As RibbonPageGroupCollection

        Public Sub New()
            Controls.Add(GroupsPanel)
            _Groups = New RibbonPageGroupCollection(GroupsPanel)
        End Sub

        Public ReadOnly Property Groups As RibbonPageGroupCollection
            Get
                Return _Groups
            End Get
        End Property

        Public Property KeyTip As String = ""
    End Class

    Public Class RibbonPageGroupCollection
        Inherits RangeCollection(Of RibbonPageGroup)

        Private ReadOnly Panel As Control

        Friend Sub New(ByVal panel As Control)
            Me.Panel = panel
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            Panel.Controls.Add(item)
            Panel.Controls.SetChildIndex(item, index)
        End Sub
    End Class

    ' A captioned box of large buttons, one per link.
    Public Class RibbonPageGroup
        Inherits GroupBox

        Private ReadOnly Buttons As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Location = New Point(3, 16)}
        Private ReadOnly _ItemLinks As New BarItemLinkCollection

        Public Sub New()
            Controls.Add(Buttons)
            AddHandler _ItemLinks.Changed, Sub() BarViews.ShowLinks(Buttons, _ItemLinks, True)
            AddHandler Buttons.SizeChanged, Sub() FitButtons()
            Height = 66
        End Sub

        Private Sub FitButtons()
            Width = Math.Max(Buttons.Width + 6, TextRenderer.MeasureText(Text, Font).Width + 12)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            FitButtons()
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property

        Public Property KeyTip As String = ""
    End Class

    ' The status line at the bottom of the form: its links as small buttons, Right-aligned ones at the right.
    Public Class RibbonStatusBar
        Inherits Panel

        Private ReadOnly LeftLinks As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
        Private ReadOnly RightLinks As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False}
        Private ReadOnly _ItemLinks As New BarItemLinkCollection

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 30
            Controls.Add(LeftLinks)
            Controls.Add(RightLinks)
            AddHandler _ItemLinks.Changed, Sub() ShowLinks()
        End Sub

        Private Sub ShowLinks()
            Dim lefts As New List(Of BarItemLink), rights As New List(Of BarItemLink)
            For Each link As BarItemLink In _ItemLinks
                If link.Item.Alignment = BarItemLinkAlignment.Right Then rights.Add(link) Else lefts.Add(link)
            Next
            BarViews.ShowLinks(LeftLinks, lefts, False)
            BarViews.ShowLinks(RightLinks, rights, False)
        End Sub

        ' An item's Alignment may be set after its link was added.
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            ShowLinks()
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property

        Public Property Ribbon As RibbonControl
    End Class

    ' The application button's menu: a drop-down with its links as a menu on the left (sub items
    ' open beside it) and the right pane beside them.
    Public Class ApplicationMenu
        Inherits PopupMenu

        Private Links As MenuStrip
        Private Body As Panel

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property BottomPaneControlContainer As PopupControlContainer
        Public Property RightPaneControlContainer As PopupControlContainer
        Public Property RightPaneWidth As Integer = 200
        Public Property ShowRightPane As Boolean

        ' The drop-down; its links are refilled each time it opens. The panes' controls move into it.
        Friend Overrides Function CreateMenu() As ContextMenuStrip
            Links = New MenuStrip With {.Name = "ApplicationMenuLinks", .Dock = DockStyle.Left, .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, .AutoSize = False, .Width = 220}
            Body = New Panel With {.Size = New Size(220, 200)}
            Body.Controls.Add(Links)
            Dim m As New ContextMenuStrip With {.ShowImageMargin = False}
            m.Items.Add(New ToolStripControlHost(Body) With {.AutoSize = False, .Margin = Padding.Empty})
            AddHandler m.Opening, Sub() FillMenu()
            AddHandler m.Closed, Sub()
                                     For Each item As ToolStripItem In Links.Items
                                         If TypeOf item Is ToolStripMenuItem Then CType(item, ToolStripMenuItem).HideDropDown()
                                     Next
                                 End Sub
            AddHandler Links.ItemClicked, Sub(s, e)
                                              If Not TypeOf e.ClickedItem Is ToolStripMenuItem OrElse Not CType(e.ClickedItem, ToolStripMenuItem).HasDropDownItems Then m.Close()
                                          End Sub
            Return m
        End Function

        Private Sub FillMenu()
            BarViews.Fill(Links.Items, ItemLinks, True)
            For Each item As ToolStripItem In Links.Items
                item.TextAlign = ContentAlignment.MiddleLeft
            Next
            Dim size As Size = Links.GetPreferredSize(Size.Empty)
            Dim width As Integer = 220, height As Integer = Math.Max(size.Height, 150)
            If ShowRightPane AndAlso RightPaneControlContainer IsNot Nothing Then
                Body.Controls.Add(RightPaneControlContainer)
                RightPaneControlContainer.Bounds = New Rectangle(width, 0, RightPaneWidth, height)
                RightPaneControlContainer.Visible = True
                width += RightPaneWidth
            End If
            If BottomPaneControlContainer IsNot Nothing Then
                Body.Controls.Add(BottomPaneControlContainer)
                BottomPaneControlContainer.Bounds = New Rectangle(0, height, width, BottomPaneControlContainer.Height)
                BottomPaneControlContainer.Visible = True
                height += BottomPaneControlContainer.Height
            End If
            Links.Height = height
            Body.Size = New Size(width, height)
            Menu.Items(0).Size = Body.Size
        End Sub
    End Class

End Namespace
