<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowseProduct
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pbmainbigproductimage = New System.Windows.Forms.PictureBox()
        Me.PicImage4 = New System.Windows.Forms.PictureBox()
        Me.PicImage3 = New System.Windows.Forms.PictureBox()
        Me.PicImage2 = New System.Windows.Forms.PictureBox()
        Me.lblproductname = New System.Windows.Forms.Label()
        Me.lblproductspecification = New System.Windows.Forms.Label()
        Me.lblproductcode = New System.Windows.Forms.Label()
        Me.lblproductprice = New System.Windows.Forms.Label()
        Me.lblModelName = New System.Windows.Forms.Label()
        Me.ContextMenuMyContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuReadText2ToSpeech = New System.Windows.Forms.ToolStripMenuItem()
        Me.PicBoxNext = New System.Windows.Forms.PictureBox()
        Me.PicBoxPrevious = New System.Windows.Forms.PictureBox()
        Me.pbTitlecolor = New System.Windows.Forms.PictureBox()
        Me.lblCatalogName = New System.Windows.Forms.Label()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.gbTop = New Infragistics.Win.Misc.UltraGroupBox()
        Me.gbTopright = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pbExit = New System.Windows.Forms.PictureBox()
        Me.pbBack = New System.Windows.Forms.PictureBox()
        Me.lblpagelabel = New System.Windows.Forms.Label()
        Me.lbPrice = New System.Windows.Forms.Label()
        Me.ToolTipMyToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pbmainbigproductimage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicImage4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicImage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuMyContext.SuspendLayout()
        CType(Me.PicBoxNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxPrevious, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTitlecolor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTop.SuspendLayout()
        CType(Me.gbTopright, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTopright.SuspendLayout()
        CType(Me.pbExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbmainbigproductimage
        '
        Me.pbmainbigproductimage.ImageLocation = ""
        Me.pbmainbigproductimage.Location = New System.Drawing.Point(90, 72)
        Me.pbmainbigproductimage.Name = "pbmainbigproductimage"
        Me.pbmainbigproductimage.Size = New System.Drawing.Size(460, 460)
        Me.pbmainbigproductimage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbmainbigproductimage.TabIndex = 721
        Me.pbmainbigproductimage.TabStop = False
        '
        'PicImage4
        '
        Me.PicImage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicImage4.Image = Global.My.Resources.picProImage4_Image
        Me.PicImage4.ImageLocation = ""
        Me.PicImage4.Location = New System.Drawing.Point(252, 541)
        Me.PicImage4.Name = "PicImage4"
        Me.PicImage4.Size = New System.Drawing.Size(62, 62)
        Me.PicImage4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicImage4.TabIndex = 727
        Me.PicImage4.TabStop = False
        '
        'PicImage3
        '
        Me.PicImage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicImage3.Image = Global.My.Resources.picProImage3_Image
        Me.PicImage3.ImageLocation = ""
        Me.PicImage3.Location = New System.Drawing.Point(173, 541)
        Me.PicImage3.Name = "PicImage3"
        Me.PicImage3.Size = New System.Drawing.Size(62, 62)
        Me.PicImage3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicImage3.TabIndex = 723
        Me.PicImage3.TabStop = False
        '
        'PicImage2
        '
        Me.PicImage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicImage2.Image = Global.My.Resources.picProImage2_Image
        Me.PicImage2.ImageLocation = ""
        Me.PicImage2.Location = New System.Drawing.Point(94, 541)
        Me.PicImage2.Name = "PicImage2"
        Me.PicImage2.Size = New System.Drawing.Size(62, 62)
        Me.PicImage2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicImage2.TabIndex = 722
        Me.PicImage2.TabStop = False
        '
        'lblproductname
        '
        Me.lblproductname.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.lblproductname.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductname.ForeColor = System.Drawing.Color.White
        Me.lblproductname.Location = New System.Drawing.Point(84, 12)
        Me.lblproductname.Name = "lblproductname"
        Me.lblproductname.Size = New System.Drawing.Size(506, 41)
        Me.lblproductname.TabIndex = 735
        Me.lblproductname.Text = "lblproductname"
        '
        'lblproductspecification
        '
        Me.lblproductspecification.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductspecification.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblproductspecification.Location = New System.Drawing.Point(565, 165)
        Me.lblproductspecification.Name = "lblproductspecification"
        Me.lblproductspecification.Size = New System.Drawing.Size(442, 360)
        Me.lblproductspecification.TabIndex = 736
        Me.lblproductspecification.Text = "lblproductspecification"
        '
        'lblproductcode
        '
        Me.lblproductcode.AutoSize = True
        Me.lblproductcode.BackColor = System.Drawing.Color.White
        Me.lblproductcode.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductcode.ForeColor = System.Drawing.Color.DarkGray
        Me.lblproductcode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblproductcode.Location = New System.Drawing.Point(721, 128)
        Me.lblproductcode.Name = "lblproductcode"
        Me.lblproductcode.Size = New System.Drawing.Size(37, 29)
        Me.lblproductcode.TabIndex = 737
        Me.lblproductcode.Text = "text"
        Me.lblproductcode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblproductprice
        '
        Me.lblproductprice.AutoSize = True
        Me.lblproductprice.BackColor = System.Drawing.Color.White
        Me.lblproductprice.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductprice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblproductprice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblproductprice.Location = New System.Drawing.Point(558, 124)
        Me.lblproductprice.Name = "lblproductprice"
        Me.lblproductprice.Size = New System.Drawing.Size(77, 37)
        Me.lblproductprice.TabIndex = 738
        Me.lblproductprice.Text = "price"
        Me.lblproductprice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModelName
        '
        Me.lblModelName.AutoSize = True
        Me.lblModelName.BackColor = System.Drawing.Color.Transparent
        Me.lblModelName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModelName.ForeColor = System.Drawing.Color.Gray
        Me.lblModelName.Location = New System.Drawing.Point(506, 536)
        Me.lblModelName.Name = "lblModelName"
        Me.lblModelName.Size = New System.Drawing.Size(51, 24)
        Me.lblModelName.TabIndex = 739
        Me.lblModelName.Text = "Label"
        Me.lblModelName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ContextMenuMyContext
        '
        Me.ContextMenuMyContext.BackColor = System.Drawing.Color.Transparent
        Me.ContextMenuMyContext.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuMyContext.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuMyContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuReadText2ToSpeech})
        Me.ContextMenuMyContext.Name = "ContextMenuMyContext"
        Me.ContextMenuMyContext.Size = New System.Drawing.Size(110, 32)
        '
        'ContextMenuReadText2ToSpeech
        '
        Me.ContextMenuReadText2ToSpeech.BackColor = System.Drawing.Color.White
        Me.ContextMenuReadText2ToSpeech.Name = "ContextMenuReadText2ToSpeech"
        Me.ContextMenuReadText2ToSpeech.Size = New System.Drawing.Size(109, 28)
        Me.ContextMenuReadText2ToSpeech.Text = "Speech"
        '
        'PicBoxNext
        '
        Me.PicBoxNext.Image = Global.My.Resources.next3
        Me.PicBoxNext.Location = New System.Drawing.Point(1045, 305)
        Me.PicBoxNext.Name = "PicBoxNext"
        Me.PicBoxNext.Size = New System.Drawing.Size(55, 55)
        Me.PicBoxNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoxNext.TabIndex = 747
        Me.PicBoxNext.TabStop = False
        '
        'PicBoxPrevious
        '
        Me.PicBoxPrevious.Image = Global.My.Resources.Previous3
        Me.PicBoxPrevious.Location = New System.Drawing.Point(3, 305)
        Me.PicBoxPrevious.Name = "PicBoxPrevious"
        Me.PicBoxPrevious.Size = New System.Drawing.Size(55, 55)
        Me.PicBoxPrevious.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoxPrevious.TabIndex = 748
        Me.PicBoxPrevious.TabStop = False
        '
        'pbTitlecolor
        '
        Me.pbTitlecolor.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.pbTitlecolor.Image = Global.My.Resources.backarrow
        Me.pbTitlecolor.Location = New System.Drawing.Point(12, 11)
        Me.pbTitlecolor.Name = "pbTitlecolor"
        Me.pbTitlecolor.Size = New System.Drawing.Size(35, 35)
        Me.pbTitlecolor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbTitlecolor.TabIndex = 752
        Me.pbTitlecolor.TabStop = False
        Me.ToolTipMyToolTip.SetToolTip(Me.pbTitlecolor, "Back")
        '
        'lblCatalogName
        '
        Me.lblCatalogName.BackColor = System.Drawing.Color.IndianRed
        Me.lblCatalogName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatalogName.ForeColor = System.Drawing.Color.White
        Me.lblCatalogName.Location = New System.Drawing.Point(425, 80)
        Me.lblCatalogName.Name = "lblCatalogName"
        Me.lblCatalogName.Size = New System.Drawing.Size(123, 28)
        Me.lblCatalogName.TabIndex = 753
        Me.lblCatalogName.Text = "Label2"
        Me.lblCatalogName.Visible = False
        '
        'lblClose
        '
        Me.lblClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.lblClose.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblClose.Location = New System.Drawing.Point(877, 36)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(56, 17)
        Me.lblClose.TabIndex = 754
        Me.lblClose.Text = "Close"
        Me.lblClose.Visible = False
        '
        'gbTop
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Appearance7.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.gbTop.Appearance = Appearance7
        Me.gbTop.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.WindowsXPCommand
        Me.gbTop.Controls.Add(Me.gbTopright)
        Me.gbTop.Controls.Add(Me.lblpagelabel)
        Me.gbTop.Controls.Add(Me.pbTitlecolor)
        Me.gbTop.Controls.Add(Me.lblClose)
        Me.gbTop.Dock = System.Windows.Forms.DockStyle.Top
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.White
        Me.gbTop.HeaderAppearance = Appearance6
        Me.gbTop.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.gbTop.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.gbTop.Location = New System.Drawing.Point(0, 0)
        Me.gbTop.Name = "gbTop"
        Me.gbTop.Size = New System.Drawing.Size(820, 58)
        Me.gbTop.TabIndex = 755
        '
        'gbTopright
        '
        Me.gbTopright.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.WindowsXPCommand
        Me.gbTopright.Controls.Add(Me.pbExit)
        Me.gbTopright.Controls.Add(Me.pbBack)
        Me.gbTopright.Dock = System.Windows.Forms.DockStyle.Right
        Me.gbTopright.Location = New System.Drawing.Point(597, 0)
        Me.gbTopright.Name = "gbTopright"
        Me.gbTopright.Size = New System.Drawing.Size(223, 58)
        Me.gbTopright.TabIndex = 757
        '
        'pbExit
        '
        Me.pbExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.pbExit.Image = Global.My.Resources.Exit1
        Me.pbExit.Location = New System.Drawing.Point(38, 19)
        Me.pbExit.Name = "pbExit"
        Me.pbExit.Size = New System.Drawing.Size(20, 20)
        Me.pbExit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbExit.TabIndex = 759
        Me.pbExit.TabStop = False
        '
        'pbBack
        '
        Me.pbBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.pbBack.Image = Global.My.Resources.Exit2
        Me.pbBack.Location = New System.Drawing.Point(74, 10)
        Me.pbBack.Name = "pbBack"
        Me.pbBack.Size = New System.Drawing.Size(32, 32)
        Me.pbBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbBack.TabIndex = 758
        Me.pbBack.TabStop = False
        Me.ToolTipMyToolTip.SetToolTip(Me.pbBack, "Close")
        '
        'lblpagelabel
        '
        Me.lblpagelabel.AutoSize = True
        Me.lblpagelabel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpagelabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblpagelabel.Location = New System.Drawing.Point(281, 11)
        Me.lblpagelabel.Name = "lblpagelabel"
        Me.lblpagelabel.Size = New System.Drawing.Size(0, 41)
        Me.lblpagelabel.TabIndex = 669
        '
        'lbPrice
        '
        Me.lbPrice.BackColor = System.Drawing.Color.White
        Me.lbPrice.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPrice.ForeColor = System.Drawing.Color.Black
        Me.lbPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPrice.Location = New System.Drawing.Point(556, 85)
        Me.lbPrice.Name = "lbPrice"
        Me.lbPrice.Size = New System.Drawing.Size(498, 38)
        Me.lbPrice.TabIndex = 756
        Me.lbPrice.Text = "lblprice"
        Me.lbPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolTipMyToolTip
        '
        Me.ToolTipMyToolTip.ForeColor = System.Drawing.Color.Black
        '
        'frmBrowseProduct
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(820, 617)
        Me.ControlBox = False
        Me.Controls.Add(Me.PicBoxPrevious)
        Me.Controls.Add(Me.PicBoxNext)
        Me.Controls.Add(Me.lblCatalogName)
        Me.Controls.Add(Me.lbPrice)
        Me.Controls.Add(Me.PicImage4)
        Me.Controls.Add(Me.PicImage3)
        Me.Controls.Add(Me.lblModelName)
        Me.Controls.Add(Me.PicImage2)
        Me.Controls.Add(Me.lblproductname)
        Me.Controls.Add(Me.pbmainbigproductimage)
        Me.Controls.Add(Me.gbTop)
        Me.Controls.Add(Me.lblproductspecification)
        Me.Controls.Add(Me.lblproductprice)
        Me.Controls.Add(Me.lblproductcode)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBrowseProduct"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.pbmainbigproductimage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicImage4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicImage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicImage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuMyContext.ResumeLayout(False)
        CType(Me.PicBoxNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxPrevious, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTitlecolor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTop.ResumeLayout(False)
        Me.gbTop.PerformLayout()
        CType(Me.gbTopright, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTopright.ResumeLayout(False)
        CType(Me.pbExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbmainbigproductimage As System.Windows.Forms.PictureBox
    Friend WithEvents PicImage4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicImage3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblproductname As Label
    Friend WithEvents lblproductspecification As Label
    Friend WithEvents lblproductcode As Label
    Friend WithEvents lblproductprice As Label
    Friend WithEvents lblModelName As Label
    Private WithEvents ContextMenuMyContext As ContextMenuStrip
    Private WithEvents ContextMenuReadText2ToSpeech As ToolStripMenuItem
    Friend WithEvents PicBoxNext As PictureBox
    Friend WithEvents PicBoxPrevious As PictureBox
    Friend WithEvents pbTitlecolor As PictureBox
    Friend WithEvents lblCatalogName As Label
    Friend WithEvents lblClose As Label
    Friend WithEvents gbTop As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents gbTopright As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblpagelabel As Label
    Private WithEvents ToolTipMyToolTip As ToolTip
    Friend WithEvents pbExit As PictureBox
    Friend WithEvents pbBack As PictureBox
    Friend WithEvents lbPrice As Label
End Class
