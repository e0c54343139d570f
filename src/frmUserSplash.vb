Public Class frmUserSplash

    ''' <summary>
    ''' Set by the caller before showing the form. True leads to the category browser, False to the
    ''' screen saver; both the label text and the form opened on the tick follow it.
    ''' </summary>
    Public Property LoginStatus As Boolean = False


    ''' <summary>
    '''  FORM ACTIVATED
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmUserSplash_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try

            If LoginStatus Then
                lbl_msg.Text = "Loading Category Set..."
            Else
                lbl_msg.Text = "Loading Screen Saver..."
            End If

            lbl_msg.TextAlign = ContentAlignment.TopCenter
            ' Each activation restarts the 2.5-second wait before the next form opens. Shown runs this
            ' too: Mono without a window manager raises no Activated.
            Timer1.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' AUTO VALIDATE CHANGED
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmUserSplash_AutoValidateChanged(sender As Object, e As EventArgs) Handles Me.AutoValidateChanged

    End Sub

    ''' <summary>
    ''' FORM CLOSING
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmUserSplash_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' TIMER
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs)

        Try

            If LoginStatus Then
                ' The browser form is kept in a shared global, so an existing instance is shown
                ' again rather than built anew.
                If IsNothing(GlobalVariables.frmBrowseCategory) Then
                    GlobalVariables.frmBrowseCategory = New frmBrowseCategory
                    GlobalVariables.frmBrowseCategory.Show()
                    GlobalVariables.frmBrowseCategory.WindowState = FormWindowState.Maximized
                Else
                    GlobalVariables.frmBrowseCategory.Show()
                End If

            Else
                ' The screen saver is only created when no instance exists; an existing one is
                ' left as it is.
                If IsNothing(GlobalVariables.frmDisplayScreenSaver) Then
                    GlobalVariables.frmDisplayScreenSaver = New frmDisplayScreenSaver
                    GlobalVariables.frmDisplayScreenSaver.Show()
                    GlobalVariables.frmDisplayScreenSaver.WindowState = FormWindowState.Maximized
                End If

            End If


            ' The timer is stopped before closing so a later tick cannot open another form.
            Timer1.Enabled = False
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' FORM LOAD
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmUserSplash_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' The form takes the full bounds of frmMain.Screen, matching its borderless, maximized
            ' layout.
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width


            wp_Fill()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    '''  SHOW THE IMAGE
    ''' </summary>
    ''' <remarks></remarks>
    Sub wp_Fill()
        Dim objDMSFile As New ClsDMSFile
        Try

            ' Group 0 always gets the built-in picture; other groups read their own file name from
            ' the data store.
            If gGroupID = 0 Then
                Me.BackgroundImage = My.Resources.User_Splash

            Else
                Dim strFileName As String
                Dim strFullPath As String

                strFileName = clsDataStore.Access.GetSingleValue(wp_005_g_Splash + ClsFieldParser.FieldIsNull(wp_005_g_f_FileName, "") + wp_005_r_c + "1" + wp_005_r_c + wp_005_k_IDByCode & 4)

                'RETRIEVE THE FILE FROM THE DB
                strFullPath = objDMSFile.RetrieveFile(strFileName, cf_SplashPicture, 4)

                ' An empty or null file name falls back to the built-in picture.
                If IsDBNull(strFileName) Or strFileName = "" Then
                    Me.BackgroundImage = My.Resources.User_Splash
                Else
                    ' Read from memory, so the logo file is not held open while the splash shows it.
                    Me.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(strFullPath)))
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try
    End Sub
End Class
