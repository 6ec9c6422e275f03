' Lists accident records in a grid, filtered by a search panel, and lets the user edit, delete or
' import them before saving. The dataset ds is shared state: LoadData fills it and binds its first
' table to the grid. Delete and import only change rows in ds in memory. Nothing is written back
' until btnSave calls UIProxy.UpdateDataSet, so LoadData must run before save, delete or import
' can use ds.
Imports TMS.GUI.Control
Imports TMS.Model
Imports TMS.GUI.LogixConnector
Imports DevExpress.XtraEditors
Imports QUANEREL.Common

Public Class ucAccident

    ''' <summary>
    ''' Holds the loaded records and every pending insert, change and delete until they are saved.
    ''' Each LoadData replaces it, which drops any unsaved changes.
    ''' </summary>
    Dim ds As DataSet

    Private Sub ucAccident_Load(sender As Object, e As EventArgs) Handles Me.Load
        CommonHelper.InitSearchPanel("交通事故", FlowLayoutPanel1)

        '特殊处理
        For i As Integer = 0 To FlowLayoutPanel1.Controls.Count - 1
            ' The search panel is built by InitSearchPanel, so fixed option lists are added here
            ' by matching each dropdown's title.
            If TypeOf (FlowLayoutPanel1.Controls(i)) Is ucSearchEditDropDown Then
                Dim u As ucSearchEditDropDown = FlowLayoutPanel1.Controls(i)
                If u.Title = "处理状态" Then
                    For j As Integer = 0 To u.Controls.Count - 1
                        Dim obj As Object
                        obj = u.Controls(j)
                        ' obj is typed as Object, so the Properties call is late-bound. The blank
                        ' first item gives the dropdown an empty choice.
                        If TypeOf (obj) Is CComboBoxEdit Then
                            obj.Properties.Items.Add("")
                            obj.Properties.Items.Add("未定损")
                            obj.Properties.Items.Add("已定损")
                            obj.Properties.Items.Add("已付款理赔")
                        End If
                    Next
                End If

                If u.Title = "保险回款" Then
                    For j As Integer = 0 To u.Controls.Count - 1
                        Dim obj As Object
                        obj = u.Controls(j)
                        If TypeOf (obj) Is CComboBoxEdit Then
                            obj.Properties.Items.Add("")
                            obj.Properties.Items.Add("已回款")
                            obj.Properties.Items.Add("未回款")
                        End If
                    Next
                End If

                If u.Title = "是否进保" Then
                    For j As Integer = 0 To u.Controls.Count - 1
                        Dim obj As Object
                        obj = u.Controls(j)
                        If TypeOf (obj) Is CComboBoxEdit Then
                            obj.Properties.Items.Add("")
                            obj.Properties.Items.Add("是")
                            obj.Properties.Items.Add("否")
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
        ' The filter clause is built from the current values in the search panel fields.
        Dim strWhere As String = CommonHelper.getSearchPnlSlimit(FlowLayoutPanel1)
        ds = CommonHelper.getGridData(grdList.SQL, strWhere, "IFM_ACCIDENT")
        grdList.DataSource = ds.Tables(0)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If UIProxy.UpdateDataSet(ds) Then
            ' Marks all rows unchanged so the same inserts and deletes are not sent again on the
            ' next save. On failure the changes stay pending.
            ds.AcceptChanges()
            Me.ShowNormalMsg("保存成功")
        Else
            Me.ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim frm As New frmAccidentEdit
        frm.ShowDialog()
    End Sub


    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim dr As DataRow
        dr = QUANEREL.Common.CommonHelper.GetSelectDataRow(grdList)
        If dr Is Nothing Then Return
        ' Only marks the row deleted in ds. An imported row that has not been saved is removed at
        ' once, and other rows are removed on save.
        dr.Delete()
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Dim dt As DataTable = CommonHelper.GetExcelDataTable("1=1")
        If dt Is Nothing Then Exit Sub

        Dim r_add As DataRow
        Dim c As DevExpress.XtraGrid.Columns.GridColumn
        For Each dr As DataRow In dt.Rows

            r_add = ds.Tables("IFM_ACCIDENT").NewRow
            ' Each imported row gets a new key. Excel columns are matched to grid columns by
            ' caption and copied into the field name, and columns with no match are skipped.
            r_add("ACCIDENT_ID") = UIProxy.GetPKID
            For Each c In GridView1.Columns
                If dr.Table.Columns.Contains(c.Caption) Then
                    r_add(c.FieldName) = dr(c.Caption)
                End If
            Next
            ds.Tables("IFM_ACCIDENT").Rows.Add(r_add)
        Next

    End Sub

    Private Sub grdList_DoubleClick(sender As Object, e As EventArgs) Handles grdList.DoubleClick
        Dim dr As DataRow
        dr = CommonHelper.GetSelectDataRow(grdList)
        If dr Is Nothing Then Return

        Dim frm As New frmAccidentEdit
        ' The edit form receives the key of the chosen row.
        frm.id = dr("ACCIDENT_ID").ToString
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub CResetButton1_Click(sender As Object, e As EventArgs) Handles CResetButton1.Click
        CommonHelper.resetSearchPnl(FlowLayoutPanel1)
    End Sub
End Class
