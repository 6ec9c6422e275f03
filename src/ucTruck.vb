' Shows truck records in a grid filtered by the search panel, with refresh, save, edit and Excel
' import. LoadData fills the shared DataSet that every other handler reads or changes.
' Double-clicking a row opens an edit dialog for its TRUCK_ID. Import overwrites matching rows in
' memory only, and the save button pushes all pending changes through UIProxy.
Imports Newtonsoft.Json.Linq
Imports TMS.GUI.Control
Imports TMS.GUI.LogixConnector
Imports Newtonsoft.Json
Imports System.Web
Imports QUANEREL.Common

Public Class ucTruck

    ''' <summary>
    ''' Reassigned on each load, so any unsaved edits or imported values are dropped by a refresh.
    ''' </summary>
    Private ds As DataSet
    Private Sub ucTruck_Load(sender As Object, e As EventArgs) Handles Me.Load
        CommonHelper.InitSearchPanel("定制车辆信息", Me.FlowLayoutPanel1)

        LoadData()

    End Sub

    Private Sub grdList_DoubleClick(sender As Object, e As EventArgs) Handles grdList.DoubleClick
        Dim dRow As DataRow = CommonHelper.GetSelectDataRow(grdList)
        If dRow Is Nothing Then Return

        Dim frm As frmTruckEdit = New frmTruckEdit()
        frm.id = dRow("TRUCK_ID")
        ' The grid is not reloaded after the dialog closes, so edits made there show only after a
        ' refresh.
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub CRefreshButton1_Click(sender As Object, e As EventArgs) Handles CRefreshButton1.Click  '刷新数据   
        LoadData()
    End Sub

    Private Sub LoadData()
        Dim slimit As String = CommonHelper.getSearchPnlSlimit(Me.FlowLayoutPanel1)
        ds = CommonHelper.getGridData(grdList.SQL, slimit, "S_TRUCK")
        grdList.DataSource = ds.Tables(0)
    End Sub

    Private Sub CSaveButton1_Click(sender As Object, e As EventArgs) Handles CButton2.Click
        If UIProxy.UpdateDataSet(ds) Then
            ' Changes are accepted only when the update succeeds, so after a failure the rows stay
            ' pending and a later save resends them.
            ds.AcceptChanges()
            ShowNormalMsg("保存成功")
        Else
            ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If

    End Sub

    Private Sub CButton1_Click(sender As Object, e As EventArgs) Handles CButton1.Click
        MessageBox.Show("本次导入是匹配模式，系统以[车牌号]作为导入匹配条件")

        Dim dtData As DataTable = CommonHelper.GetExcelDataTable("1=1")
        If dtData Is Nothing Then Return

        If dtData.Rows.Count = 0 Then
            ShowAlertMsg("模板没有数据可以导入")
            Exit Sub
        End If

        Dim dRow, dr As DataRow

        For Each dRow In dtData.Rows
            ' Single quotes are doubled so a plate such as O'1 becomes 'O''1' in the filter; Excel
            ' rows with no loaded match are skipped, not added.
            If ds.Tables(0).Select("TRUCK_NO='" & dRow("车牌号").ToString().Replace("'", "''") & "' ").Length > 0 Then
                dr = ds.Tables(0).Select("TRUCK_NO='" & dRow("车牌号").ToString().Replace("'", "''") & "'")(0)
                ' Each grid column whose caption matches an Excel header is copied into that
                ' field.
                For Each column As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                    Try
                        If dRow.Table.Columns.Contains(column.Caption) Then

                            dr(column.FieldName) = dRow(column.Caption)
                        End If
                    Catch ex As Exception
                    End Try

                Next
            End If
        Next
    End Sub

    Private Sub CButton2_Click(sender As Object, e As EventArgs)
        If UIProxy.UpdateDataSet(ds) Then
            ds.AcceptChanges()
            ShowNormalMsg("保存成功")
        Else
            ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If


    End Sub
End Class
