Imports isimsoftwareKey

''' <summary>
''' Registration: hands the order number and licence key to the licensing library and reports
''' whether it accepted them. Shown alone (trial splash) or as an MDI child (frmMain).
''' </summary>
Public Class frmRegister

    ''' <summary>
    ''' Only a licence type from the library counts as registered; an empty one is refused.
    ''' </summary>
    Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        Try
            If Trim(txtOrderNumber.Text) = "" Or Trim(txtLicenseKey.Text) = "" Then
                MsgBox("Please enter the order number and the license key.", vbExclamation, ProgramTitle)
                Exit Sub
            End If

            Dim objLicense As New License("", Application.StartupPath, Trim(txtOrderNumber.Text), Trim(txtLicenseKey.Text), License.edbtype.eAccess, "")
            objLicense.LoadValues()

            If objLicense.LicenseType = "" Then
                MsgBox("The order number or license key is not valid. The program stays a trial version.", vbCritical, ProgramTitle)
            Else
                MsgBox("Registration successful. Please restart the program.", vbInformation, ProgramTitle)
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
