' A tab-page setup wizard that seeds client profile names and profile type names into the database
' and then returns to frmLoginAs. NextStep and BackAndForth move between pages by comparing the
' selected tab's Text, and they switch btnFinish, btnOK and btnCancel on or off to suit each page.
' Leaving tpAccount forward fills tbAddress_Clients and tbAddress_Product from the cbLocation
' choice. Both save paths, btnSkip_Click and FinishIM, run their inserts through the shared
' Transactions object. They commit before closing the form and roll back if an exception occurs,
' and FormClosed shows frmLoginAs on every close.
Imports clsDataStore.Access

Public Class frmWizard
    Implements ITransaction

    ''' <summary>
    ''' One instance serves both save paths. Each path calls BeginTransaction, issues its
    ''' statements, then calls CommitTransaction, or RollbackTransaction from its Catch, so none of
    ''' the inserts from a failed run are committed.
    ''' </summary>
    Private Transactions As New clsDataStore.Access.Transaction

    ''' <summary>
    ''' Returns False no matter what the form holds.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Return False
    End Function

    Private Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    Private Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub


    ''' <summary>
    ''' Runs on every close, whether from btnStart, btnCancelWizard or either save path, so the
    ''' login form reappears even when nothing was saved.
    ''' </summary>
    Private Sub frmWizard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            frmLoginAs.Show()
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving. FormClosed then shows frmLoginAs.
    ''' </summary>
    Private Sub frmWizard_btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try
            Me.Close()
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Jumps straight back to tpStart from whatever page is selected, and leaves the button
    ''' visibility as it was.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Try
            tcWizards.SelectedTab = tpStart

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub frmWizard_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Saves the two boxes as they stand, without walking the remaining pages. Unlike FinishIM it
    ''' does not trim lines, does not test for an empty box first (an empty box gives no lines, so
    ''' its loop simply does nothing), and never updates Agent_Tbl.
    ''' </summary>
    Private Sub btnSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.Click
        Try
            Transactions.BeginTransaction()
            ' Each line of the product box becomes one Client_Profile_Tbl row with Agent_Id 0 and
            ' Profile_Status 1.
            Dim productLines As String() = tbAddress_Product.Lines
            For i As Integer = 0 To productLines.Length - 1
                Dim profileName As String = productLines(i)
                ' When c_licenseStatus is 0, only line indexes 0 to 49 are read. Blank lines
                ' count toward the cap, so 60 lines with 12 blanks among the first 50 store at
                ' most 38 names.
                If i >= 50 And c_licenseStatus = 0 Then
                    Exit For
                End If

                If profileName <> "" Then
                    ' Cuts at 50 characters before quotes are removed, so a 50-character line
                    ' holding one apostrophe is stored as 49 characters. Apostrophes are stripped
                    ' so the value cannot end the quoted SQL literal early: O'Brien is stored as
                    ' OBrien.
                    profileName = Mid(profileName, 1, 50)
                    Dim SQL As String = "Insert into Client_Profile_Tbl(Profile_Name,Agent_Id,Profile_Status) Values('" & profileName.Replace("'", "") & "',0,1)"
                    Transactions.InsertStatement(SQL)
                End If
            Next

            ' Client lines become Client_Profile_Type_Tbl rows. With c_licenseStatus 0 only
            ' indexes 0 to 4 are read, which is exactly the five lines FillProfile writes.
            Dim clientLines As String() = tbAddress_Clients.Lines
            For i As Integer = 0 To clientLines.Length - 1
                Dim profileName As String = clientLines(i)
                If i >= 5 And c_licenseStatus = 0 Then
                    Exit For
                End If

                If profileName <> "" Then
                    profileName = Mid(profileName, 1, 50)
                    Dim SQL As String = "Insert into Client_Profile_Type_Tbl(Profile_Type_Name,Profile_Type_Status) Values('" & profileName.Replace("'", "") & "',1)"
                    Transactions.InsertStatement(SQL)
                End If
            Next

            ' The commit comes only after both loops finish, so the form closes and frmLoginAs
            ' appears only once every insert has gone through.
            Transactions.CommitTransaction()
            Me.Close()
            frmLoginAs.Show()

        Catch ex As Exception
            ' Any failure rolls back the inserts from both boxes and keeps the wizard open so the
            ' text can be corrected.
            Transactions.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' btnStart shows the skip images, matching its role of leaving without saving.
    ''' </summary>
    Private Sub btnStart_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.MouseHover
        Try
            btnStart.BackgroundImage = My.Resources.skip_magenta

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub btnStart_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.MouseLeave
        Try
            btnStart.BackgroundImage = My.Resources.skip_gray

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' This handler and the one below have no Handles clause, so they run only if attached
    ''' elsewhere with AddHandler.
    ''' </summary>
    Private Sub btnSkip3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            btnSkip3.BackgroundImage = My.Resources.skip_magenta

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub btnSkip3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            btnSkip3.BackgroundImage = My.Resources.skip_gray

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' btnSkip shows the finish images because it saves immediately (btnSkip_Click).
    ''' </summary>
    Private Sub _MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.MouseHover
        Try
            btnSkip.BackgroundImage = My.Resources.finish_magenta_wizard

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub _MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.MouseLeave
        Try
            btnSkip.BackgroundImage = My.Resources.finish_green_wizard

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub tbEncryption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpStart.Click

    End Sub
    ''' <summary>
    ''' Shifting the tab control up and left pushes its tab strip out of view, so pages change only
    ''' through the buttons. btnFinish, the back button, stays hidden until NextStep or BackAndForth
    ''' shows it.
    ''' </summary>
    Private Sub frmWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tcWizards.Location = New Point(-5, -21)
        Me.Width = 699
        Me.Height = 601
        btnFinish.Visible = False
    End Sub

    Private Sub lb_NDrop_1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            tcWizards.SelectedTab = tpStart
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' btnFinish acts as the Previous button, despite its name.
    ''' </summary>
    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        BackAndForth()
    End Sub


    ''' <summary>
    ''' Steps one page back. Pages are matched by their Text, so tab titles must stay distinct, and
    ''' an unlisted page leaves the selection unchanged. btnFinish ("Previous") calls this.
    ''' </summary>
    Private Sub BackAndForth()
        Try
            Dim strCurrent As String
            strCurrent = tcWizards.SelectedTab.Text
            If strCurrent = tpAccount.Text Then
                btnFinish.Visible = False
                tcWizards.SelectedTab = tpStart
            ElseIf strCurrent = tpClients.Text Then
                btnFinish.Visible = False
                tcWizards.SelectedTab = tpAccount
            ElseIf strCurrent = tpProduct.Text Then
                ' tpClients can itself go back, so the back button stays visible when returning to
                ' it.
                btnFinish.Visible = True
                tcWizards.SelectedTab = tpClients

            ElseIf strCurrent = tpStartWizard.Text Then
                ' Reverses what NextStep does on reaching tpStartWizard: btnOK comes back and the
                ' save button is hidden again.
                btnCancel.Visible = False
                btnOK.Visible = True
                tcWizards.SelectedTab = tpProduct
            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        NextStep()
    End Sub
    ''' <summary>
    ''' Forward order is tpStart, tpAccount, tpClients, tpProduct, tpStartWizard. The last page has
    ''' no forward step, and btnOK is hidden there anyway.
    ''' </summary>
    Private Sub NextStep()
        Try
            Dim strCurrent As String
            strCurrent = tcWizards.SelectedTab.Text
            If strCurrent = tpStart.Text Then
                tcWizards.SelectedTab = tpAccount
            ElseIf strCurrent = tpAccount.Text Then
                btnFinish.Visible = True
                tcWizards.SelectedTab = tpClients
                ' Both boxes are rebuilt every time the user moves forward from tpAccount. Going
                ' back to tpAccount and forward again therefore discards any edits made to the
                ' boxes. It also picks up a changed cbLocation.
                FillProfile()
                MatchEmails()
            ElseIf strCurrent = tpClients.Text Then
                btnFinish.Visible = True
                tcWizards.SelectedTab = tpProduct
            ElseIf strCurrent = tpProduct.Text Then
                btnFinish.Visible = True
                btnCancel.Visible = True
                ' On the last page btnOK gives way to btnCancel ("Finish"), which saves (FinishStep).
                btnOK.Visible = False
                tcWizards.SelectedTab = tpStartWizard
            ElseIf strCurrent = tpStartWizard.Text Then
            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    ''' <summary>
    ''' Clears the box, then writes five lines for cbLocation indexes 0 to 3. Indexes 0, 1 and 2
    ''' give the same text, and index 3 differs only in its first line. Index -1 (no selection) or
    ''' an index above 3 matches no Case and leaves the box empty, so no types are saved from it.
    ''' </summary>
    Private Sub FillProfile()
        Try
            tbAddress_Clients.Clear()
            Select Case cbLocation.SelectedIndex
                Case 0
                    tbAddress_Clients.AppendText("Client Profile" & vbNewLine)
                    tbAddress_Clients.AppendText("First Name" & vbNewLine)
                    tbAddress_Clients.AppendText("Last Name" & vbNewLine)
                    tbAddress_Clients.AppendText("Title" & vbNewLine)
                    ' No trailing newline on the last line, so Lines returns exactly five entries
                    ' and no blank sixth one.
                    tbAddress_Clients.AppendText("Email")

                Case 1
                    tbAddress_Clients.AppendText("Client Profile" & vbNewLine)
                    tbAddress_Clients.AppendText("First Name" & vbNewLine)
                    tbAddress_Clients.AppendText("Last Name" & vbNewLine)
                    tbAddress_Clients.AppendText("Title" & vbNewLine)
                    tbAddress_Clients.AppendText("Email")
                Case 2

                    tbAddress_Clients.AppendText("Client Profile" & vbNewLine)
                    tbAddress_Clients.AppendText("First Name" & vbNewLine)
                    tbAddress_Clients.AppendText("Last Name" & vbNewLine)
                    tbAddress_Clients.AppendText("Title" & vbNewLine)
                    tbAddress_Clients.AppendText("Email")

                Case 3

                    tbAddress_Clients.AppendText("New Client Profile" & vbNewLine)
                    tbAddress_Clients.AppendText("First Name" & vbNewLine)
                    tbAddress_Clients.AppendText("Last Name" & vbNewLine)
                    tbAddress_Clients.AppendText("Title" & vbNewLine)
                    tbAddress_Clients.AppendText("Email")

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    ''' <summary>
    ''' Writes eight lines for the chosen cbLocation index. The first seven differ per location and
    ''' the eighth is the same for all four. As in FillProfile, an index outside 0 to 3 leaves the
    ''' box empty.
    ''' </summary>
    Private Sub MatchEmails()
        Try
            tbAddress_Product.Clear()
            Select Case cbLocation.SelectedIndex

                Case 0
                    tbAddress_Product.AppendText("testing@lobby.example" & vbNewLine)
                    tbAddress_Product.AppendText("content@lobby.example" & vbNewLine)
                    tbAddress_Product.AppendText("office@lobby.example" & vbNewLine)
                    tbAddress_Product.AppendText("support@lobby.example" & vbNewLine)
                    tbAddress_Product.AppendText("sales@lobby.example" & vbNewLine)
                    tbAddress_Product.AppendText("info@lobby.example" & vbNewLine)
                    tbAddress_Product.AppendText("marketing@lobby.example" & vbNewLine)
                    ' No trailing newline, so Lines yields exactly eight entries.
                    tbAddress_Product.AppendText("admin@mail.example")
                Case 1
                    tbAddress_Product.AppendText("testing@infodesk.example" & vbNewLine)
                    tbAddress_Product.AppendText("content@infodesk.example" & vbNewLine)
                    tbAddress_Product.AppendText("office@infodesk.example" & vbNewLine)
                    tbAddress_Product.AppendText("support@infodesk.example" & vbNewLine)
                    tbAddress_Product.AppendText("sales@infodesk.example" & vbNewLine)
                    tbAddress_Product.AppendText("info@infodesk.example" & vbNewLine)
                    tbAddress_Product.AppendText("marketing@infodesk.example" & vbNewLine)
                    tbAddress_Product.AppendText("admin@mail.example")
                Case 2
                    tbAddress_Product.AppendText("testing@expo.example" & vbNewLine)
                    tbAddress_Product.AppendText("content@expo.example" & vbNewLine)
                    tbAddress_Product.AppendText("office@expo.example" & vbNewLine)
                    tbAddress_Product.AppendText("support@expo.example" & vbNewLine)
                    tbAddress_Product.AppendText("sales@expo.example" & vbNewLine)
                    tbAddress_Product.AppendText("info@expo.example" & vbNewLine)
                    tbAddress_Product.AppendText("marketing@expo.example" & vbNewLine)
                    tbAddress_Product.AppendText("admin@mail.example")
                Case 3
                    tbAddress_Product.AppendText("testing@docs.example" & vbNewLine)
                    tbAddress_Product.AppendText("content@docs.example" & vbNewLine)
                    tbAddress_Product.AppendText("office@docs.example" & vbNewLine)
                    tbAddress_Product.AppendText("support@docs.example" & vbNewLine)
                    tbAddress_Product.AppendText("sales@docs.example" & vbNewLine)
                    tbAddress_Product.AppendText("info@docs.example" & vbNewLine)
                    tbAddress_Product.AppendText("marketing@docs.example" & vbNewLine)
                    tbAddress_Product.AppendText("admin@mail.example")
            End Select
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Handles btnCancel, which NextStep shows only on tpStartWizard, acting as Finish. FinishIM
    ''' catches its own errors, so this Try only sees what escapes that handler.
    ''' </summary>
    Private Sub FinishStep(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            FinishIM()
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' The full save. It inserts profile names and profile types as btnSkip_Click does, but skips a
    ''' box whose Text is empty. It trims each line so whitespace-only lines are dropped. It also
    ''' links Agent_Tbl to a profile when both boxes hold text.
    ''' </summary>
    Private Sub FinishIM()
        Dim intID As Integer = 0

        Try
            Transactions.BeginTransaction()
            If tbAddress_Product.Text <> "" Then
                For i As Integer = 0 To tbAddress_Product.Lines.Length - 1
                    ' The cap is tested before the line is read, so with c_licenseStatus 0 at most
                    ' indexes 0 to 49 are read, blank ones included.
                    If i >= 50 And c_licenseStatus = 0 Then
                        Exit For
                    End If
                    Dim profileName As String = tbAddress_Product.Lines(i)
                    ' Quotes are removed and the line is trimmed before the emptiness test, so "
                    ' sales  " is stored as "sales" and a line of spaces adds no row.
                    profileName = Trim(profileName.Replace("'", ""))

                    If profileName <> "" Then
                        profileName = Mid(profileName, 1, 50)
                        Dim SQL As String = "Insert into Client_Profile_Tbl(Profile_Name,Agent_Id,Profile_Status) Values('" & profileName.Replace("'", "") & "',0,1)"
                        Transactions.InsertStatement(SQL)
                    End If
                Next
            End If

            If tbAddress_Clients.Text <> "" Then
                For i As Integer = 0 To tbAddress_Clients.Lines.Length - 1
                    ' With c_licenseStatus 0 only the first five lines are read, which covers all
                    ' of FillProfile's output.
                    If i >= 5 And c_licenseStatus = 0 Then
                        Exit For
                    End If
                    Dim profileName As String = tbAddress_Clients.Lines(i)
                    profileName = Trim(profileName.Replace("'", ""))

                    If profileName <> "" Then
                        profileName = Mid(profileName, 1, 50)
                        Dim SQL As String = "Insert into Client_Profile_Type_Tbl(Profile_Type_Name,Profile_Type_Status) Values('" & profileName.Replace("'", "") & "',1)"
                        Transactions.InsertStatement(SQL)
                    End If
                Next
            End If

            ' Runs only when both boxes are non-empty. The query runs inside the same transaction,
            ' so it sees the rows just inserted and takes the largest Profile_Id. The UPDATE has
            ' no WHERE clause, so it writes that id into General_Profile_Id on every Agent_Tbl
            ' row.
            If tbAddress_Product.Text <> "" And tbAddress_Clients.Text <> "" Then
                intID = CType(Transactions.GetSingleValue("Select Top 1 Profile_Id from Client_Profile_Tbl order by Profile_Id Desc"), Integer)
                Dim SQL As String = "Update Agent_Tbl Set General_Profile_Id = " & intID
                Transactions.UpdateStatement(SQL)
            End If

            ' Committing before Close keeps the save from depending on the close. If any earlier
            ' statement throws, the Catch rolls back both inserts and the update, and the wizard
            ' stays open.
            Transactions.CommitTransaction()
            Me.Close()
            frmLoginAs.Show()

        Catch ex As Exception
            Transactions.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Leaves without saving. FormClosed then shows frmLoginAs.
    ''' </summary>
    Private Sub btnCancelWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelWizard.Click
        Me.Close()
    End Sub

    Private Sub lbLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbLines.Click

    End Sub
End Class
