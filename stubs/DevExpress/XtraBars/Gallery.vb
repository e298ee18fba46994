' Stand-in for DevExpress.XtraBars.RibbonGalleryBarItem and the gallery types of
' DevExpress.XtraBars.Ribbon (GalleryItem, GalleryItemGroup, the gallery, GalleryItemClickEventArgs,
' InplaceGalleryEventArgs). On a ribbon group the item shows its gallery's items as buttons, with an
' arrow that raises InitDropDownGallery and drops the prepared gallery down as a menu, by groups.
' A click on an item, in either, raises ItemClick with that item.
Namespace DevExpress.XtraBars

    Public Class RibbonGalleryBarItem
        Inherits BarItem

        Public Shadows Event ItemClick As EventHandler(Of Ribbon.GalleryItemClickEventArgs)
        Public Event InitDropDownGallery As EventHandler(Of Ribbon.InplaceGalleryEventArgs)

        Private ReadOnly _Gallery As New Ribbon.RibbonGallery

        Public ReadOnly Property Gallery As Ribbon.RibbonGallery
            Get
                Return _Gallery
            End Get
        End Property

        Friend Sub OnItemClick(ByVal item As Ribbon.GalleryItem)
            If Enabled Then RaiseEvent ItemClick(Me, New Ribbon.GalleryItemClickEventArgs(item))
        End Sub

        ' The gallery's items in a scrolling box of ColumnCount columns, then the drop-down arrow.
        Friend Overrides Function CreateButton(ByVal link As BarItemLink, ByVal large As Boolean) As Control
            Dim box As New FlowLayoutPanel With {.Name = "GalleryItems", .AutoScroll = True, .BorderStyle = BorderStyle.FixedSingle}
            Dim arrow As New Button With {.Width = 20, .Text = "▾", .Tag = link}
            Dim menu As New ContextMenuStrip With {.ShowImageMargin = False, .AutoSize = False}
            Dim body As New Panel
            body.Controls.Add(New FlowLayoutPanel With {.Name = "DropDownGallery", .AutoScroll = True})
            menu.Items.Add(New ToolStripControlHost(body) With {.AutoSize = False, .Margin = Padding.Empty})
            arrow.ContextMenuStrip = menu
            AddHandler menu.Opening, Sub() If Not menu.Visible Then ShowDropDown(menu)
            AddHandler arrow.Click, Sub()
                                        ShowDropDown(menu)
                                        menu.Show(arrow, New Point(0, arrow.Height))
                                    End Sub
            AddHandler arrow.Disposed, Sub() menu.Dispose()
            Dim pending As Boolean
            Dim show As MethodInvoker = Sub()
                                            pending = False
                                            ShowItems(box, _Gallery, False, Nothing)
                                            box.Height = 46
                                            arrow.Height = box.Height
                                            arrow.Name = Name & "DropDown"
                                            arrow.Enabled = Enabled
                                        End Sub
            ' Items arrive and change one property at a time: the box is redrawn once they settle.
            Dim changed As EventHandler = Sub()
                                              If pending Then Return
                                              pending = True
                                              If box.IsHandleCreated Then box.BeginInvoke(show)
                                          End Sub
            show()
            AddHandler _Gallery.Changed, changed
            AddHandler Me.Changed, changed
            AddHandler box.HandleCreated, Sub() show()
            AddHandler box.Disposed, Sub()
                                         RemoveHandler _Gallery.Changed, changed
                                         RemoveHandler Me.Changed, changed
                                     End Sub
            Dim pair As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(0), .Tag = link}
            box.Margin = New Padding(3, 3, 0, 3)
            arrow.Margin = New Padding(0, 3, 3, 3)
            pair.Controls.Add(box)
            pair.Controls.Add(arrow)
            Return pair
        End Function

        ' Fills a panel with the gallery's items as buttons, ColumnCount to a row (and the group
        ' captions, each on its own row, when shown); returns the height they take.
        Private Function ShowItems(ByVal box As FlowLayoutPanel, ByVal gallery As Ribbon.RibbonGallery, ByVal captions As Boolean, ByVal picked As Action) As Integer
            Dim old(box.Controls.Count - 1) As Control
            box.Controls.CopyTo(old, 0)
            box.Controls.Clear()
            For Each o As Control In old
                o.Dispose()
            Next
            Dim columns As Integer = Math.Max(1, gallery.ColumnCount)
            Dim size As New Size(gallery.ImageSize.Width + If(gallery.ShowItemText, 100, 8), gallery.ImageSize.Height + 8)
            Dim height As Integer = 0
            For Each group As Ribbon.GalleryItemGroup In gallery.Groups
                If captions AndAlso gallery.ShowGroupCaption Then
                    Dim caption As New Label With {.Text = group.Caption, .AutoSize = True, .Font = New Font(box.Font, FontStyle.Bold)}
                    If box.Controls.Count > 0 Then box.SetFlowBreak(box.Controls(box.Controls.Count - 1), True)
                    box.Controls.Add(caption)
                    box.SetFlowBreak(caption, True)
                    height += caption.Height + 6
                End If
                height += ((group.Items.Count + columns - 1) \ columns) * (size.Height + 6)
                For Each item As Ribbon.GalleryItem In group.Items
                    Dim b As New Button With {.Image = item.Image, .Size = size, .Tag = item, .Name = item.Caption}
                    If gallery.ShowItemText Then b.Text = item.Caption
                    b.TextImageRelation = Relation(gallery.ItemImageLocation)
                    BarViews.Tips.SetToolTip(b, item.Hint)
                    Dim this As Ribbon.GalleryItem = item
                    AddHandler b.Click, Sub()
                                            If picked IsNot Nothing Then picked()
                                            OnItemClick(this)
                                        End Sub
                    box.Controls.Add(b)
                Next
            Next
            box.Width = columns * (size.Width + 6) + 24
            Return height
        End Function

        Private Shared Function Relation(ByVal where As Utils.Locations) As TextImageRelation
            Select Case where
                Case Utils.Locations.Right : Return TextImageRelation.TextBeforeImage
                Case Utils.Locations.Top : Return TextImageRelation.ImageAboveText
                Case Utils.Locations.Bottom : Return TextImageRelation.TextAboveImage
                Case Else : Return TextImageRelation.ImageBeforeText
            End Select
        End Function

        ' Prepares the drop-down gallery (a copy of Gallery, which InitDropDownGallery may change) in the menu.
        Private Sub ShowDropDown(ByVal menu As ContextMenuStrip)
            Dim popup As New Ribbon.RibbonGallery
            popup.CreateFrom(_Gallery)
            RaiseEvent InitDropDownGallery(Me, New Ribbon.InplaceGalleryEventArgs(popup))
            Dim body As Control = CType(menu.Items(0), ToolStripControlHost).Control
            Dim box As FlowLayoutPanel = CType(body.Controls(0), FlowLayoutPanel)
            Dim height As Integer = Math.Min(ShowItems(box, popup, True, Sub() menu.Close()) + 8, 500)
            Dim size As New Size(box.Width, height)
            box.Size = size
            body.Size = size
            menu.Items(0).Size = size
            menu.Size = New Size(size.Width + menu.Padding.Horizontal + 4, size.Height + menu.Padding.Vertical + 4)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs

        Private ReadOnly _Item As GalleryItem

        Public Sub New(ByVal item As GalleryItem)
            _Item = item
        End Sub

        Public ReadOnly Property Item As GalleryItem
            Get
                Return _Item
            End Get
        End Property
    End Class

    Public Class InplaceGalleryEventArgs
        Inherits EventArgs

        Private ReadOnly _PopupGallery As RibbonGallery

        Public Sub New(ByVal popupGallery As RibbonGallery)
            _PopupGallery = popupGallery
        End Sub

        ' The gallery the drop-down will show.
        Public ReadOnly Property PopupGallery As RibbonGallery
            Get
                Return _PopupGallery
            End Get
        End Property
    End Class

    ' Groups of items with the settings that say how they are shown.
    Public Class RibbonGallery
        Friend Event Changed As EventHandler

        Private ReadOnly _Groups As GalleryItemGroupCollection

        Public Sub New()
            _Groups = New GalleryItemGroupCollection(Me)
        End Sub

        Public ReadOnly Property Groups As GalleryItemGroupCollection
            Get
                Return _Groups
            End Get
        End Property

        ' No filter box is shown; hover images are not enlarged.
        Public Property AllowFilter As Boolean
        Public Property AllowHoverImages As Boolean
        Public Property FixedHoverImageSize As Boolean
        ' Columns of the ribbon's item box.
        Public Property ColumnCount As Integer = 3
        ''' <summary>
        ''' RowCount is only stored and copied by CreateFrom; the ribbon box is always 46 pixels
        ''' high, unlike DevExpress, where RowCount sets how many rows the in-ribbon gallery shows.
        ''' </summary>
        Public Property RowCount As Integer
        ' The size the drop-down shows the images at.
        Public Property ImageSize As Size = New Size(16, 16)
        Public Property ItemImageLocation As Utils.Locations
        Public Property ShowItemText As Boolean = True
        Public Property ShowGroupCaption As Boolean = True

        ' Becomes a copy of the given gallery: its settings and copies of its groups and items.
        Public Sub CreateFrom(ByVal gallery As RibbonGallery)
            AllowFilter = gallery.AllowFilter
            AllowHoverImages = gallery.AllowHoverImages
            FixedHoverImageSize = gallery.FixedHoverImageSize
            ColumnCount = gallery.ColumnCount
            RowCount = gallery.RowCount
            ImageSize = gallery.ImageSize
            ItemImageLocation = gallery.ItemImageLocation
            ShowItemText = gallery.ShowItemText
            ShowGroupCaption = gallery.ShowGroupCaption
            Groups.Clear()
            For Each group As GalleryItemGroup In gallery.Groups
                Dim copy As New GalleryItemGroup With {.Caption = group.Caption}
                For Each item As GalleryItem In group.Items
                    copy.Items.Add(New GalleryItem With {.Caption = item.Caption, .Image = item.Image, .HoverImage = item.HoverImage, .Hint = item.Hint})
                Next
                Groups.Add(copy)
            Next
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class GalleryItemGroupCollection
        Inherits RangeCollection(Of GalleryItemGroup)

        Private ReadOnly Gallery As RibbonGallery

        Friend Sub New(ByVal gallery As RibbonGallery)
            Me.Gallery = gallery
        End Sub

        ''' <summary>
        ''' Only inserts and Clear raise Changed in this stub, so removing or replacing a group
        ''' leaves the ribbon box showing the old buttons until some other change redraws it;
        ''' DevExpress updates the gallery on removal too.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GalleryItemGroup)
            MyBase.InsertItem(index, item)
            item.Gallery = Gallery
            Gallery.OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Gallery.OnChanged()
        End Sub
    End Class

    Public Class GalleryItemGroup
        Friend Gallery As RibbonGallery
        Private ReadOnly _Items As GalleryItemCollection
        Private _Caption As String = ""

        Public Sub New()
            _Items = New GalleryItemCollection(Me)
        End Sub

        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(ByVal value As String)
                _Caption = value
                OnChanged()
            End Set
        End Property

        Public ReadOnly Property Items As GalleryItemCollection
            Get
                Return _Items
            End Get
        End Property

        Friend Sub OnChanged()
            If Gallery IsNot Nothing Then Gallery.OnChanged()
        End Sub
    End Class

    Public Class GalleryItemCollection
        Inherits ObjectModel.Collection(Of GalleryItem)

        Private ReadOnly Group As GalleryItemGroup

        Friend Sub New(ByVal group As GalleryItemGroup)
            Me.Group = group
        End Sub

        ''' <summary>
        ''' Removing or replacing an item raises no Changed here, so the ribbon box is not redrawn
        ''' for it, unlike DevExpress, which updates the gallery when items are removed.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GalleryItem)
            MyBase.InsertItem(index, item)
            item.Group = Group
            Group.OnChanged()
        End Sub
    End Class

    Public Class GalleryItem
        Friend Group As GalleryItemGroup
        Private _Caption As String = ""
        Private _Hint As String = ""
        Private _Image As Image

        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(ByVal value As String)
                _Caption = value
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

        Public Property Image As Image
            Get
                Return _Image
            End Get
            Set(ByVal value As Image)
                _Image = value
                OnChanged()
            End Set
        End Property

        ' The larger picture; the program's drop-down shows it in place of Image.
        Public Property HoverImage As Image

        Private Sub OnChanged()
            If Group IsNot Nothing Then Group.OnChanged()
        End Sub
    End Class

End Namespace
