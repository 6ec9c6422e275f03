<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfficeEdit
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
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.edtOfficeName = New TMS.GUI.Control.CTextEdit()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CCancelButton1 = New TMS.GUI.Control.CCancelButton()
        Me.CSaveButton1 = New TMS.GUI.Control.CSaveButton()
        Me.cm = New System.Windows.Forms.ContextMenu()
        Me.miZhu = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.edtTransMgrs = New TMS.GUI.Control.CTextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.edtTruckMgrs = New TMS.GUI.Control.CTextEdit()
        Me.CButton2 = New TMS.GUI.Control.CButton()
        Me.CButton1 = New TMS.GUI.Control.CButton()
        Me.edtRadius = New TMS.GUI.Control.CTextEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtOfficeName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtTransMgrs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtTruckMgrs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtRadius.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'edtOfficeName
        '
        Me.edtOfficeName.EnterMoveNextControl = True
        Me.edtOfficeName.Location = New System.Drawing.Point(119, 12)
        Me.edtOfficeName.Margin = New System.Windows.Forms.Padding(2)
        Me.edtOfficeName.Name = "edtOfficeName"
        Me.edtOfficeName.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtOfficeName.Properties.Appearance.Options.UseForeColor = True
        Me.edtOfficeName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtOfficeName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtOfficeName.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtOfficeName.Size = New System.Drawing.Size(288, 23)
        Me.edtOfficeName.TabIndex = 0
        Me.edtOfficeName.Tag = "OFFICE.OFFICE_NAME"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 26)
        Me.Label14.TabIndex = 279
        Me.Label14.Text = "办事处名称"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CCancelButton1.ButtonColor = TMS.GUI.Control.buttonColor.Gray
        Me.CCancelButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CCancelButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CCancelButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CCancelButton1.Location = New System.Drawing.Point(396, 169)
        Me.CCancelButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CCancelButton1.Name = "CCancelButton1"
        Me.CCancelButton1.Size = New System.Drawing.Size(76, 28)
        Me.CCancelButton1.TabIndex = 317
        Me.CCancelButton1.Text = "取消(&C)"
        '
        'CSaveButton1
        '
        Me.CSaveButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CSaveButton1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.CSaveButton1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.CSaveButton1.Appearance.ForeColor = System.Drawing.Color.White
        Me.CSaveButton1.Appearance.Options.UseBackColor = True
        Me.CSaveButton1.Appearance.Options.UseBorderColor = True
        Me.CSaveButton1.Appearance.Options.UseForeColor = True
        Me.CSaveButton1.ButtonColor = TMS.GUI.Control.buttonColor.Green
        Me.CSaveButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CSaveButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CSaveButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CSaveButton1.Location = New System.Drawing.Point(314, 169)
        Me.CSaveButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CSaveButton1.Name = "CSaveButton1"
        Me.CSaveButton1.Size = New System.Drawing.Size(76, 28)
        Me.CSaveButton1.TabIndex = 316
        Me.CSaveButton1.Text = "保存(&S)"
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
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(12, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 26)
        Me.Label21.TabIndex = 279
        Me.Label21.Text = "调度"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtTransMgrs
        '
        Me.edtTransMgrs.EnterMoveNextControl = True
        Me.edtTransMgrs.Location = New System.Drawing.Point(119, 66)
        Me.edtTransMgrs.Margin = New System.Windows.Forms.Padding(2)
        Me.edtTransMgrs.Name = "edtTransMgrs"
        Me.edtTransMgrs.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtTransMgrs.Properties.Appearance.Options.UseForeColor = True
        Me.edtTransMgrs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtTransMgrs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtTransMgrs.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtTransMgrs.Properties.ReadOnly = True
        Me.edtTransMgrs.Size = New System.Drawing.Size(288, 23)
        Me.edtTransMgrs.TabIndex = 1
        Me.edtTransMgrs.Tag = "OFFICE.TRANS_MGRS"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 26)
        Me.Label12.TabIndex = 279
        Me.Label12.Text = "车管"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edtTruckMgrs
        '
        Me.edtTruckMgrs.EnterMoveNextControl = True
        Me.edtTruckMgrs.Location = New System.Drawing.Point(119, 39)
        Me.edtTruckMgrs.Margin = New System.Windows.Forms.Padding(2)
        Me.edtTruckMgrs.Name = "edtTruckMgrs"
        Me.edtTruckMgrs.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtTruckMgrs.Properties.Appearance.Options.UseForeColor = True
        Me.edtTruckMgrs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtTruckMgrs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtTruckMgrs.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtTruckMgrs.Properties.ReadOnly = True
        Me.edtTruckMgrs.Size = New System.Drawing.Size(288, 23)
        Me.edtTruckMgrs.TabIndex = 2
        Me.edtTruckMgrs.Tag = "OFFICE.TRUCK_MGRS"
        '
        'CButton2
        '
        Me.CButton2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton2.Appearance.Options.UseBackColor = True
        Me.CButton2.Appearance.Options.UseBorderColor = True
        Me.CButton2.Appearance.Options.UseForeColor = True
        Me.CButton2.ButtonColor = TMS.GUI.Control.buttonColor.Gray
        Me.CButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton2.Location = New System.Drawing.Point(418, 39)
        Me.CButton2.Name = "CButton2"
        Me.CButton2.Size = New System.Drawing.Size(54, 22)
        Me.CButton2.TabIndex = 318
        Me.CButton2.Text = "选择"
        '
        'CButton1
        '
        Me.CButton1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CButton1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CButton1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CButton1.Appearance.Options.UseBackColor = True
        Me.CButton1.Appearance.Options.UseBorderColor = True
        Me.CButton1.Appearance.Options.UseForeColor = True
        Me.CButton1.ButtonColor = TMS.GUI.Control.buttonColor.Gray
        Me.CButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CButton1.Location = New System.Drawing.Point(418, 66)
        Me.CButton1.Name = "CButton1"
        Me.CButton1.Size = New System.Drawing.Size(54, 22)
        Me.CButton1.TabIndex = 318
        Me.CButton1.Text = "选择"
        '
        'edtRadius
        '
        Me.edtRadius.EnterMoveNextControl = True
        Me.edtRadius.Location = New System.Drawing.Point(119, 93)
        Me.edtRadius.Margin = New System.Windows.Forms.Padding(2)
        Me.edtRadius.Name = "edtRadius"
        Me.edtRadius.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.edtRadius.Properties.Appearance.Options.UseForeColor = True
        Me.edtRadius.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.edtRadius.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edtRadius.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.edtRadius.Properties.Mask.EditMask = "[0-9]*"
        Me.edtRadius.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.edtRadius.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edtRadius.Size = New System.Drawing.Size(288, 23)
        Me.edtRadius.TabIndex = 319
        Me.edtRadius.Tag = "OFFICE.VISIBLE_RADIUS"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 26)
        Me.Label1.TabIndex = 320
        Me.Label1.Text = "可视半径(米)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmOfficeEdit
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 210)
        Me.Controls.Add(Me.edtRadius)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CButton1)
        Me.Controls.Add(Me.CButton2)
        Me.Controls.Add(Me.CCancelButton1)
        Me.Controls.Add(Me.CSaveButton1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.edtTransMgrs)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.edtTruckMgrs)
        Me.Controls.Add(Me.edtOfficeName)
        Me.Controls.Add(Me.Label14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "Lilian"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOfficeEdit"
        Me.Tag = ""
        Me.Text = "办事处设置"
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtOfficeName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtTransMgrs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtTruckMgrs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtRadius.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents edtOfficeName As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CCancelButton1 As TMS.GUI.Control.CCancelButton
    Friend WithEvents CSaveButton1 As TMS.GUI.Control.CSaveButton
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents cm As System.Windows.Forms.ContextMenu
    Friend WithEvents miZhu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents edtTransMgrs As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents edtTruckMgrs As TMS.GUI.Control.CTextEdit
    Friend WithEvents CButton2 As TMS.GUI.Control.CButton
    Friend WithEvents CButton1 As TMS.GUI.Control.CButton
    Friend WithEvents edtRadius As TMS.GUI.Control.CTextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
