' Stand-in for the DevExpress.XtraBars bar items (BarItem, BarButtonItem, BarCheckItem,
' BarCustomContainerItem, BarSubItem), their links (BarItemLink, LinkPersistInfo) and ItemClickEventArgs.
' An item shows as a WinForms button on a ribbon group, toolbar or status bar and as a menu item in a
' menu; a click on either raises the item's ItemClick. Caption, Enabled, Hint and images set later
' show on every button already made.
Namespace DevExpress.XtraBars

    Public Enum BarButtonStyle
        [Default]
        DropDown
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Right
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Private ReadOnly _Item As BarItem

        Public Sub New(ByVal item As BarItem)
            _Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
            Get
                Return _Item
            End Get
        End Property
    End Class

    Public Class BarItem
        Inherits Component

        ' Raised when anything shown on the item's buttons changes.
        Friend Event Changed As EventHandler
        Public Event ItemClick As EventHandler(Of ItemClickEventArgs)

        ' The ribbon whose Items hold this item; its Images/LargeImages give the pictures.
        Friend Ribbon As Ribbon.RibbonControl

        Private _Caption As String = ""
        Private _Enabled As Boolean = True
        Private _Hint As String = ""
        Private _Description As String = ""
        Private _Name As String = ""
        Private _ImageIndex As Integer = -1
        Private _LargeImageIndex As Integer = -1
        Private _Alignment As BarItemLinkAlignment

        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(ByVal value As String)
                _Caption = value
                OnChanged()
            End Set
        End Property

        Public Property Description As String
            Get
                Return _Description
            End Get
            Set(ByVal value As String)
                _Description = value
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(ByVal value As Boolean)
                _Enabled = value
                OnChanged()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return _Hint
            End Get
            Set(ByVal value As String)
                _Hint = value
                OnChanged()
            End Set
        End Property

        Public Property Id As Integer

        Public Property ImageIndex As Integer
            Get
                Return _ImageIndex
            End Get
            Set(ByVal value As Integer)
                _ImageIndex = value
                OnChanged()
            End Set
        End Property

        Public Property LargeImageIndex As Integer
            Get
                Return _LargeImageIndex
            End Get
            Set(ByVal value As Integer)
                _LargeImageIndex = value
                OnChanged()
            End Set
        End Property

        Public Property Name As String
            Get
                Return _Name
            End Get
            Set(ByVal value As String)
                _Name = value
                OnChanged()
            End Set
        End Property

        Public Property Tag As Object

        ' Right puts the item's button at the right end of a status bar.
        Public Property Alignment As BarItemLinkAlignment
            Get
                Return _Alignment
            End Get
            Set(ByVal value As BarItemLinkAlignment)
                _Alignment = value
                OnChanged()
            End Set
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ' What a click on any of the item's buttons or menu items does.
        Friend Overridable Sub PerformClick()
            If Enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Friend Overridable ReadOnly Property DisplayText As String
            Get
                Return Caption
            End Get
        End Property

        Friend Function FindImage(ByVal large As Boolean) As Image
            If Ribbon Is Nothing Then Return Nothing
            If large AndAlso LargeImageIndex >= 0 Then Return Pick(Ribbon.LargeImages, LargeImageIndex)
            Return Pick(Ribbon.Images, ImageIndex)
        End Function

        Private Shared Function Pick(ByVal images As Utils.ImageCollection, ByVal index As Integer) As Image
            If images Is Nothing OrElse index < 0 OrElse index >= images.ImageList.Images.Count Then Return Nothing
            Return images.ImageList.Images(index)
        End Function

        ' Shows the item on a button: caption, state, hint and picture (large ones above the text).
        Friend Sub ShowOn(ByVal b As ButtonBase, ByVal large As Boolean)
            b.Text = DisplayText
            b.Name = Name
            b.Enabled = Enabled
            b.Image = FindImage(large)
            b.TextImageRelation = If(large, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            BarViews.Tips.SetToolTip(b, If(Hint <> "", Hint, Description))
        End Sub

        ' Keeps a button showing the item for as long as the button lives.
        Friend Sub Bind(ByVal b As Control, ByVal show As EventHandler)
            show(Me, EventArgs.Empty)
            AddHandler Changed, show
            AddHandler b.HandleCreated, show
            AddHandler b.Disposed, Sub() RemoveHandler Changed, show
        End Sub

        ' The control that shows a link on a ribbon group (large), toolbar or status bar.
        Friend Overridable Function CreateButton(ByVal link As BarItemLink, ByVal large As Boolean) As Control
            Dim b As New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Tag = link}
            Bind(b, Sub() ShowOn(b, large))
            AddHandler b.Click, Sub() PerformClick()
            Return b
        End Function

        ' The menu item that shows a link in a drop-down menu.
        Friend Overridable Function CreateMenuItem(ByVal link As BarItemLink, ByVal large As Boolean) As ToolStripMenuItem
            Dim m As New ToolStripMenuItem(DisplayText) With {.Name = Name, .Enabled = Enabled, .Tag = link, .Image = FindImage(large)}
            m.ToolTipText = If(Hint <> "", Hint, Description)
            AddHandler m.Click, Sub() PerformClick()
            Return m
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupMenu

        ' DropDown style: the button raises ItemClick, the arrow beside it drops down DropDownControl.
        Friend Overrides Function CreateButton(ByVal link As BarItemLink, ByVal large As Boolean) As Control
            Dim main As Control = MyBase.CreateButton(link, large)
            If ButtonStyle <> BarButtonStyle.DropDown OrElse DropDownControl Is Nothing Then Return main
            Dim arrow As New Button With {.Text = "▾", .Width = 20, .Tag = link}
            arrow.ContextMenuStrip = DropDownControl.Menu
            AddHandler arrow.Click, Sub() DropDownControl.Menu.Show(arrow, New Point(0, arrow.Height))
            Bind(arrow, Sub()
                            arrow.Name = Name & "DropDown"
                            arrow.Enabled = Enabled
                            arrow.Height = main.Height
                        End Sub)
            Dim pair As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(0)}
            main.Margin = New Padding(3, 3, 0, 3)
            arrow.Margin = New Padding(0, 3, 3, 3)
            pair.Controls.Add(main)
            pair.Controls.Add(arrow)
            Return pair
        End Function
    End Class

    Public Class BarCheckItem
        Inherits BarItem

        Private _Checked As Boolean

        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(ByVal value As Boolean)
                _Checked = value
                OnChanged()
            End Set
        End Property

        ' A click flips the check before ItemClick is raised.
        Friend Overrides Sub PerformClick()
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub

        Friend Overrides Function CreateMenuItem(ByVal link As BarItemLink, ByVal large As Boolean) As ToolStripMenuItem
            Dim m As ToolStripMenuItem = MyBase.CreateMenuItem(link, large)
            m.Checked = Checked
            Return m
        End Function
    End Class

    ' An item that drops down the links it holds, raising Popup first.
    Public Class BarCustomContainerItem
        Inherits BarItem

        Public Event Popup As EventHandler

        Private ReadOnly _ItemLinks As New BarItemLinkCollection
        Private _Menu As ContextMenuStrip

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property

        Friend Overrides ReadOnly Property DisplayText As String
            Get
                Return Caption & " ▾"
            End Get
        End Property

        ' The drop-down of the item's buttons: refilled from ItemLinks, after Popup, each time it opens.
        Friend ReadOnly Property Menu As ContextMenuStrip
            Get
                If _Menu Is Nothing Then
                    _Menu = New ContextMenuStrip
                    AddHandler _Menu.Opening, Sub()
                                                  RaiseEvent Popup(Me, EventArgs.Empty)
                                                  BarViews.Fill(_Menu.Items, ItemLinks, False)
                                              End Sub
                End If
                Return _Menu
            End Get
        End Property

        ' A click on the item drops it down instead of raising ItemClick.
        Friend Overrides Function CreateButton(ByVal link As BarItemLink, ByVal large As Boolean) As Control
            Dim b As New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Tag = link}
            Bind(b, Sub() ShowOn(b, large))
            b.ContextMenuStrip = Menu
            AddHandler b.Click, Sub() If Enabled Then Menu.Show(b, New Point(0, b.Height))
            Return b
        End Function

        Friend Overrides Function CreateMenuItem(ByVal link As BarItemLink, ByVal large As Boolean) As ToolStripMenuItem
            Dim m As New ToolStripMenuItem(Caption) With {.Name = Name, .Enabled = Enabled, .Tag = link, .Image = FindImage(large)}
            m.ToolTipText = If(Hint <> "", Hint, Description)
            BarViews.Fill(m.DropDownItems, ItemLinks, False)
            AddHandler m.DropDownOpening, Sub()
                                              RaiseEvent Popup(Me, EventArgs.Empty)
                                              BarViews.Fill(m.DropDownItems, ItemLinks, False)
                                          End Sub
            Return m
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _Menu IsNot Nothing Then _Menu.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class BarSubItem
        Inherits BarCustomContainerItem

        Private _LinksPersistInfo As LinkPersistInfoCollection

        ' The designer's way to fill ItemLinks.
        Public ReadOnly Property LinksPersistInfo As LinkPersistInfoCollection
            Get
                If _LinksPersistInfo Is Nothing Then _LinksPersistInfo = New LinkPersistInfoCollection(ItemLinks)
                Return _LinksPersistInfo
            End Get
        End Property
    End Class

    ' One appearance of an item in a ribbon group, toolbar, status bar or menu.
    Public Class BarItemLink
        Private ReadOnly _Item As BarItem
        Friend ReadOnly BeginGroup As Boolean

        Friend Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            _Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public ReadOnly Property Item As BarItem
            Get
                Return _Item
            End Get
        End Property
    End Class

    ' The links of a ribbon group, toolbar, status bar, menu or sub item; its owner redraws on a change.
    Public Class BarItemLinkCollection
        Inherits ObjectModel.Collection(Of BarItemLink)

        Friend Event Changed As EventHandler

        ' beginGroup: a separator (menus) or a gap (buttons) comes before the link.
        Public Overloads Function Add(ByVal item As BarItem, Optional ByVal beginGroup As Boolean = False) As BarItemLink
            Dim link As New BarItemLink(item, beginGroup)
            Add(link)
            Return link
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BarItemLink)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class LinkPersistInfo
        Friend ReadOnly Item As BarItem
        Friend ReadOnly BeginGroup As Boolean

        Public Sub New(ByVal item As BarItem)
            Me.New(item, False)
        End Sub

        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    ' Each LinkPersistInfo added becomes a link of the sub item.
    Public Class LinkPersistInfoCollection
        Inherits RangeCollection(Of LinkPersistInfo)

        Private ReadOnly Links As BarItemLinkCollection

        Friend Sub New(ByVal links As BarItemLinkCollection)
            Me.Links = links
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As LinkPersistInfo)
            MyBase.InsertItem(index, item)
            Links.Add(item.Item, item.BeginGroup)
        End Sub
    End Class

    ' A collection the designer fills with AddRange, one Add an item.
    Public Class RangeCollection(Of T)
        Inherits ObjectModel.Collection(Of T)

        Public Sub AddRange(ByVal items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub
    End Class

    ' Builds the buttons and menu items that show links.
    Friend Module BarViews

        Friend ReadOnly Tips As New ToolTip

        ' Replaces a menu's items by the links' menu items (hosted panes are kept, not disposed).
        Friend Sub Fill(ByVal items As ToolStripItemCollection, ByVal links As BarItemLinkCollection, ByVal large As Boolean)
            Dim old(items.Count - 1) As ToolStripItem
            items.CopyTo(old, 0)
            items.Clear()
            For Each o As ToolStripItem In old
                If Not TypeOf o Is ToolStripControlHost Then o.Dispose()
            Next
            For Each link As BarItemLink In links
                If link.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
                items.Add(link.Item.CreateMenuItem(link, large))
            Next
        End Sub

        ' Replaces a panel's children by the links' buttons; a link that begins a group stands apart.
        Friend Sub ShowLinks(ByVal panel As Control, ByVal links As IEnumerable(Of BarItemLink), ByVal large As Boolean)
            Dim old(panel.Controls.Count - 1) As Control
            panel.Controls.CopyTo(old, 0)
            panel.Controls.Clear()
            For Each o As Control In old
                o.Dispose()
            Next
            For Each link As BarItemLink In links
                Dim c As Control = link.Item.CreateButton(link, large)
                If link.BeginGroup AndAlso panel.Controls.Count > 0 Then c.Margin = New Padding(15, c.Margin.Top, c.Margin.Right, c.Margin.Bottom)
                panel.Controls.Add(c)
            Next
        End Sub
    End Module

End Namespace
