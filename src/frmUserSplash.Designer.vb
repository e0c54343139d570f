<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserSplash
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_msg = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 2500
        AddHandler Me.Timer1.Tick, AddressOf Me.Timer1_Tick
        '
        'lbl_msg
        '
        Me.lbl_msg.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_msg.AutoSize = True
        Me.lbl_msg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_msg.Font = New System.Drawing.Font("Constantia", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_msg.ForeColor = System.Drawing.Color.White
        Me.lbl_msg.Location = New System.Drawing.Point(290, 9)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(225, 29)
        Me.lbl_msg.TabIndex = 0
        Me.lbl_msg.Text = "Loading Category Set..."
        Me.lbl_msg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmUserSplash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(804, 601)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_msg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmUserSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Me.AutoValidateChanged, AddressOf Me.frmUserSplash_AutoValidateChanged
        AddHandler Me.Activated, AddressOf Me.frmUserSplash_Activated
        AddHandler Me.Shown, AddressOf Me.frmUserSplash_Activated
        AddHandler Me.Load, AddressOf Me.frmUserSplash_Load
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private Timer1 As System.Windows.Forms.Timer
    Private lbl_msg As System.Windows.Forms.Label
End Class
