Imports System.Configuration
Imports TMS.GUI.Control
Imports TMS.GUI.LogixConnector

Namespace Global.QUANEREL.Common

    ''' <summary>Helpers of the list screens and dialogs: settings, search panels, grid data and rows.</summary>
    Public Class CommonHelper

        ''' <summary>The appSettings value named after key; "" when it is missing.</summary>
        Public Shared Function GetGmConfig(key As GmConfig) As String
            Return If(ConfigurationManager.AppSettings(key.ToString()), "")
        End Function

        ''' <summary>
        ''' Fills pnl with one search editor per SYS_SEARCH row of bizType: a ucSearchEditString
        ''' (EDIT_TYPE 'string') or a ucSearchEditDropDown with an empty list ('dropdown').
        ''' </summary>
        Public Shared Sub InitSearchPanel(bizType As String, pnl As FlowLayoutPanel)
            Dim dt As DataTable = UIProxy.FillDataSet("SELECT * FROM SYS_SEARCH WHERE BIZ_TYPE=@p0 ORDER BY SEQ_NO", "SYS_SEARCH", bizType).Tables(0)
            pnl.Controls.Clear()
            For Each r As DataRow In dt.Rows
                If r("EDIT_TYPE").ToString() = "dropdown" Then
                    pnl.Controls.Add(New ucSearchEditDropDown() With {.Title = r("TITLE").ToString(),
                                     .FieldName = r("FIELD_NAME").ToString(), .SearchOperator = r("OPERATOR").ToString()})
                Else
                    pnl.Controls.Add(New ucSearchEditString() With {.Title = r("TITLE").ToString(),
                                     .FieldName = r("FIELD_NAME").ToString(), .SearchOperator = r("OPERATOR").ToString()})
                End If
            Next
        End Sub

        ''' <summary>
        ''' The WHERE fragment (" AND ...") of the non-empty search editors of pnl, "" when none.
        ''' Values are quoted here, with single quotes and backslashes doubled.
        ''' </summary>
        Public Shared Function getSearchPnlSlimit(pnl As FlowLayoutPanel) As String
            Dim where As String = ""
            For Each c As System.Windows.Forms.Control In pnl.Controls
                Dim field As String, op As String, value As Object
                If TypeOf c Is ucSearchEditString Then
                    Dim u As ucSearchEditString = DirectCast(c, ucSearchEditString)
                    field = u.FieldName : op = u.SearchOperator : value = u.Editor.Text
                ElseIf TypeOf c Is ucSearchEditDropDown Then
                    Dim u As ucSearchEditDropDown = DirectCast(c, ucSearchEditDropDown)
                    field = u.FieldName : op = u.SearchOperator : value = u.Editor.EditValue
                Else
                    Continue For
                End If
                Dim text As String = If(value Is Nothing, "", value.ToString()).Trim()
                If text = "" OrElse field = "" Then Continue For
                text = text.Replace("\", "\\").Replace("'", "''")
                If op.ToLower() = "like" Then
                    where &= " AND " & field & " LIKE '%" & text & "%'"
                Else
                    where &= " AND " & field & " = '" & text & "'"
                End If
            Next
            Return where
        End Function

        ''' <summary>Clears the search editors of pnl; the list is left as it is.</summary>
        Public Shared Sub resetSearchPnl(pnl As FlowLayoutPanel)
            For Each c As System.Windows.Forms.Control In pnl.Controls
                If TypeOf c Is ucSearchEditString Then
                    DirectCast(c, ucSearchEditString).Editor.Text = ""
                ElseIf TypeOf c Is ucSearchEditDropDown Then
                    DirectCast(c, ucSearchEditDropDown).Editor.EditValue = Nothing
                End If
            Next
        End Sub

        ''' <summary>The rows of sql &amp; where, in Tables(0) named tableName, with keys (updatable by UpdateDataSet).</summary>
        Public Shared Function getGridData(sql As String, where As String, tableName As String) As DataSet
            Return UIProxy.FillDataSet(sql & where, tableName)
        End Function

        ''' <summary>The DataRow behind the grid's current row, or Nothing.</summary>
        Public Shared Function GetSelectDataRow(grid As CGridControl) As DataRow
            Return BoundRow(grid.CurrentRow)
        End Function

        ''' <summary>The DataRows of the selected grid rows in grid order (the current row when none is selected); never Nothing.</summary>
        Public Shared Function GetMultiSelectedDataRow(grid As CGridControl) As DataRow()
            Dim gridRows As New List(Of DataGridViewRow)
            For Each r As DataGridViewRow In grid.SelectedRows
                gridRows.Add(r)
            Next
            If gridRows.Count = 0 AndAlso grid.CurrentRow IsNot Nothing Then gridRows.Add(grid.CurrentRow)
            gridRows.Sort(Function(a, b) a.Index.CompareTo(b.Index))
            Dim result As New List(Of DataRow)
            For Each r As DataGridViewRow In gridRows
                Dim dr As DataRow = BoundRow(r)
                If dr IsNot Nothing Then result.Add(dr)
            Next
            Return result.ToArray()
        End Function

        Private Shared Function BoundRow(r As DataGridViewRow) As DataRow
            If r Is Nothing Then Return Nothing
            Dim v As DataRowView = TryCast(r.DataBoundItem, DataRowView)
            Return If(v Is Nothing, Nothing, v.Row)
        End Function

        ''' <summary>Drops menu down under button.</summary>
        Public Shared Sub MenuButtonClick(button As DevExpress.XtraEditors.DropDownButton, menu As ContextMenu)
            menu.Show(button, New Point(0, button.Height))
        End Sub

        ''' <summary>
        ''' Asks the user for an Excel file and returns its first sheet, the header row giving the column names, with
        ''' the rows for which filter (a DataTable expression, "1=1" for all) holds; Nothing when the user cancels.
        ''' </summary>
        Public Shared Function GetExcelDataTable(filter As String) As DataTable
            Dim dlg As New OpenFileDialog With {.Filter = "Excel (*.xls;*.xlsx)|*.xls;*.xlsx", .Title = "选择导入文件"}
            If dlg.ShowDialog() <> DialogResult.OK Then Return Nothing
            Dim dt As New DataTable
            Using stream = IO.File.Open(dlg.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite),
                  reader = ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
                If Not reader.Read() Then Return dt
                For i As Integer = 0 To reader.FieldCount - 1
                    dt.Columns.Add(If(reader.GetValue(i), "").ToString.Trim, GetType(Object))
                Next
                While reader.Read()
                    Dim values(dt.Columns.Count - 1) As Object
                    Dim blank As Boolean = True
                    For i As Integer = 0 To values.Length - 1
                        values(i) = If(reader.GetValue(i), DBNull.Value)
                        If values(i) IsNot DBNull.Value AndAlso values(i).ToString <> "" Then blank = False
                    Next
                    ' Rows left empty below the data are not rows of the sheet.
                    If Not blank Then dt.Rows.Add(values)
                End While
            End Using
            Dim result As DataTable = dt.Clone()
            ' Select answers in the order of a column's index when the filter names that column; the sheet's order is kept.
            For Each row As DataRow In dt.Select(filter).OrderBy(Function(r) dt.Rows.IndexOf(r))
                result.ImportRow(row)
            Next
            Return result
        End Function

    End Class

End Namespace
