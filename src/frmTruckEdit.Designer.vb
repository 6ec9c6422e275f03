Partial Class frmTruckEdit
    Inherits TMS.GUI.Control.CBaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTruckEdit))
    Me.edtCTvin = New TMS.GUI.Control.CTextEdit
    Me.Label4 = New System.Windows.Forms.Label
    Me.CTextEdit2 = New TMS.GUI.Control.CTextEdit
    Me.Label14 = New System.Windows.Forms.Label
    Me.CDateEdit2 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.CTextEdit3 = New TMS.GUI.Control.CTextEdit
    Me.CTextEdit4 = New TMS.GUI.Control.CTextEdit
    Me.CTextEdit5 = New TMS.GUI.Control.CTextEdit
    Me.CTextEdit6 = New TMS.GUI.Control.CTextEdit
    Me.Label15 = New System.Windows.Forms.Label
    Me.Label16 = New System.Windows.Forms.Label
    Me.Label17 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.Label19 = New System.Windows.Forms.Label
    Me.CTextEdit1 = New TMS.GUI.Control.CTextEdit
    Me.Label3 = New System.Windows.Forms.Label
    Me.edtGMDate = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label5 = New System.Windows.Forms.Label
    Me.edtXSZDate = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label6 = New System.Windows.Forms.Label
    Me.CDateEdit1 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label7 = New System.Windows.Forms.Label
    Me.CDateEdit3 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label8 = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.CTextEdit7 = New TMS.GUI.Control.CTextEdit
    Me.edtGuaVin = New TMS.GUI.Control.CTextEdit
    Me.Label10 = New System.Windows.Forms.Label
    Me.edtWeight = New TMS.GUI.Control.CTextEdit
    Me.Label11 = New System.Windows.Forms.Label
    Me.edtDjDate = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.edtBrand = New TMS.GUI.Control.CTextEdit
    Me.edtHigh = New TMS.GUI.Control.CTextEdit
    Me.edtLong = New TMS.GUI.Control.CTextEdit
    Me.edtWidth = New TMS.GUI.Control.CTextEdit
    Me.Label12 = New System.Windows.Forms.Label
    Me.Label13 = New System.Windows.Forms.Label
    Me.Label20 = New System.Windows.Forms.Label
    Me.Label22 = New System.Windows.Forms.Label
    Me.CTextEdit8 = New TMS.GUI.Control.CTextEdit
    Me.Label23 = New System.Windows.Forms.Label
    Me.CDateEdit4 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label24 = New System.Windows.Forms.Label
    Me.CDateEdit5 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label25 = New System.Windows.Forms.Label
    Me.CDateEdit6 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label26 = New System.Windows.Forms.Label
    Me.CDateEdit7 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label27 = New System.Windows.Forms.Label
    Me.CDateEdit8 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label29 = New System.Windows.Forms.Label
    Me.CDateEdit9 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.CCancelButton1 = New TMS.GUI.Control.CCancelButton
    Me.CSaveButton1 = New TMS.GUI.Control.CSaveButton
    Me.Label1 = New System.Windows.Forms.Label
    Me.CTextEdit9 = New TMS.GUI.Control.CTextEdit
    Me.Label2 = New System.Windows.Forms.Label
    Me.CTextEdit10 = New TMS.GUI.Control.CTextEdit
    Me.Label21 = New System.Windows.Forms.Label
    Me.CTextEdit11 = New TMS.GUI.Control.CTextEdit
    Me.CTextEdit12 = New TMS.GUI.Control.CTextEdit
    Me.CTextEdit13 = New TMS.GUI.Control.CTextEdit
    Me.Label28 = New System.Windows.Forms.Label
    Me.CTextEdit14 = New TMS.GUI.Control.CTextEdit
    Me.Label30 = New System.Windows.Forms.Label
    Me.CDateEdit10 = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label31 = New System.Windows.Forms.Label
    Me.CTextEdit15 = New TMS.GUI.Control.CTextEdit
    Me.Label32 = New System.Windows.Forms.Label
    Me.CTextEdit16 = New TMS.GUI.Control.CTextEdit
    Me.Label33 = New System.Windows.Forms.Label
    Me.CTextEdit17 = New TMS.GUI.Control.CTextEdit
    Me.Label34 = New System.Windows.Forms.Label
    Me.CTextEdit18 = New TMS.GUI.Control.CTextEdit
    Me.Label35 = New System.Windows.Forms.Label
    Me.CTextEdit19 = New TMS.GUI.Control.CTextEdit
    Me.Label36 = New System.Windows.Forms.Label
    Me.CTextEdit20 = New TMS.GUI.Control.CTextEdit
    Me.cm = New System.Windows.Forms.ContextMenu
    Me.miZhu = New System.Windows.Forms.MenuItem
    Me.miFu = New System.Windows.Forms.MenuItem
    Me.MenuItem1 = New System.Windows.Forms.MenuItem
    Me.MenuItem2 = New System.Windows.Forms.MenuItem
    Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
    Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
    Me.grdList1 = New TMS.GUI.Control.CGridControl(Me.components)
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
    Me.grdList2 = New TMS.GUI.Control.CGridControl(Me.components)
    Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.CButton4 = New TMS.GUI.Control.CButton
    Me.DropDownButton1 = New DevExpress.XtraEditors.DropDownButton
    Me.CButton3 = New TMS.GUI.Control.CButton
    Me.CButton1 = New TMS.GUI.Control.CButton
    Me.CButton5 = New TMS.GUI.Control.CButton
    Me.CButton2 = New TMS.GUI.Control.CButton
    Me.pic1 = New DevExpress.XtraEditors.PictureEdit
    Me.CGridControl1 = New TMS.GUI.Control.CGridControl(Me.components)
    Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
    Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn
    Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn
    Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Me.edtGuaYXQ = New TMS.GUI.Control.CDateEdit(Me.components)
    Me.Label37 = New System.Windows.Forms.Label
    CType(Me.edtCTvin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtGMDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtGMDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtXSZDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtXSZDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtGuaVin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtDjDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtDjDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtBrand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtHigh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtLong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit4.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit5.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit7.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit8.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit9.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit10.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CDateEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CTextEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabControl1.SuspendLayout()
    Me.XtraTabPage2.SuspendLayout()
    CType(Me.grdList1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabPage3.SuspendLayout()
    CType(Me.grdList2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pic1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtGuaYXQ.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtGuaYXQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'edtCTvin
    '
    Me.edtCTvin.EnterMoveNextControl = True
    Me.edtCTvin.Location = New System.Drawing.Point(862, 6)
    Me.edtCTvin.Margin = New System.Windows.Forms.Padding(2)
    Me.edtCTvin.Name = "edtCTvin"
    Me.edtCTvin.Size = New System.Drawing.Size(184, 21)
    Me.edtCTvin.TabIndex = 252
    Me.edtCTvin.Tag = "S_TRUCK.TRUCK_TYPE"
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(722, 6)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(79, 26)
    Me.Label4.TabIndex = 259
    Me.Label4.Text = "板位"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit2
    '
    Me.CTextEdit2.EnterMoveNextControl = True
    Me.CTextEdit2.Location = New System.Drawing.Point(862, 31)
    Me.CTextEdit2.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit2.Name = "CTextEdit2"
    Me.CTextEdit2.Properties.ReadOnly = True
    Me.CTextEdit2.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit2.TabIndex = 278
    Me.CTextEdit2.Tag = "S_TRUCK.TRUCK_NO"
    '
    'Label14
    '
    Me.Label14.Location = New System.Drawing.Point(722, 31)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(79, 26)
    Me.Label14.TabIndex = 279
    Me.Label14.Text = "车牌号"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit2
    '
    Me.CDateEdit2.EditValue = Nothing
    Me.CDateEdit2.EnterMoveNextControl = True
    Me.CDateEdit2.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit2.Location = New System.Drawing.Point(862, 131)
    Me.CDateEdit2.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit2.Name = "CDateEdit2"
    Me.CDateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit2.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit2.TabIndex = 284
    Me.CDateEdit2.Tag = "S_TRUCK.CTDJ_DATE"
    '
    'CTextEdit3
    '
    Me.CTextEdit3.EnterMoveNextControl = True
    Me.CTextEdit3.Location = New System.Drawing.Point(862, 156)
    Me.CTextEdit3.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit3.Name = "CTextEdit3"
    Me.CTextEdit3.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit3.TabIndex = 282
    Me.CTextEdit3.Tag = "S_TRUCK.CT_BRAND"
    '
    'CTextEdit4
    '
    Me.CTextEdit4.EnterMoveNextControl = True
    Me.CTextEdit4.Location = New System.Drawing.Point(862, 106)
    Me.CTextEdit4.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit4.Name = "CTextEdit4"
    Me.CTextEdit4.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit4.TabIndex = 283
    Me.CTextEdit4.Tag = "S_TRUCK.PEP_NUM"
    '
    'CTextEdit5
    '
    Me.CTextEdit5.EnterMoveNextControl = True
    Me.CTextEdit5.Location = New System.Drawing.Point(862, 56)
    Me.CTextEdit5.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit5.Name = "CTextEdit5"
    Me.CTextEdit5.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit5.TabIndex = 280
    Me.CTextEdit5.Tag = "S_TRUCK.CT_VIN"
    '
    'CTextEdit6
    '
    Me.CTextEdit6.EnterMoveNextControl = True
    Me.CTextEdit6.Location = New System.Drawing.Point(862, 81)
    Me.CTextEdit6.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit6.Name = "CTextEdit6"
    Me.CTextEdit6.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit6.TabIndex = 281
    Me.CTextEdit6.Tag = "S_TRUCK.ENG_NO"
    '
    'Label15
    '
    Me.Label15.Location = New System.Drawing.Point(722, 154)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(102, 26)
    Me.Label15.TabIndex = 288
    Me.Label15.Text = "车辆品牌型号"
    Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label16
    '
    Me.Label16.Location = New System.Drawing.Point(722, 129)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(102, 26)
    Me.Label16.TabIndex = 289
    Me.Label16.Text = "车辆登记时间"
    Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label17
    '
    Me.Label17.Location = New System.Drawing.Point(722, 56)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(79, 26)
    Me.Label17.TabIndex = 287
    Me.Label17.Text = "车头车架号"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label18
    '
    Me.Label18.Location = New System.Drawing.Point(722, 104)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(79, 26)
    Me.Label18.TabIndex = 285
    Me.Label18.Text = "承载人数"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label19
    '
    Me.Label19.Location = New System.Drawing.Point(722, 79)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(79, 26)
    Me.Label19.TabIndex = 286
    Me.Label19.Text = "发动机号"
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit1
    '
    Me.CTextEdit1.EnterMoveNextControl = True
    Me.CTextEdit1.Location = New System.Drawing.Point(862, 181)
    Me.CTextEdit1.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit1.Name = "CTextEdit1"
    Me.CTextEdit1.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit1.TabIndex = 292
    Me.CTextEdit1.Tag = "S_TRUCK.CT_OWNER"
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(722, 179)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(79, 26)
    Me.Label3.TabIndex = 293
    Me.Label3.Text = "车头所有权"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'edtGMDate
    '
    Me.edtGMDate.EditValue = Nothing
    Me.edtGMDate.EnterMoveNextControl = True
    Me.edtGMDate.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.edtGMDate.Location = New System.Drawing.Point(862, 206)
    Me.edtGMDate.Margin = New System.Windows.Forms.Padding(2)
    Me.edtGMDate.Name = "edtGMDate"
    Me.edtGMDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.edtGMDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.edtGMDate.Size = New System.Drawing.Size(184, 21)
    Me.edtGMDate.TabIndex = 294
    Me.edtGMDate.Tag = "S_TRUCK.CT_BUY_DATE"
    '
    'Label5
    '
    Me.Label5.Location = New System.Drawing.Point(722, 204)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(102, 26)
    Me.Label5.TabIndex = 295
    Me.Label5.Text = "车辆购买时间"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'edtXSZDate
    '
    Me.edtXSZDate.EditValue = Nothing
    Me.edtXSZDate.EnterMoveNextControl = True
    Me.edtXSZDate.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.edtXSZDate.Location = New System.Drawing.Point(862, 231)
    Me.edtXSZDate.Margin = New System.Windows.Forms.Padding(2)
    Me.edtXSZDate.Name = "edtXSZDate"
    Me.edtXSZDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.edtXSZDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.edtXSZDate.Size = New System.Drawing.Size(184, 21)
    Me.edtXSZDate.TabIndex = 296
    Me.edtXSZDate.Tag = "S_TRUCK.LIS_DATE"
    '
    'Label6
    '
    Me.Label6.Location = New System.Drawing.Point(722, 229)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(102, 26)
    Me.Label6.TabIndex = 297
    Me.Label6.Text = "行驶证有效期"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit1
    '
    Me.CDateEdit1.EditValue = Nothing
    Me.CDateEdit1.EnterMoveNextControl = True
    Me.CDateEdit1.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit1.Location = New System.Drawing.Point(862, 256)
    Me.CDateEdit1.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit1.Name = "CDateEdit1"
    Me.CDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit1.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit1.TabIndex = 298
    Me.CDateEdit1.Tag = "S_TRUCK.YYZ_DATE"
    '
    'Label7
    '
    Me.Label7.Location = New System.Drawing.Point(722, 254)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(102, 26)
    Me.Label7.TabIndex = 299
    Me.Label7.Text = "运营证有效期"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit3
    '
    Me.CDateEdit3.EditValue = Nothing
    Me.CDateEdit3.EnterMoveNextControl = True
    Me.CDateEdit3.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit3.Location = New System.Drawing.Point(862, 281)
    Me.CDateEdit3.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit3.Name = "CDateEdit3"
    Me.CDateEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit3.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit3.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit3.TabIndex = 300
    Me.CDateEdit3.Tag = "S_TRUCK.CT_BF_DATE"
    '
    'Label8
    '
    Me.Label8.Location = New System.Drawing.Point(722, 279)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(135, 26)
    Me.Label8.TabIndex = 301
    Me.Label8.Text = "车头强制报废日期"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label9
    '
    Me.Label9.Location = New System.Drawing.Point(1060, 6)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(109, 26)
    Me.Label9.TabIndex = 287
    Me.Label9.Text = "配套挂车车牌号"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit7
    '
    Me.CTextEdit7.EnterMoveNextControl = True
    Me.CTextEdit7.Location = New System.Drawing.Point(1188, 6)
    Me.CTextEdit7.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit7.Name = "CTextEdit7"
    Me.CTextEdit7.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit7.TabIndex = 280
    Me.CTextEdit7.Tag = "S_TRUCK.TRUCK_NO_G"
    '
    'edtGuaVin
    '
    Me.edtGuaVin.EnterMoveNextControl = True
    Me.edtGuaVin.Location = New System.Drawing.Point(1188, 31)
    Me.edtGuaVin.Margin = New System.Windows.Forms.Padding(2)
    Me.edtGuaVin.Name = "edtGuaVin"
    Me.edtGuaVin.Size = New System.Drawing.Size(184, 21)
    Me.edtGuaVin.TabIndex = 302
    Me.edtGuaVin.Tag = "S_TRUCK.GUA_VIN"
    '
    'Label10
    '
    Me.Label10.Location = New System.Drawing.Point(1060, 31)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(79, 26)
    Me.Label10.TabIndex = 315
    Me.Label10.Text = "挂车车架号"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'edtWeight
    '
    Me.edtWeight.EnterMoveNextControl = True
    Me.edtWeight.Location = New System.Drawing.Point(862, 331)
    Me.edtWeight.Margin = New System.Windows.Forms.Padding(2)
    Me.edtWeight.Name = "edtWeight"
    Me.edtWeight.Size = New System.Drawing.Size(184, 21)
    Me.edtWeight.TabIndex = 308
    Me.edtWeight.Tag = "S_TRUCK.CT_ZBZL"
    '
    'Label11
    '
    Me.Label11.Location = New System.Drawing.Point(722, 329)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(123, 26)
    Me.Label11.TabIndex = 314
    Me.Label11.Text = "整备质量（kg）"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'edtDjDate
    '
    Me.edtDjDate.EditValue = Nothing
    Me.edtDjDate.EnterMoveNextControl = True
    Me.edtDjDate.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.edtDjDate.Location = New System.Drawing.Point(1188, 56)
    Me.edtDjDate.Margin = New System.Windows.Forms.Padding(2)
    Me.edtDjDate.Name = "edtDjDate"
    Me.edtDjDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.edtDjDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.edtDjDate.Size = New System.Drawing.Size(184, 21)
    Me.edtDjDate.TabIndex = 303
    Me.edtDjDate.Tag = "S_TRUCK.GUADJ_DATE"
    '
    'edtBrand
    '
    Me.edtBrand.EnterMoveNextControl = True
    Me.edtBrand.Location = New System.Drawing.Point(1188, 106)
    Me.edtBrand.Margin = New System.Windows.Forms.Padding(2)
    Me.edtBrand.Name = "edtBrand"
    Me.edtBrand.Size = New System.Drawing.Size(184, 21)
    Me.edtBrand.TabIndex = 304
    Me.edtBrand.Tag = "S_TRUCK.GUA_BRAND"
    '
    'edtHigh
    '
    Me.edtHigh.EnterMoveNextControl = True
    Me.edtHigh.Location = New System.Drawing.Point(1316, 131)
    Me.edtHigh.Margin = New System.Windows.Forms.Padding(2)
    Me.edtHigh.Name = "edtHigh"
    Me.edtHigh.Size = New System.Drawing.Size(56, 21)
    Me.edtHigh.TabIndex = 307
    Me.edtHigh.Tag = "S_TRUCK.HIGH"
    '
    'edtLong
    '
    Me.edtLong.EnterMoveNextControl = True
    Me.edtLong.Location = New System.Drawing.Point(1188, 131)
    Me.edtLong.Margin = New System.Windows.Forms.Padding(2)
    Me.edtLong.Name = "edtLong"
    Me.edtLong.Size = New System.Drawing.Size(60, 21)
    Me.edtLong.TabIndex = 305
    Me.edtLong.Tag = "S_TRUCK.CHANG"
    '
    'edtWidth
    '
    Me.edtWidth.EnterMoveNextControl = True
    Me.edtWidth.Location = New System.Drawing.Point(1252, 131)
    Me.edtWidth.Margin = New System.Windows.Forms.Padding(2)
    Me.edtWidth.Name = "edtWidth"
    Me.edtWidth.Size = New System.Drawing.Size(60, 21)
    Me.edtWidth.TabIndex = 306
    Me.edtWidth.Tag = "S_TRUCK.WIDTH"
    '
    'Label12
    '
    Me.Label12.Location = New System.Drawing.Point(1060, 106)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(102, 26)
    Me.Label12.TabIndex = 312
    Me.Label12.Text = "车辆品牌型号"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label13
    '
    Me.Label13.Location = New System.Drawing.Point(1060, 56)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(102, 26)
    Me.Label13.TabIndex = 309
    Me.Label13.Text = "车辆登记时间"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label20
    '
    Me.Label20.Location = New System.Drawing.Point(1060, 131)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(109, 26)
    Me.Label20.TabIndex = 310
    Me.Label20.Text = "长宽高（mm）"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label22
    '
    Me.Label22.Location = New System.Drawing.Point(1060, 281)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(102, 26)
    Me.Label22.TabIndex = 314
    Me.Label22.Text = "挂车所有权"
    Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit8
    '
    Me.CTextEdit8.EnterMoveNextControl = True
    Me.CTextEdit8.Location = New System.Drawing.Point(1188, 281)
    Me.CTextEdit8.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit8.Name = "CTextEdit8"
    Me.CTextEdit8.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit8.TabIndex = 308
    Me.CTextEdit8.Tag = "S_TRUCK.GUA_OWNER"
    '
    'Label23
    '
    Me.Label23.Location = New System.Drawing.Point(1060, 306)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(102, 26)
    Me.Label23.TabIndex = 309
    Me.Label23.Text = "挂车购买时间"
    Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit4
    '
    Me.CDateEdit4.EditValue = Nothing
    Me.CDateEdit4.EnterMoveNextControl = True
    Me.CDateEdit4.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit4.Location = New System.Drawing.Point(1188, 306)
    Me.CDateEdit4.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit4.Name = "CDateEdit4"
    Me.CDateEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit4.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit4.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit4.TabIndex = 303
    Me.CDateEdit4.Tag = "S_TRUCK.GUA_BUY_DATE"
    '
    'Label24
    '
    Me.Label24.Location = New System.Drawing.Point(1060, 331)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(123, 26)
    Me.Label24.TabIndex = 309
    Me.Label24.Text = "挂车强制报废日期"
    Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit5
    '
    Me.CDateEdit5.EditValue = Nothing
    Me.CDateEdit5.EnterMoveNextControl = True
    Me.CDateEdit5.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit5.Location = New System.Drawing.Point(1188, 331)
    Me.CDateEdit5.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit5.Name = "CDateEdit5"
    Me.CDateEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit5.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit5.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit5.TabIndex = 303
    Me.CDateEdit5.Tag = "S_TRUCK.GUA_BF_DATE"
    '
    'Label25
    '
    Me.Label25.Location = New System.Drawing.Point(1060, 356)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(123, 26)
    Me.Label25.TabIndex = 309
    Me.Label25.Text = "交强险到期时间"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit6
    '
    Me.CDateEdit6.EditValue = Nothing
    Me.CDateEdit6.EnterMoveNextControl = True
    Me.CDateEdit6.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit6.Location = New System.Drawing.Point(1188, 356)
    Me.CDateEdit6.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit6.Name = "CDateEdit6"
    Me.CDateEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit6.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit6.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit6.TabIndex = 303
    Me.CDateEdit6.Tag = "S_TRUCK.JQX_DATE"
    '
    'Label26
    '
    Me.Label26.Location = New System.Drawing.Point(1060, 381)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(109, 26)
    Me.Label26.TabIndex = 309
    Me.Label26.Text = "商业险到期时间"
    Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit7
    '
    Me.CDateEdit7.EditValue = Nothing
    Me.CDateEdit7.EnterMoveNextControl = True
    Me.CDateEdit7.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit7.Location = New System.Drawing.Point(1188, 381)
    Me.CDateEdit7.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit7.Name = "CDateEdit7"
    Me.CDateEdit7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit7.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit7.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit7.TabIndex = 303
    Me.CDateEdit7.Tag = "S_TRUCK.SYX_DATE"
    '
    'Label27
    '
    Me.Label27.Location = New System.Drawing.Point(1060, 406)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(102, 26)
    Me.Label27.TabIndex = 309
    Me.Label27.Text = "货运险到期日"
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit8
    '
    Me.CDateEdit8.EditValue = Nothing
    Me.CDateEdit8.EnterMoveNextControl = True
    Me.CDateEdit8.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit8.Location = New System.Drawing.Point(1188, 406)
    Me.CDateEdit8.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit8.Name = "CDateEdit8"
    Me.CDateEdit8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit8.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit8.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit8.TabIndex = 303
    Me.CDateEdit8.Tag = "S_TRUCK.HYX_DATE"
    '
    'Label29
    '
    Me.Label29.Location = New System.Drawing.Point(1060, 431)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(123, 26)
    Me.Label29.TabIndex = 309
    Me.Label29.Text = "第三责任险到期日"
    Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit9
    '
    Me.CDateEdit9.EditValue = Nothing
    Me.CDateEdit9.EnterMoveNextControl = True
    Me.CDateEdit9.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit9.Location = New System.Drawing.Point(1188, 431)
    Me.CDateEdit9.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit9.Name = "CDateEdit9"
    Me.CDateEdit9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit9.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit9.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit9.TabIndex = 303
    Me.CDateEdit9.Tag = "S_TRUCK.SZX_DATE"
    '
    'CCancelButton1
    '
    Me.CCancelButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CCancelButton1.Cursor = System.Windows.Forms.Cursors.Hand
    Me.CCancelButton1.Image = CType(resources.GetObject("CCancelButton1.Image"), System.Drawing.Image)
    Me.CCancelButton1.ImageLocation = CType(1, DevExpress.XtraEditors.ImageLocation)
    Me.CCancelButton1.Location = New System.Drawing.Point(1297, 714)
    Me.CCancelButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CCancelButton1.Name = "CCancelButton1"
    Me.CCancelButton1.Size = New System.Drawing.Size(80, 36)
    Me.CCancelButton1.TabIndex = 317
    Me.CCancelButton1.Text = "取消(&C)"
    '
    'CSaveButton1
    '
    Me.CSaveButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CSaveButton1.Cursor = System.Windows.Forms.Cursors.Hand
    Me.CSaveButton1.Image = CType(resources.GetObject("CSaveButton1.Image"), System.Drawing.Image)
    Me.CSaveButton1.ImageLocation = CType(1, DevExpress.XtraEditors.ImageLocation)
    Me.CSaveButton1.Location = New System.Drawing.Point(1211, 714)
    Me.CSaveButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CSaveButton1.Name = "CSaveButton1"
    Me.CSaveButton1.Size = New System.Drawing.Size(80, 36)
    Me.CSaveButton1.TabIndex = 316
    Me.CSaveButton1.Text = "保存(&S)"
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(722, 304)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(79, 26)
    Me.Label1.TabIndex = 293
    Me.Label1.Text = "车辆类型"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit9
    '
    Me.CTextEdit9.EnterMoveNextControl = True
    Me.CTextEdit9.Location = New System.Drawing.Point(862, 306)
    Me.CTextEdit9.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit9.Name = "CTextEdit9"
    Me.CTextEdit9.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit9.TabIndex = 292
    Me.CTextEdit9.Tag = "S_TRUCK.CT_TYPE"
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(722, 379)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(123, 26)
    Me.Label2.TabIndex = 314
    Me.Label2.Text = "核定载质量（kg）"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit10
    '
    Me.CTextEdit10.EnterMoveNextControl = True
    Me.CTextEdit10.Location = New System.Drawing.Point(862, 381)
    Me.CTextEdit10.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit10.Name = "CTextEdit10"
    Me.CTextEdit10.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit10.TabIndex = 308
    Me.CTextEdit10.Tag = "S_TRUCK.CT_HDZZL"
    '
    'Label21
    '
    Me.Label21.Location = New System.Drawing.Point(722, 428)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(102, 26)
    Me.Label21.TabIndex = 310
    Me.Label21.Text = "长宽高（mm）"
    Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit11
    '
    Me.CTextEdit11.EnterMoveNextControl = True
    Me.CTextEdit11.Location = New System.Drawing.Point(926, 431)
    Me.CTextEdit11.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit11.Name = "CTextEdit11"
    Me.CTextEdit11.Size = New System.Drawing.Size(60, 21)
    Me.CTextEdit11.TabIndex = 306
    Me.CTextEdit11.Tag = "S_TRUCK.CT_WIDTH"
    '
    'CTextEdit12
    '
    Me.CTextEdit12.EnterMoveNextControl = True
    Me.CTextEdit12.Location = New System.Drawing.Point(862, 431)
    Me.CTextEdit12.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit12.Name = "CTextEdit12"
    Me.CTextEdit12.Size = New System.Drawing.Size(60, 21)
    Me.CTextEdit12.TabIndex = 305
    Me.CTextEdit12.Tag = "S_TRUCK.CT_CHANG"
    '
    'CTextEdit13
    '
    Me.CTextEdit13.EnterMoveNextControl = True
    Me.CTextEdit13.Location = New System.Drawing.Point(990, 431)
    Me.CTextEdit13.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit13.Name = "CTextEdit13"
    Me.CTextEdit13.Size = New System.Drawing.Size(56, 21)
    Me.CTextEdit13.TabIndex = 307
    Me.CTextEdit13.Tag = "S_TRUCK.CT_HIGH"
    '
    'Label28
    '
    Me.Label28.Location = New System.Drawing.Point(1060, 156)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(79, 26)
    Me.Label28.TabIndex = 293
    Me.Label28.Text = "车辆类型"
    Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit14
    '
    Me.CTextEdit14.EnterMoveNextControl = True
    Me.CTextEdit14.Location = New System.Drawing.Point(1188, 156)
    Me.CTextEdit14.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit14.Name = "CTextEdit14"
    Me.CTextEdit14.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit14.TabIndex = 292
    Me.CTextEdit14.Tag = "S_TRUCK.GUA_TYPE"
    '
    'Label30
    '
    Me.Label30.Location = New System.Drawing.Point(1060, 181)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(102, 26)
    Me.Label30.TabIndex = 301
    Me.Label30.Text = "营运证到期时间"
    Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CDateEdit10
    '
    Me.CDateEdit10.EditValue = Nothing
    Me.CDateEdit10.EnterMoveNextControl = True
    Me.CDateEdit10.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.CDateEdit10.Location = New System.Drawing.Point(1188, 181)
    Me.CDateEdit10.Margin = New System.Windows.Forms.Padding(2)
    Me.CDateEdit10.Name = "CDateEdit10"
    Me.CDateEdit10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CDateEdit10.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.CDateEdit10.Size = New System.Drawing.Size(184, 21)
    Me.CDateEdit10.TabIndex = 300
    Me.CDateEdit10.Tag = "S_TRUCK.GUA_YYDQ"
    '
    'Label31
    '
    Me.Label31.Location = New System.Drawing.Point(1060, 206)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(123, 26)
    Me.Label31.TabIndex = 314
    Me.Label31.Text = "总质量（kg）"
    Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit15
    '
    Me.CTextEdit15.EnterMoveNextControl = True
    Me.CTextEdit15.Location = New System.Drawing.Point(1188, 206)
    Me.CTextEdit15.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit15.Name = "CTextEdit15"
    Me.CTextEdit15.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit15.TabIndex = 308
    Me.CTextEdit15.Tag = "S_TRUCK.GUA_ZZL"
    '
    'Label32
    '
    Me.Label32.Location = New System.Drawing.Point(1060, 231)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(123, 26)
    Me.Label32.TabIndex = 314
    Me.Label32.Text = "整备质量（kg）"
    Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit16
    '
    Me.CTextEdit16.EnterMoveNextControl = True
    Me.CTextEdit16.Location = New System.Drawing.Point(1188, 231)
    Me.CTextEdit16.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit16.Name = "CTextEdit16"
    Me.CTextEdit16.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit16.TabIndex = 308
    Me.CTextEdit16.Tag = "S_TRUCK.GUA_ZBZL"
    '
    'Label33
    '
    Me.Label33.Location = New System.Drawing.Point(1060, 256)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(123, 26)
    Me.Label33.TabIndex = 314
    Me.Label33.Text = "核定载质量（kg）"
    Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit17
    '
    Me.CTextEdit17.EnterMoveNextControl = True
    Me.CTextEdit17.Location = New System.Drawing.Point(1188, 256)
    Me.CTextEdit17.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit17.Name = "CTextEdit17"
    Me.CTextEdit17.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit17.TabIndex = 308
    Me.CTextEdit17.Tag = "S_TRUCK.GUA_HDZZL"
    '
    'Label34
    '
    Me.Label34.Location = New System.Drawing.Point(722, 354)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(123, 26)
    Me.Label34.TabIndex = 314
    Me.Label34.Text = "总质量（kg）"
    Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit18
    '
    Me.CTextEdit18.EnterMoveNextControl = True
    Me.CTextEdit18.Location = New System.Drawing.Point(862, 356)
    Me.CTextEdit18.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit18.Name = "CTextEdit18"
    Me.CTextEdit18.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit18.TabIndex = 308
    Me.CTextEdit18.Tag = "S_TRUCK.CT_ZZL"
    '
    'Label35
    '
    Me.Label35.Location = New System.Drawing.Point(722, 452)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(123, 26)
    Me.Label35.TabIndex = 314
    Me.Label35.Text = "备注"
    Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit19
    '
    Me.CTextEdit19.EnterMoveNextControl = True
    Me.CTextEdit19.Location = New System.Drawing.Point(862, 456)
    Me.CTextEdit19.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit19.Name = "CTextEdit19"
    Me.CTextEdit19.Size = New System.Drawing.Size(511, 21)
    Me.CTextEdit19.TabIndex = 308
    Me.CTextEdit19.Tag = "S_TRUCK.REMARK"
    '
    'Label36
    '
    Me.Label36.Location = New System.Drawing.Point(722, 403)
    Me.Label36.Name = "Label36"
    Me.Label36.Size = New System.Drawing.Size(135, 26)
    Me.Label36.TabIndex = 314
    Me.Label36.Text = "准牵引总质量（kg）"
    Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CTextEdit20
    '
    Me.CTextEdit20.EnterMoveNextControl = True
    Me.CTextEdit20.Location = New System.Drawing.Point(862, 406)
    Me.CTextEdit20.Margin = New System.Windows.Forms.Padding(2)
    Me.CTextEdit20.Name = "CTextEdit20"
    Me.CTextEdit20.Size = New System.Drawing.Size(184, 21)
    Me.CTextEdit20.TabIndex = 308
    Me.CTextEdit20.Tag = "S_TRUCK.CT_ZQYZZL"
    '
    'cm
    '
    Me.cm.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miZhu, Me.miFu, Me.MenuItem1, Me.MenuItem2})
    '
    'miZhu
    '
    Me.miZhu.Index = 0
    Me.miZhu.Text = "车头行驶证主页"
    '
    'miFu
    '
    Me.miFu.Index = 1
    Me.miFu.Text = "车头行驶证副页"
    '
    'MenuItem1
    '
    Me.MenuItem1.Index = 2
    Me.MenuItem1.Text = "挂车行驶证主页"
    '
    'MenuItem2
    '
    Me.MenuItem2.Index = 3
    Me.MenuItem2.Text = "挂车行驶证副页"
    '
    'XtraTabControl1
    '
    Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.XtraTabControl1.Location = New System.Drawing.Point(12, 483)
    Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.XtraTabControl1.Name = "XtraTabControl1"
    Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage2
    Me.XtraTabControl1.Size = New System.Drawing.Size(1382, 223)
    Me.XtraTabControl1.TabIndex = 321
    Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2, Me.XtraTabPage3})
    Me.XtraTabControl1.TabPageWidth = 120
    '
    'XtraTabPage2
    '
    Me.XtraTabPage2.Controls.Add(Me.grdList1)
    Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.XtraTabPage2.Name = "XtraTabPage2"
    Me.XtraTabPage2.Size = New System.Drawing.Size(1374, 194)
    Me.XtraTabPage2.Text = "交通事故"
    '
    'grdList1
    '
    Me.grdList1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grdList1.BizType = "交通事故"
    Me.grdList1.CanExport = True
    Me.grdList1.CanF1Copy = False
    Me.grdList1.CanPrint = False
    Me.grdList1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.grdList1.Location = New System.Drawing.Point(3, 4)
    Me.grdList1.MainView = Me.GridView1
    Me.grdList1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.grdList1.Name = "grdList1"
    Me.grdList1.QuickUpdateView = False
    Me.grdList1.ShowRowNumber = True
    Me.grdList1.Size = New System.Drawing.Size(1368, 181)
    Me.grdList1.TabIndex = 2
    Me.grdList1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
    '
    'GridView1
    '
    Me.GridView1.GridControl = Me.grdList1
    Me.GridView1.IndicatorWidth = 40
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsBehavior.Editable = False
    Me.GridView1.OptionsPrint.AutoWidth = False
    Me.GridView1.OptionsView.ShowGroupPanel = False
    '
    'GridView2
    '
    Me.GridView2.GridControl = Me.grdList1
    Me.GridView2.Name = "GridView2"
    '
    'XtraTabPage3
    '
    Me.XtraTabPage3.Controls.Add(Me.grdList2)
    Me.XtraTabPage3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.XtraTabPage3.Name = "XtraTabPage3"
    Me.XtraTabPage3.Size = New System.Drawing.Size(1374, 194)
    Me.XtraTabPage3.Text = "违章记录"
    '
    'grdList2
    '
    Me.grdList2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grdList2.BizType = "违章记录"
    Me.grdList2.CanExport = True
    Me.grdList2.CanF1Copy = False
    Me.grdList2.CanPrint = False
    Me.grdList2.Location = New System.Drawing.Point(3, 4)
    Me.grdList2.MainView = Me.GridView3
    Me.grdList2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.grdList2.Name = "grdList2"
    Me.grdList2.QuickUpdateView = False
    Me.grdList2.ShowRowNumber = True
    Me.grdList2.Size = New System.Drawing.Size(1450, 419)
    Me.grdList2.TabIndex = 3
    Me.grdList2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3, Me.GridView5})
    '
    'GridView3
    '
    Me.GridView3.GridControl = Me.grdList2
    Me.GridView3.IndicatorWidth = 40
    Me.GridView3.Name = "GridView3"
    Me.GridView3.OptionsBehavior.Editable = False
    Me.GridView3.OptionsPrint.AutoWidth = False
    Me.GridView3.OptionsView.ShowGroupPanel = False
    '
    'GridView5
    '
    Me.GridView5.GridControl = Me.grdList2
    Me.GridView5.Name = "GridView5"
    '
    'CButton4
    '
    Me.CButton4.Cursor = System.Windows.Forms.Cursors.Hand
    Me.CButton4.Location = New System.Drawing.Point(12, 6)
    Me.CButton4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CButton4.Name = "CButton4"
    Me.CButton4.Size = New System.Drawing.Size(60, 26)
    Me.CButton4.TabIndex = 323
    Me.CButton4.Text = "生成结构"
    '
    'DropDownButton1
    '
    Me.DropDownButton1.Location = New System.Drawing.Point(144, 6)
    Me.DropDownButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.DropDownButton1.Name = "DropDownButton1"
    Me.DropDownButton1.Size = New System.Drawing.Size(77, 26)
    Me.DropDownButton1.TabIndex = 328
    Me.DropDownButton1.Text = "识别图片"
    '
    'CButton3
    '
    Me.CButton3.Cursor = System.Windows.Forms.Cursors.Hand
    Me.CButton3.Location = New System.Drawing.Point(144, 39)
    Me.CButton3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CButton3.Name = "CButton3"
    Me.CButton3.Size = New System.Drawing.Size(77, 26)
    Me.CButton3.TabIndex = 321
    Me.CButton3.Text = "删除"
    '
    'CButton1
    '
    Me.CButton1.Cursor = System.Windows.Forms.Cursors.Hand
    Me.CButton1.Location = New System.Drawing.Point(78, 6)
    Me.CButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CButton1.Name = "CButton1"
    Me.CButton1.Size = New System.Drawing.Size(60, 26)
    Me.CButton1.TabIndex = 327
    Me.CButton1.Text = "替换附件"
    '
    'CButton5
    '
    Me.CButton5.Cursor = System.Windows.Forms.Cursors.Hand
    Me.CButton5.Location = New System.Drawing.Point(78, 39)
    Me.CButton5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CButton5.Name = "CButton5"
    Me.CButton5.Size = New System.Drawing.Size(60, 26)
    Me.CButton5.TabIndex = 322
    Me.CButton5.Text = "全部下载"
    '
    'CButton2
    '
    Me.CButton2.Cursor = System.Windows.Forms.Cursors.Hand
    Me.CButton2.Location = New System.Drawing.Point(12, 39)
    Me.CButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CButton2.Name = "CButton2"
    Me.CButton2.Size = New System.Drawing.Size(60, 26)
    Me.CButton2.TabIndex = 324
    Me.CButton2.Text = "上传附件"
    '
    'pic1
    '
    Me.pic1.Location = New System.Drawing.Point(317, 72)
    Me.pic1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.pic1.Name = "pic1"
    Me.pic1.Properties.ReadOnly = True
    Me.pic1.Properties.ShowMenu = False
    Me.pic1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
    Me.pic1.Size = New System.Drawing.Size(389, 369)
    Me.pic1.TabIndex = 326
    '
    'CGridControl1
    '
    Me.CGridControl1.BizType = ""
    Me.CGridControl1.CanExport = True
    Me.CGridControl1.CanF1Copy = False
    Me.CGridControl1.CanPrint = False
    Me.CGridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CGridControl1.Location = New System.Drawing.Point(12, 72)
    Me.CGridControl1.MainView = Me.GridView4
    Me.CGridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CGridControl1.Name = "CGridControl1"
    Me.CGridControl1.QuickUpdateView = False
    Me.CGridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1})
    Me.CGridControl1.ShowRowNumber = False
    Me.CGridControl1.Size = New System.Drawing.Size(299, 369)
    Me.CGridControl1.TabIndex = 325
    Me.CGridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
    '
    'GridView4
    '
    Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn35, Me.GridColumn36})
    Me.GridView4.GridControl = Me.CGridControl1
    Me.GridView4.Name = "GridView4"
    Me.GridView4.OptionsPrint.AutoWidth = False
    Me.GridView4.OptionsView.ShowGroupPanel = False
    Me.GridView4.OptionsView.ShowViewCaption = True
    Me.GridView4.ViewCaption = "车辆档案"
    '
    'GridColumn1
    '
    Me.GridColumn1.Caption = "序号"
    Me.GridColumn1.FieldName = "SEQ_NO"
    Me.GridColumn1.Name = "GridColumn1"
    Me.GridColumn1.Visible = True
    Me.GridColumn1.VisibleIndex = 0
    Me.GridColumn1.Width = 49
    '
    'GridColumn35
    '
    Me.GridColumn35.Caption = "文件名"
    Me.GridColumn35.FieldName = "NAME"
    Me.GridColumn35.Name = "GridColumn35"
    Me.GridColumn35.Visible = True
    Me.GridColumn35.VisibleIndex = 1
    Me.GridColumn35.Width = 183
    '
    'GridColumn36
    '
    Me.GridColumn36.Caption = "双击查看"
    Me.GridColumn36.ColumnEdit = Me.RepositoryItemHyperLinkEdit1
    Me.GridColumn36.Name = "GridColumn36"
    Me.GridColumn36.OptionsColumn.AllowEdit = False
    Me.GridColumn36.Visible = True
    Me.GridColumn36.VisibleIndex = 2
    Me.GridColumn36.Width = 69
    '
    'RepositoryItemHyperLinkEdit1
    '
    Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
    Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
    Me.RepositoryItemHyperLinkEdit1.NullText = "查看"
    Me.RepositoryItemHyperLinkEdit1.SingleClick = True
    '
    'edtGuaYXQ
    '
    Me.edtGuaYXQ.EditValue = Nothing
    Me.edtGuaYXQ.EnterMoveNextControl = True
    Me.edtGuaYXQ.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.edtGuaYXQ.Location = New System.Drawing.Point(1188, 81)
    Me.edtGuaYXQ.Margin = New System.Windows.Forms.Padding(2)
    Me.edtGuaYXQ.Name = "edtGuaYXQ"
    Me.edtGuaYXQ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.edtGuaYXQ.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
    Me.edtGuaYXQ.Size = New System.Drawing.Size(184, 21)
    Me.edtGuaYXQ.TabIndex = 329
    Me.edtGuaYXQ.Tag = "S_TRUCK.GUA_YXQ"
    '
    'Label37
    '
    Me.Label37.Location = New System.Drawing.Point(1060, 81)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New System.Drawing.Size(123, 26)
    Me.Label37.TabIndex = 330
    Me.Label37.Text = "挂车行驶证有效期"
    Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'frmTruckEdit
    '
    Me.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Appearance.Options.UseFont = True
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1394, 763)
    Me.Controls.Add(Me.edtGuaYXQ)
    Me.Controls.Add(Me.Label37)
    Me.Controls.Add(Me.CButton4)
    Me.Controls.Add(Me.DropDownButton1)
    Me.Controls.Add(Me.XtraTabControl1)
    Me.Controls.Add(Me.CButton3)
    Me.Controls.Add(Me.CCancelButton1)
    Me.Controls.Add(Me.CButton1)
    Me.Controls.Add(Me.CSaveButton1)
    Me.Controls.Add(Me.CButton5)
    Me.Controls.Add(Me.edtGuaVin)
    Me.Controls.Add(Me.CButton2)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.pic1)
    Me.Controls.Add(Me.CTextEdit8)
    Me.Controls.Add(Me.CGridControl1)
    Me.Controls.Add(Me.Label22)
    Me.Controls.Add(Me.CTextEdit17)
    Me.Controls.Add(Me.Label33)
    Me.Controls.Add(Me.CTextEdit19)
    Me.Controls.Add(Me.Label35)
    Me.Controls.Add(Me.CTextEdit20)
    Me.Controls.Add(Me.Label36)
    Me.Controls.Add(Me.CTextEdit10)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.CTextEdit18)
    Me.Controls.Add(Me.Label34)
    Me.Controls.Add(Me.CTextEdit15)
    Me.Controls.Add(Me.Label31)
    Me.Controls.Add(Me.CTextEdit16)
    Me.Controls.Add(Me.Label32)
    Me.Controls.Add(Me.edtWeight)
    Me.Controls.Add(Me.Label11)
    Me.Controls.Add(Me.CDateEdit9)
    Me.Controls.Add(Me.CDateEdit8)
    Me.Controls.Add(Me.CDateEdit7)
    Me.Controls.Add(Me.CDateEdit6)
    Me.Controls.Add(Me.CDateEdit5)
    Me.Controls.Add(Me.CDateEdit4)
    Me.Controls.Add(Me.Label29)
    Me.Controls.Add(Me.edtDjDate)
    Me.Controls.Add(Me.Label27)
    Me.Controls.Add(Me.edtBrand)
    Me.Controls.Add(Me.Label26)
    Me.Controls.Add(Me.CTextEdit13)
    Me.Controls.Add(Me.edtHigh)
    Me.Controls.Add(Me.Label25)
    Me.Controls.Add(Me.CTextEdit12)
    Me.Controls.Add(Me.edtLong)
    Me.Controls.Add(Me.CTextEdit11)
    Me.Controls.Add(Me.Label24)
    Me.Controls.Add(Me.edtWidth)
    Me.Controls.Add(Me.Label23)
    Me.Controls.Add(Me.Label12)
    Me.Controls.Add(Me.Label21)
    Me.Controls.Add(Me.Label13)
    Me.Controls.Add(Me.Label20)
    Me.Controls.Add(Me.CDateEdit10)
    Me.Controls.Add(Me.Label30)
    Me.Controls.Add(Me.CDateEdit3)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.CDateEdit1)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.edtXSZDate)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.edtGMDate)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.CTextEdit14)
    Me.Controls.Add(Me.Label28)
    Me.Controls.Add(Me.CTextEdit9)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.CTextEdit1)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.CDateEdit2)
    Me.Controls.Add(Me.CTextEdit3)
    Me.Controls.Add(Me.CTextEdit4)
    Me.Controls.Add(Me.CTextEdit7)
    Me.Controls.Add(Me.CTextEdit5)
    Me.Controls.Add(Me.CTextEdit6)
    Me.Controls.Add(Me.Label15)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.Label16)
    Me.Controls.Add(Me.Label17)
    Me.Controls.Add(Me.Label18)
    Me.Controls.Add(Me.Label19)
    Me.Controls.Add(Me.CTextEdit2)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.edtCTvin)
    Me.Controls.Add(Me.Label4)
    Me.LookAndFeel.SkinName = "Lilian"
    Me.LookAndFeel.UseDefaultLookAndFeel = False
    Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.MinimizeBox = False
    Me.Name = "frmTruckEdit"
    Me.Text = "车辆明细"
    CType(Me.edtCTvin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtGMDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtGMDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtXSZDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtXSZDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtGuaVin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtWeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtDjDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtDjDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtBrand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtHigh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtLong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit4.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit5.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit7.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit8.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit9.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit10.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CDateEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CTextEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.XtraTabControl1.ResumeLayout(False)
    Me.XtraTabPage2.ResumeLayout(False)
    CType(Me.grdList1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.XtraTabPage3.ResumeLayout(False)
    CType(Me.grdList2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pic1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtGuaYXQ.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.edtGuaYXQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
