Imports System.Reflection
Imports DevExpress.XtraEditors
Imports TMS.GUI.Control

''' <summary>The edit dialogs, opened from their lists as the program opens them (Add, grid double-click).</summary>
Public Class DialogTests
    ''' <summary>
    ''' Looks the type up by its full name in the assembly that defines frmAccidentEdit and builds
    ''' it with its parameterless constructor; a name with no such type makes GetType return
    ''' Nothing, and CreateInstance then throws.
    ''' </summary>
    Private Shared Function Make(name As String) As Object
        Return Activator.CreateInstance(GetType(QUANEREL.Vallato.frmAccidentEdit).Assembly.GetType("QUANEREL.Vallato." & name))
    End Function

    ''' <summary>The editors bound to a column: direct children whose Tag is "TABLE.COLUMN".</summary>
    Private Shared Function Tagged(f As Form) As Dictionary(Of String, Control)
        ' Only direct children of the form are searched, so editors nested in panels are not
        ' found. ToDictionary throws if two controls share a tag, so each column can be bound at
        ' most once per dialog; a control tagged "IFM_ACCIDENT.AMOUNT" is keyed by that whole
        ' string.
        Return f.Controls.Cast(Of Control).Where(Function(c) TypeOf c.Tag Is String AndAlso CStr(c.Tag).Contains(".")).ToDictionary(Function(c) CStr(c.Tag))
    End Function

    ''' <summary>
    ''' Dates are compared as yyyy-MM-dd, so a time part or the machine's date format doesn't
    ''' matter. Anything else goes through Convert.ToString, which turns Nothing and DBNull into "",
    ''' so an empty editor compares equal to "".
    ''' </summary>
    Private Shared Function Shown(v As Object) As String
        Return If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd"), Convert.ToString(v))
    End Function

    ''' <summary>Inserts a row with a value in every column the dialog shows (fixed ones from given), answers tag -> value.</summary>
    Private Shared Function FillAll(dialog As String, table As String, given As Dictionary(Of String, Object)) As Dictionary(Of String, Object)
        ' WHERE 1=0 returns no rows but still the table's column schema, so each column's DataType
        ' can be read without touching data.
        Dim cols = Db.Query("SELECT * FROM " & table & " WHERE 1=0").Columns
        Dim values As New Dictionary(Of String, Object)
        ' The dialog is built only to read its tagged editors and is disposed before the insert;
        ' it is never shown.
        Using f As Form = CType(Make(dialog), Form)
            For Each p In Tagged(f)
                ' c is the column part after the dot, and cols(c) throws if the dialog tags a
                ' column the table lacks. n counts from 1 in tag order, so each generated value
                ' differs from the others.
                Dim c = p.Key.Split("."c)(1), n = values.Count + 1, t = cols(c).DataType
                ' Order of choice: a given value wins, then a CheckEdit gets its checked value,
                ' then the column type decides: Date gives 2020-01-01 plus n days, Decimal gives n
                ' + 0.25, String gives "v" & n, anything else gives n. The third editor would get
                ' 2020-01-04 on a date column, or 3.25 on a decimal one.
                values(p.Key) = If(given.ContainsKey(c), given(c), If(TypeOf p.Value Is CheckEdit, CType(p.Value, CheckEdit).Properties.ValueChecked,
                    If(t Is GetType(Date), CObj(New Date(2020, 1, 1).AddDays(n)), If(t Is GetType(Decimal), CObj(n + 0.25D), If(t Is GetType(String), CObj("v" & n), CObj(n))))))
            Next
        End Using
        ' Given columns the dialog doesn't show, such as the key, are still inserted, stored under
        ' the same "TABLE.COLUMN" form as the rest.
        For Each g In given.Where(Function(x) Not values.ContainsKey(table & "." & x.Key))
            values(table & "." & g.Key) = g.Value
        Next
        ' Keys and Values of one Dictionary enumerate in the same order, so each name lines up
        ' with its @p parameter.
        Dim names = values.Keys.Select(Function(k) k.Split("."c)(1)).ToList()
        ' Two columns give "INSERT INTO T (A,B) VALUES (@p0,@p1)", which Db.Exec binds
        ' positionally from the values array.
        Db.Exec("INSERT INTO " & table & " (" & String.Join(",", names) & ") VALUES (" & String.Join(",", names.Select(Function(x, i) "@p" & i)) & ")", values.Values.ToArray())
        Return values
    End Function

    ''' <summary>
    ''' EditValue is read late-bound through Object, so any editor type works. Every tagged editor
    ''' needs an entry in values, or the lookup throws; values must therefore come from FillAll for
    ''' the same dialog.
    ''' </summary>
    Private Shared Sub AssertShows(f As Form, values As Dictionary(Of String, Object))
        For Each p In Tagged(f)
            Dim ed As Object = p.Value
            ' Both sides go through Shown, so a Date and its displayed form compare equal, as do
            ' Nothing and "".
            Assert.Equal(Shown(values(p.Key)), Shown(ed.EditValue))
        Next
    End Sub

    ''' <summary>Double-clicks the list's row whose key column holds key; check runs on the dialog it opens.</summary>
    Private Shared Sub DoubleClickRow(uc As UserControl, keyCol As String, key As String, check As Action(Of Form))
        Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
        ' First throws if no loaded row holds key, so the row must be among those the list shows
        ' when it opens.
        Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)(keyCol).ToString = key)
        ' A hidden column's cell can't be made current, so the first visible cell of the row is
        ' used; this puts the double-click on that row.
        grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Dim opened As Form = Nothing
        ' OnDoubleClick is protected, so it is invoked through reflection on the grid instance,
        ' raising the event a real double-click would.
        Ui.Run(Sub() GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty}),
               onForm:=Sub(f)
                           opened = f
                           check(f)
                           ' Closes the dialog when the check didn't end it with a result, as when
                           ' it stops after a Save, which leaves the dialog open (the Add check
                           ' saves twice).
                           If f.DialogResult = DialogResult.None Then f.Close()
                       End Sub)
        ' Fails when the double-click opened no dialog.
        Assert.NotNull(opened)
    End Sub

    ''' <summary>Types into the editor bound to tag and clicks Save, which answers 保存成功.</summary>
    Private Shared Sub EditAndSave(f As Form, tag As String, text As String, Optional expect As String = "保存成功")
        ' The indexer throws KeyNotFoundException if no editor on the dialog carries tag.
        Tagged(f)(tag).Text = text
        Ui.Click(f, "CSaveButton1")
        ' The collected messages must be exactly one, equal to expect; the failed-save test passes
        ' a different text.
        Assert.Equal({expect}, Ui.Messages.ToArray())
    End Sub

    Private Shared Function ListKeys(uc As UserControl, keyCol As String) As List(Of String)
        ' Reads keys from the grid's bound DataTable, not from the displayed rows.
        Return CType(Ui.Field(Of CGridControl)(uc, "grdList").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(keyCol).ToString).ToList()
    End Function

    <Theory>
    <InlineData("ucAccident", "frmAccidentEdit", "IFM_ACCIDENT", "ACCIDENT_ID", "BAOAN_NO", "btnRefresh")>
    <InlineData("ucViolation", "frmViolationEdit", "IFM_VIOLATION", "VIOLATION_ID", "DECISION_NO", "btnRefresh")>
    <InlineData("ucOfficialCars", "frmOfficialCarsEdit", "S_OFFICIAL_CARS", "CAR_ID", "CAR_NO", "CRefreshButton1")>
    Public Sub ListAddsAndEditsRecordsThroughItsDialog(list As String, dialog As String, table As String, keyCol As String, field As String, refresh As String)
        ' Both values are unique to this run, so the row and the saved edit can be found by them
        ' alone.
        Dim key = Db.Unique("K"), mark = Db.Unique("M")
        ' Only the key is fixed; every other shown column gets a generated value that the dialog
        ' must then display.
        Dim values = FillAll(dialog, table, New Dictionary(Of String, Object) From {{keyCol, key}})
        ' The list is created only after the row exists.
        Dim uc = Ui.Host(CType(Make(list), UserControl))
        ' Double-click: every bound field shows the row; a changed field is stored by Save.
        DoubleClickRow(uc, keyCol, key, Sub(f)
                                            AssertShows(f, values)
                                            EditAndSave(f, table & "." & field, mark)
                                        End Sub)
        ' Read back from the table: the edit must have reached the database, not only the dialog.
        Assert.Equal(mark, Db.Scalar("SELECT " & field & " FROM " & table & " WHERE " & keyCol & "=@p0", key))
        ' Add: an empty dialog; Save stores a new row under a fresh key, a second Save updates that row.
        Ui.Click(uc, "btnAdd", onForm:=Sub(f)
                                           ' Every tagged editor of a fresh Add dialog must be
                                           ' empty; Shown maps Nothing and DBNull to "".
                                           Assert.All(Tagged(f).Values, Sub(c) Assert.Equal("", Shown(CObj(c).EditValue)))
                                           EditAndSave(f, table & "." & field, mark & "n")
                                           ' The second Save must update the row the first one
                                           ' inserted. LIKE mark & "_" matches both mark & "n" and
                                           ' mark & "N", so two inserts would leave two rows and
                                           ' fail the count below.
                                           EditAndSave(f, table & "." & field, mark & "N")
                                           Ui.Field(Of Button)(f, "CCancelButton1").PerformClick()
                                       End Sub)
        Dim added = Db.Query("SELECT " & keyCol & " FROM " & table & " WHERE " & field & " LIKE @p0", mark & "_")
        Assert.Equal(1, added.Rows.Count)
        Dim newKey = added.Rows(0)(0).ToString()
        ' Only the length of the key the dialog chose is checked.
        Assert.Equal(32, newKey.Length)
        Ui.Click(uc, refresh)
        Assert.Contains(newKey, ListKeys(uc, keyCol))
        ' Closes the form the list sits in.
        uc.FindForm().Close()
    End Sub

    <Theory>
    <InlineData("ucTruck", "frmTruckEdit", "S_TRUCK", "TRUCK_ID", "TRUCK_NO", "ME_TRUCK_NO", "TRUCK_NO", "REMARK")>
    <InlineData("ucDriver", "frmDriverEdit", "S_DRIVER", "DRIVER_ID", "DRIVER_NAME", "ME_DRIVER", "DRIVER", "HOSE")>
    Public Sub DriverAndTruckShowTheirFieldsAndHistory(list As String, dialog As String, table As String, keyCol As String, nameCol As String, accCol As String, otherCol As String, field As String)
        ' The unique name is what the history rows below point to.
        Dim key = Db.Unique("K"), name = Db.Unique("名")
        Dim given As New Dictionary(Of String, Object) From {{keyCol, key}, {nameCol, name}}
        ' Without this value the new driver would be missing from the list's first load and
        ' DoubleClickRow would not find it.
        If table = "S_DRIVER" Then given("B_ZAIZHI") = "是" ' the driver list shows serving drivers first
        Dim values = FillAll(dialog, table, given)
        ' One key each for an accident, a violation and a training row, in the order of the
        ' dialog's grids grdList1 to grdList3.
        Dim hist = {Db.Unique("A"), Db.Unique("V"), Db.Unique("T")}
        Db.Exec("INSERT INTO IFM_ACCIDENT (ACCIDENT_ID, " & accCol & ") VALUES (@p0, @p1)", hist(0), name)
        Db.Exec("INSERT INTO IFM_VIOLATION (VIOLATION_ID, " & otherCol & ") VALUES (@p0, @p1)", hist(1), name)
        ' A training row is inserted for trucks too, but only the driver dialog has a third grid
        ' to check it.
        Db.Exec("INSERT INTO IFM_TRAINING (TRAINING_ID, " & otherCol & ") VALUES (@p0, @p1)", hist(2), name)
        ' These captions also serve as the BIZ_TYPE keys for the column setup read from
        ' SYS_GRID_COLUMN.
        Dim grids = If(table = "S_DRIVER", {"交通事故", "违章记录", "培训记录"}, {"交通事故", "违章记录"})
        Dim uc = Ui.Host(CType(Make(list), UserControl))
        DoubleClickRow(uc, keyCol, key,
            Sub(f)
                AssertShows(f, values)
                For i As Integer = 0 To grids.Length - 1
                    Dim g = Ui.Field(Of CGridControl)(f, "grdList" & (i + 1))
                    Dim rows = CType(g.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
                    ' Each history grid must hold exactly one row, this record's, with its key in
                    ' the first column.
                    Assert.Equal({hist(i)}, rows.Select(Function(r) r(0).ToString))
                    Dim captions = Db.Query("SELECT CAPTION FROM SYS_GRID_COLUMN WHERE BIZ_TYPE=@p0 AND VISIBLE<>0 ORDER BY SEQ_NO", grids(i)).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)
                    ' Visible columns in display order must carry the configured visible captions
                    ' in SEQ_NO order; rows A (1, visible), B (2, hidden), C (3, visible) must
                    ' give headers A, C.
                    Assert.Equal(captions, g.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.HeaderText))
                Next
                EditAndSave(f, table & "." & field, "改" & name)
            End Sub)
        Assert.Equal("改" & name, Db.Scalar("SELECT " & field & " FROM " & table & " WHERE " & keyCol & "=@p0", key))
        uc.FindForm().Close()
    End Sub

    <Fact>
    Public Sub PickListsFollowInterNo()
        Dim u = Db.Unique("P")
        ' The later truck has the smaller row key, so only ORDER BY INTER_NO puts the first truck first.
        Dim no = CInt(Db.Scalar("SELECT IFNULL(MAX(INTER_NO), 0) FROM IFM_TRUCK_DRIVER")) + 1000
        ' If the current maximum INTER_NO is 40, row "b" (车1) gets 1040 and row "a" (车2) gets
        ' 1041; the +1000 keeps both above every existing number.
        Db.Exec("INSERT INTO IFM_TRUCK_DRIVER (ID, INTER_NO, TRUCK_NO, DRIVER_NAME) VALUES (@p0, @p1, @p2, @p3), (@p4, @p5, @p6, @p7)",
                u & "a", no + 1, u & "车2", u & "人2", u & "b", no, u & "车1", u & "人1")
        For Each dialog In {"frmAccidentEdit", "frmViolationEdit"}
            Dim f = CType(Make(dialog), Form)
            f.Show()
            ' Show raises the form's Load, and DoEvents runs the pending messages, so the combos
            ' are filled before they are read.
            Application.DoEvents()
            For Each p In {("edtTruckNo", "车"), ("edtDriver", "人")}
                Dim items = Ui.Field(Of ComboBoxEdit)(f, p.Item1).Properties.Items
                ' Only items starting with u count, so other rows in the table don't affect the
                ' check.
                Dim mine = Enumerable.Range(0, items.Count).Select(Function(i) CStr(items(i))).Where(Function(s) s.StartsWith(u)).ToList()
                Assert.Equal({u & p.Item2 & "1", u & p.Item2 & "2"}, mine)
            Next
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub CancelClosesAndStoresNothing()
        Dim key = Db.Unique("K"), mark = Db.Unique("M")
        ' An existing row with BAOAN_NO "old" gives the double-click path something to open.
        Db.Exec("INSERT INTO IFM_ACCIDENT (ACCIDENT_ID, BAOAN_NO) VALUES (@p0, @p1)", key, "old")
        Dim uc = Ui.Host(New QUANEREL.Vallato.ucAccident())
        ' The same Cancel check runs on both ways into the dialog: editing that row and adding a
        ' new one.
        For Each open As Action(Of Action(Of Form)) In {Sub(check) DoubleClickRow(uc, "ACCIDENT_ID", key, check),
                                                       Sub(check) Ui.Click(uc, "btnAdd", onForm:=check)}
            Dim dialog As Form = Nothing
            open(Sub(f)
                     dialog = f
                     Tagged(f)("IFM_ACCIDENT.BAOAN_NO").Text = mark
                     Ui.Field(Of Button)(f, "CCancelButton1").PerformClick()
                     Assert.Equal(DialogResult.Cancel, f.DialogResult)
                 End Sub)
            ' Cancel must have hidden the dialog.
            Assert.False(dialog.Visible)
        Next
        Assert.Equal("old", Db.Scalar("SELECT BAOAN_NO FROM IFM_ACCIDENT WHERE ACCIDENT_ID=@p0", key))
        ' Neither path may store the typed mark: the edited row keeps "old", and Add stores no
        ' row.
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM IFM_ACCIDENT WHERE BAOAN_NO=@p0", mark)))
        uc.FindForm().Close()
    End Sub

    <Fact>
    Public Sub FailedSaveKeepsTheNewRecordForTheNextSave()
        Dim mark = Db.Unique("M")
        ' Opened on its own, with no row to edit, so Save has to insert.
        Dim f As New QUANEREL.Vallato.frmAccidentEdit
        f.Show()
        Application.DoEvents()
        Tagged(f)("IFM_ACCIDENT.BAOAN_NO").Text = mark
        ' An amount the column cannot hold is refused by the database: nothing is stored, the row stays pending.
        EditAndSave(f, "IFM_ACCIDENT.AMOUNT", "12345678901234", "保存失败")
        ' After the refused save, no row carries the mark.
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM IFM_ACCIDENT WHERE BAOAN_NO=@p0", mark)))
        ' The second Save still inserts with the BAOAN_NO typed before the failure, which shows
        ' the pending record survived.
        EditAndSave(f, "IFM_ACCIDENT.AMOUNT", "12.5")
        Assert.Equal(12.5D, CDec(Db.Scalar("SELECT AMOUNT FROM IFM_ACCIDENT WHERE BAOAN_NO=@p0", mark)))
        f.Close()
    End Sub
End Class
