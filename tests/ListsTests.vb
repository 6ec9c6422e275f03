Imports TMS.GUI.Control

''' <summary>The six database-backed list screens, opened as the program opens them.</summary>
Public Class ListsTests
    ''' <summary>
    ''' The exact status text expected after a refused save.
    ''' </summary>
    Private Const Failed As String = "保存失败，请检查网络和数据情况"

    ''' <summary>The values of column of the rows the grid shows.</summary>
    Private Shared Function Shown(grid As DataGridView, column As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)(column).ToString).ToList()
    End Function

    Private Shared Function RowOf(grid As DataGridView, key As String, id As String) As DataGridViewRow
        ' First throws when no displayed row holds id.
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)(key).ToString = id)
    End Function

    ''' <summary>Types value into the grid's cell of column in the row of id, as a user does.</summary>
    Private Shared Sub EditCell(grid As DataGridView, key As String, id As String, column As String, value As String)
        grid.CurrentCell = RowOf(grid, key, id).Cells(column)
        ' BeginEdit returns False on a read-only cell, so this assert also proves the column is
        ' editable.
        Assert.True(grid.BeginEdit(True))
        grid.EditingControl.Text = value
        ' EndEdit commits the typed text into the bound row, leaving a change for Save to store.
        Assert.True(grid.EndEdit())
    End Sub

    ''' <summary>The editor of the search condition titled title (a CTextEdit or a CComboBoxEdit).</summary>
    Private Shared Function Condition(Of T As Control)(uc As Control, title As String) As T
        Dim panel = Ui.Field(Of FlowLayoutPanel)(uc, "FlowLayoutPanel1")
        ' Each condition is a panel child whose Title property is read late-bound; First throws if
        ' no condition has that title.
        Dim c = panel.Controls.Cast(Of Control).First(Function(x) CallByName(x, "Title", CallType.Get).ToString = title)
        ' Single requires exactly one editor of type T inside the condition.
        Return c.Controls.OfType(Of T).Single()
    End Function

    Private Shared Function Status(uc As Control) As String
        ' Find searches all descendants; indexing (0) throws if there is no lblMsg.
        Return uc.Controls.Find("lblMsg", True)(0).Text
    End Function

    Private Shared Function Open(type As String) As UserControl
        Return Ui.Host(CType(Activator.CreateInstance(GetType(QUANEREL.Vallato.ucAccident).Assembly.GetType("QUANEREL.Vallato." & type)), UserControl))
    End Function

    Private Shared Function Count(table As String, key As String, ParamArray ids As String()) As Integer
        ' Adds up the count for each id; ids a and b with only a present give 1.
        Return ids.Sum(Function(id) CInt(Db.Scalar("SELECT COUNT(*) FROM " & table & " WHERE " & key & "=@p0", id)))
    End Function

    <Fact>
    Public Sub ProgramWindowOpensEachModule()
        Servers.EnsureStarted()
        ' Walks up four folders from the test output to the host project's Debug output.
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "host", "bin", "Debug", "net48", "QUANEREL.Host.exe")
        Dim main = CType(Activator.CreateInstance(Reflection.Assembly.LoadFrom(exe).GetType("QUANEREL.Host.MainForm")), Form)
        main.Show()
        ' Each entry pairs a button caption with the module type it must open; the button's name
        ' is "btn" plus the caption.
        Dim expected = {"交通事故:ucAccident", "违章记录:ucViolation", "培训记录:ucTraining", "定制司机信息:ucDriver",
                        "定制车辆信息:ucTruck", "公务车登记:ucOfficialCars", "办事处:ucOffice", "报到队列:ucQueue"}
        For Each pair In expected.Select(Function(s) s.Split(":"c))
            Ui.Run(Sub() CType(main.Controls.Find("btn" & pair(0), True)(0), Button).PerformClick())
            Application.DoEvents()
            ' Exactly one open form may carry the caption.
            Dim f = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Text = pair(0))
            ' The module must be the form's first control.
            Assert.Equal(pair(1), f.Controls(0).GetType().Name)
            f.Close()
        Next
        main.Close()
    End Sub

    ' type, table, key, search title, search column, edited column ("" = the grid is read-only), buttons: refresh,
    ' save, delete, reset ("" = none), and whether the delete takes the selected rows.
    <Theory>
    <InlineData("ucAccident", "IFM_ACCIDENT", "ACCIDENT_ID", "我方车号", "ME_TRUCK_NO", "ME_DRIVER", "btnRefresh", "btnSave", "btnDel", "CResetButton1", False)>
    <InlineData("ucViolation", "IFM_VIOLATION", "VIOLATION_ID", "车牌号", "TRUCK_NO", "", "btnRefresh", "btnSave", "btnDel", "CResetButton1", True)>
    <InlineData("ucTraining", "IFM_TRAINING", "TRAINING_ID", "驾驶员", "DRIVER", "TRAINING_CONTENT", "btnRefresh", "btnSave", "btnDel", "CResetButton1", True)>
    <InlineData("ucDriver", "S_DRIVER", "DRIVER_ID", "驾驶员", "DRIVER_NAME", "TEL", "CRefreshButton1", "CButton2", "", "", False)>
    <InlineData("ucTruck", "S_TRUCK", "TRUCK_ID", "车牌号", "TRUCK_NO", "CT_BRAND", "CRefreshButton1", "CButton2", "", "", False)>
    <InlineData("ucOfficialCars", "S_OFFICIAL_CARS", "CAR_ID", "车牌", "CAR_NO", "MODEL", "CRefreshButton1", "CButton2", "CDeleteButton1", "CResetButton1", True)>
    Public Sub ListShowsSearchesEditsAndDeletes(type As String, table As String, key As String, title As String, field As String, edited As String,
                                                refresh As String, save As String, del As String, reset As String, multi As Boolean)
        Dim a = Db.Unique("La"), b = Db.Unique("Lb")
        ' Each id is also the value of the searched field (@p0 and @p1 used twice), so searching
        ' for a finds only a.
        Db.Exec("INSERT INTO " & table & " (" & key & ", " & field & ") VALUES (@p0, @p0), (@p1, @p1)", a, b)
        ' The driver list opens showing only rows with B_ZAIZHI set to '是', so both drivers need
        ' it to appear.
        If table = "S_DRIVER" Then Db.Exec("UPDATE S_DRIVER SET B_ZAIZHI='是' WHERE DRIVER_ID IN (@p0, @p1)", a, b)
        Try
            Dim uc = Open(type)
            Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
            Assert.Contains(a, Shown(grid, key)) : Assert.Contains(b, Shown(grid, key))

            Dim box = Condition(Of CTextEdit)(uc, title)
            box.Text = a
            Ui.Click(uc, refresh)
            ' The search must keep a and drop b.
            Assert.Contains(a, Shown(grid, key)) : Assert.DoesNotContain(b, Shown(grid, key))
            If reset <> "" Then
                Ui.Click(uc, reset)
                ' Reset must clear the search box, and the next refresh must bring b back.
                Assert.Equal("", box.Text)
                Ui.Click(uc, refresh)
                Assert.Contains(b, Shown(grid, key))
            End If

            If edited <> "" Then
                ' "La1234abcd" becomes "E1234abcd", a value unique to this run.
                EditCell(grid, key, a, edited, "E" & a.Substring(2))
                Ui.Click(uc, save)
                Assert.Equal("保存成功", Status(uc))
                Assert.Equal("E" & a.Substring(2), Db.Scalar("SELECT " & edited & " FROM " & table & " WHERE " & key & "=@p0", a))
            End If

            If del <> "" Then
                grid.CurrentCell = RowOf(grid, key, a).Cells(0)
                ' b is selected too only when the grid allows several rows, and its expected count
                ' below follows the same test.
                If multi AndAlso grid.MultiSelect Then RowOf(grid, key, b).Selected = True
                Ui.Click(uc, del)
                ' The row leaves the grid at once; the database changes only on Save.
                Assert.DoesNotContain(a, Shown(grid, key))
                Ui.Click(uc, save)
                Assert.Equal("保存成功", Status(uc))
                Assert.Equal(0, Count(table, key, a))
                Assert.Equal(If(multi AndAlso grid.MultiSelect, 0, 1), Count(table, key, b))
            End If
            uc.FindForm().Close()
        Finally
            ' Removes both rows even when an assert fails.
            Db.Exec("DELETE FROM " & table & " WHERE " & key & " IN (@p0, @p1)", a, b)
        End Try
    End Sub

    ' A save the database refuses (the row was removed meanwhile by another user) shows the code's message and
    ' keeps the change pending; ucTruck, ucDriver and ucOfficialCars show it through CSaveButton1_Click.
    <Theory>
    <InlineData("ucAccident", "IFM_ACCIDENT", "ACCIDENT_ID", "ME_DRIVER", "btnSave", "")>
    <InlineData("ucViolation", "IFM_VIOLATION", "VIOLATION_ID", "", "btnSave", "btnDel")>
    <InlineData("ucTraining", "IFM_TRAINING", "TRAINING_ID", "DRIVER", "btnSave", "")>
    <InlineData("ucDriver", "S_DRIVER", "DRIVER_ID", "TEL", "CButton2", "")>
    <InlineData("ucTruck", "S_TRUCK", "TRUCK_ID", "CT_BRAND", "CButton2", "")>
    <InlineData("ucOfficialCars", "S_OFFICIAL_CARS", "CAR_ID", "MODEL", "CButton2", "")>
    Public Sub RefusedSaveShowsTheFailureMessage(type As String, table As String, key As String, edited As String, save As String, del As String)
        Dim a = Db.Unique("Lf")
        Db.Exec("INSERT INTO " & table & " (" & key & ") VALUES (@p0)", a)
        If table = "S_DRIVER" Then Db.Exec("UPDATE S_DRIVER SET B_ZAIZHI='是' WHERE DRIVER_ID=@p0", a)
        Try
            Dim uc = Open(type)
            Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
            If edited <> "" Then
                ' The pending change is an edit where the grid allows one, otherwise a delete.
                EditCell(grid, key, a, edited, "x")
            Else
                grid.CurrentCell = RowOf(grid, key, a).Cells(0)
                Ui.Click(uc, del)
            End If
            ' The row is removed behind the screen's back, so its pending change finds no row when
            ' saved.
            Db.Exec("DELETE FROM " & table & " WHERE " & key & "=@p0", a)
            Ui.Click(uc, save)
            Assert.Equal(Failed, Status(uc))
            ' The change must still be pending after the failure.
            Assert.NotNull(CType(grid.DataSource, DataTable).GetChanges())
            uc.FindForm().Close()
        Finally
            Db.Exec("DELETE FROM " & table & " WHERE " & key & "=@p0", a)
        End Try
    End Sub

    <Fact>
    Public Sub DropDownConditionsHoldTheCodesItemsAndFilter()
        Dim a = Db.Unique("Ld"), b = Db.Unique("Ld")
        ' Both accidents share one plate and differ only in SOLVE_STATUS, so the status filter
        ' alone decides between them.
        Db.Exec("INSERT INTO IFM_ACCIDENT (ACCIDENT_ID, ME_TRUCK_NO, SOLVE_STATUS) VALUES (@p0, @p2, '已定损'), (@p1, @p2, '未定损')", a, b, "T" & a)
        Try
            Dim uc = Open("ucAccident")
            ' Items are joined with "|", so a leading empty item shows as a leading "|".
            Dim items = Function(title As String) String.Join("|", Enumerable.Range(0, Condition(Of CComboBoxEdit)(uc, title).Properties.Items.Count).
                                                               Select(Function(i) Condition(Of CComboBoxEdit)(uc, title).Properties.Items(i).ToString))
            Assert.Equal("|未定损|已定损|已付款理赔", items("处理状态"))
            Assert.Equal("|已回款|未回款", items("保险回款"))
            Assert.Equal("|是|否", items("是否进保"))
            Condition(Of CComboBoxEdit)(uc, "处理状态").EditValue = "已定损"
            Condition(Of CTextEdit)(uc, "我方车号").Text = "T" & a
            Ui.Click(uc, "btnRefresh")
            Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
            ' Status plus plate must leave only a.
            Assert.Equal({a}, Shown(grid, "ACCIDENT_ID"))
            Ui.Click(uc, "CResetButton1")
            Assert.Equal("", Condition(Of CComboBoxEdit)(uc, "处理状态").Text)
            uc.FindForm().Close()

            Dim uv = Open("ucViolation")
            ' Only the first three items are compared.
            Assert.Equal({"", "是", "否"}, Enumerable.Range(0, 3).Select(Function(i) Condition(Of CComboBoxEdit)(uv, "是否处理").Properties.Items(i).ToString))
            uv.FindForm().Close()
        Finally
            Db.Exec("DELETE FROM IFM_ACCIDENT WHERE ACCIDENT_ID IN (@p0, @p1)", a, b)
        End Try
    End Sub

    <Fact>
    Public Sub DriverListOpensWithEmployedDriversOnly()
        Dim a = Db.Unique("Ly"), b = Db.Unique("Ln")
        Db.Exec("INSERT INTO S_DRIVER (DRIVER_ID, B_ZAIZHI) VALUES (@p0, '是'), (@p1, '否')", a, b)
        Try
            Dim uc = Open("ucDriver")
            ' The driver list opens with this condition already set to '是', so b, marked '否',
            ' stays hidden.
            Assert.Equal("是", Condition(Of CTextEdit)(uc, "是否在职").Text)
            Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
            Assert.Contains(a, Shown(grid, "DRIVER_ID")) : Assert.DoesNotContain(b, Shown(grid, "DRIVER_ID"))
            uc.FindForm().Close()
        Finally
            Db.Exec("DELETE FROM S_DRIVER WHERE DRIVER_ID IN (@p0, @p1)", a, b)
        End Try
    End Sub

    <Fact>
    Public Sub TrainingAddPutsAKeyedRowOfTheUserThatSaveStores()
        ' Set before the list opens, so that Add can stamp it on the new row.
        TMS.Model.UserInfo.userName = Db.Unique("U")
        Dim uc = Open("ucTraining")
        Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
        Ui.Click(uc, "btnAdd")
        ' The added row is the grid's last row.
        Dim row = CType(grid.Rows(grid.Rows.Count - 1).DataBoundItem, DataRowView)
        Dim id = row("TRAINING_ID").ToString
        Try
            ' 32 lowercase hex characters.
            Assert.Matches("^[0-9a-f]{32}$", id)
            Assert.Equal(TMS.Model.UserInfo.userName, row("CREATE_BY"))
            Dim now = CDate(Db.Scalar("SELECT NOW()"))
            ' CREATE_DATE must fall within ten seconds before the database clock's now.
            Assert.InRange(CDate(row("CREATE_DATE")), now.AddSeconds(-10), now)
            EditCell(grid, "TRAINING_ID", id, "DRIVER", "D" & id.Substring(0, 6))
            Ui.Click(uc, "btnSave")
            Assert.Equal("保存成功", Status(uc))
            Dim saved = Db.Query("SELECT * FROM IFM_TRAINING WHERE TRAINING_ID=@p0", id).Rows(0)
            Assert.Equal(TMS.Model.UserInfo.userName, saved("CREATE_BY"))
            ' Save must keep the create date set by Add.
            Assert.Equal(CDate(row("CREATE_DATE")), CDate(saved("CREATE_DATE")))
            Assert.Equal("D" & id.Substring(0, 6), saved("DRIVER"))
            uc.FindForm().Close()
        Finally
            Db.Exec("DELETE FROM IFM_TRAINING WHERE TRAINING_ID=@p0", id)
        End Try
    End Sub

    ' Mono's grid (the stand-in's base) left a deleted row's cell in edit as the current cell and took no clicks after.
    <Fact>
    Public Sub GridTakesClicksAfterTheRowInEditIsDeleted()
        Dim a = Db.Unique("Lg"), b = Db.Unique("Lg")
        ' Both cars share a plate, so the search below shows only these two rows.
        Db.Exec("INSERT INTO S_OFFICIAL_CARS (CAR_ID, CAR_NO) VALUES (@p0, @p2), (@p1, @p2)", a, b, "G" & a)
        Try
            Dim uc = Open("ucOfficialCars")
            Condition(Of CTextEdit)(uc, "车牌").Text = "G" & a
            Ui.Click(uc, "CRefreshButton1")
            Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
            grid.CurrentCell = RowOf(grid, "CAR_ID", b).Cells("MODEL")
            ' Leaves b's MODEL cell in edit before its row is deleted.
            grid.BeginEdit(True)
            Ui.Click(uc, "CDeleteButton1")
            ' Row 0 holds a once b is gone.
            Dim cell = grid.GetCellDisplayRectangle(grid.Columns("MODEL").Index, 0, False)
            Dim down = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' OnMouseDown is protected, so it is invoked through reflection with a left click five
            ' pixels inside that cell.
            down.Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)})
            ' The click must make a's row current.
            Assert.Same(RowOf(grid, "CAR_ID", a), grid.CurrentRow)
            uc.FindForm().Close()
        Finally
            Db.Exec("DELETE FROM S_OFFICIAL_CARS WHERE CAR_ID IN (@p0, @p1)", a, b)
        End Try
    End Sub
End Class
