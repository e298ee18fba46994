' Stand-in for DevExpress.XtraEditors.SimpleButton: a WinForms Button that draws its image from an
' ImageCollection, shows a tooltip with a title, and has a LookAndFeel of its own (its skin and the
' painter that draws in it).
Namespace DevExpress.XtraEditors

    Public Class SimpleButton
        Inherits Button

        Private _ImageList As Utils.ImageCollection
        Private ReadOnly Tip As New EditorToolTip(Me)

        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel(Me)

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public Shadows Property ImageList As Utils.ImageCollection
            Get
                Return _ImageList
            End Get
            Set(ByVal value As Utils.ImageCollection)
                _ImageList = value
                MyBase.ImageList = If(value Is Nothing, Nothing, value.ImageList)
                ImageIndex = _ImageIndex
            End Set
        End Property

        ' An index past the collection's images draws no image (Mono's Button would throw on paint).
        Private _ImageIndex As Integer = -1
        Public Shadows Property ImageIndex As Integer
            Get
                Return _ImageIndex
            End Get
            Set(ByVal value As Integer)
                _ImageIndex = value
                MyBase.ImageIndex = If(MyBase.ImageList IsNot Nothing AndAlso value < MyBase.ImageList.Images.Count, value, -1)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return Tip.Text
            End Get
            Set(ByVal value As String)
                Tip.Text = value
                Tip.Apply()
            End Set
        End Property

        Public Property ToolTipTitle As String
            Get
                Return Tip.Title
            End Get
            Set(ByVal value As String)
                Tip.Title = value
                Tip.Apply()
            End Set
        End Property
    End Class

    ' The tooltip an editor shows on hover: its text, title and icon.
    Friend Class EditorToolTip
        Private ReadOnly Owner As Control
        Private Tip As ToolTip
        Friend Text As String
        Friend Title As String
        Friend Icon As Utils.ToolTipIconType

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Friend Sub Apply()
            If Tip Is Nothing Then
                Tip = New ToolTip
                AddHandler Owner.Disposed, Sub() Tip.Dispose()
            End If
            Tip.ToolTipTitle = If(Title, "")
            Select Case Icon
                Case Utils.ToolTipIconType.Information : Tip.ToolTipIcon = ToolTipIcon.Info
                Case Utils.ToolTipIconType.Hand : Tip.ToolTipIcon = ToolTipIcon.Error
                Case Else : Tip.ToolTipIcon = ToolTipIcon.None
            End Select
            Tip.SetToolTip(Owner, Text)
        End Sub
    End Class

End Namespace
