' Stand-in for the DevExpress.XtraEditors editors, each a WinForms control of the same kind:
' TextEdit and MemoEdit (TextBox), ComboBoxEdit and FontEdit (ComboBox), LookUpEdit (ComboBox
' over a data source), CheckEdit (CheckBox), RadioGroup (a panel of RadioButtons),
' ZoomTrackBarControl (TrackBar) and ProgressBarControl (ProgressBar). Each one's Properties hands
' its settings on to the control.
Namespace DevExpress.XtraEditors

    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As Repository.RepositoryItemTextEdit
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New Repository.RepositoryItemTextEdit(Me)
            AddHandler Properties.Appearance.Changed, AddressOf ApplyTextOptions
        End Sub

        Private Sub ApplyTextOptions(ByVal sender As Object, ByVal e As EventArgs)
            Select Case Properties.Appearance.TextOptions.HAlignment
                Case Utils.HorzAlignment.Center : TextAlign = HorizontalAlignment.Center
                Case Utils.HorzAlignment.Far : TextAlign = HorizontalAlignment.Right
                Case Else : TextAlign = HorizontalAlignment.Left
            End Select
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        ' A numeric mask lets only digits be typed.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' EditMask is not read, and a decimal point, sign or group separator is refused as
            ' well, whereas a DevExpress numeric mask accepts whatever its EditMask allows.
            If Properties.Mask.MaskType = Mask.MaskType.Numeric AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
            AcceptsReturn = True
        End Sub
    End Class

    ' The text may hold a value that is not in the list; with TextEditStyle other than Standard it
    ' cannot be typed, only picked.
    Public Class ComboBoxEdit
        Inherits ComboBox

        Private ReadOnly Tip As New EditorToolTip(Me)
        Public ReadOnly Property Properties As Repository.RepositoryItemComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDown
            Properties = CreateProperties()
        End Sub

        Protected Overridable Function CreateProperties() As Repository.RepositoryItemComboBox
            Return New Repository.RepositoryItemComboBox(Me)
        End Function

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

        Public Property ToolTipIconType As Utils.ToolTipIconType
            Get
                Return Tip.Icon
            End Get
            Set(ByVal value As Utils.ToolTipIconType)
                Tip.Icon = value
                Tip.Apply()
            End Set
        End Property

        Private ReadOnly Property TextLocked As Boolean
            Get
                Return Properties.TextEditStyle <> Global.DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            End Get
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If TextLocked Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If TextLocked AndAlso (e.KeyCode = Keys.Delete OrElse (e.Control AndAlso e.KeyCode = Keys.V)) Then e.SuppressKeyPress = True : e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub

        ' A click on a text that cannot be typed opens the list.
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If TextLocked AndAlso Not DroppedDown Then DroppedDown = True
        End Sub

        ' No item (-1) leaves no value, also when the text was set without choosing an item.
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                MyBase.SelectedIndex = value
                If value = -1 Then Text = ""
            End Set
        End Property
    End Class

    ' Lists the installed font families.
    Public Class FontEdit
        Inherits ComboBoxEdit

        Public Sub New()
            For Each family In FontFamily.Families
                Items.Add(family.Name)
            Next
        End Sub

        Protected Overrides Function CreateProperties() As Repository.RepositoryItemComboBox
            Return New Repository.RepositoryItemFontEdit(Me)
        End Function

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemFontEdit
            Get
                Return DirectCast(MyBase.Properties, Repository.RepositoryItemFontEdit)
            End Get
        End Property

        Protected Overrides Sub OnTextUpdate(ByVal e As EventArgs)
            MyBase.OnTextUpdate(e)
            If Properties.ImmediatePopup AndAlso Not DroppedDown Then DroppedDown = True
        End Sub
    End Class

    ' Lists the rows of its DataSource: the text shows DisplayMember, the open list one column per
    ' Properties.Columns entry.
    Public Class LookUpEdit
        Inherits ComboBox

        Public ReadOnly Property Properties As Repository.RepositoryItemLookUpEdit

        Public Sub New()
            Properties = New Repository.RepositoryItemLookUpEdit(Me)
            DropDownStyle = ComboBoxStyle.DropDownList
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub

        Friend Function CellText(ByVal row As Object, ByVal col As Global.DevExpress.XtraEditors.Controls.LookUpColumnInfo) As String
            Dim view = TryCast(row, System.Data.DataRowView)
            ' Only DataRowView rows can be read, so items of any other kind of list give blank
            ' cells, while DevExpress reads the field from any bound list.
            If view Is Nothing OrElse Not view.Row.Table.Columns.Contains(col.FieldName) Then Return ""
            Return view(col.FieldName).ToString()
        End Function

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            Dim color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
            If e.Index < 0 OrElse e.Index >= Items.Count Then
                TextRenderer.DrawText(e.Graphics, Properties.NullText, Font, e.Bounds, SystemColors.GrayText, TextFormatFlags.VerticalCenter)
            ElseIf (e.State And DrawItemState.ComboBoxEdit) <> 0 OrElse Properties.Columns.Count = 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), Font, e.Bounds, color, TextFormatFlags.VerticalCenter)
            Else
                ' Column captions are never drawn, so the open list has no heading row, unlike a
                ' DevExpress lookup, which shows one by default.
                Dim x = e.Bounds.X
                For Each col In Properties.Columns
                    Dim w = If(col.Width > 0, col.Width, e.Bounds.Width \ Properties.Columns.Count)
                    TextRenderer.DrawText(e.Graphics, CellText(Items(e.Index), col), Font, New Rectangle(x, e.Bounds.Y, w, e.Bounds.Height), color, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    x += w
                Next
            End If
            e.DrawFocusRectangle()
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public ReadOnly Property Properties As Repository.RepositoryItemCheckEdit

        Public Sub New()
            Properties = New Repository.RepositoryItemCheckEdit(Me)
        End Sub
    End Class

    ' One RadioButton per item, laid out side by side (or one under another when the group is
    ' taller than wide); SelectedIndex is the checked one.
    Public Class RadioGroup
        Inherits Panel

        Private _SelectedIndex As Integer = -1
        Public ReadOnly Property Properties As Repository.RepositoryItemRadioGroup
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Properties = New Repository.RepositoryItemRadioGroup(Me)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return _SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < -1 OrElse value >= Controls.Count Then value = -1
                If value = _SelectedIndex Then Return
                _SelectedIndex = value
                For i = 0 To Controls.Count - 1
                    DirectCast(Controls(i), RadioButton).Checked = (i = value)
                Next
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub Rebuild()
            While Controls.Count > 0
                Controls(0).Dispose()
            End While
            For i = 0 To Properties.Items.Count - 1
                Dim rb As New RadioButton With {.Text = Properties.Items(i).Description, .Tag = i, .Checked = (i = _SelectedIndex)}
                AddHandler rb.CheckedChanged, AddressOf ButtonCheckedChanged
                Controls.Add(rb)
            Next
            If _SelectedIndex >= Controls.Count Then SelectedIndex = -1
            PerformLayout()
        End Sub

        Private Sub ButtonCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim rb = DirectCast(sender, RadioButton)
            If rb.Checked Then SelectedIndex = CInt(rb.Tag)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim n = Controls.Count
            If n = 0 Then Return
            Dim r = DisplayRectangle
            For i = 0 To n - 1
                If r.Width >= r.Height Then
                    Controls(i).SetBounds(r.X + i * r.Width \ n, r.Y, r.Width \ n, r.Height)
                Else
                    Controls(i).SetBounds(r.X, r.Y + i * r.Height \ n, r.Width, r.Height \ n)
                End If
            Next
        End Sub
    End Class

    Public Class ZoomTrackBarControl
        Inherits TrackBar

        Public ReadOnly Property Properties As Repository.RepositoryItemZoomTrackBar
        Public Event EditValueChanging As EventHandler(Of Global.DevExpress.XtraEditors.Controls.ChangingEventArgs)
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            AutoSize = False
            Properties = New Repository.RepositoryItemZoomTrackBar(Me)
            ' Mono's TrackBar raises ValueChanged without going through OnValueChanged.
            AddHandler ValueChanged, Sub(sender, e)
                                         ' This runs after Value has already changed, and the
                                         ' arguments carry no Cancel, unlike DevExpress, where
                                         ' EditValueChanging comes before the change and can stop
                                         ' it.
                                         RaiseEvent EditValueChanging(Me, New Global.DevExpress.XtraEditors.Controls.ChangingEventArgs With {.NewValue = Value})
                                         RaiseEvent EditValueChanged(Me, e)
                                     End Sub
        End Sub

        ' The bar's value; Nothing leaves it as it is.
        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                If value IsNot Nothing Then Me.Value = Math.Max(Minimum, Math.Min(Maximum, CInt(value)))
            End Set
        End Property

    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Public ReadOnly Property Properties As Repository.RepositoryItemProgressBar

        Public Sub New()
            Properties = New Repository.RepositoryItemProgressBar(Me)
        End Sub

        ' The bar's value, kept between 0 and Properties.Maximum.
        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(ByVal value As Integer)
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property
    End Class

End Namespace
