Imports TMS.GUI.LogixConnector
Imports System.IO
Imports TMS.Model
Imports TMS.GUI.Control
Imports DevExpress.XtraEditors.Controls
Imports QUANEREL.Common

''' <summary>
''' Edit form for one official car record and its file attachments: the car row is bound to the form
''' fields, and attachments are listed in a grid, uploaded, replaced, deleted, previewed as images
''' or opened locally through a Temp folder under the application directory.
''' </summary>
Public Class frmOfficialCarsEdit

    ''' <summary>
    ''' Set by the caller before the form loads; left empty it means a new car, and getData then
    ''' fills it with a freshly generated key so that attachments uploaded before saving already
    ''' point at that key.
    ''' </summary>
    Public id As String = ""  '数据库id
    ''' <summary>
    ''' ds holds the S_OFFICIAL_CARS row being edited and dsAtt the attachment rows for that car;
    ''' both are saved together by CSaveButton1_Click.
    ''' </summary>
    Dim ds As DataSet
    Dim dsAtt As DataSet


    Private Sub frmOfficialCarsEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call getData()
        Call getAtt()
        ' getAtt orders by seq_no, so the attachment previewed on load is the one with the lowest
        ' SEQ_NO.
        If dsAtt.Tables(0).Rows.Count <> 0 Then
            Call preview(dsAtt.Tables(0).Rows(0).Item("ATTACHMENT_ID").ToString, dsAtt.Tables(0).Rows(0).Item("POSTFIX").ToString)

        End If
    End Sub


    Private Sub getData()
        ds = UIProxy.GetDataSet("S_OFFICIAL_CARS", " AND CAR_ID='" + id + "'")
        ' For a new record the query matches no rows, so a blank row carrying the new key is added
        ' to be filled through the bound fields.
        If id = "" Then
            Dim row As DataRow = ds.Tables(0).NewRow()
            id = UIProxy.GetPKID() : row("CAR_ID") = id
            ds.Tables(0).Rows.Add(row)
        End If
        Me.BindFields(Me, ds)
    End Sub


    Private Sub getAtt()
        dsAtt = UIProxy.GetDataSet("IFM_OFFICIAL_CAR_ATTACHMENT", " AND ITEM_ID='" + id + "' order by seq_no ")
        Me.CGridControl1.DataSource = dsAtt.Tables(0)
    End Sub

    Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click

        Dim allOK As Boolean = True
        Dim oId As String = ""

        Dim filedialog As OpenFileDialog = Nothing
        Dim filename As String, fullname As String
        Dim justName As String, postFix As String = "'"

        filedialog = New OpenFileDialog() '这个是要选择文件
        filedialog.Multiselect = True

        ' Each selected file is stored on the server under a new key, e.g. "Report.v2.jpg" gives
        ' justName "Report.v2", postFix "jpg" and server name "\Attachment\<oId>.jpg", and a
        ' matching row is inserted; a failure in either step clears allOK but the loop goes on
        ' with the next file.
        If filedialog.ShowDialog() = DialogResult.OK Then

            For Each fullname In filedialog.FileNames
                filename = Path.GetFileName(fullname) '得到文件名，上传的是文件名+后缀
                oId = UIProxy.GetPKID()
                justName = Path.GetFileNameWithoutExtension(filename) '文件名(不要后缀)
                postFix = Path.GetExtension(filename).TrimStart("."c) '后缀

                If UIProxy.UploadFile(fullname, "\Attachment\" + oId + "." + postFix) Then

                    ' Single quotes in the name and extension are doubled so they stay inside the
                    ' SQL string literals.
                    If Not UIProxy.ExecuteNonQuerySQL("CommonBiz", "ExeSql", New Object() {"insert into IFM_OFFICIAL_CAR_ATTACHMENT (ATTACHMENT_ID,ITEM_ID,NAME,POSTFIX) values('" + oId + "','" + id + "','" + justName.Replace("'", "''") + "','" + postFix.Replace("'", "''") + "')"}) Then
                        allOK = False
                    End If
                Else
                    allOK = False
                End If

            Next

            ' The grid is reloaded and the last uploaded file previewed only when every file
            ' succeeded, since oId and postFix still hold the values from the final loop pass.
            If allOK Then
                MessageBox.Show("上传完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call getAtt() '重新绑定下
                Call preview(oId, postFix)
            Else
                MessageBox.Show("上传失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CGridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.DoubleClick
        Dim attDr As DataRow = CommonHelper.GetSelectDataRow(Me.CGridControl1)
        If attDr IsNot Nothing Then
            Dim attName As String = attDr("ATTACHMENT_ID").ToString + "." + attDr("POSTFIX").ToString
            ' Downloads first to get a fresh copy, falling back to an existing cached copy in Temp
            ' if the download fails; the file is then opened with whatever program the system
            ' associates with its extension.
            If IsInsideFolder(Application.StartupPath + "\Temp", Application.StartupPath + "\Temp\" + attName) AndAlso (UIProxy.DownloadFile("\Attachment\" + attName, Application.StartupPath + "\Temp\" + attName) OrElse IO.File.Exists(Application.StartupPath + "\Temp\" + attName)) Then
                Process.Start(Application.StartupPath + "\Temp\" + attName)
            Else
                MessageBox.Show("文件读取失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resolves both paths with Path.GetFullPath and checks the target starts with the base folder,
    ''' so "C:\App\Temp\..\x.jpg" resolves to "C:\App\x.jpg" and is rejected.
    ''' </summary>
    Private Function IsInsideFolder(ByVal baseDir As String, ByVal target As String) As Boolean
        Try
            ' The trailing separator makes "C:\App\Temp2\a.jpg" fail against root "C:\App\Temp\"
            ' instead of matching by prefix.
            Dim root As String = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar
            Return Path.GetFullPath(target).StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    '删除附件
    Private Sub CButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton3.Click
        Dim attDr As DataRow = CommonHelper.GetSelectDataRow(Me.CGridControl1)
        If attDr Is Nothing Then Return
        Dim attName As String
        If MessageBox.Show("确定要删除这个文件吗", "提示", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            attName = attDr("ATTACHMENT_ID") & "." & attDr("POSTFIX")
            ' The local row, the server file and the preview are removed only after the database
            ' delete succeeds; the result of DeleteServerFile is not checked.
            If UIProxy.ExeSql("delete from IFM_OFFICIAL_CAR_ATTACHMENT where attachment_id='" & attDr("ATTACHMENT_ID") & "'") Then
                attDr.Delete()
                ' A row that was only added locally is detached by Delete, while a loaded row
                ' becomes Deleted; accepting it drops it from the table so it no longer counts as
                ' a pending change when dsAtt is saved.
                If attDr.RowState = DataRowState.Deleted Then attDr.AcceptChanges()
                UIProxy.DeleteServerFile("\Attachment\" + attName)
                Me.pic1.Image = Nothing
            End If
        End If

    End Sub

    Private Sub preview(ByVal attId As String, ByVal postfix As String)
        ' Cleared first so a non-image extension or a failed download leaves the picture box empty
        ' instead of showing the previous attachment.
        Me.pic1.Image = Nothing
        If postfix.ToUpper = "JPG" OrElse postfix.ToUpper = "JPEG" OrElse postfix.ToUpper = "PNG" OrElse postfix.ToUpper = "BMP" Then
            Dim showFileName = attId + "." + postfix
            ' Unlike the double-click handlers, an existing cached copy is used before trying a
            ' download.
            If IsInsideFolder(Application.StartupPath + "\Temp", Application.StartupPath + "\Temp\" + showFileName) AndAlso (IO.File.Exists(Application.StartupPath + "\Temp\" + showFileName) OrElse UIProxy.DownloadFile("\Attachment\" + showFileName, Application.StartupPath + "\Temp\" + showFileName)) Then
                ' Copying into a new Bitmap lets both the stream and the decoded image be
                ' disposed, so the Temp file is not held open while it is shown.
                Using sm As IO.FileStream = New IO.FileStream(Application.StartupPath + "\Temp\" + showFileName, IO.FileMode.Open, IO.FileAccess.Read), img As Image = Image.FromStream(sm)
                    Me.pic1.Image = New Bitmap(img)
                End Using
            End If
        End If
    End Sub

    Private Sub CGridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.Click
        Dim attDr As DataRow = CommonHelper.GetSelectDataRow(Me.CGridControl1)
        If attDr IsNot Nothing Then
            Call preview(attDr("ATTACHMENT_ID").ToString, attDr("POSTFIX").ToString)
        End If
    End Sub

    Private Sub CSaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSaveButton1.Click
        ' AndAlso means dsAtt is only sent when ds succeeded, and changes are accepted locally
        ' only after both updates succeed.
        If UIProxy.UpdateDataSet(ds) AndAlso UIProxy.UpdateDataSet(dsAtt) Then
            MessageBox.Show("保存成功")
            ds.AcceptChanges()
            dsAtt.AcceptChanges()
        Else
            MessageBox.Show("保存失败")
        End If
    End Sub

    Private Sub CCancelButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCancelButton1.Click
        ' Setting DialogResult closes the form when it was shown with ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub CButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton1.Click
        Dim attDr As DataRow = CommonHelper.GetSelectDataRow(Me.CGridControl1)
        If attDr Is Nothing Then Return
        ' The replacement keeps the same attachment ID; only the stored extension is updated.
        Dim attId As String = attDr("ATTACHMENT_ID")
        Dim filedialog As OpenFileDialog = Nothing
        Dim filename As String, postFix As String, targetFile As String
        filedialog = New OpenFileDialog()

        If filedialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = Path.GetFileName(filedialog.FileName)
            postFix = Path.GetExtension(filename).TrimStart("."c)
            If UIProxy.UploadFile(filedialog.FileName, "\Attachment\" + attId + "." + postFix) Then
                If UIProxy.ExecuteNonQuerySQL("CommonBiz", "ExeSql", New Object() {"update IFM_OFFICIAL_CAR_ATTACHMENT set postfix='" + postFix.Replace("'", "''") + "' where attachment_id='" + attId + "'"}) Then
                    targetFile = Application.StartupPath + "\Temp\" + attId + "." + postFix
                    ' The cached Temp copy is deleted because preview prefers a cached file, which
                    ' would otherwise show the old content.
                    If IO.File.Exists(targetFile) Then IO.File.Delete(targetFile)
                    MessageBox.Show("替换完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Call getAtt() '重新绑定下
                    Call preview(attId, postFix)
                Else
                    MessageBox.Show("替换失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("替换失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton5.Click
        If dsAtt.Tables("IFM_OFFICIAL_CAR_ATTACHMENT").Rows.Count = 0 Then Return
        ' WScript.Shell is used through late binding to look up the current user's Desktop folder;
        ' the export folder is named after the car's CAR_NO.
        Dim oWS = CreateObject("WScript.Shell")
        Dim sdesktop As String = oWS.SpecialFolders("Desktop")
        Dim savePath As String = sdesktop & "\公务车附件_" & ds.Tables("S_OFFICIAL_CARS").Rows(0).Item("CAR_NO")
        If Not IsInsideFolder(sdesktop, savePath) Then Return
        If Not System.IO.Directory.Exists(savePath) Then
            System.IO.Directory.CreateDirectory(savePath)
        End If
        Dim attDr As DataRow
        Dim attName As String, newName As String
        Dim allOK As Boolean = True
        For Each attDr In dsAtt.Tables("IFM_OFFICIAL_CAR_ATTACHMENT").Rows
            ' Rows with an empty POSTFIX are skipped.
            If attDr("POSTFIX").ToString <> "" Then
                attName = attDr("ATTACHMENT_ID").ToString + "." + attDr("POSTFIX").ToString
                newName = ""
                ' Local names follow SEQ_NO when present, e.g. SEQ_NO 2, NAME "license", POSTFIX
                ' "pdf" gives "2.license.pdf", otherwise "license.pdf".
                If attDr("SEQ_NO").ToString = "" Then
                    newName = attDr("NAME").ToString + "." + attDr("POSTFIX").ToString
                Else
                    newName = attDr("SEQ_NO").ToString + "." + attDr("NAME").ToString + "." + attDr("POSTFIX").ToString
                End If
                ' A name that would resolve outside the export folder is skipped without clearing
                ' allOK, so it is not reported as a failure.
                If IsInsideFolder(savePath, savePath + "\" + newName) Then
                    If Not UIProxy.DownloadFile("\Attachment\" + attName, savePath + "\" + newName) Then allOK = False
                End If
            End If
        Next
        MessageBox.Show(If(allOK, "附件已下载到", "有附件下载失败，其余已下载到") & savePath)
    End Sub

    Private Sub pic1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick
        Dim attDr As DataRow = CommonHelper.GetSelectDataRow(Me.CGridControl1)
        If attDr IsNot Nothing Then
            Dim attName As String = attDr("ATTACHMENT_ID").ToString + "." + attDr("POSTFIX").ToString
            ' Same download-then-open sequence as the grid double-click, for the row currently
            ' selected in the grid.
            If IsInsideFolder(Application.StartupPath + "\Temp", Application.StartupPath + "\Temp\" + attName) AndAlso (UIProxy.DownloadFile("\Attachment\" + attName, Application.StartupPath + "\Temp\" + attName) OrElse IO.File.Exists(Application.StartupPath + "\Temp\" + attName)) Then
                Process.Start(Application.StartupPath + "\Temp\" + attName)
            Else
                MessageBox.Show("文件读取失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

End Class
