' Stand-in for DevExpress.Utils.Drawing: a GraphicsCache wraps the Graphics painted on, a
' StyleObjectInfoArgs says where a painter draws, and an ObjectPainter draws one kind of element.
Namespace DevExpress.Utils.Drawing

    Public Class GraphicsCache
        Public ReadOnly Property Graphics As System.Drawing.Graphics

        Public Sub New(ByVal g As System.Drawing.Graphics)
            Graphics = g
        End Sub
    End Class

    Public Class StyleObjectInfoArgs
        Public ReadOnly Property Cache As GraphicsCache
        Public Property Bounds As Rectangle

        Public Sub New(ByVal cache As GraphicsCache)
            Me.Cache = cache
        End Sub
    End Class

    Public MustInherit Class ObjectPainter
        Public MustOverride Sub DrawObject(ByVal e As StyleObjectInfoArgs)
    End Class

End Namespace
