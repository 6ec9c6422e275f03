Imports TMS.GUI.Control

''' <summary>The six database-backed list screens, opened as the program opens them.</summary>
Public Class ListsTests
    Private Shared Function Rows(grid As DataGridView) As List(Of DataRow)
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
    End Function

    <Fact>
    Public Sub AccidentListShowsItsTable()
        Dim id = Db.Unique("A")
        Db.Exec("INSERT INTO IFM_ACCIDENT (ACCIDENT_ID, ME_TRUCK_NO) VALUES (@p0, @p1)", id, "沪A" & id)
        Dim uc = Ui.Host(New QUANEREL.Vallato.ucAccident())
        Dim grid = Ui.Field(Of CGridControl)(uc, "grdList")
        Assert.Contains(Rows(grid), Function(r) r("ACCIDENT_ID").ToString = id)
        uc.FindForm().Close()
    End Sub
End Class
