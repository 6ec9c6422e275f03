Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TMS.GUI.LogixConnector

Namespace Global.TMS.GUI.Control

    ''' <summary>
    ''' A grid configured by its BizType: SYS_GRID gives the base query (SQL) and SYS_GRID_COLUMN the
    ''' columns of the main view. BizType "" means the designer declares the columns itself.
    ''' </summary>
    Public Class CGridControl
        Inherits DevExpress.XtraGrid.GridControl

        Private initialized As Boolean
        Private baseSql As String = ""

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property BizType As String = ""
        Public Property CanExport As Boolean
        Public Property CanF1Copy As Boolean
        Public Property CanPrint As Boolean
        Public Property QuickUpdateView As Boolean
        Public Property ShowRowNumber As Boolean

        ''' <summary>The configured base query ("SELECT ... WHERE 1=1", takes " AND ..."); reading it initialises the grid.</summary>
        Public ReadOnly Property SQL As String
            Get
                InitGrid()
                Return baseSql
            End Get
        End Property

        ''' <summary>Reads the BizType's configuration into SQL and the main view's columns, once.</summary>
        Public Sub InitGrid()
            If initialized OrElse String.IsNullOrEmpty(BizType) Then Return
            Dim grid As DataTable = UIProxy.FillDataSet("SELECT SQL_TEXT FROM SYS_GRID WHERE BIZ_TYPE=@p0", "SYS_GRID", BizType).Tables(0)
            Dim cols As DataTable = UIProxy.FillDataSet("SELECT * FROM SYS_GRID_COLUMN WHERE BIZ_TYPE=@p0 ORDER BY SEQ_NO", "SYS_GRID_COLUMN", BizType).Tables(0)
            If grid.Rows.Count > 0 Then baseSql = grid.Rows(0)("SQL_TEXT").ToString()
            Dim view As GridView = TryCast(MainView, GridView)
            If view Is Nothing Then
                view = New GridView()
                MainView = view
            End If
            Dim list As New List(Of GridColumn)
            For Each r As DataRow In cols.Rows
                list.Add(New GridColumn() With {.Name = "col" & r("FIELD_NAME").ToString(), .FieldName = r("FIELD_NAME").ToString(),
                         .Caption = r("CAPTION").ToString(), .Visible = CInt(r("VISIBLE")) <> 0, .Width = CInt(r("WIDTH"))})
            Next
            view.Columns.Clear()
            view.Columns.AddRange(list.ToArray())
            initialized = True
        End Sub
    End Class

End Namespace
