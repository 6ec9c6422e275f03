' Lets the user add or edit one office record: its name, visible radius, and two sets of staff
' chosen as truck managers and dispatch managers. On load the form builds a one-row OFFICE table,
' filling it from the server's office detail when an id is set, and loads a STAFF table of
' candidates for the group. Both picker buttons share that staff table, marking rows through its
' SEL column and writing the chosen IDs and names back into the office row as "/"-joined strings.
' Save checks the form's text boxes, then posts the whole data set as JSON.
Imports System.net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.IO
Imports QUANEREL.Common

Public Class frmOfficeEdit
    ''' <summary>
    ''' Set by the caller before the form loads; an empty string means a new office, and any other
    ''' value is the office id to fetch and edit.
    ''' </summary>
    Public id As String = ""
    ''' <summary>
    ''' Holds only the OFFICE table; the staff table is kept apart, so it is not part of what Save
    ''' posts.
    ''' </summary>
    Private ds As New DataSet
    Private dtStaff As New DataTable
    ''' <summary>
    ''' Read once when the form is created, and used both as the new row's group and as the filter
    ''' for the staff query.
    ''' </summary>
    Private MyGroupID As String = CommonHelper.GetGmConfig(GmConfig.GroupID)

    Private baiduCoorUrl As String = CommonHelper.GetGmConfig(GmConfig.baidu_api).Replace("baiduApi.php", "baiduCoor.htm")
    Private Sub frmOfficeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtTmp As New DataTable
        ds.Tables.Add(dtTmp)
        dtTmp.TableName = "OFFICE"
        dtTmp.Columns.Add("ID", GetType(Integer))
        dtTmp.Columns.Add("GROUP_ID", GetType(Integer))
        dtTmp.Columns.Add("OFFICE_NAME")
        dtTmp.Columns.Add("TRANS_MGR_IDS")
        dtTmp.Columns.Add("TRANS_MGRS")
        dtTmp.Columns.Add("TRUCK_MGR_IDS")
        dtTmp.Columns.Add("TRUCK_MGRS")
        dtTmp.Columns.Add("VISIBLE_RADIUS")
        dtTmp.Columns.Add("DO")

        Dim drTmp As DataRow = dtTmp.NewRow()
        ' The DO column tells the receiving side whether this is a new office ("add") or an
        ' existing one ("edit"). For a new row, ID and the text columns stay DBNull.
        If id = "" Then
            drTmp("GROUP_ID") = Val(MyGroupID)
            drTmp("DO") = "add"
        Else
            Dim url As New Uri(CommonHelper.GetGmConfig(GmConfig.baidu_api).Replace("baiduApi.php", "baodao.php") + "?fun=getOfficeDetail&id=" + id)
            Dim http As HttpWebRequest = WebRequest.CreateDefault(url)
            http.Method = "GET"
            Dim response As HttpWebResponse = http.GetResponse
            Dim stream As Stream = response.GetResponseStream
            Dim sr As New StreamReader(stream)
            Dim html As String = sr.ReadToEnd
            response.Close()
            ' The response must be a JSON object with a "detail" object holding every field read
            ' below; a missing key makes the ToString call fail. Val turns a non-numeric ID or
            ' GROUP_ID into 0.
            Dim jo As JObject = DirectCast(JsonConvert.DeserializeObject(html), JObject)
            Dim obj As JObject = jo.GetValue("detail")
            drTmp("ID") = Val(obj("ID").ToString)
            drTmp("GROUP_ID") = Val(obj("GROUP_ID").ToString)
            drTmp("OFFICE_NAME") = obj("OFFICE_NAME").ToString
            drTmp("TRANS_MGR_IDS") = obj("TRANS_MGR_IDS").ToString
            drTmp("TRANS_MGRS") = obj("TRANS_MGRS").ToString
            drTmp("TRUCK_MGR_IDS") = obj("TRUCK_MGR_IDS").ToString
            drTmp("TRUCK_MGRS") = obj("TRUCK_MGRS").ToString
            drTmp("VISIBLE_RADIUS") = obj("VISIBLE_RADIUS").ToString
            drTmp("DO") = "edit"
        End If

        dtTmp.Rows.Add(drTmp)
        ' Marks the single row as unchanged before binding, so its state does not record whether
        ' it is new or existing; only the DO value carries that.
        ds.AcceptChanges()
        BindFields(Me, ds)

        dtStaff.TableName = "STAFF"

        ' SEL is a scratch flag, with 1 meaning selected. It is 0 between picker sessions, since
        ' each picker sets it and then clears it.
        dtStaff.Columns.Add("SEL", GetType(Integer))
        dtStaff.Columns.Add("ID", GetType(Integer))
        dtStaff.Columns.Add("NAME")
        dtStaff.Columns.Add("MOBILE")
        dtStaff.Columns.Add("B_DIAODU")
        dtStaff.Columns.Add("B_XIANCHANG")

        Dim urlYonghu As New Uri(CommonHelper.GetGmConfig(GmConfig.baidu_api).Replace("baiduApi.php", "baodao.php") + "?fun=getCheguanAndDiaodu&groupId=" + MyGroupID)
        Dim httpYonghu As HttpWebRequest = WebRequest.CreateDefault(urlYonghu)
        httpYonghu.Method = "GET"
        Dim responseYonghu As HttpWebResponse = httpYonghu.GetResponse
        Dim streamYonghu As Stream = responseYonghu.GetResponseStream
        Dim srYonghu As New StreamReader(streamYonghu)
        Dim htmlYonghu As String = srYonghu.ReadToEnd
        responseYonghu.Close()
        Dim joYonghu As JObject = DirectCast(JsonConvert.DeserializeObject(htmlYonghu), JObject)
        Dim lstYonghu As JArray = joYonghu.GetValue("list")
        ' Each element of "list" must be a JSON object, because the loop variable is typed
        ' JObject. Rows keep the server's order, which later sets the order of the joined ID and
        ' name strings.
        For Each oYonghu As JObject In lstYonghu
            Dim drYonghu As DataRow = dtStaff.NewRow()
            drYonghu("SEL") = 0
            drYonghu("ID") = Val(oYonghu("ID").ToString)
            drYonghu("NAME") = oYonghu("NAME").ToString
            drYonghu("MOBILE") = oYonghu("MOBILE").ToString
            drYonghu("B_DIAODU") = oYonghu("B_DIAODU").ToString
            drYonghu("B_XIANCHANG") = oYonghu("B_XIANCHANG").ToString

            dtStaff.Rows.Add(drYonghu)
        Next

        dtStaff.AcceptChanges()
    End Sub

    Private Sub CSaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSaveButton1.Click
        ' The four checks read the form's text boxes, not the data row, and stop at the first
        ' empty one with a prompt.
        If edtOfficeName.Text.Trim = "" Then
            MessageBox.Show("办事处名称未填", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If edtTruckMgrs.Text.Trim = "" Then
            MessageBox.Show("车管未选", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If edtTransMgrs.Text.Trim = "" Then
            MessageBox.Show("调度未选", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If edtRadius.Text.Trim = "" Then
            MessageBox.Show("可视半径未填", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim setting As JsonSerializerSettings = New JsonSerializerSettings()
        ' Escaping non-ASCII characters keeps the JSON pure ASCII, so its UTF-8 byte count equals
        ' its length and matches ContentLength below.
        setting.StringEscapeHandling = StringEscapeHandling.EscapeNonAscii
        Dim postData As String = JsonConvert.SerializeObject(ds, setting)
        Dim url As String = CommonHelper.GetGmConfig(GmConfig.baidu_api).Replace("baiduApi.php", "baodao.php") + "?fun=updateOffice"
        Dim http As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
        Dim byteData As Byte() = System.Text.Encoding.UTF8.GetBytes(postData)
        Dim postStream As Stream = Nothing

        http.Method = "POST"
        http.ContentType = "application/x-www-form-urlencoded"
        http.ContentLength = byteData.Length
        postStream = http.GetRequestStream()
        postStream.Write(byteData, 0, byteData.Length)
        postStream.Close()
        Dim response As HttpWebResponse = http.GetResponse()
        Dim stream As Stream = response.GetResponseStream()
        Dim sr As StreamReader = New StreamReader(stream)
        ' The response body is read but not checked; the dialog reports OK whatever the server
        ' returned, as long as no exception was thrown.
        Dim content As String = sr.ReadToEnd()
        response.Close()

        ' Setting DialogResult on a modal form closes it and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub CCancelButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCancelButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub CButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton2.Click
        Dim drOffice As DataRow = ds.Tables("OFFICE").Rows.Item(0)
        ' Pre-marks the staff whose ID matches any "/"-separated entry. For example, "3/7" sets
        ' SEL on the rows with ID 3 and 7. IDs not in the staff list are silently dropped from the
        ' selection.
        If drOffice("TRUCK_MGR_IDS").ToString <> "" Then
            Dim aTruck As String() = drOffice("TRUCK_MGR_IDS").ToString.Split("/"c)
            For Each dr As DataRow In dtStaff.Rows
                For Each staffId As String In aTruck
                    If dr("ID").ToString = staffId Then
                        dr("SEL") = 1
                    End If
                Next
            Next
        End If

        Dim frmSel As New frmSelStaff
        ' The dialog gets the same table instance, not a copy, so any SEL values it leaves are
        ' read directly below.
        frmSel.dt = dtStaff
        If frmSel.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strTruckIDs As String = ""
            Dim strTruckMgrs As String = ""
            ' IDs and names are joined in the same pass, so the two strings stay aligned by
            ' position. For example, selected rows (3, "Li") and (7, "Wang") give "3/7" and
            ' "Li/Wang". Choosing nobody stores empty strings.
            For Each dr As DataRow In dtStaff.Rows
                If dr("SEL").ToString = "1" Then
                    If strTruckIDs = "" Then
                        strTruckIDs = dr("ID").ToString
                    Else
                        strTruckIDs += "/" & dr("ID").ToString
                    End If

                    If strTruckMgrs = "" Then
                        strTruckMgrs = dr("NAME").ToString
                    Else
                        strTruckMgrs += "/" & dr("NAME").ToString
                    End If
                End If
            Next

            drOffice("TRUCK_MGR_IDS") = strTruckIDs
            drOffice("TRUCK_MGRS") = strTruckMgrs
        End If


        ' Runs whether the dialog returned OK or not, so the other picker never inherits these
        ' marks.
        For Each dr As DataRow In dtStaff.Rows
            dr("SEL") = 0
        Next
    End Sub

    ''' <summary>
    ''' Same flow as the truck-manager picker, applied to the TRANS_MGR_IDS and TRANS_MGRS columns.
    ''' </summary>
    Private Sub CButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CButton1.Click
        Dim drOffice As DataRow = ds.Tables("OFFICE").Rows.Item(0)
        If drOffice("TRANS_MGR_IDS").ToString <> "" Then
            Dim aTransMgr As String() = drOffice("TRANS_MGR_IDS").ToString.Split("/"c)
            For Each dr As DataRow In dtStaff.Rows
                For Each staffId As String In aTransMgr
                    If dr("ID").ToString = staffId Then
                        dr("SEL") = 1
                    End If
                Next
            Next
        End If

        Dim frmSel As New frmSelStaff
        frmSel.dt = dtStaff
        If frmSel.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strTransIDs As String = ""
            Dim strTransMgrs As String = ""
            For Each dr As DataRow In dtStaff.Rows
                ' A row counts as selected only when its SEL text is exactly "1".
                If dr("SEL").ToString = "1" Then
                    If strTransIDs = "" Then
                        strTransIDs = dr("ID").ToString
                    Else
                        strTransIDs += "/" & dr("ID").ToString
                    End If

                    If strTransMgrs = "" Then
                        strTransMgrs = dr("NAME").ToString
                    Else
                        strTransMgrs += "/" & dr("NAME").ToString
                    End If
                End If
            Next

            drOffice("TRANS_MGR_IDS") = strTransIDs
            drOffice("TRANS_MGRS") = strTransMgrs
        End If


        ' Clears the marks after every session, including a cancelled one, so that SEL is 0 before
        ' the next picker starts.
        For Each dr As DataRow In dtStaff.Rows
            dr("SEL") = 0
        Next
    End Sub
End Class
