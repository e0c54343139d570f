Public Class frmWelcomeSplash

    ''' <summary>
    ''' FORM LOAD
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmWelcomeSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' TIMER THAT DEFINES HOW LONG THE SPLASH SCREEN ARE GOING TO DISPLAY IN THE SCREEN
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs)

        ' Stopped first so this handler runs only once, 500 ms after load, however long the work
        ' below takes.
        Timer1.Enabled = False

        Try
            gIsDemo = 1

            ' sDataDirectory must end with a path separator. Without the data file no login screen
            ' is opened.
            If IO.File.Exists(sDataDirectory & "SystemData.db") Then

                Dim objVersion As Version = New Version(Application.ProductVersion)

                sMajorVersion = objVersion.Major
                sMinorVersion = objVersion.Minor
                sBuildVersion = objVersion.Build

                SysVarFill()

                ' The licence counter is only checked for a non-zero group.
                If gGroupID <> 0 Then
                    daily_Counter_clsPtr.IsValid()
                End If

                GlobalVariables.frmLogin = New frmLogin
                GlobalVariables.frmLogin.Show()

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ProgramTitle)
        End Try

        ' Like the trial screen, the splash closes once its work is done, so it neither stays over
        ' the login nor keeps a program without a login open.
        Me.Close()

    End Sub

    ''' <summary>
    ''' FORM EVENT FUNCTION. IT HANDLES AUTO VALIDATE
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmWelcomeSplash_AutoValidateChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' FORM CONSTRUCTOR
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        InitializeComponent()

    End Sub


End Class
