' Stand-in for DevExpress.XtraEditors.Repository: the settings object behind an editor (its
' Properties) or a ribbon editor (RibbonControl.RepositoryItems). An item made by an editor hands
' each setting on to that editor; one made on its own (New) only keeps its settings.
Namespace DevExpress.XtraEditors.Repository

    ' ArrowDownRight and ArrowUpLeft point the track bar's thumb down or up.
    Public Enum ScrollThumbStyle
        Rectangle
        ArrowDownRight
        ArrowUpLeft
    End Enum

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        ' The editor these settings belong to, or Nothing.
        Friend ReadOnly Owner As Control

        Public Property Name As String
        ''' <summary>
        ''' This is only stored, and the editor's height is left as set, unlike DevExpress, which
        ''' sizes the editor to its content while this is True.
        ''' </summary>
        Public Property AutoHeight As Boolean = True

        Public Sub New()
        End Sub

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, so each setting applies at once rather than being
        ''' bracketed as designer initialization in DevExpress.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public ReadOnly Property Appearance As Utils.AppearanceObject
        Public ReadOnly Property Mask As New Global.DevExpress.XtraEditors.Mask.MaskProperties

        Public Sub New()
            Appearance = New Utils.AppearanceObject()
        End Sub

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            Appearance = New Utils.AppearanceObject(owner)
        End Sub
    End Class

    ''' <summary>
    ''' This adds nothing to a text item, so there is no link look or click-to-open as with the
    ''' DevExpress hyperlink item.
    ''' </summary>
    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        ''' <summary>
        ''' Buttons added here are only kept in the list and none is drawn, unlike DevExpress, where
        ''' each one shows in the editor.
        ''' </summary>
        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)

        Public Sub New()
        End Sub

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        ''' <summary>
        ''' This is only stored, so the combo still takes focus when it is False, unlike DevExpress,
        ''' where False keeps the editor from being focused.
        ''' </summary>
        Public Property AllowFocused As Boolean = True
        Public Property TextEditStyle As Controls.TextEditStyles
        ' Kept for the drop-down list and for the focused editor; the combo draws with Appearance.
        Public ReadOnly Property AppearanceDropDown As New Utils.AppearanceObject
        Public ReadOnly Property AppearanceFocused As New Utils.AppearanceObject

        Friend Sub New(ByVal owner As ComboBox)
            MyBase.New(owner)
        End Sub

        ' The combo's own list.
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return DirectCast(Owner, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox

        ' The list drops down as soon as a font name is typed.
        Public Property ImmediatePopup As Boolean
        ' Fonts are listed by name only, so there is no preview to show.
        Public Property ShowSymbolFontPreview As Boolean

        Friend Sub New(ByVal owner As ComboBox)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit

        ' Shown while no row is chosen.
        Public Property NullText As String = ""
        Public ReadOnly Property Columns As New List(Of Controls.LookUpColumnInfo)

        Friend Sub New(ByVal owner As ComboBox)
            MyBase.New(owner)
        End Sub

        Private ReadOnly Property Combo As ComboBox
            Get
                Return DirectCast(Owner, ComboBox)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return Combo.DataSource
            End Get
            Set(ByVal value As Object)
                Combo.DataSource = value
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return Combo.DisplayMember
            End Get
            Set(ByVal value As String)
                Combo.DisplayMember = value
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return Combo.ValueMember
            End Get
            Set(ByVal value As String)
                Combo.ValueMember = value
            End Set
        End Property

        Public Property PopupWidth As Integer
            Get
                Return Combo.DropDownWidth
            End Get
            Set(ByVal value As Integer)
                Combo.DropDownWidth = Math.Max(1, value)
            End Set
        End Property

        ' Sizes each column to its widest heading or value, and widens the list to hold them all.
        Public Sub BestFit()
            Dim total As Integer = 0
            For Each col In Columns
                Dim w = TextRenderer.MeasureText(col.Caption, Combo.Font).Width
                For Each row As Object In Combo.Items
                    Dim v = CType(Combo, LookUpEdit).CellText(row, col)
                    w = Math.Max(w, TextRenderer.MeasureText(v, Combo.Font).Width)
                Next
                col.Width = w + 8
                total += col.Width
            Next
            If total > Combo.DropDownWidth Then Combo.DropDownWidth = total
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        ' The text beside the box.
        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public ReadOnly Property Items As Controls.RadioGroupItemCollection

        Friend Sub New(ByVal owner As RadioGroup)
            MyBase.New(owner)
            Items = New Controls.RadioGroupItemCollection(owner)
        End Sub
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem

        Private _Maximum As Integer = 10
        Private _Minimum As Integer = 0
        Private _SmallChange As Integer = 1
        Private _ScrollThumbStyle As ScrollThumbStyle

        Public Sub New()
        End Sub

        Friend Sub New(ByVal owner As TrackBar)
            MyBase.New(owner)
            Apply()
        End Sub

        Public Property Maximum As Integer
            Get
                Return _Maximum
            End Get
            Set(ByVal value As Integer)
                _Maximum = value
                Apply()
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return _Minimum
            End Get
            Set(ByVal value As Integer)
                _Minimum = value
                Apply()
            End Set
        End Property

        Public Property SmallChange As Integer
            Get
                Return _SmallChange
            End Get
            Set(ByVal value As Integer)
                _SmallChange = value
                Apply()
            End Set
        End Property

        Public Property ScrollThumbStyle As ScrollThumbStyle
            Get
                Return _ScrollThumbStyle
            End Get
            Set(ByVal value As ScrollThumbStyle)
                _ScrollThumbStyle = value
                Apply()
            End Set
        End Property

        Private Sub Apply()
            Dim bar = TryCast(Owner, TrackBar)
            If bar Is Nothing Then Return
            bar.SetRange(_Minimum, Math.Max(_Minimum, _Maximum))
            bar.SmallChange = _SmallChange
            ' The style only sets which side the TrackBar's tick marks go on, rather than drawing
            ' the DevExpress arrow thumb.
            Select Case _ScrollThumbStyle
                Case ScrollThumbStyle.ArrowDownRight : bar.TickStyle = TickStyle.BottomRight
                Case ScrollThumbStyle.ArrowUpLeft : bar.TickStyle = TickStyle.TopLeft
                Case Else : bar.TickStyle = TickStyle.Both
            End Select
        End Sub
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Private _Maximum As Integer = 100

        Public Sub New()
        End Sub

        Friend Sub New(ByVal owner As ProgressBar)
            MyBase.New(owner)
            owner.Maximum = _Maximum
        End Sub

        Public Property Maximum As Integer
            Get
                Return _Maximum
            End Get
            Set(ByVal value As Integer)
                _Maximum = value
                Dim bar = TryCast(Owner, ProgressBar)
                If bar IsNot Nothing Then bar.Maximum = value
            End Set
        End Property
    End Class

End Namespace
