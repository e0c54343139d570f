''' <summary>
''' Shows the products of one category full screen, one product at a time. The caller sets
''' CategoryID before the form loads. Load sizes the form to the screen, clears the panel, queries
''' that category's products into dtProductList and draws the first row. p_CurrentCount is the
''' zero-based row on screen and p_TotalCount the last valid row index; the Next and Previous arrows
''' change p_CurrentCount, clear the panel and redraw that row, and hiding the arrows at either end
''' keeps the index inside the list. Thumbnail clicks swap the large image, and other picture boxes
''' lead to the category browser, the splash form or a context menu.
''' </summary>
Public Class frmBrowseProduct

#Region "-- Common Variables --"
    ''' <summary>
    ''' Holds the rows of the current category. GetProductList replaces it, and every render step
    ''' reads a row from it by p_CurrentCount.
    ''' </summary>
    Dim dtProductList As New DataTable
    ''' <summary>
    ''' Zero-based index of the row on screen. It starts at 0, so Load shows the first product.
    ''' </summary>
    Private p_CurrentCount As Long = 0
    ''' <summary>
    ''' Index of the last row, not the row count: 3 rows give 2, and an empty result gives -1.
    ''' </summary>
    Private p_TotalCount As Long = 0
    Private p_CategoryId As Long = 0


#End Region

    ''' <summary>
    ''' Exposed as String but stored in a Long, so the value is converted on set; text that is not
    ''' numeric throws. It must be set before Load, because GetProductList reads it there.
    ''' </summary>
    Public Property CategoryID() As String
        Get
            Return p_CategoryId
        End Get
        Set(ByVal value As String)
            p_CategoryId = value
        End Set
    End Property

    Private Sub frmBrowseProduct_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Resets the category so a reused instance does not keep the old filter. Clearing the
            ' global reference means pbTitlecolor_Click creates a new category form next time.
            p_CategoryId = 0
            GlobalVariables.frmBrowseCategory = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub frmBrowseProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            PicBoxPrevious.Visible = False
            PicBoxNext.Visible = False
            ' Sizes the form to the full screen bounds, so the positions below are worked out from
            ' the screen size.
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width

            ' Places the arrows at mid-height: Next 100 pixels in from the right edge, Previous 20
            ' pixels from the left.
            PicBoxNext.Location = New Point(Me.Width - 100, Me.Height / 2)
            PicBoxPrevious.Location = New Point(20, Me.Height / 2)
            ' Keeps the second price label 10 pixels to the right of the first.
            ' EachProductItemListProceed repeats this after the price text changes.
            lblproductcode.Left = lblproductprice.Left + lblproductprice.Width + 10
            ' Stretches the specification label to 100 pixels short of the right edge.
            lblproductspecification.Width = Me.Width - lblproductspecification.Left - 100
            Call ClearImageAndTextOnProductPanel()
            Call GetProductList()

            ' With no rows, nothing is drawn: the panel stays cleared and both arrows stay hidden.
            If dtProductList.Rows.Count > 0 Then
                Call ShowProductItemList()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

#Region "-- Clear Item Image and Also Clear Text --"
    ''' <summary>
    ''' Resets every picture box to the No_Image resource with no location, and blanks every text
    ''' label. It runs before each render so nothing from the previous product is left behind.
    ''' </summary>
    Private Sub ClearImageAndTextOnProductPanel()

        Try
            pbmainbigproductimage.ImageLocation = ""
            pbmainbigproductimage.Image = My.Resources.No_Image
            '--- Clear

            lblproductname.Text = ""

            PicImage2.ImageLocation = ""
            PicImage2.Image = My.Resources.No_Image
            '--- Clear

            PicImage3.ImageLocation = ""
            PicImage3.Image = My.Resources.No_Image
            '--- Clear

            PicImage4.ImageLocation = ""
            PicImage4.Image = My.Resources.No_Image
            '--- Clear

            lblproductspecification.Text = ""

            lblModelName.Text = ""
            lblproductcode.Text = ""
            lblproductprice.Text = ""

            lbPrice.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try

    End Sub
#End Region

#Region "-- Get Product List --"
    Private Sub GetProductList()
        Try
            Dim strMySqlStatement As String

            ' Joins products to their category links and keeps rows for p_CategoryId that are not
            ' flagged hidden and have IsDelete equal to 0. Only the category link's CategoryID is
            ' added to the product columns.
            strMySqlStatement = "SELECT tblProduct.*,tblCategoryProduct.CategoryID FROM tblProduct INNER JOIN tblCategoryProduct ON tblProduct.ID = tblCategoryProduct.ProductID WHERE tblCategoryProduct.CategoryID = " & p_CategoryId & " AND tblProduct.IsHide = " & ClsValueParser.BooleanValue(False) & " AND tblProduct.IsDelete = 0"
            dtProductList = clsDataStore.Access.FillStatement(strMySqlStatement)

            ' Stores the last row index, so comparisons such as p_CurrentCount <= p_TotalCount
            ' accept exactly the valid rows.
            p_TotalCount = dtProductList.Rows.Count - 1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub
#End Region

#Region "-- Show Product Image Item with data in pnlProductMain according to p_CurrentCount position --"

    Private Sub ShowProductItemList()
        Try
            ' Renders only while the index is a valid row; the Previous arrow is updated either
            ' way.
            If p_CurrentCount <= p_TotalCount Then

                Call EachProductItemListProceed()

            End If
            If p_CurrentCount > 0 Then
                PicBoxPrevious.Visible = True
            Else
                PicBoxPrevious.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the row at p_CurrentCount: text, prices, catalog label, the three thumbnails, the
    ''' large image and the Next arrow. DBNull columns are read as empty text, 0 or False.
    ''' </summary>
    Private Sub EachProductItemListProceed()

        Dim strMainImage As String = "", strFirstThumbImage As String = "", strSecondThumbImage As String = "", strImagePath As String = "", strProductName As String = ""
        Dim lngProductId As Long = 0
        Dim clsDMSFile As New ClsDMSFile
        Dim intItemIndex = p_CurrentCount

        Try
            strProductName = IIf(IsDBNull(dtProductList.Rows(intItemIndex)("Name")), "", dtProductList.Rows(intItemIndex)("Name"))

            ' Name, prices, the catalog label, the image folder and the main image are handled
            ' only when the name is not empty.
            If strProductName <> "" Then
                lblproductname.Text = strProductName
                lbPrice.Text = strProductName

                lngProductId = dtProductList.Rows(intItemIndex)("ID")
                lblModelName.Text = IIf(IsDBNull(dtProductList.Rows(intItemIndex)("ModelName")), "", dtProductList.Rows(intItemIndex)("ModelName"))
                lblproductspecification.Text = IIf(IsDBNull(dtProductList.Rows(intItemIndex)("Specification")), "", dtProductList.Rows(intItemIndex)("Specification"))


                Dim curPriceNew As Double = IIf(IsDBNull(dtProductList.Rows(intItemIndex)("PriceNew")), 0, dtProductList.Rows(intItemIndex)("PriceNew"))
                Dim curPriceOld As Double = IIf(IsDBNull(dtProductList.Rows(intItemIndex)("PriceOld")), 0, dtProductList.Rows(intItemIndex)("PriceOld"))

                lblproductcode.Text = ""
                lblproductprice.Text = ""

                ' A new price with no old price is shown plainly in lblproductprice. For example,
                ' PriceNew 50 and PriceOld 0 give the text Currency, the culture's decimal
                ' separator, then 50.
                If curPriceNew > 0 AndAlso curPriceOld = 0 Then
                    lblproductprice.Text = Currency & Application.CurrentCulture.NumberFormat.NumberDecimalSeparator & curPriceNew.ToString

                    lblproductprice.Font = New Font(lblproductprice.Font, FontStyle.Regular)

                End If

                ' When both prices exist, the old price goes in lblproductprice and the new one in
                ' lblproductcode with strikeout. PriceNew 50 and PriceOld 40 show 40 plainly and
                ' 50 struck out. When PriceNew is 0, both labels stay empty.
                If curPriceNew > 0 AndAlso curPriceOld > 0 Then
                    lblproductprice.Text = Currency & Application.CurrentCulture.NumberFormat.NumberDecimalSeparator & curPriceOld.ToString

                    lblproductprice.Font = New Font(lblproductprice.Font, FontStyle.Regular)

                    lblproductcode.Text = Currency & Application.CurrentCulture.NumberFormat.NumberDecimalSeparator & curPriceNew.ToString

                    lblproductcode.Font = New Font(lblproductcode.Font, FontStyle.Strikeout)
                End If

                ' Moves lblproductcode again because lblproductprice may now be a different width.
                lblproductcode.Left = lblproductprice.Left + lblproductprice.Width + 10

                ' The catalog label shows only when IsVisible is true; DBNull counts as False.
                If Not CBool(IIf(IsDBNull(dtProductList.Rows(intItemIndex)("IsVisible")), False, dtProductList.Rows(intItemIndex)("IsVisible"))) Then

                    lblCatalogName.Visible = False

                Else

                    lblCatalogName.Visible = True

                End If
                ' The product's image folder is looked up by product ID, and every image location
                ' below is built as that folder, the separator constant, then the file name.
                strImagePath = clsDMSFile.FetchDMSPath(DIRECTORY_PRODUCTS, lngProductId)
                strMainImage = IIf(IsDBNull(dtProductList.Rows(intItemIndex)("MainImage")), "", dtProductList.Rows(intItemIndex)("MainImage"))

                ' PicImage2 shows the main image as a thumbnail. The large box keeps No_Image here
                ' until its location is chosen further down.
                If strMainImage <> "" Then
                    pbmainbigproductimage.Visible = True
                    pbmainbigproductimage.Image = My.Resources.No_Image

                    PicImage2.Visible = True
                    PicImage2.Image = My.Resources.No_Image
                    ' A location is assigned only when a folder was found, so PicImage2 otherwise
                    ' keeps the No_Image resource.
                    If strImagePath <> "" Then
                        PicImage2.ImageLocation = strImagePath & DIRECTORYSEPARATOR_NAS & strMainImage
                    End If

                Else
                    PicImage2.Visible = False
                End If
            End If

            ' The thumbnails are read even when the name is empty, but in that case strImagePath
            ' was never fetched and is still empty.
            strFirstThumbImage = IIf(IsDBNull(dtProductList.Rows(intItemIndex)("FirstThumbImage")), "", dtProductList.Rows(intItemIndex)("FirstThumbImage"))

            If strFirstThumbImage <> "" Then
                PicImage3.Visible = True

                PicImage3.Image = My.Resources.No_Image
                '--- Clear

                If strImagePath <> "" Then
                    PicImage3.ImageLocation = strImagePath & DIRECTORYSEPARATOR_NAS & strFirstThumbImage
                End If


            Else
                PicImage3.Visible = False
            End If

            strSecondThumbImage = IIf(IsDBNull(dtProductList.Rows(intItemIndex)("SecondThumbImage")), "", dtProductList.Rows(intItemIndex)("SecondThumbImage"))

            If strSecondThumbImage <> "" Then
                PicImage4.Visible = True
                PicImage4.Image = My.Resources.No_Image
                '--- Clear

                If strImagePath <> "" Then
                    PicImage4.ImageLocation = strImagePath & DIRECTORYSEPARATOR_NAS & strSecondThumbImage
                End If
            Else
                PicImage4.Visible = False
            End If

            ' The large image falls back in order: main image, then first thumbnail, then second
            ' thumbnail, then No_Image. For example, with no main image and both thumbnails set,
            ' it shows the first thumbnail.
            If strMainImage <> "" Then
                pbmainbigproductimage.ImageLocation = strImagePath & DIRECTORYSEPARATOR_NAS & strMainImage
            Else
                If strMainImage = "" And strFirstThumbImage <> "" Then
                    pbmainbigproductimage.ImageLocation = strImagePath & DIRECTORYSEPARATOR_NAS & strFirstThumbImage

                Else
                    If strMainImage = "" And strFirstThumbImage = "" And strSecondThumbImage <> "" Then
                        pbmainbigproductimage.ImageLocation = strImagePath & DIRECTORYSEPARATOR_NAS & strSecondThumbImage

                    Else
                        pbmainbigproductimage.ImageLocation = ""
                        pbmainbigproductimage.Image = My.Resources.No_Image

                    End If
                End If
            End If

            ' The Next arrow shows only while a later row exists. With 3 rows, index 2 equals
            ' p_TotalCount and hides it, so btnNext_Click never goes past the last row.
            If intItemIndex < p_TotalCount Then
                PicBoxNext.Visible = True
            Else
                PicBoxNext.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        Finally
            strProductName = ""
            strMainImage = ""
            strFirstThumbImage = ""
            strSecondThumbImage = ""
            strImagePath = ""
            lngProductId = 0
        End Try

    End Sub

#End Region

#Region "-- Actions For Next and Previous --"

    ''' <summary>
    ''' Redraws after the index has been decremented, then shows the Previous arrow only when the
    ''' index is above 0, so btnPrevious_Click cannot go below row 0.
    ''' </summary>
    Private Sub ProductItemPrevious()
        Try

            If p_CurrentCount >= 0 Then
                Call EachProductItemListProceed()
            End If

            If p_CurrentCount <= 0 Then
                PicBoxPrevious.Visible = False
            Else
                PicBoxPrevious.Visible = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Has no body; the Previous arrow's work runs in btnPrevious_Click, which handles the same
    ''' Click event.
    ''' </summary>
    Private Sub PicBoxPrevious_Click(sender As Object, e As EventArgs) Handles PicBoxPrevious.Click


    End Sub


    Private Sub lbClose_Click(sender As Object, e As EventArgs)

    End Sub

#Region "-- Close --"

    ''' <summary>
    ''' Ends the whole application, not just this form.
    ''' </summary>
    Private Sub lblClose_Click(sender As Object, e As EventArgs)
        Try
            Application.Exit()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)

        End Try
    End Sub
