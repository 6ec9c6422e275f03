' A user control that lists violation records in a grid filtered by a search panel, and lets the
' user add, edit, delete, import and save them. On load it builds the search panel, fills the
' "是否处理" dropdown, and then loads data. LoadData rebuilds the shared dataset ds from the panel's
' filter. Delete and import change only ds in memory until Save passes it to UpdateDataSet.
Imports TMS
Imports TMS.GUI
Imports System.Windows.Forms.Control
Imports QUANEREL
Imports QUANEREL.Common

''' <summary>
''' 违章
''' </summary>
Public Class ucViolation
    ''' <summary>
    ''' Shared by load, save, delete and import; each LoadData replaces it, so a refresh discards
    ''' unsaved changes.
    ''' </summary>
    Dim ds As DataSet

    Private Sub ucViolation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CommonHelper.InitSearchPanel("违章记录", Me.FlowLayoutPanel1)

        Dim cmb As TMS.GUI.Control.ucSearchEditDropDown
        For i As Integer = 0 To Me.FlowLayoutPanel1.Controls.Count - 1
            If TypeOf Me.FlowLayoutPanel1.Controls(i) Is TMS.GUI.Control.ucSearchEditDropDown Then
                cmb = Me.FlowLayoutPanel1.Controls(i)
                ' Only the dropdown with this title gets fixed choices, with an empty first item
                ' for no selection.
                If cmb.Title = "是否处理" Then
                    For iCmbItem As Integer = 0 To cmb.Controls.Count - 1
                        Dim ctrs As Object = cmb.Controls(iCmbItem)
                        If TypeOf (ctrs) Is TMS.GUI.Control.CComboBoxEdit Then
                            ctrs.Properties.Items.Add("")
                            ctrs.Properties.Items.Add("是")
                            ctrs.Properties.Items.Add("否")
                        End If
                    Next
                End If
            End If
        Next

        LoadData()

    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadData()

    End Sub

    Private Sub LoadData()
        Dim sWhere As String = CommonHelper.getSearchPnlSlimit(Me.FlowLayoutPanel1)
        ' The table name given here is the one the import later looks up in ds.
        ds = CommonHelper.getGridData(grdList.SQL, sWhere, "IFM_VIOLATION")
        Me.grdList.DataSource = ds.Tables(0)
    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If LogixConnector.UIProxy.UpdateDataSet(ds) Then
            ' Changes are accepted only after a successful update, so a failed save keeps row
            ' states for another try.
            ds.AcceptChanges()
            ShowNormalMsg("保存成功")
        Else
            ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim frm As New frmViolationEdit
        frm.ShowDialog()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim rows() As DataRow = CommonHelper.GetMultiSelectedDataRow(grdList)
        ' Rows are only marked deleted and take effect when Save runs.
        For i As Integer = rows.Length - 1 To 0 Step -1
            rows(i).Delete()
        Next
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Dim dtg As DataTable = CommonHelper.GetExcelDataTable("1=1")
        If dtg Is Nothing Then
            Exit Sub
        End If
        Dim row As DataRow
        For Each r As DataRow In dtg.Rows
            row = ds.Tables("IFM_VIOLATION").NewRow

            ' Each imported row gets a fresh key rather than one from the sheet.
            row("VIOLATION_ID") = LogixConnector.UIProxy.GetPKID

            For Each column As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                ' Sheet columns are matched by grid caption and written to that column's field;
                ' unmatched columns are skipped.
                If r.Table.Columns.Contains(column.Caption) Then
                    row(column.FieldName) = r(column.Caption)
                End If
            Next
            ds.Tables("IFM_VIOLATION").Rows.Add(row)
        Next

    End Sub

    Private Sub grdList_DoubleClick(sender As Object, e As EventArgs) Handles grdList.DoubleClick
        Dim drSelect As DataRow = CommonHelper.GetSelectDataRow(Me.grdList)
        If drSelect Is Nothing Then
            Exit Sub
        End If

        ' The grid is not reloaded after the dialog closes.
        Dim frm As New frmViolationEdit
        '设置ID
        frm.id = drSelect("VIOLATION_ID").ToString
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub CResetButton1_Click(sender As Object, e As EventArgs) Handles CResetButton1.Click
        ' Clears the filters without reloading the grid.
        CommonHelper.resetSearchPnl(Me.FlowLayoutPanel1)

    End Sub
End Class
