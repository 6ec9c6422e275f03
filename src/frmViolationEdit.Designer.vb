<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViolationEdit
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
        Me.components = New System.ComponentModel.Container
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
        Me.pic1 = New DevExpress.XtraEditors.PictureEdit
        Me.CGridControl1 = New TMS.GUI.Control.CGridControl(Me.components)
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CButton3 = New TMS.GUI.Control.CButton
        Me.CButton2 = New TMS.GUI.Control.CButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.CTextEdit2 = New TMS.GUI.Control.CTextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.CDateEdit3 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.CCancelButton1 = New TMS.GUI.Control.CCancelButton
        Me.CSaveButton1 = New TMS.GUI.Control.CSaveButton
        Me.CComboBoxEdit8 = New TMS.GUI.Control.CComboBoxEdit
        Me.CButton1 = New TMS.GUI.Control.CButton
        Me.CButton5 = New TMS.GUI.Control.CButton
        Me.cm = New System.Windows.Forms.ContextMenu
        Me.miZhu = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.CTextEdit11 = New TMS.GUI.Control.CTextEdit
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.CTextEdit17 = New TMS.GUI.Control.CTextEdit
        Me.Label33 = New System.Windows.Forms.Label
        Me.CTextEdit18 = New TMS.GUI.Control.CTextEdit
        Me.edtTruckNo = New TMS.GUI.Control.CComboBoxEdit
        Me.edtDriver = New TMS.GUI.Control.CComboBoxEdit
        Me.CTextEdit1 = New TMS.GUI.Control.CTextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.CTextEdit4 = New TMS.GUI.Control.CTextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.CTextEdit5 = New TMS.GUI.Control.CTextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.CTextEdit6 = New TMS.GUI.Control.CTextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.CTextEdit7 = New TMS.GUI.Control.CTextEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.CTextEdit8 = New TMS.GUI.Control.CTextEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.CTextEdit3 = New TMS.GUI.Control.CTextEdit
        Me.CPrintButton1 = New TMS.GUI.Control.CPrintButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.CDateEdit1 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.CTextEdit9 = New TMS.GUI.Control.CTextEdit
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CComboBoxEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtTruckNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtDriver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pic1.Location = New System.Drawing.Point(357, 243)
        Me.pic1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pic1.Name = "pic1"
        Me.pic1.Properties.ReadOnly = True
        Me.pic1.Properties.ShowMenu = False
        Me.pic1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pic1.Size = New System.Drawing.Size(296, 261)
        Me.pic1.TabIndex = 251
        '
        'CGridControl1
        '
        Me.CGridControl1.BizType = ""
        Me.CGridControl1.CanExport = True
        Me.CGridControl1.CanF1Copy = False
        Me.CGridControl1.CanPrint = False
        Me.CGridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CGridControl1.Location = New System.Drawing.Point(43, 280)
        Me.CGridControl1.MainView = Me.GridView4
        Me.CGridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CGridControl1.Name = "CGridControl1"
        Me.CGridControl1.QuickUpdateView = False
        Me.CGridControl1.ShowRowNumber = False
        Me.CGridControl1.Size = New System.Drawing.Size(308, 224)
        Me.CGridControl1.TabIndex = 250
        Me.CGridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.FocusedRow.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView4.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView4.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView4.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView4.Appearance.Row.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView4.Appearance.Row.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.GridView4.Appearance.Row.Options.UseFont = True
        Me.GridView4.Appearance.Row.Options.UseForeColor = True
        Me.GridView4.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn35, Me.GridColumn36})
        Me.GridView4.GridControl = Me.CGridControl1
        Me.GridView4.GroupRowHeight = 28
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsPrint.AutoWidth = False
        Me.GridView4.OptionsView.EnableAppearanceOddRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowViewCaption = True
        Me.GridView4.RowHeight = 28
        Me.GridView4.ViewCaption = "事故相关文件"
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
        Me.CButton3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton3.Appearance.Options.UseBackColor = True
        Me.CButton3.Appearance.Options.UseBorderColor = True
        Me.CButton3.Appearance.Options.UseForeColor = True
        Me.CButton3.ButtonColor = TMS.GUI.Control.buttonColor.Normal
        Me.CButton3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton3.Location = New System.Drawing.Point(280, 243)
        Me.CButton3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton3.Name = "CButton3"
        Me.CButton3.Size = New System.Drawing.Size(71, 26)
        Me.CButton3.TabIndex = 248
        Me.CButton3.Text = "删除"
        '
        'CButton2
        '
        Me.CButton2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton2.Appearance.Options.UseBackColor = True
        Me.CButton2.Appearance.Options.UseBorderColor = True
        Me.CButton2.Appearance.Options.UseForeColor = True
        Me.CButton2.ButtonColor = TMS.GUI.Control.buttonColor.Normal
        Me.CButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton2.Location = New System.Drawing.Point(43, 243)
        Me.CButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton2.Name = "CButton2"
        Me.CButton2.Size = New System.Drawing.Size(73, 26)
        Me.CButton2.TabIndex = 249
        Me.CButton2.Text = "上传附件"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(362, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 26)
        Me.Label4.TabIndex = 259
        Me.Label4.Text = "违法时间"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit2
        '
        Me.CTextEdit2.EnterMoveNextControl = True
        Me.CTextEdit2.Location = New System.Drawing.Point(147, 10)
        Me.CTextEdit2.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit2.Name = "CTextEdit2"
        Me.CTextEdit2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit2.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit2.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit2.TabIndex = 278
        Me.CTextEdit2.Tag = "IFM_VIOLATION.DECISION_NO"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(40, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 26)
        Me.Label14.TabIndex = 279
        Me.Label14.Text = "决定书编号"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit3
        '
        Me.CDateEdit3.EditValue = Nothing
        Me.CDateEdit3.EnterMoveNextControl = True
        Me.CDateEdit3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit3.Location = New System.Drawing.Point(469, 60)
        Me.CDateEdit3.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit3.Name = "CDateEdit3"
        Me.CDateEdit3.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CDateEdit3.Properties.Appearance.Options.UseForeColor = True
        Me.CDateEdit3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CDateEdit3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CDateEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CDateEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit3.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.CDateEdit3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CDateEdit3.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.CDateEdit3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CDateEdit3.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.CDateEdit3.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CDateEdit3.Size = New System.Drawing.Size(184, 23)
        Me.CDateEdit3.TabIndex = 300
        Me.CDateEdit3.Tag = "IFM_VIOLATION.VIOLATION_DATE"
        '
        'CCancelButton1
        '
        Me.CCancelButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CCancelButton1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CCancelButton1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CCancelButton1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CCancelButton1.Appearance.Options.UseBackColor = True
        Me.CCancelButton1.Appearance.Options.UseBorderColor = True
        Me.CCancelButton1.Appearance.Options.UseForeColor = True
        Me.CCancelButton1.ButtonColor = TMS.GUI.Control.buttonColor.Normal
        Me.CCancelButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CCancelButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CCancelButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CCancelButton1.Location = New System.Drawing.Point(564, 517)
        Me.CCancelButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CCancelButton1.Name = "CCancelButton1"
        Me.CCancelButton1.Size = New System.Drawing.Size(80, 36)
        Me.CCancelButton1.TabIndex = 317
        Me.CCancelButton1.Text = "取消(&C)"
        '
        'CSaveButton1
        '
        Me.CSaveButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CSaveButton1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CSaveButton1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CSaveButton1.Appearance.ForeColor = System.Drawing.Color.White
        Me.CSaveButton1.Appearance.Options.UseBackColor = True
        Me.CSaveButton1.Appearance.Options.UseBorderColor = True
        Me.CSaveButton1.Appearance.Options.UseForeColor = True
        Me.CSaveButton1.ButtonColor = TMS.GUI.Control.buttonColor.Primary
        Me.CSaveButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CSaveButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CSaveButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CSaveButton1.Location = New System.Drawing.Point(469, 517)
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
        Me.CComboBoxEdit8.Location = New System.Drawing.Point(469, 161)
        Me.CComboBoxEdit8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CComboBoxEdit8.Name = "CComboBoxEdit8"
        Me.CComboBoxEdit8.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CComboBoxEdit8.Properties.Appearance.Options.UseForeColor = True
        Me.CComboBoxEdit8.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CComboBoxEdit8.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CComboBoxEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CComboBoxEdit8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CComboBoxEdit8.Properties.Items.AddRange(New Object() {"是", "否"})
        Me.CComboBoxEdit8.Size = New System.Drawing.Size(184, 23)
        Me.CComboBoxEdit8.TabIndex = 318
        Me.CComboBoxEdit8.Tag = "IFM_VIOLATION.B_SOLVE"
        Me.CComboBoxEdit8.TypeCode = ""
        '
        'CButton1
        '
        Me.CButton1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton1.Appearance.Options.UseBackColor = True
        Me.CButton1.Appearance.Options.UseBorderColor = True
        Me.CButton1.Appearance.Options.UseForeColor = True
        Me.CButton1.ButtonColor = TMS.GUI.Control.buttonColor.Normal
        Me.CButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton1.Location = New System.Drawing.Point(122, 243)
        Me.CButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton1.Name = "CButton1"
        Me.CButton1.Size = New System.Drawing.Size(73, 26)
        Me.CButton1.TabIndex = 320
        Me.CButton1.Text = "替换附件"
        '
        'CButton5
        '
        Me.CButton5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton5.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton5.Appearance.Options.UseBackColor = True
        Me.CButton5.Appearance.Options.UseBorderColor = True
        Me.CButton5.Appearance.Options.UseForeColor = True
        Me.CButton5.ButtonColor = TMS.GUI.Control.buttonColor.Normal
        Me.CButton5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton5.Location = New System.Drawing.Point(201, 243)
        Me.CButton5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton5.Name = "CButton5"
        Me.CButton5.Size = New System.Drawing.Size(73, 26)
        Me.CButton5.TabIndex = 324
        Me.CButton5.Text = "全部下载"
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
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(362, 158)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 26)
        Me.Label13.TabIndex = 279
        Me.Label13.Text = "是否处理"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(40, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 26)
        Me.Label21.TabIndex = 279
        Me.Label21.Text = "驾驶车型"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit11
        '
        Me.CTextEdit11.EnterMoveNextControl = True
        Me.CTextEdit11.Location = New System.Drawing.Point(147, 35)
        Me.CTextEdit11.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit11.Name = "CTextEdit11"
        Me.CTextEdit11.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit11.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit11.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit11.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit11.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit11.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit11.TabIndex = 278
        Me.CTextEdit11.Tag = "IFM_VIOLATION.TRUCK_TYPE"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(362, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 26)
        Me.Label22.TabIndex = 279
        Me.Label22.Text = "车牌号/后挂"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(362, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 26)
        Me.Label24.TabIndex = 279
        Me.Label24.Text = "驾驶员"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(40, 108)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(102, 26)
        Me.Label29.TabIndex = 279
        Me.Label29.Text = "违法地址"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit17
        '
        Me.CTextEdit17.EnterMoveNextControl = True
        Me.CTextEdit17.Location = New System.Drawing.Point(147, 111)
        Me.CTextEdit17.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit17.Name = "CTextEdit17"
        Me.CTextEdit17.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit17.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit17.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit17.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit17.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit17.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit17.TabIndex = 278
        Me.CTextEdit17.Tag = "IFM_VIOLATION.VIOLATION_LOCATION"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(362, 133)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(79, 26)
        Me.Label33.TabIndex = 279
        Me.Label33.Text = "扣分"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit18
        '
        Me.CTextEdit18.EnterMoveNextControl = True
        Me.CTextEdit18.Location = New System.Drawing.Point(469, 136)
        Me.CTextEdit18.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit18.Name = "CTextEdit18"
        Me.CTextEdit18.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit18.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit18.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit18.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit18.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit18.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CTextEdit18.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CTextEdit18.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit18.TabIndex = 278
        Me.CTextEdit18.Tag = "IFM_VIOLATION.SCORE"
        '
        'edtTruckNo
        '
        Me.edtTruckNo.EditValue = ""
        Me.edtTruckNo.EnterMoveNextControl = True
        Me.edtTruckNo.Location = New System.Drawing.Point(469, 35)
        Me.edtTruckNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edtTruckNo.Name = "edtTruckNo"
        Me.edtTruckNo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtTruckNo.Properties.Appearance.Options.UseForeColor = True
        Me.edtTruckNo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtTruckNo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtTruckNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtTruckNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtTruckNo.Size = New System.Drawing.Size(184, 23)
        Me.edtTruckNo.TabIndex = 318
        Me.edtTruckNo.Tag = "IFM_VIOLATION.TRUCK_NO"
        Me.edtTruckNo.TypeCode = ""
        '
        'edtDriver
        '
        Me.edtDriver.EditValue = ""
        Me.edtDriver.EnterMoveNextControl = True
        Me.edtDriver.Location = New System.Drawing.Point(469, 10)
        Me.edtDriver.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edtDriver.Name = "edtDriver"
        Me.edtDriver.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtDriver.Properties.Appearance.Options.UseForeColor = True
        Me.edtDriver.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtDriver.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtDriver.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtDriver.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtDriver.Size = New System.Drawing.Size(184, 23)
        Me.edtDriver.TabIndex = 318
        Me.edtDriver.Tag = "IFM_VIOLATION.DRIVER"
        Me.edtDriver.TypeCode = ""
        '
        'CTextEdit1
        '
        Me.CTextEdit1.EnterMoveNextControl = True
        Me.CTextEdit1.Location = New System.Drawing.Point(147, 86)
        Me.CTextEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit1.Name = "CTextEdit1"
        Me.CTextEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit1.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit1.TabIndex = 278
        Me.CTextEdit1.Tag = "IFM_VIOLATION.VIOLATION_CODE"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(39, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 26)
        Me.Label2.TabIndex = 279
        Me.Label2.Text = "违法代码"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit4
        '
        Me.CTextEdit4.EnterMoveNextControl = True
        Me.CTextEdit4.Location = New System.Drawing.Point(469, 86)
        Me.CTextEdit4.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit4.Name = "CTextEdit4"
        Me.CTextEdit4.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit4.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CTextEdit4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CTextEdit4.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit4.TabIndex = 278
        Me.CTextEdit4.Tag = "IFM_VIOLATION.VIOLATION_COUNT"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(361, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 26)
        Me.Label5.TabIndex = 279
        Me.Label5.Text = "次数"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit5
        '
        Me.CTextEdit5.EnterMoveNextControl = True
        Me.CTextEdit5.Location = New System.Drawing.Point(469, 111)
        Me.CTextEdit5.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit5.Name = "CTextEdit5"
        Me.CTextEdit5.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit5.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit5.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit5.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit5.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit5.TabIndex = 278
        Me.CTextEdit5.Tag = "IFM_VIOLATION.VIOLATION_BEHAVIOR"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(361, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 26)
        Me.Label6.TabIndex = 279
        Me.Label6.Text = "违法行为"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit6
        '
        Me.CTextEdit6.EnterMoveNextControl = True
        Me.CTextEdit6.Location = New System.Drawing.Point(147, 161)
        Me.CTextEdit6.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit6.Name = "CTextEdit6"
        Me.CTextEdit6.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit6.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit6.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit6.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit6.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit6.TabIndex = 278
        Me.CTextEdit6.Tag = "IFM_VIOLATION.IDEN_RESULT"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(39, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 26)
        Me.Label7.TabIndex = 279
        Me.Label7.Text = "鉴定结果"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit7
        '
        Me.CTextEdit7.EnterMoveNextControl = True
        Me.CTextEdit7.Location = New System.Drawing.Point(147, 186)
        Me.CTextEdit7.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit7.Name = "CTextEdit7"
        Me.CTextEdit7.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit7.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit7.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit7.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CTextEdit7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CTextEdit7.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit7.TabIndex = 278
        Me.CTextEdit7.Tag = "IFM_VIOLATION.ACT_AMOUNT"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(39, 183)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 26)
        Me.Label8.TabIndex = 279
        Me.Label8.Text = "实际缴费"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit8
        '
        Me.CTextEdit8.EnterMoveNextControl = True
        Me.CTextEdit8.Location = New System.Drawing.Point(147, 136)
        Me.CTextEdit8.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit8.Name = "CTextEdit8"
        Me.CTextEdit8.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit8.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit8.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit8.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit8.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit8.TabIndex = 278
        Me.CTextEdit8.Tag = "IFM_VIOLATION.PUNISH"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(39, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 26)
        Me.Label9.TabIndex = 279
        Me.Label9.Text = "处罚结果"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(39, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 26)
        Me.Label12.TabIndex = 279
        Me.Label12.Text = "违章类型"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(40, 209)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 26)
        Me.Label15.TabIndex = 279
        Me.Label15.Text = "备注"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit3
        '
        Me.CTextEdit3.EnterMoveNextControl = True
        Me.CTextEdit3.Location = New System.Drawing.Point(147, 212)
        Me.CTextEdit3.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit3.Name = "CTextEdit3"
        Me.CTextEdit3.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit3.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit3.Size = New System.Drawing.Size(506, 23)
        Me.CTextEdit3.TabIndex = 278
        Me.CTextEdit3.Tag = "IFM_VIOLATION.REMARK"
        '
        'CPrintButton1
        '
        Me.CPrintButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CPrintButton1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CPrintButton1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CPrintButton1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CPrintButton1.Appearance.Options.UseBackColor = True
        Me.CPrintButton1.Appearance.Options.UseBorderColor = True
        Me.CPrintButton1.Appearance.Options.UseForeColor = True
        Me.CPrintButton1.ButtonColor = TMS.GUI.Control.buttonColor.Normal
        Me.CPrintButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CPrintButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CPrintButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CPrintButton1.Location = New System.Drawing.Point(43, 517)
        Me.CPrintButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CPrintButton1.Name = "CPrintButton1"
        Me.CPrintButton1.Size = New System.Drawing.Size(80, 36)
        Me.CPrintButton1.TabIndex = 325
        Me.CPrintButton1.Text = "打印(&P)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(362, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 26)
        Me.Label1.TabIndex = 259
        Me.Label1.Text = "处理日期"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CDateEdit1
        '
        Me.CDateEdit1.EditValue = Nothing
        Me.CDateEdit1.EnterMoveNextControl = True
        Me.CDateEdit1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit1.Location = New System.Drawing.Point(469, 186)
        Me.CDateEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit1.Name = "CDateEdit1"
        Me.CDateEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CDateEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.CDateEdit1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CDateEdit1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CDateEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit1.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.CDateEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CDateEdit1.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.CDateEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CDateEdit1.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.CDateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CDateEdit1.Size = New System.Drawing.Size(184, 23)
        Me.CDateEdit1.TabIndex = 300
        Me.CDateEdit1.Tag = "IFM_VIOLATION.SOLVE_DATE"
        '
        'CTextEdit9
        '
        Me.CTextEdit9.EnterMoveNextControl = True
        Me.CTextEdit9.Location = New System.Drawing.Point(147, 60)
        Me.CTextEdit9.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit9.Name = "CTextEdit9"
        Me.CTextEdit9.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit9.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit9.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit9.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit9.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit9.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit9.TabIndex = 278
        Me.CTextEdit9.Tag = "IFM_VIOLATION.VIOLATION_TYPE"
        '
        'frmViolationEdit
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 566)
        Me.Controls.Add(Me.CPrintButton1)
        Me.Controls.Add(Me.CGridControl1)
        Me.Controls.Add(Me.CButton3)
        Me.Controls.Add(Me.CButton5)
        Me.Controls.Add(Me.CButton2)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.CButton1)
        Me.Controls.Add(Me.edtDriver)
        Me.Controls.Add(Me.edtTruckNo)
        Me.Controls.Add(Me.CComboBoxEdit8)
        Me.Controls.Add(Me.CCancelButton1)
        Me.Controls.Add(Me.CSaveButton1)
        Me.Controls.Add(Me.CDateEdit1)
        Me.Controls.Add(Me.CDateEdit3)
        Me.Controls.Add(Me.CTextEdit3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CTextEdit18)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.CTextEdit17)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.CTextEdit11)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.CTextEdit8)
        Me.Controls.Add(Me.CTextEdit7)
        Me.Controls.Add(Me.CTextEdit6)
        Me.Controls.Add(Me.CTextEdit5)
        Me.Controls.Add(Me.CTextEdit4)
        Me.Controls.Add(Me.CTextEdit9)
        Me.Controls.Add(Me.CTextEdit1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CTextEdit2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "Lilian"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmViolationEdit"
        Me.Tag = ""
        Me.Text = "事故明细"
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CComboBoxEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtTruckNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtDriver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pic1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CGridControl1 As TMS.GUI.Control.CGridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CButton3 As TMS.GUI.Control.CButton
    Friend WithEvents CButton2 As TMS.GUI.Control.CButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit2 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit3 As TMS.GUI.Control.CDateEdit
    Friend WithEvents CCancelButton1 As TMS.GUI.Control.CCancelButton
    Friend WithEvents CSaveButton1 As TMS.GUI.Control.CSaveButton
    Friend WithEvents CComboBoxEdit8 As TMS.GUI.Control.CComboBoxEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CButton1 As TMS.GUI.Control.CButton
    Friend WithEvents CButton5 As TMS.GUI.Control.CButton
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents cm As System.Windows.Forms.ContextMenu
    Friend WithEvents miZhu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit11 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit17 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit18 As TMS.GUI.Control.CTextEdit
    Friend WithEvents edtTruckNo As TMS.GUI.Control.CComboBoxEdit
    Friend WithEvents edtDriver As TMS.GUI.Control.CComboBoxEdit
    Friend WithEvents CTextEdit1 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit4 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit5 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit6 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit7 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit8 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit3 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CPrintButton1 As TMS.GUI.Control.CPrintButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CDateEdit1 As TMS.GUI.Control.CDateEdit
    Friend WithEvents CTextEdit9 As TMS.GUI.Control.CTextEdit
End Class
