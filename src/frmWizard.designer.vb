<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWizard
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnFinish = New System.Windows.Forms.Button()
        Me.toRound = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSkip3 = New System.Windows.Forms.Button()
        Me.btnSkip = New System.Windows.Forms.Button()
        Me.btnSkip2 = New System.Windows.Forms.Button()
        Me.btnNext3 = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext2 = New System.Windows.Forms.Button()
        Me.btnPrevious2 = New System.Windows.Forms.Button()
        Me.btnSkip9 = New System.Windows.Forms.Button()
        Me.btnSkip5 = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnSkip10 = New System.Windows.Forms.Button()
        Me.btnCancelWizard = New System.Windows.Forms.Button()
        Me.tpStartWizard = New System.Windows.Forms.TabPage()
        Me.lbLines = New System.Windows.Forms.Label()
        Me.tpClients = New System.Windows.Forms.TabPage()
        Me.ugbEmail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pbClient = New System.Windows.Forms.PictureBox()
        Me.lbClients = New System.Windows.Forms.Label()
        Me.lblNDrop_Clients = New System.Windows.Forms.Label()
        Me.btnDrop_Clients = New System.Windows.Forms.Button()
        Me.lbDrop_Clients = New System.Windows.Forms.Label()
        Me.btnAdd_Clients = New System.Windows.Forms.Button()
        Me.tbClients = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.lbAddress_Clients = New System.Windows.Forms.Label()
        Me.tbAddress_Clients = New System.Windows.Forms.TextBox()
        Me.tpProduct = New System.Windows.Forms.TabPage()
        Me.ugbStatus = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pbAccount = New System.Windows.Forms.PictureBox()
        Me.lblNDrop_Account = New System.Windows.Forms.Label()
        Me.lblNDrop_Product = New System.Windows.Forms.Label()
        Me.btnColumns = New System.Windows.Forms.Button()
        Me.lbDrop_Product = New System.Windows.Forms.Label()
        Me.btnAdd_Product = New System.Windows.Forms.Button()
        Me.tbProduct = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.lbAddress_Product = New System.Windows.Forms.Label()
        Me.tbAddress_Product = New System.Windows.Forms.TextBox()
        Me.tpAccount = New System.Windows.Forms.TabPage()
        Me.lbAccount = New System.Windows.Forms.Label()
        Me.ugbCompany = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pbBusiness = New System.Windows.Forms.PictureBox()
        Me.lblNDrop_company = New System.Windows.Forms.Label()
        Me.lblNDrop_Business = New System.Windows.Forms.Label()
        Me.btnComLocations = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnDrop_Company = New System.Windows.Forms.Button()
        Me.cbLocation = New System.Windows.Forms.ComboBox()
        Me.tbCompany = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.tpStart = New System.Windows.Forms.TabPage()
        Me.lbWelcome = New System.Windows.Forms.Label()
        Me.tcWizards = New System.Windows.Forms.TabControl()
        Me.tpStartWizard.SuspendLayout()
        Me.tpClients.SuspendLayout()
        CType(Me.ugbEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbEmail.SuspendLayout()
        CType(Me.pbClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpProduct.SuspendLayout()
        CType(Me.ugbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbStatus.SuspendLayout()
        CType(Me.pbAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAccount.SuspendLayout()
        CType(Me.ugbCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbCompany.SuspendLayout()
        CType(Me.pbBusiness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpStart.SuspendLayout()
        Me.tcWizards.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = Global.My.Resources.previous_gray
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(181, 549)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(151, 30)
        Me.btnNext.TabIndex = 669
        Me.btnNext.Text = "Next"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toRound.SetToolTip(Me.btnNext, "Next")
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnOK.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(554, 501)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(106, 28)
        Me.btnOK.TabIndex = 700
        Me.btnOK.Text = "Next"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnCancel.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(554, 501)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(106, 28)
        Me.btnCancel.TabIndex = 699
        Me.btnCancel.Text = "Finish"
        Me.btnCancel.UseVisualStyleBackColor = False
        Me.btnCancel.Visible = False
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnFinish.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnFinish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFinish.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.ForeColor = System.Drawing.Color.White
        Me.btnFinish.Location = New System.Drawing.Point(442, 501)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(106, 28)
        Me.btnFinish.TabIndex = 698
        Me.btnFinish.Text = "Previous"
        Me.btnFinish.UseVisualStyleBackColor = False
        '
        'btnSkip3
        '
        Me.btnSkip3.BackColor = System.Drawing.Color.Transparent
        Me.btnSkip3.BackgroundImage = Global.My.Resources.skip_gray
        Me.btnSkip3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkip3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkip3.FlatAppearance.BorderSize = 0
        Me.btnSkip3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkip3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkip3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip3.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkip3.Name = "btnSkip3"
        Me.btnSkip3.Size = New System.Drawing.Size(102, 30)
        Me.btnSkip3.TabIndex = 680
        Me.btnSkip3.Text = "Cancel"
        Me.btnSkip3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toRound.SetToolTip(Me.btnSkip3, "Cancel Wizard")
        Me.btnSkip3.UseVisualStyleBackColor = False
        '
        'btnSkip
        '
        Me.btnSkip.BackColor = System.Drawing.Color.Transparent
        Me.btnSkip.BackgroundImage = Global.My.Resources.finish_green_wizard
        Me.btnSkip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkip.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkip.FlatAppearance.BorderSize = 0
        Me.btnSkip.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkip.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip.Location = New System.Drawing.Point(214, 535)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(129, 30)
        Me.btnSkip.TabIndex = 681
        Me.btnSkip.Text = "Finish"
        Me.btnSkip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.toRound.SetToolTip(Me.btnSkip, "Finish")
        Me.btnSkip.UseVisualStyleBackColor = False
        '
        'btnSkip2
        '
        Me.btnSkip2.BackColor = System.Drawing.Color.Transparent
        Me.btnSkip2.BackgroundImage = Global.My.Resources.skip_gray
        Me.btnSkip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkip2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkip2.FlatAppearance.BorderSize = 0
        Me.btnSkip2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkip2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkip2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip2.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkip2.Name = "btnSkip2"
        Me.btnSkip2.Size = New System.Drawing.Size(102, 30)
        Me.btnSkip2.TabIndex = 674
        Me.btnSkip2.Text = "Cancel"
        Me.btnSkip2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toRound.SetToolTip(Me.btnSkip2, "Cancel Wizard")
        Me.btnSkip2.UseVisualStyleBackColor = False
        '
        'btnNext3
        '
        Me.btnNext3.BackColor = System.Drawing.Color.Transparent
        Me.btnNext3.BackgroundImage = Global.My.Resources.previous_gray
        Me.btnNext3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNext3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNext3.FlatAppearance.BorderSize = 0
        Me.btnNext3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNext3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNext3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext3.Location = New System.Drawing.Point(427, 520)
        Me.btnNext3.Name = "btnNext3"
        Me.btnNext3.Size = New System.Drawing.Size(151, 30)
        Me.btnNext3.TabIndex = 675
        Me.btnNext3.Text = "Next"
        Me.btnNext3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toRound.SetToolTip(Me.btnNext3, "Next")
        Me.btnNext3.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevious.BackgroundImage = Global.My.Resources.next_gray
        Me.btnPrevious.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevious.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevious.FlatAppearance.BorderSize = 0
        Me.btnPrevious.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevious.Location = New System.Drawing.Point(584, 520)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(97, 30)
        Me.btnPrevious.TabIndex = 676
        Me.btnPrevious.Text = "Previous"
        Me.btnPrevious.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.toRound.SetToolTip(Me.btnPrevious, "Previous")
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnNext2
        '
        Me.btnNext2.BackColor = System.Drawing.Color.Transparent
        Me.btnNext2.BackgroundImage = Global.My.Resources.skip_gray
        Me.btnNext2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNext2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNext2.FlatAppearance.BorderSize = 0
        Me.btnNext2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNext2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNext2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext2.Location = New System.Drawing.Point(-5, 520)
        Me.btnNext2.Name = "btnNext2"
        Me.btnNext2.Size = New System.Drawing.Size(102, 30)
        Me.btnNext2.TabIndex = 671
        Me.btnNext2.Text = "Cancel"
        Me.btnNext2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toRound.SetToolTip(Me.btnNext2, "Cancel")
        Me.btnNext2.UseVisualStyleBackColor = False
        '
        'btnPrevious2
        '
        Me.btnPrevious2.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevious2.BackgroundImage = Global.My.Resources.next_gray
        Me.btnPrevious2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevious2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevious2.FlatAppearance.BorderSize = 0
        Me.btnPrevious2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevious2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevious2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevious2.Location = New System.Drawing.Point(584, 520)
        Me.btnPrevious2.Name = "btnPrevious2"
        Me.btnPrevious2.Size = New System.Drawing.Size(97, 30)
        Me.btnPrevious2.TabIndex = 673
        Me.btnPrevious2.Text = "Previous"
        Me.btnPrevious2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.toRound.SetToolTip(Me.btnPrevious2, "Previous")
        Me.btnPrevious2.UseVisualStyleBackColor = False
        '
        'btnSkip9
        '
        Me.btnSkip9.BackColor = System.Drawing.Color.Transparent
        Me.btnSkip9.BackgroundImage = Global.My.Resources.skip_gray
        Me.btnSkip9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkip9.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkip9.FlatAppearance.BorderSize = 0
        Me.btnSkip9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkip9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkip9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkip9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip9.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkip9.Name = "btnSkip9"
        Me.btnSkip9.Size = New System.Drawing.Size(102, 30)
        Me.btnSkip9.TabIndex = 668
        Me.btnSkip9.Text = "Cancel"
        Me.btnSkip9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toRound.SetToolTip(Me.btnSkip9, "Cancel Wizard")
        Me.btnSkip9.UseVisualStyleBackColor = False
        '
        'btnSkip5
        '
        Me.btnSkip5.BackColor = System.Drawing.Color.Transparent
        Me.btnSkip5.BackgroundImage = Global.My.Resources.next_gray
        Me.btnSkip5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkip5.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkip5.FlatAppearance.BorderSize = 0
        Me.btnSkip5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkip5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkip5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkip5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip5.Location = New System.Drawing.Point(238, 533)
        Me.btnSkip5.Name = "btnSkip5"
        Me.btnSkip5.Size = New System.Drawing.Size(97, 30)
        Me.btnSkip5.TabIndex = 670
        Me.btnSkip5.Text = "Previous"
        Me.btnSkip5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.toRound.SetToolTip(Me.btnSkip5, "Previous")
        Me.btnSkip5.UseVisualStyleBackColor = False
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.Transparent
        Me.btnStart.BackgroundImage = Global.My.Resources.skip_gray
        Me.btnStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnStart.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnStart.FlatAppearance.BorderSize = 0
        Me.btnStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(55, 520)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(102, 30)
        Me.btnStart.TabIndex = 28
        Me.btnStart.Text = "Cancel"
        Me.btnStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toRound.SetToolTip(Me.btnStart, "Cancel Wizard")
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'btnSkip10
        '
        Me.btnSkip10.BackColor = System.Drawing.Color.Transparent
        Me.btnSkip10.BackgroundImage = Global.My.Resources.previous_gray
        Me.btnSkip10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkip10.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkip10.FlatAppearance.BorderSize = 0
        Me.btnSkip10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkip10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkip10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkip10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip10.Location = New System.Drawing.Point(427, 520)
        Me.btnSkip10.Name = "btnSkip10"
        Me.btnSkip10.Size = New System.Drawing.Size(151, 30)
        Me.btnSkip10.TabIndex = 672
        Me.btnSkip10.Text = "Next"
        Me.btnSkip10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toRound.SetToolTip(Me.btnSkip10, "Next")
        Me.btnSkip10.UseVisualStyleBackColor = False
        '
        'btnCancelWizard
        '
        Me.btnCancelWizard.BackColor = System.Drawing.Color.Gray
        Me.btnCancelWizard.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnCancelWizard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnCancelWizard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelWizard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelWizard.ForeColor = System.Drawing.Color.White
        Me.btnCancelWizard.Location = New System.Drawing.Point(34, 499)
        Me.btnCancelWizard.Name = "btnCancelWizard"
        Me.btnCancelWizard.Size = New System.Drawing.Size(106, 28)
        Me.btnCancelWizard.TabIndex = 702
        Me.btnCancelWizard.Text = "Cancel Wizard"
        Me.btnCancelWizard.UseVisualStyleBackColor = False
        '
        'tpStartWizard
        '
        Me.tpStartWizard.BackgroundImage = Global.My.Resources.wizard_finish1
        Me.tpStartWizard.Controls.Add(Me.lbLines)
        Me.tpStartWizard.Controls.Add(Me.btnSkip)
        Me.tpStartWizard.Controls.Add(Me.btnSkip3)
        Me.tpStartWizard.Location = New System.Drawing.Point(4, 22)
        Me.tpStartWizard.Name = "tpStartWizard"
        Me.tpStartWizard.Size = New System.Drawing.Size(701, 486)
        Me.tpStartWizard.TabIndex = 7
        Me.tpStartWizard.Text = "Finish"
        Me.tpStartWizard.UseVisualStyleBackColor = True
        '
        'lbLines
        '
        Me.lbLines.BackColor = System.Drawing.Color.Transparent
        Me.lbLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLines.Location = New System.Drawing.Point(54, 276)
        Me.lbLines.Name = "lbLines"
        Me.lbLines.Size = New System.Drawing.Size(400, 196)
        Me.lbLines.TabIndex = 683
        '
        'tpClients
        '
        Me.tpClients.BackColor = System.Drawing.Color.White
        Me.tpClients.Controls.Add(Me.ugbEmail)
        Me.tpClients.Controls.Add(Me.tbClients)
        Me.tpClients.Controls.Add(Me.lbAddress_Clients)
        Me.tpClients.Controls.Add(Me.tbAddress_Clients)
        Me.tpClients.Controls.Add(Me.btnPrevious)
        Me.tpClients.Controls.Add(Me.btnNext3)
        Me.tpClients.Controls.Add(Me.btnSkip2)
        Me.tpClients.Location = New System.Drawing.Point(4, 22)
        Me.tpClients.Name = "tpClients"
        Me.tpClients.Padding = New System.Windows.Forms.Padding(3)
        Me.tpClients.Size = New System.Drawing.Size(701, 486)
        Me.tpClients.TabIndex = 4
        Me.tpClients.Text = "Clients"
        Me.tpClients.UseVisualStyleBackColor = True
        '
        'ugbEmail
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbEmail.Appearance = Appearance1
        Me.ugbEmail.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbEmail.Controls.Add(Me.pbClient)
        Me.ugbEmail.Controls.Add(Me.lbClients)
        Me.ugbEmail.Controls.Add(Me.lblNDrop_Clients)
        Me.ugbEmail.Controls.Add(Me.btnDrop_Clients)
        Me.ugbEmail.Controls.Add(Me.lbDrop_Clients)
        Me.ugbEmail.Controls.Add(Me.btnAdd_Clients)
        Me.ugbEmail.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbEmail.HeaderAppearance = Appearance2
        Me.ugbEmail.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbEmail.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbEmail.Location = New System.Drawing.Point(3, 3)
        Me.ugbEmail.Name = "ugbEmail"
        Me.ugbEmail.Size = New System.Drawing.Size(695, 58)
        Me.ugbEmail.TabIndex = 682
        '
        'pbClient
        '
        Me.pbClient.BackColor = System.Drawing.Color.Transparent
        Me.pbClient.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbClient.Image = Global.My.Resources.Category
        Me.pbClient.Location = New System.Drawing.Point(608, 5)
        Me.pbClient.Name = "pbClient"
        Me.pbClient.Size = New System.Drawing.Size(50, 50)
        Me.pbClient.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbClient.TabIndex = 675
        Me.pbClient.TabStop = False
        '
        'lbClients
        '
        Me.lbClients.AutoSize = True
        Me.lbClients.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbClients.ForeColor = System.Drawing.Color.Black
        Me.lbClients.Location = New System.Drawing.Point(757, 28)
        Me.lbClients.Name = "lbClients"
        Me.lbClients.Size = New System.Drawing.Size(133, 18)
        Me.lbClients.TabIndex = 671
        Me.lbClients.Text = "Create Client Profile"
        Me.lbClients.Visible = False
        '
        'lblNDrop_Clients
        '
        Me.lblNDrop_Clients.AutoSize = True
        Me.lblNDrop_Clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNDrop_Clients.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNDrop_Clients.Location = New System.Drawing.Point(811, 25)
        Me.lblNDrop_Clients.Name = "lblNDrop_Clients"
        Me.lblNDrop_Clients.Size = New System.Drawing.Size(0, 18)
        Me.lblNDrop_Clients.TabIndex = 663
        '
        'btnDrop_Clients
        '
        Me.btnDrop_Clients.BackColor = System.Drawing.Color.Transparent
        Me.btnDrop_Clients.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDrop_Clients.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnDrop_Clients.FlatAppearance.BorderSize = 0
        Me.btnDrop_Clients.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnDrop_Clients.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnDrop_Clients.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnDrop_Clients.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDrop_Clients.Location = New System.Drawing.Point(950, 20)
        Me.btnDrop_Clients.Name = "btnDrop_Clients"
        Me.btnDrop_Clients.Size = New System.Drawing.Size(30, 26)
        Me.btnDrop_Clients.TabIndex = 657
        Me.btnDrop_Clients.UseVisualStyleBackColor = False
        Me.btnDrop_Clients.Visible = False
        '
        'lbDrop_Clients
        '
        Me.lbDrop_Clients.AutoSize = True
        Me.lbDrop_Clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrop_Clients.ForeColor = System.Drawing.Color.White
        Me.lbDrop_Clients.Location = New System.Drawing.Point(27, 11)
        Me.lbDrop_Clients.Name = "lbDrop_Clients"
        Me.lbDrop_Clients.Size = New System.Drawing.Size(138, 32)
        Me.lbDrop_Clients.TabIndex = 664
        Me.lbDrop_Clients.Text = "Clients"
        '
        'btnAdd_Clients
        '
        Me.btnAdd_Clients.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd_Clients.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAdd_Clients.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAdd_Clients.FlatAppearance.BorderSize = 0
        Me.btnAdd_Clients.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnAdd_Clients.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnAdd_Clients.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnAdd_Clients.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_Clients.Location = New System.Drawing.Point(776, 20)
        Me.btnAdd_Clients.Name = "btnAdd_Clients"
        Me.btnAdd_Clients.Size = New System.Drawing.Size(30, 26)
        Me.btnAdd_Clients.TabIndex = 658
        Me.btnAdd_Clients.UseVisualStyleBackColor = False
        Me.btnAdd_Clients.Visible = False
        '
        'tbClients
        '
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.FontData.StrikeoutAsString = "False"
        Appearance3.FontData.UnderlineAsString = "False"
        Me.tbClients.Appearance = Appearance3
        Me.tbClients.Location = New System.Drawing.Point(34, 392)
        Me.tbClients.Name = "tbClients"
        Me.tbClients.ReadOnly = True
        Me.tbClients.Size = New System.Drawing.Size(624, 99)
        Me.tbClients.TabIndex = 678
        Me.tbClients.Value = Nothing
        '
        'lbAddress_Clients
        '
        Me.lbAddress_Clients.AutoSize = True
        Me.lbAddress_Clients.BackColor = System.Drawing.Color.Transparent
        Me.lbAddress_Clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAddress_Clients.Location = New System.Drawing.Point(33, 102)
        Me.lbAddress_Clients.Name = "lbAddress_Clients"
        Me.lbAddress_Clients.Size = New System.Drawing.Size(220, 32)
        Me.lbAddress_Clients.TabIndex = 12
        Me.lbAddress_Clients.Text = "Client Address (Optional):"
        '
        'tbAddress_Clients
        '
        Me.tbAddress_Clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddress_Clients.ForeColor = System.Drawing.Color.Black
        Me.tbAddress_Clients.Location = New System.Drawing.Point(36, 137)
        Me.tbAddress_Clients.Multiline = True
        Me.tbAddress_Clients.Name = "tbAddress_Clients"
        Me.tbAddress_Clients.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbAddress_Clients.Size = New System.Drawing.Size(255, 203)
        Me.tbAddress_Clients.TabIndex = 11
        '
        'tpProduct
        '
        Me.tpProduct.BackColor = System.Drawing.Color.White
        Me.tpProduct.Controls.Add(Me.ugbStatus)
        Me.tpProduct.Controls.Add(Me.tbProduct)
        Me.tpProduct.Controls.Add(Me.lbAddress_Product)
        Me.tpProduct.Controls.Add(Me.tbAddress_Product)
        Me.tpProduct.Controls.Add(Me.btnPrevious2)
        Me.tpProduct.Controls.Add(Me.btnNext2)
        Me.tpProduct.Controls.Add(Me.btnSkip10)
        Me.tpProduct.Location = New System.Drawing.Point(4, 22)
        Me.tpProduct.Name = "tpProduct"
        Me.tpProduct.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProduct.Size = New System.Drawing.Size(701, 486)
        Me.tpProduct.TabIndex = 3
        Me.tpProduct.Text = "Product"
        Me.tpProduct.UseVisualStyleBackColor = True
        '
        'ugbStatus
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbStatus.Appearance = Appearance4
        Me.ugbStatus.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbStatus.Controls.Add(Me.pbAccount)
        Me.ugbStatus.Controls.Add(Me.lblNDrop_Account)
        Me.ugbStatus.Controls.Add(Me.lblNDrop_Product)
        Me.ugbStatus.Controls.Add(Me.btnColumns)
        Me.ugbStatus.Controls.Add(Me.lbDrop_Product)
        Me.ugbStatus.Controls.Add(Me.btnAdd_Product)
        Me.ugbStatus.Dock = System.Windows.Forms.DockStyle.Top
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbStatus.HeaderAppearance = Appearance5
        Me.ugbStatus.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbStatus.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbStatus.Location = New System.Drawing.Point(3, 3)
        Me.ugbStatus.Name = "ugbStatus"
        Me.ugbStatus.Size = New System.Drawing.Size(695, 58)
        Me.ugbStatus.TabIndex = 681
        '
        'pbAccount
        '
        Me.pbAccount.BackColor = System.Drawing.Color.Transparent
        Me.pbAccount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbAccount.Image = Global.My.Resources.Product
        Me.pbAccount.Location = New System.Drawing.Point(608, 3)
        Me.pbAccount.Name = "pbAccount"
        Me.pbAccount.Size = New System.Drawing.Size(50, 50)
        Me.pbAccount.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbAccount.TabIndex = 675
        Me.pbAccount.TabStop = False
        '
        'lblNDrop_Account
        '
        Me.lblNDrop_Account.AutoSize = True
        Me.lblNDrop_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNDrop_Account.ForeColor = System.Drawing.Color.Black
        Me.lblNDrop_Account.Location = New System.Drawing.Point(757, 28)
        Me.lblNDrop_Account.Name = "lblNDrop_Account"
        Me.lblNDrop_Account.Size = New System.Drawing.Size(133, 18)
        Me.lblNDrop_Account.TabIndex = 671
        Me.lblNDrop_Account.Text = "Create Client Profile"
        Me.lblNDrop_Account.Visible = False
        '
        'lblNDrop_Product
        '
        Me.lblNDrop_Product.AutoSize = True
        Me.lblNDrop_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNDrop_Product.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNDrop_Product.Location = New System.Drawing.Point(811, 25)
        Me.lblNDrop_Product.Name = "lblNDrop_Product"
        Me.lblNDrop_Product.Size = New System.Drawing.Size(0, 18)
        Me.lblNDrop_Product.TabIndex = 663
        '
        'btnColumns
        '
        Me.btnColumns.BackColor = System.Drawing.Color.Transparent
        Me.btnColumns.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnColumns.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnColumns.FlatAppearance.BorderSize = 0
        Me.btnColumns.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnColumns.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnColumns.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnColumns.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColumns.Location = New System.Drawing.Point(950, 20)
        Me.btnColumns.Name = "btnColumns"
        Me.btnColumns.Size = New System.Drawing.Size(30, 26)
        Me.btnColumns.TabIndex = 657
        Me.btnColumns.UseVisualStyleBackColor = False
        Me.btnColumns.Visible = False
        '
        'lbDrop_Product
        '
        Me.lbDrop_Product.AutoSize = True
        Me.lbDrop_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrop_Product.ForeColor = System.Drawing.Color.White
        Me.lbDrop_Product.Location = New System.Drawing.Point(27, 11)
        Me.lbDrop_Product.Name = "lbDrop_Product"
        Me.lbDrop_Product.Size = New System.Drawing.Size(118, 32)
        Me.lbDrop_Product.TabIndex = 664
        Me.lbDrop_Product.Text = "Product"
        '
        'btnAdd_Product
        '
        Me.btnAdd_Product.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAdd_Product.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAdd_Product.FlatAppearance.BorderSize = 0
        Me.btnAdd_Product.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnAdd_Product.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnAdd_Product.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnAdd_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_Product.Location = New System.Drawing.Point(776, 20)
        Me.btnAdd_Product.Name = "btnAdd_Product"
        Me.btnAdd_Product.Size = New System.Drawing.Size(30, 26)
        Me.btnAdd_Product.TabIndex = 658
        Me.btnAdd_Product.UseVisualStyleBackColor = False
        Me.btnAdd_Product.Visible = False
        '
        'tbProduct
        '
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.FontData.ItalicAsString = "False"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.FontData.StrikeoutAsString = "False"
        Appearance6.FontData.UnderlineAsString = "False"
        Me.tbProduct.Appearance = Appearance6
        Me.tbProduct.Location = New System.Drawing.Point(34, 381)
        Me.tbProduct.Name = "tbProduct"
        Me.tbProduct.ReadOnly = True
        Me.tbProduct.Size = New System.Drawing.Size(624, 99)
        Me.tbProduct.TabIndex = 675
        Me.tbProduct.Value = Nothing
        '
        'lbAddress_Product
        '
        Me.lbAddress_Product.AutoSize = True
        Me.lbAddress_Product.BackColor = System.Drawing.Color.Transparent
        Me.lbAddress_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAddress_Product.Location = New System.Drawing.Point(33, 102)
        Me.lbAddress_Product.Name = "lbAddress_Product"
        Me.lbAddress_Product.Size = New System.Drawing.Size(211, 32)
        Me.lbAddress_Product.TabIndex = 10
        Me.lbAddress_Product.Text = "Product Address (Optional):"
        '
        'tbAddress_Product
        '
        Me.tbAddress_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddress_Product.ForeColor = System.Drawing.Color.Black
        Me.tbAddress_Product.Location = New System.Drawing.Point(36, 137)
        Me.tbAddress_Product.Multiline = True
        Me.tbAddress_Product.Name = "tbAddress_Product"
        Me.tbAddress_Product.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbAddress_Product.Size = New System.Drawing.Size(255, 203)
        Me.tbAddress_Product.TabIndex = 9
        '
        'tpAccount
        '
        Me.tpAccount.BackColor = System.Drawing.Color.White
        Me.tpAccount.Controls.Add(Me.lbAccount)
        Me.tpAccount.Controls.Add(Me.ugbCompany)
        Me.tpAccount.Controls.Add(Me.cbLocation)
        Me.tpAccount.Controls.Add(Me.btnSkip5)
        Me.tpAccount.Controls.Add(Me.btnSkip9)
        Me.tpAccount.Controls.Add(Me.tbCompany)
        Me.tpAccount.Location = New System.Drawing.Point(4, 22)
        Me.tpAccount.Name = "tpAccount"
        Me.tpAccount.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAccount.Size = New System.Drawing.Size(701, 486)
        Me.tpAccount.TabIndex = 1
        Me.tpAccount.Text = "Create Account"
        Me.tpAccount.UseVisualStyleBackColor = True
        '
        'lbAccount
        '
        Me.lbAccount.AutoSize = True
        Me.lbAccount.BackColor = System.Drawing.Color.Transparent
        Me.lbAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccount.Location = New System.Drawing.Point(43, 117)
        Me.lbAccount.Name = "lbAccount"
        Me.lbAccount.Size = New System.Drawing.Size(101, 16)
        Me.lbAccount.TabIndex = 679
        Me.lbAccount.Text = "Create Account"
        '
        'ugbCompany
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ugbCompany.Appearance = Appearance7
        Me.ugbCompany.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbCompany.Controls.Add(Me.pbBusiness)
        Me.ugbCompany.Controls.Add(Me.lblNDrop_company)
        Me.ugbCompany.Controls.Add(Me.lblNDrop_Business)
        Me.ugbCompany.Controls.Add(Me.btnComLocations)
        Me.ugbCompany.Controls.Add(Me.Label9)
        Me.ugbCompany.Controls.Add(Me.btnDrop_Company)
        Me.ugbCompany.Dock = System.Windows.Forms.DockStyle.Top
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ugbCompany.HeaderAppearance = Appearance8
        Me.ugbCompany.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbCompany.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbCompany.Location = New System.Drawing.Point(3, 3)
        Me.ugbCompany.Name = "ugbCompany"
        Me.ugbCompany.Size = New System.Drawing.Size(695, 58)
        Me.ugbCompany.TabIndex = 672
        '
        'pbBusiness
        '
        Me.pbBusiness.BackColor = System.Drawing.Color.Transparent
        Me.pbBusiness.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbBusiness.Image = Global.My.Resources.business
        Me.pbBusiness.Location = New System.Drawing.Point(608, 2)
        Me.pbBusiness.Name = "pbBusiness"
        Me.pbBusiness.Size = New System.Drawing.Size(50, 50)
        Me.pbBusiness.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbBusiness.TabIndex = 674
        Me.pbBusiness.TabStop = False
        '
        'lblNDrop_company
        '
        Me.lblNDrop_company.AutoSize = True
        Me.lblNDrop_company.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNDrop_company.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNDrop_company.Location = New System.Drawing.Point(281, 11)
        Me.lblNDrop_company.Name = "lblNDrop_company"
        Me.lblNDrop_company.Size = New System.Drawing.Size(0, 32)
        Me.lblNDrop_company.TabIndex = 669
        '
        'lblNDrop_Business
        '
        Me.lblNDrop_Business.AutoSize = True
        Me.lblNDrop_Business.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNDrop_Business.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNDrop_Business.Location = New System.Drawing.Point(811, 25)
        Me.lblNDrop_Business.Name = "lblNDrop_Business"
        Me.lblNDrop_Business.Size = New System.Drawing.Size(0, 18)
        Me.lblNDrop_Business.TabIndex = 663
        '
        'btnComLocations
        '
        Me.btnComLocations.BackColor = System.Drawing.Color.Transparent
        Me.btnComLocations.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnComLocations.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnComLocations.FlatAppearance.BorderSize = 0
        Me.btnComLocations.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnComLocations.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnComLocations.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnComLocations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComLocations.Location = New System.Drawing.Point(950, 20)
        Me.btnComLocations.Name = "btnComLocations"
        Me.btnComLocations.Size = New System.Drawing.Size(30, 26)
        Me.btnComLocations.TabIndex = 657
        Me.btnComLocations.UseVisualStyleBackColor = False
        Me.btnComLocations.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(27, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 32)
        Me.Label9.TabIndex = 664
        Me.Label9.Text = "FirstCompany"
        '
        'btnDrop_Company
        '
        Me.btnDrop_Company.BackColor = System.Drawing.Color.Transparent
        Me.btnDrop_Company.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDrop_Company.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnDrop_Company.FlatAppearance.BorderSize = 0
        Me.btnDrop_Company.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnDrop_Company.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnDrop_Company.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnDrop_Company.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDrop_Company.Location = New System.Drawing.Point(776, 20)
        Me.btnDrop_Company.Name = "btnDrop_Company"
        Me.btnDrop_Company.Size = New System.Drawing.Size(30, 26)
        Me.btnDrop_Company.TabIndex = 658
        Me.btnDrop_Company.UseVisualStyleBackColor = False
        Me.btnDrop_Company.Visible = False
        '
        'cbLocation
        '
        Me.cbLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLocation.FormattingEnabled = True
        Me.cbLocation.Items.AddRange(New Object() {"Reception", "Information Center", "Tradeshow", "Documents", "eMail"})
        Me.cbLocation.Location = New System.Drawing.Point(154, 114)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(210, 24)
        Me.cbLocation.TabIndex = 678
        '
        'tbCompany
        '
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.ItalicAsString = "False"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.FontData.SizeInPoints = 8.25!
        Appearance9.FontData.StrikeoutAsString = "False"
        Appearance9.FontData.UnderlineAsString = "False"
        Me.tbCompany.Appearance = Appearance9
        Me.tbCompany.Location = New System.Drawing.Point(34, 380)
        Me.tbCompany.Name = "tbCompany"
        Me.tbCompany.ReadOnly = True
        Me.tbCompany.Size = New System.Drawing.Size(624, 99)
        Me.tbCompany.TabIndex = 667
        Me.tbCompany.Value = Nothing
        '
        'tpStart
        '
        Me.tpStart.BackgroundImage = Global.My.Resources.wizard_main1
        Me.tpStart.Controls.Add(Me.lbWelcome)
        Me.tpStart.Controls.Add(Me.btnStart)
        Me.tpStart.Location = New System.Drawing.Point(4, 22)
        Me.tpStart.Name = "tpStart"
        Me.tpStart.Padding = New System.Windows.Forms.Padding(3)
        Me.tpStart.Size = New System.Drawing.Size(701, 486)
        Me.tpStart.TabIndex = 0
        Me.tpStart.Text = "Wizard"
        Me.tpStart.UseVisualStyleBackColor = True
        '
        'lbWelcome
        '
        Me.lbWelcome.AutoSize = True
        Me.lbWelcome.BackColor = System.Drawing.Color.Transparent
        Me.lbWelcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWelcome.Location = New System.Drawing.Point(124, 420)
        Me.lbWelcome.Name = "lbWelcome"
        Me.lbWelcome.Size = New System.Drawing.Size(482, 32)
        Me.lbWelcome.TabIndex = 29
        Me.lbWelcome.Text = "Wizard sets up the following in order to allow users as well as fine tune for eac" & _
            "h client's profile" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                " & _
            "          "
        Me.lbWelcome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tcWizards
        '
        Me.tcWizards.Controls.Add(Me.tpStart)
        Me.tcWizards.Controls.Add(Me.tpAccount)
        Me.tcWizards.Controls.Add(Me.tpClients)
        Me.tcWizards.Controls.Add(Me.tpProduct)
        Me.tcWizards.Controls.Add(Me.tpStartWizard)
        Me.tcWizards.Location = New System.Drawing.Point(-3, -6)
        Me.tcWizards.Name = "tcWizards"
        Me.tcWizards.SelectedIndex = 0
        Me.tcWizards.Size = New System.Drawing.Size(709, 512)
        Me.tcWizards.TabIndex = 0
        '
        'frmWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(718, 544)
        Me.Controls.Add(Me.btnCancelWizard)
        Me.Controls.Add(Me.tcWizards)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnFinish)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wizard"
        Me.tpStartWizard.ResumeLayout(False)
        Me.tpClients.ResumeLayout(False)
        Me.tpClients.PerformLayout()
        CType(Me.ugbEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbEmail.ResumeLayout(False)
        Me.ugbEmail.PerformLayout()
        CType(Me.pbClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpProduct.ResumeLayout(False)
        Me.tpProduct.PerformLayout()
        CType(Me.ugbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbStatus.ResumeLayout(False)
        Me.ugbStatus.PerformLayout()
        CType(Me.pbAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAccount.ResumeLayout(False)
        Me.tpAccount.PerformLayout()
        CType(Me.ugbCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbCompany.ResumeLayout(False)
        Me.ugbCompany.PerformLayout()
        CType(Me.pbBusiness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpStart.ResumeLayout(False)
        Me.tpStart.PerformLayout()
        Me.tcWizards.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents toRound As System.Windows.Forms.ToolTip
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents btnCancelWizard As System.Windows.Forms.Button
    Friend WithEvents tpStartWizard As System.Windows.Forms.TabPage
    Friend WithEvents lbLines As System.Windows.Forms.Label
    Friend WithEvents btnSkip As System.Windows.Forms.Button
    Friend WithEvents btnSkip3 As System.Windows.Forms.Button
    Friend WithEvents tpClients As System.Windows.Forms.TabPage
    Friend WithEvents ugbEmail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbClient As System.Windows.Forms.PictureBox
    Friend WithEvents lbClients As System.Windows.Forms.Label
    Friend WithEvents lblNDrop_Clients As System.Windows.Forms.Label
    Friend WithEvents btnDrop_Clients As System.Windows.Forms.Button
    Friend WithEvents lbDrop_Clients As System.Windows.Forms.Label
    Friend WithEvents btnAdd_Clients As System.Windows.Forms.Button
    Friend WithEvents tbClients As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lbAddress_Clients As System.Windows.Forms.Label
    Friend WithEvents tbAddress_Clients As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext3 As System.Windows.Forms.Button
    Friend WithEvents btnSkip2 As System.Windows.Forms.Button
    Friend WithEvents tpProduct As System.Windows.Forms.TabPage
    Friend WithEvents ugbStatus As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbAccount As System.Windows.Forms.PictureBox
    Friend WithEvents lblNDrop_Account As System.Windows.Forms.Label
    Friend WithEvents lblNDrop_Product As System.Windows.Forms.Label
    Friend WithEvents btnColumns As System.Windows.Forms.Button
    Friend WithEvents lbDrop_Product As System.Windows.Forms.Label
    Friend WithEvents btnAdd_Product As System.Windows.Forms.Button
    Friend WithEvents tbProduct As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lbAddress_Product As System.Windows.Forms.Label
    Friend WithEvents tbAddress_Product As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevious2 As System.Windows.Forms.Button
    Friend WithEvents btnNext2 As System.Windows.Forms.Button
    Friend WithEvents tpAccount As System.Windows.Forms.TabPage
    Friend WithEvents lbAccount As System.Windows.Forms.Label
    Friend WithEvents ugbCompany As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbBusiness As System.Windows.Forms.PictureBox
    Friend WithEvents lblNDrop_company As System.Windows.Forms.Label
    Friend WithEvents lblNDrop_Business As System.Windows.Forms.Label
    Friend WithEvents btnComLocations As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnDrop_Company As System.Windows.Forms.Button
    Friend WithEvents cbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents btnSkip5 As System.Windows.Forms.Button
    Friend WithEvents btnSkip9 As System.Windows.Forms.Button
    Friend WithEvents tbCompany As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents tpStart As System.Windows.Forms.TabPage
    Friend WithEvents lbWelcome As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents tcWizards As System.Windows.Forms.TabControl
    Friend WithEvents btnSkip10 As System.Windows.Forms.Button
End Class
