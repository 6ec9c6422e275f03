' Stand-in for the DevExpress control suite (data grid, views and columns), built on WinForms.
Namespace DevExpress.XtraGrid
    Public Class ControlNavigator
        Public Property Margin As Padding
    End Class

    Public Class ViewRepositoryCollection
        Inherits List(Of BaseView)
    End Class

    ' A DataGridView that shows its DataSource through the MainView's columns (auto-generated when it has none).
    Public Class GridControl
        Inherits DataGridView
        Private view As BaseView, busy As Boolean, table As DataTable
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection

        Public Sub New()
            AllowUserToAddRows = False : MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect : BackgroundColor = SystemColors.Window
        End Sub

        Public Property MainView As BaseView
            Get
                Return view
            End Get
            Set(value As BaseView)
                view = value
                If value IsNot Nothing AndAlso value.GridControl Is Nothing Then value.GridControl = Me
                RebuildColumns()
            End Set
        End Property

        Friend Sub RebuildColumns()
            Dim v = TryCast(view, GridView)
            If busy OrElse (v IsNot Nothing AndAlso v.Initializing) Then Return
            busy = True
            Try
                If IsCurrentCellInEditMode Then EndEdit()
                MyBase.ReadOnly = False
                MultiSelect = v IsNot Nothing AndAlso v.OptionsSelection.MultiSelect
                If v Is Nothing OrElse v.Columns.Count = 0 Then
                    If Not AutoGenerateColumns Then
                        AutoGenerateColumns = True : Columns.Clear()
                        Dim d = DataSource
                        If d IsNot Nothing Then DataSource = Nothing : DataSource = d
                    End If
                Else
                    AutoGenerateColumns = False : Columns.Clear()
                    Dim t = If(TypeOf DataSource Is DataView, CType(DataSource, DataView).Table, TryCast(DataSource, DataTable))
                    ' Columns with VisibleIndex -1 are still added, last, and shown unless Visible
                    ' is False, while in DevExpress Visible and VisibleIndex are linked and
                    ' VisibleIndex -1 hides the column.
                    For Each c In v.Columns.OrderBy(Function(x) If(x.VisibleIndex < 0, Integer.MaxValue, x.VisibleIndex))
                        AddColumn(c, t)
                    Next
                End If
                MyBase.ReadOnly = v IsNot Nothing AndAlso (Not v.OptionsBehavior.Editable OrElse v.OptionsBehavior.ReadOnly)
            Finally
                busy = False
            End Try
        End Sub

        Private Sub AddColumn(c As GridColumn, t As DataTable)
            Dim d As DataGridViewColumn, f = If(c.FieldName, "")
            If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then
                Dim ck = CType(c.ColumnEdit, RepositoryItemCheckEdit)
                d = New DataGridViewCheckBoxColumn With {.CellTemplate = New CheckCell, .TrueValue = Conv(ck.ValueChecked, t, f), .FalseValue = Conv(ck.ValueUnchecked, t, f)}
            ElseIf TypeOf c.ColumnEdit Is RepositoryItemHyperLinkEdit Then
                d = New DataGridViewLinkColumn
            Else
                ' Any other ColumnEdit, such as a combo box, date or image combo item, becomes a
                ' plain text column here, so an image combo cell shows the raw value, while
                ' DevExpress displays and edits the cell with that repository item.
                d = New DataGridViewTextBoxColumn
            End If
            d.Name = If(f <> "", f, c.Name) : d.DataPropertyName = f : d.Tag = c
            d.HeaderText = If(String.IsNullOrEmpty(c.Caption), f, c.Caption) : d.Visible = c.Visible
            If c.Width > 0 Then d.Width = c.Width
            If Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly Then d.ReadOnly = True
            Columns.Add(d)
        End Sub

        ' The check column's values in the type of the bound table's column (1 -> Int64 etc.).
        Private Shared Function Conv(v As Object, t As DataTable, f As String) As Object
            Try
                If t IsNot Nothing AndAlso v IsNot Nothing AndAlso t.Columns.Contains(f) Then Return Convert.ChangeType(v, t.Columns(f).DataType)
            Catch ex As Exception
            End Try
            Return v
        End Function

        ' An empty link cell shows the NullText ("查看").
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then Return
            Dim c = TryCast(Columns(e.ColumnIndex).Tag, GridColumn)
            If c IsNot Nothing AndAlso TypeOf c.ColumnEdit Is RepositoryItemHyperLinkEdit AndAlso (e.Value Is Nothing OrElse IsDBNull(e.Value)) Then
                e.Value = CType(c.ColumnEdit, RepositoryItemHyperLinkEdit).NullText
            End If
        End Sub
        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            MyBase.OnDataSourceChanged(e) : RebuildColumns()
            If table IsNot Nothing Then RemoveHandler table.RowDeleting, AddressOf RowDeleting
            table = If(TypeOf DataSource Is DataView, CType(DataSource, DataView).Table, TryCast(DataSource, DataTable))
            If table IsNot Nothing Then AddHandler table.RowDeleting, AddressOf RowDeleting
        End Sub
        ' Under Mono a click leaves the grid without focus after an edit ended on another control's click, and
        ' Ctrl+click drops the selection and unselects the clicked row: focus is taken and Ctrl+click toggles the row.
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If Not ContainsFocus Then Focus()
            Dim hit = HitTest(e.X, e.Y)
            Dim keep = If(MultiSelect AndAlso (ModifierKeys And Keys.Control) = Keys.Control AndAlso hit.RowIndex >= 0, SelectedRows.Cast(Of DataGridViewRow).ToList(), Nothing)
            MyBase.OnMouseDown(e)
            If keep Is Nothing Then Return
            For Each r In keep
                r.Selected = True
            Next
            Rows(hit.RowIndex).Selected = Not keep.Contains(Rows(hit.RowIndex))
        End Sub
        ' Mono keeps a cell in edit as the current cell after its row is gone, and then takes no more clicks.
        Private Sub RowDeleting(sender As Object, e As DataRowChangeEventArgs)
            If IsCurrentCellInEditMode Then CancelEdit() : EndEdit()
        End Sub
        ' A tick goes into the row at once.
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewCheckBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub
        ' A click on a check cell commits the toggle (Mono's check cell does not mark itself dirty).
        Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            If TypeOf CurrentCell Is DataGridViewCheckBoxCell AndAlso IsCurrentCellInEditMode Then EndEdit()
        End Sub
        ' An edited cell ends the row's pending edit, so the DataTable sees the change (RowState) at once.
        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If e.RowIndex < 0 OrElse e.RowIndex >= Rows.Count Then Return
            Dim r = TryCast(Rows(e.RowIndex).DataBoundItem, DataRowView)
            If r IsNot Nothing AndAlso r.IsEdit Then r.EndEdit()
        End Sub
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            MyBase.OnDataError(False, e)
        End Sub
    End Class

    ' A check cell over the bound value: its Value is True when the row holds TrueValue (ValueChecked);
    ' a tick writes TrueValue / FalseValue (ValueChecked / ValueUnchecked) into the row.
    Friend Class CheckCell
        Inherits DataGridViewCheckBoxCell
        Protected Overrides Function GetValue(rowIndex As Integer) As Object
            Return Equals(MyBase.GetValue(rowIndex), TrueValue)
        End Function
        Protected Overrides Function SetValue(rowIndex As Integer, value As Object) As Boolean
            Return MyBase.SetValue(rowIndex, If(TypeOf value Is Boolean, If(CBool(value), TrueValue, FalseValue), value))
        End Function
        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Return If(CBool(formattedValue), TrueValue, FalseValue)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Private ReadOnly owner As GridColumn
        Private ae As Boolean = True, ro As Boolean
        Friend Sub New(c As GridColumn)
            owner = c
        End Sub
        Public Property AllowEdit As Boolean
            Get
                Return ae
            End Get
            Set(value As Boolean)
                ae = value : owner.Changed()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return ro
            End Get
            Set(value As Boolean)
                ro = value : owner.Changed()
            End Set
        End Property
    End Class

    ' Every setting that the grid shows rebuilds the grid's columns (deferred while the view is initialising).
    Public Class GridColumn
        Inherits Component
        Friend View As BaseView
        Private fn As String, cap As String, vis As Boolean = True, vi As Integer = -1, w As Integer = 75, ce As RepositoryItem
        Public Property Name As String
        ''' <summary>
        ''' AppearanceCell and AppearanceHeader are never read when columns are built, so their
        ''' colours and fonts don't show, unlike DevExpress, which paints cells and headers with
        ''' them.
        ''' </summary>
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public Sub New()
            OptionsColumn = New OptionsColumn(Me)
        End Sub
        Friend Sub Changed()
            If View IsNot Nothing Then View.Changed()
        End Sub
        Public Property FieldName As String
            Get
                Return fn
            End Get
            Set(value As String)
                fn = value : Changed()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return cap
            End Get
            Set(value As String)
                cap = value : Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(value As Boolean)
                vis = value : Changed()
            End Set
        End Property
        Public Property VisibleIndex As Integer
            Get
                Return vi
            End Get
            Set(value As Integer)
                vi = value : Changed()
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return w
            End Get
            Set(value As Integer)
                w = value : Changed()
            End Set
        End Property
        Public Property ColumnEdit As RepositoryItem
            Get
                Return ce
            End Get
            Set(value As RepositoryItem)
                ce = value : Changed()
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Implements IEnumerable(Of GridColumn)
        Private ReadOnly view As BaseView, List As New List(Of GridColumn)
        Friend Sub New(v As BaseView)
            view = v
        End Sub
        Public Sub Add(column As GridColumn)
            column.View = view : List.Add(column) : view.Changed()
        End Sub
        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                c.View = view
            Next
            List.AddRange(columns) : view.Changed()
        End Sub
        Public Sub Clear()
            List.ForEach(Sub(c) c.View = Nothing) : List.Clear() : view.Changed()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        ''' <summary>
        ''' Columns can be looked up only by position here, while DevExpress also finds a column by
        ''' field name through a string indexer.
        ''' </summary>
        Default Public ReadOnly Property Item(index As Integer) As GridColumn
            Get
                Return List(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of GridColumn) Implements IEnumerable(Of GridColumn).GetEnumerator
            Return List.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Friend Initializing As Boolean
        Public Property BorderStyle As BorderStyles
        Public Property GridControl As GridControl
        Public Property Name As String
        Public Property ViewCaption As String
        Friend Sub Changed()
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.RebuildColumns()
        End Sub
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False : Changed()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsBehavior
        Private ReadOnly changed As Action
        Private ed As Boolean = True, ro As Boolean
        Friend Sub New(a As Action)
            changed = a
        End Sub
        Public Property Editable As Boolean
            Get
                Return ed
            End Get
            Set(value As Boolean)
                ed = value : changed()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return ro
            End Get
            Set(value As Boolean)
                ro = value : changed()
            End Set
        End Property
    End Class

    Public Class GridOptionsSelection
        Private ReadOnly changed As Action
        Private ms As Boolean
        Friend Sub New(a As Action)
            changed = a
        End Sub
        Public Property MultiSelect As Boolean
            Get
                Return ms
            End Get
            Set(value As Boolean)
                ms = value : changed()
            End Set
        End Property
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
    End Class

    Public Class GridOptionsView
        ''' <summary>
        ''' GridControl reads none of these view options, so columns keep their own Width and no
        ''' group panel appears, while in DevExpress ColumnAutoWidth stretches columns to the view's
        ''' width and ShowGroupPanel shows the grouping panel above the headers.
        ''' </summary>
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowViewCaption As Boolean
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
    End Class

    Public Class GridView
        Inherits BaseView
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property GroupRowHeight As Integer
        Public Property IndicatorWidth As Integer
        ''' <summary>
        ''' RowHeight, GroupRowHeight and IndicatorWidth are kept but never applied, so rows take
        ''' DataGridView's heights, while DevExpress sizes rows and the row indicator with them.
        ''' </summary>
        Public Property RowHeight As Integer
        Public Sub New()
            Columns = New GridColumnCollection(Me)
            OptionsBehavior = New GridOptionsBehavior(AddressOf Changed)
            OptionsSelection = New GridOptionsSelection(AddressOf Changed)
        End Sub
    End Class
End Namespace
