' Edits one accident record and manages the files attached to it. On load it fills the truck and
' driver lists, then getData loads the accident row or creates one with a new key, and getAtt
' loads the attachment rows whose ITEM_ID equals that key. Each attachment is stored on the server
' as "\Attachment\" plus its key, a dot and its extension. Upload, replace and delete write the
' attachment table by SQL at once, while Save writes the accident row through UpdateDataSet.
' Previewing and opening files go through a Temp folder under the startup path, which serves as a
' local cache.
Imports TMS.GUI.Control
Imports TMS.GUI.LogixConnector
Imports TMS.GUI
Imports QUANEREL.Common
Public Class frmAccidentEdit
    ''' <summary>
    ''' Set by the caller before the form loads. An empty value makes getData create a new record.
    ''' </summary>
    Public id As String = ""

    ''' <summary>
    ''' ds holds the accident table, with the edited record in row 0. dsAtt holds the attachment
    ''' rows for Me.id and is bound to the grid.
    ''' </summary>
    Dim ds, dsAtt As DataSet

    Private Sub frmAccidentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both lists are filled from the same rows in INTER_NO order, so entries at the same index
        ' come from one row. The two lists are filled separately and are not linked to each other.
        Dim dt As DataTable = UIProxy.ExecuteQuery("CommonBiz", "GetDataBySql", New Object() {"SELECT TRUCK_NO,DRIVER_NAME FROM IFM_TRUCK_DRIVER ORDER BY INTER_NO"}).Tables(0)
        For Each row As DataRow In dt.Rows
            edtTruckNo.Properties.Items.Add(row("TRUCK_NO").ToString)
            edtDriver.Properties.Items.Add(row("DRIVER_NAME").ToString)
        Next

        ' getData must run first, because for a new record it generates the key that getAtt
        ' filters on.
        getData()


        getAtt()

        ' Previews the first attachment in seq_no order. preview does nothing for files that are
        ' not images.
        If Me.dsAtt.Tables(0).Rows.Count <> 0 Then
            preview(Me.dsAtt.Tables(0).Rows(0)("ATTACHMENT_ID").ToString, Me.dsAtt.Tables(0).Rows(0)("POSTFIX").ToString())
        End If

    End Sub

    Private Sub getData()
        ' Quotes in the key are doubled before the key goes into the filter text.
        Me.ds = UIProxy.GetDataSet("IFM_ACCIDENT", " AND ACCIDENT_ID='" & Replace(Me.id, "'", "''") & "'")
        ' The new row stays in ds as an added row until Save sends it.
        If Me.id = "" Then
            Dim row As DataRow = ds.Tables(0).NewRow()
            ' The generated key also becomes Me.id, the ITEM_ID of the attachments.
            Me.id = UIProxy.GetPKID : row("ACCIDENT_ID") = Me.id
            ds.Tables(0).Rows.Add(row)
        End If
        BindFields(Me, Me.ds)


    End Sub
    Private Sub getAtt()
        ' The grid is bound straight to this table, so the grid's selected row is a row of dsAtt.
        Me.dsAtt = UIProxy.GetDataSet("IFM_TRUCK_DRIVER_ATTACHMENT", " AND ITEM_ID='" & Replace(Me.id, "'", "''") & "' order by seq_no ")
        CGridControl1.DataSource = Me.dsAtt.Tables(0)

    End Sub
    ''' <summary>
    ''' Uploads one or more files. Each file gets its own key, and its row is inserted by SQL rather
    ''' than through dsAtt. bolResult turns False if any file fails, but the loop still handles the
    ''' rest.
    ''' </summary>
    Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click
        Dim bolResult As Boolean = True
        Dim newAttID As String = ""

        Dim myFileDialog As OpenFileDialog = New OpenFileDialog()
        Dim fileName As String
        Dim BaseFileName As String
        ' Overwritten for each chosen file before it is used.
        Dim PostFix As String = "'"
        myFileDialog.Multiselect = True
        If (myFileDialog.ShowDialog() = DialogResult.OK) Then
            For Each fn As String In myFileDialog.FileNames
                fileName = System.IO.Path.GetFileName(fn)
                newAttID = UIProxy.GetPKID
                ' A name with no dot is all base and an empty postfix.
                ' "a.v2.pdf" gives base "a.v2" and postfix "pdf".
                BaseFileName = IO.Path.GetFileNameWithoutExtension(fileName)
                PostFix = IO.Path.GetExtension(fileName).TrimStart("."c)
                ' A file whose upload fails gets no database row.
                If UIProxy.UploadFile(fn, "\Attachment\" & newAttID & "." & PostFix) Then
                    '写入数据库
                    If Not UIProxy.ExecuteNonQuerySQL("CommonBiz", "ExeSql", New Object() {"insert into IFM_TRUCK_DRIVER_ATTACHMENT (ATTACHMENT_ID,ITEM_ID,NAME,POSTFIX) values('" & newAttID & "','" & Replace(Me.id, "'", "''") & "','" & Replace(BaseFileName, "'", "''") & "','" & Replace(PostFix, "'", "''") & "')"}) Then
                        bolResult = False
                    End If

                Else
                    bolResult = False
                End If
            Next
            ' The grid is reloaded only when every file succeeded. Only the last file is
            ' previewed. For example, choosing x.jpg then y.pdf previews y.pdf, which just clears
            ' the picture.
            If bolResult Then
                MessageBox.Show("上传完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                getAtt()
                preview(newAttID, PostFix)
            Else
                MessageBox.Show("上传失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    Private Sub CGridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.DoubleClick
        ' Opens the selected attachment with the program Windows associates with its extension.
        Dim row As DataRow = CommonHelper.GetSelectDataRow(CGridControl1)
        If row IsNot Nothing Then
            Dim fName As String = row("ATTACHMENT_ID").ToString & "." & row("POSTFIX").ToString
            ' The download is tried first, so a fresh copy replaces the cached one. The cached
            ' copy is used only if the download fails.
            If UIProxy.DownloadFile("\Attachment\" & fName, Application.StartupPath & "\Temp\" & fName) OrElse IO.File.Exists(Application.StartupPath & "\Temp\" & fName) Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\Temp\" & fName)
            Else
                MessageBox.Show("文件读取失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The database row is deleted first. Only when that succeeds are the grid row and the server
    ''' file removed. The result of the server delete is not checked.
    ''' </summary>
    Private Sub CButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton3.Click
        Dim row As DataRow = CommonHelper.GetSelectDataRow(CGridControl1)
        If row Is Nothing Then Exit Sub
        If MessageBox.Show("确定要删除这个文件吗", "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim fName As String = row("ATTACHMENT_ID") & "." & row("POSTFIX")

            If UIProxy.ExeSql("delete from IFM_TRUCK_DRIVER_ATTACHMENT where attachment_id='" & row("ATTACHMENT_ID") & "'") Then
                row.Delete()
                ' Clears this row's delete so Save does not send it again; other pending edits stay.
                If row.RowState = DataRowState.Deleted Then row.AcceptChanges()
                UIProxy.DeleteServerFile("\Attachment\" & fName)
                pic1.Image = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows only jpg, jpeg, png and bmp files, in any letter case. Unlike double-click, it uses
    ''' the cached Temp file when one exists and downloads only when it is missing.
    ''' </summary>
    Private Sub preview(ByVal attId As String, ByVal postfix As String)
        pic1.Image = Nothing
        If postfix.ToUpper = "JPG" OrElse postfix.ToUpper = "JPEG" OrElse postfix.ToUpper = "PNG" OrElse postfix.ToUpper = "BMP" Then
            Dim fName As String = attId & "." & postfix
            If IO.File.Exists(Application.StartupPath & "\Temp\" & fName) OrElse UIProxy.DownloadFile("\Attachment\" & fName, Application.StartupPath & "\Temp\" & fName) Then
                ' The image is copied into a new Bitmap so the stream and the temp file can be
                ' closed. The image made from the stream needs that stream for as long as it
                ' lives.
                Using stream As New System.IO.FileStream(Application.StartupPath & "\Temp\" & fName, System.IO.FileMode.Open, System.IO.FileAccess.Read), img As System.Drawing.Image = System.Drawing.Image.FromStream(stream)
                    pic1.Image = New System.Drawing.Bitmap(img)
                End Using
            End If
        End If
    End Sub
    Private Sub CGridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.Click
        Dim row As DataRow = CommonHelper.GetSelectDataRow(CGridControl1)
        If row Is Nothing Then Exit Sub
        preview(row("ATTACHMENT_ID").ToString, row("POSTFIX").ToString)

    End Sub


    Private Sub CSaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSaveButton1.Click
        ' AndAlso skips dsAtt when the accident update fails. AcceptChanges runs only after both
        ' updates succeed.
        If UIProxy.UpdateDataSet(Me.ds) AndAlso UIProxy.UpdateDataSet(Me.dsAtt) Then
            MessageBox.Show("保存成功")
            Me.ds.AcceptChanges()
            Me.dsAtt.AcceptChanges()
        Else
            MessageBox.Show("保存失败")
        End If
    End Sub


    Private Sub CCancelButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCancelButton1.Click
        ' Setting DialogResult closes the form when it is shown modally.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Replaces the selected file but keeps its attachment key. Only the postfix column is updated.
    ''' </summary>
    Private Sub CButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton1.Click
        Dim row As DataRow = CommonHelper.GetSelectDataRow(Me.CGridControl1)
        If row Is Nothing Then Exit Sub
        Dim attID As String = row("ATTACHMENT_ID")

        Dim myFileDialog As OpenFileDialog = New OpenFileDialog()

        If (myFileDialog.ShowDialog() = DialogResult.OK) Then


            Dim fileName As String = System.IO.Path.GetFileName(myFileDialog.FileName)

            Dim postfix As String = IO.Path.GetExtension(fileName).TrimStart("."c)
            If UIProxy.UploadFile(myFileDialog.FileName, "\Attachment\" & attID & "." & postfix) AndAlso UIProxy.ExecuteNonQuerySQL("CommonBiz", "ExeSql", New Object() {"update IFM_TRUCK_DRIVER_ATTACHMENT set postfix='" & Replace(postfix, "'", "''") & "' where attachment_id='" & attID & "'"}) Then
                Dim picFile As String = Application.StartupPath & "\Temp\" & attID & "." & postfix
                ' Removes the cached copy under the new name, because preview would otherwise show
                ' it instead of the new upload. For example, replacing k.jpg with another jpg
                ' keeps the same Temp path.
                If IO.File.Exists(picFile) Then IO.File.Delete(picFile)
                MessageBox.Show("替换完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                getAtt()
                preview(attID, postfix)
            Else
                MessageBox.Show("替换失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
    End Sub

    Private Sub CButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton5.Click
        ' Copies every attachment to a desktop folder named after the record's ME_TRUCK_NO. The
        ' desktop path comes from a late-bound WScript.Shell object.
        If dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows.Count = 0 Then Exit Sub
        Dim WshShell = CreateObject("WScript.Shell")
        Dim DeskPath As String = WshShell.SpecialFolders("Desktop")
        Dim folder As String = DeskPath & "\交通事故附件_" & ds.Tables("IFM_ACCIDENT").Rows(0)("ME_TRUCK_NO")
        If Not System.IO.Directory.Exists(folder) Then
            System.IO.Directory.CreateDirectory(folder)
        End If
        Dim bolResult As Boolean = True
        For Each row As DataRow In dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows
            ' Rows with no postfix are skipped.
            If row("POSTFIX").ToString <> "" Then
                Dim sFile As String = row("ATTACHMENT_ID").ToString & "." & row("POSTFIX").ToString
                Dim tFile As String = ""
                ' For SEQ_NO 2, NAME "photo" and POSTFIX "jpg" the file is saved as "2.photo.jpg".
                ' With no SEQ_NO it is saved as "photo.jpg".
                If row("SEQ_NO").ToString = "" Then
                    tFile = row("NAME").ToString & "." & row("POSTFIX").ToString
                Else
                    tFile = row("SEQ_NO").ToString & "." & row("NAME").ToString & "." & row("POSTFIX").ToString
                End If
                ' A failed download does not stop the loop. The message below says whether all arrived.
                If Not UIProxy.DownloadFile("\Attachment\" & sFile, folder & "\" & tFile) Then bolResult = False
            End If

        Next
        MessageBox.Show(If(bolResult, "附件已下载到", "有附件下载失败，其余已下载到") & folder)
    End Sub

    Private Sub CPrintButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CPrintButton1.Click
        ' Row 0 is the record loaded or created by getData. Its key is what the report picker
        ' receives.
        Dim row As DataRow = Me.ds.Tables(0).Rows(0)
        Dim reportSelect As New QUANEREL.Common.frmReportSelect
        reportSelect.SourceName = "交通事故"
        reportSelect.rowID = row("ACCIDENT_ID").ToString
        reportSelect.ShowDialog()
    End Sub
End Class
