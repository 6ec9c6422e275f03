' Provides an edit form for one violation record and the files attached to it. Load fills the
' truck and driver pick lists, then getData binds the record, getAtt fills the attachment grid,
' and the first attachment is previewed. The attachment buttons act on the server store under
' \Attachment and on the attachment table with direct SQL, then reload the grid through getAtt.
' Save writes ds and dsAtt back together. Opened and previewed files are cached under the Temp
' folder beside the executable.
Imports TMS.GUI.LogixConnector.UIProxy
Imports QUANEREL.Common.CommonHelper

Public Class frmViolationEdit
    ''' <summary>
    ''' The caller sets this before the form loads; an empty value makes getData create a new record
    ''' and store its new key here.
    ''' </summary>
    Public id As String = ""
    Private ds As DataSet
    Private dsAtt As DataSet
    ''' <summary>
    ''' getData must run before getAtt, because for a new record getData sets id and getAtt filters
    ''' attachments by it.
    ''' </summary>
    Private Sub frmViolationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dt As DataTable = ExecuteQuery("CommonBiz", "GetDataBySql", "SELECT TRUCK_NO,DRIVER_NAME FROM IFM_TRUCK_DRIVER ORDER BY INTER_NO").Tables(0)
        ' Trucks and drivers go into two separate lists in the same INTER_NO order, so nothing
        ' links a truck entry to its driver.
        For Each dr As DataRow In dt.Rows
            edtTruckNo.Properties.Items.Add(dr.Item("TRUCK_NO").ToString)
            edtDriver.Properties.Items.Add(dr.Item("DRIVER_NAME").ToString)
        Next

        getData()
        getAtt()
        If dsAtt.Tables(0).Rows.Count <> 0 Then
            preview(dsAtt.Tables(0).Rows(0).Item("ATTACHMENT_ID").ToString, dsAtt.Tables(0).Rows(0).Item("POSTFIX").ToString)
        End If


    End Sub

    Private Sub getData()
        ds = GetDataSet("IFM_VIOLATION", " AND VIOLATION_ID='" & Replace(id, "'", "''") & "'")
        ' For a new record a row is appended with a fresh key, so attachments uploaded before the
        ' first save already point at that key.
        If id = "" Then  '补一个空行
            Dim nr As DataRow = ds.Tables(0).NewRow
            id = GetPKID() : nr.Item("VIOLATION_ID") = id
            ds.Tables(0).Rows.Add(nr)
        End If

        ' The form's controls are bound to ds, so edits reach the DataSet and are written by the
        ' Save button.
        BindFields(Me, ds)
    End Sub
    Private Sub getAtt()
        dsAtt = GetDataSet("IFM_TRUCK_DRIVER_ATTACHMENT", " AND ITEM_ID='" & Replace(id, "'", "''") & "' order by seq_no ")
        ' Each call replaces dsAtt, so any pending changes held in the previous attachment DataSet
        ' are dropped.
        CGridControl1.DataSource = dsAtt.Tables(0)
    End Sub
    Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click
        Dim attId As String
        Dim done As Boolean = True
        attId = ""

        Dim postfix As String = "'"

        Dim bOpen As New OpenFileDialog
        bOpen.Multiselect = True
        If bOpen.ShowDialog = DialogResult.OK Then
            Dim fullName, filename, baseName As String
            For Each fullName In bOpen.FileNames
                filename = IO.Path.GetFileName(fullName)
                ' Each file is stored on the server under its new key, for example photo.png with
                ' key K becomes \Attachment\K.png, so files with the same name cannot collide.
                attId = GetPKID()
                ' The name is split at the last dot, so "a.b.jpg" is stored with NAME "a.b" and
                ' POSTFIX "jpg"; a name with no dot gets an empty POSTFIX.
                baseName = IO.Path.GetFileNameWithoutExtension(filename)
                postfix = IO.Path.GetExtension(filename).TrimStart("."c)

                If UploadFile(fullName, "\Attachment\" & attId & "." & postfix) Then  '上传文件

                    ' The row is inserted with SQL rather than added to dsAtt, which is why the
                    ' grid is reloaded afterwards.
                    If Not ExecuteNonQuerySQL("CommonBiz", "ExeSql", New Object() {"insert into IFM_TRUCK_DRIVER_ATTACHMENT (ATTACHMENT_ID,ITEM_ID,NAME,POSTFIX) values('" & attId & "','" & Replace(id, "'", "''") & "','" & Replace(baseName, "'", "''") & "','" & Replace(postfix, "'", "''") & "')"}) Then
                        done = False
                    End If
                Else
                    done = False
                End If
            Next

            ' done stays true only if every file both uploaded and got its row. attId and postfix
            ' hold the last file's values, so only that file is previewed.
            If done Then
                MessageBox.Show("上传完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                getAtt()
                preview(attId, postfix)
            Else
                MessageBox.Show("上传失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        End If


    End Sub
    Private Sub CGridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.DoubleClick
        Dim dr As DataRow = GetSelectDataRow(Me.CGridControl1)
        If dr IsNot Nothing Then
            Dim filename As String
            filename = dr.Item("ATTACHMENT_ID").ToString() & "." & dr.Item("POSTFIX").ToString
            ' The open fails only when the download fails and no cached copy exists in Temp;
            ' otherwise a cached copy is opened.
            If Not DownloadFile("\Attachment\" & filename, Application.StartupPath & "\Temp\" & filename) AndAlso Not System.IO.File.Exists(Application.StartupPath & "\Temp\" & filename) Then
                MessageBox.Show("文件读取失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            ' Opens the file with whatever program Windows associates with its extension.
            System.Diagnostics.Process.Start(Application.StartupPath & "\Temp\" & filename)
        End If
    End Sub

    Private Sub CButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton3.Click
        Dim dr As DataRow = GetSelectDataRow(Me.CGridControl1)
        If dr Is Nothing Then Exit Sub
        If MessageBox.Show("确定要删除这个文件吗", "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim filename As String = dr.Item("ATTACHMENT_ID") & "." & dr.Item("POSTFIX")
            ' The database row is removed first; the grid row, the server file and the preview
            ' change only if that delete succeeds.
            If ExeSql("delete from IFM_TRUCK_DRIVER_ATTACHMENT where attachment_id='" & dr.Item("ATTACHMENT_ID") & "'") Then
                dr.Delete()
                ' Accepting the delete here removes the row from dsAtt, so a later Save does not
                ' send the delete again. Other rows keep their pending changes.
                If dr.RowState = DataRowState.Deleted Then dr.AcceptChanges()
                DeleteServerFile("\Attachment\" & filename)
                pic1.Image = Nothing
            End If

        End If
    End Sub

    Private Sub preview(ByVal attId As String, ByVal postfix As String)
        pic1.Image = Nothing
        ' Only image extensions are previewed, compared case-insensitively, so "Png" passes; any
        ' other type just clears the picture.
        If postfix.ToUpper = "JPG" OrElse postfix.ToUpper = "JPEG" OrElse postfix.ToUpper = "PNG" OrElse postfix.ToUpper = "BMP" Then
            Dim filename As String = attId & "." & postfix
            ' A cached Temp copy is used first, so the download happens only the first time a file
            ' is shown.
            If System.IO.File.Exists(Application.StartupPath & "\Temp\" & filename) OrElse DownloadFile("\Attachment\" & filename, Application.StartupPath & "\Temp\" & filename) Then
                Using fs As New System.IO.FileStream(Application.StartupPath & "\Temp\" & filename, IO.FileMode.Open, IO.FileAccess.Read), img As Image = Image.FromStream(fs)
                    ' The image is copied into a new Bitmap because an image from FromStream needs
                    ' its stream open, and the Using block closes the stream and the file.
                    pic1.Image = New Bitmap(img)
                End Using
            End If
        End If
    End Sub
    Private Sub CGridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.Click
        Dim dr As DataRow = GetSelectDataRow(Me.CGridControl1)
        If dr IsNot Nothing Then
            preview(dr.Item("ATTACHMENT_ID").ToString, dr.Item("POSTFIX").ToString)
        End If
    End Sub

    Private Sub CSaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSaveButton1.Click
        ' AndAlso skips saving dsAtt if saving ds fails, and AcceptChanges runs only when both
        ' succeed.
        If UpdateDataSet(ds) AndAlso UpdateDataSet(dsAtt) Then
            MessageBox.Show("保存成功")
            ds.AcceptChanges()
            dsAtt.AcceptChanges()
        Else
            MessageBox.Show("保存失败")
        End If
    End Sub

    Private Sub CCancelButton1_Click_1(sender As System.Object, e As System.EventArgs) Handles CCancelButton1.Click
        ' Setting DialogResult closes a form that was shown with ShowDialog.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub CButton1_Click(sender As System.Object, e As System.EventArgs) Handles CButton1.Click

        Dim dr As DataRow = GetSelectDataRow(Me.CGridControl1)
        If dr Is Nothing Then Exit Sub
        ' The replacement keeps the same ATTACHMENT_ID, so only the stored file and its POSTFIX
        ' change.
        Dim attId As String = dr.Item("ATTACHMENT_ID")
        Dim bOpen As New OpenFileDialog
        If bOpen.ShowDialog = DialogResult.OK Then
            Dim fullName, filename, postfix As String
            fullName = bOpen.FileName
            filename = IO.Path.GetFileName(fullName)
            postfix = IO.Path.GetExtension(filename).TrimStart("."c)
            If UploadFile(fullName, "\Attachment\" & attId & "." & postfix) Then  '上传文件

                If ExecuteNonQuerySQL("CommonBiz", "ExeSql", New Object() {"update IFM_TRUCK_DRIVER_ATTACHMENT set postfix='" & Replace(postfix, "'", "''") & "' where attachment_id='" & Replace(attId, "'", "''") & "'"}) Then
                    Dim filepath As String = Application.StartupPath & "\Temp\" & attId & "." & postfix
                    ' The cached copy is deleted so that preview downloads the new file. For
                    ' example, replacing K.jpg with another jpg removes the old Temp\K.jpg.
                    If System.IO.File.Exists(filepath) Then
                        System.IO.File.Delete(filepath)
                    End If
                    MessageBox.Show("替换完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    getAtt()
                    preview(attId, postfix)
                Else
                    MessageBox.Show("替换失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Else
                MessageBox.Show("替换失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            End If
        End If

    End Sub

    Private Sub CButton5_Click(sender As System.Object, e As System.EventArgs) Handles CButton5.Click
        If dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows.Count = 0 Then Exit Sub
        ' The desktop path comes from the WScript.Shell COM object, and the export folder is named
        ' after the record's truck number.
        Dim desktop As String = CreateObject("WScript.Shell").SpecialFolders("Desktop")
        Dim path As String = desktop & "\违章记录附件_" & ds.Tables("IFM_VIOLATION").Rows(0).Item("TRUCK_NO")

        If Not IO.Directory.Exists(path) Then IO.Directory.CreateDirectory(path)
        Dim attFile As String
        Dim done As Boolean = True
        For Each dr As DataRow In dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows
            ' Rows with no POSTFIX are skipped and never count as failures.
            If dr.Item("POSTFIX").ToString <> "" Then
                attFile = dr.Item("ATTACHMENT_ID").ToString & "." & dr.Item("POSTFIX").ToString
                Dim localName As String = ""
                If dr.Item("SEQ_NO").ToString = "" Then
                    localName = dr.Item("NAME").ToString & "." & dr.Item("POSTFIX").ToString
                Else
                    ' Local names put SEQ_NO first when it is set, for example 2.front.jpg, and
                    ' are front.jpg without it.
                    localName = dr.Item("SEQ_NO").ToString & "." & dr.Item("NAME").ToString & "." & dr.Item("POSTFIX").ToString
                End If
                ' A failed download only clears done, so the loop still tries every remaining
                ' file.
                If Not DownloadFile("\Attachment\" & attFile, path & "\" & localName) Then done = False
            End If

        Next
        MessageBox.Show(If(done, "附件已下载到", "有附件下载失败，其余已下载到") & path)
    End Sub

    Private Sub CPrintButton1_Click(sender As System.Object, e As System.EventArgs) Handles CPrintButton1.Click
        ' The report is chosen for the single violation row loaded in getData.
        Dim dr As DataRow = ds.Tables(0).Rows(0)
        Dim frm As New Common.frmReportSelect()
        frm.SourceName = "违章记录"
        frm.rowID = dr("VIOLATION_ID").ToString
        frm.ShowDialog()
    End Sub
End Class
