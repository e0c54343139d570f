<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTrialSplash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.ProductInfo = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lblNotice = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblAppName = New System.Windows.Forms.Label()
        Me.lblAppTagLine = New System.Windows.Forms.Label()
        Me.lblAppCredits = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.btnRegister = New System.Windows.Forms.Button()
        CType(Me.ProductInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Maroon
        Me.ExitButton.Location = New System.Drawing.Point(524, 288)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(75, 23)
        Me.ExitButton.TabIndex = 0
        Me.ExitButton.Text = "&OK"
        Me.ExitButton.UseVisualStyleBackColor = True
        Me.ExitButton.Visible = False
        '
        'ProductInfo
        '
        Me.ProductInfo.BackColor = System.Drawing.Color.Transparent
        Me.ProductInfo.Location = New System.Drawing.Point(456, 12)
        Me.ProductInfo.Name = "ProductInfo"
        Me.ProductInfo.Size = New System.Drawing.Size(23, 22)
        Me.ProductInfo.TabIndex = 17
        Me.ProductInfo.TabStop = False
        AddHandler Me.ProductInfo.Click, New System.EventHandler(AddressOf ProductInfo_Click)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(248, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(78, 28)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.White
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(203, 288)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(185, 21)
        Me.LinkLabel1.TabIndex = 19
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Tap here to join Nova Circle"
        Me.LinkLabel1.Visible = False
        '
        'lblNotice
        '
        Me.lblNotice.BackColor = System.Drawing.Color.Transparent
        Me.lblNotice.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotice.ForeColor = System.Drawing.Color.Gray
        Me.lblNotice.Location = New System.Drawing.Point(1, 314)
        Me.lblNotice.Name = "lblNotice"
        Me.lblNotice.Size = New System.Drawing.Size(198, 17)
        Me.lblNotice.TabIndex = 20
        Me.lblNotice.Text = "Trial Version"
        Me.lblNotice.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(218, 246)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(136, 28)
        Me.PictureBox2.TabIndex = 21
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        AddHandler Me.PictureBox2.Click, New System.EventHandler(AddressOf lblAppTagLine_Click)
        '
        'lblAppName
        '
        Me.lblAppName.AutoSize = True
        Me.lblAppName.BackColor = System.Drawing.Color.Transparent
        Me.lblAppName.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppName.ForeColor = System.Drawing.Color.Red
        Me.lblAppName.Location = New System.Drawing.Point(529, 267)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(96, 29)
        Me.lblAppName.TabIndex = 23
        Me.lblAppName.Text = "Go Digi"
        Me.lblAppName.Visible = False
        '
        'lblAppTagLine
        '
        Me.lblAppTagLine.BackColor = System.Drawing.Color.Transparent
        Me.lblAppTagLine.Font = New System.Drawing.Font("Copperplate Gothic Bold", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAppTagLine.ForeColor = System.Drawing.Color.Black
        Me.lblAppTagLine.Location = New System.Drawing.Point(176, 76)
        Me.lblAppTagLine.Name = "lblAppTagLine"
        Me.lblAppTagLine.Size = New System.Drawing.Size(293, 53)
        Me.lblAppTagLine.TabIndex = 32
        Me.lblAppTagLine.Text = "Digital Interactive Catalog"
        '
        'lblAppCredits
        '
        Me.lblAppCredits.BackColor = System.Drawing.Color.Transparent
        Me.lblAppCredits.Font = New System.Drawing.Font("Microsoft Tai Le", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppCredits.ForeColor = System.Drawing.Color.Black
        Me.lblAppCredits.Location = New System.Drawing.Point(181, 122)
        Me.lblAppCredits.Name = "lblAppCredits"
        Me.lblAppCredits.Size = New System.Drawing.Size(326, 138)
        Me.lblAppCredits.TabIndex = 33
        Me.lblAppCredits.Text = "Manage all aspects of your business with a simple, Easy to Use Software for your " &
    "Business. Track your Stock, Sales and Invoices, and Download your Tally. Now you" &
    " and your Accountant can work stress-free!"
        AddHandler Me.lblAppCredits.Click, New System.EventHandler(AddressOf LicenseWizard1_Click)
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(12, 14)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(109, 45)
        Me.PictureBox3.TabIndex = 44
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Lumora Software")
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(377, 35)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(80, 24)
        Me.PictureBox4.TabIndex = 45
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Login as a Super Admin")
        '
        'ToolTip1
        '
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.Gray
        Me.btnStart.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Tai Le", 9.75!)
        Me.btnStart.ForeColor = System.Drawing.Color.White
        Me.btnStart.Location = New System.Drawing.Point(4, 282)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(107, 28)
        Me.btnStart.TabIndex = 46
        Me.btnStart.Text = "Enter as a Visitor"
        Me.btnStart.UseVisualStyleBackColor = False
        Me.btnStart.Visible = False
        AddHandler Me.btnStart.Click, New System.EventHandler(AddressOf btnStart_Click)
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.Color.White
        Me.btnLogin.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnLogin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnLogin.Font = New System.Drawing.Font("Microsoft Tai Le", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogin.ForeColor = System.Drawing.Color.Black
        Me.btnLogin.Location = New System.Drawing.Point(409, 282)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(91, 28)
        Me.btnLogin.TabIndex = 47
        Me.btnLogin.Text = "&OK"
        Me.btnLogin.UseVisualStyleBackColor = False
        AddHandler Me.btnLogin.Click, New System.EventHandler(AddressOf btnLogin_Click)
        '
        'btnRegister
        '
        Me.btnRegister.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnRegister.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnRegister.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.btnRegister.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegister.Font = New System.Drawing.Font("Microsoft Tai Le", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.ForeColor = System.Drawing.Color.Maroon
        Me.btnRegister.Location = New System.Drawing.Point(473, 8)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(32, 28)
        Me.btnRegister.TabIndex = 53
        Me.btnRegister.Text = "X"
        Me.btnRegister.UseVisualStyleBackColor = False
        AddHandler Me.btnRegister.Click, New System.EventHandler(AddressOf btnRegister_Click)
        '
        'frmTrialSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.My.Resources.I_Agree1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(512, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lblAppCredits)
        Me.Controls.Add(Me.lblAppTagLine)
        Me.Controls.Add(Me.lblAppName)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblNotice)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ProductInfo)
        Me.Controls.Add(Me.ExitButton)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmTrialSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        AddHandler Me.Load, New System.EventHandler(AddressOf frmSplash_Load)
        CType(Me.ProductInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private ExitButton As System.Windows.Forms.Button
    Private ProductInfo As System.Windows.Forms.PictureBox
    Private PictureBox1 As System.Windows.Forms.PictureBox
    Private LinkLabel1 As System.Windows.Forms.LinkLabel
    Private lblNotice As System.Windows.Forms.Label
    Private PictureBox2 As PictureBox
    Private lblAppName As Label
    Private lblAppTagLine As Label
    Private lblAppCredits As Label
    Private PictureBox3 As PictureBox
    Private PictureBox4 As PictureBox
    Private ToolTip1 As ToolTip
    Private btnStart As Button
    Private btnLogin As Button
    Private btnRegister As Button
End Class
