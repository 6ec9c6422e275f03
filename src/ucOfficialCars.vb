' Lists official car records in a grid, edits them in place or through a separate edit form, and
' saves the pending changes back in one batch. The shared dataset ds is filled by LoadData from
' the search panel's filter. The Excel import, the delete and the save all work on ds, so LoadData
' must run before any of them. Changes stay pending in ds until the save handler succeeds.
Imports QUANEREL.Common.CommonHelper
Imports DevExpress.XtraGrid.Columns
Imports TMS.GUI.LogixConnector

Public Class ucOfficialCars
    Dim ds As DataSet

    Private Sub ucOfficialCars_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitSearchPanel("公务车登记", FlowLayoutPanel1)
        LoadData()
    End Sub


    Private Sub grdList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdList.DoubleClick
        Dim row As DataRow = GetSelectDataRow(grdList)
        If row Is Nothing Then
            Return
        End If
        Dim frmEdit As New frmOfficialCarsEdit
        ' The edit form receives only the key, so that form loads the record itself; this grid is
        ' not reloaded after the dialog closes.
        frmEdit.id = CStr(row.Item("CAR_ID"))
        frmEdit.ShowDialog()
        frmEdit.Dispose()
    End Sub

    Private Sub CRefreshButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CRefreshButton1.Click
        LoadData()
    End Sub
    Private Sub LoadData()
        Dim slimit As String = getSearchPnlSlimit(FlowLayoutPanel1)
        ' Reloading replaces ds, so any unsaved imports, edits or deletions are discarded.
        ds = getGridData(grdList.SQL, slimit, "S_OFFICIAL_CARS")
        grdList.DataSource = ds.Tables(0)
    End Sub

    Private Sub CSaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click
        If UIProxy.UpdateDataSet(ds) Then
            ' Accepting the changes only after a successful update clears the row states, so the
            ' next save does not resend the same rows.
            ds.AcceptChanges()
            ShowNormalMsg("保存成功")
        Else
            ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If
    End Sub

    Private Sub CButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton1.Click
        MessageBox.Show("本次导入是匹配模式，系统以[车牌]作为导入匹配条件")
        Dim dt0 As DataTable = GetExcelDataTable("1=1")
        If dt0 Is Nothing Then
            Return
        End If
        If dt0.Rows.Count = 0 Then
            ShowAlertMsg("模板没有数据可以导入")
            Return
        End If

        For Each row0 As DataRow In dt0.Rows
            ' Rows are matched on plate number: the first grid row with an equal CAR_NO is
            ' overwritten, and otherwise a new row is appended.
            If ds.Tables(0).Select("CAR_NO='" & row0.Item("车牌").ToString & "' ").Length > 0 Then
                Dim trow As DataRow = ds.Tables(0).Select("CAR_NO='" & row0.Item("车牌").ToString & "'")(0)
                For Each col As GridColumn In GridView1.Columns
                    Try
                        ' A value is copied only when the sheet has a header equal to the grid
                        ' column's caption, and it is stored under that column's field name.
                        If row0.Table.Columns.Contains(col.Caption) Then
                            trow.Item(col.FieldName) = row0.Item(col.Caption)
                        End If
                    Catch ex As Exception
                    End Try
                Next
            Else
                Dim newrow As DataRow = ds.Tables(0).NewRow
                ' New rows get their key before the sheet values are copied.
                newrow.Item("CAR_ID") = UIProxy.GetPKID()
                For Each col As GridColumn In GridView1.Columns
                    If row0.Table.Columns.Contains(col.Caption) Then
                        newrow.Item(col.FieldName) = row0.Item(col.Caption)
                    End If
                Next
                ds.Tables(0).Rows.Add(newrow)
            End If
        Next


    End Sub

    Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If UIProxy.UpdateDataSet(ds) Then
            ds.AcceptChanges()
            ShowNormalMsg("保存成功")
        Else
            ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim frmEdit As New frmOfficialCarsEdit
        frmEdit.ShowDialog()
    End Sub

    Private Sub CDeleteButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDeleteButton1.Click
        Dim rowList As DataRow() = GetMultiSelectedDataRow(grdList)
        For index As Integer = rowList.Length - 1 To 0 Step -1
            ' Delete only marks a loaded row as deleted until the next save, but it removes a
            ' newly added row at once.
            rowList(index).Delete()
        Next
    End Sub

    Private Sub CResetButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CResetButton1.Click
        resetSearchPnl(FlowLayoutPanel1)
    End Sub
End Class
