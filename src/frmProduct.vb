Imports System.IO
Imports lorsarixKey.KUMS

''' <summary>
''' Product editing form for the Urun table. A grid lists products, and a click or key release loads
''' one row into the edit controls. Save inserts the row when mProductId is 0 and updates it
''' otherwise. Each of the three picture boxes has its own ClsDMSFile holder, which is saved after
''' the row is written so it can use the row ID.
''' </summary>
Public Class frmProduct
    Implements IMaster

    ''' <summary>
    ''' ID of the product in the edit controls, with 0 meaning a new, unsaved product. SaveRecord
    ''' uses it to choose between insert and update, DeleteRecord and EditRecord use it in their
    ''' where clause, and GetSameNameCount excludes it. ClearForm sets it back to 0, and the grid
    ''' handlers set it from column 0 of the current row.
    ''' </summary>
    Dim mProductId As Long = 0
    ''' <summary>
    ''' One holder per picture box. The browse buttons call ChangeFile, the delete buttons call
    ''' DeleteFile, RetrieveRecord calls RetrieveFile and saves call Save. ClearForm replaces all
    ''' three, so each product starts with fresh holders.
    ''' </summary>
    Dim mImageFile1 As ClsDMSFile
    Dim mImageFile3 As ClsDMSFile
    Dim mImageFile2 As ClsDMSFile
    ''' <summary>
    ''' Placeholder text for the search box: two spaces followed by a message text. It is shown in
    ''' gray italics while tstSearch.Tag is 0, and tstSearch_Enter removes it on first focus.
    ''' </summary>
    Private mSearchHint = Space(2) & ClsMsg.GetMessage(23910)

    ''' <summary>
    ''' Runs all three checks instead of stopping at the first failure, so every failing control
    ''' gets its own error mark. Focus ends on the last failing control checked. For example, with
    ''' an empty name and no category, both controls are marked, focus lands on cmbCategory and the
    ''' result is False. It returns True only when all checks pass.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim Result As Boolean = False

        Try
            Result = True

            '.Urun_Adi
            If Trim(txtProductName.Text) = "" Then
                Result = False
                errProvider.SetError(txtProductName, ClsMsg.GetMessage(25530))
                txtProductName.Focus()
            Else
                errProvider.SetError(txtProductName, "")
            End If

            '.Kategori_ID
            If cmbCategory.SelectedIndex < 0 Then
                Result = False
                errProvider.SetError(cmbCategory, ClsMsg.GetMessage(25588))
                cmbCategory.Focus()
            Else
                errProvider.SetError(cmbCategory, "")
            End If

            '.Urun_Adi
            If txtProductName.Text <> "" Then
                ' Counts other rows with the same trimmed name. Because the current mProductId is
                ' excluded, saving an edited product under its own unchanged name does not count
                ' as a clash. For example, editing ID 7 named "Tea" while ID 3 is also "Tea" gives
                ' a count of 1, and the save is refused.
                If GetSameNameCount() <> 0 Then
                    Result = False
                    errProvider.SetError(txtProductName, ClsMsg.GetMessage(25634))
                    txtProductName.Focus()
                Else
                    errProvider.SetError(txtProductName, "")
                End If
            End If


            If Result = True Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
            Return Result
        End Try
    End Function

    ''' <summary>
    ''' The IMaster implementations below forward to the private routines, so the same logic runs
    ''' whether it is started from this form's own buttons or through the interface. wp_Add and
    ''' wp_Edit call the record routines directly and do not run ValidateForm first.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Return ValidateForm()
    End Function

    ''' <summary>
    ''' Builds an insert from the edit controls. Single quotes in text are doubled so the text can
    ''' sit inside SQL string literals: "O'Neil" becomes "O''Neil". Empty text boxes give empty
    ''' strings, empty price boxes give zero and no selected category gives 0.
    ''' </summary>
    Private Sub AddRecord()
        Dim Urun_Adi As String = ""
        Dim fileName1 As String = ""
        Dim fileName2 As String = ""
        Dim fileName3 As String = ""
        Dim Kayit_Resim1 As String = ""
        Dim Kayit_Resim2 As String = ""
        Dim Resim3 As String = ""
        Dim Aciklama As String = ""
        Dim Urun_KodU As String = ""
        Dim Fiyat As Decimal = Decimal.Zero
        Dim kampanya_fiyat As Decimal = Decimal.Zero
        Dim Kategori_ID As Integer = 0


        ' Prices are parsed with CDbl in the current culture, so a non-numeric price throws. The
        ' Catch below then shows the message and nothing is inserted.
        Try

            '.Urun_Adi
            If txtProductName.Text <> "" Then
                Urun_Adi = Trim(txtProductName.Text.Replace("'", "''"))
            End If
            '.Urun_KodU
            If txtProductCode.Text <> "" Then
                Urun_KodU = Trim(txtProductCode.Text.Replace("'", "''"))
            End If
            '.Aciklama
            If txtDescription.Text <> "" Then
                Aciklama = Trim(txtDescription.Text.Replace("'", "''"))
            End If
            '.Fiyat
            Fiyat = If(txtPrice.Text <> "", CDec(CDbl(txtPrice.Text)), Decimal.Zero)
            '.kampanya_fiyat
            kampanya_fiyat = If(txtCampaignPrice.Text <> "", CDec(CDbl(txtCampaignPrice.Text)), Decimal.Zero)
            '.Kategori_ID
            Kategori_ID = If(IsNothing(cmbCategory.SelectedValue) = False, CInt(cmbCategory.SelectedValue), 0)
            '.Kayit_Resim1
            Kayit_Resim1 = picImage1.ImageLocation
            ' ImageLocation holds either the full path picked in the browse dialog or the path
            ' returned by RetrieveFile. Only the file-name part goes into the column, so
            ' "C:\img\a.png" is stored as "a.png". An empty location means the slot has no
            ' picture, because ClearForm and the delete buttons set it to "".
            If Kayit_Resim1 <> "" Then
                fileName1 = Path.GetFileName(Kayit_Resim1).Replace("'", "''")
            End If
            '.Kayit_Resim2
            Kayit_Resim2 = picImage2.ImageLocation
            If Kayit_Resim2 <> "" Then
                fileName2 = Path.GetFileName(Kayit_Resim2).Replace("'", "''")
            End If
            '.Resim3
            Resim3 = picImage3.ImageLocation
            If Resim3 <> "" Then
                fileName3 = Path.GetFileName(Resim3).Replace("'", "''")
            End If

            ' The value returned by InsertStatement becomes mProductId, and the image saves below
            ' use it. Prices are written with InvariantCulture so the decimal separator is always
            ' a dot: 12,5 typed in a comma culture is written as 12.5. CInt of a CheckState gives
            ' 0 for Unchecked and 1 for Checked.
            mProductId = clsDataStore.Access.InsertStatement("insert into Urun(" &
                                               "Urun_Adi" &
                                               ", Urun_KodU" &
                                               ", Aciklama" &
                                               ", Fiyat" &
                                               ", kampanya_fiyat" &
                                               ", Kategori_ID" &
                                               ", Kampanya" &
                                               ", Kayit_Resim1" &
                                               ", Kayit_Resim2" &
                                               ", Resim3" &
                                               ", Urun_Durumu" &
                                               ")" &
                                               " values (" &
                                               "'" & Urun_Adi & "'" &
                                               ",'" & Urun_KodU & "'" &
                                               ",'" & Aciklama & "'" &
                                               "," & Fiyat.ToString(Globalization.CultureInfo.InvariantCulture) &
                                               "," & kampanya_fiyat.ToString(Globalization.CultureInfo.InvariantCulture) &
                                               "," & Kategori_ID &
                                               "," & CInt(chkCampaign.CheckState) &
                                               ", '" & fileName1 & "'" &
                                               ",'" & fileName2 & "' " &
                                               ", '" & fileName3 & "' " &
                                               "," & CInt(chkStatus.CheckState) &
                                               ")")


            ' All three holders are saved after the insert because they need the new ID, whether
            ' or not a picture was chosen. This must happen before ClearForm, which resets
            ' mProductId to 0 and replaces the holders.
            mImageFile1.Save(ClsMsg.GetMessage(6596), mProductId)
            mImageFile2.Save(ClsMsg.GetMessage(6596), mProductId)
            mImageFile3.Save(ClsMsg.GetMessage(6596), mProductId)
            MsgBox(ClsMsg.GetMessage(8534), MsgBoxStyle.Information, ClsMsg.GetMessage(48))

            FillGrid()
            ClearForm()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try

    End Sub

    Private Sub wp_Add() Implements IMaster.wp_Add
        AddRecord()
    End Sub

    ''' <summary>
    ''' Returns the form to the new-product state. The location is cleared before the placeholder
    ''' image is set, so an empty ImageLocation keeps meaning "no picture" for the save routines and
    ''' the delete buttons.
    ''' </summary>
    Private Sub ClearForm()
        Try

            picImage1.ImageLocation = ""
            picImage1.Image = My.Resources.No_Image
            picImage2.ImageLocation = ""
            picImage2.Image = My.Resources.No_Image
            picImage3.ImageLocation = ""
            picImage3.Image = My.Resources.No_Image

            lblSelectedProduct.Text = ""
            txtProductName.Text = ""
            txtProductCode.Text = ""
            txtDescription.Text = ""
            txtPrice.Text = ""
            txtCampaignPrice.Text = ""
            ' No category is selected, so ValidateForm flags the combo until the user picks one.
            ' chkStatus defaults to checked, so a new product is written with status 1 unless the
            ' user changes it.
            cmbCategory.SelectedIndex = -1
            chkCampaign.Checked = False
            chkStatus.Checked = True

            ' Tag 0 marks the search box as showing the hint. SearchRecords does nothing while it
            ' is 0.
            tstSearch.Text = mSearchHint
            tstSearch.Tag = 0
            tstSearch.Font = New Font(tstSearch.Font, FontStyle.Italic)
            tstSearch.ForeColor = Color.Gray

            mProductId = 0
            errProvider.SetError(txtProductName, "")
            txtProductName.Focus()

            ' Fresh holders stop pending picture changes from the previous product from being
            ' saved under the next one. The Load event relies on this call, because the fields
            ' start as Nothing.
            mImageFile1 = Nothing
            mImageFile1 = New ClsDMSFile
            mImageFile2 = Nothing
            mImageFile2 = New ClsDMSFile
            mImageFile3 = Nothing
            mImageFile3 = New ClsDMSFile

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        ClearForm()
    End Sub

    ''' <summary>
    ''' Deletes the row for mProductId. Only when at least one row is affected does it work through
    ''' each holder (DeleteFile, then Save with the deleted ID), refresh the grid and clear the
    ''' form. Callers are expected to ensure an ID is loaded, as tsbDelete_Click does.
    ''' </summary>
    Private Sub DeleteRecord()
        Try
            If clsDataStore.Access.DeleteStatement("delete  from Urun where Urun_ID=" & mProductId) > 0 Then
                mImageFile1.DeleteFile()
                mImageFile1.Save(ClsMsg.GetMessage(6596), mProductId)
                mImageFile2.DeleteFile()
                mImageFile2.Save(ClsMsg.GetMessage(6596), mProductId)
                mImageFile3.DeleteFile()
                mImageFile3.Save(ClsMsg.GetMessage(6596), mProductId)
                MsgBox(ClsMsg.GetMessage(8860), MsgBoxStyle.Information)
                FillGrid()
                ClearForm()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
        DeleteRecord()
    End Sub

    ''' <summary>
    ''' Gathers values exactly like AddRecord but writes an update keyed by the existing mProductId.
    ''' The ID is unchanged, so the picture saves use the same ID the row already has.
    ''' </summary>
    Private Sub EditRecord()

        Dim Urun_Adi As String = ""
        Dim fileName1 As String = ""
        Dim fileName2 As String = ""
        Dim fileName3 As String = ""
        Dim Kayit_Resim1 As String = ""
        Dim Kayit_Resim2 As String = ""
        Dim Resim3 As String = ""
        Dim Aciklama As String = ""
        Dim Urun_KodU As String = ""
        Dim Fiyat As Decimal = Decimal.Zero
        Dim kampanya_fiyat As Decimal = Decimal.Zero
        Dim Kategori_ID As Integer = 0


        Try

            '.Urun_Adi
            If txtProductName.Text <> "" Then
                Urun_Adi = Trim(txtProductName.Text.Replace("'", "''"))
            End If
            '.Urun_KodU
            If txtProductCode.Text <> "" Then
                Urun_KodU = Trim(txtProductCode.Text.Replace("'", "''"))
            End If
            '.Aciklama
            If txtDescription.Text <> "" Then
                Aciklama = Trim(txtDescription.Text.Replace("'", "''"))
            End If
            '.Fiyat
            Fiyat = If(txtPrice.Text <> "", CDec(CDbl(txtPrice.Text)), Decimal.Zero)
            '.kampanya_fiyat
            kampanya_fiyat = If(txtCampaignPrice.Text <> "", CDec(CDbl(txtCampaignPrice.Text)), Decimal.Zero)
            '.Kategori_ID
            Kategori_ID = If(IsNothing(cmbCategory.SelectedValue) = False, CInt(cmbCategory.SelectedValue), 0)
            '.Kayit_Resim1
            Kayit_Resim1 = picImage1.ImageLocation
            If Kayit_Resim1 <> "" Then
                fileName1 = Path.GetFileName(Kayit_Resim1).Replace("'", "''")
            End If
            '.Kayit_Resim2
            Kayit_Resim2 = picImage2.ImageLocation
            If Kayit_Resim2 <> "" Then
                fileName2 = Path.GetFileName(Kayit_Resim2).Replace("'", "''")
            End If
            '.Resim3
            Resim3 = picImage3.ImageLocation
            If Resim3 <> "" Then
                fileName3 = Path.GetFileName(Resim3).Replace("'", "''")
            End If

            ' Every column is rewritten, not only the changed ones. A picture box cleared with its
            ' delete button therefore writes an empty file name to its column.
            clsDataStore.Access.UpdateStatement("update Urun set" &
                                               " Urun_Adi='" & Urun_Adi & "'" &
                                               ", Urun_KodU='" & Urun_KodU & "'" &
                                               ", Aciklama='" & Aciklama & "'" &
                                               ", Fiyat=" & Fiyat.ToString(Globalization.CultureInfo.InvariantCulture) &
                                               ", kampanya_fiyat=" & kampanya_fiyat.ToString(Globalization.CultureInfo.InvariantCulture) &
                                               ", Kategori_ID=" & Kategori_ID &
                                               ", Kampanya=" & CInt(chkCampaign.CheckState) &
                                               ", Kayit_Resim1='" & fileName1 & "'" &
                                               ", Kayit_Resim2='" & fileName2 & "'" &
                                               ", Resim3='" & fileName3 & "'" &
                                               ", Urun_Durumu=" & CInt(chkStatus.CheckState) &
                                               " where Urun_ID=" & mProductId)


            ' As in AddRecord, the holders are saved before ClearForm resets the ID and replaces
            ' them.
            mImageFile1.Save(ClsMsg.GetMessage(6596), mProductId)
            mImageFile2.Save(ClsMsg.GetMessage(6596), mProductId)
            mImageFile3.Save(ClsMsg.GetMessage(6596), mProductId)
            MsgBox(ClsMsg.GetMessage(8534), MsgBoxStyle.Information, ClsMsg.GetMessage(48))

            FillGrid()
            ClearForm()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try

    End Sub
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        EditRecord()
    End Sub

    ''' <summary>
    ''' Loads every product newest first. FormatGrid and the grid handlers depend on the column
    ''' order returned by select *, with Urun_ID in column 0.
    ''' </summary>
    Private Sub FillGrid()
        Try
            Dim Query As String = "select * from Urun  order by Urun_ID desc"

            dgvProducts.DataSource = clsDataStore.Access.FillStatement(Query)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        FillGrid()
    End Sub

    ''' <summary>
    ''' Fills the edit controls from the row for mProductId. Callers run ClearForm and set the ID
    ''' first, so fields skipped here keep their cleared values. If no row matches, the form stays
    ''' cleared.
    ''' </summary>
    Private Sub RetrieveRecord()
        Dim dt As New DataTable

        Me.Cursor = Cursors.WaitCursor

        Try

            dt = clsDataStore.Access.FillStatement("select * from Urun where Urun_ID=" & mProductId)

            If dt.Rows.Count > 0 Then
                txtProductName.Text = IIf(IsDBNull(dt.Rows(0).Item("Urun_Adi")) = True, "", dt.Rows(0).Item("Urun_Adi"))

                ' A name longer than 20 characters is cut to its first 15 characters plus "...". A
                ' 25-character name therefore shows as 18 characters, while a 20-character name is
                ' shown whole.
                If txtProductName.Text.Length > 20 Then
                    lblSelectedProduct.Text = Mid(CStr(dt.Rows(0).Item("Urun_Adi")), 1, 15)
                    lblSelectedProduct.Text &= "..."
                Else
                    lblSelectedProduct.Text = CStr(dt.Rows(0).Item("Urun_Adi"))
                End If

                txtProductCode.Text = IIf(IsDBNull(dt.Rows(0).Item("Urun_KodU")) = True, "", dt.Rows(0).Item("Urun_KodU"))
                txtDescription.Text = IIf(IsDBNull(dt.Rows(0).Item("Aciklama")) = True, "", dt.Rows(0).Item("Aciklama"))

                ' A null price shows as "0" so a later save can parse it. Otherwise ToString uses
                ' the current culture, which is also the culture CDbl reads it back with on save.
                If IsDBNull(dt.Rows(0).Item("Fiyat")) = True Then
                    txtPrice.Text = "0"
                Else
                    txtPrice.Text = dt.Rows(0).Item("Fiyat").ToString
                End If
                If IsDBNull(dt.Rows(0).Item("kampanya_fiyat")) = True Then
                    txtCampaignPrice.Text = "0"
                Else
                    txtCampaignPrice.Text = dt.Rows(0).Item("kampanya_fiyat").ToString
                End If
                ' A null flag counts as False. Setting Checked to True also sets CheckState to
                ' Checked, so a later save writes 1.
                If Not CBool(IIf(IsDBNull(dt.Rows(0).Item("Kampanya")) = True, False, dt.Rows(0).Item("Kampanya"))) Then
                    chkCampaign.CheckState = CheckState.Unchecked
                Else
                    chkCampaign.Checked = True
                End If
                If Not CBool(IIf(IsDBNull(dt.Rows(0).Item("Urun_Durumu")) = True, False, dt.Rows(0).Item("Urun_Durumu"))) Then
                    chkStatus.CheckState = CheckState.Unchecked
                Else
                    chkStatus.Checked = True
                End If

                ' Matching by SelectedValue works because LoadCategories sets ValueMember to
                ' Kategori_ID.
                If IsDBNull(dt.Rows(0).Item("Kategori_ID")) = True Then
                    cmbCategory.SelectedValue = 0
                Else
                    cmbCategory.SelectedValue = dt.Rows(0).Item("Kategori_ID")
                End If

                Dim filename As String = ""

                'Kayit_Resim1
                If IsDBNull(dt.Rows(0).Item("Kayit_Resim1")) = False AndAlso dt.Rows(0).Item("Kayit_Resim1") <> "" Then
                    filename = mImageFile1.RetrieveFile(dt.Rows(0).Item("Kayit_Resim1"), ClsMsg.GetMessage(6596), mProductId)
                    picImage1.ImageLocation = filename
                End If
                'Kayit_Resim2
                filename = ""
                If IsDBNull(dt.Rows(0).Item("Kayit_Resim2")) = False AndAlso dt.Rows(0).Item("Kayit_Resim2") <> "" Then
                    filename = mImageFile2.RetrieveFile(dt.Rows(0).Item("Kayit_Resim2"), ClsMsg.GetMessage(6596), mProductId)
                    picImage2.ImageLocation = filename
                End If
                'Resim3
                filename = ""
                If IsDBNull(dt.Rows(0).Item("Resim3")) = False AndAlso dt.Rows(0).Item("Resim3") <> "" Then
                    filename = mImageFile3.RetrieveFile(dt.Rows(0).Item("Resim3"), ClsMsg.GetMessage(6596), mProductId)
                    picImage3.ImageLocation = filename
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        Finally
            ' Runs on success and failure alike, so the table is released and the cursor restored.
            dt.Dispose()
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        RetrieveRecord()
    End Sub

    ''' <summary>
    ''' Used by ValidateForm for the duplicate-name check, with the quote doubling and trimming that
    ''' the save routines apply. On any error it shows a message and returns 0, so the check then
    ''' passes.
    ''' </summary>
    Private Function GetSameNameCount() As Long
        Dim result As Long = 0

        Try
            result = CLng(clsDataStore.Access.GetSingleValue("select count(Urun_ID) from Urun where Urun_Adi='" & Trim(txtProductName.Text.Replace("'", "''")) & "' and Urun_ID<>" & mProductId))
            Return result
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(9508))
            Return result
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Column 0 (the ID) is hidden but still read by the grid handlers. Columns 1 and 2 are shown
    ''' read-only. This must run after FillGrid has bound data, because the columns come from the
    ''' binding, and the Load event calls them in that order.
    ''' </summary>
    Private Sub FormatGrid()
        Try

            With dgvProducts
                .Width = Me.Width - 150
                .Columns(0).HeaderText = ClsMsg.GetMessage(26966)
                .Columns(0).Visible = False
                .Columns(1).HeaderText = ClsMsg.GetMessage(6596)
                .Columns(1).Width = 300
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = ClsMsg.GetMessage(26982)
                .Columns(2).Width = 180
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' New records are blocked when c_licenseStatus is 0 and the table already holds at least
    ''' c_maxNumDataGroup rows. For example, with a limit of 50 and 50 rows, a new product is not
    ''' saved, and answering Yes opens the link built from messages and RegistrationID. The count
    ''' query runs only when the first two conditions hold. Editing an existing product skips the
    ''' limit and goes straight to validation.
    ''' </summary>
    Private Sub SaveRecord()

        Try
            If c_licenseStatus = 0 And mProductId = 0 AndAlso CLng(clsDataStore.Access.GetSingleValue("select count(Urun_ID) from Urun")) >= c_maxNumDataGroup Then
                If MsgBox(ClsMsg.GetMessage(9564) & c_maxNumDataGroup & ClsMsg.GetMessage(27012), MsgBoxStyle.YesNo Or vbCritical, ClsMsg.GetMessage(48)) = vbYes Then

                    Dim Query As String = ClsMsg.GetMessage(27300) & RegistrationID & ClsMsg.GetMessage(10116)
                    Me.Cursor = Cursors.WaitCursor

                    Call OpenLink(Query)

                    Me.Cursor = Cursors.Arrow
                End If
            ElseIf ValidateForm() Then
                If mProductId = 0 Then
                    AddRecord()
                Else
                    EditRecord()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' With UseShellExecute the string is passed to the shell, which opens it with its associated
    ''' program. The shared Process.Start starts a separate process object, so MyProcess is never
    ''' started and is only disposed.
    ''' </summary>
    Private Sub OpenLink(ByVal Query As String)
        Try
            Dim MyProcess As New System.Diagnostics.Process
            Dim myProcessInfo As New ProcessStartInfo
            myProcessInfo.FileName = Query
            myProcessInfo.UseShellExecute = True
            myProcessInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized
            MyProcess.StartInfo = myProcessInfo
            System.Diagnostics.Process.Start(myProcessInfo)
            MyProcess.Dispose()
            myProcessInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' Clearing dt in Finally only drops the local reference. The grid keeps the bound table.
    ''' </summary>
    Private Sub FillGridByQuery(ByVal Query As String)
        Dim dt As New DataTable
        Try
            clsDataStore.Access.FillStatement(Query, dt)
            dgvProducts.DataSource = dt

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        Finally
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form and its toolbar to the shared FormBackColor.
    ''' </summary>
    Private Sub ApplyColors()
        Try
            Me.BackColor = FormBackColor
            tsMain.BackColor = FormBackColor

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' Resets the ID and clears the shared GlobalVariables.frmProduct reference. Code that tests
    ''' such a reference for Nothing, as btnCategory_Click does for frmCategory, then creates a new
    ''' form next time. frmProduct_Closing does the same and also runs on close; repeating these
    ''' steps changes nothing.
    ''' </summary>
    Private Sub frmProduct_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            mProductId = 0
            GlobalVariables.frmProduct = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' ClearForm runs first because it creates the image holders and search hint that later
    ''' handlers use. FillGrid must come before FormatGrid, and ClearSelection leaves no grid row
    ''' highlighted at start.
    ''' </summary>
    Private Sub frmProduct_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            ClearForm()
            FillGrid()
            FormatGrid()
            LoadCategories()
            dgvProducts.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' The category query is built from message texts with ClsValueParser.BooleanValue(True)
    ''' between them. DisplayMember and ValueMember are set after binding so the combo shows
    ''' Kategori_ADI and yields Kategori_ID.
    ''' </summary>
    Private Sub LoadCategories()
        Try

            Dim Query As String = ClsMsg.GetMessage(27478) & ClsValueParser.BooleanValue(True) & ClsMsg.GetMessage(27590)
            cmbCategory.DataSource = clsDataStore.Access.FillStatement(Query)
            cmbCategory.DisplayMember = "Kategori_ADI"
            cmbCategory.ValueMember = "Kategori_ID"

            ' Selecting index 0 and then -1 leaves the combo with no category chosen after
            ' binding. A new product must therefore pick one, and a reload also deselects the
            ' current product's category.
            If cmbCategory.Items.Count > 0 Then
                cmbCategory.SelectedIndex = 0
                cmbCategory.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub
    Private Sub tsbNew_Click(sender As Object, e As EventArgs)
        Try

            ClearForm()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs)
        Try

            SaveRecord()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub
    ''' <summary>
    ''' Deletes only when a product is loaded (ID greater than 0); otherwise it shows a warning.
    ''' </summary>
    Private Sub tsbDelete_Click(sender As Object, e As EventArgs)
        Dim StatuItems As New Collection

        Try

            If mProductId > 0 Then
                DeleteRecord()
            Else
                MsgBox(ClsMsg.GetMessage(10454), MsgBoxStyle.Exclamation, ClsMsg.GetMessage(48))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    Private Sub tsbExit_Click(sender As Object, e As EventArgs)
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' ClearForm must come before the ID is set, because it resets mProductId to 0 and replaces the
    ''' image holders. Column 0 of the current row holds Urun_ID, which is hidden by FormatGrid but
    ''' still readable.
    ''' </summary>
    Private Sub dgvProducts_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        Try

            If dgvProducts.RowCount > 0 Then

                ClearForm()
                mProductId = CInt(dgvProducts.Item(0, dgvProducts.CurrentRow.Index).Value)
                RetrieveRecord()

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    Private Sub frmProduct_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            mProductId = 0
            GlobalVariables.frmProduct = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from a query kept in the message table and puts the hint back with Tag 0,
    ''' so the next focus clears it again.
    ''' </summary>
    Private Sub tsbClearSearch_Click(sender As Object, e As EventArgs)
        Dim Query As String = ""
        Try


            Me.Cursor = Cursors.WaitCursor
            Query = ClsMsg.GetMessage(27628)

            dgvProducts.DataSource = clsDataStore.Access.FillStatement(Query)

            tstSearch.Text = mSearchHint
            tstSearch.Tag = 0
            tstSearch.Font = New Font(tstSearch.Font, FontStyle.Italic)
            tstSearch.ForeColor = Color.Gray
            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Repeats the CellClick load on every key release, so stepping through rows with the arrow
    ''' keys loads each product in turn.
    ''' </summary>
    Private Sub dgvProducts_KeyUp(sender As Object, e As KeyEventArgs)
        Try


            If dgvProducts.RowCount > 0 Then
                ClearForm()
                mProductId = CInt(dgvProducts.Item(0, dgvProducts.CurrentRow.Index).Value)
                RetrieveRecord()
                ' ClearForm moves the focus to the name box; the arrow keys go on in the grid.
                dgvProducts.Focus()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' Compares the lower-cased extension against four image types. "Photo.JPG" gives ".jpg" and
    ''' returns True, "a.bmp" returns False, and a name without an extension gives "" and returns
    ''' False.
    ''' </summary>
    Public Function wf_IsImageFile(filename As String) As Boolean
        Dim result As Boolean = False
        Try

            Dim extension As String = Path.GetExtension(filename).ToLowerInvariant
            If extension <> ".jpg" And extension <> ".jpeg" And extension <> ".gif" And extension <> ".png" Then
                result = False
            Else
                result = True
            End If
            Return result

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
            Return result
        End Try
    End Function

    ''' <summary>
    ''' The dialog result is not checked. A cancelled dialog leaves FileName empty, which the test
    ''' below treats as nothing chosen. A valid pick is shown at once and handed to the holder with
    ''' ChangeFile, and its file name is written on the next save. Slot 1 uses filter message 10518,
    ''' while slots 2 and 3 use 28028.
    ''' </summary>
    Private Sub btnBrowseImage1_Click(sender As Object, e As EventArgs)

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim OpenFD As New OpenFileDialog

            With OpenFD
                .Filter = ClsMsg.GetMessage(10518)
                .ShowDialog()
            End With

            If OpenFD.FileName <> "" Then
                Dim filename As String = OpenFD.FileName.ToString
                If wf_IsImageFile(filename) = True Then
                    picImage1.ImageLocation = filename
                    mImageFile1.ChangeFile(filename)
                Else
                    MsgBox(ClsMsg.GetMessage(13920), MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
                End If
            End If
            OpenFD.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clearing ImageLocation makes the next save write an empty file name for this slot. The
    ''' holder is told with DeleteFile, and the placeholder image is shown. If the slot is already
    ''' empty, a warning is shown and nothing changes.
    ''' </summary>
    Private Sub btnDeleteImage1_Click(sender As Object, e As EventArgs)
        Try

            Me.Cursor = Cursors.WaitCursor

            If picImage1.ImageLocation = "" Then
                MsgBox(ClsMsg.GetMessage(10748), MsgBoxStyle.Exclamation, ClsMsg.GetMessage(48))
            Else
                picImage1.ImageLocation = ""
                mImageFile1.DeleteFile()
                picImage1.Image = My.Resources.No_Image
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' On the first focus after the hint is shown, clears the hint, switches to regular black text
    ''' and sets Tag to 1 so the text counts as real input.
    ''' </summary>
    Private Sub tstSearch_Enter(sender As Object, e As EventArgs)
        Try

            If tstSearch.Tag = 0 Then
                tstSearch.Text = ""
                tstSearch.Tag = 1
                tstSearch.Font = New Font(tstSearch.Font, FontStyle.Regular)
                tstSearch.ForeColor = Color.Black

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    Private Sub tsbSearch_Click(sender As Object, e As EventArgs)
        Try

            SearchRecords()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' Searches only when Tag is 1, so clicking search while the hint shows does nothing. Empty
    ''' text adds no condition, and the base query plus the trailing part from message 27988 lists
    ''' every product. Text accepted by the character check adds a Contains condition on the column
    ''' named by message 7304.
    ''' </summary>
    Private Sub SearchRecords()

        Dim conditionBuilder As New ClsConditionBuilder
        Try

            Me.Cursor = Cursors.WaitCursor

            If tstSearch.Tag = 1 Then

                Dim Query As String = ClsMsg.GetMessage(27826)
                conditionBuilder.BaseQuery = Query

                If tstSearch.Text = "" Then
                    Me.errProvider.SetError(tsMain, "")
                ElseIf validateCharInput(tstSearch.Text) Then
                    Me.errProvider.SetError(tsMain, ClsMsg.GetMessage(10960))
                    ' Leaving from inside the Try still runs Finally, so the cursor is restored
                    ' even when the search is refused.
                    Exit Sub
                Else
                    Me.errProvider.SetError(tsMain, "")
                    conditionBuilder.Add(ClsMsg.GetMessage(7304), ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, tstSearch.Text, Nothing, True)
                End If

                Query = conditionBuilder.GetQuery
                Query &= ClsMsg.GetMessage(27988)
                FillGridByQuery(Query)

            End If

            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        Finally
            conditionBuilder = Nothing
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the search box runs the same search as the toolbar button.
    ''' </summary>
    Private Sub tstSearch_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SearchRecords()
        End If
    End Sub

    Private Sub btnBrowseImage2_Click(sender As Object, e As EventArgs)

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim OpenFD As New OpenFileDialog

            With OpenFD
                .Filter = ClsMsg.GetMessage(28028)
                .ShowDialog()
            End With

            If OpenFD.FileName <> "" Then
                Dim filename As String = OpenFD.FileName.ToString
                If wf_IsImageFile(filename) = True Then
                    picImage2.ImageLocation = filename
                    mImageFile2.ChangeFile(filename)
                Else
                    MsgBox(ClsMsg.GetMessage(13920), MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
                End If
            End If
            OpenFD.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnBrowseImage3_Click(sender As Object, e As EventArgs)
        Try

            Me.Cursor = Cursors.WaitCursor
            Dim OpenFD As New OpenFileDialog
            With OpenFD
                .Filter = ClsMsg.GetMessage(28028)
                .ShowDialog()
            End With

            If OpenFD.FileName <> "" Then
                Dim filename As String = OpenFD.FileName.ToString
                If wf_IsImageFile(filename) = True Then
                    picImage3.ImageLocation = filename
                    mImageFile3.ChangeFile(filename)
                Else
                    MsgBox(ClsMsg.GetMessage(13920), MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
                End If
            End If
            OpenFD.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Works like btnDeleteImage1_Click, for picture slot 2 and its holder.
    ''' </summary>
    Private Sub btnDeleteImage2_Click(sender As Object, e As EventArgs)
        Try

            Me.Cursor = Cursors.WaitCursor

            If picImage2.ImageLocation = "" Then
                MsgBox(ClsMsg.GetMessage(10748), MsgBoxStyle.Exclamation, ClsMsg.GetMessage(48))
            Else
                picImage2.ImageLocation = ""
                mImageFile2.DeleteFile()
                picImage2.Image = My.Resources.No_Image
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Works like btnDeleteImage1_Click, for picture slot 3 and its holder.
    ''' </summary>
    Private Sub btnDeleteImage3_Click(sender As Object, e As EventArgs)
        Try

            Me.Cursor = Cursors.WaitCursor

            If picImage3.ImageLocation = "" Then
                MsgBox(ClsMsg.GetMessage(10748), MsgBoxStyle.Exclamation, ClsMsg.GetMessage(48))
            Else
                picImage3.ImageLocation = ""
                mImageFile3.DeleteFile()
                picImage3.Image = My.Resources.No_Image
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Keeps one category form, tracked through GlobalVariables.frmCategory and opened as an MDI
    ''' child of MainFormInstance. If the form is already open, it is brought to focus instead.
    ''' </summary>
    Private Sub btnCategory_Click(sender As Object, e As EventArgs)
        Try

            If IsNothing(GlobalVariables.frmCategory) Then
                GlobalVariables.frmCategory = New frmCategory()
                GlobalVariables.frmCategory.MdiParent = MainFormInstance
                GlobalVariables.frmCategory.Show()
            Else
                GlobalVariables.frmCategory.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the combo so categories added in the category form become selectable. LoadCategories
    ''' leaves nothing selected, so a loaded product must have its category chosen again before
    ''' saving.
    ''' </summary>
    Private Sub btnRefreshCategory_Click(sender As Object, e As EventArgs)
        Try

            LoadCategories()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsMsg.GetMessage(48))
        End Try
    End Sub

    Private Sub dgvProducts_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
End Class
