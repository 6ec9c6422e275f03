' Stand-in for the DevExpress control suite (editors, buttons, forms), built on WinForms.
Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default] = 0
        TopCenter = 1
        MiddleCenter
        MiddleLeft
        MiddleRight
    End Enum

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class PanelControl
        Inherits Panel
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class SimpleButton
        Inherits Button
        Private loc As ImageLocation
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ButtonStyle As BorderStyles
        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
        ' Where the image sits beside the caption.
        Public Property ImageLocation As ImageLocation
            Get
                Return loc
            End Get
            Set(value As ImageLocation)
                loc = value
                Select Case value
                    Case ImageLocation.TopCenter : TextImageRelation = TextImageRelation.ImageAboveText
                    Case ImageLocation.MiddleRight : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case ImageLocation.MiddleCenter : TextImageRelation = TextImageRelation.Overlay
                    Case Else : TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property
    End Class

    Public Class DropDownButton
        Inherits SimpleButton
    End Class

    ' A TextBox whose value is EditValue; drop-down editors add a small arrow button (also F4 / Alt+Down).
    Public Class TextEdit
        Inherits TextBox
        Friend p As RepositoryItemTextEdit
        Private setting As Boolean, menu As ContextMenuStrip
        Public Property EnterMoveNextControl As Boolean
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            p = NewProperties() : p.Apply = AddressOf ApplyProperties
        End Sub
        Friend Overridable Function NewProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return p
            End Get
        End Property
        Friend Overridable Sub ApplyProperties()
            MyBase.ReadOnly = p.ReadOnly
        End Sub

        Public Overridable Property EditValue As Object
            Get
                ' EditValue here is always the Text string, so an assigned number comes back as
                ' text and Nothing comes back as "", unlike DevExpress, where the assigned object
                ' itself is kept until the user edits.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property
        Friend Sub RaiseEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not setting Then TextToValue()
        End Sub
        ' Typed text -> EditValue (a plain text edit: the text is the value).
        Friend Overridable Sub TextToValue()
            RaiseEditValueChanged()
        End Sub
        Friend Sub ShowText(s As String)
            setting = True
            Try
                Text = s
            Finally
                setting = False
            End Try
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then DropDown() : e.Handled = True
            If e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True) : e.SuppressKeyPress = True
            End If
            MyBase.OnKeyDown(e)
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Dim m = p.Mask
            ' A key is refused unless the whole resulting text already matches the mask, so with
            ' \d{3} a lone first digit is refused, while DevExpress RegEx masks accept partial
            ' input that can still be completed.
            If m.MaskType = MaskType.RegEx AndAlso m.EditMask <> "" AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim t = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar)
                If Not System.Text.RegularExpressions.Regex.IsMatch(t, "^(?:" & m.EditMask & ")$") Then e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Friend Sub AddDropButton()
            Dim b As New Control With {.Dock = DockStyle.Right, .Width = 17, .Cursor = Cursors.Default}
            AddHandler b.Paint, Sub(s, e) ControlPaint.DrawComboButton(e.Graphics, b.ClientRectangle, ButtonState.Flat)
            AddHandler b.MouseDown, Sub(s, e) DropDown()
            Controls.Add(b)
        End Sub
        Friend Overridable Sub DropDown()
        End Sub
        ' Drops a list of items under the editor; a click on one calls pick with it.
        Friend Sub ShowList(items As IEnumerable, pick As Action(Of Object))
            If p.ReadOnly Then Return
            If menu Is Nothing Then menu = New ContextMenuStrip
            menu.Items.Clear()
            For Each it As Object In items
                Dim i = it, s = Convert.ToString(it)
                menu.Items.Add(If(s = "", " ", s), Nothing, Sub(o, e) pick(i))
            Next
            menu.MinimumSize = New Size(Width, 0)
            If menu.Items.Count > 0 Then menu.Show(Me, New Point(0, Height))
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits TextEdit
        Public Sub New()
            AddDropButton()
        End Sub
        Friend Overrides Function NewProperties() As RepositoryItemTextEdit
            Return New RepositoryItemComboBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(p, RepositoryItemComboBox)
            End Get
        End Property
        Friend Overrides Sub DropDown()
            ShowList(Properties.Items, Sub(i)
                                                EditValue = i : Focus() : SelectAll()
                                            End Sub)
        End Sub
    End Class

    ' EditValue is Nothing or the Value of the picked item; the box shows its Description.
    Public Class ImageComboBoxEdit
        Inherits TextEdit
        Private v As Object
        Public Sub New()
            AddDropButton() : MyBase.ReadOnly = True : BackColor = SystemColors.Window
        End Sub
        Friend Overrides Function NewProperties() As RepositoryItemTextEdit
            Return New RepositoryItemImageComboBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(p, RepositoryItemImageComboBox)
            End Get
        End Property
        Friend Overrides Sub ApplyProperties()
        End Sub
        Friend Overrides Sub TextToValue()
        End Sub
        Public Overrides Property EditValue As Object
            Get
                Return v
            End Get
            Set(value As Object)
                Dim it = Properties.Items.FirstOrDefault(Function(i) Equals(i.Value, value) OrElse
                    (i.Value IsNot Nothing AndAlso value IsNot Nothing AndAlso i.Value.ToString = value.ToString))
                ShowText(If(it IsNot Nothing, it.Description, If(value Is Nothing, "", value.ToString)))
                If Not Equals(v, value) Then v = value : RaiseEditValueChanged()
            End Set
        End Property
        Friend Overrides Sub DropDown()
            ShowList(Properties.Items, Sub(i) EditValue = CType(i, ImageComboBoxItem).Value)
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e) : DropDown()
        End Sub
    End Class

    ' EditValue is Nothing or a Date, shown as yyyy-MM-dd; typed text that reads as a date sets it.
    Public Class DateEdit
        Inherits TextEdit
        Private v As Object, cal As MonthCalendar, dd As ToolStripDropDown
        Public Sub New()
            AddDropButton()
        End Sub
        Friend Overrides Function NewProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(p, RepositoryItemDateEdit)
            End Get
        End Property
        Public Overrides Property EditValue As Object
            Get
                Return v
            End Get
            Set(value As Object)
                Dim d As Date, o As Object = Nothing
                If TypeOf value Is Date Then
                    o = value
                ElseIf Date.TryParse(Convert.ToString(value), d) Then
                    o = d
                End If
                ShowText(Fmt(o)) : SetValue(o)
            End Set
        End Property
        Private Shared Function Fmt(o As Object) As String
            ' The text is always yyyy-MM-dd in this stub, and Properties.DisplayFormat, EditFormat
            ' and Mask are not read, while DevExpress formats the date with them.
            Return If(o Is Nothing, "", CDate(o).ToString("yyyy-MM-dd"))
        End Function
        Private Sub SetValue(o As Object)
            If Not Equals(v, o) Then v = o : RaiseEditValueChanged()
        End Sub
        Friend Overrides Sub TextToValue()
            Dim d As Date
            If Text.Trim = "" Then
                SetValue(Nothing)
            ElseIf Date.TryParse(Text, d) Then
                SetValue(d)
            End If
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            ShowText(Fmt(v)) : MyBase.OnLeave(e)
        End Sub
        Friend Overrides Sub DropDown()
            If p.ReadOnly Then Return
            If dd Is Nothing Then
                cal = New MonthCalendar With {.MaxSelectionCount = 1}
                dd = New ToolStripDropDown
                dd.Items.Add(New ToolStripControlHost(cal))
                AddHandler cal.DateSelected, Sub(s, e)
                                                 dd.Close() : EditValue = e.Start.Date
                                             End Sub
            End If
            cal.SetDate(If(v Is Nothing, Date.Today, CDate(v)))
            dd.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ' EditValue is Properties.ValueChecked when ticked, else Properties.ValueUnchecked.
    Public Class CheckEdit
        Inherits CheckBox
        Public Property EnterMoveNextControl As Boolean
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            Properties.Apply = Sub()
                                   If Properties.Caption IsNot Nothing Then Text = Properties.Caption
                               End Sub
        End Sub
        Public Property EditValue As Object
            Get
                Return If(Checked, Properties.ValueChecked, Properties.ValueUnchecked)
            End Get
            Set(value As Object)
                ' Nothing or any value unlike ValueChecked just unticks the box here, and
                ' NullStyle is ignored, unlike DevExpress, where a null value is shown in the
                ' NullStyle state.
                Checked = value IsNot Nothing AndAlso Convert.ToString(value) = Convert.ToString(Properties.ValueChecked)
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e) : RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        Public Sub New()
            ' ShowMenu is never read, so no context menu appears, unlike DevExpress, which shows
            ' its cut, copy, paste, load and save menu when ShowMenu is True.
            BorderStyle = BorderStyle.FixedSingle
            Properties.Apply = Sub()
                                   Select Case Properties.SizeMode
                                       Case PictureSizeMode.Stretch : SizeMode = PictureBoxSizeMode.StretchImage
                                       Case PictureSizeMode.Zoom : SizeMode = PictureBoxSizeMode.Zoom
                                       Case Else : SizeMode = PictureBoxSizeMode.Normal
                                   End Select
                               End Sub
        End Sub
    End Class
End Namespace
