' Stand-in for DevExpress.XtraTab.XtraTabControl and XtraTabPage: a WinForms TabControl whose
' HeaderLocation places the tabs, and its pages.
Namespace DevExpress.XtraTab

    Public Enum TabHeaderLocation
        Top
        Left
        Bottom
        Right
    End Enum

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private _HeaderLocation As TabHeaderLocation

        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return _HeaderLocation
            End Get
            Set(ByVal value As TabHeaderLocation)
                _HeaderLocation = value
                Select Case value
                    Case TabHeaderLocation.Left : Alignment = TabAlignment.Left
                    Case TabHeaderLocation.Bottom : Alignment = TabAlignment.Bottom
                    Case TabHeaderLocation.Right : Alignment = TabAlignment.Right
                    Case Else : Alignment = TabAlignment.Top
                End Select
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        ''' <summary>
        ''' In this stub BeginInit and EndInit do nothing, so each property takes effect at once,
        ''' whereas DevExpress holds back layout updates from BeginInit until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
