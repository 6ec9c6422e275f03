' Edits one truck record and manages the files attached to it. Loading reads the truck row plus
' its accident and violation lists into ds, and the attachment rows into dsAtt. Attachments are
' stored on the server as "\Attachment\<ATTACHMENT_ID>.<POSTFIX>", with a database row per file,
' and are cached under the application's Temp folder for previewing and opening. Upload, replace
' and delete write straight to the database; Save pushes only the pending edits held in ds and
' dsAtt.
Imports TMS.GUI.LogixConnector.UIProxy
Imports QUANEREL.Common.CommonHelper
Imports DevExpress.XtraGrid
Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class frmTruckEdit
    Inherits TMS.GUI.Control.CBaseForm

    Private Sub frmTruckEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grdList2.InitGrid()
        getData()
        getAtt()
        ' Previews the first attachment in seq_no order, if there is one, so the picture box is
        ' filled as soon as the form opens.
        If dsAtt.Tables(0).Rows.Count <> 0 Then
            preview(dsAtt.Tables(0).Rows(0).Item("ATTACHMENT_ID").ToString, dsAtt.Tables(0).Rows(0).Item("POSTFIX").ToString)
        End If
    End Sub

    Private Sub getData()
        ' The id value is quote-escaped through SqlLiteral before it goes into the filter. The
        ' later lookups read Rows(0), so a truck row must exist for this id.
        ds = GetDataSet("S_TRUCK", " AND TRUCK_ID='" & SqlLiteral(id) & "' order by truck_no ")
        BindFields(Me, ds)
        ' Accidents are matched on ME_TRUCK_NO and violations on TRUCK_NO, both taken from the
        ' loaded truck row. Each result is merged into ds under its own table name, so one
        ' UpdateDataSet(ds) covers all three tables.
        ds.Merge(getGridData(grdList1.SQL, " AND ME_TRUCK_NO='" & SqlLiteral(ds.Tables("S_TRUCK").Rows(0).Item("TRUCK_NO")) & "' ", "IFM_ACCIDENT").Tables(0))
        grdList1.DataSource = ds.Tables("IFM_ACCIDENT")
        ds.Merge(getGridData(grdList2.SQL, " AND TRUCK_NO='" & SqlLiteral(ds.Tables("S_TRUCK").Rows(0).Item("TRUCK_NO")) & "' ", "IFM_VIOLATION").Tables(0))
        grdList2.DataSource = ds.Tables("IFM_VIOLATION")
    End Sub

    Private Sub getAtt()
        dsAtt = GetDataSet("IFM_TRUCK_DRIVER_ATTACHMENT", " AND ITEM_ID='" & SqlLiteral(id) & "' order by seq_no ")
        CGridControl1.DataSource = dsAtt.Tables(0)
    End Sub

    ''' <summary>
    ''' Doubles single quotes, so O'Neil becomes O''Neil. Convert.ToString turns Nothing into an
    ''' empty string.
    ''' </summary>
    Private Function SqlLiteral(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click
        Dim ok As Boolean = True
        Dim AttId As String = ""
        Dim postfix As String = "'"
        Dim opf As New OpenFileDialog
        Dim s As String
        Dim baseName As String
        opf.Multiselect = True
        If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Each selected file gets a fresh primary key. A failed upload or insert clears ok but
            ' does not stop the remaining files from being processed.
            For Each fn As String In opf.FileNames
                s = Path.GetFileName(fn)
                AttId = GetPKID()
                baseName = Path.GetFileNameWithoutExtension(s)
                ' For "photo.JPG", baseName is "photo" and postfix is "JPG". For "a.tar.gz", only
                ' "gz" is kept. A file with no extension gives an empty postfix.
                postfix = Path.GetExtension(s).TrimStart("."c)
                ' The database row is inserted only after the file upload succeeds, so no row
                ' points at a file that was never stored.
                If UploadFile(fn, "\Attachment\" & AttId & "." & postfix) Then
                    If Not ExecuteNonQuerySQL( _
                        "CommonBiz", _
                        "ExeSql", _
                        New Object() _
                        { _
                            "insert into IFM_TRUCK_DRIVER_ATTACHMENT (ATTACHMENT_ID,ITEM_ID,NAME,POSTFIX) values('" & SqlLiteral(AttId) & "','" & SqlLiteral(id) & "','" & baseName.Replace("'", "''") & "','" & postfix.Replace("'", "''") & "')"}) Then
                        ok = False
                    End If
                Else
                    ok = False
                End If
            Next
            If ok Then
                MessageBox.Show("上传完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                getAtt()
                ' AttId and postfix still hold the last file in the loop, so only that file is
                ' previewed.
                preview(AttId, postfix)
            Else
                MessageBox.Show("上传失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CGridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.DoubleClick
        Dim dataRow As DataRow = GetSelectDataRow(CGridControl1)
        If dataRow IsNot Nothing Then
            Dim ftpFile As String = dataRow.Item("ATTACHMENT_ID").ToString & "." & dataRow.Item("POSTFIX").ToString
            ' A fresh download is tried first. If it fails, an existing cached copy is still
            ' opened with its associated program.
            If DownloadFile("\Attachment\" & ftpFile, Application.StartupPath & "\Temp\" & ftpFile) OrElse File.Exists(Application.StartupPath & "\Temp\" & ftpFile) Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\Temp\" & ftpFile)
            Else
                MessageBox.Show("文件读取失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton3.Click
        Dim dataRow As DataRow = GetSelectDataRow(CGridControl1)
        If dataRow Is Nothing Then Exit Sub
        If MessageBox.Show("确定要删除这个文件吗", "提示", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            Dim ftpFile As String = dataRow.Item("ATTACHMENT_ID") & "." & dataRow.Item("POSTFIX")
            If ExeSql("delete from IFM_TRUCK_DRIVER_ATTACHMENT where attachment_id='" & SqlLiteral(dataRow.Item("ATTACHMENT_ID")) & "'") Then
                dataRow.Delete()
                ' Delete only marks an unchanged row as Deleted, so AcceptChanges removes it
                ' outright. Without this, a later Save would send a second delete for the row.
                If dataRow.RowState = DataRowState.Deleted Then dataRow.AcceptChanges()
                DeleteServerFile("\Attachment\" & ftpFile)
                pic1.Image = Nothing
            End If
        End If
    End Sub

    Private Sub preview(ByVal attId As String, ByVal postfix As String)
        pic1.Image = Nothing
        ' Only JPG, JPEG, PNG and BMP are shown, compared case-insensitively. Any other type
        ' leaves the picture box empty.
        If postfix.ToUpper = "JPG" OrElse postfix.ToUpper = "JPEG" OrElse postfix.ToUpper = "PNG" OrElse postfix.ToUpper = "BMP" Then
            Dim ftpFile As String = attId & "." & postfix
            ' A cached temp file is preferred, so a server download happens only on the first
            ' preview.
            If File.Exists(Application.StartupPath & "\Temp\" & ftpFile) OrElse DownloadFile("\Attachment\" & ftpFile, Application.StartupPath & "\Temp\" & ftpFile) Then
                Using fsR As FileStream = New FileStream(Application.StartupPath & "\Temp\" & ftpFile, FileMode.Open, FileAccess.Read), img As Image = Image.FromStream(fsR)
                    ' The image is copied into a new Bitmap so the stream and file can close when
                    ' the Using block ends. This leaves the temp file free to be deleted or
                    ' overwritten later.
                    pic1.Image = New Bitmap(img)
                End Using
            End If
        End If
    End Sub
    Private Sub CGridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.Click
        Dim dataRow As DataRow = GetSelectDataRow(CGridControl1)
        If dataRow IsNot Nothing Then
            preview(dataRow.Item("ATTACHMENT_ID").ToString, dataRow.Item("POSTFIX").ToString)
        End If
    End Sub

    Private Sub CSaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSaveButton1.Click
        ' AndAlso means dsAtt is written only if ds saved first. Changes are accepted only when
        ' both saves succeed.
        If UpdateDataSet(ds) AndAlso UpdateDataSet(dsAtt) Then
            MessageBox.Show("保存成功")
            ds.AcceptChanges()
            dsAtt.AcceptChanges()
        Else
            MessageBox.Show("保存失败")
        End If
    End Sub

    Private Sub CCancelButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCancelButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub CButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton1.Click
        Dim dataRow As DataRow = GetSelectDataRow(CGridControl1)
        If dataRow Is Nothing Then Exit Sub
        Dim attId As String = dataRow.Item("ATTACHMENT_ID")
        Dim opf As New OpenFileDialog
        If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim s As String = Path.GetFileName(opf.FileName)
            Dim postfix As String = Path.GetExtension(s).TrimStart("."c)
            ' The replacement is uploaded under the same ATTACHMENT_ID, and only the postfix
            ' column is updated.
            If UploadFile(opf.FileName, "\Attachment\" & attId & "." & postfix) Then
                If ExecuteNonQuerySQL( _
                    "CommonBiz", _
                    "ExeSql", _
                    New Object() _
                    { _
                        "update IFM_TRUCK_DRIVER_ATTACHMENT set postfix='" & postfix.Replace("'", "''") & "' where attachment_id='" & SqlLiteral(attId) & "'"}) Then
                    Dim tempFile As String = Application.StartupPath & "\Temp\" & attId & "." & postfix
                    If File.Exists(tempFile) Then
                        ' The stale cached copy is removed because preview reuses any existing
                        ' temp file instead of downloading.
                        File.Delete(tempFile)
                    End If
                    MessageBox.Show("替换完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    getAtt()
                    preview(attId, postfix)
                Else
                    MessageBox.Show("替换失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("替换失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CButton4.Click
        ' Placeholder rows are generated only for a truck with no attachments, so repeated clicks
        ' cannot create duplicates.
        If dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows.Count <> 0 Then
            MessageBox.Show("已存在附件，不可生成")
            Exit Sub
        End If
        ' Each of these 21 names becomes one row with no POSTFIX. SEQ_NO runs from 1 to 21, the
        ' order getAtt sorts by.
        Dim noArray As String() = {"车头绿本1-2", "车头绿本3-4", "车头行驶证正本", "车头行驶证副本", "车头行驶证年检", "车头行驶证带壳", "车头营运证", "车挂绿本1-2", "车挂绿本3-4", "车挂行驶证正本", "车挂行驶证副本", "车挂行驶证年检", "车挂行驶证带壳", "车挂营运证", "交强险", "商业险", "第三责任险", "前照", "后照", "左侧照", "右侧照"}
        For i As Integer = 0 To noArray.Count - 1
            Dim dataRow As DataRow = dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").NewRow
            dataRow.Item("ATTACHMENT_ID") = GetPKID()
            dataRow.Item("ITEM_ID") = id
            dataRow.Item("NAME") = noArray(i)
            dataRow.Item("SEQ_NO") = i + 1
            dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows.Add(dataRow)
        Next
        ' The new rows are saved right away. AcceptChanges runs only on success, so after a
        ' failure they stay pending for the Save button.
        If UpdateDataSet(dsAtt) Then
            dsAtt.AcceptChanges()
        End If
    End Sub

End Class
