' Stand-in for DevExpress.Utils appearance settings: an AppearanceObject holds the colours, font
' and text options a control is drawn with, and hands each one on to its owner control when set.
Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Friend Owner As AppearanceObject
        Private _HAlignment As HorzAlignment
        Private _WordWrap As WordWrap

        Public Property HAlignment As HorzAlignment
            Get
                Return _HAlignment
            End Get
            Set(ByVal value As HorzAlignment)
                _HAlignment = value
                Owner.OnChanged()
            End Set
        End Property

        Public Property WordWrap As WordWrap
            Get
                Return _WordWrap
            End Get
            Set(ByVal value As WordWrap)
                _WordWrap = value
                Owner.OnChanged()
            End Set
        End Property
    End Class

    Public Class AppearanceObject
        ' The control this appearance paints; Nothing for an appearance kept for later use.
        Friend ReadOnly OwnerControl As Control
        Private _BackColor As Color = Color.Empty
        Private _ForeColor As Color = Color.Empty
        Private _Font As Font

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions With {.Owner = Me}

        ' Raised after any setting changes, for owners that apply text options themselves.
        Public Event Changed As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal owner As Control)
            OwnerControl = owner
        End Sub

        Public Property BackColor As Color
            Get
                Return _BackColor
            End Get
            Set(ByVal value As Color)
                ' Unlike DevExpress, where setting BackColor also turns Options.UseBackColor on,
                ' this stub leaves that option as it was. ForeColor and Font do the same with
                ' their Use options.
                _BackColor = value
                If OwnerControl IsNot Nothing Then OwnerControl.BackColor = value
                OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _ForeColor
            End Get
            Set(ByVal value As Color)
                _ForeColor = value
                If OwnerControl IsNot Nothing Then OwnerControl.ForeColor = value
                OnChanged()
            End Set
        End Property

        Public Property Font As Font
            Get
                If _Font Is Nothing AndAlso OwnerControl IsNot Nothing Then Return OwnerControl.Font
                Return _Font
            End Get
            Set(ByVal value As Font)
                _Font = value
                If OwnerControl IsNot Nothing Then OwnerControl.Font = value
                OnChanged()
            End Set
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
