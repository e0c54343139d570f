<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.mnuMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCategory = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuScreenSaver = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesReceipts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddNewUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigure = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBackUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUserManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpHotline = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMaximizeForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOtherLang = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrHasBackUp = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.BackColor = System.Drawing.Color.Gray
        Me.MainMenu.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenu.GripMargin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.MainMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMaster, Me.mnuReport, Me.mnuAdmin, Me.mnuHelp, Me.mnuExit, Me.mnuMaximizeForm, Me.mnuLanguage})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MainMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MainMenu.Size = New System.Drawing.Size(804, 32)
        Me.MainMenu.TabIndex = 3
        Me.MainMenu.Text = "MenuStrip1"
        '
        'mnuMaster
        '
        Me.mnuMaster.BackColor = System.Drawing.Color.Gray
        Me.mnuMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCategory, Me.mnuProject, Me.mnuScreenSaver})
        Me.mnuMaster.ForeColor = System.Drawing.Color.White
        Me.mnuMaster.Image = Global.My.Resources.Master_icon24_1
        Me.mnuMaster.Name = "mnuMaster"
        Me.mnuMaster.Size = New System.Drawing.Size(90, 28)
        Me.mnuMaster.Text = "MASTER"
        AddHandler Me.mnuMaster.Click, AddressOf Me.mnuMaster_Click
        '
        'mnuCategory
        '
        Me.mnuCategory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuCategory.ForeColor = System.Drawing.Color.Black
        Me.mnuCategory.Name = "mnuCategory"
        Me.mnuCategory.Size = New System.Drawing.Size(170, 26)
        Me.mnuCategory.Text = "Item &Category"
        AddHandler Me.mnuCategory.Click, AddressOf Me.mnuCategory_Click
        '
        'mnuProject
        '
        Me.mnuProject.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuProject.ForeColor = System.Drawing.Color.Black
        Me.mnuProject.Name = "mnuProject"
        Me.mnuProject.Size = New System.Drawing.Size(170, 26)
        Me.mnuProject.Text = "I&tem Master"
        AddHandler Me.mnuProject.Click, AddressOf Me.mnuProduct_Click
        '
        'mnuScreenSaver
        '
        Me.mnuScreenSaver.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuScreenSaver.ForeColor = System.Drawing.Color.Black
        Me.mnuScreenSaver.Name = "mnuScreenSaver"
        Me.mnuScreenSaver.Size = New System.Drawing.Size(170, 26)
        Me.mnuScreenSaver.Text = "Screen S&aver"
        AddHandler Me.mnuScreenSaver.Click, AddressOf Me.mnuScreenSaver_Click
        '
        'mnuReport
        '
        Me.mnuReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalesReceipts})
        Me.mnuReport.ForeColor = System.Drawing.Color.White
        Me.mnuReport.Image = Global.My.Resources.Report_icon24
        Me.mnuReport.Name = "mnuReport"
        Me.mnuReport.Size = New System.Drawing.Size(96, 28)
        Me.mnuReport.Text = "Re&ports"
        AddHandler Me.mnuReport.Click, AddressOf Me.mnuReport_Click
        '
        'mnuSalesReceipts
        '
        Me.mnuSalesReceipts.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuSalesReceipts.Name = "mnuSalesReceipts"
        Me.mnuSalesReceipts.Size = New System.Drawing.Size(127, 26)
        Me.mnuSalesReceipts.Text = "&Sales Report"
        AddHandler Me.mnuSalesReceipts.Click, AddressOf Me.mnuReport_Click
        '
        'mnuAdmin
        '
        Me.mnuAdmin.BackColor = System.Drawing.Color.Gray
        Me.mnuAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUsers, Me.mnuConfigure})
        Me.mnuAdmin.ForeColor = System.Drawing.Color.White
        Me.mnuAdmin.Image = Global.My.Resources.admin_icon24_3
        Me.mnuAdmin.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuAdmin.Name = "mnuAdmin"
        Me.mnuAdmin.Size = New System.Drawing.Size(92, 28)
        Me.mnuAdmin.Text = "ADMIN"
        '
        'mnuUsers
        '
        Me.mnuUsers.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuUsers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddNewUser, Me.mnuRegister})
        Me.mnuUsers.ForeColor = System.Drawing.Color.Black
        Me.mnuUsers.Name = "mnuUsers"
        Me.mnuUsers.Size = New System.Drawing.Size(136, 26)
        Me.mnuUsers.Text = "Users"
        AddHandler Me.mnuUsers.Click, AddressOf Me.mnuUsers_Click
        '
        'mnuAddNewUser
        '
        Me.mnuAddNewUser.Name = "mnuAddNewUser"
        Me.mnuAddNewUser.Size = New System.Drawing.Size(173, 26)
        Me.mnuAddNewUser.Text = "Create New User"
        AddHandler Me.mnuAddNewUser.Click, AddressOf Me.mnuAddNewUser_Click
        AddHandler Me.mnuAddNewUser.MouseLeave, AddressOf Me.mnuAddNewUser_MouseLeave
        '
        'mnuRegister
        '
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Size = New System.Drawing.Size(173, 26)
        Me.mnuRegister.Text = "&Register"
        AddHandler Me.mnuRegister.Click, AddressOf Me.mnuRegister_Click
        '
        'mnuConfigure
        '
        Me.mnuConfigure.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuConfigure.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBackUp, Me.mnuRestore})
        Me.mnuConfigure.ForeColor = System.Drawing.Color.Black
        Me.mnuConfigure.Name = "mnuConfigure"
        Me.mnuConfigure.Size = New System.Drawing.Size(136, 26)
        Me.mnuConfigure.Text = "Configuration"
        AddHandler Me.mnuConfigure.Click, AddressOf Me.mnuConfigure_Click
        AddHandler Me.mnuConfigure.MouseEnter, AddressOf Me.mnuConfigure_MouseEnter
        AddHandler Me.mnuConfigure.MouseLeave, AddressOf Me.mnuConfigure_MouseLeave
        '
        'mnuBackUp
        '
        Me.mnuBackUp.Name = "mnuBackUp"
        Me.mnuBackUp.Size = New System.Drawing.Size(133, 26)
        Me.mnuBackUp.Text = "BackU&p"
        AddHandler Me.mnuBackUp.Click, AddressOf Me.mnuBackUp_Click
        AddHandler Me.mnuBackUp.MouseEnter, AddressOf Me.mnuBackUp_MouseEnter
        AddHandler Me.mnuBackUp.MouseLeave, AddressOf Me.mnuBackUp_MouseLeave
        '
        'mnuRestore
        '
        Me.mnuRestore.Name = "mnuRestore"
        Me.mnuRestore.Size = New System.Drawing.Size(133, 26)
        Me.mnuRestore.Text = "Re&store"
        AddHandler Me.mnuRestore.Click, AddressOf Me.mnuRestore_Click
        AddHandler Me.mnuRestore.MouseEnter, AddressOf Me.mnuRestore_MouseEnter
        AddHandler Me.mnuRestore.MouseLeave, AddressOf Me.mnuRestore_MouseLeave
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout, Me.mnuUserManual, Me.mnuHelpHotline})
        Me.mnuHelp.ForeColor = System.Drawing.Color.White
        Me.mnuHelp.Image = Global.My.Resources.Help_icon24_1
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(74, 28)
        Me.mnuHelp.Text = "HELP"
        AddHandler Me.mnuHelp.Click, AddressOf Me.mnuHelp_Click
        '
        'mnuAbout
        '
        Me.mnuAbout.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuAbout.ForeColor = System.Drawing.Color.Black
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(144, 26)
        Me.mnuAbout.Text = "&About Us"
        Me.mnuAbout.Visible = False
        '
        'mnuUserManual
        '
        Me.mnuUserManual.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuUserManual.ForeColor = System.Drawing.Color.Black
        Me.mnuUserManual.Name = "mnuUserManual"
        Me.mnuUserManual.Size = New System.Drawing.Size(144, 26)
        Me.mnuUserManual.Text = "HELP"
        AddHandler Me.mnuUserManual.Click, AddressOf Me.mnuUserManual_Click
        AddHandler Me.mnuUserManual.MouseEnter, AddressOf Me.mnuUserManual_MouseEnter
        AddHandler Me.mnuUserManual.MouseLeave, AddressOf Me.mnuUserManual_MouseLeave
        '
        'mnuHelpHotline
        '
        Me.mnuHelpHotline.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnuHelpHotline.ForeColor = System.Drawing.Color.Black
        Me.mnuHelpHotline.Name = "mnuHelpHotline"
        Me.mnuHelpHotline.Size = New System.Drawing.Size(144, 26)
        Me.mnuHelpHotline.Text = "Help &Hotline"
        AddHandler Me.mnuHelpHotline.Click, AddressOf Me.mnuHelpHotline_Click
        AddHandler Me.mnuHelpHotline.MouseEnter, AddressOf Me.mnuHelpHotline_MouseEnter
        AddHandler Me.mnuHelpHotline.MouseLeave, AddressOf Me.mnuHelpHotline_MouseLeave
        '
        'mnuExit
        '
        Me.mnuExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuExit.ForeColor = System.Drawing.Color.White
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(156, 28)
        Me.mnuExit.Text = "Minimi&ze Screen"
        Me.mnuExit.Visible = False
        '
        'mnuMaximizeForm
        '
        Me.mnuMaximizeForm.ForeColor = System.Drawing.Color.White
        Me.mnuMaximizeForm.Image = Global.My.Resources.Exit_icon24
        Me.mnuMaximizeForm.Name = "mnuMaximizeForm"
        Me.mnuMaximizeForm.Size = New System.Drawing.Size(66, 28)
        Me.mnuMaximizeForm.Text = "E&xit"
        AddHandler Me.mnuMaximizeForm.Click, AddressOf Me.mnuMaximizeForm_Click
        '
        'mnuLanguage
        '
        Me.mnuLanguage.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuLanguage.Checked = True
        Me.mnuLanguage.CheckOnClick = True
        Me.mnuLanguage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLanguage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOtherLang})
        Me.mnuLanguage.ForeColor = System.Drawing.Color.White
        Me.mnuLanguage.Name = "mnuLanguage"
        Me.mnuLanguage.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mnuLanguage.Size = New System.Drawing.Size(80, 28)
        Me.mnuLanguage.Text = "Language"
        Me.mnuLanguage.Visible = False
        '
        'mnuOtherLang
        '
        Me.mnuOtherLang.Name = "mnuOtherLang"
        Me.mnuOtherLang.Size = New System.Drawing.Size(160, 26)
        Me.mnuOtherLang.Text = "Language Selection"
        '
        'tmrHasBackUp
        '
        Me.tmrHasBackUp.Interval = 300000
        AddHandler Me.tmrHasBackUp.Tick, AddressOf Me.tmrHasBackUp_Tick
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.MainMenu)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cashier"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Me.Load, AddressOf Me.frmMain_Load
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private MainMenu As System.Windows.Forms.MenuStrip
    Private mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Private mnuHelpHotline As System.Windows.Forms.ToolStripMenuItem
    Private mnuMaximizeForm As System.Windows.Forms.ToolStripMenuItem
    Private mnuLanguage As System.Windows.Forms.ToolStripMenuItem
    Private mnuOtherLang As System.Windows.Forms.ToolStripMenuItem
    Private mnuUserManual As System.Windows.Forms.ToolStripMenuItem
    Private mnuMaster As System.Windows.Forms.ToolStripMenuItem
    Private mnuCategory As System.Windows.Forms.ToolStripMenuItem
    Private mnuProject As System.Windows.Forms.ToolStripMenuItem
    Private mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Private mnuScreenSaver As System.Windows.Forms.ToolStripMenuItem
    Private tmrHasBackUp As System.Windows.Forms.Timer
    Private mnuReport As System.Windows.Forms.ToolStripMenuItem
    Private mnuSalesReceipts As System.Windows.Forms.ToolStripMenuItem
    Private mnuAdmin As System.Windows.Forms.ToolStripMenuItem
    Private mnuUsers As System.Windows.Forms.ToolStripMenuItem
    Private mnuAddNewUser As System.Windows.Forms.ToolStripMenuItem
    Private mnuConfigure As System.Windows.Forms.ToolStripMenuItem
    Private mnuBackUp As System.Windows.Forms.ToolStripMenuItem
    Private mnuRestore As System.Windows.Forms.ToolStripMenuItem
    Private mnuRegister As System.Windows.Forms.ToolStripMenuItem
    Private mnuExit As System.Windows.Forms.ToolStripMenuItem

End Class