#End Region

#Region "-- Font --"

    Private Sub lblFont_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub lblFont_MouseClick(sender As Object, e As MouseEventArgs)

    End Sub

#End Region

    Private Sub frmBrowseProduct_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtTxt2Sp_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub pbmainbigproductimage_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Each thumbnail click copies that thumbnail's location into the large image. An empty
    ''' location leaves the large box without a loaded image.
    ''' </summary>
    Private Sub PicImageList2_MouseClick(sender As Object, e As EventArgs) Handles PicImage2.MouseClick
        pbmainbigproductimage.ImageLocation = PicImage2.ImageLocation

    End Sub

    Private Sub PicImageList3_MouseClick(sender As Object, e As EventArgs) Handles PicImage3.MouseClick
        pbmainbigproductimage.ImageLocation = PicImage3.ImageLocation
    End Sub

    Private Sub PicImageList4_MouseClick(sender As Object, e As EventArgs) Handles PicImage4.MouseClick
        pbmainbigproductimage.ImageLocation = PicImage4.ImageLocation
    End Sub

    Private Sub PicImageList5_MouseClick(sender As Object, e As EventArgs)

    End Sub

#Region "-- Next --"
    ''' <summary>
    ''' Clears the panel first, then moves one row forward and redraws. ShowProductItemList only
    ''' draws if the new index is still a valid row.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles PicBoxNext.Click
        Try
            Call ClearImageAndTextOnProductPanel()

            p_CurrentCount = p_CurrentCount + 1
            Call ShowProductItemList()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

#End Region

#Region "-- Previous --"
    ''' <summary>
    ''' Clears the panel first, then moves one row back and redraws through ProductItemPrevious,
    ''' which also updates the Previous arrow.
    ''' </summary>
    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles PicBoxPrevious.Click
        Try
            Call ClearImageAndTextOnProductPanel()

            p_CurrentCount = p_CurrentCount - 1
            Call ProductItemPrevious()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

#End Region
    Private Sub lblpagelabel_Click(sender As Object, e As EventArgs) Handles lblpagelabel.Click

    End Sub

    Private Sub frmpage_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub lblCategoryName_Click(sender As Object, e As EventArgs) Handles lblClose.Click

    End Sub

    Private Sub pbTitlecolor_Click(sender As Object, e As EventArgs) Handles pbTitlecolor.Click
        Try
            ' Reuses the shared category form when one exists and creates it otherwise. It is
            ' shown maximized before this form closes, and that close runs FormClosing, which sets
            ' the shared reference back to Nothing.
            If IsNothing(GlobalVariables.frmBrowseCategory) Then
                GlobalVariables.frmBrowseCategory = New frmBrowseCategory
            End If
            GlobalVariables.frmBrowseCategory.Focus()
            GlobalVariables.frmBrowseCategory.WindowState = FormWindowState.Maximized
            GlobalVariables.frmBrowseCategory.Show()

            MyBase.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' The hover and leave handlers swap between two images on each arrow as the pointer moves on
    ''' and off it.
    ''' </summary>
    Private Sub PicBoxPrevious_MouseHover(sender As Object, e As EventArgs) Handles PicBoxPrevious.MouseHover

        PicBoxPrevious.Image = My.Resources.Previous
    End Sub

    Private Sub PicBoxPrevious_MouseLeave(sender As Object, e As EventArgs) Handles PicBoxPrevious.MouseLeave
        PicBoxPrevious.Image = My.Resources.Previous3
    End Sub

    Private Sub PicBoxNext_MouseHover(sender As Object, e As EventArgs) Handles PicBoxNext.MouseHover
        PicBoxNext.Image = My.Resources.next2
    End Sub

    Private Sub PicBoxNext_MouseLeave(sender As Object, e As EventArgs) Handles PicBoxNext.MouseLeave
        PicBoxNext.Image = My.Resources.next3
    End Sub

    Private Sub cbohighActive_Checked(sender As Object, e As EventArgs)

    End Sub

    Private Sub cbolowactive_Checked(sender As Object, e As EventArgs)

    End Sub

    Private Sub pbTextBackColor_Click(sender As Object, e As EventArgs) Handles pbBack.Click
        Try
            ' Marks the splash form as logged out before showing it, then closes this form.
            frmUserSplash.LoginStatus = False
            frmUserSplash.Show()
            MyBase.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)

        End Try
    End Sub

    Private Sub pbExit_Click(sender As Object, e As EventArgs) Handles pbExit.Click
        Dim pntTitleBar As New Point
        ' Opens the context menu 15 pixels right of and below the top-left corner of pbExit.
        pntTitleBar.X = 15
        pntTitleBar.Y = 15
        Try

            ContextMenuMyContext.Show(pbExit, pntTitleBar)

            pntTitleBar = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)

        End Try
    End Sub
End Class
