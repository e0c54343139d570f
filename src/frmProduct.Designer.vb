<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProduct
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProduct))
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.tsbNew = New System.Windows.Forms.ToolStripButton()
        Me.tsSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.tsSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslSearch = New System.Windows.Forms.ToolStripLabel()
        Me.tstSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsbClearSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbExit = New System.Windows.Forms.ToolStripButton()
        Me.dgvProducts = New System.Windows.Forms.DataGridView()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblImage1 = New System.Windows.Forms.Label()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ttMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtProductName = New System.Windows.Forms.TextBox()
        Me.picImage1 = New System.Windows.Forms.PictureBox()
        Me.btnBrowseImage1 = New System.Windows.Forms.Button()
        Me.btnDeleteImage1 = New System.Windows.Forms.Button()
        Me.txtProductCode = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtCampaignPrice = New System.Windows.Forms.TextBox()
        Me.chkCampaign = New System.Windows.Forms.CheckBox()
        Me.btnDeleteImage2 = New System.Windows.Forms.Button()
        Me.btnBrowseImage2 = New System.Windows.Forms.Button()
        Me.picImage2 = New System.Windows.Forms.PictureBox()
        Me.picImage3 = New System.Windows.Forms.PictureBox()
        Me.btnDeleteImage3 = New System.Windows.Forms.Button()
        Me.btnBrowseImage3 = New System.Windows.Forms.Button()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.btnRefreshCategory = New System.Windows.Forms.Button()
        Me.btnCategory = New System.Windows.Forms.Button()
        Me.chkStatus = New System.Windows.Forms.CheckBox()
        Me.ugbHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblSelectedProduct = New System.Windows.Forms.Label()
        Me.lblHeaderInfo = New System.Windows.Forms.Label()
        Me.btnHeader = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblProductCode = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.lblCampaignPrice = New System.Windows.Forms.Label()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblImage2 = New System.Windows.Forms.Label()
        Me.lblImage3 = New System.Windows.Forms.Label()
        Me.tsMain.SuspendLayout()
        CType(Me.dgvProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsMain
        '
        Me.tsMain.BackColor = System.Drawing.Color.White
        Me.tsMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMain.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNew, Me.tsSeparator1, Me.tsbSave, Me.tsSeparator2, Me.tsbDelete, Me.tsSeparator3, Me.tslSearch, Me.tstSearch, Me.tsbSearch, Me.tsbClearSearch, Me.tsSeparator4, Me.tsbExit})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(833, 42)
        Me.tsMain.TabIndex = 9
        '
        'tsbNew
        '
        Me.tsbNew.Image = My.Resources._New
        Me.tsbNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbNew.Name = "tsbNew"
        Me.tsbNew.Size = New System.Drawing.Size(35, 39)
        Me.tsbNew.Text = "New"
        Me.tsbNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.tsbNew.Click, AddressOf Me.tsbNew_Click
        '
        'tsSeparator1
        '
        Me.tsSeparator1.Name = "tsSeparator1"
        Me.tsSeparator1.Size = New System.Drawing.Size(6, 42)
        '
        'tsbSave
        '
        Me.tsbSave.Image = My.Resources.Save
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(35, 39)
        Me.tsbSave.Text = "Save"
        Me.tsbSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.tsbSave.Click, AddressOf Me.tsbSave_Click
        '
        'tsSeparator2
        '
        Me.tsSeparator2.Name = "tsSeparator2"
        Me.tsSeparator2.Size = New System.Drawing.Size(6, 42)
        '
        'tsbDelete
        '
        Me.tsbDelete.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbDelete.Image = My.Resources.Delete
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(44, 39)
        Me.tsbDelete.Text = "Delete"
        Me.tsbDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.tsbDelete.Click, AddressOf Me.tsbDelete_Click
        '
        'tsSeparator3
        '
        Me.tsSeparator3.Name = "tsSeparator3"
        Me.tsSeparator3.Size = New System.Drawing.Size(6, 42)
        '
        'tslSearch
        '
        Me.tslSearch.Name = "tslSearch"
        Me.tslSearch.Size = New System.Drawing.Size(19, 39)
        Me.tslSearch.Text = "   "
        '
        'tstSearch
        '
        Me.tstSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tstSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tstSearch.ForeColor = System.Drawing.Color.Gray
        Me.tstSearch.Name = "tstSearch"
        AddHandler Me.tstSearch.Enter, AddressOf Me.tstSearch_Enter
        AddHandler Me.tstSearch.KeyDown, AddressOf Me.tstSearch_KeyDown
        Me.tstSearch.Size = New System.Drawing.Size(250, 42)
        Me.tstSearch.Tag = "0"
        Me.tstSearch.Text = "Ara     "
        Me.tstSearch.ToolTipText = "   "
        '
        'tsbSearch
        '
        Me.tsbSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSearch.Image = My.Resources.Search2
        Me.tsbSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearch.Name = "tsbSearch"
        Me.tsbSearch.Size = New System.Drawing.Size(24, 39)
        Me.tsbSearch.Text = "   "
        AddHandler Me.tsbSearch.Click, AddressOf Me.tsbSearch_Click
        '
        'tsbClearSearch
        '
        Me.tsbClearSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbClearSearch.Image = My.Resources.Clear2
        Me.tsbClearSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClearSearch.Name = "tsbClearSearch"
        Me.tsbClearSearch.Size = New System.Drawing.Size(24, 39)
        Me.tsbClearSearch.ToolTipText = "Temizle"
        AddHandler Me.tsbClearSearch.Click, AddressOf Me.tsbClearSearch_Click
        '
        'tsSeparator4
        '
        Me.tsSeparator4.Name = "tsSeparator4"
        Me.tsSeparator4.Size = New System.Drawing.Size(6, 42)
        '
        'tsbExit
        '
        Me.tsbExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbExit.Image = My.Resources.close
        Me.tsbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExit.Name = "tsbExit"
        Me.tsbExit.Size = New System.Drawing.Size(40, 39)
        Me.tsbExit.Text = "Çıkış"
        Me.tsbExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.tsbExit.Click, AddressOf Me.tsbExit_Click
        '
        'dgvProducts
        '
        Me.dgvProducts.AllowUserToAddRows = False
        Me.dgvProducts.AllowUserToDeleteRows = False
        Me.dgvProducts.AllowUserToOrderColumns = True
        Me.dgvProducts.AllowUserToResizeRows = False
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvProducts.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvProducts.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvProducts.BackgroundColor = System.Drawing.Color.White
        Me.dgvProducts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvProducts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.[Single]
        Me.dgvProducts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvProducts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvProducts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProducts.EnableHeadersVisualStyles = False
        Me.dgvProducts.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvProducts.Location = New System.Drawing.Point(33, 120)
        Me.dgvProducts.MultiSelect = False
        Me.dgvProducts.Name = "dgvProducts"
        AddHandler Me.dgvProducts.CellClick, AddressOf Me.dgvProducts_CellClick
        AddHandler Me.dgvProducts.KeyUp, AddressOf Me.dgvProducts_KeyUp
        Me.dgvProducts.ReadOnly = True
        Me.dgvProducts.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvProducts.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvProducts.RowTemplate.Height = 18
        Me.dgvProducts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProducts.Size = New System.Drawing.Size(800, 183)
        Me.dgvProducts.TabIndex = 63
        Me.dgvProducts.TabStop = False
        Me.ttMain.SetToolTip(Me.dgvProducts, "Mouse sağ click ile listedeki kayıtların üzerine geldiğiniz zaman detay bilgileri" & _
        " görebilirsiniz.")
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.BackColor = System.Drawing.Color.Transparent
        Me.lblProductName.Location = New System.Drawing.Point(43, 316)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(43, 13)
        Me.lblProductName.TabIndex = 11
        Me.lblProductName.Text = "Resim1"
        '
        'lblImage1
        '
        Me.lblImage1.AutoSize = True
        Me.lblImage1.BackColor = System.Drawing.Color.Transparent
        Me.lblImage1.Location = New System.Drawing.Point(552, 349)
        Me.lblImage1.Name = "lblImage1"
        Me.lblImage1.Size = New System.Drawing.Size(46, 13)
        Me.lblImage1.TabIndex = 12
        Me.lblImage1.Text = "Resim2"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'ttMain
        '
        Me.ttMain.ForeColor = System.Drawing.Color.Black
        '
        'txtProductName
        '
        Me.txtProductName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductName.ForeColor = System.Drawing.Color.Black
        Me.txtProductName.Location = New System.Drawing.Point(143, 316)
        Me.txtProductName.MaxLength = 50
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(266, 21)
        Me.txtProductName.TabIndex = 671
        Me.ttMain.SetToolTip(Me.txtProductName, "Ürün adını giriniz.")
        '
        'picImage1
        '
        Me.picImage1.BackColor = System.Drawing.Color.Transparent
        Me.picImage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImage1.Image = My.Resources.picProImage1_Image
        Me.picImage1.ImageLocation = ""
        Me.picImage1.Location = New System.Drawing.Point(616, 317)
        Me.picImage1.Name = "picImage1"
        Me.picImage1.Size = New System.Drawing.Size(90, 90)
        Me.picImage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImage1.TabIndex = 672
        Me.picImage1.TabStop = False
        Me.ttMain.SetToolTip(Me.picImage1, "Ürüne ait resmi yükleyebilirsiniz.")
        '
        'btnBrowseImage1
        '
        Me.btnBrowseImage1.BackColor = System.Drawing.Color.White
        Me.btnBrowseImage1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnBrowseImage1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnBrowseImage1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseImage1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseImage1.ForeColor = System.Drawing.Color.Black
        Me.btnBrowseImage1.Location = New System.Drawing.Point(712, 321)
        Me.btnBrowseImage1.Name = "btnBrowseImage1"
        Me.btnBrowseImage1.Size = New System.Drawing.Size(36, 26)
        Me.btnBrowseImage1.TabIndex = 673
        Me.btnBrowseImage1.Text = "..."
        Me.ttMain.SetToolTip(Me.btnBrowseImage1, "Resim seç..")
        Me.btnBrowseImage1.UseVisualStyleBackColor = False
        AddHandler Me.btnBrowseImage1.Click, AddressOf Me.btnBrowseImage1_Click
        '
        'btnDeleteImage1
        '
        Me.btnDeleteImage1.BackColor = System.Drawing.Color.White
        Me.btnDeleteImage1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteImage1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnDeleteImage1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteImage1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteImage1.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteImage1.Location = New System.Drawing.Point(712, 350)
        Me.btnDeleteImage1.Name = "btnDeleteImage1"
        Me.btnDeleteImage1.Size = New System.Drawing.Size(36, 26)
        Me.btnDeleteImage1.TabIndex = 675
        Me.btnDeleteImage1.Text = "Sil"
        Me.ttMain.SetToolTip(Me.btnDeleteImage1, "Resmi sil.")
        Me.btnDeleteImage1.UseVisualStyleBackColor = False
        AddHandler Me.btnDeleteImage1.Click, AddressOf Me.btnDeleteImage1_Click
        '
        'txtProductCode
        '
        Me.txtProductCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductCode.ForeColor = System.Drawing.Color.Black
        Me.txtProductCode.Location = New System.Drawing.Point(143, 345)
        Me.txtProductCode.MaxLength = 20
        Me.txtProductCode.Name = "txtProductCode"
        Me.txtProductCode.Size = New System.Drawing.Size(120, 21)
        Me.txtProductCode.TabIndex = 677
        Me.ttMain.SetToolTip(Me.txtProductCode, "Ürün kodu giriniz.")
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.ForeColor = System.Drawing.Color.Black
        Me.txtDescription.Location = New System.Drawing.Point(143, 375)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(266, 96)
        Me.txtDescription.TabIndex = 679
        Me.ttMain.SetToolTip(Me.txtDescription, "Ürün açıklamasını giriniz. (Max: 255 karakter)")
        '
        'txtPrice
        '
        Me.txtPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPrice.Location = New System.Drawing.Point(143, 479)
        Me.txtPrice.MaxLength = 50
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(120, 21)
        Me.txtPrice.TabIndex = 681
        Me.ttMain.SetToolTip(Me.txtPrice, "Satış fiyatını (KDV dahil) giriniz.")
        '
        'txtCampaignPrice
        '
        Me.txtCampaignPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampaignPrice.ForeColor = System.Drawing.Color.Black
        Me.txtCampaignPrice.Location = New System.Drawing.Point(143, 511)
        Me.txtCampaignPrice.MaxLength = 50
        Me.txtCampaignPrice.Name = "txtCampaignPrice"
        Me.txtCampaignPrice.Size = New System.Drawing.Size(120, 21)
        Me.txtCampaignPrice.TabIndex = 683
        Me.ttMain.SetToolTip(Me.txtCampaignPrice, "Satış fiyatını (KDV dahil) giriniz.")
        '
        'chkCampaign
        '
        Me.chkCampaign.BackColor = System.Drawing.Color.Transparent
        Me.chkCampaign.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCampaign.Location = New System.Drawing.Point(43, 568)
        Me.chkCampaign.Name = "chkCampaign"
        Me.chkCampaign.Size = New System.Drawing.Size(115, 29)
        Me.chkCampaign.TabIndex = 686
        Me.chkCampaign.Text = "Kampanya mı?"
        Me.ttMain.SetToolTip(Me.chkCampaign, "Ürün kampanyalı ise seçiniz.")
        Me.chkCampaign.UseVisualStyleBackColor = False
        '
        'btnDeleteImage2
        '
        Me.btnDeleteImage2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteImage2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnDeleteImage2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteImage2.Location = New System.Drawing.Point(713, 447)
        Me.btnDeleteImage2.Name = "btnDeleteImage2"
        Me.btnDeleteImage2.Size = New System.Drawing.Size(36, 26)
        Me.btnDeleteImage2.TabIndex = 690
        Me.btnDeleteImage2.Text = "Sil"
        Me.ttMain.SetToolTip(Me.btnDeleteImage2, "Resmi sil.")
        Me.btnDeleteImage2.UseVisualStyleBackColor = True
        AddHandler Me.btnDeleteImage2.Click, AddressOf Me.btnDeleteImage2_Click
        '
        'btnBrowseImage2
        '
        Me.btnBrowseImage2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnBrowseImage2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnBrowseImage2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseImage2.Location = New System.Drawing.Point(713, 418)
        Me.btnBrowseImage2.Name = "btnBrowseImage2"
        Me.btnBrowseImage2.Size = New System.Drawing.Size(36, 26)
        Me.btnBrowseImage2.TabIndex = 689
        Me.btnBrowseImage2.Text = "..."
        Me.ttMain.SetToolTip(Me.btnBrowseImage2, "Resim seç..")
        Me.btnBrowseImage2.UseVisualStyleBackColor = True
        AddHandler Me.btnBrowseImage2.Click, AddressOf Me.btnBrowseImage2_Click
        '
        'picImage2
        '
        Me.picImage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImage2.Image = My.Resources.picProImage2_Image
        Me.picImage2.ImageLocation = ""
        Me.picImage2.Location = New System.Drawing.Point(616, 413)
        Me.picImage2.Name = "picImage2"
        Me.picImage2.Size = New System.Drawing.Size(90, 90)
        Me.picImage2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImage2.TabIndex = 688
        Me.picImage2.TabStop = False
        Me.ttMain.SetToolTip(Me.picImage2, "Ürüne ait resim 2 yükleyebilirsiniz.")
        '
        'picImage3
        '
        Me.picImage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImage3.Image = My.Resources.picProImage3_Image
        Me.picImage3.ImageLocation = ""
        Me.picImage3.Location = New System.Drawing.Point(616, 509)
        Me.picImage3.Name = "picImage3"
        Me.picImage3.Size = New System.Drawing.Size(90, 90)
        Me.picImage3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImage3.TabIndex = 692
        Me.picImage3.TabStop = False
        Me.ttMain.SetToolTip(Me.picImage3, "Ürüne ait resim 3 yükleyebilirsiniz.")
        '
        'btnDeleteImage3
        '
        Me.btnDeleteImage3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnDeleteImage3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnDeleteImage3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteImage3.Location = New System.Drawing.Point(713, 543)
        Me.btnDeleteImage3.Name = "btnDeleteImage3"
        Me.btnDeleteImage3.Size = New System.Drawing.Size(36, 26)
        Me.btnDeleteImage3.TabIndex = 694
        Me.btnDeleteImage3.Text = "Sil"
        Me.ttMain.SetToolTip(Me.btnDeleteImage3, "Resmi sil.")
        Me.btnDeleteImage3.UseVisualStyleBackColor = True
        AddHandler Me.btnDeleteImage3.Click, AddressOf Me.btnDeleteImage3_Click
        '
        'btnBrowseImage3
        '
        Me.btnBrowseImage3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnBrowseImage3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btnBrowseImage3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseImage3.Location = New System.Drawing.Point(713, 515)
        Me.btnBrowseImage3.Name = "btnBrowseImage3"
        Me.btnBrowseImage3.Size = New System.Drawing.Size(36, 26)
        Me.btnBrowseImage3.TabIndex = 693
        Me.btnBrowseImage3.Text = "..."
        Me.ttMain.SetToolTip(Me.btnBrowseImage3, "Resim seç..")
        Me.btnBrowseImage3.UseVisualStyleBackColor = True
        AddHandler Me.btnBrowseImage3.Click, AddressOf Me.btnBrowseImage3_Click
        '
        'cmbCategory
        '
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Location = New System.Drawing.Point(143, 541)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(266, 21)
        Me.cmbCategory.TabIndex = 685
        Me.ttMain.SetToolTip(Me.cmbCategory, "kategori seçiniz.")
        '
        'btnRefreshCategory
        '
        Me.btnRefreshCategory.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnRefreshCategory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshCategory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshCategory.Location = New System.Drawing.Point(452, 539)
        Me.btnRefreshCategory.Name = "btnRefreshCategory"
        Me.btnRefreshCategory.Size = New System.Drawing.Size(30, 22)
        Me.btnRefreshCategory.TabIndex = 699
        Me.btnRefreshCategory.Text = "Ara"
        Me.ttMain.SetToolTip(Me.btnRefreshCategory, "Kampanya seç...")
        Me.btnRefreshCategory.UseVisualStyleBackColor = True
        AddHandler Me.btnRefreshCategory.Click, AddressOf Me.btnRefreshCategory_Click
        '
        'btnCategory
        '
        Me.btnCategory.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnCategory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategory.Location = New System.Drawing.Point(415, 539)
        Me.btnCategory.Name = "btnCategory"
        Me.btnCategory.Size = New System.Drawing.Size(30, 22)
        Me.btnCategory.TabIndex = 698
        Me.btnCategory.Text = "..."
        Me.ttMain.SetToolTip(Me.btnCategory, "Kampanya seç...")
        Me.btnCategory.UseVisualStyleBackColor = True
        AddHandler Me.btnCategory.Click, AddressOf Me.btnCategory_Click
        '
        'chkStatus
        '
        Me.chkStatus.BackColor = System.Drawing.Color.Transparent
        Me.chkStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStatus.Checked = True
        Me.chkStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStatus.Location = New System.Drawing.Point(43, 594)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(115, 29)
        Me.chkStatus.TabIndex = 687
        Me.chkStatus.Text = "Ürün Durumu"
        Me.ttMain.SetToolTip(Me.chkStatus, "Ürün kullanımda ise seçili olmalıdır.")
        Me.chkStatus.UseVisualStyleBackColor = False
        '
        'ugbHeader
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Appearance1.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ugbHeader.Appearance = Appearance1
        Me.ugbHeader.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbHeader.Controls.Add(Me.picHeader)
        Me.ugbHeader.Controls.Add(Me.lblSelectedProduct)
        Me.ugbHeader.Controls.Add(Me.lblHeaderInfo)
        Me.ugbHeader.Controls.Add(Me.btnHeader)
        Me.ugbHeader.Controls.Add(Me.lblTitle)
        Me.ugbHeader.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.White
        Me.ugbHeader.HeaderAppearance = Appearance2
        Me.ugbHeader.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbHeader.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbHeader.Location = New System.Drawing.Point(0, 42)
        Me.ugbHeader.Name = "ugbHeader"
        Me.ugbHeader.Size = New System.Drawing.Size(833, 58)
        Me.ugbHeader.TabIndex = 670
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picHeader.Image = My.Resources.Product
        Me.picHeader.Location = New System.Drawing.Point(33, 11)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(35, 35)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 676
        Me.picHeader.TabStop = False
        '
        'lblSelectedProduct
        '
        Me.lblSelectedProduct.AutoEllipsis = True
        Me.lblSelectedProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectedProduct.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedProduct.ForeColor = System.Drawing.Color.White
        Me.lblSelectedProduct.Location = New System.Drawing.Point(674, 1)
        Me.lblSelectedProduct.Name = "lblSelectedProduct"
        Me.lblSelectedProduct.Size = New System.Drawing.Size(342, 54)
        Me.lblSelectedProduct.TabIndex = 671
        Me.lblSelectedProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHeaderInfo
        '
        Me.lblHeaderInfo.AutoSize = True
        Me.lblHeaderInfo.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHeaderInfo.Location = New System.Drawing.Point(281, 11)
        Me.lblHeaderInfo.Name = "lblHeaderInfo"
        Me.lblHeaderInfo.Size = New System.Drawing.Size(0, 32)
        Me.lblHeaderInfo.TabIndex = 669
        '
        'btnHeader
        '
        Me.btnHeader.BackColor = System.Drawing.Color.Transparent
        Me.btnHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHeader.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnHeader.FlatAppearance.BorderSize = 0
        Me.btnHeader.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnHeader.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnHeader.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnHeader.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHeader.Location = New System.Drawing.Point(950, 20)
        Me.btnHeader.Name = "btnHeader"
        Me.btnHeader.Size = New System.Drawing.Size(30, 26)
        Me.btnHeader.TabIndex = 657
        Me.btnHeader.UseVisualStyleBackColor = False
        Me.btnHeader.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(76, 11)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(132, 32)
        Me.lblTitle.TabIndex = 664
        Me.lblTitle.Text = "Ürün Bilgisi"
        '
        'lblProductCode
        '
        Me.lblProductCode.AutoSize = True
        Me.lblProductCode.BackColor = System.Drawing.Color.Transparent
        Me.lblProductCode.Location = New System.Drawing.Point(43, 345)
        Me.lblProductCode.Name = "lblProductCode"
        Me.lblProductCode.Size = New System.Drawing.Size(32, 13)
        Me.lblProductCode.TabIndex = 676
        Me.lblProductCode.Text = "Kodu"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Location = New System.Drawing.Point(43, 375)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 678
        Me.lblDescription.Text = "Açıklaması"
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblPrice.Location = New System.Drawing.Point(43, 479)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(30, 13)
        Me.lblPrice.TabIndex = 680
        Me.lblPrice.Text = "Fiyat"
        '
        'lblCampaignPrice
        '
        Me.lblCampaignPrice.AutoSize = True
        Me.lblCampaignPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblCampaignPrice.Location = New System.Drawing.Point(43, 511)
        Me.lblCampaignPrice.Name = "lblCampaignPrice"
        Me.lblCampaignPrice.Size = New System.Drawing.Size(66, 13)
        Me.lblCampaignPrice.TabIndex = 682
        Me.lblCampaignPrice.Text = "Kampanya %"
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.BackColor = System.Drawing.Color.Transparent
        Me.lblCategory.Location = New System.Drawing.Point(43, 541)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(61, 13)
        Me.lblCategory.TabIndex = 684
        Me.lblCategory.Text = "Kategorisi"
        '
        'lblImage2
        '
        Me.lblImage2.AutoSize = True
        Me.lblImage2.BackColor = System.Drawing.Color.Transparent
        Me.lblImage2.Location = New System.Drawing.Point(552, 449)
        Me.lblImage2.Name = "lblImage2"
        Me.lblImage2.Size = New System.Drawing.Size(46, 13)
        Me.lblImage2.TabIndex = 687
        Me.lblImage2.Text = "Resim3"
        '
        'lblImage3
        '
        Me.lblImage3.AutoSize = True
        Me.lblImage3.BackColor = System.Drawing.Color.Transparent
        Me.lblImage3.Location = New System.Drawing.Point(552, 548)
        Me.lblImage3.Name = "lblImage3"
        Me.lblImage3.Size = New System.Drawing.Size(46, 13)
        Me.lblImage3.TabIndex = 691
        Me.lblImage3.Text = "Resim4"
        '
        'frmProduct
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.chkStatus)
        Me.Controls.Add(Me.btnRefreshCategory)
        Me.Controls.Add(Me.btnCategory)
        Me.Controls.Add(Me.btnDeleteImage3)
        Me.Controls.Add(Me.btnBrowseImage3)
        Me.Controls.Add(Me.picImage3)
        Me.Controls.Add(Me.lblImage3)
        Me.Controls.Add(Me.btnDeleteImage2)
        Me.Controls.Add(Me.btnBrowseImage2)
        Me.Controls.Add(Me.picImage2)
        Me.Controls.Add(Me.lblImage2)
        Me.Controls.Add(Me.chkCampaign)
        Me.Controls.Add(Me.cmbCategory)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.txtCampaignPrice)
        Me.Controls.Add(Me.lblCampaignPrice)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtProductCode)
        Me.Controls.Add(Me.lblProductCode)
        Me.Controls.Add(Me.btnDeleteImage1)
        Me.Controls.Add(Me.btnBrowseImage1)
        Me.Controls.Add(Me.picImage1)
        Me.Controls.Add(Me.txtProductName)
        Me.Controls.Add(Me.ugbHeader)
        Me.Controls.Add(Me.lblImage1)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.dgvProducts)
        Me.Controls.Add(Me.tsMain)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProduct"
        Me.Text = "Ürün Tanımları"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Me.Load, AddressOf Me.frmProduct_Load
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        CType(Me.dgvProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbHeader.ResumeLayout(False)
        Me.ugbHeader.PerformLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private tsMain As System.Windows.Forms.ToolStrip
    Private tsbNew As System.Windows.Forms.ToolStripButton
    Private tsSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private tsbSave As System.Windows.Forms.ToolStripButton
    Private tsSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private tsbDelete As System.Windows.Forms.ToolStripButton
    Private tsSeparator3 As System.Windows.Forms.ToolStripSeparator
    Private tsbExit As System.Windows.Forms.ToolStripButton
    Private dgvProducts As System.Windows.Forms.DataGridView
    Private lblProductName As System.Windows.Forms.Label
    Private lblImage1 As System.Windows.Forms.Label
    Private errProvider As System.Windows.Forms.ErrorProvider
    Private ttMain As System.Windows.Forms.ToolTip
    Private ugbHeader As Infragistics.Win.Misc.UltraGroupBox
    Private lblSelectedProduct As System.Windows.Forms.Label
    Private lblHeaderInfo As System.Windows.Forms.Label
    Private btnHeader As System.Windows.Forms.Button
    Private lblTitle As System.Windows.Forms.Label
    Private txtProductName As System.Windows.Forms.TextBox
    Private picImage1 As System.Windows.Forms.PictureBox
    Private btnDeleteImage1 As System.Windows.Forms.Button
    Private btnBrowseImage1 As System.Windows.Forms.Button
    Private tstSearch As System.Windows.Forms.ToolStripTextBox
    Private tsbSearch As System.Windows.Forms.ToolStripButton
    Private tslSearch As System.Windows.Forms.ToolStripLabel
    Private tsSeparator4 As System.Windows.Forms.ToolStripSeparator
    Private tsbClearSearch As System.Windows.Forms.ToolStripButton
    Private txtDescription As System.Windows.Forms.TextBox
    Private lblDescription As System.Windows.Forms.Label
    Private txtProductCode As System.Windows.Forms.TextBox
    Private lblProductCode As System.Windows.Forms.Label
    Private cmbCategory As System.Windows.Forms.ComboBox
    Private lblCategory As System.Windows.Forms.Label
    Private txtCampaignPrice As System.Windows.Forms.TextBox
    Private lblCampaignPrice As System.Windows.Forms.Label
    Private txtPrice As System.Windows.Forms.TextBox
    Private lblPrice As System.Windows.Forms.Label
    Private chkCampaign As System.Windows.Forms.CheckBox
    Private picImage3 As System.Windows.Forms.PictureBox
    Private lblImage3 As System.Windows.Forms.Label
    Private btnDeleteImage2 As System.Windows.Forms.Button
    Private btnBrowseImage2 As System.Windows.Forms.Button
    Private picImage2 As System.Windows.Forms.PictureBox
    Private lblImage2 As System.Windows.Forms.Label
    Private btnDeleteImage3 As System.Windows.Forms.Button
    Private btnBrowseImage3 As System.Windows.Forms.Button
    Private btnRefreshCategory As System.Windows.Forms.Button
    Private btnCategory As System.Windows.Forms.Button
    Private picHeader As System.Windows.Forms.PictureBox
    Private chkStatus As System.Windows.Forms.CheckBox
End Class
