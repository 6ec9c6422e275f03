' Lists training records from the IFM_TRAINING table in a grid, filtered by the search panel, and
' lets the user add, delete, import from Excel and save rows. LoadData fills the shared DataSet ds
' on load and on refresh. Add, delete and import change rows only in ds, and nothing is written to
' the database until save passes ds to UpdateDataSet.
Imports DevExpress.XtraGrid.Columns
Imports TMS.GUI.Control
Imports TMS.GUI.LogixConnector
Imports TMS.Model
Imports QUANEREL.Common.CommonHelper
Public Class ucTraining
    Inherits CUserControl
    Dim ds As DataSet

    Private Sub ucTraining_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitSearchPanel("培训记录", FlowLayoutPanel1)
        LoadData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadData()
    End Sub
    Private Sub LoadData()
        Dim wherestr As String = getSearchPnlSlimit(FlowLayoutPanel1)
        ds = getGridData(grdList.SQL, wherestr, "IFM_TRAINING")
        grdList.DataSource = ds.Tables(0)

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If UIProxy.UpdateDataSet(ds) Then
            ' Changes are accepted only after a successful update, so a failed save keeps the
            ' pending row states and pressing save again resubmits them.
            ds.AcceptChanges()
            ShowNormalMsg("保存成功")
        Else
            ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' The new row gets a generated key, the current user and the application server's time,
        ' and is written only on the next save.
        Dim dr As DataRow = ds.Tables(0).NewRow
        dr("TRAINING_ID") = UIProxy.GetPKID
        dr("CREATE_BY") = UserInfo.userName
        dr("CREATE_DATE") = UIProxy.GetAppServerDateTime
        ds.Tables(0).Rows.Add(dr)
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim SelectedDr As DataRow() = GetMultiSelectedDataRow(grdList)
        ' Delete marks loaded rows for removal on the next save, while rows added since the last
        ' save leave the table at once.
        For i As Integer = SelectedDr.Length - 1 To 0 Step -1
            SelectedDr(i).Delete()
        Next
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Dim dt_temp As DataTable = GetExcelDataTable("1=1")
        If dt_temp Is Nothing Then Exit Sub

        For Each dr As DataRow In dt_temp.Rows
            Dim dr_temp As DataRow = ds.Tables("IFM_TRAINING").NewRow
            dr_temp("TRAINING_ID") = UIProxy.GetPKID()
            ' Spreadsheet columns are matched to grid columns by caption and copied into each
            ' column's bound field. Unmatched spreadsheet columns are ignored.
            For Each col As GridColumn In GridView1.Columns
                If dr.Table.Columns.Contains(col.Caption) Then
                    dr_temp(col.FieldName) = dr(col.Caption)
                End If
            Next
            ds.Tables("IFM_TRAINING").Rows.Add(dr_temp)
        Next

    End Sub

    Private Sub CResetButton1_Click(sender As Object, e As EventArgs) Handles CResetButton1.Click
        resetSearchPnl(FlowLayoutPanel1)
    End Sub
End Class
