' The partial half of a WinForms form derived from CBaseForm. It declares the form's controls:
' labels, a tab control with pages, buttons, a drop-down button, a picture edit, grids with their
' views and columns, a date edit and a context menu. It also holds the form's record id, two
' datasets, three credential strings and two OCR service URLs. The constructor builds the controls
' through InitializeComponent, and Dispose releases the components container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTruckEdit
    Inherits TMS.GUI.Control.CBaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls with Handles clauses, and Friend exposes
    ''' them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit20 As TMS.GUI.Control.CTextEdit
    Friend WithEvents cm As System.Windows.Forms.ContextMenu
    Friend WithEvents miZhu As System.Windows.Forms.MenuItem
    Friend WithEvents miFu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CButton4 As TMS.GUI.Control.CButton
    Friend WithEvents DropDownButton1 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents CButton3 As TMS.GUI.Control.CButton
    Friend WithEvents CButton1 As TMS.GUI.Control.CButton
    Friend WithEvents CButton5 As TMS.GUI.Control.CButton
    Friend WithEvents CButton2 As TMS.GUI.Control.CButton
    Friend WithEvents pic1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CGridControl1 As TMS.GUI.Control.CGridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdList1 As TMS.GUI.Control.CGridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdList2 As TMS.GUI.Control.CGridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents edtGuaYXQ As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label37 As System.Windows.Forms.Label

    ''' <summary>
    ''' This starts as an empty string rather than Nothing, so callers can read or compare it before
    ''' any record is chosen.
    ''' </summary>
    Public id As String = ""
    ''' <summary>
    ''' Both datasets stay Nothing until some code assigns them.
    ''' </summary>
    Private ds As DataSet
    Private dsAtt As DataSet
    Private appId As String = "YOUR_APP_ID"
    Private apiKey As String = "YOUR_API_KEY"
    Private secretKey As String = "YOUR_SECRET_KEY"
    ''' <summary>
    ''' Both endpoints are read once per form instance from the ocr_api setting (the service's base
    ''' address); only the path parts are fixed here.
    ''' </summary>
    Private tokenUrl As String = QUANEREL.Common.CommonHelper.GetGmConfig(QUANEREL.Common.GmConfig.ocr_api) & "/oauth/2.0/token"
    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so both URLs exist
    ''' before any control is created.
    ''' </summary>
    Private vehicleLicenseUrl As String = QUANEREL.Common.CommonHelper.GetGmConfig(QUANEREL.Common.GmConfig.ocr_api) & "/rest/2.0/ocr/v1/vehicle_license"

    ''' <summary>
    ''' Only InitializeComponent runs here, and the fields above are already set by then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only when disposing is True, which is the explicit
            ' Dispose path. Components can also be Nothing if no component was ever added to the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally means the base form is still disposed even when
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
