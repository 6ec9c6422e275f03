' Shows a queue of drivers for a chosen office in a grid. On load, it fills the office picker from
' a web service, keyed by the last group ID in configuration, and sets up the two columns of the
' shared table. The refresh button then fetches the queue for the selected office into that table
' and binds it to the grid. Both requests build their URL from the same configured API address,
' with the script name replaced, and read the rows from the "list" array of a JSON object.
Imports TMS.Model
Imports TMS.GUI.Control
Imports DevExpress.XtraGrid.Views.Base

Public Class ucQueue

    Dim dt As New DataTable
    ''' <summary>
    ''' This is read once when the control is created; an empty value leaves the office picker
    ''' empty.
    ''' </summary>
    Dim MyGroupID As String = QUANEREL.Common.CommonHelper.GetGmConfig(QUANEREL.Common.GmConfig.LastGroupId)

    Private Sub ucQueue_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        getOffice()

        ' The columns are added only once here so that LoadData can reuse the table, and SEQ_NO is
        ' typed Integer so its values stay numeric.
        dt.Columns.Add("SEQ_NO", GetType(Integer))
        dt.Columns.Add("DRIVER_NAME")

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadData()
    End Sub

    Private Sub getOffice()

        ' Without a group there is nothing to ask for, so no request is made.
        If MyGroupID = "" Then Return

        Dim MyUrl As New Uri(QUANEREL.Common.CommonHelper.GetGmConfig(QUANEREL.Common.GmConfig.baidu_api).Replace("baiduApi.php", "baodao.php") & "?fun=getOfficeList&groupId=" & MyGroupID)
        Dim MyWebRequest As Net.HttpWebRequest = Net.WebRequest.CreateDefault(MyUrl)
        MyWebRequest.Method = "GET"
        Dim MyWebResponse As Net.HttpWebResponse = MyWebRequest.GetResponse()
        Dim MyStream As IO.Stream = MyWebResponse.GetResponseStream()
        Dim MyReader As New IO.StreamReader(MyStream) '建立流读取方法
        Dim responseData As String = MyReader.ReadToEnd()
        MyWebResponse.Close()
        Dim MyJson As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.JsonConvert.DeserializeObject(responseData)
        Dim MyList As Newtonsoft.Json.Linq.JArray = MyJson.GetValue("list")

        For Each item As Newtonsoft.Json.Linq.JObject In MyList

            Dim typeItem As New DevExpress.XtraEditors.Controls.ImageComboBoxItem
            ' The office ID becomes the item value, which LoadData later sends as officeId.
            typeItem.Value = item("ID").ToString
            typeItem.Description = item("OFFICE_NAME").ToString

            edtOffice.Properties.Items.Add(typeItem)

        Next


    End Sub

    Private Sub LoadData()


        ShowNormalMsg("")
        ' No request is made until an office is chosen; an alert is shown instead.
        If edtOffice.EditValue Is Nothing Then
            ShowAlertMsg("选择办事处")
            Return
        End If

        ' Clearing keeps the columns but drops the previous office's rows.
        dt.Clear()

        Dim OfficeId As String = edtOffice.EditValue.ToString

        Dim MyUrl As New Uri(QUANEREL.Common.CommonHelper.GetGmConfig(QUANEREL.Common.GmConfig.baidu_api).Replace("baiduApi.php", "baodao.php") & "?fun=getBaodaoTMS&officeId=" & OfficeId)
        Dim MyWebRequest As Net.HttpWebRequest = Net.WebRequest.CreateDefault(MyUrl)
        MyWebRequest.Method = "GET"
        Dim MyWebResponse As Net.HttpWebResponse = MyWebRequest.GetResponse()
        Dim MyStream As IO.Stream = MyWebResponse.GetResponseStream()
        Dim MyReader As New IO.StreamReader(MyStream) '建立流读取方法
        Dim responseData As String = MyReader.ReadToEnd()
        MyWebResponse.Close()
        Dim MyJson As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.JsonConvert.DeserializeObject(responseData)
        Dim MyList As Newtonsoft.Json.Linq.JArray = MyJson.GetValue("list")

        For Each item As Newtonsoft.Json.Linq.JObject In MyList

            Dim dr As DataRow = dt.NewRow
            ' Val reads leading digits, so "12" gives 12 and text without leading digits gives 0.
            dr("SEQ_NO") = Val(item("SEQ_NO").ToString)
            dr("DRIVER_NAME") = item("DRIVER_NAME").ToString

            dt.Rows.Add(dr)

        Next

        dt.AcceptChanges()

        ' The same table is assigned on every refresh, so the grid always shows its current rows.
        grdList.DataSource = dt

    End Sub

End Class
