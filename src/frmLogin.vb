''' <summary>
''' Sign-in screen. It signs in a supervisor (the default), who gets the main window, or, after
''' fnLoginUser(1), a member of the catalogue staff, who gets the kiosk through the user splash.
''' </summary>
Public Class frmLogin
    ' 1 = catalogue staff, anything else = supervisor; kept until the next fnLoginUser call.
    Private m_LoginMode As Integer = 0

    Public Sub fnLoginUser(ByVal mode As Integer)
        m_LoginMode = mode
        If mode = 1 Then
            lblTitle.Text = "Catalog Staff Login"
        Else
            lblTitle.Text = "Supervisor Login"
        End If
    End Sub

    Public Sub fnEmpty()
        txtUserName.Text = ""
        txtPassword.Text = ""
    End Sub

    ''' <summary>
    ''' Staff are looked up in CredentialsUsers, supervisors in CredentialsSuperVisors. The password
    ''' is compared here, so its case counts whatever the database collation.
    ''' </summary>
    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Try
            If Trim(txtUserName.Text) = "" Then
                MsgBox("Please enter the user name.", vbExclamation, ProgramTitle)
                txtUserName.Focus()
                Exit Sub
            End If

            Dim strTable As String = If(m_LoginMode = 1, "CredentialsUsers", "CredentialsSuperVisors")
            Dim dt As DataTable = clsDataStore.Access.FillStatementWithParameters("SELECT ID, [Password] FROM [" & strTable & "] WHERE UserName = @p0", Trim(txtUserName.Text))

            If dt.Rows.Count = 0 OrElse ("" & dt.Rows(0)("Password")) <> txtPassword.Text Then
                MsgBox("Invalid user name or password.", vbCritical, ProgramTitle)
                txtPassword.Text = ""
                txtPassword.Focus()
                Exit Sub
            End If

            giUserProfileId = dt.Rows(0)("ID")
            gGroupID = If(m_LoginMode = 1, 2, 1)
            ' The next window is shown before this one closes, so a form stays open throughout.
            If m_LoginMode = 1 Then
                frmUserSplash.LoginStatus = True
                frmUserSplash.Show()
            Else
                MainFormInstance = New frmMain
                MainFormInstance.WindowState = FormWindowState.Maximized
                MainFormInstance.Show()
            End If
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Goes back to the choice between supervisor and catalogue staff.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            frmLoginAs.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub
End Class
