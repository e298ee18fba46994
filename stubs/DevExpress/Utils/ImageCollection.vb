' Stand-in for DevExpress.Utils.ImageCollection and ImageCollectionStreamer: a component holding
' numbered images (kept in a WinForms ImageList that buttons and lists draw from), filled from the
' streamer a form's resources give it.
Namespace DevExpress.Utils

    ' The images of a collection as stored in a form's resources.
    <Serializable()>
    Public Class ImageCollectionStreamer
        Friend ReadOnly Images As New List(Of Image)
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        ' The images by index, as WinForms controls take them.
        Friend ReadOnly ImageList As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ImageSize As Size
            Get
                Return ImageList.ImageSize
            End Get
            Set(ByVal value As Size)
                ImageList.ImageSize = value
            End Set
        End Property

        ' Nothing (a blank resource) leaves the collection empty.
        Public Property ImageStream As ImageCollectionStreamer
            Get
                Dim s As New ImageCollectionStreamer
                For Each img As Image In ImageList.Images
                    s.Images.Add(img)
                Next
                Return s
            End Get
            Set(ByVal value As ImageCollectionStreamer)
                ImageList.Images.Clear()
                If value IsNot Nothing Then ImageList.Images.AddRange(value.Images.ToArray())
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then ImageList.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
