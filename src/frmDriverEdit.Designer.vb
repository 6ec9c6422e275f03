<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDriverEdit
    Inherits TMS.GUI.Control.CBaseForm

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDriverEdit))
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.pic1 = New DevExpress.XtraEditors.PictureEdit()
        Me.CGridControl1 = New TMS.GUI.Control.CGridControl(Me.components)
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CButton3 = New TMS.GUI.Control.CButton()
        Me.CButton2 = New TMS.GUI.Control.CButton()
        Me.edtCTvin = New TMS.GUI.Control.CTextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CTextEdit2 = New TMS.GUI.Control.CTextEdit()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CTextEdit4 = New TMS.GUI.Control.CTextEdit()
        Me.CTextEdit6 = New TMS.GUI.Control.CTextEdit()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.edtGMDate = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.edtXSZDate = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CDateEdit1 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CDateEdit3 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CDateEdit6 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.CCancelButton1 = New TMS.GUI.Control.CCancelButton()
        Me.CSaveButton1 = New TMS.GUI.Control.CSaveButton()
        Me.CComboBoxEdit8 = New TMS.GUI.Control.CComboBoxEdit()
        Me.CTextEdit5 = New TMS.GUI.Control.CTextEdit()
        Me.CDateEdit2 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.CComboBoxEdit1 = New TMS.GUI.Control.CComboBoxEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CTextEdit1 = New TMS.GUI.Control.CTextEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CDateEdit10 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CDateEdit11 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CDateEdit12 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CDateEdit13 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CTextEdit3 = New TMS.GUI.Control.CTextEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CTextEdit7 = New TMS.GUI.Control.CTextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CTextEdit8 = New TMS.GUI.Control.CTextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CTextEdit9 = New TMS.GUI.Control.CTextEdit()
        Me.CButton1 = New TMS.GUI.Control.CButton()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.chkAllCheck = New TMS.GUI.Control.CCheckEdit()
        Me.CButton4 = New TMS.GUI.Control.CButton()
        Me.CButton5 = New TMS.GUI.Control.CButton()
        Me.DropDownButton1 = New DevExpress.XtraEditors.DropDownButton()
        Me.cm = New System.Windows.Forms.ContextMenu()
        Me.miZhu = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.grdList1 = New TMS.GUI.Control.CGridControl(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.grdList2 = New TMS.GUI.Control.CGridControl(Me.components)
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.grdList3 = New TMS.GUI.Control.CGridControl(Me.components)
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtCTvin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtGMDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtGMDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtXSZDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtXSZDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CComboBoxEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit10.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit11.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit12.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit13.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.grdList3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.LookAndFeel.SkinName = "Lilian"
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        Me.RepositoryItemHyperLinkEdit1.NullText = "查看"
        Me.RepositoryItemHyperLinkEdit1.SingleClick = True
        '
        'pic1
        '
        Me.pic1.Location = New System.Drawing.Point(286, 72)
        Me.pic1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pic1.Name = "pic1"
        Me.pic1.Properties.ReadOnly = True
        Me.pic1.Properties.ShowMenu = False
        Me.pic1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pic1.Size = New System.Drawing.Size(296, 294)
        Me.pic1.TabIndex = 251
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
        Me.CGridControl1.ShowRowNumber = False
        Me.CGridControl1.Size = New System.Drawing.Size(268, 294)
        Me.CGridControl1.TabIndex = 250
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
        Me.GridView4.ViewCaption = "司机档案"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "序号"
        Me.GridColumn1.FieldName = "SEQ_NO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 55
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "文件名"
        Me.GridColumn35.FieldName = "NAME"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 1
        Me.GridColumn35.Width = 152
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "双击查看"
        Me.GridColumn36.ColumnEdit = Me.RepositoryItemHyperLinkEdit1
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.AllowEdit = False
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 2
        Me.GridColumn36.Width = 65
        '
        'CButton3
        '
        Me.CButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton3.Location = New System.Drawing.Point(144, 39)
        Me.CButton3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton3.Name = "CButton3"
        Me.CButton3.Size = New System.Drawing.Size(77, 26)
        Me.CButton3.TabIndex = 248
        Me.CButton3.Text = "删除"
        '
        'CButton2
        '
        Me.CButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton2.Location = New System.Drawing.Point(12, 39)
        Me.CButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton2.Name = "CButton2"
        Me.CButton2.Size = New System.Drawing.Size(60, 26)
        Me.CButton2.TabIndex = 249
        Me.CButton2.Text = "上传附件"
        '
        'edtCTvin
        '
        Me.edtCTvin.EnterMoveNextControl = True
        Me.edtCTvin.Location = New System.Drawing.Point(701, 4)
        Me.edtCTvin.Margin = New System.Windows.Forms.Padding(2)
        Me.edtCTvin.Name = "edtCTvin"
        Me.edtCTvin.Properties.ReadOnly = True
        Me.edtCTvin.Size = New System.Drawing.Size(184, 21)
        Me.edtCTvin.TabIndex = 252
        Me.edtCTvin.Tag = "S_DRIVER.DRIVER_NAME"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(594, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 26)
        Me.Label4.TabIndex = 259
        Me.Label4.Text = "驾驶员"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit2
        '
        Me.CTextEdit2.EnterMoveNextControl = True
        Me.CTextEdit2.Location = New System.Drawing.Point(701, 34)
        Me.CTextEdit2.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit2.Name = "CTextEdit2"
        Me.CTextEdit2.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit2.TabIndex = 278
        Me.CTextEdit2.Tag = "S_DRIVER.TEL"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(594, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 26)
        Me.Label14.TabIndex = 279
        Me.Label14.Text = "联系方式"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit4
        '
        Me.CTextEdit4.EnterMoveNextControl = True
        Me.CTextEdit4.Location = New System.Drawing.Point(701, 126)
        Me.CTextEdit4.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit4.Name = "CTextEdit4"
        Me.CTextEdit4.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit4.TabIndex = 283
        Me.CTextEdit4.Tag = "S_DRIVER.IDCARD_NO"
        '
        'CTextEdit6
        '
        Me.CTextEdit6.EnterMoveNextControl = True
        Me.CTextEdit6.Location = New System.Drawing.Point(701, 308)
        Me.CTextEdit6.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit6.Name = "CTextEdit6"
        Me.CTextEdit6.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit6.TabIndex = 281
        Me.CTextEdit6.Tag = "S_DRIVER.GJJ_NO"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(594, 186)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 26)
        Me.Label15.TabIndex = 288
        Me.Label15.Text = "入职日期"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(594, 156)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 26)
        Me.Label16.TabIndex = 289
        Me.Label16.Text = "住所"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(594, 65)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 26)
        Me.Label17.TabIndex = 287
        Me.Label17.Text = "性别"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(594, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 26)
        Me.Label18.TabIndex = 285
        Me.Label18.Text = "身份证号"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(594, 308)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 26)
        Me.Label19.TabIndex = 286
        Me.Label19.Text = "公积金账号"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(594, 217)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 26)
        Me.Label3.TabIndex = 293
        Me.Label3.Text = "是否在职"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtGMDate
        '
        Me.edtGMDate.EditValue = Nothing
        Me.edtGMDate.EnterMoveNextControl = True
        Me.edtGMDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.edtGMDate.Location = New System.Drawing.Point(701, 247)
        Me.edtGMDate.Margin = New System.Windows.Forms.Padding(2)
        Me.edtGMDate.Name = "edtGMDate"
        Me.edtGMDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtGMDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtGMDate.Size = New System.Drawing.Size(184, 21)
        Me.edtGMDate.TabIndex = 294
        Me.edtGMDate.Tag = "S_DRIVER.CON_FROM"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(594, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 26)
        Me.Label5.TabIndex = 295
        Me.Label5.Text = "劳动合同起始日"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtXSZDate
        '
        Me.edtXSZDate.EditValue = Nothing
        Me.edtXSZDate.EnterMoveNextControl = True
        Me.edtXSZDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.edtXSZDate.Location = New System.Drawing.Point(701, 277)
        Me.edtXSZDate.Margin = New System.Windows.Forms.Padding(2)
        Me.edtXSZDate.Name = "edtXSZDate"
        Me.edtXSZDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtXSZDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtXSZDate.Size = New System.Drawing.Size(184, 21)
        Me.edtXSZDate.TabIndex = 296
        Me.edtXSZDate.Tag = "S_DRIVER.CON_TO"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(594, 277)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 26)
        Me.Label6.TabIndex = 297
        Me.Label6.Text = "劳动合同到期日"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit1
        '
        Me.CDateEdit1.EditValue = Nothing
        Me.CDateEdit1.EnterMoveNextControl = True
        Me.CDateEdit1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit1.Location = New System.Drawing.Point(1004, 4)
        Me.CDateEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit1.Name = "CDateEdit1"
        Me.CDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit1.Size = New System.Drawing.Size(111, 21)
        Me.CDateEdit1.TabIndex = 298
        Me.CDateEdit1.Tag = "S_DRIVER.LIS_TO"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(897, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 26)
        Me.Label7.TabIndex = 299
        Me.Label7.Text = "驾驶证到期日"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit3
        '
        Me.CDateEdit3.EditValue = Nothing
        Me.CDateEdit3.EnterMoveNextControl = True
        Me.CDateEdit3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit3.Location = New System.Drawing.Point(1004, 34)
        Me.CDateEdit3.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit3.Name = "CDateEdit3"
        Me.CDateEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit3.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit3.Size = New System.Drawing.Size(184, 21)
        Me.CDateEdit3.TabIndex = 300
        Me.CDateEdit3.Tag = "S_DRIVER.CER_TO"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(897, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 26)
        Me.Label8.TabIndex = 301
        Me.Label8.Text = "资格证到期日"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(897, 186)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(102, 26)
        Me.Label20.TabIndex = 310
        Me.Label20.Text = "社保起缴月份"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(897, 247)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(102, 26)
        Me.Label28.TabIndex = 313
        Me.Label28.Text = "社保截止月份"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(897, 217)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(102, 26)
        Me.Label25.TabIndex = 309
        Me.Label25.Text = "离职日期"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit6
        '
        Me.CDateEdit6.EditValue = Nothing
        Me.CDateEdit6.EnterMoveNextControl = True
        Me.CDateEdit6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit6.Location = New System.Drawing.Point(1004, 217)
        Me.CDateEdit6.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit6.Name = "CDateEdit6"
        Me.CDateEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit6.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit6.Size = New System.Drawing.Size(184, 21)
        Me.CDateEdit6.TabIndex = 303
        Me.CDateEdit6.Tag = "S_DRIVER.OUT_DATE"
        '
        'CCancelButton1
        '
        Me.CCancelButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CCancelButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CCancelButton1.Image = CType(resources.GetObject("CCancelButton1.Image"), System.Drawing.Image)
        Me.CCancelButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CCancelButton1.Location = New System.Drawing.Point(1103, 607)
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
        Me.CSaveButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CSaveButton1.Location = New System.Drawing.Point(1008, 607)
        Me.CSaveButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CSaveButton1.Name = "CSaveButton1"
        Me.CSaveButton1.Size = New System.Drawing.Size(80, 36)
        Me.CSaveButton1.TabIndex = 316
        Me.CSaveButton1.Text = "保存(&S)"
        '
        'CComboBoxEdit8
        '
        Me.CComboBoxEdit8.EditValue = ""
        Me.CComboBoxEdit8.EnterMoveNextControl = True
        Me.CComboBoxEdit8.Location = New System.Drawing.Point(701, 65)
        Me.CComboBoxEdit8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CComboBoxEdit8.Name = "CComboBoxEdit8"
        Me.CComboBoxEdit8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CComboBoxEdit8.Properties.Items.AddRange(New Object() {"男", "女"})
        Me.CComboBoxEdit8.Size = New System.Drawing.Size(70, 21)
        Me.CComboBoxEdit8.TabIndex = 318
        Me.CComboBoxEdit8.Tag = "S_DRIVER.GENDER"
        Me.CComboBoxEdit8.TypeCode = ""
        '
        'CTextEdit5
        '
        Me.CTextEdit5.EnterMoveNextControl = True
        Me.CTextEdit5.Location = New System.Drawing.Point(701, 156)
        Me.CTextEdit5.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit5.Name = "CTextEdit5"
        Me.CTextEdit5.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit5.TabIndex = 319
        Me.CTextEdit5.Tag = "S_DRIVER.HOSE"
        '
        'CDateEdit2
        '
        Me.CDateEdit2.EditValue = Nothing
        Me.CDateEdit2.EnterMoveNextControl = True
        Me.CDateEdit2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit2.Location = New System.Drawing.Point(701, 186)
        Me.CDateEdit2.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit2.Name = "CDateEdit2"
        Me.CDateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit2.Size = New System.Drawing.Size(184, 21)
        Me.CDateEdit2.TabIndex = 294
        Me.CDateEdit2.Tag = "S_DRIVER.IN_DATE"
        '
        'CComboBoxEdit1
        '
        Me.CComboBoxEdit1.EditValue = ""
        Me.CComboBoxEdit1.EnterMoveNextControl = True
        Me.CComboBoxEdit1.Location = New System.Drawing.Point(701, 217)
        Me.CComboBoxEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CComboBoxEdit1.Name = "CComboBoxEdit1"
        Me.CComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CComboBoxEdit1.Properties.Items.AddRange(New Object() {"是", "否"})
        Me.CComboBoxEdit1.Size = New System.Drawing.Size(70, 21)
        Me.CComboBoxEdit1.TabIndex = 318
        Me.CComboBoxEdit1.Tag = "S_DRIVER.B_ZAIZHI"
        Me.CComboBoxEdit1.TypeCode = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(594, 338)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 26)
        Me.Label1.TabIndex = 286
        Me.Label1.Text = "社保缴纳地"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit1
        '
        Me.CTextEdit1.EnterMoveNextControl = True
        Me.CTextEdit1.Location = New System.Drawing.Point(701, 338)
        Me.CTextEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit1.Name = "CTextEdit1"
        Me.CTextEdit1.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit1.TabIndex = 281
        Me.CTextEdit1.Tag = "S_DRIVER.SB_ADDR"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(897, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 26)
        Me.Label2.TabIndex = 301
        Me.Label2.Text = "雇主险购买日期"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit10
        '
        Me.CDateEdit10.EditValue = Nothing
        Me.CDateEdit10.EnterMoveNextControl = True
        Me.CDateEdit10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit10.Location = New System.Drawing.Point(1004, 65)
        Me.CDateEdit10.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit10.Name = "CDateEdit10"
        Me.CDateEdit10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit10.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit10.Size = New System.Drawing.Size(184, 21)
        Me.CDateEdit10.TabIndex = 300
        Me.CDateEdit10.Tag = "S_DRIVER.GZX_FROM"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(897, 95)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(102, 26)
        Me.Label30.TabIndex = 301
        Me.Label30.Text = "雇主险退保日期"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit11
        '
        Me.CDateEdit11.EditValue = Nothing
        Me.CDateEdit11.EnterMoveNextControl = True
        Me.CDateEdit11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit11.Location = New System.Drawing.Point(1004, 95)
        Me.CDateEdit11.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit11.Name = "CDateEdit11"
        Me.CDateEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit11.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit11.Size = New System.Drawing.Size(184, 21)
        Me.CDateEdit11.TabIndex = 300
        Me.CDateEdit11.Tag = "S_DRIVER.GZX_TO"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(897, 126)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(102, 26)
        Me.Label31.TabIndex = 301
        Me.Label31.Text = "意外险购买日期"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit12
        '
        Me.CDateEdit12.EditValue = Nothing
        Me.CDateEdit12.EnterMoveNextControl = True
        Me.CDateEdit12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit12.Location = New System.Drawing.Point(1004, 126)
        Me.CDateEdit12.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit12.Name = "CDateEdit12"
        Me.CDateEdit12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit12.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit12.Size = New System.Drawing.Size(184, 21)
        Me.CDateEdit12.TabIndex = 300
        Me.CDateEdit12.Tag = "S_DRIVER.YWX_FROM"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(897, 156)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(102, 26)
        Me.Label32.TabIndex = 301
        Me.Label32.Text = "意外险退保日期"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit13
        '
        Me.CDateEdit13.EditValue = Nothing
        Me.CDateEdit13.EnterMoveNextControl = True
        Me.CDateEdit13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit13.Location = New System.Drawing.Point(1004, 156)
        Me.CDateEdit13.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit13.Name = "CDateEdit13"
        Me.CDateEdit13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit13.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit13.Size = New System.Drawing.Size(184, 21)
        Me.CDateEdit13.TabIndex = 300
        Me.CDateEdit13.Tag = "S_DRIVER.YWX_TO"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(897, 277)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 26)
        Me.Label9.TabIndex = 285
        Me.Label9.Text = "开户行"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit3
        '
        Me.CTextEdit3.EnterMoveNextControl = True
        Me.CTextEdit3.Location = New System.Drawing.Point(1004, 277)
        Me.CTextEdit3.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit3.Name = "CTextEdit3"
        Me.CTextEdit3.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit3.TabIndex = 283
        Me.CTextEdit3.Tag = "S_DRIVER.BANK"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(897, 308)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 26)
        Me.Label10.TabIndex = 285
        Me.Label10.Text = "银行卡号"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit7
        '
        Me.CTextEdit7.EnterMoveNextControl = True
        Me.CTextEdit7.Location = New System.Drawing.Point(1004, 308)
        Me.CTextEdit7.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit7.Name = "CTextEdit7"
        Me.CTextEdit7.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit7.TabIndex = 283
        Me.CTextEdit7.Tag = "S_DRIVER.ACCOUNT_NO"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(897, 338)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 26)
        Me.Label11.TabIndex = 285
        Me.Label11.Text = "备注"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit8
        '
        Me.CTextEdit8.EnterMoveNextControl = True
        Me.CTextEdit8.Location = New System.Drawing.Point(1004, 338)
        Me.CTextEdit8.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit8.Name = "CTextEdit8"
        Me.CTextEdit8.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit8.TabIndex = 283
        Me.CTextEdit8.Tag = "S_DRIVER.REMARK"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(594, 95)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 26)
        Me.Label12.TabIndex = 285
        Me.Label12.Text = "准驾车型"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit9
        '
        Me.CTextEdit9.EnterMoveNextControl = True
        Me.CTextEdit9.Location = New System.Drawing.Point(701, 95)
        Me.CTextEdit9.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit9.Name = "CTextEdit9"
        Me.CTextEdit9.Size = New System.Drawing.Size(184, 21)
        Me.CTextEdit9.TabIndex = 283
        Me.CTextEdit9.Tag = "S_DRIVER.VEHICLE_TYPE"
        '
        'CButton1
        '
        Me.CButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton1.Location = New System.Drawing.Point(78, 6)
        Me.CButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton1.Name = "CButton1"
        Me.CButton1.Size = New System.Drawing.Size(60, 26)
        Me.CButton1.TabIndex = 320
        Me.CButton1.Text = "替换附件"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(1004, 186)
        Me.DateEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.DisplayFormat.FormatString = "y"
        Me.DateEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit1.Properties.EditFormat.FormatString = "y"
        Me.DateEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit1.Properties.Mask.EditMask = "y"
        Me.DateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Size = New System.Drawing.Size(184, 21)
        Me.DateEdit1.TabIndex = 321
        Me.DateEdit1.Tag = "S_DRIVER.SB_FROM"
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(1004, 247)
        Me.DateEdit2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.DisplayFormat.FormatString = "y"
        Me.DateEdit2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit2.Properties.EditFormat.FormatString = "y"
        Me.DateEdit2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit2.Properties.Mask.EditMask = "y"
        Me.DateEdit2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit2.Size = New System.Drawing.Size(184, 21)
        Me.DateEdit2.TabIndex = 321
        Me.DateEdit2.Tag = "S_DRIVER.SB_TO"
        '
        'chkAllCheck
        '
        Me.chkAllCheck.EnterMoveNextControl = True
        Me.chkAllCheck.Location = New System.Drawing.Point(1120, 5)
        Me.chkAllCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAllCheck.Name = "chkAllCheck"
        Me.chkAllCheck.Properties.Caption = "长期有效"
        Me.chkAllCheck.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.chkAllCheck.Properties.ValueChecked = "是"
        Me.chkAllCheck.Properties.ValueUnchecked = ""
        Me.chkAllCheck.Size = New System.Drawing.Size(75, 19)
        Me.chkAllCheck.TabIndex = 322
        Me.chkAllCheck.Tag = "S_DRIVER.B_LIS_LONG"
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
        'CButton5
        '
        Me.CButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton5.Location = New System.Drawing.Point(78, 39)
        Me.CButton5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton5.Name = "CButton5"
        Me.CButton5.Size = New System.Drawing.Size(60, 26)
        Me.CButton5.TabIndex = 324
        Me.CButton5.Text = "全部下载"
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Location = New System.Drawing.Point(144, 6)
        Me.DropDownButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.Size = New System.Drawing.Size(77, 26)
        Me.DropDownButton1.TabIndex = 325
        Me.DropDownButton1.Text = "识别图片"
        '
        'cm
        '
        Me.cm.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miZhu, Me.MenuItem2})
        '
        'miZhu
        '
        Me.miZhu.Index = 0
        Me.miZhu.Text = "驾驶证主页"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "银行卡"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 373)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage2
        Me.XtraTabControl1.Size = New System.Drawing.Size(1180, 222)
        Me.XtraTabControl1.TabIndex = 326
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        Me.XtraTabControl1.TabPageWidth = 120
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.grdList1)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1172, 193)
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
        Me.grdList1.Size = New System.Drawing.Size(1166, 180)
        Me.grdList1.TabIndex = 1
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
        Me.XtraTabPage3.Size = New System.Drawing.Size(1172, 193)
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
        Me.grdList2.Size = New System.Drawing.Size(1251, 419)
        Me.grdList2.TabIndex = 2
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
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.grdList3)
        Me.XtraTabPage4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1172, 193)
        Me.XtraTabPage4.Text = "培训记录"
        '
        'grdList3
        '
        Me.grdList3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdList3.BizType = "培训记录"
        Me.grdList3.CanExport = True
        Me.grdList3.CanF1Copy = False
        Me.grdList3.CanPrint = False
        Me.grdList3.Location = New System.Drawing.Point(3, 4)
        Me.grdList3.MainView = Me.GridView8
        Me.grdList3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdList3.Name = "grdList3"
        Me.grdList3.QuickUpdateView = False
        Me.grdList3.ShowRowNumber = True
        Me.grdList3.Size = New System.Drawing.Size(1251, 419)
        Me.grdList3.TabIndex = 2
        Me.grdList3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView8, Me.GridView9})
        '
        'GridView8
        '
        Me.GridView8.GridControl = Me.grdList3
        Me.GridView8.IndicatorWidth = 40
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsBehavior.Editable = False
        Me.GridView8.OptionsPrint.AutoWidth = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'GridView9
        '
        Me.GridView9.GridControl = Me.grdList3
        Me.GridView9.Name = "GridView9"
        '
        'GridView6
        '
        Me.GridView6.IndicatorWidth = 40
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsPrint.AutoWidth = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'GridView7
        '
        Me.GridView7.Name = "GridView7"
        '
        'frmDriverEdit
        '
        Me.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1206, 658)
        Me.Controls.Add(Me.CGridControl1)
        Me.Controls.Add(Me.DropDownButton1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.CButton3)
        Me.Controls.Add(Me.chkAllCheck)
        Me.Controls.Add(Me.CButton5)
        Me.Controls.Add(Me.DateEdit2)
        Me.Controls.Add(Me.CButton2)
        Me.Controls.Add(Me.DateEdit1)
        Me.Controls.Add(Me.CButton4)
        Me.Controls.Add(Me.CTextEdit5)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.CComboBoxEdit1)
        Me.Controls.Add(Me.CButton1)
        Me.Controls.Add(Me.CComboBoxEdit8)
        Me.Controls.Add(Me.CCancelButton1)
        Me.Controls.Add(Me.CSaveButton1)
        Me.Controls.Add(Me.CDateEdit6)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.CDateEdit13)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.CDateEdit12)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.CDateEdit11)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.CDateEdit10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CDateEdit3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CDateEdit1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.edtXSZDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CDateEdit2)
        Me.Controls.Add(Me.edtGMDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CTextEdit8)
        Me.Controls.Add(Me.CTextEdit7)
        Me.Controls.Add(Me.CTextEdit9)
        Me.Controls.Add(Me.CTextEdit3)
        Me.Controls.Add(Me.CTextEdit4)
        Me.Controls.Add(Me.CTextEdit1)
        Me.Controls.Add(Me.CTextEdit6)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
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
        Me.Name = "frmDriverEdit"
        Me.Tag = ""
        Me.Text = "司机明细"
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtCTvin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtGMDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtGMDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtXSZDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtXSZDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CComboBoxEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit10.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit11.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit12.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit13.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.grdList3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pic1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CGridControl1 As TMS.GUI.Control.CGridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CButton3 As TMS.GUI.Control.CButton
    Friend WithEvents CButton2 As TMS.GUI.Control.CButton
    Friend WithEvents edtCTvin As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit2 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit4 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CTextEdit6 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents edtGMDate As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents edtXSZDate As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit1 As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit3 As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit6 As TMS.GUI.Control.CDateEdit
    Friend WithEvents CCancelButton1 As TMS.GUI.Control.CCancelButton
    Friend WithEvents CSaveButton1 As TMS.GUI.Control.CSaveButton
    Friend WithEvents CComboBoxEdit8 As TMS.GUI.Control.CComboBoxEdit
    Friend WithEvents CTextEdit5 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CDateEdit2 As TMS.GUI.Control.CDateEdit
    Friend WithEvents CComboBoxEdit1 As TMS.GUI.Control.CComboBoxEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit1 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit10 As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit11 As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit12 As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit13 As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit3 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit7 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit8 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit9 As TMS.GUI.Control.CTextEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CButton1 As TMS.GUI.Control.CButton
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkAllCheck As TMS.GUI.Control.CCheckEdit
    Friend WithEvents CButton4 As TMS.GUI.Control.CButton
    Friend WithEvents CButton5 As TMS.GUI.Control.CButton
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents DropDownButton1 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents cm As System.Windows.Forms.ContextMenu
    Friend WithEvents miZhu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdList1 As TMS.GUI.Control.CGridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdList2 As TMS.GUI.Control.CGridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdList3 As TMS.GUI.Control.CGridControl
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
