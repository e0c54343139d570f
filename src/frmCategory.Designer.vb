<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategory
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategory))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonClose = New System.Windows.Forms.ToolStripButton()
        Me.DataView = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tlt_category = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_desc = New System.Windows.Forms.TextBox()
        Me.btn_desc = New System.Windows.Forms.Button()
        Me.btn_img = New System.Windows.Forms.Button()
        Me.img_logo = New System.Windows.Forms.PictureBox()
        Me.SignBoxTitle = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pic_sub = New System.Windows.Forms.PictureBox()
        Me.lbl_Device = New System.Windows.Forms.Label()
        Me.tltCustomerTransactionHistory = New System.Windows.Forms.Label()
        Me.btn_ClosePanel = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txt_active = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignBoxTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SignBoxTitle.SuspendLayout()
        CType(Me.pic_sub, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripSeparator1, Me.ToolStripButtonSave, Me.ToolStripSeparator2, Me.ToolStripButtonDelete, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.ToolStripTextBox1, Me.ToolStripButton1, Me.ToolStripButtonClear, Me.ToolStripSeparator5, Me.ToolStripButtonClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1030, 42)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.Image = Global.My.Resources._New
        Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Size = New System.Drawing.Size(35, 39)
        Me.ToolStripButtonNew.Text = "New"
        Me.ToolStripButtonNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonSave.Image = Global.My.Resources.Save
        Me.ToolStripButtonSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        Me.ToolStripButtonSave.Size = New System.Drawing.Size(34, 39)
        Me.ToolStripButtonSave.Text = "Save"
        Me.ToolStripButtonSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonDelete
        '
        Me.ToolStripButtonDelete.Image = Global.My.Resources.Delete
        Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
        Me.ToolStripButtonDelete.Size = New System.Drawing.Size(44, 39)
        Me.ToolStripButtonDelete.Text = "Delete"
        Me.ToolStripButtonDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(19, 39)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripTextBox1.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(250, 42)
        Me.ToolStripTextBox1.Tag = "0"
        Me.ToolStripTextBox1.Text = "Search Here......"
        Me.ToolStripTextBox1.ToolTipText = "Press enter to search"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = Global.My.Resources.Search2
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(24, 39)
        Me.ToolStripButton1.Text = "Press enter to search"
        '
        'ToolStripButtonClear
        '
        Me.ToolStripButtonClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonClear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ToolStripButtonClear.Image = Global.My.Resources.Clear2
        Me.ToolStripButtonClear.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButtonClear.Name = "ToolStripButtonClear"
        Me.ToolStripButtonClear.Size = New System.Drawing.Size(24, 39)
        Me.ToolStripButtonClear.Text = ".."
        Me.ToolStripButtonClear.ToolTipText = "Refresh"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonClose
        '
        Me.ToolStripButtonClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonClose.Image = Global.My.Resources.close
        Me.ToolStripButtonClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonClose.Name = "ToolStripButtonClose"
        Me.ToolStripButtonClose.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonClose.Text = "Close"
        Me.ToolStripButtonClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DataView
        '
        Me.DataView.AllowUserToAddRows = False
        Me.DataView.AllowUserToDeleteRows = False
        Me.DataView.AllowUserToOrderColumns = True
        Me.DataView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataView.BackgroundColor = System.Drawing.Color.White
        Me.DataView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.[Single]
        Me.DataView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataView.EnableHeadersVisualStyles = False
        Me.DataView.GridColor = System.Drawing.Color.Gray
        Me.DataView.Location = New System.Drawing.Point(33, 120)
        Me.DataView.MultiSelect = False
        Me.DataView.Name = "DataView"
        Me.DataView.ReadOnly = True
        Me.DataView.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.DataView.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataView.RowTemplate.Height = 18
        Me.DataView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataView.Size = New System.Drawing.Size(997, 200)
        Me.DataView.TabIndex = 0
        Me.DataView.TabStop = False
        Me.tlt_category.SetToolTip(Me.DataView, "Home-<< Category")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(45, 340)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Name *"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(44, 419)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Image"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'tlt_category
        '
        Me.tlt_category.ForeColor = System.Drawing.Color.Black
        '
        'txt_desc
        '
        Me.txt_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_desc.ForeColor = System.Drawing.Color.Black
        Me.txt_desc.Location = New System.Drawing.Point(144, 340)
        Me.txt_desc.MaxLength = 50
        Me.txt_desc.Name = "txt_desc"
        Me.txt_desc.Size = New System.Drawing.Size(192, 21)
        Me.txt_desc.TabIndex = 1
        Me.tlt_category.SetToolTip(Me.txt_desc, "Category Name")
        '
        'btn_desc
        '
        Me.btn_desc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn_desc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_desc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btn_desc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_desc.Location = New System.Drawing.Point(300, 419)
        Me.btn_desc.Name = "btn_desc"
        Me.btn_desc.Size = New System.Drawing.Size(36, 26)
        Me.btn_desc.TabIndex = 3
        Me.btn_desc.Text = "..."
        Me.tlt_category.SetToolTip(Me.btn_desc, "Category Image")
        Me.btn_desc.UseVisualStyleBackColor = True
        '
        'btn_img
        '
        Me.btn_img.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn_img.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_img.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.btn_img.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_img.Location = New System.Drawing.Point(300, 451)
        Me.btn_img.Name = "btn_img"
        Me.btn_img.Size = New System.Drawing.Size(36, 26)
        Me.btn_img.TabIndex = 4
        Me.btn_img.Text = ".."
        Me.tlt_category.SetToolTip(Me.btn_img, "Image Clear Button")
        Me.btn_img.UseVisualStyleBackColor = True
        '
        'img_logo
        '
        Me.img_logo.BackColor = System.Drawing.Color.Transparent
        Me.img_logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_logo.Image = Global.My.Resources.No_Image11
        Me.img_logo.ImageLocation = ""
        Me.img_logo.Location = New System.Drawing.Point(144, 410)
        Me.img_logo.Name = "img_logo"
        Me.img_logo.Size = New System.Drawing.Size(150, 150)
        Me.img_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.img_logo.TabIndex = 672
        Me.img_logo.TabStop = False
        Me.tlt_category.SetToolTip(Me.img_logo, "Selected Category Image ")
        '
        'SignBoxTitle
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.SignBoxTitle.Appearance = Appearance2
        Me.SignBoxTitle.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.SignBoxTitle.Controls.Add(Me.pic_sub)
        Me.SignBoxTitle.Controls.Add(Me.lbl_Device)
        Me.SignBoxTitle.Controls.Add(Me.tltCustomerTransactionHistory)
        Me.SignBoxTitle.Controls.Add(Me.btn_ClosePanel)
        Me.SignBoxTitle.Controls.Add(Me.lblTitle)
        Me.SignBoxTitle.Dock = System.Windows.Forms.DockStyle.Top
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.SignBoxTitle.HeaderAppearance = Appearance1
        Me.SignBoxTitle.HeaderBorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.SignBoxTitle.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.SignBoxTitle.Location = New System.Drawing.Point(0, 42)
        Me.SignBoxTitle.Name = "SignBoxTitle"
        Me.SignBoxTitle.Size = New System.Drawing.Size(1030, 58)
        Me.SignBoxTitle.TabIndex = 670
        '
        'pic_sub
        '
        Me.pic_sub.BackColor = System.Drawing.Color.Transparent
        Me.pic_sub.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pic_sub.Image = Global.My.Resources.Category
        Me.pic_sub.Location = New System.Drawing.Point(36, 9)
        Me.pic_sub.Name = "pic_sub"
        Me.pic_sub.Size = New System.Drawing.Size(35, 35)
        Me.pic_sub.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_sub.TabIndex = 676
        Me.pic_sub.TabStop = False
        '
        'lbl_Device
        '
        Me.lbl_Device.AutoEllipsis = True
        Me.lbl_Device.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Device.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Device.ForeColor = System.Drawing.Color.White
        Me.lbl_Device.Location = New System.Drawing.Point(674, 1)
        Me.lbl_Device.Name = "lbl_Device"
        Me.lbl_Device.Size = New System.Drawing.Size(342, 54)
        Me.lbl_Device.TabIndex = 671
        Me.lbl_Device.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tltCustomerTransactionHistory
        '
        Me.tltCustomerTransactionHistory.AutoSize = True
        Me.tltCustomerTransactionHistory.Font = New System.Drawing.Font("Times New Roman", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tltCustomerTransactionHistory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tltCustomerTransactionHistory.Location = New System.Drawing.Point(281, 11)
        Me.tltCustomerTransactionHistory.Name = "tltCustomerTransactionHistory"
        Me.tltCustomerTransactionHistory.Size = New System.Drawing.Size(0, 32)
        Me.tltCustomerTransactionHistory.TabIndex = 669
        '
        'btn_ClosePanel
        '
        Me.btn_ClosePanel.BackColor = System.Drawing.Color.Transparent
        Me.btn_ClosePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_ClosePanel.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btn_ClosePanel.FlatAppearance.BorderSize = 0
        Me.btn_ClosePanel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btn_ClosePanel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_ClosePanel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btn_ClosePanel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ClosePanel.Location = New System.Drawing.Point(950, 20)
        Me.btn_ClosePanel.Name = "btn_ClosePanel"
        Me.btn_ClosePanel.Size = New System.Drawing.Size(30, 26)
        Me.btn_ClosePanel.TabIndex = 657
        Me.btn_ClosePanel.UseVisualStyleBackColor = False
        Me.btn_ClosePanel.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(77, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(138, 32)
        Me.lblTitle.TabIndex = 664
        Me.lblTitle.Text = "Category"
        '
        'txt_Active
        '
        Me.txt_active.BackColor = System.Drawing.Color.Transparent
        Me.txt_active.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt_active.Checked = True
        Me.txt_active.CheckState = System.Windows.Forms.CheckState.Checked
        Me.txt_active.Location = New System.Drawing.Point(43, 372)
        Me.txt_active.Name = "txt_Active"
        Me.txt_active.Size = New System.Drawing.Size(115, 29)
        Me.txt_active.TabIndex = 2
        Me.txt_active.Text = "Active"
        Me.txt_active.UseVisualStyleBackColor = False
        '
        'frmCategory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(923, 578)
        Me.Controls.Add(Me.txt_active)
        Me.Controls.Add(Me.btn_img)
        Me.Controls.Add(Me.btn_desc)
        Me.Controls.Add(Me.txt_desc)
        Me.Controls.Add(Me.SignBoxTitle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataView)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.img_logo)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCategory"
        Me.ShowInTaskbar = False
        Me.Text = "Category"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Me.Load, AddressOf Me.frmCategory_Load
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignBoxTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SignBoxTitle.ResumeLayout(False)
        Me.SignBoxTitle.PerformLayout()
        CType(Me.pic_sub, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataView As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents tlt_category As System.Windows.Forms.ToolTip
    Private WithEvents SignBoxTitle As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbl_Device As System.Windows.Forms.Label
    Friend WithEvents tltCustomerTransactionHistory As System.Windows.Forms.Label
    Friend WithEvents btn_ClosePanel As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txt_desc As System.Windows.Forms.TextBox
    Friend WithEvents btn_desc As System.Windows.Forms.Button
    Friend WithEvents btn_img As System.Windows.Forms.Button
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents img_logo As System.Windows.Forms.PictureBox
    Friend WithEvents pic_sub As System.Windows.Forms.PictureBox
    Friend WithEvents txt_active As System.Windows.Forms.CheckBox
End Class
