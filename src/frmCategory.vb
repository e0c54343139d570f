''' <summary>
''' Maintains the category list: it shows active categories in a grid, loads one for editing, and
''' saves, deletes and searches them with SQL built from text through the shared data access class.
''' The CatID field carries the selected record between handlers; 0 means a new entry, so wp_Save
''' adds when it is 0 and edits otherwise, and the grid handlers set it before calling wp_Retrieve.
''' The fs object holds the category's image file; each save, delete or retrieval works on it, and
''' wp_Clear replaces it. Load must run wp_Clear before anything else touches fs, and wp_Fill before
''' setdgResizing, whose column indexes need the bound data. After every successful add, edit or
''' delete the grid is refilled and the form reset.
''' </summary>
Public Class frmCategory

    Implements IMaster

    ''' <summary>
    ''' 0 while entering a new category; otherwise the ID of the row loaded from the grid. wp_Save
    ''' chooses add or edit from it, getID excludes it from the duplicate check, and the delete
    ''' button requires it to be above 0.
    ''' </summary>
    Private CatID As Long = 0
    ''' <summary>
    ''' File object for the current category's image. It stays Nothing until the first wp_Clear,
    ''' which Load runs first, and each wp_Clear replaces it with a new instance.
    ''' </summary>
    Dim fs As ClsDMSFile
    ''' <summary>
    ''' Placeholder text for the search box, with two leading spaces. It is shown while the box's
    ''' Tag is 0.
    ''' </summary>
    Dim newItemSearchString As Object = Space(2) & "Search category..."

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' retVal starts True, and either check can turn it False. The first check is the empty-name
    ''' check and the second is the duplicate check through getID. getID returns -1 on error, which
    ''' also counts as invalid.
    ''' </summary>
    Private Function wf_IsValid() As Boolean Implements IMaster.wf_Isvalid
        Dim retVal As Boolean = False
        Try
            retVal = True
            If Trim(txt_desc.Text) = "" Then
                retVal = False
                ErrorProvider1.SetError(txt_desc, "Field is empty")
                txt_desc.Focus()
            Else
                ErrorProvider1.SetError(txt_desc, "")
            End If

            ' The duplicate check runs on the untrimmed text, so a name of only spaces also
            ' reaches getID.
            If txt_desc.Text <> "" Then
                If getID() <> 0 Then
                    retVal = False
                    ErrorProvider1.SetError(txt_desc, "Given data is already Exists")
                    txt_desc.Focus()
                Else
                    ErrorProvider1.SetError(txt_desc, "")
                End If
            End If

            If retVal Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' Runs only through wp_Save after validation. Quotes are doubled so the name can be placed
    ''' inside the SQL literal; for example O'Brien becomes O''Brien.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim cat_file As String = ""
        Dim cat_desc As String = ""
        Dim cat_image As String = ""
        Try

            If txt_desc.Text <> "" Then
                cat_desc = Trim(txt_desc.Text.Replace("'", "''"))
            Else
                cat_desc = ""
            End If

            ' Only the file name of the chosen image goes into Category_img, not its full path.
            ' The file itself is handed to fs.
            cat_image = img_logo.ImageLocation
            If cat_image <> "" Then
                cat_file = IO.Path.GetFileName(cat_image).Replace("'", "''")
            End If

            ' The ID returned by the insert must be stored before fs.Save, because the image is
            ' saved under that ID. CInt of the check state gives 1 for checked and 0 for
            ' unchecked.
            CatID = clsDataStore.Access.InsertStatement("insert into tbl_Category (Category_Desc, Category_img, Category_Active) values('" & cat_desc & "', '" & cat_file & "', " & CInt(txt_active.CheckState) & ")")

            'save image in db
            fs.Save("Categories", CatID)

            MsgBox("Record successfully saved.", MsgBoxStyle.Information, "CirSys")
            wp_Fill()
            ' wp_Clear resets CatID to 0, so the next save is an add again.
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Resets every edit field, the search placeholder and the selected ID. It gives fs a fresh
    ''' instance so file changes from the previous record are not carried over.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try

            img_logo.ImageLocation = ""
            img_logo.Image = My.Resources.No_Image
            lbl_Device.Text = ""
            txt_desc.Text = ""

            ToolStripTextBox1.Text = CStr(newItemSearchString)
            ToolStripTextBox1.Tag = 0
            ToolStripTextBox1.Font = New Font(ToolStripTextBox1.Font, FontStyle.Italic)
            ToolStripTextBox1.ForeColor = Color.Gray

            CatID = 0

            txt_active.Checked = True
            ErrorProvider1.SetError(txt_desc, "")
            txt_desc.Focus()

            'clear instance
            fs = Nothing
            fs = New ClsDMSFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try

    End Sub

    ''' <summary>
    ''' Both deletes run inside one transaction. The caption rows are read before their delete so
    ''' their image keys are still available for the file cleanup that follows the commit.
    ''' </summary>
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Dim strDelete As String = ""
        Dim deleteTxn As New clsDataStore.Access.Transaction
        Dim dt As New DataTable

        Try

            deleteTxn.BeginTransaction()

            strDelete = "delete tbl_Category where Category_ID = " & CatID
            deleteTxn.DeleteStatement(strDelete)

            ' This read goes through FillStatement, not through deleteTxn.
            strDelete = "select CaptionID, Caption_Image, Cap_Capture_key, Cap_cont_image from tbl_Caption where Category_ID = " & CatID
            dt = clsDataStore.Access.FillStatement(strDelete)

            strDelete = "delete tbl_Caption where Category_ID = " & CatID
            deleteTxn.DeleteStatement(strDelete)

            ' File cleanup starts only after the commit. A database failure before this point
            ' rolls back without touching any files.
            deleteTxn.CommitTransaction()

            'delete the file
            fs.DeleteFile()

            'save image in db
            fs.Save("Categories", CatID)

            'delete sub categories
            For Each dr As DataRow In dt.Rows
                ' Each caption can own three files: its image, capture key and content image. Each
                ' is retrieved under the "logo" group and the caption ID, deleted, and then saved,
                ' the same DeleteFile-then-Save pairing used for the category file above.
                Dim imageFile As New ClsDMSFile
                imageFile.RetrieveFile(CStr(dr("Caption_Image")), "logo", CLng(dr("CaptionID")))
                imageFile.DeleteFile()
                imageFile.Save("logo", CLng(dr("CaptionID")))

                Dim captureFile As New ClsDMSFile
                captureFile.RetrieveFile(CStr(dr("Cap_Capture_key")), "logo", CLng(dr("CaptionID")))
                captureFile.DeleteFile()
                captureFile.Save("logo", CLng(dr("CaptionID")))

                Dim contentFile As New ClsDMSFile
                contentFile.RetrieveFile(CStr(dr("Cap_cont_image")), "logo", CLng(dr("CaptionID")))
                contentFile.DeleteFile()
                contentFile.Save("logo", CLng(dr("CaptionID")))
            Next

            MsgBox("Category successfully deleted", MsgBoxStyle.Information)
            wp_Fill()
            wp_Clear()

        Catch ex As Exception
            deleteTxn.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as wp_Add, but updates the row with ID CatID instead of inserting
    ''' one. An empty text box leaves cat_desc as "".
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim cat_file As String = ""
        Dim cat_desc As String = ""
        Dim cat_image As String = ""

        Try

            If txt_desc.Text <> "" Then
                cat_desc = Trim(txt_desc.Text.Replace("'", "''"))
            End If

            cat_image = img_logo.ImageLocation
            If cat_image <> "" Then
                cat_file = IO.Path.GetFileName(cat_image).Replace("'", "''")
            End If

            clsDataStore.Access.UpdateStatement("update tbl_Category set Category_Desc = '" & cat_desc & "', Category_img = '" & cat_file & "', Category_Active = " & CInt(txt_active.CheckState) & " where Category_ID=" & CatID)

            'save image in db
            fs.Save("Categories", CatID)

            MsgBox("Record successfully saved.", MsgBoxStyle.Information, "CirSys")
            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Lists only active categories and leaves out the one named 'dataGroup'. The Clear button and
    ''' the search use the same filters.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill

        Try

            Dim strSelect As String = "Select * from tbl_Category where Category_Active = 1 and Category_Desc <>'dataGroup'"
            Me.DataView.DataSource = clsDataStore.Access.FillStatement(strSelect)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row with ID CatID into the form. If no row matches, the fields stay as they were.
    ''' The table is disposed in Finally even when an error occurs.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim dsRetrieve As New DataTable
        Cursor = Cursors.WaitCursor
        Try

            dsRetrieve = clsDataStore.Access.FillStatement("select * from tbl_Category where Category_ID = " & CatID)
            If dsRetrieve.Rows.Count > 0 Then
                txt_desc.Text = CStr(IIf(IsDBNull(dsRetrieve.Rows(0)("Category_Desc")), "", dsRetrieve.Rows(0)("Category_Desc")))

                ' Long names are cut for the label. A 25-character name shows as its first 15
                ' characters plus "...", 18 characters in all, while a 20-character name is shown
                ' whole.
                If txt_desc.Text.Length > 20 Then
                    lbl_Device.Text = Mid(CStr(dsRetrieve.Rows(0)("Category_Desc")), 1, 15)
                    lbl_Device.Text &= "..."
                Else
                    lbl_Device.Text = CStr(dsRetrieve.Rows(0)("Category_Desc"))
                End If

                ' A null Category_Active counts as inactive and leaves the box unchecked.
                If CBool(IIf(IsDBNull(dsRetrieve.Rows(0)("Category_Active")), False, dsRetrieve.Rows(0)("Category_Active"))) Then
                    txt_active.Checked = True
                Else
                    txt_active.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If


                ' The image is only fetched when Category_img has a value. RetrieveFile returns
                ' the local file name that the picture box then loads.
                If (IsDBNull(dsRetrieve.Rows(0)("Category_img")) = False) AndAlso (dsRetrieve.Rows(0)("Category_img") <> "") Then
                    Dim filename As String = fs.RetrieveFile(CStr(dsRetrieve.Rows(0)("Category_img")), "Categories", CatID)
                    img_logo.ImageLocation = filename
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        Finally
            dsRetrieve.Dispose()
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Returns the ID of a different category with the same trimmed name, or the value from the
    ''' query's ISNULL.
    ''' </summary>
    Private Function getID() As Long
        Dim resultValue As Long = 0
        Try

            ' Another category with the name that would be saved (trimmed) makes the result nonzero.
            resultValue = CLng(clsDataStore.Access.GetSingleValue("Select ISNULL(Category_ID, 0) AS CategoryId FROM tbl_Category WHERE Category_Desc = '" & Trim(txt_desc.Text).Replace("'", "''") & "' AND Category_ID <> " & CatID))

            getID = resultValue
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
            ' A failed check must not let the save go ahead.
            getID = -1
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Column 0 is the ID, which is hidden here and read by the double-click and key handlers.
    ''' Column 1 is the description, which is read-only. This relies on the ID being the first
    ''' column of tbl_Category.
    ''' </summary>
    Private Sub setdgResizing()
        Try
            With DataView
                .Width = Me.Width - 150

                .Columns(0).HeaderText = "No."
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Category"
                .Columns(1).Width = 1000
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' The limit applies only when c_licenseStatus is 0 and a new record is being added. Because
    ''' AndAlso short-circuits, edits skip the count query. For example, with a limit of 10 and 10
    ''' rows already present, adding is refused. The count includes inactive rows and the
    ''' 'dataGroup' row.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If c_licenseStatus = 0 And CatID = 0 AndAlso CLng(clsDataStore.Access.GetSingleValue("Select Count(*) from tbl_Category")) >= c_maxNumDataGroup Then
                If MsgBox("Maximum Category reached (" & c_maxNumDataGroup & "). Cannot save record due to the limitation. Please click YES to close the application." & vbLf & " Sample Vendor - www.vendor.example", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "CirSys") = MsgBoxResult.Yes Then

                    Dim message As String = "Application: CirSys" & Check_License() & " closed because of Software User Limit violation. Please contact Sample Vendor."
                    Cursor = Cursors.WaitCursor
                    executeWebPage(message)

                    Cursor = Cursors.Arrow
                End If
            Else
                ' Adding or editing happens only after validation passes. CatID decides which one
                ' runs.
                If wf_IsValid() Then
                    If CatID = 0 Then
                        wp_Add()
                    Else
                        wp_Edit()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try

    End Sub

    ''' <summary>
    ''' With shell execution the operating system picks the program for the given string, for
    ''' example a browser for a URL. Failures are shown and not thrown.
    ''' </summary>
    Private Sub executeWebPage(ByVal link As String)
        Try

            Dim aProcess As New Process
            Dim aProcessStartInfo As New ProcessStartInfo

            aProcessStartInfo.FileName = link
            aProcessStartInfo.UseShellExecute = True
            aProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            aProcess.StartInfo = aProcessStartInfo
            Process.Start(aProcessStartInfo)

            aProcess.Dispose()
            aProcessStartInfo = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with the result of the given SQL.
    ''' </summary>
    Private Sub wp_Search(ByVal ssql As String)
        Dim dtcode As New DataTable
        Try
            clsDataStore.Access.FillStatement(ssql, dtcode)
            DataView.DataSource = dtcode
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        Finally
            dtcode = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared FormBackColor to both the form and its tool strip.
    ''' </summary>
    Private Sub setColor()
        Try
            Me.BackColor = FormBackColor

            Me.ToolStrip1.BackColor = FormBackColor

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

#Region "Event"

    Private Sub frmCategory_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            CatID = 0
            ' Both closing events reset the ID and clear the reference held in GlobalVariables.frmCategory.
            GlobalVariables.frmCategory = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' wp_Clear runs first because it creates fs and sets up the search placeholder. The grid must
    ''' be filled before setdgResizing can index its columns.
    ''' </summary>
    Private Sub frmCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            wp_Clear()
            wp_Fill()
            setdgResizing()
            DataView.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub ToolStripButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click
        Try
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    Private Sub ToolStripButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Deleting is possible only after a record has been loaded, because CatID is 0 for a new
    ''' entry.
    ''' </summary>
    Private Sub ToolStripButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDelete.Click
        Dim resultValue As New Collection

        Try
            If CatID > 0 Then

                If MessageBox.Show("Are you sure you want to delete this file? " & vbLf & "The selected record will be permanently deleted.", "CirSys", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    wp_Delete()
                End If
            Else
                MsgBox("No record to be deleted.", MsgBoxStyle.Exclamation, "CirSys")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    Private Sub ToolStripButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' wp_Clear runs first because it zeroes CatID and renews fs. The ID from column 0 of the
    ''' current row is then set, and the record is retrieved into the fresh state.
    ''' </summary>
    Private Sub DataView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataView.CellDoubleClick
        Try
            If DataView.RowCount > 0 Then
                wp_Clear()
                CatID = CInt(DataView.Item(0, DataView.CurrentRow.Index).Value)
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    Private Sub frmCategory_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            CatID = 0
            GlobalVariables.frmCategory = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Restores the full active list and puts the search placeholder back. The edit fields and
    ''' CatID are left unchanged.
    ''' </summary>
    Private Sub ToolStripButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonClear.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strSelect As String = "Select * from tbl_Category where Category_Active = 1 and Category_Desc <>'dataGroup'"
            Me.DataView.DataSource = clsDataStore.Access.FillStatement(strSelect)

            ToolStripTextBox1.Text = CStr(newItemSearchString)
            ToolStripTextBox1.Tag = 0
            ToolStripTextBox1.Font = New Font(ToolStripTextBox1.Font, FontStyle.Italic)
            ToolStripTextBox1.ForeColor = Color.Gray

            Me.Cursor = Cursors.Arrow


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Any key press in the grid reloads the current row. Unlike the double-click handler, it does
    ''' not call wp_Clear first, so fields that the new row does not overwrite, such as the image,
    ''' keep their earlier values.
    ''' </summary>
    Private Sub DataView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataView.KeyDown
        Try
            If DataView.RowCount > 0 Then
                CatID = CInt(DataView.Item(0, DataView.CurrentRow.Index).Value)
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves FileName as "", so nothing changes. A chosen image is only
    ''' recorded in fs here and is written by the next add or edit.
    ''' </summary>
    Private Sub btn_desc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_desc.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim ofd As New OpenFileDialog
            ' The dialog offers .jpg, .gif and .png files, while wf_IsImageFile also accepts .bmp.
            ofd.Filter = "*.jpg|*.jpg|*.gif|*.gif|*.png|*.png"
            ofd.ShowDialog()
            If ofd.FileName <> "" Then
                Dim strFileName As String = ofd.FileName.ToString
                If wf_IsImageFile(strFileName) = True Then
                    img_logo.ImageLocation = strFileName
                    fs.ChangeFile(strFileName)
                Else
                    MsgBox("File Not Supported...  Provide (.JPG, .GIF, .PNG files only)", MsgBoxStyle.Critical, "CirSys")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the displayed image and marks the file deleted in fs. A later save of this category
    ''' is what calls fs.Save.
    ''' </summary>
    Private Sub btn_img_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_img.Click
        Try
            Cursor = Cursors.WaitCursor
            If img_logo.ImageLocation = "" Then
                MsgBox("No file found to remove", MsgBoxStyle.Exclamation, "CirSys")
            Else
                img_logo.ImageLocation = ""

                'delete file
                fs.DeleteFile()
                img_logo.Image = My.Resources.No_Image
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The extension is compared in lower case, so "Photo.PNG" gives ".png" and is accepted, while
    ''' "notes.txt" or a name with no extension is rejected. If an exception occurs, the function
    ''' shows it and returns False.
    ''' </summary>
    Function wf_IsImageFile(ByVal filename As String) As Boolean
        Dim valid As Boolean = False

        Try
            Dim extension As String = IO.Path.GetExtension(filename).ToLowerInvariant()

            Select Case extension
                Case ".jpg", ".gif", ".png", ".bmp"
                    'return true for all extensions above.
                Case Else
                    Return False
            End Select

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
        Return valid
    End Function

    Private Sub ToolStripTextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click, ToolStripTextBox1.Enter
        Try
            ' The placeholder is cleared only on the first click or entry into the box (Mono raises no
            ' Click for a tool strip text box), while Tag is still 0.
            If ToolStripTextBox1.Tag = 0 Then
                ToolStripTextBox1.Text = ""
                ToolStripTextBox1.Tag = 1
                ToolStripTextBox1.Font = New Font(ToolStripTextBox1.Font, FontStyle.Regular)
                ToolStripTextBox1.ForeColor = Color.Black
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            CategorySearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens while Tag is 0, which means the placeholder is still showing. An empty box
    ''' after entry lists all active categories.
    ''' </summary>
    Private Sub CategorySearch()
        Dim sSQL As String
        Dim cCriteria As New ClsConditionBuilder
        Try
            Me.Cursor = Cursors.WaitCursor

            If ToolStripTextBox1.Tag = 1 Then
                ' The fixed 1 = 1 means a WHERE clause is always present, so the filters added
                ' later with "and" follow it correctly whether or not a name condition was added.
                Dim strSelect As String = "Select *,1 as slct from tbl_Category WHERE 1 = 1 "
                cCriteria.BaseQuery = strSelect

                If ToolStripTextBox1.Text = "" Then
                    ErrorProvider1.SetError(ToolStrip1, "")
                Else
                    ' A True result from validateCharInput stops the search with an error on the
                    ' tool strip. Exit Try still passes through Finally, which restores the
                    ' cursor.
                    If Not validateCharInput(ToolStripTextBox1.Text) Then
                        ErrorProvider1.SetError(ToolStrip1, "")
                    Else
                        ErrorProvider1.SetError(ToolStrip1, "Category Name Contains Special Character")
                        Exit Try
                    End If
                    ' Adds a contains match on the typed text against Category_Desc.
                    cCriteria.Add("Category_Desc", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, ToolStripTextBox1.Text, Nothing, True)
                End If

                sSQL = cCriteria.GetQuery

                sSQL = sSQL & " and Category_Active = 1 and Category_Desc <>'dataGroup' Order by Category_Desc"
                wp_Search(sSQL)
            End If

            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CirSys")
        Finally
            cCriteria = Nothing
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the search box runs the same search as the search button.
    ''' </summary>
    Private Sub ToolStripTextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            CategorySearch()
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.Click

    End Sub

    Private Sub DataView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub ToolStripTextBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click

    End Sub

#End Region

End Class
