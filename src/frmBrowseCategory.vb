''' <summary>
''' The kiosk's category screen: one picture button per active category. A choice opens the
''' product browser for that category; the back picture returns to the user splash.
''' </summary>
Public Class frmBrowseCategory

    Private Sub frmBrowseCategory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width
            FillCategories()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the same categories as the category master: active ones, without 'dataGroup'.
    ''' </summary>
    Private Sub FillCategories()
        Dim dt As DataTable = clsDataStore.Access.FillStatementWithParameters("SELECT Category_ID, Category_Desc, Category_img FROM tbl_Category WHERE Category_Active = @p0 AND Category_Desc <> @p1 ORDER BY Category_Desc", 1, "dataGroup")
        flpCategories.Controls.Clear()
        For Each dr As DataRow In dt.Rows
            Dim btn As New Button
            btn.Size = New Size(220, 220)
            btn.FlatStyle = FlatStyle.Flat
            btn.BackColor = Color.White
            btn.Margin = New Padding(15)
            btn.TextImageRelation = TextImageRelation.ImageAboveText
            btn.Text = "" & dr("Category_Desc")
            btn.Tag = dr("Category_ID")
            btn.Image = CategoryPicture(CLng(dr("Category_ID")), "" & dr("Category_img"))
            AddHandler btn.Click, AddressOf Category_Click
            flpCategories.Controls.Add(btn)
        Next
    End Sub

    ''' <summary>
    ''' The picture is found where frmCategory stores it (ClsDMSFile, module "Categories", the
    ''' category's ID) and copied at most 180 x 160, so the file is not kept open. A missing or
    ''' unreadable file gives the No_Image placeholder.
    ''' </summary>
    Private Function CategoryPicture(ByVal lngCategoryId As Long, ByVal strFile As String) As Image
        Try
            Dim strPath As String = ""
            If strFile <> "" Then strPath = New ClsDMSFile().RetrieveFile(strFile, "Categories", lngCategoryId)
            If strPath <> "" AndAlso IO.File.Exists(strPath) Then
                Using img As Image = Image.FromFile(strPath)
                    Dim dblScale As Double = Math.Min(180 / img.Width, 160 / img.Height)
                    Return New Bitmap(img, CInt(img.Width * dblScale), CInt(img.Height * dblScale))
                End Using
            End If
        Catch ex As Exception
        End Try
        Return New Bitmap(My.Resources.No_Image, 160, 160)
    End Function

    ''' <summary>
    ''' CategoryID is set before Show, because the product browser reads it on Load.
    ''' </summary>
    Private Sub Category_Click(sender As Object, e As EventArgs)
        Try
            Dim frm As New frmBrowseProduct
            frm.CategoryID = CStr(CType(sender, Button).Tag)
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Like the product browser's back picture: LoginStatus False, so the splash goes on to the
    ''' screen saver.
    ''' </summary>
    Private Sub pbBack_Click(sender As Object, e As EventArgs) Handles pbBack.Click
        Try
            frmUserSplash.LoginStatus = False
            frmUserSplash.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' frmUserSplash shows the form held in the slot again, so a closed one must not stay there.
    ''' </summary>
    Private Sub frmBrowseCategory_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If GlobalVariables.frmBrowseCategory Is Me Then GlobalVariables.frmBrowseCategory = Nothing
    End Sub
End Class
