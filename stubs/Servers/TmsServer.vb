' Stand-in for the maker's TMS PHP server: baodao.php (offices, staff, check-in queue) and baiduCoor.htm (the page
' that shows an office's coordinate; there is no map service here, so it shows the text only).
' Offices, staff and queue live in a JSON data file {"OFFICE":[...],"STAFF":[...],"QUEUE":[...]}; every change is
' written back to it.
Module TmsServer
    Public DataFile As String
    Private ReadOnly ListKeys As String() = {"ID", "GROUP_ID", "OFFICE_NAME", "TRANS_MGRS", "TRUCK_MGRS", "BAIDU_COOR", "VISIBLE_RADIUS"}
    Private ReadOnly EditKeys As String() = {"GROUP_ID", "OFFICE_NAME", "TRANS_MGR_IDS", "TRANS_MGRS", "TRUCK_MGR_IDS", "TRUCK_MGRS", "VISIBLE_RADIUS"}

    Function Fail(msg As String) As String
        Return New JObject(New JProperty("result", "error"), New JProperty("msg", msg)).ToString
    End Function

    ''' <summary>Copies the named keys of each row, "" for a missing one, so the caller finds every key.</summary>
    Private Function Pick(rows As IEnumerable(Of JToken), ParamArray keys As String()) As JArray
        Return New JArray(rows.Select(Function(r) New JObject(keys.Select(Function(k) New JProperty(k, If(r(k), New JValue("")))))))
    End Function

    Private Function List(rows As IEnumerable(Of JToken), ParamArray keys As String()) As String
        Return New JObject(New JProperty("list", Pick(rows, keys))).ToString
    End Function

    Function Baodao(q As NameValueCollection, body As String) As String
        Dim d = JObject.Parse(File.ReadAllText(DataFile, Encoding.UTF8))
        Dim offices = CType(d("OFFICE"), JArray)
        Dim byId = Function(id As String) offices.FirstOrDefault(Function(o) o("ID").ToString = id)
        Select Case q("fun")
            Case "getOfficeList"
                Return List(offices.Where(Function(o) o("GROUP_ID").ToString = q("groupId")), ListKeys)
            Case "getOfficeDetail"
                Dim o = byId(q("id"))
                If o Is Nothing Then Return Fail("no office " & q("id"))
                Return New JObject(New JProperty("detail", Pick({o}, {"ID", "GROUP_ID", "OFFICE_NAME", "TRANS_MGR_IDS", "TRANS_MGRS", "TRUCK_MGR_IDS", "TRUCK_MGRS", "VISIBLE_RADIUS"})(0))).ToString
            Case "updateOffice"
                ' The body is a serialized DataSet: {"OFFICE":[{..., "DO":"add"|"edit"}]}.
                Dim r = JObject.Parse(body)("OFFICE")(0)
                Dim o As JToken
                If r("DO").ToString = "add" Then
                    o = New JObject(New JProperty("ID", If(offices.Count = 0, 0, offices.Max(Function(x) CInt(x("ID")))) + 1), New JProperty("BAIDU_COOR", ""))
                    offices.Add(o)
                Else
                    o = byId(r("ID").ToString)
                    If o Is Nothing Then Return Fail("no office " & r("ID").ToString)
                End If
                For Each k In EditKeys
                    o(k) = If(r(k) Is Nothing OrElse r(k).Type = JTokenType.Null, New JValue(""), r(k))
                Next
                Save(d)
                Return New JObject(New JProperty("result", "ok"), New JProperty("id", o("ID"))).ToString
            Case "delOffice"
                Dim o = byId(q("id"))
                If o Is Nothing Then Return Fail("no office " & q("id"))
                o.Remove()
                Save(d)
                Return New JObject(New JProperty("result", "ok")).ToString
            Case "getCheguanAndDiaodu"
                Return List(d("STAFF").Where(Function(s) s("GROUP_ID").ToString = q("groupId")), "ID", "NAME", "MOBILE", "B_DIAODU", "B_XIANCHANG")
            Case "getBaodaoTMS"
                Return List(d("QUEUE").Where(Function(s) s("OFFICE_ID").ToString = q("officeId")).OrderBy(Function(s) CInt(s("SEQ_NO"))), "SEQ_NO", "DRIVER_NAME")
            Case Else
                Return Fail("unknown fun: " & q("fun"))
        End Select
    End Function

    Private Sub Save(d As JObject)
        File.WriteAllText(DataFile, d.ToString(Formatting.Indented), New UTF8Encoding(False))
    End Sub

    ''' <summary>para = Base64(UTF-8(UrlEncode("&amp;id=..&amp;officeName=..&amp;coor=.."))); both steps are undone here.</summary>
    Function CoorPage(q As NameValueCollection) As String
        ' A '+' of the Base64 text arrives as a space once the query string is decoded.
        Dim text = WebUtility.UrlDecode(Encoding.UTF8.GetString(Convert.FromBase64String(q("para").Replace(" ", "+"))))
        ' The name may itself hold "&" or "=", so the three values are cut at the key markers.
        Dim a = text.IndexOf("&officeName="), b = text.LastIndexOf("&coor=")
        Dim h = Function(x As String) System.Security.SecurityElement.Escape(x)
        Dim id = h(text.Substring(4, a - 4)), name = h(text.Substring(a + 12, b - a - 12)), coor = h(text.Substring(b + 6))
        Return "<!DOCTYPE html><html><head><meta charset=""utf-8""><title>办事处坐标</title></head><body>" &
            "<h3>" & name & "</h3><p>办事处ID: " & id & "</p><p>坐标: " & coor & "</p>" &
            "<p>(没有地图服务，只显示文字)</p></body></html>"
    End Function
End Module
