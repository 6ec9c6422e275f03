' Shows a group's offices in a grid, loaded as JSON from a server script whose URL comes from the
' configured map API address by swapping the script name. LoadData is the one refresh path: it
' clears the shared table, sends a GET request and refills rows from the response's "list" array.
' Adding, editing and deleting all end by calling it. The table's columns are created once in the
' Load handler, which must run before any refresh. The coordinate button opens a page with the
' selected office's details packed into a single query parameter.
Imports System.Net
Imports System.IO
Imports System.Text
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Web
Imports QUANEREL.Common

Public Class ucOffice
    ''' <summary>
    ''' Shared by the load-time column setup and every refresh; refreshes replace the rows but keep
    ''' the columns.
    ''' </summary>
    Dim dt As DataTable = New DataTable()
    ''' <summary>
    ''' Read once when the control is created and sent with every list request.
    ''' </summary>
    Dim MyGroupID As String = CommonHelper.GetGmConfig(QUANEREL.Common.GmConfig.集团ID)
    Private Sub ucOffice_Load(sender As Object, e As EventArgs) Handles Me.Load
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("GROUP_ID", GetType(Integer))
        dt.Columns.Add("OFFICE_NAME")
        dt.Columns.Add("TRANS_MGRS")
        dt.Columns.Add("TRUCK_MGRS")
        dt.Columns.Add("BAIDU_COOR")
        dt.Columns.Add("VISIBLE_RADIUS")
        LoadData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadData()
    End Sub
    Private Sub LoadData()
        dt.Clear()
        ' For example, ".../baiduApi.php" becomes ".../baodao.php?fun=getOfficeList&groupId=" plus
        ' the group ID; if the configured address lacks "baiduApi.php", Replace leaves it
        ' unchanged.
        Dim strUrl As String = CommonHelper.GetGmConfig(GmConfig.baidu_api).Replace("baiduApi.php", "baodao.php") + "?fun=getOfficeList&groupId=" + MyGroupID
        Dim reqUri As Uri = New Uri(strUrl)

        Dim req As HttpWebRequest = WebRequest.CreateDefault(reqUri)
        req.Method = "GET"
        Dim resp As HttpWebResponse = req.GetResponse()
        Dim respStream As Stream = resp.GetResponseStream()
        Dim sr As StreamReader = New StreamReader(respStream)
        Dim st As String = sr.ReadToEnd()
        resp.Close()

        ' The response must be a JSON object with a "list" array, and each element must carry all
        ' seven keys read below, or ToString on a missing key throws.
        Dim jo As JObject = JsonConvert.DeserializeObject(st)

        Dim offices As JArray = jo.GetValue("list")
        For Each objOffice As JObject In offices
            Dim newRow = dt.NewRow
            ' Val reads the leading number, so text that is not numeric is stored as 0.
            newRow("ID") = Val(objOffice("ID").ToString)
            newRow("GROUP_ID") = Val(objOffice("GROUP_ID").ToString)
            newRow("OFFICE_NAME") = objOffice("OFFICE_NAME").ToString
            newRow("TRANS_MGRS") = objOffice("TRANS_MGRS").ToString
            newRow("TRUCK_MGRS") = objOffice("TRUCK_MGRS").ToString
            newRow("BAIDU_COOR") = objOffice("BAIDU_COOR").ToString
            newRow("VISIBLE_RADIUS") = objOffice("VISIBLE_RADIUS").ToString '可视半径

            dt.Rows.Add(newRow)
        Next

        ' Marks the freshly loaded rows as unchanged before binding them to the grid.
        dt.AcceptChanges()
        grdList.DataSource = dt
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim f As New frmOfficeEdit
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadData()
        End If
    End Sub

    Private Sub grdList_DoubleClick(sender As Object, e As EventArgs) Handles grdList.DoubleClick
        Dim dr = CommonHelper.GetSelectDataRow(grdList)
        If dr Is Nothing Then Exit Sub

        Dim f As New frmOfficeEdit
        ' The selected row's ID goes to the edit form, and the grid is reloaded only if the form
        ' returns OK.
        f.id = dr("ID").ToString
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadData()
        End If
        f.Dispose()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim dr = CommonHelper.GetSelectDataRow(grdList)
        If dr Is Nothing Then Exit Sub
        If MessageBox.Show("确定删除吗？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim strUrl As String = CommonHelper.GetGmConfig(GmConfig.baidu_api).Replace("baiduApi.php", "baodao.php") + "?fun=delOffice&id=" + dr("ID").ToString
        Dim reqUri As Uri = New Uri(strUrl)

        Dim req As HttpWebRequest = WebRequest.CreateDefault(reqUri)
        req.Method = "GET"
        Dim resp As HttpWebResponse = req.GetResponse()
        Dim respStream As Stream = resp.GetResponseStream()
        Dim sr As StreamReader = New StreamReader(respStream)
        ' The reply text is read but not checked, so the grid reloads whether or not the delete
        ' succeeded.
        Dim st As String = sr.ReadToEnd()
        resp.Close()

        LoadData()
    End Sub

    Private Sub btnCoor_Click(sender As Object, e As EventArgs) Handles btnCoor.Click
        Dim dr = CommonHelper.GetSelectDataRow(grdList)
        If dr Is Nothing Then Exit Sub

        Dim sOfficeName = dr("OFFICE_NAME").ToString
        Dim id = dr("ID").ToString
        Dim baidu_coor = dr("BAIDU_COOR").ToString
        ' The joined string is URL-encoded first and then Base64-encoded as UTF-8, so the page
        ' must undo the steps in reverse order to recover id, officeName and coor.
        Dim href As String = "&id=" + id + "&officeName=" + sOfficeName + "&coor=" + baidu_coor
        href = HttpUtility.UrlEncode(href)
        href = Convert.ToBase64String(Encoding.UTF8.GetBytes(href))
        Dim str As String = CommonHelper.GetGmConfig(GmConfig.baidu_api).Replace("baiduApi.php", "baiduCoor.htm") + "?para=" + href
        ' Starting a URL hands it to the system's default handler, usually the web browser.
        Process.Start(str)
    End Sub
End Class
