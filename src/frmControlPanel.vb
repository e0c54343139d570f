' Lets the user view and change values kept in SM_USER_PROFILE: a customer name, a currency symbol
' and a logo file name, each in the VATREGNUM column of the row whose NO_ACTIVE_SCHEMA is 3, 2 or
' 4, plus a per-user CRUCATLOC location. On load, DisplayCurrentUserDetails fills every control
' from the database. Each update button first writes its value and then calls the matching Display
' or Fill method, so the control shows what was actually stored. Logo upload and delete go through
' the shared LobjImage field, which is replaced by a fresh ClsDMSFile after each save. A separate
' check tests whether the folder typed in txtFolder can hold files by creating and removing a
' subfolder and a test file.
Imports System.IO
Imports Infragistics.Win.UltraWinTabControl

Public Class frmControlPanel

    ''' <summary>
    ''' Holds the ClsDMSFile for the logo. DisplayCompanylogo calls RetrieveFile on it, and the
    ''' upload and delete handlers save through it and then swap in a new instance.
    ''' </summary>
    Private LobjImage As New ClsDMSFile

#Region "Code Modules"
#Region " Control Panel Specific Form Processing"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        Try
            ' Closing raises FormClosing, which clears the shared reference to this form.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub frmControlPanel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Clears the global reference so that it no longer points at a form that is closing.
            GlobalVariables.frmControlPanel = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub frmControlPanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call DisplayCurrentUserDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub update_CUSTOMERName()
        Try
            Dim strCUSTOMERName As String
            strCUSTOMERName = txtFolder.Text
            ' Only the row with NO_ACTIVE_SCHEMA 3 is changed; the current user is not in the
            ' filter. Single quotes are doubled, so A'B is sent as 'A''B'. The same txtFolder text
            ' also serves as the folder path in the folder check.
            clsDataStore.Access.UpdateStatement("Update SM_USER_PROFILE set [VATREGNUM] = '" & strCUSTOMERName.Replace("'", "''") & "' where NO_ACTIVE_SCHEMA = " & 3)
            ' The catalog location in the user settings is kept equal to the text just stored.
            gobjUserSettings.SetCatalogLocation(strCUSTOMERName)
            MsgBox("Updated Successfully......!", MsgBoxStyle.Information, ProgramTitle)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub update_Currency()
        Try
            Dim strCurrencyName As String
            strCurrencyName = Me.cmbCurrencyDetails.Text
            ' Writes to the schema 2 row and then sets the Currency global, so the rest of the
            ' program uses the new symbol without reading the database again.
            clsDataStore.Access.UpdateStatement("Update SM_USER_PROFILE set [VATREGNUM] = '" & strCurrencyName.Replace("'", "''") & "' where NO_ACTIVE_SCHEMA = " & 2)
            Currency = strCurrencyName
            MsgBox("Updated Successfully......!", vbInformation, ProgramTitle)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub update_ObjectLocation()
        Try
            Dim strFolder As String
            strFolder = Me.txtObjectlocation.Text
            ' Unlike the VATREGNUM rows, CRUCATLOC is stored per user and filtered by
            ' giUserProfileId.
            clsDataStore.Access.UpdateStatement("Update [SM_USER_PROFILE] set [CRUCATLOC] = '" & strFolder.Replace("'", "''") & "' where USERPROID = " & giUserProfileId)
            MsgBox("Updated Successfully......!", vbInformation, ProgramTitle)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub DisplayCurrentUserDetails()
        Try
            ' Each of these methods catches its own errors, so one failing does not stop the
            ' others from filling their controls.
            Call DisplayCUSTOMERDetails()
            Call DisplayCurrency()
            Call DisplayCompanylogo()
            Call FillFolderAttributes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub FillFolderAttributes()
        Try
            Dim gstrAttributeName As String
            gstrAttributeName = clsDataStore.Access.GetSingleValue("Select CRUCATLOC from SM_USER_PROFILE where USERPROID = " & giUserProfileId)
            Me.txtObjectlocation.Text = IIf(IsDBNull(gstrAttributeName), "", gstrAttributeName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub DisplayCompanylogo()
        Dim strImage As String
        Me.Cursor = Cursors.WaitCursor
        Try

            ' An id of 0 is treated as no user selected. The logo query below reads the shared
            ' schema 4 row and does not filter on the id.
            If giUserProfileId = 0 Then
                Me.SrcImage.Image = Global.My.Resources.User_Splash
            Else
                ' Get COMPANYLOGO
                strImage = clsDataStore.Access.GetSingleValue("Select " & clsFieldParser.FieldIsNull("VATREGNUM", "") & " from SM_USER_PROFILE where NO_ACTIVE_SCHEMA = " & 4)
                If strImage <> "" Then
                    ' RetrieveFile is given the stored name and returns a location, which is put
                    ' in ImageLocation so the PictureBox loads the file from there.
                    strImage = LobjImage.RetrieveFile(strImage, gmsCUSTOMER_TABLE_Name, 4)
                    Me.SrcImage.ImageLocation = strImage
                Else ' No Data
                    ' An empty stored name falls back to the built-in splash image, which leaves
                    ' ImageLocation empty.
                    Me.SrcImage.Image = Global.My.Resources.User_Splash
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        Finally
            ' Runs in Finally so the wait cursor is reset even when the lookup fails.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub DisplayCUSTOMERDetails()
        Try
            Dim strCUSTOMERName As String
            strCUSTOMERName = clsDataStore.Access.GetSingleValue("Select " & clsFieldParser.FieldIsNull("VATREGNUM", "") & " from SM_USER_PROFILE where NO_ACTIVE_SCHEMA = " & 3)
            txtFolder.Text = IIf(IsDBNull(strCUSTOMERName), "", strCUSTOMERName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub DisplayCurrency()
        Dim dtCurrencyDetails As New DataTable
        Try

            ' Builds a one-column table of choices, each symbol made from a hexadecimal code point
            ' by Convert.ToInt16 with base 16 and ChrW. The first entry is a plain "+".
            dtCurrencyDetails.Columns.Add("CURNAME", GetType(System.String))
            Dim row As System.Data.DataRow
            row = dtCurrencyDetails.NewRow
            row(0) = "+"
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("20AC", 16))
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("0024", 16))
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("00A3", 16))
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("00A5", 16))
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("20BD", 16))
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("20B9", 16))
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("0E3F", 16))
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("20A6", 16))
            dtCurrencyDetails.Rows.Add(row)
            ' The table is bound part-way through filling it. Rows added afterwards still show in
            ' the list because the binding reads the table's default view, which picks up new
            ' rows.
            Me.cmbCurrencyDetails.DataSource = dtCurrencyDetails
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("20B4", 16))
            dtCurrencyDetails.Rows.Add(row)
            row = dtCurrencyDetails.NewRow
            row(0) = ChrW(Convert.ToInt16("20A0", 16))
            dtCurrencyDetails.Rows.Add(row)
            Dim DefaultValue As String
            DefaultValue = clsDataStore.Access.GetSingleValue("Select " & clsFieldParser.FieldIsNull("VATREGNUM", "") & " from SM_USER_PROFILE where NO_ACTIVE_SCHEMA = " & 2)
            ' Quotes in the stored value are doubled for the filter, so a stored A'B becomes
            ' CURNAME = 'A''B'. A value that is not already listed is added as an extra row, so
            ' the SelectedValue assignment below always finds a match.
            If dtCurrencyDetails.Select("CURNAME = '" & DefaultValue.Replace("'", "''") & "'").Length = 0 Then
                row = dtCurrencyDetails.NewRow
                row(0) = DefaultValue
                dtCurrencyDetails.Rows.Add(row)
            End If
            Me.cmbCurrencyDetails.DisplayMember = "CURNAME"
            Me.cmbCurrencyDetails.ValueMember = "CURNAME"
            If cmbCurrencyDetails.Items.Count > 0 Then
                ' Moving the selection to the first item and then clearing it means the
                ' SelectedValue assignment alone decides what is shown.
                cmbCurrencyDetails.SelectedIndex = 0
                cmbCurrencyDetails.SelectedIndex = -1
            End If
            Me.cmbCurrencyDetails.SelectedValue = IIf(IsDBNull(DefaultValue), "", DefaultValue)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Can not display currency")
        End Try
    End Sub

    Private Sub btnCreateFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim bFolderCreated As Boolean
            Dim sResultMessage As String
            ' The check runs only when the typed folder already exists. Each helper shows its own
            ' message box on failure and does not rethrow, so the final message depends only on
            ' this Directory.Exists test.
            If Directory.Exists(Me.txtFolder.Text) Then
                Call CreateProfileFolder(Me.txtFolder.Text)
                ' The test file is written in the chosen folder itself, not in the subfolder
                ' created just before it.
                Call wf_CreateProfileFile()
                ' The subfolder is removed again, so a successful check leaves the folder as it
                ' was.
                Call DeleteProfileFolder(Me.txtFolder.Text)
                bFolderCreated = True
                sResultMessage = (gmsItem & " already exists in this location. The folders will be created in this location.")
            Else
                bFolderCreated = False
                sResultMessage = ("Path not found, unable to create folders in the specified location.")
            End If
            If bFolderCreated Then
                MsgBox(sResultMessage, MsgBoxStyle.Information, ProgramTitle)
            Else
                MsgBox(sResultMessage, MsgBoxStyle.Critical, ProgramTitle)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub CreateProfileFolder(ByVal sDirectory As String)
        Try
            ' The subfolder goes inside the chosen folder, with or without a trailing separator.
            sDirectory = Path.Combine(sDirectory, gmsItem)
            If Not Directory.Exists(sDirectory) Then
                Directory.CreateDirectory(sDirectory)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub DeleteProfileFolder(ByVal sDirectory As String)
        Try
            sDirectory = Path.Combine(sDirectory, gmsItem)
            If Directory.Exists(sDirectory) Then
                ' Without the recursive flag, Directory.Delete removes only an empty folder. A
                ' folder holding anything raises an error, which is shown in the catch below.
                Directory.Delete(sDirectory)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub wf_CreateProfileFile()
        Try
            ' Same joining rule: "C:\Data" and "C:\Data\" both give "C:\Data\Test.doc".
            Dim fileName As String = Path.Combine(Me.txtFolder.Text, "Test.doc")
            ' A Test.doc that is already there is the user's own file: it is neither tested nor
            ' deleted.
            If Not File.Exists(fileName) Then
                Dim oFile As System.IO.StreamWriter
                ' The file does not exist at this point, so opening in append mode creates it.
                oFile = New System.IO.StreamWriter(fileName, True)
                oFile.WriteLine("This is a test File")
                oFile.Close()
                ' The file is read back before it is deleted. The read closes its own reader, so
                ' this delete is not blocked by an open handle.
                wf_ReadProfileFile()
                File.Delete(fileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub wf_ReadProfileFile()
        Try
            Dim oFile As System.IO.StreamReader
            oFile = System.IO.File.OpenText(Path.Combine(Me.txtFolder.Text, "Test.doc"))
            Dim FileContent As String = oFile.ReadLine()
            ' Only the first line is compared, and it must match the text written by
            ' wf_CreateProfileFile exactly.
            If FileContent = "This is a test File" Then
                ' The reader is disposed on both branches because wf_CreateProfileFile deletes the
                ' file right after this method returns.
                oFile.Dispose()
            Else
                oFile.Dispose()
                MsgBox("Not a valid Path to store Files", MsgBoxStyle.Critical, ProgramTitle)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        Finally
        End Try
    End Sub
#End Region

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call update_CUSTOMERName()
            Call DisplayCUSTOMERDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub btnFolderBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objFrm As New System.Windows.Forms.FolderBrowserDialog
        objFrm.ShowDialog()
        ' If the dialog is cancelled, SelectedPath stays empty and the typed folder is kept.
        If Not objFrm.SelectedPath = "" Then
            txtFolder.Text = objFrm.SelectedPath
        End If
    End Sub

    Private Sub btnUpdateCurrency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call update_Currency()
            ' Reloading rebuilds the whole list from the database, so the stored symbol becomes
            ' the selected one.
            Call DisplayCurrency()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub btnCupload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            If giUserProfileId = 0 Then
                MsgBox("No user selected.", MsgBoxStyle.Information)
            Else
                Dim dlg As New System.Windows.Forms.OpenFileDialog
                ' The filter only limits what the dialog lists; wf_IsImageFile still checks the
                ' extension below.
                dlg.Filter = gmsImageFiles
                dlg.ShowDialog()
                If Not dlg.FileName = "" Then
                    Dim strFilename As String
                    Dim strShortFilename As String
                    strFilename = dlg.FileName.ToString
                    strShortFilename = Path.GetFileName(strFilename)
                    ' Only a png, jpg, jpeg or bmp file is stored as the logo. The profile row is
                    ' updated only when ClsDMSFile does not already report its short name as
                    ' existing.
                    If wf_IsImageFile(strFilename) = True Then
                        If LobjImage.wf_CheckFileExists(strShortFilename) = False Then
                            clsDataStore.Access.UpdateStatement("UPDATE [SM_USER_PROFILE] SET [VATREGNUM] = '" & strShortFilename.Replace("'", "''") & "' where NO_ACTIVE_SCHEMA = " & 4)
                        End If
                        ' Shows the chosen local file at once, before the stored copy is saved.
                        Me.SrcImage.ImageLocation = strFilename
                        LobjImage.ChangeFile(strFilename)
                        ' The file is saved against the customer table under slot 4, the same slot
                        ' that DisplayCompanylogo uses to read it back.
                        LobjImage.Save(gmsCUSTOMER_TABLE_Name, 4)
                        LobjImage = Nothing
                        ' A fresh instance is used after each save, so the next retrieve does not
                        ' start from the state the save left behind.
                        LobjImage = New ClsDMSFile
                        LobjImage.RetrieveFile(strShortFilename, gmsCUSTOMER_TABLE_Name, 4)
                    End If
                Else
                    MsgBox("No file selected.", MsgBoxStyle.Critical, ProgramTitle)
                End If
                ' Runs after both outcomes, so the picture always ends up showing the logo row as
                ' it is now stored.
                DisplayCompanylogo()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
        ' The cursor is reset after the Try block, so it runs after handled errors as well.
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Function wf_IsImageFile(ByVal filename As String) As Boolean
        ' check file extension
        Dim functionReturnValue As Boolean = False
        Try
            ' The extension is lowercased first, so photo.JPEG gives .jpeg and passes, while
            ' notes.gif or a name with no extension gives False.
            Dim extension As String = System.IO.Path.GetExtension(filename).ToLowerInvariant()
            If Not (extension = ".png" Or _
                extension = ".jpg" Or _
                extension = ".jpeg" Or _
                extension = ".bmp") Then
                functionReturnValue = False
                Return functionReturnValue
            Else
                functionReturnValue = True
                Return functionReturnValue
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
            ' If the name is Nothing, GetExtension returns Nothing and ToLowerInvariant throws.
            ' The error is shown and the result stays False.
            Return functionReturnValue
        End Try
    End Function

    Private Sub btnCdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            If giUserProfileId = 0 Then
                MsgBox("No user selected.", MsgBoxStyle.Information)
            Else
                ' A logo only counts as uploaded when ImageLocation is set. The built-in splash
                ' image is shown through the Image property and so leaves it empty.
                If Me.SrcImage.ImageLocation = "" Then
                    MsgBox("The image has not been uploaded yet." & vbCrLf & "It is not valid to delete the currently displayed image.", MsgBoxStyle.Exclamation, ProgramTitle)
                Else
                    Me.SrcImage.ImageLocation = ""
                    ' The stored name is blanked before the file is deleted, so the next
                    ' DisplayCompanylogo finds no name and shows the splash image.
                    clsDataStore.Access.UpdateStatement("UPDATE [SM_USER_PROFILE] SET [VATREGNUM] = '' WHERE NO_ACTIVE_SCHEMA = " & 4)
                    ' Acts on the LobjImage instance that DisplayCompanylogo last called
                    ' RetrieveFile on.
                    LobjImage.DeleteFile()
                    LobjImage.Save(gmsCUSTOMER_TABLE_Name, 4)
                    LobjImage = Nothing
                    LobjImage = New ClsDMSFile
                    Me.SrcImage.Image = Global.My.Resources.No_Image
                End If
                DisplayCompanylogo()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnObjectlocation_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Writes the current user's location and then reads it back into the text box.
            Call update_ObjectLocation()
            Call FillFolderAttributes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs)

    End Sub

    Private Sub ToolStrip_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub
#End Region
End Class
