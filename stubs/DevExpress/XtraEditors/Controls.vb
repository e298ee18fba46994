' Stand-in for DevExpress.XtraEditors.Controls and DevExpress.XtraEditors.Mask: the small classes
' and enums the editors take (editor buttons, radio items, look-up columns, image list items, the
' changing event's arguments, edit styles, border styles and the input mask).
Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Combo
        Close
        Ellipsis
    End Enum

    ' Standard: the text can be typed; the other two: it is only picked from the list.
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    ' A button drawn in an editor; the editors keep them (a combo already has its drop-down button).
    Public Class EditorButton
        Friend ReadOnly Kind As ButtonPredefines
        Friend ReadOnly Caption As String

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageAlignment As Utils.HorzAlignment, ByVal image As Image)
            Me.Kind = kind
            Me.Caption = caption
        End Sub
    End Class

    Public Class RadioGroupItem
        Friend ReadOnly Value As Object
        Friend ReadOnly Description As String

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

    ' The items of a RadioGroup: each change rebuilds the group's buttons.
    Public Class RadioGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)

        Private ReadOnly Owner As RadioGroup

        Friend Sub New(ByVal owner As RadioGroup)
            Me.Owner = owner
        End Sub

        Public Sub AddRange(ByVal newItems As RadioGroupItem())
            For Each one In newItems
                Items.Add(one)
            Next
            Changed()
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Rebuild()
        End Sub
    End Class

    ' A column of a LookUpEdit's drop-down list: the field shown, its heading and width (0: shared out).
    Public Class LookUpColumnInfo
        Friend ReadOnly FieldName As String
        Friend ReadOnly Caption As String
        Friend Width As Integer

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
        End Sub
    End Class

    ' A row of an ImageListBoxControl: its value (shown as text) and the index of its image.
    Public Class ImageListBoxItem
        Friend ReadOnly Value As Object
        Friend ReadOnly ImageIndex As Integer

        Friend Sub New(ByVal value As Object, ByVal imageIndex As Integer)
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Overrides Function ToString() As String
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class

    Public Class ImageListBoxItemCollection
        Private ReadOnly List As ListBox.ObjectCollection

        Friend Sub New(ByVal list As ListBox.ObjectCollection)
            Me.List = list
        End Sub

        Public Function Add(ByVal value As Object, ByVal imageIndex As Integer) As Integer
            Return List.Add(New ImageListBoxItem(value, imageIndex))
        End Function

        Public Sub Clear()
            List.Clear()
        End Sub
    End Class

    ' The value the editor is changing to (the volume sliders read it).
    Public Class ChangingEventArgs
        Inherits EventArgs
        Public Property NewValue As Object
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        Numeric
    End Enum

    ' Numeric: only digits can be typed.
    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
    End Class

End Namespace
