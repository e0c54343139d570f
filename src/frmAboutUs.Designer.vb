<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutUs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAboutUs))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExtButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.ToolStripSeparator, Me.SaveToolStripButton, Me.ToolStripSeparator4, Me.DeleteToolStripButton1, Me.ToolStripSeparator7, Me.ExtButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(804, 42)
        Me.ToolStrip1.TabIndex = 16
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.Image = Global.My.Resources._New
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(35, 39)
        Me.NewToolStripButton.Text = "&New"
        Me.NewToolStripButton.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.NewToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator
        '
        Me.ToolStripSeparator.Name = "ToolStripSeparator"
        Me.ToolStripSeparator.Size = New System.Drawing.Size(6, 42)
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.Image = Global.My.Resources.Save
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(35, 39)
        Me.SaveToolStripButton.Text = "S&ave"
        Me.SaveToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 42)
        '
        'DeleteToolStripButton1
        '
        Me.DeleteToolStripButton1.Image = Global.My.Resources.Delete
        Me.DeleteToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteToolStripButton1.Name = "DeleteToolStripButton1"
        Me.DeleteToolStripButton1.Size = New System.Drawing.Size(44, 39)
        Me.DeleteToolStripButton1.Text = "De&lete"
        Me.DeleteToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 42)
        Me.ToolStripSeparator7.Visible = False
        '
        'ExtButton
        '
        Me.ExtButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExtButton.Image = Global.My.Resources.close
        Me.ExtButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExtButton.Name = "ExtButton"
        Me.ExtButton.Size = New System.Drawing.Size(40, 39)
        Me.ExtButton.Text = "&Ext"
        Me.ExtButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        AddHandler Me.ExtButton.Click, AddressOf Me.ExtButton_Click
        '
        'frmAboutUs
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAboutUs"
        Me.ShowInTaskbar = False
        Me.Text = "About us"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private ToolStrip1 As System.Windows.Forms.ToolStrip
    Private NewToolStripButton As System.Windows.Forms.ToolStripButton
    Private ToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Private SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Private ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Private DeleteToolStripButton1 As System.Windows.Forms.ToolStripButton
    Private ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Private ExtButton As System.Windows.Forms.ToolStripButton
End Class
