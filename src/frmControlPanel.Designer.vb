<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlPanel
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlPanel))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmbCurrencyDetails = New System.Windows.Forms.ComboBox()
        Me.btnUpdateCurrency = New System.Windows.Forms.Button()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnCdelete = New System.Windows.Forms.Button()
        Me.btnCupload = New System.Windows.Forms.Button()
        Me.SrcImage = New System.Windows.Forms.PictureBox()
        Me.UserDetails = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnUpdateFolder = New System.Windows.Forms.Button()
        Me.btnCreateFolder = New System.Windows.Forms.Button()
        Me.btnFolderBrowse = New System.Windows.Forms.Button()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnObjectlocation = New System.Windows.Forms.Button()
        Me.txtObjectlocation = New System.Windows.Forms.TextBox()
        Me.grpUserDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picScrImage = New System.Windows.Forms.PictureBox()
        Me.txtUserName = New System.Windows.Forms.Label()
        Me.lblInstuctions = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblControlPanel = New System.Windows.Forms.Label()
        Me.btnControlPanel = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnControlPanelBillingDetails = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.tbpShared = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.btnControlPanelPersonal = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnUpdateCurrencyBilling = New System.Windows.Forms.Button()
        Me.btnUpdateFolder1 = New System.Windows.Forms.Button()
        Me.btnCreateFolder1 = New System.Windows.Forms.Button()
        Me.btnFolderBrowse1 = New System.Windows.Forms.Button()
        Me.txtFolder1 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tbpShared1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmbCurrencyDetailsBilling = New System.Windows.Forms.ComboBox()
        Me.lblCurrencyBilling = New System.Windows.Forms.Label()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnCdelete1 = New System.Windows.Forms.Button()
        Me.btnCbrowse = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.SrcImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UserDetails.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.grpUserDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUserDetails.SuspendLayout()
        CType(Me.picScrImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.btnControlPanel.SuspendLayout()
        CType(Me.btnControlPanelBillingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnControlPanelPersonal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.btnControlPanelPersonal.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.cmbCurrencyDetails)
        Me.UltraTabPageControl1.Controls.Add(Me.btnUpdateCurrency)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCurrency)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(81, 1)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1105, 481)
        '
        'cmbCurrencyDetails
        '
        Me.cmbCurrencyDetails.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCurrencyDetails.FormattingEnabled = True
        Me.cmbCurrencyDetails.Location = New System.Drawing.Point(203, 45)
        Me.cmbCurrencyDetails.Name = "cmbCurrencyDetails"
        Me.cmbCurrencyDetails.Size = New System.Drawing.Size(241, 31)
        Me.cmbCurrencyDetails.TabIndex = 707
        '
        'btnUpdateCurrency
        '
        Me.btnUpdateCurrency.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnUpdateCurrency.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnUpdateCurrency.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateCurrency.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateCurrency.Location = New System.Drawing.Point(204, 83)
        Me.btnUpdateCurrency.Name = "btnUpdateCurrency"
        Me.btnUpdateCurrency.Size = New System.Drawing.Size(77, 30)
        Me.btnUpdateCurrency.TabIndex = 706
        Me.btnUpdateCurrency.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnUpdateCurrency, "")
        Me.btnUpdateCurrency.UseVisualStyleBackColor = True
        AddHandler Me.btnUpdateCurrency.Click, AddressOf Me.btnUpdateCurrency_Click
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency.Location = New System.Drawing.Point(126, 49)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(67, 16)
        Me.lblCurrency.TabIndex = 703
        Me.lblCurrency.Text = ""
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnCdelete)
        Me.UltraTabPageControl2.Controls.Add(Me.btnCupload)
        Me.UltraTabPageControl2.Controls.Add(Me.SrcImage)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1101, 481)
        '
        'btnCdelete
        '
        Me.btnCdelete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnCdelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnCdelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCdelete.Location = New System.Drawing.Point(383, 97)
        Me.btnCdelete.Name = "btnCdelete"
        Me.btnCdelete.Size = New System.Drawing.Size(36, 26)
        Me.btnCdelete.TabIndex = 703
        Me.btnCdelete.Text = ""
        Me.btnCdelete.UseVisualStyleBackColor = True
        AddHandler Me.btnCdelete.Click, AddressOf Me.btnCdelete_Click
        '
        'btnCupload
        '
        Me.btnCupload.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnCupload.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnCupload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCupload.Location = New System.Drawing.Point(383, 66)
        Me.btnCupload.Name = "btnCupload"
        Me.btnCupload.Size = New System.Drawing.Size(36, 26)
        Me.btnCupload.TabIndex = 702
        Me.btnCupload.Text = ""
        Me.btnCupload.UseVisualStyleBackColor = True
        AddHandler Me.btnCupload.Click, AddressOf Me.btnCupload_Click
        '
        'SrcImage
        '
        Me.SrcImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SrcImage.Image = Global.My.Resources.picScrImage1_Image
        Me.SrcImage.ImageLocation = ""
        Me.SrcImage.Location = New System.Drawing.Point(157, 65)
        Me.SrcImage.Name = "SrcImage"
        Me.SrcImage.Size = New System.Drawing.Size(220, 220)
        Me.SrcImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SrcImage.TabIndex = 700
        Me.SrcImage.TabStop = False
        Me.SrcImage.WaitOnLoad = True
        '
        'UserDetails
        '
        Me.UserDetails.Controls.Add(Me.btnUpdateFolder)
        Me.UserDetails.Controls.Add(Me.btnCreateFolder)
        Me.UserDetails.Controls.Add(Me.btnFolderBrowse)
        Me.UserDetails.Controls.Add(Me.txtFolder)
        Me.UserDetails.Controls.Add(Me.Label2)
        Me.UserDetails.Location = New System.Drawing.Point(-10000, -10000)
        Me.UserDetails.Name = "UserDetails"
        Me.UserDetails.Size = New System.Drawing.Size(1101, 481)
        '
        'btnUpdateFolder
        '
        Me.btnUpdateFolder.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnUpdateFolder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnUpdateFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateFolder.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateFolder.Location = New System.Drawing.Point(314, 111)
        Me.btnUpdateFolder.Name = "btnUpdateFolder"
        Me.btnUpdateFolder.Size = New System.Drawing.Size(73, 26)
        Me.btnUpdateFolder.TabIndex = 702
        Me.btnUpdateFolder.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnUpdateFolder, "")
        Me.btnUpdateFolder.UseVisualStyleBackColor = True
        AddHandler Me.btnUpdateFolder.Click, AddressOf Me.btnUpdate_Click
        '
        'btnCreateFolder
        '
        Me.btnCreateFolder.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnCreateFolder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnCreateFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateFolder.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateFolder.Location = New System.Drawing.Point(234, 111)
        Me.btnCreateFolder.Name = "btnCreateFolder"
        Me.btnCreateFolder.Size = New System.Drawing.Size(73, 26)
        Me.btnCreateFolder.TabIndex = 4
        Me.btnCreateFolder.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnCreateFolder, "")
        Me.btnCreateFolder.UseVisualStyleBackColor = True
        AddHandler Me.btnCreateFolder.Click, AddressOf Me.btnCreateFolder_Click
        '
        'btnFolderBrowse
        '
        Me.btnFolderBrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnFolderBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnFolderBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFolderBrowse.Location = New System.Drawing.Point(557, 66)
        Me.btnFolderBrowse.Name = "btnFolderBrowse"
        Me.btnFolderBrowse.Size = New System.Drawing.Size(41, 23)
        Me.btnFolderBrowse.TabIndex = 2
        Me.btnFolderBrowse.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnFolderBrowse, "")
        Me.btnFolderBrowse.UseVisualStyleBackColor = True
        AddHandler Me.btnFolderBrowse.Click, AddressOf Me.btnFolderBrowse_Click
        '
        'txtFolder
        '
        Me.txtFolder.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolder.Location = New System.Drawing.Point(233, 66)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(320, 23)
        Me.txtFolder.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtFolder, "")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(137, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = ""
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.btnObjectlocation)
        Me.UltraTabPageControl5.Controls.Add(Me.txtObjectlocation)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1101, 481)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(157, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 704
        Me.Label3.Text = ""
        '
        'btnObjectlocation
        '
        Me.btnObjectlocation.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnObjectlocation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnObjectlocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnObjectlocation.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnObjectlocation.Location = New System.Drawing.Point(230, 107)
        Me.btnObjectlocation.Name = "btnObjectlocation"
        Me.btnObjectlocation.Size = New System.Drawing.Size(73, 26)
        Me.btnObjectlocation.TabIndex = 703
        Me.btnObjectlocation.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnObjectlocation, "")
        Me.btnObjectlocation.UseVisualStyleBackColor = True
        AddHandler Me.btnObjectlocation.Click, AddressOf Me.btnObjectlocation_Click
        '
        'txtObjectlocation
        '
        Me.txtObjectlocation.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObjectlocation.Location = New System.Drawing.Point(230, 78)
        Me.txtObjectlocation.Name = "txtObjectlocation"
        Me.txtObjectlocation.Size = New System.Drawing.Size(236, 23)
        Me.txtObjectlocation.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtObjectlocation, "")
        Me.txtObjectlocation.UseSystemPasswordChar = False
        '
        'grpUserDetails
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(89, 89, 89)
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(89, 89, 89)
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(115, 32, 164)
        Appearance1.BorderColor2 = System.Drawing.Color.FromArgb(115, 32, 164)
        Me.grpUserDetails.Appearance = Appearance1
        Me.grpUserDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpUserDetails.Controls.Add(Me.picScrImage)
        Me.grpUserDetails.Controls.Add(Me.txtUserName)
        Me.grpUserDetails.Controls.Add(Me.lblInstuctions)
        Me.grpUserDetails.Controls.Add(Me.btnUpdate)
        Me.grpUserDetails.Controls.Add(Me.lblControlPanel)
        Me.grpUserDetails.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.FromArgb(89, 89, 89)
        Appearance2.BackColor2 = System.Drawing.Color.White
        Me.grpUserDetails.HeaderAppearance = Appearance2
        Me.grpUserDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.grpUserDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.grpUserDetails.Location = New System.Drawing.Point(0, 42)
        Me.grpUserDetails.Name = "grpUserDetails"
        Me.grpUserDetails.Size = New System.Drawing.Size(1187, 58)
        Me.grpUserDetails.TabIndex = 724
        '
        'picScrImage
        '
        Me.picScrImage.BackColor = System.Drawing.Color.Transparent
        Me.picScrImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picScrImage.Image = CType(resources.GetObject("picScrImage.Image"), System.Drawing.Image)
        Me.picScrImage.Location = New System.Drawing.Point(33, 11)
        Me.picScrImage.Name = "picScrImage"
        Me.picScrImage.Size = New System.Drawing.Size(35, 35)
        Me.picScrImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScrImage.TabIndex = 677
        Me.picScrImage.TabStop = False
        '
        'txtUserName
        '
        Me.txtUserName.AutoEllipsis = True
        Me.txtUserName.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.ForeColor = System.Drawing.Color.White
        Me.txtUserName.Location = New System.Drawing.Point(674, 11)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(342, 35)
        Me.txtUserName.TabIndex = 671
        Me.txtUserName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInstuctions
        '
        Me.lblInstuctions.AutoSize = True
        Me.lblInstuctions.Font = New System.Drawing.Font("", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstuctions.ForeColor = System.Drawing.Color.FromArgb(244, 128, 0)
        Me.lblInstuctions.Location = New System.Drawing.Point(281, 11)
        Me.lblInstuctions.Name = "lblInstuctions"
        Me.lblInstuctions.Size = New System.Drawing.Size(0, 32)
        Me.lblInstuctions.TabIndex = 669
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUpdate.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnUpdate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Location = New System.Drawing.Point(950, 20)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(30, 26)
        Me.btnUpdate.TabIndex = 657
        Me.btnUpdate.UseVisualStyleBackColor = False
        Me.btnUpdate.Visible = False
        '
        'lblControlPanel
        '
        Me.lblControlPanel.AutoSize = True
        Me.lblControlPanel.Font = New System.Drawing.Font("", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControlPanel.ForeColor = System.Drawing.Color.White
        Me.lblControlPanel.Location = New System.Drawing.Point(76, 11)
        Me.lblControlPanel.Name = "lblControlPanel"
        Me.lblControlPanel.Size = New System.Drawing.Size(194, 32)
        Me.lblControlPanel.TabIndex = 664
        Me.lblControlPanel.Text = ""
        '
        'btnControlPanel
        '
        Me.btnControlPanel.BackColor = System.Drawing.Color.White
        Me.btnControlPanel.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.btnControlPanel.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.btnControlPanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.btnControlPanel.Location = New System.Drawing.Point(0, 0)
        Me.btnControlPanel.Name = "btnControlPanel"
        Me.btnControlPanel.Size = New System.Drawing.Size(1187, 42)
        Me.btnControlPanel.TabIndex = 723
        Me.btnControlPanel.Text = ""
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(40, 39)
        Me.btnClose.Text = ""
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.btnClose.Click, AddressOf Me.btnClose_Click
        '
        'btnControlPanelBillingDetails
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(139, 17, 89)
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(95, 0, 56)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Appearance3.BorderColor = System.Drawing.Color.White
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.btnControlPanelBillingDetails.ActiveTabAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.FromArgb(71, 71, 71)
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(113, 113, 113)
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.SizeInPoints = 8.0!
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnControlPanelBillingDetails.Appearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.White
        Me.btnControlPanelBillingDetails.ClientAreaAppearance = Appearance5
        Me.btnControlPanelBillingDetails.Location = New System.Drawing.Point(0, 0)
        Me.btnControlPanelBillingDetails.Name = "btnControlPanelBillingDetails"
        Me.btnControlPanelBillingDetails.SharedControlsPage = Me.tbpShared
        Me.btnControlPanelBillingDetails.Size = New System.Drawing.Size(200, 100)
        Me.btnControlPanelBillingDetails.TabIndex = 0
        '
        'tbpShared
        '
        Me.tbpShared.Location = New System.Drawing.Point(1, 20)
        Me.tbpShared.Name = "tbpShared"
        Me.tbpShared.Size = New System.Drawing.Size(196, 77)
        '
        'btnControlPanelPersonal
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BackColor2 = System.Drawing.Color.Transparent
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(115, 32, 164)
        Me.btnControlPanelPersonal.ActiveTabAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BackColor2 = System.Drawing.Color.Transparent
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BorderColor = System.Drawing.Color.White
        Appearance7.BorderColor2 = System.Drawing.Color.White
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Appearance7.TextHAlignAsString = "Left"
        Me.btnControlPanelPersonal.Appearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BorderColor = System.Drawing.Color.White
        Me.btnControlPanelPersonal.ClientAreaAppearance = Appearance8
        Me.btnControlPanelPersonal.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.btnControlPanelPersonal.Controls.Add(Me.UltraTabPageControl1)
        Me.btnControlPanelPersonal.Controls.Add(Me.UserDetails)
        Me.btnControlPanelPersonal.Controls.Add(Me.UltraTabPageControl2)
        Me.btnControlPanelPersonal.Controls.Add(Me.UltraTabPageControl5)
        Me.btnControlPanelPersonal.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnControlPanelPersonal.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BackColor2 = System.Drawing.Color.Transparent
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Me.btnControlPanelPersonal.HotTrackAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.BackColor2 = System.Drawing.Color.Transparent
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.btnControlPanelPersonal.HotTrackCloseButtonAppearance = Appearance10
        Me.btnControlPanelPersonal.Location = New System.Drawing.Point(0, 100)
        Me.btnControlPanelPersonal.Name = "btnControlPanelPersonal"
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.BackColor2 = System.Drawing.Color.Transparent
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.btnControlPanelPersonal.SelectedTabAppearance = Appearance11
        Me.btnControlPanelPersonal.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.btnControlPanelPersonal.Size = New System.Drawing.Size(1187, 483)
        Me.btnControlPanelPersonal.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.btnControlPanelPersonal.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.White
        Me.btnControlPanelPersonal.TabHeaderAreaAppearance = Appearance12
        Me.btnControlPanelPersonal.TabIndex = 725
        Me.btnControlPanelPersonal.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.BackColor2 = System.Drawing.Color.Transparent
        UltraTab1.ActiveAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.White
        UltraTab1.Appearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        UltraTab1.ClientAreaAppearance = Appearance15
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = ""
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        UltraTab2.Appearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.Silver
        UltraTab2.ClientAreaAppearance = Appearance17
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = gmsCUSTOMER_TABLE_Name
        Appearance18.BackColor = System.Drawing.Color.White
        UltraTab3.ActiveAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.White
        UltraTab3.Appearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        UltraTab3.ClientAreaAppearance = Appearance20
        UltraTab3.TabPage = Me.UserDetails
        UltraTab3.Text = ""
        Appearance21.BackColor = System.Drawing.Color.White
        UltraTab4.ActiveAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.White
        UltraTab4.Appearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.Silver
        UltraTab4.ClientAreaAppearance = Appearance23
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = ""
        Me.btnControlPanelPersonal.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.btnControlPanelPersonal.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.btnControlPanelPersonal.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1105, 481)
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.Black
        '
        'btnUpdateCurrencyBilling
        '
        Me.btnUpdateCurrencyBilling.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnUpdateCurrencyBilling.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnUpdateCurrencyBilling.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateCurrencyBilling.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateCurrencyBilling.Location = New System.Drawing.Point(204, 78)
        Me.btnUpdateCurrencyBilling.Name = "btnUpdateCurrencyBilling"
        Me.btnUpdateCurrencyBilling.Size = New System.Drawing.Size(77, 30)
        Me.btnUpdateCurrencyBilling.TabIndex = 706
        Me.btnUpdateCurrencyBilling.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnUpdateCurrencyBilling, "")
        Me.btnUpdateCurrencyBilling.UseVisualStyleBackColor = True
        '
        'btnUpdateFolder1
        '
        Me.btnUpdateFolder1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnUpdateFolder1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnUpdateFolder1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateFolder1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateFolder1.Location = New System.Drawing.Point(314, 111)
        Me.btnUpdateFolder1.Name = "btnUpdateFolder1"
        Me.btnUpdateFolder1.Size = New System.Drawing.Size(73, 26)
        Me.btnUpdateFolder1.TabIndex = 702
        Me.btnUpdateFolder1.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnUpdateFolder1, "")
        Me.btnUpdateFolder1.UseVisualStyleBackColor = True
        '
        'btnCreateFolder1
        '
        Me.btnCreateFolder1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnCreateFolder1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnCreateFolder1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateFolder1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateFolder1.Location = New System.Drawing.Point(234, 111)
        Me.btnCreateFolder1.Name = "btnCreateFolder1"
        Me.btnCreateFolder1.Size = New System.Drawing.Size(73, 26)
        Me.btnCreateFolder1.TabIndex = 4
        Me.btnCreateFolder1.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnCreateFolder1, "")
        Me.btnCreateFolder1.UseVisualStyleBackColor = True
        '
        'btnFolderBrowse1
        '
        Me.btnFolderBrowse1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnFolderBrowse1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnFolderBrowse1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFolderBrowse1.Location = New System.Drawing.Point(557, 66)
        Me.btnFolderBrowse1.Name = "btnFolderBrowse1"
        Me.btnFolderBrowse1.Size = New System.Drawing.Size(41, 23)
        Me.btnFolderBrowse1.TabIndex = 2
        Me.btnFolderBrowse1.Text = ""
        Me.ToolTip1.SetToolTip(Me.btnFolderBrowse1, "")
        Me.btnFolderBrowse1.UseVisualStyleBackColor = True
        '
        'txtFolder1
        '
        Me.txtFolder1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolder1.Location = New System.Drawing.Point(233, 66)
        Me.txtFolder1.Name = "txtFolder1"
        Me.txtFolder1.Size = New System.Drawing.Size(320, 23)
        Me.txtFolder1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtFolder1, "")
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1088, 481)
        '
        'tbpShared1
        '
        Me.tbpShared1.Location = New System.Drawing.Point(81, 1)
        Me.tbpShared1.Name = "tbpShared1"
        Me.tbpShared1.Size = New System.Drawing.Size(1088, 481)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.cmbCurrencyDetailsBilling)
        Me.UltraTabPageControl4.Controls.Add(Me.btnUpdateCurrencyBilling)
        Me.UltraTabPageControl4.Controls.Add(Me.lblCurrencyBilling)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(81, 1)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(1088, 481)
        '
        'cmbCurrencyDetailsBilling
        '
        Me.cmbCurrencyDetailsBilling.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCurrencyDetailsBilling.FormattingEnabled = True
        Me.cmbCurrencyDetailsBilling.Location = New System.Drawing.Point(203, 45)
        Me.cmbCurrencyDetailsBilling.Name = "cmbCurrencyDetailsBilling"
        Me.cmbCurrencyDetailsBilling.Size = New System.Drawing.Size(241, 24)
        Me.cmbCurrencyDetailsBilling.TabIndex = 707
        '
        'lblCurrencyBilling
        '
        Me.lblCurrencyBilling.AutoSize = True
        Me.lblCurrencyBilling.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrencyBilling.Location = New System.Drawing.Point(126, 49)
        Me.lblCurrencyBilling.Name = "lblCurrencyBilling"
        Me.lblCurrencyBilling.Size = New System.Drawing.Size(67, 16)
        Me.lblCurrencyBilling.TabIndex = 703
        Me.lblCurrencyBilling.Text = ""
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.btnUpdateFolder1)
        Me.UltraTabPageControl7.Controls.Add(Me.btnCreateFolder1)
        Me.UltraTabPageControl7.Controls.Add(Me.btnFolderBrowse1)
        Me.UltraTabPageControl7.Controls.Add(Me.txtFolder1)
        Me.UltraTabPageControl7.Controls.Add(Me.Label1)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(81, 1)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(1088, 481)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(137, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.btnCdelete1)
        Me.UltraTabPageControl6.Controls.Add(Me.btnCbrowse)
        Me.UltraTabPageControl6.Controls.Add(Me.PictureBox1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1088, 481)
        '
        'btnCdelete1
        '
        Me.btnCdelete1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnCdelete1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnCdelete1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCdelete1.Location = New System.Drawing.Point(383, 96)
        Me.btnCdelete1.Name = "btnCdelete1"
        Me.btnCdelete1.Size = New System.Drawing.Size(36, 26)
        Me.btnCdelete1.TabIndex = 703
        Me.btnCdelete1.Text = ""
        Me.btnCdelete1.UseVisualStyleBackColor = True
        '
        'btnCbrowse
        '
        Me.btnCbrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.btnCbrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(245, 234, 251)
        Me.btnCbrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCbrowse.Location = New System.Drawing.Point(383, 65)
        Me.btnCbrowse.Name = "btnCbrowse"
        Me.btnCbrowse.Size = New System.Drawing.Size(36, 26)
        Me.btnCbrowse.TabIndex = 702
        Me.btnCbrowse.Text = ""
        Me.btnCbrowse.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = Global.My.Resources.PictureBox1_Image
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(157, 65)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(220, 220)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 700
        Me.PictureBox1.TabStop = False
        '
        'frmControlPanel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1204, 578)
        Me.Controls.Add(Me.btnControlPanelPersonal)
        Me.Controls.Add(Me.grpUserDetails)
        Me.Controls.Add(Me.btnControlPanel)
        Me.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmControlPanel"
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Me.Load, AddressOf Me.frmControlPanel_Load
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.SrcImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UserDetails.ResumeLayout(False)
        Me.UserDetails.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.grpUserDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUserDetails.ResumeLayout(False)
        Me.grpUserDetails.PerformLayout()
        CType(Me.picScrImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.btnControlPanel.ResumeLayout(False)
        Me.btnControlPanel.PerformLayout()
        CType(Me.btnControlPanelBillingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnControlPanelPersonal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.btnControlPanelPersonal.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private grpUserDetails As Infragistics.Win.Misc.UltraGroupBox
    Private txtUserName As System.Windows.Forms.Label
    Private lblInstuctions As System.Windows.Forms.Label
    Private btnUpdate As System.Windows.Forms.Button
    Private lblControlPanel As System.Windows.Forms.Label
    Private btnControlPanel As System.Windows.Forms.ToolStrip
    Private btnClose As System.Windows.Forms.ToolStripButton
    Private btnControlPanelBillingDetails As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private tbpShared As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private btnControlPanelPersonal As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private UserDetails As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private picScrImage As System.Windows.Forms.PictureBox
    Private Label2 As System.Windows.Forms.Label
    Private btnCreateFolder As System.Windows.Forms.Button
    Private btnFolderBrowse As System.Windows.Forms.Button
    Private txtFolder As System.Windows.Forms.TextBox
    Private btnUpdateFolder As System.Windows.Forms.Button
    Private btnUpdateCurrency As System.Windows.Forms.Button
    Private lblCurrency As System.Windows.Forms.Label
    Private ToolTip1 As System.Windows.Forms.ToolTip
    Private cmbCurrencyDetails As System.Windows.Forms.ComboBox
    Private SrcImage As System.Windows.Forms.PictureBox
    Private btnCdelete As System.Windows.Forms.Button
    Private btnCupload As System.Windows.Forms.Button
    Private UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private tbpShared1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private cmbCurrencyDetailsBilling As System.Windows.Forms.ComboBox
    Private btnUpdateCurrencyBilling As System.Windows.Forms.Button
    Private lblCurrencyBilling As System.Windows.Forms.Label
    Private UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private btnUpdateFolder1 As System.Windows.Forms.Button
    Private btnCreateFolder1 As System.Windows.Forms.Button
    Private btnFolderBrowse1 As System.Windows.Forms.Button
    Private txtFolder1 As System.Windows.Forms.TextBox
    Private Label1 As System.Windows.Forms.Label
    Private UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private btnCdelete1 As System.Windows.Forms.Button
    Private btnCbrowse As System.Windows.Forms.Button
    Private PictureBox1 As System.Windows.Forms.PictureBox
    Private UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private txtObjectlocation As System.Windows.Forms.TextBox
    Private btnObjectlocation As System.Windows.Forms.Button
    Private Label3 As System.Windows.Forms.Label
End Class
