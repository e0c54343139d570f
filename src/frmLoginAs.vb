''' <summary>
''' A role-selection screen that leads to the login form, either directly or after preparing that
''' form for the catalog role. Hovering over a picture, or over Label8, swaps in a highlighted
''' image, puts a role caption in Label_Version and tints the matching label purple. Leaving
''' restores the plain image, an empty caption and black text. Closing the screen ends the session,
''' exits the application and may launch an external updater, depending on the session's UpdateMode.
''' </summary>
Public Class frmLoginAs
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Opens the login form without any role preparation, unlike the catalog picture, and then
        ' the chooser closes itself.
        frmlogin.Show() : Me.Close()
    End Sub

    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources.Admin
        Me.Label_Version.Text = ("مسؤول المنظومة")
        Label8.ForeColor = Color.FromArgb(115, 32, 164)
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

        Try
            ' Passes role 1 to the login form and calls fnEmpty on it before showing it. If either
            ' call throws, the chooser stays open and shows the message.
            frmlogin.fnLoginUser(1)
            frmlogin.fnEmpty()
            frmlogin.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "الرسائل")
        End Try
    End Sub

    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.Image = My.Resources.Catlog
        Me.Label_Version.Text = ("موظف الكاتلوك")
        Label1.ForeColor = Color.FromArgb(115, 32, 164)
    End Sub

    Private Sub frmLoginAs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.program
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.Admin_b
        Me.Label_Version.Text = ""
        Label8.ForeColor = Color.Black
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = My.Resources.Catlog_b
        Me.Label_Version.Text = ""
        Label1.ForeColor = Color.Black
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            ' The session is closed before quitting. If CloseSession throws, AppQuit is skipped
            ' and the application keeps running.
            LocalClasses.Project_3_Data.CloseSession()
            AppQuit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "الرسائل")
        End Try
    End Sub
    Private Sub AppQuit()
        Try
            ' Application.Exit closes the forms and returns rather than ending the process at
            ' once, so the update check below still runs.
            Application.Exit()
            ' Only UpdateMode values 0 and 1 start the updater; any other value just exits.
            If LocalClasses.Project_3_Data.UpdateMode = 0 Or LocalClasses.Project_3_Data.UpdateMode = 1 Then
                OpenProg("C:\Digital Catalog\update_5i_v1.exe")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "الرسائل")
        End Try
    End Sub
    Private Sub OpenProg(tName As String)
        Try
            Dim pr As New Process()
            Dim psi As New ProcessStartInfo()
            psi.FileName = tName
            psi.UseShellExecute = True
            psi.WindowStyle = ProcessWindowStyle.Maximized
            pr.StartInfo = psi
            ' The file is started through the shell in a maximized window. A failure to start it
            ' is shown in a message box instead of being thrown to the caller.
            Process.Start(psi)
            pr.Dispose()
            psi = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "الرسائل")
        End Try
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

    ''' <summary>
    ''' Repeats PictureBox1's hover effect, so pointing at the caption also highlights the admin
    ''' choice.
    ''' </summary>
    Private Sub Label8_MouseEnter(sender As Object, e As EventArgs) Handles Label8.MouseEnter
        PictureBox1.Image = My.Resources.Admin
        Me.Label_Version.Text = ("مسؤول المنظومة")
        Label8.ForeColor = Color.FromArgb(115, 32, 164)
    End Sub

    Private Sub Label8_MouseLeave(sender As Object, e As EventArgs) Handles Label8.MouseLeave
        PictureBox1.Image = My.Resources.Admin_b
        Me.Label_Version.Text = ("")
        Label8.ForeColor = Color.Black
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Public Sub wp_DrawRectangleRectangle()

    End Sub

    Private Sub frmLoginAs_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim myPen As New System.Drawing.Pen(System.Drawing.Color.Gray, 2)
        ' Draws a 2-pixel gray frame around the form on every repaint, and the pen is disposed
        ' right after.
        e.Graphics.DrawRectangle(myPen, 0, 0, Me.Width, Me.Height)
        myPen.Dispose()
    End Sub
End Class
