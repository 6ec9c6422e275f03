<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfficialCarsEdit
    Inherits TMS.GUI.Control.CBaseForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.edtCTvin = New TMS.GUI.Control.CTextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CTextEdit4 = New TMS.GUI.Control.CTextEdit()
        Me.CTextEdit5 = New TMS.GUI.Control.CTextEdit()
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.edtWeight = New TMS.GUI.Control.CTextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CCancelButton1 = New TMS.GUI.Control.CCancelButton()
        Me.CSaveButton1 = New TMS.GUI.Control.CSaveButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CTextEdit10 = New TMS.GUI.Control.CTextEdit()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CButton3 = New TMS.GUI.Control.CButton()
        Me.CButton1 = New TMS.GUI.Control.CButton()
        Me.CButton5 = New TMS.GUI.Control.CButton()
        Me.CButton2 = New TMS.GUI.Control.CButton()
        Me.pic1 = New DevExpress.XtraEditors.PictureEdit()
        Me.CGridControl1 = New TMS.GUI.Control.CGridControl(Me.components)
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.CTextEdit2 = New TMS.GUI.Control.CTextEdit()
        Me.CTextEdit1 = New TMS.GUI.Control.CTextEdit()
        Me.CTextEdit3 = New TMS.GUI.Control.CTextEdit()
        Me.CTextEdit21 = New TMS.GUI.Control.CTextEdit()
        Me.CTextEdit22 = New TMS.GUI.Control.CTextEdit()
        Me.CTextEdit23 = New TMS.GUI.Control.CTextEdit()
        Me.CDateEdit1 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.CDateEdit2 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.CDateEdit3 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.CTextEdit9 = New TMS.GUI.Control.CTextEdit()
        Me.CDateEdit11 = New TMS.GUI.Control.CDateEdit(Me.components)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CTextEdit11 = New TMS.GUI.Control.CTextEdit()
        CType(Me.edtCTvin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtGMDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtGMDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtXSZDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtXSZDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit11.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDateEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CTextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'edtCTvin
        '
        Me.edtCTvin.EnterMoveNextControl = True
        Me.edtCTvin.Location = New System.Drawing.Point(862, 6)
        Me.edtCTvin.Margin = New System.Windows.Forms.Padding(2)
        Me.edtCTvin.Name = "edtCTvin"
        Me.edtCTvin.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtCTvin.Properties.Appearance.Options.UseForeColor = True
        Me.edtCTvin.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtCTvin.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtCTvin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtCTvin.Size = New System.Drawing.Size(184, 23)
        Me.edtCTvin.TabIndex = 252
        Me.edtCTvin.Tag = "S_OFFICIAL_CARS.CAR_NO"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(722, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 26)
        Me.Label4.TabIndex = 259
        Me.Label4.Text = "车牌"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(722, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 26)
        Me.Label14.TabIndex = 279
        Me.Label14.Text = "车架号"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit4
        '
        Me.CTextEdit4.EnterMoveNextControl = True
        Me.CTextEdit4.Location = New System.Drawing.Point(862, 106)
        Me.CTextEdit4.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit4.Name = "CTextEdit4"
        Me.CTextEdit4.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit4.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit4.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit4.TabIndex = 283
        Me.CTextEdit4.Tag = "S_OFFICIAL_CARS.MODEL"
        '
        'CTextEdit5
        '
        Me.CTextEdit5.EnterMoveNextControl = True
        Me.CTextEdit5.Location = New System.Drawing.Point(862, 56)
        Me.CTextEdit5.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit5.Name = "CTextEdit5"
        Me.CTextEdit5.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit5.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit5.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit5.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit5.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit5.TabIndex = 280
        Me.CTextEdit5.Tag = "S_OFFICIAL_CARS.MOTO_NO"
        '
        'CTextEdit6
        '
        Me.CTextEdit6.EnterMoveNextControl = True
        Me.CTextEdit6.Location = New System.Drawing.Point(862, 81)
        Me.CTextEdit6.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit6.Name = "CTextEdit6"
        Me.CTextEdit6.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit6.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit6.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit6.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit6.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit6.TabIndex = 281
        Me.CTextEdit6.Tag = "S_OFFICIAL_CARS.OWNER"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(722, 154)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 26)
        Me.Label15.TabIndex = 288
        Me.Label15.Text = "额定载质量（KG)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(722, 129)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 26)
        Me.Label16.TabIndex = 289
        Me.Label16.Text = "整备质量（KG)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(722, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 26)
        Me.Label17.TabIndex = 287
        Me.Label17.Text = "发动机号"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(722, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 26)
        Me.Label18.TabIndex = 285
        Me.Label18.Text = "车型"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(722, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 26)
        Me.Label19.TabIndex = 286
        Me.Label19.Text = "所有权"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(722, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 26)
        Me.Label3.TabIndex = 293
        Me.Label3.Text = "总质量（KG)"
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
        Me.edtGMDate.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtGMDate.Properties.Appearance.Options.UseForeColor = True
        Me.edtGMDate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtGMDate.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtGMDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtGMDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtGMDate.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.edtGMDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.edtGMDate.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.edtGMDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.edtGMDate.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.edtGMDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtGMDate.Size = New System.Drawing.Size(184, 23)
        Me.edtGMDate.TabIndex = 294
        Me.edtGMDate.Tag = "S_OFFICIAL_CARS.BUY_DATE"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(722, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 26)
        Me.Label5.TabIndex = 295
        Me.Label5.Text = "车辆购买日期"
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
        Me.edtXSZDate.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtXSZDate.Properties.Appearance.Options.UseForeColor = True
        Me.edtXSZDate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtXSZDate.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtXSZDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtXSZDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtXSZDate.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.edtXSZDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.edtXSZDate.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.edtXSZDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.edtXSZDate.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.edtXSZDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edtXSZDate.Size = New System.Drawing.Size(184, 23)
        Me.edtXSZDate.TabIndex = 296
        Me.edtXSZDate.Tag = "S_OFFICIAL_CARS.SCRAP_DATE"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(722, 229)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 26)
        Me.Label6.TabIndex = 297
        Me.Label6.Text = "报废日期"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(722, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 26)
        Me.Label7.TabIndex = 299
        Me.Label7.Text = "投保人"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(722, 279)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 26)
        Me.Label8.TabIndex = 301
        Me.Label8.Text = "被保险人"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtWeight
        '
        Me.edtWeight.EnterMoveNextControl = True
        Me.edtWeight.Location = New System.Drawing.Point(862, 331)
        Me.edtWeight.Margin = New System.Windows.Forms.Padding(2)
        Me.edtWeight.Name = "edtWeight"
        Me.edtWeight.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtWeight.Properties.Appearance.Options.UseForeColor = True
        Me.edtWeight.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtWeight.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtWeight.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtWeight.Size = New System.Drawing.Size(184, 23)
        Me.edtWeight.TabIndex = 308
        Me.edtWeight.Tag = "S_OFFICIAL_CARS.JQX_NO"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(722, 329)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 26)
        Me.Label11.TabIndex = 314
        Me.Label11.Text = "交强险单号"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CCancelButton1.ButtonColor = TMS.GUI.Control.buttonColor.gray
        Me.CCancelButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CCancelButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CCancelButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CCancelButton1.Location = New System.Drawing.Point(965, 525)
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
        Me.CSaveButton1.ButtonColor = TMS.GUI.Control.buttonColor.blue
        Me.CSaveButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CSaveButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CSaveButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CSaveButton1.Location = New System.Drawing.Point(879, 525)
        Me.CSaveButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CSaveButton1.Name = "CSaveButton1"
        Me.CSaveButton1.Size = New System.Drawing.Size(80, 36)
        Me.CSaveButton1.TabIndex = 316
        Me.CSaveButton1.Text = "保存(&S)"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(722, 304)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 26)
        Me.Label1.TabIndex = 293
        Me.Label1.Text = "行驶证年审到期时间"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(722, 379)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 26)
        Me.Label2.TabIndex = 314
        Me.Label2.Text = "商业险单号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit10
        '
        Me.CTextEdit10.EnterMoveNextControl = True
        Me.CTextEdit10.Location = New System.Drawing.Point(862, 381)
        Me.CTextEdit10.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit10.Name = "CTextEdit10"
        Me.CTextEdit10.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit10.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit10.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit10.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit10.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit10.TabIndex = 308
        Me.CTextEdit10.Tag = "S_OFFICIAL_CARS.SYX_NO"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(722, 428)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(102, 26)
        Me.Label21.TabIndex = 310
        Me.Label21.Text = "意外险单号"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(722, 354)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(123, 26)
        Me.Label34.TabIndex = 314
        Me.Label34.Text = "交强险到期时间"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(722, 452)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(123, 26)
        Me.Label35.TabIndex = 314
        Me.Label35.Text = "意外险到期时间"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(722, 403)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(135, 26)
        Me.Label36.TabIndex = 314
        Me.Label36.Text = "商业险到期时间"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CButton3
        '
        Me.CButton3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton3.Appearance.Options.UseBackColor = True
        Me.CButton3.Appearance.Options.UseBorderColor = True
        Me.CButton3.Appearance.Options.UseForeColor = True
        Me.CButton3.ButtonColor = TMS.GUI.Control.buttonColor.gray
        Me.CButton3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton3.Location = New System.Drawing.Point(210, 6)
        Me.CButton3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton3.Name = "CButton3"
        Me.CButton3.Size = New System.Drawing.Size(77, 26)
        Me.CButton3.TabIndex = 321
        Me.CButton3.Text = "删除"
        '
        'CButton1
        '
        Me.CButton1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton1.Appearance.Options.UseBackColor = True
        Me.CButton1.Appearance.Options.UseBorderColor = True
        Me.CButton1.Appearance.Options.UseForeColor = True
        Me.CButton1.ButtonColor = TMS.GUI.Control.buttonColor.gray
        Me.CButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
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
        Me.CButton5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton5.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton5.Appearance.Options.UseBackColor = True
        Me.CButton5.Appearance.Options.UseBorderColor = True
        Me.CButton5.Appearance.Options.UseForeColor = True
        Me.CButton5.ButtonColor = TMS.GUI.Control.buttonColor.gray
        Me.CButton5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton5.Location = New System.Drawing.Point(144, 6)
        Me.CButton5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton5.Name = "CButton5"
        Me.CButton5.Size = New System.Drawing.Size(60, 26)
        Me.CButton5.TabIndex = 322
        Me.CButton5.Text = "全部下载"
        '
        'CButton2
        '
        Me.CButton2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton2.Appearance.Options.UseBackColor = True
        Me.CButton2.Appearance.Options.UseBorderColor = True
        Me.CButton2.Appearance.Options.UseForeColor = True
        Me.CButton2.ButtonColor = TMS.GUI.Control.buttonColor.gray
        Me.CButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton2.Location = New System.Drawing.Point(12, 6)
        Me.CButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CButton2.Name = "CButton2"
        Me.CButton2.Size = New System.Drawing.Size(60, 26)
        Me.CButton2.TabIndex = 324
        Me.CButton2.Text = "上传附件"
        '
        'pic1
        '
        Me.pic1.Location = New System.Drawing.Point(317, 40)
        Me.pic1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pic1.Name = "pic1"
        Me.pic1.Properties.ReadOnly = True
        Me.pic1.Properties.ShowMenu = False
        Me.pic1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pic1.Size = New System.Drawing.Size(389, 464)
        Me.pic1.TabIndex = 326
        '
        'CGridControl1
        '
        Me.CGridControl1.BizType = ""
        Me.CGridControl1.CanExport = True
        Me.CGridControl1.CanF1Copy = False
        Me.CGridControl1.CanPrint = False
        Me.CGridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CGridControl1.Location = New System.Drawing.Point(12, 40)
        Me.CGridControl1.MainView = Me.GridView4
        Me.CGridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CGridControl1.Name = "CGridControl1"
        Me.CGridControl1.QuickUpdateView = False
        Me.CGridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1})
        Me.CGridControl1.ShowRowNumber = False
        Me.CGridControl1.Size = New System.Drawing.Size(299, 464)
        Me.CGridControl1.TabIndex = 325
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
        'CTextEdit2
        '
        Me.CTextEdit2.EnterMoveNextControl = True
        Me.CTextEdit2.Location = New System.Drawing.Point(862, 31)
        Me.CTextEdit2.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit2.Name = "CTextEdit2"
        Me.CTextEdit2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit2.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit2.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit2.TabIndex = 280
        Me.CTextEdit2.Tag = "S_OFFICIAL_CARS.VIN"
        '
        'CTextEdit1
        '
        Me.CTextEdit1.EnterMoveNextControl = True
        Me.CTextEdit1.Location = New System.Drawing.Point(862, 181)
        Me.CTextEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit1.Name = "CTextEdit1"
        Me.CTextEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit1.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit1.TabIndex = 333
        Me.CTextEdit1.Tag = "S_OFFICIAL_CARS.ZZL"
        '
        'CTextEdit3
        '
        Me.CTextEdit3.EnterMoveNextControl = True
        Me.CTextEdit3.Location = New System.Drawing.Point(862, 131)
        Me.CTextEdit3.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit3.Name = "CTextEdit3"
        Me.CTextEdit3.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit3.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit3.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit3.TabIndex = 332
        Me.CTextEdit3.Tag = "S_OFFICIAL_CARS.ZBZL"
        '
        'CTextEdit21
        '
        Me.CTextEdit21.EnterMoveNextControl = True
        Me.CTextEdit21.Location = New System.Drawing.Point(862, 156)
        Me.CTextEdit21.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit21.Name = "CTextEdit21"
        Me.CTextEdit21.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit21.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit21.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit21.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit21.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit21.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit21.TabIndex = 331
        Me.CTextEdit21.Tag = "S_OFFICIAL_CARS.EDZZL"
        '
        'CTextEdit22
        '
        Me.CTextEdit22.EnterMoveNextControl = True
        Me.CTextEdit22.Location = New System.Drawing.Point(862, 256)
        Me.CTextEdit22.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit22.Name = "CTextEdit22"
        Me.CTextEdit22.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit22.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit22.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit22.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit22.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit22.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit22.TabIndex = 334
        Me.CTextEdit22.Tag = "S_OFFICIAL_CARS.POLICY_HOLDER"
        '
        'CTextEdit23
        '
        Me.CTextEdit23.EnterMoveNextControl = True
        Me.CTextEdit23.Location = New System.Drawing.Point(862, 281)
        Me.CTextEdit23.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit23.Name = "CTextEdit23"
        Me.CTextEdit23.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit23.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit23.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit23.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit23.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit23.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit23.TabIndex = 335
        Me.CTextEdit23.Tag = "S_OFFICIAL_CARS.INSURED_PERSON"
        '
        'CDateEdit1
        '
        Me.CDateEdit1.EditValue = Nothing
        Me.CDateEdit1.EnterMoveNextControl = True
        Me.CDateEdit1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit1.Location = New System.Drawing.Point(862, 306)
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
        Me.CDateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit1.Size = New System.Drawing.Size(184, 23)
        Me.CDateEdit1.TabIndex = 336
        Me.CDateEdit1.Tag = "S_OFFICIAL_CARS.LICENSE_EXPIRE"
        '
        'CDateEdit2
        '
        Me.CDateEdit2.EditValue = Nothing
        Me.CDateEdit2.EnterMoveNextControl = True
        Me.CDateEdit2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit2.Location = New System.Drawing.Point(862, 356)
        Me.CDateEdit2.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit2.Name = "CDateEdit2"
        Me.CDateEdit2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CDateEdit2.Properties.Appearance.Options.UseForeColor = True
        Me.CDateEdit2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CDateEdit2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CDateEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CDateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit2.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.CDateEdit2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CDateEdit2.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.CDateEdit2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CDateEdit2.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.CDateEdit2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit2.Size = New System.Drawing.Size(184, 23)
        Me.CDateEdit2.TabIndex = 337
        Me.CDateEdit2.Tag = "S_OFFICIAL_CARS.JQX_EXPIRE"
        '
        'CDateEdit3
        '
        Me.CDateEdit3.EditValue = Nothing
        Me.CDateEdit3.EnterMoveNextControl = True
        Me.CDateEdit3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit3.Location = New System.Drawing.Point(862, 406)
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
        Me.CDateEdit3.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit3.Size = New System.Drawing.Size(184, 23)
        Me.CDateEdit3.TabIndex = 338
        Me.CDateEdit3.Tag = "S_OFFICIAL_CARS.SYX_EXPIRE"
        '
        'CTextEdit9
        '
        Me.CTextEdit9.EnterMoveNextControl = True
        Me.CTextEdit9.Location = New System.Drawing.Point(862, 431)
        Me.CTextEdit9.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit9.Name = "CTextEdit9"
        Me.CTextEdit9.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit9.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit9.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit9.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit9.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit9.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit9.TabIndex = 339
        Me.CTextEdit9.Tag = "S_OFFICIAL_CARS.YWX_NO"
        '
        'CDateEdit11
        '
        Me.CDateEdit11.EditValue = Nothing
        Me.CDateEdit11.EnterMoveNextControl = True
        Me.CDateEdit11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CDateEdit11.Location = New System.Drawing.Point(862, 456)
        Me.CDateEdit11.Margin = New System.Windows.Forms.Padding(2)
        Me.CDateEdit11.Name = "CDateEdit11"
        Me.CDateEdit11.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CDateEdit11.Properties.Appearance.Options.UseForeColor = True
        Me.CDateEdit11.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CDateEdit11.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CDateEdit11.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CDateEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CDateEdit11.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.CDateEdit11.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CDateEdit11.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.CDateEdit11.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CDateEdit11.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.CDateEdit11.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CDateEdit11.Size = New System.Drawing.Size(184, 23)
        Me.CDateEdit11.TabIndex = 340
        Me.CDateEdit11.Tag = "S_OFFICIAL_CARS.YWX_EXPIRE"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(722, 479)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(102, 26)
        Me.Label38.TabIndex = 314
        Me.Label38.Text = "保险公司"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTextEdit11
        '
        Me.CTextEdit11.EnterMoveNextControl = True
        Me.CTextEdit11.Location = New System.Drawing.Point(862, 481)
        Me.CTextEdit11.Margin = New System.Windows.Forms.Padding(2)
        Me.CTextEdit11.Name = "CTextEdit11"
        Me.CTextEdit11.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.CTextEdit11.Properties.Appearance.Options.UseForeColor = True
        Me.CTextEdit11.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.CTextEdit11.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CTextEdit11.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CTextEdit11.Size = New System.Drawing.Size(184, 23)
        Me.CTextEdit11.TabIndex = 308
        Me.CTextEdit11.Tag = "S_OFFICIAL_CARS.INSURANCE_COMPANY"
        '
        'frmOfficialCarsEdit
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1062, 574)
        Me.Controls.Add(Me.CDateEdit11)
        Me.Controls.Add(Me.CTextEdit9)
        Me.Controls.Add(Me.CDateEdit3)
        Me.Controls.Add(Me.CDateEdit2)
        Me.Controls.Add(Me.CDateEdit1)
        Me.Controls.Add(Me.CTextEdit23)
        Me.Controls.Add(Me.CTextEdit22)
        Me.Controls.Add(Me.CTextEdit1)
        Me.Controls.Add(Me.CTextEdit3)
        Me.Controls.Add(Me.CTextEdit21)
        Me.Controls.Add(Me.CButton3)
        Me.Controls.Add(Me.CCancelButton1)
        Me.Controls.Add(Me.CButton1)
        Me.Controls.Add(Me.CSaveButton1)
        Me.Controls.Add(Me.CButton5)
        Me.Controls.Add(Me.CButton2)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.CTextEdit11)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.CGridControl1)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.CTextEdit10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.edtWeight)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.edtXSZDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.edtGMDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CTextEdit4)
        Me.Controls.Add(Me.CTextEdit2)
        Me.Controls.Add(Me.CTextEdit5)
        Me.Controls.Add(Me.CTextEdit6)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.edtCTvin)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "Lilian"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOfficialCarsEdit"
        Me.Text = "车辆明细"
        CType(Me.edtCTvin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtGMDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtGMDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtXSZDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtXSZDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtWeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit11.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDateEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CTextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents edtCTvin As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit4 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CTextEdit5 As TMS.GUI.Control.CTextEdit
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
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents edtWeight As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CCancelButton1 As TMS.GUI.Control.CCancelButton
    Friend WithEvents CSaveButton1 As TMS.GUI.Control.CSaveButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit10 As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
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
    Friend WithEvents CTextEdit2 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CTextEdit1 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CTextEdit3 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CTextEdit21 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CTextEdit22 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CTextEdit23 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CDateEdit1 As TMS.GUI.Control.CDateEdit
    Friend WithEvents CDateEdit2 As TMS.GUI.Control.CDateEdit
    Friend WithEvents CDateEdit3 As TMS.GUI.Control.CDateEdit
    Friend WithEvents CTextEdit9 As TMS.GUI.Control.CTextEdit
    Friend WithEvents CDateEdit11 As TMS.GUI.Control.CDateEdit
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents CTextEdit11 As TMS.GUI.Control.CTextEdit
End Class
