<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScreenSaver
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonClose = New System.Windows.Forms.ToolStripButton()
        Me.lblRoom1 = New System.Windows.Forms.Label()
        Me.picRoom1 = New System.Windows.Forms.PictureBox()
        Me.btnBrowse1 = New System.Windows.Forms.Button()
        Me.btnClear1 = New System.Windows.Forms.Button()
        Me.lblRoom2 = New System.Windows.Forms.Label()
        Me.picRoom2 = New System.Windows.Forms.PictureBox()
        Me.btnBrowse2 = New System.Windows.Forms.Button()
        Me.btnClear2 = New System.Windows.Forms.Button()
        Me.lblRoom3 = New System.Windows.Forms.Label()
        Me.picRoom3 = New System.Windows.Forms.PictureBox()
        Me.btnBrowse3 = New System.Windows.Forms.Button()
        Me.btnClear3 = New System.Windows.Forms.Button()
        Me.lblRoom4 = New System.Windows.Forms.Label()
        Me.picRoom4 = New System.Windows.Forms.PictureBox()
        Me.btnBrowse4 = New System.Windows.Forms.Button()
        Me.btnClear4 = New System.Windows.Forms.Button()
        Me.lblRoom5 = New System.Windows.Forms.Label()
        Me.picRoom5 = New System.Windows.Forms.PictureBox()
        Me.btnBrowse5 = New System.Windows.Forms.Button()
        Me.btnClear5 = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.picRoom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoom3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoom4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoom5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonSave, Me.ToolStripSeparator1, Me.ToolStripButtonClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(930, 42)
        Me.ToolStrip1.TabIndex = 0
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.Image = Global.My.Resources.Save
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        Me.ToolStripButtonSave.Size = New System.Drawing.Size(70, 39)
        Me.ToolStripButtonSave.Text = "&Save"
        '
        'ToolStripButtonClose
        '
        Me.ToolStripButtonClose.Image = Global.My.Resources.close
        Me.ToolStripButtonClose.Name = "ToolStripButtonClose"
        Me.ToolStripButtonClose.Size = New System.Drawing.Size(70, 39)
        Me.ToolStripButtonClose.Text = "&Close"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 42)
        '
        'lblRoom1
        '
        Me.lblRoom1.AutoSize = True
        Me.lblRoom1.Location = New System.Drawing.Point(20, 55)
        Me.lblRoom1.Name = "lblRoom1"
        Me.lblRoom1.Size = New System.Drawing.Size(60, 16)
        Me.lblRoom1.TabIndex = 1
        Me.lblRoom1.Text = "Picture 1"
        '
        'picRoom1
        '
        Me.picRoom1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoom1.Image = Global.My.Resources.No_Image
        Me.picRoom1.Location = New System.Drawing.Point(20, 75)
        Me.picRoom1.Name = "picRoom1"
        Me.picRoom1.Size = New System.Drawing.Size(165, 124)
        Me.picRoom1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picRoom1.TabIndex = 2
        Me.picRoom1.TabStop = False
        '
        'btnBrowse1
        '
        Me.btnBrowse1.Location = New System.Drawing.Point(20, 207)
        Me.btnBrowse1.Name = "btnBrowse1"
        Me.btnBrowse1.Size = New System.Drawing.Size(80, 28)
        Me.btnBrowse1.TabIndex = 3
        Me.btnBrowse1.Tag = "0"
        Me.btnBrowse1.Text = "&Browse..."
        Me.btnBrowse1.UseVisualStyleBackColor = True
        '
        'btnClear1
        '
        Me.btnClear1.Location = New System.Drawing.Point(105, 207)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(80, 28)
        Me.btnClear1.TabIndex = 4
        Me.btnClear1.Tag = "0"
        Me.btnClear1.Text = "C&lear"
        Me.btnClear1.UseVisualStyleBackColor = True
        '
        'lblRoom2
        '
        Me.lblRoom2.AutoSize = True
        Me.lblRoom2.Location = New System.Drawing.Point(200, 55)
        Me.lblRoom2.Name = "lblRoom2"
        Me.lblRoom2.Size = New System.Drawing.Size(60, 16)
        Me.lblRoom2.TabIndex = 5
        Me.lblRoom2.Text = "Picture 2"
        '
        'picRoom2
        '
        Me.picRoom2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoom2.Image = Global.My.Resources.No_Image
        Me.picRoom2.Location = New System.Drawing.Point(200, 75)
        Me.picRoom2.Name = "picRoom2"
        Me.picRoom2.Size = New System.Drawing.Size(165, 124)
        Me.picRoom2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picRoom2.TabIndex = 6
        Me.picRoom2.TabStop = False
        '
        'btnBrowse2
        '
        Me.btnBrowse2.Location = New System.Drawing.Point(200, 207)
        Me.btnBrowse2.Name = "btnBrowse2"
        Me.btnBrowse2.Size = New System.Drawing.Size(80, 28)
        Me.btnBrowse2.TabIndex = 7
        Me.btnBrowse2.Tag = "1"
        Me.btnBrowse2.Text = "&Browse..."
        Me.btnBrowse2.UseVisualStyleBackColor = True
        '
        'btnClear2
        '
        Me.btnClear2.Location = New System.Drawing.Point(285, 207)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(80, 28)
        Me.btnClear2.TabIndex = 8
        Me.btnClear2.Tag = "1"
        Me.btnClear2.Text = "C&lear"
        Me.btnClear2.UseVisualStyleBackColor = True
        '
        'lblRoom3
        '
        Me.lblRoom3.AutoSize = True
        Me.lblRoom3.Location = New System.Drawing.Point(380, 55)
        Me.lblRoom3.Name = "lblRoom3"
        Me.lblRoom3.Size = New System.Drawing.Size(60, 16)
        Me.lblRoom3.TabIndex = 9
        Me.lblRoom3.Text = "Picture 3"
        '
        'picRoom3
        '
        Me.picRoom3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoom3.Image = Global.My.Resources.No_Image
        Me.picRoom3.Location = New System.Drawing.Point(380, 75)
        Me.picRoom3.Name = "picRoom3"
        Me.picRoom3.Size = New System.Drawing.Size(165, 124)
        Me.picRoom3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picRoom3.TabIndex = 10
        Me.picRoom3.TabStop = False
        '
        'btnBrowse3
        '
        Me.btnBrowse3.Location = New System.Drawing.Point(380, 207)
        Me.btnBrowse3.Name = "btnBrowse3"
        Me.btnBrowse3.Size = New System.Drawing.Size(80, 28)
        Me.btnBrowse3.TabIndex = 11
        Me.btnBrowse3.Tag = "2"
        Me.btnBrowse3.Text = "&Browse..."
        Me.btnBrowse3.UseVisualStyleBackColor = True
        '
        'btnClear3
        '
        Me.btnClear3.Location = New System.Drawing.Point(465, 207)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(80, 28)
        Me.btnClear3.TabIndex = 12
        Me.btnClear3.Tag = "2"
        Me.btnClear3.Text = "C&lear"
        Me.btnClear3.UseVisualStyleBackColor = True
        '
        'lblRoom4
        '
        Me.lblRoom4.AutoSize = True
        Me.lblRoom4.Location = New System.Drawing.Point(560, 55)
        Me.lblRoom4.Name = "lblRoom4"
        Me.lblRoom4.Size = New System.Drawing.Size(60, 16)
        Me.lblRoom4.TabIndex = 13
        Me.lblRoom4.Text = "Picture 4"
        '
        'picRoom4
        '
        Me.picRoom4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoom4.Image = Global.My.Resources.No_Image
        Me.picRoom4.Location = New System.Drawing.Point(560, 75)
        Me.picRoom4.Name = "picRoom4"
        Me.picRoom4.Size = New System.Drawing.Size(165, 124)
        Me.picRoom4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picRoom4.TabIndex = 14
        Me.picRoom4.TabStop = False
        '
        'btnBrowse4
        '
        Me.btnBrowse4.Location = New System.Drawing.Point(560, 207)
        Me.btnBrowse4.Name = "btnBrowse4"
        Me.btnBrowse4.Size = New System.Drawing.Size(80, 28)
        Me.btnBrowse4.TabIndex = 15
        Me.btnBrowse4.Tag = "3"
        Me.btnBrowse4.Text = "&Browse..."
        Me.btnBrowse4.UseVisualStyleBackColor = True
        '
        'btnClear4
        '
        Me.btnClear4.Location = New System.Drawing.Point(645, 207)
        Me.btnClear4.Name = "btnClear4"
        Me.btnClear4.Size = New System.Drawing.Size(80, 28)
        Me.btnClear4.TabIndex = 16
        Me.btnClear4.Tag = "3"
        Me.btnClear4.Text = "C&lear"
        Me.btnClear4.UseVisualStyleBackColor = True
        '
        'lblRoom5
        '
        Me.lblRoom5.AutoSize = True
        Me.lblRoom5.Location = New System.Drawing.Point(740, 55)
        Me.lblRoom5.Name = "lblRoom5"
        Me.lblRoom5.Size = New System.Drawing.Size(60, 16)
        Me.lblRoom5.TabIndex = 17
        Me.lblRoom5.Text = "Picture 5"
        '
        'picRoom5
        '
        Me.picRoom5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoom5.Image = Global.My.Resources.No_Image
        Me.picRoom5.Location = New System.Drawing.Point(740, 75)
        Me.picRoom5.Name = "picRoom5"
        Me.picRoom5.Size = New System.Drawing.Size(165, 124)
        Me.picRoom5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picRoom5.TabIndex = 18
        Me.picRoom5.TabStop = False
        '
        'btnBrowse5
        '
        Me.btnBrowse5.Location = New System.Drawing.Point(740, 207)
        Me.btnBrowse5.Name = "btnBrowse5"
        Me.btnBrowse5.Size = New System.Drawing.Size(80, 28)
        Me.btnBrowse5.TabIndex = 19
        Me.btnBrowse5.Tag = "4"
        Me.btnBrowse5.Text = "&Browse..."
        Me.btnBrowse5.UseVisualStyleBackColor = True
        '
        'btnClear5
        '
        Me.btnClear5.Location = New System.Drawing.Point(825, 207)
        Me.btnClear5.Name = "btnClear5"
        Me.btnClear5.Size = New System.Drawing.Size(80, 28)
        Me.btnClear5.TabIndex = 20
        Me.btnClear5.Tag = "4"
        Me.btnClear5.Text = "C&lear"
        Me.btnClear5.UseVisualStyleBackColor = True
        '
        'frmScreenSaver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(930, 255)
        Me.Controls.Add(Me.lblRoom1)
        Me.Controls.Add(Me.picRoom1)
        Me.Controls.Add(Me.btnBrowse1)
        Me.Controls.Add(Me.btnClear1)
        Me.Controls.Add(Me.lblRoom2)
        Me.Controls.Add(Me.picRoom2)
        Me.Controls.Add(Me.btnBrowse2)
        Me.Controls.Add(Me.btnClear2)
        Me.Controls.Add(Me.lblRoom3)
        Me.Controls.Add(Me.picRoom3)
        Me.Controls.Add(Me.btnBrowse3)
        Me.Controls.Add(Me.btnClear3)
        Me.Controls.Add(Me.lblRoom4)
        Me.Controls.Add(Me.picRoom4)
        Me.Controls.Add(Me.btnBrowse4)
        Me.Controls.Add(Me.btnClear4)
        Me.Controls.Add(Me.lblRoom5)
        Me.Controls.Add(Me.picRoom5)
        Me.Controls.Add(Me.btnBrowse5)
        Me.Controls.Add(Me.btnClear5)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmScreenSaver"
        Me.Text = "Screen Saver"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.picRoom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoom3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoom4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoom5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButtonSave As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripButtonClose As ToolStripButton
    Friend WithEvents lblRoom1 As Label
    Friend WithEvents picRoom1 As PictureBox
    Friend WithEvents btnBrowse1 As Button
    Friend WithEvents btnClear1 As Button
    Friend WithEvents lblRoom2 As Label
    Friend WithEvents picRoom2 As PictureBox
    Friend WithEvents btnBrowse2 As Button
    Friend WithEvents btnClear2 As Button
    Friend WithEvents lblRoom3 As Label
    Friend WithEvents picRoom3 As PictureBox
    Friend WithEvents btnBrowse3 As Button
    Friend WithEvents btnClear3 As Button
    Friend WithEvents lblRoom4 As Label
    Friend WithEvents picRoom4 As PictureBox
    Friend WithEvents btnBrowse4 As Button
    Friend WithEvents btnClear4 As Button
    Friend WithEvents lblRoom5 As Label
    Friend WithEvents picRoom5 As PictureBox
    Friend WithEvents btnBrowse5 As Button
    Friend WithEvents btnClear5 As Button
End Class
