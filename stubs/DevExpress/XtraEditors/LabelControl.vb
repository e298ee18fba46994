' Stand-in for DevExpress.XtraEditors.LabelControl: a WinForms Label whose Appearance sets its font,
' colour and alignment, which sizes itself by AutoSizeMode (Vertical: the width stays and the height
' fits the wrapped text) and can draw a line (LineVisible) at LineLocation.
Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    Public Enum LineLocation
        [Default]
        Bottom
    End Enum

    Public Class LabelControl
        Inherits Label

        Private _AutoSizeMode As LabelAutoSizeMode
        Private _LineLocation As LineLocation
        Private _LineVisible As Boolean

        Public ReadOnly Property Appearance As Utils.AppearanceObject

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
            AddHandler Appearance.Changed, AddressOf ApplyTextOptions
            AutoSize = True
        End Sub

        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _AutoSizeMode
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                _AutoSizeMode = value
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
                FitHeight()
            End Set
        End Property

        Public Property LineLocation As LineLocation
            Get
                Return _LineLocation
            End Get
            Set(ByVal value As LineLocation)
                _LineLocation = value
                Invalidate()
            End Set
        End Property

        Public Property LineVisible As Boolean
            Get
                Return _LineVisible
            End Get
            Set(ByVal value As Boolean)
                _LineVisible = value
                Invalidate()
            End Set
        End Property

        Private Sub ApplyTextOptions(ByVal sender As Object, ByVal e As EventArgs)
            ' Only HAlignment is read and the text always sits at the top, whereas DevExpress also
            ' honours the vertical text alignment.
            Select Case Appearance.TextOptions.HAlignment
                Case Utils.HorzAlignment.Center : TextAlign = ContentAlignment.TopCenter
                Case Utils.HorzAlignment.Far : TextAlign = ContentAlignment.TopRight
                Case Else : TextAlign = ContentAlignment.TopLeft
            End Select
        End Sub

        ' Vertical mode: the height follows the text wrapped to the current width.
        Private Sub FitHeight()
            If _AutoSizeMode <> LabelAutoSizeMode.Vertical OrElse Width <= 0 Then Return
            Dim h = TextRenderer.MeasureText(Text, Font, New Size(Width - Padding.Horizontal, 0), TextFormatFlags.WordBreak).Height + Padding.Vertical
            If h <> Height Then Height = h
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            FitHeight()
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            FitHeight()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not _LineVisible Then Return
            Dim y = If(_LineLocation = LineLocation.Bottom, Height - 1, Height \ 2)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, y, Width, y)
        End Sub
    End Class

End Namespace
