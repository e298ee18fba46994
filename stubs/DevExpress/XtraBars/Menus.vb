' Stand-in for DevExpress.XtraBars.PopupMenu (a drop-down menu of item links), PopupControlContainer
' (a panel shown inside a drop-down) and Bar (a toolbar description: with no bar manager in the
' program nothing shows it, so it only keeps its settings).
Namespace DevExpress.XtraBars

    Public Enum MenuDrawMode
        [Default]
        LargeImagesTextDescription
    End Enum

    Public Enum BarDockStyle
        None
        Top
        Bottom
        Left
        Right
    End Enum

    Public Class Bar
        Inherits Component

        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockStyle As BarDockStyle
        Public Property Text As String = ""
    End Class

    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _ItemLinks As New BarItemLinkCollection
        Private _Menu As ContextMenuStrip

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return _ItemLinks
            End Get
        End Property

        ' LargeImagesTextDescription: the menu shows the items' large images.
        Public Property MenuDrawMode As MenuDrawMode
        Public Property Name As String = ""
        Public Property Ribbon As Ribbon.RibbonControl

        ' The menu shown, made when first asked for.
        Friend ReadOnly Property Menu As ContextMenuStrip
            Get
                If _Menu Is Nothing Then _Menu = CreateMenu()
                Return _Menu
            End Get
        End Property

        ' A menu refilled from ItemLinks each time it opens.
        Friend Overridable Function CreateMenu() As ContextMenuStrip
            Dim m As New ContextMenuStrip
            AddHandler m.Opening, Sub() BarViews.Fill(m.Items, ItemLinks, MenuDrawMode = MenuDrawMode.LargeImagesTextDescription)
            Return m
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _Menu IsNot Nothing Then _Menu.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' A panel whose controls are shown in a drop-down (the application menu's side pane).
    Public Class PopupControlContainer
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Ribbon As Ribbon.RibbonControl

        Private _BorderStyle As XtraEditors.Controls.BorderStyles

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
            Get
                Return _BorderStyle
            End Get
            Set(ByVal value As XtraEditors.Controls.BorderStyles)
                _BorderStyle = value
                MyBase.BorderStyle = If(value = XtraEditors.Controls.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
