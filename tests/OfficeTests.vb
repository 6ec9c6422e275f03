Imports System.Reflection
Imports Newtonsoft.Json.Linq
Imports TMS.GUI.Control
Imports QUANEREL.Vallato

''' <summary>办事处 (ucOffice, frmOfficeEdit, frmSelStaff) and 报到队列 (ucQueue) against the TMS server stand-in.</summary>
Public Class OfficeTests
    ''' <summary>
    ''' baodao.php is taken to sit beside the script named in the baidu_api setting, so only the
    ''' file name is swapped.
    ''' </summary>
    Private Shared ReadOnly Api As String = Configuration.ConfigurationManager.AppSettings("baidu_api").Replace("baiduApi.php", "baodao.php")

    Public Sub New()
        KeepAppSettings()
        Servers.EnsureStarted()
    End Sub

    ''' <summary>
    ''' Under Mono, the first use of System.Web (HttpUtility: btnCoor, the text recognition) in an AppDomain other than
    ''' the default one, as the test host's, swaps ConfigurationManager's system for an empty web one, and every setting
    ''' reads Nothing from then on. This makes that first use here and puts a client configuration system back.
    ''' </summary>
    Friend Shared Sub KeepAppSettings()
        ' Touches System.Web first, so that any swap of the configuration system has already
        ' happened before the check below.
        Web.HttpUtility.UrlEncode("a b")
        Dim t = GetType(Configuration.ConfigurationManager), flags = BindingFlags.NonPublic Or BindingFlags.Static
        Dim p = t.GetProperty("ConfigurationSystem", flags)
        ' p is Nothing where ConfigurationManager has no such non-public property, and then
        ' nothing changes; the swap is undone only when the current system's type name matches.
        If p IsNot Nothing AndAlso p.GetValue(Nothing).GetType().Name = "HttpConfigurationSystem" Then
            ' The True argument lets Activator use the type's non-public constructor.
            t.GetMethod("ChangeConfigurationSystem", flags).Invoke(Nothing, {Activator.CreateInstance(t.Assembly.GetType("System.Configuration.ClientConfigurationSystem"), True)})
        End If
    End Sub

    ''' <summary>baodao.php?query, or a POST of body; the JSON answer.</summary>
    Private Shared Function Baodao(query As String, Optional body As String = Nothing) As JObject
        ' UTF-8 in both directions keeps Chinese office and staff names intact in queries, bodies
        ' and answers.
        Using wc As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
            ' Without body the call is a GET; with one, UploadString sends it as a POST. The query
            ' string is appended in both cases.
            Return JObject.Parse(If(body Is Nothing, wc.DownloadString(Api & "?" & query), wc.UploadString(Api & "?" & query, body)))
        End Using
    End Function

    ''' <summary>A new office on the server (车管 李强 = 3, 调度 张伟/王芳 = 1/2, radius 5); its ID.</summary>
    Private Shared Function NewOffice(name As String, Optional group As Integer = 1) As String
        Dim r As New JObject From {{"DO", "add"}, {"GROUP_ID", group}, {"OFFICE_NAME", name}, {"TRUCK_MGR_IDS", "3"}, {"TRUCK_MGRS", "李强"},
                                   {"TRANS_MGR_IDS", "1/2"}, {"TRANS_MGRS", "张伟/王芳"}, {"VISIBLE_RADIUS", "5"}}
        ' The office is sent as a one-element OFFICE array with DO "add", and the answer's "id"
        ' becomes the returned ID.
        Return Baodao("fun=updateOffice", New JObject From {{"OFFICE", New JArray(r)}}.ToString)("id").ToString
    End Function

    Private Shared Function ServerOffice(name As String) As JToken
        ' Only group 1 is listed, and FirstOrDefault gives Nothing when the name is absent, which
        ' the Null assertions depend on.
        Return Baodao("fun=getOfficeList&groupId=1")("list").FirstOrDefault(Function(o) o("OFFICE_NAME").ToString = name)
    End Function

    Private Shared Function Rows(uc As UserControl) As List(Of DataRow)
        ' Reads the bound DataTable rather than the grid rows, so hidden columns such as GROUP_ID
        ' and ID can be checked; the cast fails if DataSource is not a DataTable.
        Return CType(Ui.Field(Of CGridControl)(uc, "grdList").DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
    End Function

    Private Shared Sub SelectRow(uc As UserControl, name As String)
        Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
        Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("OFFICE_NAME").ToString = name)
        grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    ''' <summary>The SEL check cells of the staff picker: the names ticked, after ticking exactly tick (when given).</summary>
    Private Shared Function Ticks(picker As Form, Optional tick As String() = Nothing) As List(Of String)
        Dim grid = Ui.Field(Of CGridControl)(picker, "grdList")
        Dim sel = grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "SEL").Index
        Dim ticked As New List(Of String)
        For Each r As DataGridViewRow In grid.Rows
            Dim name = CType(r.DataBoundItem, DataRowView)("NAME").ToString
            ' Each row is set to whether its NAME is in tick, so rows not listed are unticked;
            ' this is what makes the ticking exact.
            If tick IsNot Nothing Then r.Cells(sel).Value = tick.Contains(name)
            ' CBool of an empty cell value gives False, so unset rows count as unticked.
            If CBool(r.Cells(sel).Value) Then ticked.Add(name)
        Next
        Return ticked
    End Function

    ''' <summary>Opens the staff picker of the office dialog f with its button, lets tick work on it, then OK.</summary>
    Private Shared Sub Pick(f As Form, button As String, tick As Action(Of Form))
        ' onForm is called for forms that appear during the click; any form that is not a
        ' frmSelStaff is left alone.
        Ui.Click(f, button, onForm:=Sub(p)
                                        If TypeOf p IsNot frmSelStaff Then Return
                                        tick(p)
                                        Ui.Field(Of Button)(p, "CButton2").PerformClick()
                                    End Sub)
    End Sub

    <Fact>
    Public Sub OfficeListShowsTheGroupsOfficesAndRefreshReloads()
        ' Two offices are created, one in group 2, to show that the list excludes other groups.
        Dim mine = Db.Unique("办事处"), other = Db.Unique("外组")
        Dim uc = Ui.Host(New ucOffice())
        Dim ids = {NewOffice(mine), NewOffice(other, 2)}
        Try
            ' The control loaded its list before the offices were created, so the new office may
            ' appear only after Refresh.
            Assert.DoesNotContain(Rows(uc), Function(r) r("OFFICE_NAME").ToString = mine)
            Ui.Click(uc, "btnRefresh")
            Dim row = Rows(uc).Single(Function(r) r("OFFICE_NAME").ToString = mine)
            Assert.Equal({"李强", "张伟/王芳", "5"}, {row("TRUCK_MGRS"), row("TRANS_MGRS"), row("VISIBLE_RADIUS")})
            Assert.All(Rows(uc), Sub(r) Assert.Equal(1, r("GROUP_ID")))
        Finally
            ' Finally closes the host form and deletes both server offices even when an assertion
            ' fails.
            uc.FindForm().Close()
            For Each id In ids : Baodao("fun=delOffice&id=" & id) : Next
        End Try
    End Sub

    <Fact>
    Public Sub AddStoresTheOfficeWithItsPickedStaffAndTheListShowsIt()
        Dim name = Db.Unique("新办事处")
        Dim uc = Ui.Host(New ucOffice())
        Dim picked As String() = Nothing
        ' The edit dialog is driven entirely inside onForm, since the Add click does not return
        ' until the dialog closes.
        Ui.Click(uc, "btnAdd", onForm:=
            Sub(f)
                Ui.Field(Of Control)(f, "edtOfficeName").Text = name
                ' CButton2 picks the truck managers and CButton1 the dispatchers; the ticked names
                ' are joined with "/" in grid order, so two ticks become "李强/刘洋".
                Pick(f, "CButton2", Sub(p) Ticks(p, {"李强", "刘洋"}))
                Pick(f, "CButton1", Sub(p) Ticks(p, {"张伟"}))
                Ui.Field(Of Control)(f, "edtRadius").Text = "8"
                picked = {Ui.Field(Of Control)(f, "edtTruckMgrs").Text, Ui.Field(Of Control)(f, "edtTransMgrs").Text}
                Ui.Field(Of Button)(f, "CSaveButton1").PerformClick()
            End Sub)
        Try
            Assert.Equal({"李强/刘洋", "张伟"}, picked)
            Dim row = Rows(uc).Single(Function(r) r("OFFICE_NAME").ToString = name)
            Assert.Equal({"李强/刘洋", "张伟", "8"}, {row("TRUCK_MGRS"), row("TRANS_MGRS"), row("VISIBLE_RADIUS")})
            Dim detail = Baodao("fun=getOfficeDetail&id=" & row("ID").ToString)("detail")
            ' The server stores the ids of the picked staff ("3/4" for the two truck managers) and
            ' the list's group 1.
            Assert.Equal({"3/4", "1", "1"}, {detail("TRUCK_MGR_IDS").ToString, detail("TRANS_MGR_IDS").ToString, detail("GROUP_ID").ToString})
        Finally
            uc.FindForm().Close()
            ' The office is looked up by name because the dialog created it, so its id is only
            ' known from the server.
            Dim o = ServerOffice(name)
            If o IsNot Nothing Then Baodao("fun=delOffice&id=" & o("ID").ToString)
        End Try
    End Sub

    <Theory>
    <InlineData("edtOfficeName", "办事处名称未填")>
    <InlineData("edtTruckMgrs", "车管未选")>
    <InlineData("edtTransMgrs", "调度未选")>
    <InlineData("edtRadius", "可视半径未填")>
    Public Sub SaveIsStoppedByEachEmptyField(empty As String, message As String)
        Dim name = Db.Unique("空字段")
        Using f As New frmOfficeEdit()
            f.Show()
            ' Every field is filled except the one under test, so each case leaves exactly one
            ' field empty.
            Dim values As New Dictionary(Of String, String) From {{"edtOfficeName", name}, {"edtTruckMgrs", "李强"}, {"edtTransMgrs", "张伟"}, {"edtRadius", "3"}}
            For Each v In values
                ' 车管 and 调度 are what the pickers write into the office row, which the bound editor then shows.
                CType(Ui.Field(Of Control)(f, v.Key), Object).EditValue = If(v.Key = empty, "", v.Value)
            Next
            Ui.Click(f, "CSaveButton1")
            Assert.Equal({message}, Ui.Messages.ToArray())
            ' DialogResult staying None means the failed save left the dialog open.
            Assert.Equal(DialogResult.None, f.DialogResult)
        End Using
        ' Checked after the dialog is disposed: the failed save must not have created the office
        ' on the server.
        Assert.Null(ServerOffice(name))
    End Sub

    <Fact>
    Public Sub EditShowsTheOfficeWithItsStaffTickedAndStoresAChange()
        Dim name = Db.Unique("改办事处")
        Dim id = NewOffice(name)
        Dim uc = Ui.Host(New ucOffice())
        Dim seen As New List(Of String)
        Try
            SelectRow(uc, name)
            Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
            ' Control.OnDoubleClick is protected, so it is invoked through reflection on the grid
            ' to open the editor for the selected row.
            Ui.Run(Sub() GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty}),
                   onForm:=Sub(f)
                               ' The editor's four texts are recorded first, so seen shows what
                               ' the dialog loaded.
                               seen.AddRange({"edtOfficeName", "edtTruckMgrs", "edtTransMgrs", "edtRadius"}.Select(Function(n) Ui.Field(Of Control)(f, n).Text))
                               Pick(f, "CButton1", Sub(p)
                                                       ' The names already ticked when the picker opens are
                                                       ' recorded next, and only then is the ticking
                                                       ' reduced to one dispatcher.
                                                       seen.AddRange(Ticks(p))
                                                       Ticks(p, {"张伟"})
                                                   End Sub)
                               Ui.Field(Of Control)(f, "edtRadius").Text = "12"
                               Ui.Field(Of Button)(f, "CSaveButton1").PerformClick()
                           End Sub)
            ' Expected order: the four editor texts, then the two dispatchers that were preticked.
            Assert.Equal({name, "李强", "张伟/王芳", "5", "张伟", "王芳"}, seen)
            Dim detail = Baodao("fun=getOfficeDetail&id=" & id)("detail")
            ' Only the dispatchers and the radius change: dispatcher ids go from "1/2" to "1",
            ' while the truck manager id stays 3.
            Assert.Equal({"1", "张伟", "3", "12"}, {"TRANS_MGR_IDS", "TRANS_MGRS", "TRUCK_MGR_IDS", "VISIBLE_RADIUS"}.Select(Function(k) detail(k).ToString))
            Assert.Equal("12", Rows(uc).Single(Function(r) r("OFFICE_NAME").ToString = name)("VISIBLE_RADIUS"))
        Finally
            uc.FindForm().Close()
            Baodao("fun=delOffice&id=" & id)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheOfficeOnlyAfterOk()
        Dim name = Db.Unique("删办事处")
        NewOffice(name)
        Dim uc = Ui.Host(New ucOffice())
        SelectRow(uc, name)
        ' Cancel must show only the confirmation question and leave the office on the server.
        Ui.Click(uc, "btnDel", answer:="Cancel")
        Assert.Equal({"确定删除吗？"}, Ui.Messages.ToArray())
        Assert.NotNull(ServerOffice(name))
        ' OK removes it both on the server and from the list the control shows.
        Ui.Click(uc, "btnDel", answer:="OK")
        Assert.Null(ServerOffice(name))
        Assert.DoesNotContain(Rows(uc), Function(r) r("OFFICE_NAME").ToString = name)
        uc.FindForm().Close()
    End Sub

    <Fact>
    Public Sub CoordinatePageShowsTheSelectedOffice()
        ' "&" and "=" in the name must not split the para value.
        Dim name = Db.Unique("坐标&a=b")
        Dim id = NewOffice(name)
        Dim uc = Ui.Host(New ucOffice())
        Try
            SelectRow(uc, name)
            ' Under Mono, Process.Start cannot hand a URL to a browser (no opener): the click ends there.
            Assert.Throws(Of ComponentModel.Win32Exception)(Sub() Ui.Field(Of Button)(uc, "btnCoor").PerformClick())
            ' The address btnCoor_Click builds: Base64 of the URL-encoded "&id=..&officeName=..&coor=..".
            Dim para = Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(Web.HttpUtility.UrlEncode("&id=" & id & "&officeName=" & name & "&coor=")))
            Dim url = Configuration.ConfigurationManager.AppSettings("baidu_api").Replace("baiduApi.php", "baiduCoor.htm") & "?para=" & para
            Using wc As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                Dim page = wc.DownloadString(url)
                ' The page HTML-escapes the name, so its "&" appears as "&amp;".
                Assert.Contains("<h3>" & name.Replace("&", "&amp;") & "</h3>", page)
                Assert.Contains("办事处ID: " & id & "<", page)
            End Using
        Finally
            uc.FindForm().Close()
            Baodao("fun=delOffice&id=" & id)
        End Try
    End Sub

    <Fact>
    Public Sub QueueListsTheGroupsOfficesAndShowsThePickedOnesQueueBySeqNo()
        Dim mine = Db.Unique("队列办"), other = Db.Unique("外组")
        Dim ids = {NewOffice(mine), NewOffice(other, 2)}
        Try
            Dim uc = Ui.Host(New ucQueue())
            Dim edt = Ui.Field(Of CImageComboBoxEdit)(uc, "edtOffice")
            ' The combo's items are copied into a list by index, so LINQ can be run over them.
            Dim items = Enumerable.Range(0, edt.Properties.Items.Count).Select(Function(i) edt.Properties.Items(i)).ToList()
            ' Each item's Value is the office id and its Description the name; an office of group
            ' 2 must not be offered.
            Assert.Contains(items, Function(i) i.Description = mine AndAlso i.Value.ToString = ids(0))
            Assert.DoesNotContain(items, Function(i) i.Description = other)
            ' The stand-in's data file queues 赵刚 2, 孙明 1, 周杰 3 at 北京办事处.
            edt.EditValue = items.First(Function(i) i.Description = "北京办事处").Value
            Ui.Click(uc, "btnRefresh")
            ' Rows are expected in ascending SEQ_NO order, whatever order the data holds them in.
            Assert.Equal({"1 孙明", "2 赵刚", "3 周杰"}, Rows(uc).Select(Function(r) r("SEQ_NO") & " " & r("DRIVER_NAME")))
            uc.FindForm().Close()
        Finally
            For Each id In ids : Baodao("fun=delOffice&id=" & id) : Next
        End Try
    End Sub

    <Fact>
    Public Sub QueueRefreshWithNoOfficePickedAsksForOneAndKeepsTheRows()
        Dim uc = Ui.Host(New ucQueue())
        Dim edt = Ui.Field(Of CImageComboBoxEdit)(uc, "edtOffice")
        ' The label is found recursively among the control's children; indexing 0 throws if it is
        ' missing.
        Dim msg = uc.Controls.Find("lblMsg", True)(0)
        Ui.Click(uc, "btnRefresh")
        Assert.Equal("选择办事处", msg.Text)
        ' "1" is used as an office id value, and the test expects it to have queued drivers.
        edt.EditValue = "1"
        Ui.Click(uc, "btnRefresh")
        Assert.Equal("", msg.Text)
        Dim shown = Rows(uc).Select(Function(r) r("DRIVER_NAME").ToString).ToList()
        Assert.NotEmpty(shown)
        edt.EditValue = Nothing
        Ui.Click(uc, "btnRefresh")
        Assert.Equal("选择办事处", msg.Text)
        ' With no office picked, Refresh only shows the prompt and leaves the earlier rows in
        ' place.
        Assert.Equal(shown, Rows(uc).Select(Function(r) r("DRIVER_NAME").ToString))
        uc.FindForm().Close()
    End Sub
End Class
