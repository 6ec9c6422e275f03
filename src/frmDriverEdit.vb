' Edits one driver record selected by id. On load it binds the driver row to the form and fills
' three grids with accident, violation and training rows matched by driver name. It also lists the
' driver's attachments and previews the first one. Attachment files are stored on the server under
' \Attachment\ as ATTACHMENT_ID.POSTFIX, and copies are kept in the Temp folder under the startup
' path, where the preview, open and recognition handlers look before downloading. Upload, replace
' and delete write the attachment table through direct SQL and then reload it, while save pushes
' both data sets. Two menu handlers send a cached image to an OCR service and, once the user
' confirms, write the recognized values into the in-memory driver row, which is stored only when
' save is clicked.
Imports TMS.GUI.Control
Imports System.IO
Imports System.Net
Imports System.Text
Imports DevExpress.XtraGrid.Columns
Imports QUANEREL.Common
Imports Newtonsoft.Json

Public Class frmDriverEdit
    ''' <summary>
    ''' Key of the driver being edited. It must be set before the form loads, because Load uses it
    ''' to query S_DRIVER and the attachments, and new attachment rows are tied to it through
    ''' ITEM_ID.
    ''' </summary>
    Public id As String = ""
    ''' <summary>
    ''' Holds S_DRIVER together with the merged IFM_ACCIDENT, IFM_VIOLATION and IFM_TRAINING tables.
    ''' The recognition handlers edit its first S_DRIVER row in memory, and the save handler pushes
    ''' it.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Replaced by every getAtt call, so any handler that reloads drops unsaved changes held in the
    ''' previous set.
    ''' </summary>
    Dim dsAtt As DataSet
    Dim appId As String = "YOUR_APP_ID"
    Dim apiKey As String = "YOUR_API_KEY"
    Dim secretKey As String = "YOUR_SECRET_KEY"
    ''' <summary>
    ''' All three endpoints share one base read from GmConfig.ocr_api when the form is constructed.
    ''' tokenUrl issues the access token that the other two require as a query parameter.
    ''' </summary>
    Dim tokenUrl As String = CommonHelper.GetGmConfig(GmConfig.ocr_api) & "/oauth/2.0/token"
    Dim drivingLicenseUrl As String = CommonHelper.GetGmConfig(GmConfig.ocr_api) & "/rest/2.0/ocr/v1/driving_license"
    Dim bankCardUrl As String = CommonHelper.GetGmConfig(GmConfig.ocr_api) & "/rest/2.0/ocr/v1/bankcard"

    ''' <summary>
    ''' The grids are initialized before getData binds them. Row 0 is previewed only when at least
    ''' one attachment exists, because indexing an empty table would throw.
    ''' </summary>
    Private Sub frmDriverEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grdList2.InitGrid()
        grdList3.InitGrid()
        getData()
        getAtt()

        If dsAtt.Tables(0).Rows.Count <> 0 Then
            preview(dsAtt.Tables(0).Rows(0).Item("ATTACHMENT_ID").ToString(), dsAtt.Tables(0).Rows(0).Item("POSTFIX").ToString())
        End If

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal; for example
    ''' O'Brien becomes O''Brien.
    ''' </summary>
    Private Function sqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Loads the driver row by id, binds it to the form's controls, and then uses that row's
    ''' DRIVER_NAME, not id, to fetch the three related lists. Rows(0) assumes the id matched a row;
    ''' otherwise the name lookup throws. Each result is merged into ds under its own table name, so
    ''' each grid binds to a table in ds.
    ''' </summary>
    Private Sub getData()
        ds = TMS.GUI.LogixConnector.UIProxy.GetDataSet("S_DRIVER", " AND DRIVER_ID='" & sqlText(id) & "' order by driver_name ")
        BindFields(Me, ds)

        ' Rows are matched by exact name text: ME_DRIVER here and DRIVER in the next two queries
        ' must equal DRIVER_NAME.
        ds.Merge(CommonHelper.getGridData(grdList1.SQL, " AND ME_DRIVER='" & sqlText(ds.Tables("S_DRIVER").Rows(0).Item("DRIVER_NAME").ToString()) & "' ", "IFM_ACCIDENT").Tables(0))
        grdList1.DataSource = ds.Tables("IFM_ACCIDENT")
        ds.Merge(CommonHelper.getGridData(grdList2.SQL, " AND DRIVER='" & sqlText(ds.Tables("S_DRIVER").Rows(0).Item("DRIVER_NAME").ToString()) & "' ", "IFM_VIOLATION").Tables(0))
        grdList2.DataSource = ds.Tables("IFM_VIOLATION")
        ds.Merge(CommonHelper.getGridData(grdList3.SQL, " AND DRIVER='" & sqlText(ds.Tables("S_DRIVER").Rows(0).Item("DRIVER_NAME").ToString()) & "' ", "IFM_TRAINING").Tables(0))
        grdList3.DataSource = ds.Tables("IFM_TRAINING")
    End Sub

    ''' <summary>
    ''' Reloads dsAtt from the server ordered by seq_no and rebinds the grid. The upload and replace
    ''' handlers call it because they change rows through direct SQL, which never passes through
    ''' dsAtt.
    ''' </summary>
    Private Sub getAtt()
        dsAtt = TMS.GUI.LogixConnector.UIProxy.GetDataSet("IFM_TRUCK_DRIVER_ATTACHMENT", " AND ITEM_ID='" & sqlText(id) & "' order by seq_no ")
        CGridControl1.DataSource = dsAtt.Tables(0)
    End Sub

    ''' <summary>
    ''' Uploads each selected file as \Attachment\&lt;new key&gt;.&lt;extension&gt; and inserts a
    ''' matching row that uses the file's base name as NAME. For example, picking license.JPG with a
    ''' new key K stores K.JPG and adds a row named license with POSTFIX JPG.
    ''' </summary>
    Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click
        Dim allOK As Boolean = True
        Dim attId As String = ""
        Dim postfix As String = "'"

        Dim openFileDialog As OpenFileDialog = New OpenFileDialog
        openFileDialog.Multiselect = True
        If openFileDialog.ShowDialog() = DialogResult.OK Then

            For Each i In openFileDialog.FileNames
                Dim fileName As String = Path.GetFileName(i)
                ' A fresh key for each file, so two selected files with the same name do not
                ' overwrite each other on the server.
                attId = TMS.GUI.LogixConnector.UIProxy.GetPKID()
                Dim baseName As String = Path.GetFileNameWithoutExtension(fileName)
                ' The extension without its dot. A file with no extension gives an empty postfix,
                ' which preview does not show and which the export and recognition handlers skip.
                postfix = Path.GetExtension(fileName).TrimStart("."c)

                ' The row is inserted only after the upload returns True; a failure clears allOK but
                ' the loop goes on with the remaining files.
                If TMS.GUI.LogixConnector.UIProxy.UploadFile(i, "\Attachment\" & attId & "." & postfix) Then
                    If TMS.GUI.LogixConnector.UIProxy.ExecuteNonQuerySQL("CommonBiz", "ExeSql", New Object() {"insert into IFM_TRUCK_DRIVER_ATTACHMENT (ATTACHMENT_ID,ITEM_ID,NAME,POSTFIX) values('" & attId & "','" & sqlText(id) & "','" & sqlText(baseName) & "','" & sqlText(postfix) & "')"}) Then

                    Else
                        allOK = False
                    End If
                Else
                    allOK = False
                End If

            Next

            ' allOK stays True only if every file succeeded; the preview then shows the last file of
            ' the selection.
            If allOK Then
                MessageBox.Show("上传完成", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                getAtt()
                preview(attId, postfix)

            Else
                MessageBox.Show("上传失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Unlike preview, this handler tries the download before checking the cache, so a double-click
    ''' refreshes the Temp copy whenever the server answers. If the download fails, an existing Temp
    ''' copy is opened instead. The file opens in the shell's default program for its extension.
    ''' </summary>
    Private Sub CGridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.DoubleClick
        Dim oldRow As DataRow
        oldRow = CommonHelper.GetSelectDataRow(CGridControl1)

        If Not oldRow Is Nothing Then

            Dim fileName As String = oldRow("ATTACHMENT_ID").ToString() & "." & oldRow("POSTFIX").ToString()
            If TMS.GUI.LogixConnector.UIProxy.DownloadFile("\Attachment\" & fileName, Application.StartupPath & "\Temp\" & fileName) OrElse File.Exists(Application.StartupPath & "\Temp\" & fileName) Then
                Process.Start(Application.StartupPath & "\Temp\" & fileName)
            Else
                MessageBox.Show("文件读取失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the database row first, and only if that succeeds does it remove the grid row and
    ''' the server file. Removing the row from dsAtt keeps a later save from sending a second delete
    ''' for it.
    ''' </summary>
    Private Sub CButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton3.Click
        Dim oldRow As DataRow
        oldRow = CommonHelper.GetSelectDataRow(CGridControl1)

        If oldRow Is Nothing Then
            Exit Sub
        End If
        If MessageBox.Show("确定要删除这个文件吗", "提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim fileName As String = oldRow("ATTACHMENT_ID") & "." & oldRow("POSTFIX")

            If TMS.GUI.LogixConnector.UIProxy.ExeSql("delete from IFM_TRUCK_DRIVER_ATTACHMENT where attachment_id='" & sqlText(oldRow("ATTACHMENT_ID").ToString()) & "'") Then
                oldRow.Delete()
                ' Delete detaches a row added since the last accept instead of marking it Deleted.
                ' The state check therefore calls AcceptChanges only for a marked row, which
                ' removes it from the table.
                If oldRow.RowState = DataRowState.Deleted Then oldRow.AcceptChanges()
                TMS.GUI.LogixConnector.UIProxy.DeleteServerFile("\Attachment\" & fileName)

                pic1.Image = Nothing
            End If


        End If
    End Sub

    ''' <summary>
    ''' Shows an image attachment in pic1, reading the Temp copy if it exists and downloading it
    ''' otherwise. Postfixes other than JPG, JPEG, PNG or BMP, in any letter case, leave the picture
    ''' cleared.
    ''' </summary>
    Private Sub preview(ByVal attId As String, ByVal postfix As String)
        pic1.Image = Nothing

        If postfix.ToUpper() = "JPG" OrElse postfix.ToUpper() = "JPEG" OrElse postfix.ToUpper() = "PNG" OrElse postfix.ToUpper() = "BMP" Then
            Dim fileName As String = attId & "." & postfix

            If File.Exists(Application.StartupPath & "\Temp\" & fileName) OrElse TMS.GUI.LogixConnector.UIProxy.DownloadFile("\Attachment\" & fileName, Application.StartupPath & "\Temp\" & fileName) Then
                ' The image is copied into a new Bitmap before the stream and the source image are
                ' disposed. As a result pic1 does not depend on the open file, and the Temp file
                ' is free for a later replace or delete.
                Using FS As New FileStream(Application.StartupPath & "\Temp\" & fileName, FileMode.Open, FileAccess.Read), img As Image = Image.FromStream(FS)
                    pic1.Image = New Bitmap(img)
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Previews the selected attachment row on every click in the grid.
    ''' </summary>
    Private Sub CGridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGridControl1.Click
        Dim oldRow As DataRow
        oldRow = CommonHelper.GetSelectDataRow(CGridControl1)

        If Not oldRow Is Nothing Then
            preview(oldRow("ATTACHMENT_ID").ToString(), oldRow("POSTFIX").ToString())
        End If
    End Sub

    ''' <summary>
    ''' AndAlso skips the attachment update when the driver update fails. Neither set is accepted
    ''' unless both updates return True, so after a failure the pending changes in both sets remain
    ''' for another try.
    ''' </summary>
    Private Sub CSaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSaveButton1.Click
        If TMS.GUI.LogixConnector.UIProxy.UpdateDataSet(ds) AndAlso TMS.GUI.LogixConnector.UIProxy.UpdateDataSet(dsAtt) Then
            MessageBox.Show("保存成功")
            ds.AcceptChanges()
            dsAtt.AcceptChanges()
        Else
            MessageBox.Show("保存失败")
        End If
    End Sub

    Private Sub CCancelButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCancelButton1.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Replaces the file of the selected attachment but keeps its ATTACHMENT_ID: the new file is
    ''' uploaded under the same key with its own extension, and POSTFIX is updated to match. If the
    ''' extension changes, for example from K.jpg to K.png, this handler does not touch the server
    ''' file under the old name.
    ''' </summary>
    Private Sub CButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton1.Click

        Dim oldRow As DataRow
        oldRow = CommonHelper.GetSelectDataRow(CGridControl1)

        If oldRow Is Nothing Then
            Exit Sub
        End If
        Dim attId As String = CStr(oldRow("ATTACHMENT_ID"))
        Dim openFileDialog As OpenFileDialog = New OpenFileDialog
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim selectedName As String = Path.GetFileName(openFileDialog.FileName)
            Dim postfix As String = Path.GetExtension(selectedName).TrimStart("."c)

            If TMS.GUI.LogixConnector.UIProxy.UploadFile(openFileDialog.FileName, "\Attachment\" & attId & "." & postfix) Then

                If TMS.GUI.LogixConnector.UIProxy.ExecuteNonQuerySQL("CommonBiz", "ExeSql", New Object() {"update IFM_TRUCK_DRIVER_ATTACHMENT set postfix='" & sqlText(postfix) & "' where attachment_id='" & sqlText(attId) & "'"}) Then
                    ' Removes the Temp copy under the new name. Preview reads the cache first, so
                    ' without this step it could show an earlier file with the same key and
                    ' extension instead of the replacement.
                    Dim fileName As String = Application.StartupPath & "\Temp\" & attId & "." & postfix
                    If File.Exists(fileName) Then
                        File.Delete(fileName)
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

    ''' <summary>
    ''' Runs only when the driver has no attachment rows. It adds six placeholder rows with fixed
    ''' names, SEQ_NO 1 to 6 and no POSTFIX. The empty POSTFIX makes the export and recognition
    ''' handlers skip these rows until replace supplies a file.
    ''' </summary>
    Private Sub CButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton4.Click
        If dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows.Count = 0 Then
        Else
            MessageBox.Show("已存在附件，不可生成")
            Exit Sub
        End If

        ' New String(5) sets the upper bound 5, which gives six elements and matches the six
        ' initializers.
        Dim arr As String() = New String(5) {"驾驶员半身照", "驾驶员身份证正面", "驾驶员身份证反面", "驾驶员驾驶证", "驾驶员从业证", "驾驶员银行卡"}
        For i = 0 To arr.Count - 1
            Dim row As DataRow = dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").NewRow
            row("ATTACHMENT_ID") = TMS.GUI.LogixConnector.UIProxy.GetPKID()
            row("ITEM_ID") = id
            row("NAME") = arr(i)
            row("SEQ_NO") = i + 1

            dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows.Add(row)
        Next

        ' If this save fails, the new rows stay pending in dsAtt and go out with the next click of
        ' the save button.
        If TMS.GUI.LogixConnector.UIProxy.UpdateDataSet(dsAtt) Then
            dsAtt.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Copies each attachment that has a postfix into a desktop folder named after the driver.
    ''' Files are named SEQ_NO.NAME.POSTFIX, or NAME.POSTFIX when SEQ_NO is empty; for example,
    ''' SEQ_NO 4, NAME X and POSTFIX jpg give 4.X.jpg.
    ''' </summary>
    Private Sub CButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton5.Click
        If dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim wsh As Object
        ' The desktop path comes from the WScript.Shell COM object through late binding.
        wsh = CreateObject("WScript.Shell")
        Dim desktop As String = wsh.SpecialFolders("Desktop")
        Dim targetFolder As String = desktop & "\司机附件_" & ds.Tables("S_DRIVER").Rows(0)("DRIVER_NAME")
        If Not Directory.Exists(targetFolder) Then
            Directory.CreateDirectory(targetFolder)
        End If

        Dim allOK As Boolean = True
        For Each row As DataRow In dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows
            If row("POSTFIX").ToString() = "" Then
                Continue For
            End If

            Dim attFile As String = row("ATTACHMENT_ID").ToString() & "." & row("POSTFIX").ToString()
            Dim fileName As String = ""
            If row("SEQ_NO").ToString() = "" Then
                fileName = row("NAME").ToString() & "." & row("POSTFIX").ToString()
            Else
                fileName = row("SEQ_NO").ToString & "." & row("NAME").ToString & "." & row("POSTFIX").ToString()
            End If

            ' A failed download only clears allOK. The remaining files are still attempted, and
            ' the message names the folder either way.
            If Not TMS.GUI.LogixConnector.UIProxy.DownloadFile("\Attachment\" & attFile, targetFolder & "\" & fileName) Then allOK = False
        Next

        MessageBox.Show(If(allOK, "附件已下载到", "有附件下载失败，其余已下载到") & targetFolder)
    End Sub

    Private Sub DropDownButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownButton1.Click
        CommonHelper.MenuButtonClick(DropDownButton1, cm)
    End Sub

    ''' <summary>
    ''' Reads a driving license from the selected attachment. It makes sure a Temp copy exists,
    ''' requests an access token with the client credentials, posts the URL-encoded base64 image,
    ''' and reads eleven fields from words_result, each through its words entry. A missing field, a
    ''' network error or bad JSON goes to the catch block, which shows a single generic failure
    ''' message.
    ''' </summary>
    Private Sub miZhu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miZhu.Click
        Dim oldRow As DataRow = CommonHelper.GetSelectDataRow(CGridControl1)

        If oldRow Is Nothing Then
            Exit Sub
        End If

        If oldRow("POSTFIX").ToString() = "" Then
            Exit Sub
        End If

        Dim attFile As String = oldRow("ATTACHMENT_ID").ToString() & "." & oldRow("POSTFIX").ToString()

        If File.Exists(Application.StartupPath & "\Temp\" & attFile) OrElse TMS.GUI.LogixConnector.UIProxy.DownloadFile("\Attachment\" & attFile, Application.StartupPath & "\Temp\" & attFile) Then

            Try
                ' client_id 为官网获取的AK，
                ' client_secret 为官网获取的SK

                Dim para As String = "?grant_type=client_credentials&client_id=" & apiKey & "&client_secret=" & secretKey
                Dim respText As String = postWebRequest(tokenUrl & para, "")
                ' Without a target type, DeserializeObject returns a JObject for a JSON object, so
                ' o("access_token") is a late-bound indexer call.
                Dim o As Object = JsonConvert.DeserializeObject(respText)

                Dim accessToken As String = o("access_token").ToString()

                ' 获取access_token
                para = "?access_token=" & accessToken

                'image为下面提到的POST请求body 里面，根据POST网页需要进行urlencode转码

                Dim picBase64 As String = PicToBase64(attFile)
                Dim image As String = System.Web.HttpUtility.UrlEncode(picBase64)
                image = "image=" & image

                ' post网页，可以使用上述获取的access_token

                respText = postWebRequest(drivingLicenseUrl & para, image)

                o = JsonConvert.DeserializeObject(respText)
                ' words_result is turned back into text and parsed again, so that its members can
                ' be indexed by their label keys.
                Dim result As String = o("words_result").ToString()

                o = JsonConvert.DeserializeObject(result)
                Dim vName As String = o("姓名")("words").ToString()
                Dim vBirthdate As String = o("出生日期")("words").ToString()
                Dim vNumber As String = o("证号")("words").ToString()
                Dim vAddress As String = o("住址")("words").ToString()
                Dim vFirst As String = o("初次领证日期")("words").ToString()
                Dim vCountry As String = o("国籍")("words").ToString()
                Dim vType As String = o("准驾车型")("words").ToString()
                Dim vSex As String = o("性别")("words").ToString()
                Dim vUnit As String = o("发证单位")("words").ToString()
                Dim vDate As String = o("有效期限")("words").ToString()
                Dim vTo As String = o("至")("words").ToString()

                If MessageBox.Show("姓名: " & vName & vbCrLf _
                                        & "出生日期: " & vBirthdate & vbCrLf _
                                        & "证号: " & vNumber & vbCrLf _
                                        & "住址: " & vAddress & vbCrLf _
                                        & "初次领证日期: " & vFirst & vbCrLf _
                                        & "国籍: " & vCountry & vbCrLf _
                                        & "准驾车型: " & vType & vbCrLf _
                                        & "性别: " & vSex & vbCrLf _
                                        & "发证单位: " & vUnit & vbCrLf _
                                        & "有效期限: " & vDate & vbCrLf _
                                        & "至: " & vTo & vbCrLf _
                                        & vbCrLf & "是否写入？" _
                                        , "驾驶证主页解析结果", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                    Dim lisTo As Date = DateTime.ParseExact(vTo, "yyyyMMdd", Nothing)
                    ' Only five of the eleven recognized fields are written; the other six are
                    ' just shown. These writes change ds in memory and last only if save is
                    ' clicked.
                    ds.Tables("S_DRIVER").Rows(0)("IDCARD_NO") = vNumber
                    ds.Tables("S_DRIVER").Rows(0)("HOSE") = vAddress
                    ds.Tables("S_DRIVER").Rows(0)("VEHICLE_TYPE") = vType
                    ds.Tables("S_DRIVER").Rows(0)("GENDER") = vSex
                    ' vTo must be eight digits in yyyyMMdd order, or ParseExact throws; it is parsed
                    ' before the first write, so the row is then left unchanged.
                    ds.Tables("S_DRIVER").Rows(0)("LIS_TO") = lisTo
                End If

            Catch ex As Exception
                MessageBox.Show("识别失败，请确认图片为驾驶证主页，且图片清晰。")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' POSTs the body as form-urlencoded bytes from Encoding.Default and returns the whole response
    ''' as text. An HTTP error status makes GetResponse throw, and the calling handler catches the
    ''' exception. The token request passes an empty body, so ContentLength is 0 and its parameters
    ''' travel in the URL.
    ''' </summary>
    Private Function postWebRequest(ByVal url As String, ByVal body As String) As String
        Dim request As HttpWebRequest = WebRequest.Create(url)
        Dim bys As Byte() = Encoding.Default.GetBytes(body)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = bys.Length
        Dim requestStream As Stream = request.GetRequestStream()
        requestStream.Write(bys, 0, bys.Length)
        requestStream.Close()
        Dim response As HttpWebResponse = request.GetResponse()
        Dim MyResultStream As Stream = response.GetResponseStream()
        Dim MyStreamReader As StreamReader = New StreamReader(MyResultStream)
        Dim respText As String = MyStreamReader.ReadToEnd()
        response.Close()
        Return respText
    End Function

    ''' <summary>
    ''' Reads the named Temp file into a buffer sized from the stream length and returns it as
    ''' base64. Callers must make sure the file is already in Temp, because opening a missing file
    ''' throws.
    ''' </summary>
    Private Function PicToBase64(ByVal fileName As String) As String
        Dim FS As New FileStream(Application.StartupPath & "\Temp\" & fileName, FileMode.Open)
        Dim buffer(FS.Length - 1) As Byte
        FS.Read(buffer, 0, FS.Length)
        Dim Ret As String = Convert.ToBase64String(buffer)
        FS.Close()
        Return Ret
    End Function

    ''' <summary>
    ''' Uses the same token and upload steps as the driving license handler, but posts to
    ''' bankCardUrl and reads bank_card_number, valid_date and bank_name from result. On
    ''' confirmation only the card number is stored, with its spaces removed; for example, "1234
    ''' 5678" is stored as "12345678".
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim oldRow As DataRow = CommonHelper.GetSelectDataRow(CGridControl1)

        If oldRow Is Nothing Then
            Exit Sub
        End If

        If oldRow("POSTFIX").ToString() = "" Then
            Exit Sub
        End If

        Dim attFile As String = oldRow("ATTACHMENT_ID").ToString() & "." & oldRow("POSTFIX").ToString()

        If File.Exists(Application.StartupPath & "\Temp\" & attFile) OrElse TMS.GUI.LogixConnector.UIProxy.DownloadFile("\Attachment\" & attFile, Application.StartupPath & "\Temp\" & attFile) Then

            Try
                ' client_id 为官网获取的AK，
                ' client_secret 为官网获取的SK

                Dim para As String = "?grant_type=client_credentials&client_id=" & apiKey & "&client_secret=" & secretKey
                Dim respText As String = postWebRequest(tokenUrl & para, "")
                Dim o As Object = JsonConvert.DeserializeObject(respText)

                Dim accessToken As String = o("access_token").ToString()

                ' 获取access_token
                para = "?access_token=" & accessToken

                'image为下面提到的POST请求body 里面，根据POST网页需要进行urlencode转码

                Dim picBase64 As String = PicToBase64(attFile)
                Dim image As String = System.Web.HttpUtility.UrlEncode(picBase64)
                image = "image=" & image

                ' post网页，可以使用上述获取的access_token

                respText = postWebRequest(bankCardUrl & para, image)

                o = JsonConvert.DeserializeObject(respText)
                Dim result As String = o("result").ToString()

                o = JsonConvert.DeserializeObject(result)
                Dim vNumber As String = o("bank_card_number").ToString()
                Dim vDate As String = o("valid_date").ToString()
                Dim vName As String = o("bank_name").ToString()

                If MessageBox.Show("卡号: " & vNumber & vbCrLf _
                                           & "有效期: " & vDate & vbCrLf _
                                           & "银行名: " & vName & vbCrLf _
                                           & vbCrLf & "是否写入？" _
                                           , "银行卡解析结果", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                    ds.Tables("S_DRIVER").Rows(0)("ACCOUNT_NO") = vNumber.Replace(" ", "")
                End If

            Catch ex As Exception
                MessageBox.Show("识别失败，请确认图片为银行卡正面，且图片清晰。")
            End Try
        End If
    End Sub

End Class
