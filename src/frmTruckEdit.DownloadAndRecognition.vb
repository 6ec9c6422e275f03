' Lets the user save a truck's attachments to the desktop, or run image recognition on one
' selected attachment to fill vehicle-licence fields on the form. The download handler loops over
' the attachment rows and copies each file that has a suffix into a desktop folder named after the
' truck number. The three recognition handlers share one path. Each fetches the attachment into
' the Temp folder under the startup path if it is not already there, and gets an access token from
' tokenUrl. It then posts the Base64 image to vehicleLicenseUrl through postWebRequest and
' PicToBase64, shows the recognised fields, and on Yes copies some of them into row 0 of S_TRUCK.
' The handlers differ only in the extra side parameter, the JSON keys they read and the columns
' they write.
Imports TMS.GUI.LogixConnector
Imports System.Web.HttpUtility
Imports Newtonsoft.Json

Partial Public Class frmTruckEdit
    Inherits TMS.GUI.Control.CBaseForm

    ''' <summary>
    ''' Copies every attachment that has a suffix from the server's Attachment folder into a desktop
    ''' folder. Rows without a suffix are skipped silently, and a failed download only clears ok, so
    ''' the remaining files are still tried.
    ''' </summary>
    Private Sub CButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton5.Click
        If dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows.Count = 0 Then
            Exit Sub
        End If

        ' The desktop path comes from the WScript.Shell SpecialFolders collection through late
        ' binding, so it is resolved for the current user at run time.
        Dim app As Object = CreateObject("WScript.Shell")
        Dim desktop As String = app.SpecialFolders("Desktop")
        ' The folder name ends with TRUCK_NO from the first S_TRUCK row. An existing folder is
        ' reused, so files from an earlier run stay beside the new ones.
        Dim SpecialFolder As String = desktop & "\车辆附件_" & ds.Tables("S_TRUCK").Rows(0).Item("TRUCK_NO")
        If IO.Directory.Exists(SpecialFolder) = False Then
            IO.Directory.CreateDirectory(SpecialFolder)
        End If

        Dim ok As Boolean = True
        For Each row As DataRow In dsAtt.Tables("IFM_TRUCK_DRIVER_ATTACHMENT").Rows
            If row.Item("POSTFIX").ToString <> "" Then
                ' The server copy is named by ATTACHMENT_ID, while the local copy uses the
                ' readable name. SEQ_NO 2, NAME front and POSTFIX jpg give 2.front.jpg, and with
                ' SEQ_NO empty the name is front.jpg.
                Dim attFile As String = row.Item("ATTACHMENT_ID").ToString & "." & row.Item("POSTFIX").ToString
                Dim localName As String = ""
                If row.Item("SEQ_NO").ToString = "" Then
                    localName = row.Item("NAME").ToString & "." & row.Item("POSTFIX").ToString
                Else
                    localName = row.Item("SEQ_NO").ToString & "." & row.Item("NAME").ToString & "." & row.Item("POSTFIX").ToString
                End If
                If Not UIProxy.DownloadFile("\Attachment\" & attFile, SpecialFolder & "\" & localName) Then ok = False
            End If
        Next

        ' One message covers the whole run: the first prefix when all downloads succeeded, the
        ' partial-failure prefix otherwise, each followed by the folder path.
        MessageBox.Show(If(ok, "附件已下载到", "有附件下载失败，其余已下载到") & SpecialFolder)
    End Sub

    Private Sub DropDownButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownButton1.Click
        ' Delegates the click to the shared helper, passing the button and cm.
        QUANEREL.Common.CommonHelper.MenuButtonClick(DropDownButton1, cm)
    End Sub

    ''' <summary>
    ''' Recognises the front page of the tractor's licence from the selected attachment and, after
    ''' confirmation, fills the CT_ columns and ENG_NO of the truck row.
    ''' </summary>
    Private Sub miZhu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miZhu.Click
        Dim row As DataRow = QUANEREL.Common.CommonHelper.GetSelectDataRow(CGridControl1)
        ' With no selection, or with an attachment that has no suffix, the handler ends without a
        ' message.
        If row Is Nothing Then
            Exit Sub
        End If

        If row.Item("POSTFIX").ToString = "" Then
            Exit Sub
        End If

        Dim attFile As String = row.Item("ATTACHMENT_ID").ToString & "." & row.Item("POSTFIX").ToString
        ' The Temp copy acts as a cache keyed by ATTACHMENT_ID and suffix: an existing file is
        ' used as is, and only a failed download ends the handler, silently.
        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Temp\" & attFile) = False Then
            If UIProxy.DownloadFile("\Attachment\" & attFile, System.Windows.Forms.Application.StartupPath & "\Temp\" & attFile) = False Then
                Exit Sub
            End If
        End If

        Dim tokenResult As String

        Try
            ' The token request carries the grant type and credentials in the query string and
            ' posts an empty body. The access_token in the reply is needed for the recognition
            ' call, and a reply without it throws into the Catch.
            Dim body As String = "?grant_type=client_credentials&client_id=" & apiKey & "&client_secret=" & secretKey

            tokenResult = postWebRequest(tokenUrl & body, "")

            Dim tokenJObj As Object = JsonConvert.DeserializeObject(tokenResult)
            Dim accessToken As String = tokenJObj("access_token").ToString

            body = "?access_token=" & accessToken
            Dim imgStr As String = PicToBase64(attFile)
            ' Base64 text can contain +, / and =, which would be misread in a form-encoded body,
            ' so it is URL-encoded before being sent as the image field.
            Dim imgParam As String = UrlEncode(imgStr)

            imgParam = "image=" & imgParam

            Dim licenseResult As String = postWebRequest(vehicleLicenseUrl & body, imgParam)

            ' words_result is turned back into JSON text and parsed again, so each field can be
            ' read as key then words. A key absent from the reply yields Nothing, the next index
            ' throws, and the Catch shows the failure message.
            Dim result As String = JsonConvert.DeserializeObject(licenseResult)("words_result").ToString

            Dim jObj As Object = JsonConvert.DeserializeObject(result)

            Dim vin As String = jObj("车辆识别代号")("words").ToString
            Dim place As String = jObj("住址")("words").ToString
            Dim company As String = jObj("发证单位")("words").ToString
            Dim [type] As String = jObj("车辆类型")("words").ToString
            Dim usage As String = jObj("使用性质")("words").ToString
            Dim registerDate As String = jObj("注册日期")("words").ToString
            Dim issueDate As String = jObj("发证日期")("words").ToString
            Dim brand As String = jObj("品牌型号")("words").ToString
            Dim owner As String = jObj("所有人")("words").ToString
            Dim plateNumber As String = jObj("号牌号码")("words").ToString
            Dim engineNo As String = jObj("发动机号码")("words").ToString

            ' All eleven recognised fields are shown, but only vin, type, brand, owner, engine
            ' number and the register date are written on Yes. Address, issuer, usage, issue date
            ' and plate are for display only.
            Dim msg As String = "车辆识别代号: " & vin
            msg = msg & vbCrLf & "住址: " & place
            msg = msg & vbCrLf & "发证单位: " & company
            msg = msg & vbCrLf & "车辆类型: " & [type]
            msg = msg & vbCrLf & "品牌型号: " & brand
            msg = msg & vbCrLf & "发证日期: " & issueDate
            msg = msg & vbCrLf & "所有人: " & owner
            msg = msg & vbCrLf & "号牌号码: " & plateNumber
            msg = msg & vbCrLf & "使用性质: " & usage
            msg = msg & vbCrLf & "发动机号码: " & engineNo
            msg = msg & vbCrLf & "注册日期: " & registerDate
            msg = msg & vbCrLf & vbCrLf & "是否写入？"

            ' The values go only into row 0 of the S_TRUCK table in ds; nothing in this handler
            ' saves them.
            If MessageBox.Show(msg, "车头行驶证主页解析结果", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Dim buyDate As Date = DateTime.ParseExact(registerDate, "yyyyMMdd", Nothing)
                ds.Tables("S_TRUCK").Rows(0).Item("CT_VIN") = vin
                ds.Tables("S_TRUCK").Rows(0).Item("CT_TYPE") = [type]
                ds.Tables("S_TRUCK").Rows(0).Item("CT_BRAND") = brand
                ds.Tables("S_TRUCK").Rows(0).Item("CT_OWNER") = owner
                ds.Tables("S_TRUCK").Rows(0).Item("ENG_NO") = engineNo
                ' registerDate must be exactly eight digits, e.g. "20150312" gives 12 March 2015. It is
                ' parsed before the first write, so if it throws no column changes and the failure
                ' message is shown.
                ds.Tables("S_TRUCK").Rows(0).Item("CT_BUY_DATE") = buyDate
            End If
        Catch ex As Exception
            ' Any exception in the token call, upload, parsing or date conversion lands here, so
            ' network errors and unreadable images give the same message.
            MessageBox.Show("识别失败，请确认图片为行驶证主页，且图片清晰。")
        End Try

    End Sub

    ''' <summary>
    ''' Sends body as a form-encoded POST to url, which already holds its query string, and returns
    ''' the whole response text. With an empty body the content length is zero. Exceptions from the
    ''' connection or from a failing status are not caught here and reach the caller's Catch.
    ''' </summary>
    Private Function postWebRequest(ByVal url As String, ByVal body As String) As String
        postWebRequest = Nothing

        Dim request As System.Net.HttpWebRequest = CType(System.Net.HttpWebRequest.Create(url), System.Net.HttpWebRequest)
        ' The length is taken from the encoded bytes rather than from the string, so ContentLength
        ' matches what is written to the stream.
        Dim data() As Byte = System.Text.Encoding.Default.GetBytes(body)

        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = data.Length

        Dim stream As IO.Stream = request.GetRequestStream()
        stream.Write(data, 0, data.Length)
        stream.Close()

        Dim response As System.Net.HttpWebResponse = CType(request.GetResponse, System.Net.HttpWebResponse)
        Dim html As String = New IO.StreamReader(response.GetResponseStream()).ReadToEnd()

        response.Close()

        postWebRequest = html
    End Function

    ''' <summary>
    ''' Reads the named file from the Temp folder under the startup path into one buffer and returns
    ''' it as Base64; callers make sure the file is there first. An empty file gives an empty array
    ''' and so an empty string.
    ''' </summary>
    Private Function PicToBase64(ByVal fileName As String) As String
        Dim fs As New IO.FileStream(Application.StartupPath & "\Temp\" & fileName, IO.FileMode.Open)
        ' VB array bounds are inclusive, so an upper bound of Length - 1 holds exactly Length
        ' bytes.
        Dim Bytes(fs.Length - 1) As Byte

        fs.Read(Bytes, 0, fs.Length)

        Dim strBase64 As String = Convert.ToBase64String(Bytes)
        fs.Close()
        Return strBase64
    End Function

    ''' <summary>
    ''' Back-page counterpart of miZhu_Click. It uses the same caching and token steps, but the
    ''' result fills the CT_ weights, dimensions, passenger count and CT_BF_DATE.
    ''' </summary>
    Private Sub miFu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFu.Click
        Dim row As DataRow = QUANEREL.Common.CommonHelper.GetSelectDataRow(CGridControl1)
        If row Is Nothing Then
            Exit Sub
        End If

        If row.Item("POSTFIX").ToString = "" Then
            Exit Sub
        End If

        Dim attFile As String = row.Item("ATTACHMENT_ID").ToString & "." & row.Item("POSTFIX").ToString
        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Temp\" & attFile) = False Then
            If UIProxy.DownloadFile("\Attachment\" & attFile, System.Windows.Forms.Application.StartupPath & "\Temp\" & attFile) = False Then
                Exit Sub
            End If
        End If

        Dim tokenResult As String

        Try
            Dim body As String = "?grant_type=client_credentials&client_id=" & apiKey & "&client_secret=" & secretKey

            tokenResult = postWebRequest(tokenUrl & body, "")

            Dim tokenJObj As Object = JsonConvert.DeserializeObject(tokenResult)
            Dim accessToken As String = tokenJObj("access_token").ToString

            body = "?access_token=" & accessToken
            Dim imgStr As String = PicToBase64(attFile)
            Dim imgParam As String = UrlEncode(imgStr)

            ' Only this handler adds vehicle_license_side=back ahead of the image field; the two
            ' front-page handlers send the image alone.
            imgParam = "vehicle_license_side=back&image=" & imgParam

            Dim licenseResult As String = postWebRequest(vehicleLicenseUrl & body, imgParam)

            Dim result As String = JsonConvert.DeserializeObject(licenseResult)("words_result").ToString

            Dim jObj As Object = JsonConvert.DeserializeObject(result)

            Dim inspectionRecord As String = jObj("检验记录")("words").ToString
            Dim approvedLoad As String = jObj("核定载质量")("words").ToString
            Dim tareMass As String = jObj("整备质量")("words").ToString
            Dim outlineDimension As String = jObj("外廓尺寸")("words").ToString
            Dim approvedNumber As String = jObj("核定载人数")("words").ToString
            Dim totalMass As String = jObj("总质量")("words").ToString
            Dim fuelType As String = jObj("燃油类型")("words").ToString
            Dim towingMass As String = jObj("准牵引总质量")("words").ToString
            Dim memo As String = jObj("备注")("words").ToString
            Dim archiveNumber As String = jObj("档案编号")("words").ToString
            Dim plateNumber As String = jObj("号牌号码")("words").ToString
            Dim chipNumber As String = jObj("证芯编号")("words").ToString

            ' Inspection record, fuel type, archive number, plate and chip number are shown but
            ' not written.
            Dim msg As String = "检验记录: " & inspectionRecord
            msg = msg & vbCrLf & "核定载质量: " & approvedLoad
            msg = msg & vbCrLf & "整备质量: " & tareMass
            msg = msg & vbCrLf & "外廓尺寸: " & outlineDimension
            msg = msg & vbCrLf & "核定载人数: " & approvedNumber
            msg = msg & vbCrLf & "总质量: " & totalMass
            msg = msg & vbCrLf & "燃油类型: " & fuelType
            msg = msg & vbCrLf & "准牵引总质量: " & towingMass
            msg = msg & vbCrLf & "备注: " & memo
            msg = msg & vbCrLf & "档案编号: " & archiveNumber
            msg = msg & vbCrLf & "号牌号码: " & plateNumber
            msg = msg & vbCrLf & "证芯编号: " & chipNumber
            msg = msg & vbCrLf & vbCrLf & "是否写入？"

            If MessageBox.Show(msg, "车头行驶证副页解析结果", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' Dimensions arrive as length X width X height with the unit at the end, so
                ' 6900X2500X3600mm gives 6900, 2500 and 3600. Only the last piece carries mm, so
                ' only it is stripped. Taking the third piece first means a reply with fewer than
                ' three parts throws before any column changes.
                Dim high As String = outlineDimension.Split("X"c)(2).Replace("mm", "")
                Dim bfDate As Date = DateTime.ParseExact(memo, "yyyy-MM-dd", Nothing)
                ' Units are removed as text, so 25000kg becomes 25000 and 2人 becomes 2. The
                ' remaining string is assigned to the column as is.
                ds.Tables("S_TRUCK").Rows(0).Item("CT_HDZZL") = approvedLoad.Replace("kg", "")
                ds.Tables("S_TRUCK").Rows(0).Item("CT_ZBZL") = tareMass.Replace("kg", "")
                ds.Tables("S_TRUCK").Rows(0).Item("CT_CHANG") = outlineDimension.Split("X"c)(0)
                ds.Tables("S_TRUCK").Rows(0).Item("CT_WIDTH") = outlineDimension.Split("X"c)(1)
                ds.Tables("S_TRUCK").Rows(0).Item("CT_HIGH") = high
                ds.Tables("S_TRUCK").Rows(0).Item("PEP_NUM") = approvedNumber.Replace("人", "")
                ds.Tables("S_TRUCK").Rows(0).Item("CT_ZZL") = totalMass.Replace("kg", "")
                ds.Tables("S_TRUCK").Rows(0).Item("CT_ZQYZZL") = towingMass.Replace("kg", "")
                ' The remark text must be exactly yyyy-MM-dd, e.g. "2020-05-31". Any other content
                ' throws before the first column is set.
                ds.Tables("S_TRUCK").Rows(0).Item("CT_BF_DATE") = bfDate
            End If
        Catch ex As Exception
            MessageBox.Show("识别失败，请确认图片为行驶证副页，且图片清晰。")
        End Try
    End Sub

    ''' <summary>
    ''' Front-page recognition for the trailer. It is identical to miZhu_Click up to the dialog, but
    ''' on Yes it fills the GUA_ columns and TRUCK_NO_G instead of the CT_ columns.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim row As DataRow = QUANEREL.Common.CommonHelper.GetSelectDataRow(CGridControl1)
        If row Is Nothing Then
            Exit Sub
        End If

        If row.Item("POSTFIX").ToString = "" Then
            Exit Sub
        End If

        Dim attFile As String = row.Item("ATTACHMENT_ID").ToString & "." & row.Item("POSTFIX").ToString
        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Temp\" & attFile) = False Then
            If UIProxy.DownloadFile("\Attachment\" & attFile, System.Windows.Forms.Application.StartupPath & "\Temp\" & attFile) = False Then
                Exit Sub
            End If
        End If

        Dim tokenResult As String

        Try
            Dim body As String = "?grant_type=client_credentials&client_id=" & apiKey & "&client_secret=" & secretKey

            tokenResult = postWebRequest(tokenUrl & body, "")

            Dim tokenJObj As Object = JsonConvert.DeserializeObject(tokenResult)
            Dim accessToken As String = tokenJObj("access_token").ToString

            body = "?access_token=" & accessToken
            Dim imgStr As String = PicToBase64(attFile)
            Dim imgParam As String = UrlEncode(imgStr)

            imgParam = "image=" & imgParam

            Dim licenseResult As String = postWebRequest(vehicleLicenseUrl & body, imgParam)

            Dim result As String = JsonConvert.DeserializeObject(licenseResult)("words_result").ToString

            Dim jObj As Object = JsonConvert.DeserializeObject(result)

            Dim vin As String = jObj("车辆识别代号")("words").ToString
            Dim place As String = jObj("住址")("words").ToString
            Dim company As String = jObj("发证单位")("words").ToString
            Dim [type] As String = jObj("车辆类型")("words").ToString
            Dim usage As String = jObj("使用性质")("words").ToString
            Dim registerDate As String = jObj("注册日期")("words").ToString
            Dim issueDate As String = jObj("发证日期")("words").ToString
            Dim brand As String = jObj("品牌型号")("words").ToString
            Dim owner As String = jObj("所有人")("words").ToString
            Dim plateNumber As String = jObj("号牌号码")("words").ToString
            Dim engineNo As String = jObj("发动机号码")("words").ToString

            Dim msg As String = "车辆识别代号: " & vin
            msg = msg & vbCrLf & "住址: " & place
            msg = msg & vbCrLf & "发证单位: " & company
            msg = msg & vbCrLf & "车辆类型: " & [type]
            msg = msg & vbCrLf & "品牌型号: " & brand
            msg = msg & vbCrLf & "发证日期: " & issueDate
            msg = msg & vbCrLf & "所有人: " & owner
            msg = msg & vbCrLf & "号牌号码: " & plateNumber
            msg = msg & vbCrLf & "使用性质: " & usage
            msg = msg & vbCrLf & "发动机号码: " & engineNo
            msg = msg & vbCrLf & "注册日期: " & registerDate
            msg = msg & vbCrLf & vbCrLf & "是否写入？"

            ' Here the plate number is written to TRUCK_NO_G, while the engine number is only
            ' shown. registerDate needs the same eight-digit form as in the tractor handler and is
            ' parsed before any column is set.
            If MessageBox.Show(msg, "挂车行驶证主页解析结果", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Dim buyDate As Date = DateTime.ParseExact(registerDate, "yyyyMMdd", Nothing)
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_VIN") = vin
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_TYPE") = [type]
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_BRAND") = brand
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_OWNER") = owner
                ds.Tables("S_TRUCK").Rows(0).Item("TRUCK_NO_G") = plateNumber
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_BUY_DATE") = buyDate
            End If
        Catch ex As Exception
            MessageBox.Show("识别失败，请确认图片为行驶证主页，且图片清晰。")
        End Try
    End Sub
End Class
