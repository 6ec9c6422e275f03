' Lists driver records in a grid, filtered by a search panel, and lets the user open a record in
' an edit dialog, merge rows from an Excel sheet into the grid, and save the grid back. On load
' the search panel is built, one of its text filters is preset, and the grid is filled. The shared
' dataset ds is filled by LoadData and is what both the import and the save act on, so LoadData
' must run before either.
Imports TMS.GUI.Control
Imports TMS.GUI.LogixConnector
Imports QUANEREL.Common

Public Class ucDriver
    Private ds As DataSet
    Private Sub ucDriver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CommonHelper.InitSearchPanel("定制司机信息", FlowLayoutPanel1)
        For i = 0 To FlowLayoutPanel1.Controls.Count - 1
            If TypeOf FlowLayoutPanel1.Controls(i) Is ucSearchEditString Then
                Dim ct As ucSearchEditString = FlowLayoutPanel1.Controls(i)
                ' Only the search field with this title gets its text boxes preset, so the first
                ' load already applies that filter.
                If ct.Title = "是否在职" Then
                    For n = 0 To ct.Controls.Count - 1
                        Dim c As Object = ct.Controls(n)
                        If (TypeOf c Is CTextEdit) Then
                            c.text = "是"
                        End If
                    Next
                End If
            End If
        Next

        LoadData()
    End Sub

    Private Sub grdList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdList.DoubleClick
        Dim row As DataRow = CommonHelper.GetSelectDataRow(grdList)
        If row Is Nothing Then
            Exit Sub
        End If
        Dim frm As New frmDriverEdit

        ' The dialog receives only the record key, and the grid is not reloaded after the dialog
        ' closes.
        frm.id = CStr(row.Item("DRIVER_ID"))
        frm.ShowDialog()
        frm.Dispose()
    End Sub
    Private Sub CRefreshButton1_Click(sender As System.Object, e As System.EventArgs) Handles CRefreshButton1.Click
        LoadData()
    End Sub
    Private Sub LoadData()
        Dim slimit As String = CommonHelper.getSearchPnlSlimit(FlowLayoutPanel1)
        ' ds is replaced wholesale here, so unsaved grid edits and imported values are lost on
        ' refresh.
        ds = CommonHelper.getGridData(grdList.SQL, slimit, "S_DRIVER")
        grdList.DataSource = ds.Tables(0)
    End Sub

    Private Sub CSaveButton1_Click(sender As System.Object, e As System.EventArgs) Handles CButton2.Click
        If UIProxy.UpdateDataSet(ds) Then
            ' Once the update succeeds, AcceptChanges marks every row unchanged, so the next save
            ' does not resend them.
            ds.AcceptChanges()
            ShowNormalMsg("保存成功")
        Else
            ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If
    End Sub
    Private Sub CButton1_Click(sender As System.Object, e As System.EventArgs) Handles CButton1.Click
        MessageBox.Show("本次导入是匹配模式，系统以[驾驶员]和[联系方式]作为导入匹配条件")
        Dim dt As DataTable = CommonHelper.GetExcelDataTable("1=1")
        If dt Is Nothing Then
            Exit Sub
        End If
        If dt.Rows.Count = 0 Then
            ShowAlertMsg("模板没有数据可以导入")
            Exit Sub
        End If
        ' Sheet rows are matched to existing rows by name and phone, with quotes doubled for the
        ' Select filter syntax (O'Neil becomes 'O''Neil'). Unmatched sheet rows are ignored, and
        ' only the first matching row is updated.
        For Each dtRow As DataRow In dt.Rows
            If ds.Tables(0).Select("DRIVER_NAME='" & dtRow("驾驶员").ToString.Replace("'", "''") & "' AND TEL='" & dtRow("联系方式").ToString.Replace("'", "''") & "'").Length > 0 Then
                Dim row As DataRow = ds.Tables(0).Select("DRIVER_NAME='" & dtRow("驾驶员").ToString.Replace("'", "''") & "' AND TEL='" & dtRow("联系方式").ToString.Replace("'", "''") & "'")(0)
                ' Sheet columns are found by grid column caption and written to that column's
                ' field name. A failed assignment is silently skipped, keeping the old value, and
                ' changes stay in ds until saved.
                For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                    Try
                        If dtRow.Table.Columns.Contains(col.Caption) Then
                            row(col.FieldName) = dtRow(col.Caption)
                        End If
                    Catch ex As Exception

                    End Try

                Next
            End If
        Next
    End Sub

    Private Sub CButton2_Click(sender As System.Object, e As System.EventArgs)
        If UIProxy.UpdateDataSet(ds) Then
            ds.AcceptChanges()
            ShowNormalMsg("已保存")
        Else
            ShowErrorMsg("保存失败，请检查网络和数据情况")
        End If
    End Sub


End Class
