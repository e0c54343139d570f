' Trial splash form that sends the user down one of two paths, sharing state through modSession
' and modLicense. The login path sets the login mode, counts stored accounts to choose between the
' setup wizard and the login form, then loads upgrades and checks the license status. The register
' path clears the session login and exits, opening the product web page for some license term
' types.
Imports Licensing
Imports AppSession

Public Class frmTrialSplash

#Region " EVENT HANDLERS "

    Private Sub ProductInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            End
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' The cursor is set back to Arrow afterwards, not to whatever cursor was showing before.
        Me.Cursor = Cursors.WaitCursor
        OpenWithDefaultProgram("https://www.novacircle.example")
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' UseShellExecute lets a document or link open with its associated program, started maximized,
    ''' and any failure is shown in a message box.
    ''' </summary>
    Private Sub RunApplication(ByVal exeFileName As String)
        Try 'Passed a view name so run it
            Dim p As New System.Diagnostics.Process
            Dim psi As New System.Diagnostics.ProcessStartInfo
            psi.FileName = exeFileName
            psi.UseShellExecute = True
            psi.WindowStyle = ProcessWindowStyle.Maximized
            p.StartInfo = psi
            System.Diagnostics.Process.Start(psi)
            p.Dispose()
            psi = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblAppTagLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmRegister.Show()
    End Sub


    Private Sub LicenseWizard1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            OpenWithDefaultProgram("https://www.novacircle.example")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the login mode is set first, then DoesUserExist may open the wizard modally
    ''' and close this form, and only after that are upgrades loaded and the license checked.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            modLicense.SetLoginMode(modLicense.LoginMode.Default)
            DoesUserExist()
            modLicense.LoadAppUpgrades()
            modLicense.CheckLicenseStatus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the row counts of both credential tables, so 0 users plus 2 supervisors gives 2 and
    ''' opens the login form; only a total of 0 runs the setup wizard.
    ''' </summary>
    Private Sub DoesUserExist()
        Try
            Dim CSQLX As String = "Select COUNT(*) FROM CredentialsUsers "
            Dim CNum1 As Long = clsDataStore.Access.GetSingleValue(CSQLX)
            CSQLX = "Select COUNT(*) FROM CredentialsSuperVisors"
            Dim CNumUsers As Long = CNum1 + clsDataStore.Access.GetSingleValue(CSQLX)
            If CNumUsers = 0 Then
                frmWizard.ShowDialog()
                Me.Close()
                Exit Sub
            Else
                frmLoginAs.Show()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    Private Sub LogAppExit()
        Try
            Application.Exit()
            ' Term types 0 and 1 open the page on every exit, type 4 only when the encrypter
            ' reports expiry, and any other value opens nothing.
            If modSession.LicenseTermType = 0 Or modSession.LicenseTermType = 1 Then
                OpenWithDefaultProgram("https://www.novacircle.example")
            ElseIf modSession.LicenseTermType = 4 Then
                If modLicense.Encrypter.IsExpired() = True Then
                    OpenWithDefaultProgram("https://www.novacircle.example")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnRegister_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The session login is cleared before the exit logic runs.
        modSession.ClearLogin()
        LogAppExit()
    End Sub
#End Region

#Region " CLEANUP EVENT HANDLERS "

    Private Sub frmSplash_FormClosing(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

#End Region

End Class
