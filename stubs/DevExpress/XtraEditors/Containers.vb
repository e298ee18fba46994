' Stand-in for DevExpress.XtraEditors.PanelControl (Panel), GroupControl (GroupBox whose caption
' can sit at the bottom), ListBoxControl (ListBox with an Appearance) and ImageListBoxControl
' (ListBox drawing each item's image from an ImageCollection beside its text).
Namespace DevExpress.XtraEditors

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private _BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Shadows Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _BorderStyle
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.Controls.BorderStyles)
                _BorderStyle = value
                MyBase.BorderStyle = If(value = Global.DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Private _CaptionLocation As Utils.Locations

        Public Property CaptionLocation As Utils.Locations
            Get
                Return _CaptionLocation
            End Get
            Set(ByVal value As Utils.Locations)
                _CaptionLocation = value
                Invalidate()
            End Set
        End Property

        ' At the bottom: the frame ends half a line above the bottom edge and the caption breaks it.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Top, Left and Right all draw as a plain GroupBox with the caption along the top
            ' edge. DevExpress's GroupControl instead places a Left or Right caption vertically
            ' along that side.
            If _CaptionLocation <> Utils.Locations.Bottom Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim h = Font.Height
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1 - h \ 2)
            Dim size = TextRenderer.MeasureText(Text, Font)
            Dim caption As New Rectangle(8, Height - h, size.Width, h)
            Using b As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(b, caption)
            End Using
            TextRenderer.DrawText(e.Graphics, Text, Font, caption, ForeColor)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As Utils.AppearanceObject

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
        End Sub

        ' An index past the items selects nothing (frmMain selects item 0 of a list that may be empty).
        Public Shadows Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                MyBase.SelectedIndex = If(value < Items.Count, value, -1)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ImageListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Private _ImageList As Utils.ImageCollection
        Public ReadOnly Property Appearance As Utils.AppearanceObject
        Public Shadows ReadOnly Property Items As Global.DevExpress.XtraEditors.Controls.ImageListBoxItemCollection

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
            Items = New Global.DevExpress.XtraEditors.Controls.ImageListBoxItemCollection(MyBase.Items)
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub

        Public Property ImageList As Utils.ImageCollection
            Get
                Return _ImageList
            End Get
            Set(ByVal value As Utils.ImageCollection)
                _ImageList = value
                Invalidate()
            End Set
        End Property

        ' The image at the reading side (right for right-to-left), the text after it.
        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 OrElse e.Index >= MyBase.Items.Count Then Return
            Dim item = TryCast(MyBase.Items(e.Index), Global.DevExpress.XtraEditors.Controls.ImageListBoxItem)
            Dim rtl = (RightToLeft = RightToLeft.Yes)
            Dim textBounds = e.Bounds
            If item IsNot Nothing AndAlso _ImageList IsNot Nothing AndAlso item.ImageIndex >= 0 AndAlso item.ImageIndex < _ImageList.ImageList.Images.Count Then
                Dim img = _ImageList.ImageList.Images(item.ImageIndex)
                Dim x = If(rtl, e.Bounds.Right - img.Width - 2, e.Bounds.X + 2)
                e.Graphics.DrawImage(img, x, e.Bounds.Y + (e.Bounds.Height - img.Height) \ 2, img.Width, img.Height)
                textBounds = New Rectangle(If(rtl, e.Bounds.X, e.Bounds.X + img.Width + 4), e.Bounds.Y, e.Bounds.Width - img.Width - 4, e.Bounds.Height)
            End If
            Dim flags = TextFormatFlags.VerticalCenter Or If(rtl, TextFormatFlags.Right Or TextFormatFlags.RightToLeft, TextFormatFlags.Left)
            Dim color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
            TextRenderer.DrawText(e.Graphics, GetItemText(MyBase.Items(e.Index)), Font, textBounds, color, flags)
            e.DrawFocusRectangle()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
