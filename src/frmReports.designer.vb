<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReports))
        Me.treeView1 = New System.Windows.Forms.TreeView
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.m_toolStrip = New System.Windows.Forms.ToolStrip
        Me.tsbExit = New System.Windows.Forms.ToolStripButton
        Me.tsbExportToExcel = New System.Windows.Forms.ToolStripButton
        Me.tsbOption = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmuiFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmuiCollapseAllGroups = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmuiRowSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbShowColumnChooser = New System.Windows.Forms.ToolStripButton
        Me.ultraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me.ultraDockAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me.ultraDockAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me.ultraDockAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me.ultraDockAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me.autoHideControl1 = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.btnGenerateReport = New System.Windows.Forms.Button
        Me.dtpDateTo = New System.Windows.Forms.DateTimePicker
        Me.lblNado = New System.Windows.Forms.Label
        Me.dtpDateFrom = New System.Windows.Forms.DateTimePicker
        Me.BtnLoadreport = New System.Windows.Forms.Button
        Me.lblStrany = New System.Windows.Forms.Label
        Me.contextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiTop5ByGoldenFish = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHezkáBytovka = New System.Windows.Forms.ToolStripMenuItem
        Me.DomaceMazlicekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VýtvarnéČinnostiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiKonstruktivnéČinnostiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPohybovéČinnostiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDidaktickéČinnostiUčebneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tooltip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.menoZariadenia = New System.Windows.Forms.Label
        Me.buttonDisplayCountApps = New System.Windows.Forms.Button
        Me.textboxZariadenie = New System.Windows.Forms.Label
        Me.groupHeaderForm = New Infragistics.Win.Misc.UltraGroupBox
        Me.logoPicture = New System.Windows.Forms.PictureBox
        Me.titleHeader = New System.Windows.Forms.Label
        Me.helpButton = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.Label
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.m_toolStrip.SuspendLayout()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contextMenuStrip1.SuspendLayout()
        CType(Me.groupHeaderForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupHeaderForm.SuspendLayout()
        CType(Me.logoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'treeView1
        '
        Me.treeView1.Font = New System.Drawing.Font("PT Sans Caption", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeView1.ForeColor = System.Drawing.Color.Black
        Me.treeView1.HideSelection = False
        Me.treeView1.Location = New System.Drawing.Point(33, 99)
        Me.treeView1.Name = "treeView1"
        Me.treeView1.Size = New System.Drawing.Size(153, 490)
        Me.treeView1.TabIndex = 3
        AddHandler Me.treeView1.AfterSelect, AddressOf Me.treeView1_AfterSelect
        '
        'ultraGrid1
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ultraGrid1.DisplayLayout.Appearance = Appearance14
        Me.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.ForeColor = System.Drawing.Color.White
        Me.ultraGrid1.DisplayLayout.CaptionAppearance = Appearance29
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.Gray
        Appearance2.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance2.ForeColor = System.Drawing.Color.DimGray
        Me.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance2
        Me.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance10.BackColor = System.Drawing.Color.LightGray
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.ultraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ultraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.ultraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ultraGrid1.DisplayLayout.Override.CellAppearance = Appearance11
        Me.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ultraGrid1.DisplayLayout.Override.CellPadding = 0
        Me.ultraGrid1.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.Gray
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.SizeInPoints = 9.0!
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.TextHAlignAsString = "Center"
        Me.ultraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.ultraGrid1.DisplayLayout.Override.RowAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.Silver
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance4
        Me.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance5
        Me.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGrid1.Font = New System.Drawing.Font("PT Sans Caption", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraGrid1.Location = New System.Drawing.Point(211, 139)
        Me.ultraGrid1.Name = "ultraGrid1"
        Me.ultraGrid1.Size = New System.Drawing.Size(744, 450)
        Me.ultraGrid1.TabIndex = 55
        Me.ultraGrid1.Text = "Zoznam"
        '
        'm_toolStrip
        '
        Me.m_toolStrip.AutoSize = False
        Me.m_toolStrip.BackColor = System.Drawing.Color.White
        Me.m_toolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.m_toolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.m_toolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbExit, Me.tsbExportToExcel, Me.tsbOption, Me.tsbShowColumnChooser})
        Me.m_toolStrip.Location = New System.Drawing.Point(0, 0)
        Me.m_toolStrip.Name = "m_toolStrip"
        Me.m_toolStrip.Size = New System.Drawing.Size(972, 35)
        Me.m_toolStrip.TabIndex = 56
        Me.m_toolStrip.Text = "m_toolStrip"
        '
        'tsbExit
        '
        Me.tsbExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbExit.ForeColor = System.Drawing.Color.Black
        Me.tsbExit.Image = Global.My.Resources.close
        Me.tsbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExit.Name = "tsbExit"
        Me.tsbExit.Size = New System.Drawing.Size(40, 32)
        Me.tsbExit.Text = "Zavrieť"
        Me.tsbExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.tsbExit.Click, AddressOf Me.tsbExit_Click
        '
        'tsbExportToExcel
        '
        Me.tsbExportToExcel.Image = Global.My.Resources.tsbExportToExcel_Image
        Me.tsbExportToExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportToExcel.Name = "tsbExportToExcel"
        Me.tsbExportToExcel.Size = New System.Drawing.Size(89, 32)
        Me.tsbExportToExcel.Text = "Exportovať"
        Me.tsbExportToExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.tsbExportToExcel.Click, AddressOf Me.tsbExportToExcel_Click
        '
        'tsbOption
        '
        Me.tsbOption.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmuiFilter, Me.tsmuiCollapseAllGroups, Me.tsmuiRowSummary})
        Me.tsbOption.Image = Global.My.Resources.options
        Me.tsbOption.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOption.Name = "tsbOption"
        Me.tsbOption.Size = New System.Drawing.Size(62, 32)
        Me.tsbOption.Text = "Nastavenia"
        Me.tsbOption.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmuiFilter
        '
        Me.tsmuiFilter.BackColor = System.Drawing.Color.White
        Me.tsmuiFilter.Name = "tsmuiFilter"
        Me.tsmuiFilter.Size = New System.Drawing.Size(129, 22)
        Me.tsmuiFilter.Text = "&Show Filter"
        AddHandler Me.tsmuiFilter.Click, AddressOf Me.tsmuiFilter_Click
        '
        'tsmuiCollapseAllGroups
        '
        Me.tsmuiCollapseAllGroups.BackColor = System.Drawing.Color.White
        Me.tsmuiCollapseAllGroups.Name = "tsmuiCollapseAllGroups"
        Me.tsmuiCollapseAllGroups.Size = New System.Drawing.Size(129, 22)
        Me.tsmuiCollapseAllGroups.Text = "C&ollapse all"
        AddHandler Me.tsmuiCollapseAllGroups.Click, AddressOf Me.tsmuiCollapseAllGroups_Click
        '
        'tsmuiRowSummary
        '
        Me.tsmuiRowSummary.BackColor = System.Drawing.Color.White
        Me.tsmuiRowSummary.Name = "tsmuiRowSummary"
        Me.tsmuiRowSummary.Size = New System.Drawing.Size(129, 22)
        Me.tsmuiRowSummary.Text = "Ro&w Summary"
        AddHandler Me.tsmuiRowSummary.Click, AddressOf Me.tsmuiRowSummary_Click
        '
        'tsbShowColumnChooser
        '
        Me.tsbShowColumnChooser.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbShowColumnChooser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowColumnChooser.Name = "tsbShowColumnChooser"
        Me.tsbShowColumnChooser.Size = New System.Drawing.Size(83, 32)
        Me.tsbShowColumnChooser.Text = "Vyberať stĺpce"
        Me.tsbShowColumnChooser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.tsbShowColumnChooser.Click, AddressOf Me.tsbShowColumnChooser_Click
        '
        'ultraDockManager1
        '
        Me.ultraDockManager1.CaptionButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ultraDockManager1.CaptionStyle = CType(6, Infragistics.Win.UltraWinDock.CaptionStyle)
        Me.ultraDockManager1.HostControl = Me
        Me.ultraDockManager1.SettingsKey = "PrintReportsForm"
        Me.ultraDockManager1.ShowCloseButton = False
        Me.ultraDockManager1.ShowPinButton = False
        Me.ultraDockManager1.SplitterBarWidth = 1
        Appearance9.BackColor = System.Drawing.Color.Silver
        Me.ultraDockManager1.UnpinnedTabAreaAppearance = Appearance9
        '
        'ultraDockAreaTop
        '
        Me.ultraDockAreaTop.Dock = System.Windows.Forms.DockStyle.Left
        Me.ultraDockAreaTop.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraDockAreaTop.Location = New System.Drawing.Point(0, 35)
        Me.ultraDockAreaTop.Name = "ultraDockAreaTop"
        Me.ultraDockAreaTop.Owner = Me.ultraDockManager1
        Me.ultraDockAreaTop.Size = New System.Drawing.Size(0, 677)
        Me.ultraDockAreaTop.TabIndex = 668
        '
        'ultraDockAreaBottom
        '
        Me.ultraDockAreaBottom.Dock = System.Windows.Forms.DockStyle.Right
        Me.ultraDockAreaBottom.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraDockAreaBottom.Location = New System.Drawing.Point(972, 35)
        Me.ultraDockAreaBottom.Name = "ultraDockAreaBottom"
        Me.ultraDockAreaBottom.Owner = Me.ultraDockManager1
        Me.ultraDockAreaBottom.Size = New System.Drawing.Size(0, 677)
        Me.ultraDockAreaBottom.TabIndex = 669
        '
        'ultraDockAreaLeft
        '
        Me.ultraDockAreaLeft.Dock = System.Windows.Forms.DockStyle.Top
        Me.ultraDockAreaLeft.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraDockAreaLeft.Location = New System.Drawing.Point(0, 35)
        Me.ultraDockAreaLeft.Name = "ultraDockAreaLeft"
        Me.ultraDockAreaLeft.Owner = Me.ultraDockManager1
        Me.ultraDockAreaLeft.Size = New System.Drawing.Size(972, 0)
        Me.ultraDockAreaLeft.TabIndex = 670
        '
        'ultraDockAreaRight
        '
        Me.ultraDockAreaRight.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ultraDockAreaRight.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraDockAreaRight.Location = New System.Drawing.Point(0, 712)
        Me.ultraDockAreaRight.Name = "ultraDockAreaRight"
        Me.ultraDockAreaRight.Owner = Me.ultraDockManager1
        Me.ultraDockAreaRight.Size = New System.Drawing.Size(972, 0)
        Me.ultraDockAreaRight.TabIndex = 671
        '
        'autoHideControl1
        '
        Me.autoHideControl1.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autoHideControl1.Location = New System.Drawing.Point(21, 35)
        Me.autoHideControl1.Name = "autoHideControl1"
        Me.autoHideControl1.Owner = Me.ultraDockManager1
        Me.autoHideControl1.Size = New System.Drawing.Size(19, 677)
        Me.autoHideControl1.TabIndex = 672
        '
        'btnGenerateReport
        '
        Me.btnGenerateReport.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerateReport.ForeColor = System.Drawing.Color.Black
        Me.btnGenerateReport.Location = New System.Drawing.Point(885, 111)
        Me.btnGenerateReport.Name = "btnGenerateReport"
        Me.btnGenerateReport.Size = New System.Drawing.Size(22, 22)
        Me.btnGenerateReport.TabIndex = 691
        Me.btnGenerateReport.Text = ">"
        Me.tooltip1.SetToolTip(Me.btnGenerateReport, "Generovať časový report")
        Me.btnGenerateReport.UseVisualStyleBackColor = True
        Me.btnGenerateReport.Visible = False
        AddHandler Me.btnGenerateReport.Click, AddressOf Me.btnGenerateReport_Click
        '
        'dtpDateTo
        '
        Me.dtpDateTo.Checked = False
        Me.dtpDateTo.Font = New System.Drawing.Font("PT Sans Caption", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateTo.Location = New System.Drawing.Point(616, 110)
        Me.dtpDateTo.Name = "dtpDateTo"
        Me.dtpDateTo.ShowCheckBox = True
        Me.dtpDateTo.Size = New System.Drawing.Size(104, 23)
        Me.dtpDateTo.TabIndex = 688
        Me.dtpDateTo.Visible = False
        '
        'lblNado
        '
        Me.lblNado.AutoSize = True
        Me.lblNado.Font = New System.Drawing.Font("PT Sans Caption", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNado.Location = New System.Drawing.Point(731, 115)
        Me.lblNado.Name = "lblNado"
        Me.lblNado.Size = New System.Drawing.Size(19, 15)
        Me.lblNado.TabIndex = 687
        Me.lblNado.Text = "Do"
        Me.lblNado.Visible = False
        '
        'dtpDateFrom
        '
        Me.dtpDateFrom.Checked = False
        Me.dtpDateFrom.Font = New System.Drawing.Font("PT Sans Caption", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateFrom.Location = New System.Drawing.Point(762, 110)
        Me.dtpDateFrom.Name = "dtpDateFrom"
        Me.dtpDateFrom.ShowCheckBox = True
        Me.dtpDateFrom.Size = New System.Drawing.Size(116, 23)
        Me.dtpDateFrom.TabIndex = 689
        Me.dtpDateFrom.Visible = False
        '
        'BtnLoadreport
        '
        Me.BtnLoadreport.BackColor = System.Drawing.Color.White
        Me.BtnLoadreport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnLoadreport.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLoadreport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.BtnLoadreport.Location = New System.Drawing.Point(918, 110)
        Me.BtnLoadreport.Name = "BtnLoadreport"
        Me.BtnLoadreport.Size = New System.Drawing.Size(37, 23)
        Me.BtnLoadreport.TabIndex = 690
        Me.BtnLoadreport.Text = "OK"
        Me.tooltip1.SetToolTip(Me.BtnLoadreport, "Z nastavených dátumov generovať časový report")
        Me.BtnLoadreport.UseVisualStyleBackColor = False
        Me.BtnLoadreport.Visible = False
        AddHandler Me.BtnLoadreport.Click, AddressOf Me.btnLoadReport_Click
        '
        'lblStrany
        '
        Me.lblStrany.AutoSize = True
        Me.lblStrany.Font = New System.Drawing.Font("PT Sans Caption", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStrany.Location = New System.Drawing.Point(547, 115)
        Me.lblStrany.Name = "lblStrany"
        Me.lblStrany.Size = New System.Drawing.Size(63, 15)
        Me.lblStrany.TabIndex = 686
        Me.lblStrany.Text = "Obdobie od"
        Me.lblStrany.Visible = False
        '
        'contextMenuStrip1
        '
        Me.contextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.contextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTop5ByGoldenFish, Me.tsmiHezkáBytovka, Me.DomaceMazlicekToolStripMenuItem, Me.VýtvarnéČinnostiToolStripMenuItem, Me.tsmiKonstruktivnéČinnostiToolStripMenuItem, Me.tsmiPohybovéČinnostiToolStripMenuItem, Me.tsmiDidaktickéČinnostiUčebneToolStripMenuItem})
        Me.contextMenuStrip1.Name = "contextMenuStrip1"
        Me.contextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.contextMenuStrip1.Size = New System.Drawing.Size(136, 158)
        '
        'tsmiTop5ByGoldenFish
        '
        Me.tsmiTop5ByGoldenFish.Name = "tsmiTop5ByGoldenFish"
        Me.tsmiTop5ByGoldenFish.Size = New System.Drawing.Size(135, 22)
        Me.tsmiTop5ByGoldenFish.Text = "Top 5"
        AddHandler Me.tsmiTop5ByGoldenFish.Click, AddressOf Me.tsmiDefaultMenuItem_Click
        '
        'tsmiHezkáBytovka
        '
        Me.tsmiHezkáBytovka.Name = "tsmiHezkáBytovka"
        Me.tsmiHezkáBytovka.Size = New System.Drawing.Size(135, 22)
        Me.tsmiHezkáBytovka.Text = "Rodinka"
        AddHandler Me.tsmiHezkáBytovka.Click, AddressOf Me.tsmiContextMenuItem_Click
        '
        'DomaceMazlicekToolStripMenuItem
        '
        Me.DomaceMazlicekToolStripMenuItem.Name = "DomaceMazlicekToolStripMenuItem"
        Me.DomaceMazlicekToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.DomaceMazlicekToolStripMenuItem.Text = "Domáce miláčiky"
        AddHandler Me.DomaceMazlicekToolStripMenuItem.Click, AddressOf Me.tsmiImageMenuItem_Click
        '
        'VýtvarnéČinnostiToolStripMenuItem
        '
        Me.VýtvarnéČinnostiToolStripMenuItem.Name = "VýtvarnéČinnostiToolStripMenuItem"
        Me.VýtvarnéČinnostiToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.VýtvarnéČinnostiToolStripMenuItem.Text = "Zvieratá"
        AddHandler Me.VýtvarnéČinnostiToolStripMenuItem.Click, AddressOf Me.tsmiShortcutMenuItem_Click
        '
        'tsmiKonstruktivnéČinnostiToolStripMenuItem
        '
        Me.tsmiKonstruktivnéČinnostiToolStripMenuItem.Name = "tsmiKonstruktivnéČinnostiToolStripMenuItem"
        Me.tsmiKonstruktivnéČinnostiToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.tsmiKonstruktivnéČinnostiToolStripMenuItem.Text = "Dopravní"
        AddHandler Me.tsmiKonstruktivnéČinnostiToolStripMenuItem.Click, AddressOf Me.tsmiSettingsMenuItem_Click
        '
        'tsmiPohybovéČinnostiToolStripMenuItem
        '
        Me.tsmiPohybovéČinnostiToolStripMenuItem.Name = "tsmiPohybovéČinnostiToolStripMenuItem"
        Me.tsmiPohybovéČinnostiToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.tsmiPohybovéČinnostiToolStripMenuItem.Text = "Historické osobnosti"
        AddHandler Me.tsmiPohybovéČinnostiToolStripMenuItem.Click, AddressOf Me.tsmiSettingsMenuItem_Click
        '
        'tsmiDidaktickéČinnostiUčebneToolStripMenuItem
        '
        Me.tsmiDidaktickéČinnostiUčebneToolStripMenuItem.Name = "tsmiDidaktickéČinnostiUčebneToolStripMenuItem"
        Me.tsmiDidaktickéČinnostiUčebneToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.tsmiDidaktickéČinnostiUčebneToolStripMenuItem.Text = "Inštrumenty"
        '
        'menoZariadenia
        '
        Me.menoZariadenia.BackColor = System.Drawing.Color.White
        Me.menoZariadenia.Font = New System.Drawing.Font("PT Sans Caption", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menoZariadenia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.menoZariadenia.Location = New System.Drawing.Point(12, 225)
        Me.menoZariadenia.Name = "menoZariadenia"
        Me.menoZariadenia.Size = New System.Drawing.Size(158, 29)
        Me.menoZariadenia.TabIndex = 1135
        Me.menoZariadenia.Text = "                  "
        Me.menoZariadenia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.menoZariadenia.Visible = False
        '
        'buttonDisplayCountApps
        '
        Me.buttonDisplayCountApps.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDisplayCountApps.ForeColor = System.Drawing.Color.Black
        Me.buttonDisplayCountApps.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonDisplayCountApps.Location = New System.Drawing.Point(472, 9)
        Me.buttonDisplayCountApps.Name = "buttonDisplayCountApps"
        Me.buttonDisplayCountApps.Size = New System.Drawing.Size(107, 34)
        Me.buttonDisplayCountApps.TabIndex = 4
        Me.buttonDisplayCountApps.Text = "Exportovať"
        Me.buttonDisplayCountApps.UseVisualStyleBackColor = True
        Me.buttonDisplayCountApps.Visible = False
        AddHandler Me.buttonDisplayCountApps.Click, AddressOf Me.buttonDisplayCountApps_Click
        '
        'textboxZariadenie
        '
        Me.textboxZariadenie.BackColor = System.Drawing.Color.Transparent
        Me.textboxZariadenie.Font = New System.Drawing.Font("PT Sans Caption", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxZariadenie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.textboxZariadenie.Location = New System.Drawing.Point(211, 103)
        Me.textboxZariadenie.Name = "textboxZariadenie"
        Me.textboxZariadenie.Size = New System.Drawing.Size(286, 31)
        Me.textboxZariadenie.TabIndex = 2
        Me.textboxZariadenie.Text = "                  "
        Me.textboxZariadenie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'groupHeaderForm
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Appearance7.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.groupHeaderForm.Appearance = Appearance7
        Me.groupHeaderForm.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.groupHeaderForm.Controls.Add(Me.logoPicture)
        Me.groupHeaderForm.Controls.Add(Me.titleHeader)
        Me.groupHeaderForm.Controls.Add(Me.helpButton)
        Me.groupHeaderForm.Controls.Add(Me.txtSearch)
        Me.groupHeaderForm.Controls.Add(Me.buttonDisplayCountApps)
        Me.groupHeaderForm.Dock = System.Windows.Forms.DockStyle.Top
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.White
        Me.groupHeaderForm.HeaderAppearance = Appearance8
        Me.groupHeaderForm.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.groupHeaderForm.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.groupHeaderForm.Location = New System.Drawing.Point(0, 35)
        Me.groupHeaderForm.Name = "groupHeaderForm"
        Me.groupHeaderForm.Size = New System.Drawing.Size(972, 58)
        Me.groupHeaderForm.TabIndex = 1136
        '
        'logoPicture
        '
        Me.logoPicture.BackColor = System.Drawing.Color.Transparent
        Me.logoPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.logoPicture.Image = Global.My.Resources.reports
        Me.logoPicture.Location = New System.Drawing.Point(33, 11)
        Me.logoPicture.Name = "logoPicture"
        Me.logoPicture.Size = New System.Drawing.Size(35, 35)
        Me.logoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logoPicture.TabIndex = 676
        Me.logoPicture.TabStop = False
        '
        'titleHeader
        '
        Me.titleHeader.AutoSize = True
        Me.titleHeader.Font = New System.Drawing.Font("PT Sans Caption", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titleHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.titleHeader.Location = New System.Drawing.Point(281, 11)
        Me.titleHeader.Name = "titleHeader"
        Me.titleHeader.Size = New System.Drawing.Size(0, 32)
        Me.titleHeader.TabIndex = 669
        '
        'helpButton
        '
        Me.helpButton.BackColor = System.Drawing.Color.Transparent
        Me.helpButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.helpButton.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.helpButton.FlatAppearance.BorderSize = 0
        Me.helpButton.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.helpButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.helpButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.helpButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpButton.Location = New System.Drawing.Point(950, 20)
        Me.helpButton.Name = "helpButton"
        Me.helpButton.Size = New System.Drawing.Size(30, 26)
        Me.helpButton.TabIndex = 657
        Me.helpButton.UseVisualStyleBackColor = False
        Me.helpButton.Visible = False
        '
        'txtSearch
        '
        Me.txtSearch.AutoSize = True
        Me.txtSearch.Font = New System.Drawing.Font("PT Sans Caption", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.White
        Me.txtSearch.Location = New System.Drawing.Point(76, 11)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(119, 32)
        Me.txtSearch.TabIndex = 664
        Me.txtSearch.Text = "Prehľady"
        '
        'frmReports
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(989, 578)
        Me.Controls.Add(Me.autoHideControl1)
        Me.Controls.Add(Me.groupHeaderForm)
        Me.Controls.Add(Me.menoZariadenia)
        Me.Controls.Add(Me.textboxZariadenie)
        Me.Controls.Add(Me.treeView1)
        Me.Controls.Add(Me.btnGenerateReport)
        Me.Controls.Add(Me.dtpDateTo)
        Me.Controls.Add(Me.lblNado)
        Me.Controls.Add(Me.dtpDateFrom)
        Me.Controls.Add(Me.BtnLoadreport)
        Me.Controls.Add(Me.lblStrany)
        Me.Controls.Add(Me.ultraGrid1)
        Me.Controls.Add(Me.ultraDockAreaTop)
        Me.Controls.Add(Me.ultraDockAreaLeft)
        Me.Controls.Add(Me.ultraDockAreaRight)
        Me.Controls.Add(Me.ultraDockAreaBottom)
        Me.Controls.Add(Me.m_toolStrip)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("PT Sans Caption", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReports"
        Me.ShowInTaskbar = False
        Me.Text = "Prehľady"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.m_toolStrip.ResumeLayout(False)
        Me.m_toolStrip.PerformLayout()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contextMenuStrip1.ResumeLayout(False)
        CType(Me.groupHeaderForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupHeaderForm.ResumeLayout(False)
        Me.groupHeaderForm.PerformLayout()
        CType(Me.logoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private ultraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Private treeView1 As System.Windows.Forms.TreeView
    Private m_toolStrip As System.Windows.Forms.ToolStrip
    Private tsbExit As System.Windows.Forms.ToolStripButton
    Private tsbExportToExcel As System.Windows.Forms.ToolStripButton
    Private tsbOption As System.Windows.Forms.ToolStripDropDownButton
    Private tsmuiFilter As System.Windows.Forms.ToolStripMenuItem
    Private tsmuiCollapseAllGroups As System.Windows.Forms.ToolStripMenuItem
    Private tsmuiRowSummary As System.Windows.Forms.ToolStripMenuItem
    Private tsbShowColumnChooser As System.Windows.Forms.ToolStripButton
    Private ultraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Private autoHideControl1 As Infragistics.Win.UltraWinDock.AutoHideControl
    Private ultraDockAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private ultraDockAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private ultraDockAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private ultraDockAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private btnGenerateReport As System.Windows.Forms.Button
    Private dtpDateTo As System.Windows.Forms.DateTimePicker
    Private lblNado As System.Windows.Forms.Label
    Private dtpDateFrom As System.Windows.Forms.DateTimePicker
    Private BtnLoadreport As System.Windows.Forms.Button
    Private lblStrany As System.Windows.Forms.Label
    Private contextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Private tsmiHezkáBytovka As System.Windows.Forms.ToolStripMenuItem
    Private tsmiKonstruktivnéČinnostiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private tsmiPohybovéČinnostiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private tsmiDidaktickéČinnostiUčebneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private tooltip1 As System.Windows.Forms.ToolTip
    Private tsmiTop5ByGoldenFish As System.Windows.Forms.ToolStripMenuItem
    Private menoZariadenia As System.Windows.Forms.Label
    Private buttonDisplayCountApps As System.Windows.Forms.Button
    Private textboxZariadenie As System.Windows.Forms.Label
    Private groupHeaderForm As Infragistics.Win.Misc.UltraGroupBox
    Private logoPicture As System.Windows.Forms.PictureBox
    Private titleHeader As System.Windows.Forms.Label
    Private helpButton As System.Windows.Forms.Button
    Private txtSearch As System.Windows.Forms.Label
    Private DomaceMazlicekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private VýtvarnéČinnostiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
