Imports System.ComponentModel

Public Class frmAboutUs
    ''' <summary>
    ''' Clears GlobalVariables.frmAboutUs on close so it no longer refers to this form.
    ''' </summary>
    Private Sub frmAboutUs_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            GlobalVariables.frmAboutUs = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Critical Error")
        End Try
    End Sub

    ''' <summary>
    ''' Errors show a message box rather than propagate, so a failed close leaves the window open.
    ''' </summary>
    Private Sub ExtButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Critical Error")
        End Try
    End Sub
End Class
