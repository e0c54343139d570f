' The main MDI window sizes itself to the screen and hosts single-instance child windows, each
' kept in a GlobalVariables field. It backs up the db folder and the catalogue pictures into a
' zip, restores them, and runs a licence check from tmrHasBackUp. Backup runs from CreateBackup,
' which takes the folder from GetBackupPath or asks for one and stores it in tblSettings, and then
' calls BackupDatabase. When the form is closed, FormClosed calls UpdatingStatement and then exits
' the application. After a restore, bIsCloseUpdate makes FormClosed skip that step.
Imports Infragistics.Win.UltraWinDock
Imports System.IO
Imports KellermanSoftware.SharpZipWrapper

''' <summary>
'''Main Form Class of the Software
''' </summary>
''' <remarks></remarks>
Partial Public Class frmMain

    ''' <summary>
    ''' Shared by every frmMain instance. Weak references let a listed form be collected even while
    ''' it is in the list.
    ''' </summary>
    Private Shared _forms As New List(Of WeakReference)
    ''' <summary>
    ''' Set to True only by RestoreDatabase. While True, FormClosed skips UpdatingStatement and its
    ''' own Application.Exit call, so no backup prompt or usage-time save follows a restore.
    ''' </summary>
    Dim bIsCloseUpdate As Boolean = False

#Region "Constructor"
    ''' <summary>
    '''Create a new instance of frmMain
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
        ' MyRenderer replaces only the background painting of menu items; the rest of MainMenu is
        ' drawn by the professional renderer it inherits from.
        MainMenu.Renderer = New MyRenderer
    End Sub
#End Region

#Region "CLOSE AND TERMINATE FORM"
    ''' <summary>
    ''' user executes the exit event to the frmMain form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' The forms are compared by Name, not by reference, so any form whose Name equals
            ' MainFormInstance.Name passes. If MainFormInstance is Nothing, reading its Name
            ' throws and the catch shows the message.
            If MainFormInstance.Name = Me.Name Then
                If bIsCloseUpdate = False Then
                    ' UpdatingStatement runs while this form still exists, because it shows
                    ' dialogs and sets this form's cursor. Application.Exit then closes the
                    ' remaining forms, including the MDI children.
                    UpdatingStatement()
                    Application.Exit()
                End If

                ' The shared reference is cleared on both paths, the normal close and the close
                ' after a restore.
                MainFormInstance = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub
#End Region

#Region "Form UI"
    ''' <summary>
    '''Form preparation, sizes the form to the screen.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Uses the full screen bounds, including any area covered by the taskbar, not the
            ' working area.
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width

            ' An MDI form hosts its children on an MdiClient control. Painting that control white
            ' changes the area behind the child windows. Only the first MdiClient found is
            ' changed.
            For Each childcontrol As Control In Me.Controls
                If TypeOf childcontrol Is System.Windows.Forms.MdiClient Then
                    childcontrol.BackColor = Color.White
                    Exit For
                End If
            Next

            ' The licence check in tmrHasBackUp_Tick starts here. Its Enabled flag also decides,
            ' in UpdatingStatement, whether usage time is saved at close.
            tmrHasBackUp.Enabled = True
            ' The title is built from the two helper results joined as "Cashier from <group> -
            ' <expiry>".
            Me.Text = "Cashier from " & GetGroupDescription() & " - " & GetCorrectedExpiryDate()

            ' With c_licenseStatus -1 the periodic licence check never runs. UpdatingStatement also
            ' keys the usage-time save on this timer, so that save is skipped too.
            If c_licenseStatus = -1 Then
                tmrHasBackUp.Enabled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub
#End Region

    ''' <summary>
    '''user clicks the Exit menu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuMaximizeForm_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Closing this form raises FormClosed, which runs the backup prompt and the other close
            ' steps and then exits. Under Mono, Application.Exit closes forms without FormClosed.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub mnuRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            RestoreDatabase()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub mnuSupportPage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        ' The registration ID is appended to the query string as the id value.
        OpenWithDefaultProgram("http://www.vendor-site.example/support.php?id=" & RegistrationID)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub mnuWebsite_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub DockManager_BeforeDockChange(ByVal sender As Object, ByVal e As BeforeDockChangeEventArgs)
    End Sub

#Region "Performs the log file transaction data"

    Private Sub PocketEditions_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim strPath As String = String.Empty
        Try
            ' The tool is expected in the GCS folder under AppPath. It is started with no
            ' arguments, and the form does not wait for it.
            strPath = AppPath & "\GCS\Silent_FPSTdlr.exe"

            If File.Exists(strPath) = True Then
                Process.Start(strPath)
            Else
                MsgBox("GCS Online Database Exchange is not found.", vbCritical, ProgramTitle)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other link handlers, this one sets the cursor inside the Try.
    ''' </summary>
    Private Sub mnuUserManual_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Me.Cursor = Cursors.WaitCursor
            OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try

    End Sub

#End Region

#Region "Backup and Restore"

    ''' <summary>
    ''' Writes one zip per call to
    ''' &lt;strBackupPath&gt;\&lt;MM_yyyy&gt;\CatalogBackup_&lt;date&gt;-&lt;time&gt;.zip. The file
    ''' name has a resolution of one second, so two backups in the same second get the same name.
    ''' </summary>
    Private Sub BackupDatabase(ByVal strBackupPath As String)
        Try
            Dim strDate As String = Date.Now.ToShortDateString
            Dim strTime As String = Date.Now.ToLongTimeString
            Dim strDBFolder As String = AppPath & "\db"
            Dim strImageFolder As String = AppPath & "\Resources\Catalog"
            Dim zip As New ZipHelper

            ' The "/" in the pattern is the culture's date separator, so Replace turns it into "_"
            ' only where that separator is "/". The month subfolder groups the backups by month.
            strBackupPath = strBackupPath & "\" & Format(Date.Today, "MM/yyyy").Replace("/", "_")
            If FolderExists(strBackupPath) = False Then
                CreateFolder(strBackupPath)
            End If
            ' The catalogue folder is made when the first picture is stored; it is created here so
            ' that a catalogue without pictures can be backed up too.
            CreateFolder(strImageFolder)

            strDate = strDate.Replace("/", "-")
            ' A long time such as 14:05:09 becomes 14-05-09. A short date like d/M/yyyy becomes
            ' d-M-yyyy.
            strTime = strTime.Replace(":", "-")

            Dim strZipFile As String = strBackupPath & "\CatalogBackup_" & strDate & "-" & strTime & ".zip"
            ' The same variable is passed as both the input and the ByRef result.
            CleanFileName(strZipFile, strZipFile)

            ' RestoreDatabase looks for db\catalog.mdf and Resources\Catalog\<subfolder> in the
            ' extracted archive. The entry paths these two calls write into the same zip must
            ' therefore match that layout.
            zip.AddFilesToZip(strZipFile, strDBFolder, "*.*", True, "")
            zip.AddFilesToZip(strZipFile, strImageFolder, "*.*", True, "")

            MsgBox("Backup completed successfully: " & strZipFile, vbInformation, "Backup")

            strDate = Nothing
            strTime = Nothing
            strZipFile = Nothing
            strBackupPath = Nothing
            zip = Nothing
        Catch ex As Exception
            ' A failure at any step skips the success message, and the exception is not passed on,
            ' so callers cannot tell that the backup failed.
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Directory.Exists returns False rather than throwing for empty or invalid paths, so the
    ''' result is normally that call's answer and the catch is rarely reached.
    ''' </summary>
    Private Function FolderExists(ByVal strPath As String) As Boolean
        Dim bResult As Boolean = False
        Try
            If Directory.Exists(strPath) Then
                bResult = True
                Return bResult
            End If

            bResult = False
            Return bResult
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
            Return bResult
        End Try
    End Function

    ''' <summary>
    ''' Errors are shown but not rethrown, so callers continue even when the folder was not created.
    ''' A later file operation on that folder then fails in the caller's own handler.
    ''' </summary>
    Private Sub CreateFolder(ByVal strPath As String)
        Try
            If Not Directory.Exists(strPath) Then
                Directory.CreateDirectory(strPath)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' UseShellExecute lets the shell open documents with their associated program. The maximized
    ''' style is a request to the started program.
    ''' </summary>
    Private Sub LaunchApp(ByVal strPath As String)
        Try
            Dim proc As New Process
            Dim startInfo As New ProcessStartInfo
            startInfo.FileName = strPath
            startInfo.UseShellExecute = True
            startInfo.WindowStyle = ProcessWindowStyle.Maximized
            proc.StartInfo = startInfo
            Process.Start(startInfo)
            proc.Dispose()
            startInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. The caller's test for an empty path is what treats a
    ''' cancelled dialog as no selection.
    ''' </summary>
    Private Function BrowseFolder() As String
        Dim dlgFolder As New FolderBrowserDialog
        dlgFolder.ShowDialog()
        Return dlgFolder.SelectedPath
    End Function

    ''' <summary>
    ''' Callers get the cleaned name through the ByRef strResult; the function's own return value
    ''' carries no name.
    ''' </summary>
    Private Function CleanFileName(ByVal strFileName As String, ByRef strResult As String) As String
        Dim strReturn As String = ""
        Try
            strFileName.Replace("*", "")
            strFileName.Replace("/", "")
            strFileName.Replace("?", "")
            strFileName.Replace("""", "")
            strFileName.Replace("<", "")
            strFileName.Replace(">", "")
            strFileName.Replace("|", "")
            strFileName.Replace("'", "")
            strResult = strFileName
            Return strReturn
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
            Return strReturn
        End Try
    End Function

    ''' <summary>
    ''' Extracts the chosen backup into a temp folder, replaces catalog.mdf and the catalogue
    ''' picture folders, and then exits so that the next start uses the restored data.
    ''' </summary>
    Private Sub RestoreDatabase()
        Try
            Dim dlgOpen As New OpenFileDialog
            dlgOpen.RestoreDirectory = True
            ' The dialog opens in the configured backup folder. RestoreDirectory puts the
            ' process's current directory back after the dialog closes.
            dlgOpen.InitialDirectory = GetBackupPath()
            dlgOpen.Filter = "Backup Files (*.zip)|*.zip"
            dlgOpen.ShowDialog()

            ' A cancelled dialog leaves FileName empty, so nothing is restored and the method just
            ' returns.
            If dlgOpen.FileName <> "" Then
                Dim zip As New ZipHelper
                Dim strZipFile As String = dlgOpen.FileName
                Dim strTemp As String = Path.Combine(Path.GetTempPath(), "CatalogRestoreTemp")

                ' A restore that failed earlier leaves its files here; they must not be restored.
                If Directory.Exists(strTemp) Then Directory.Delete(strTemp, True)
                CreateFolder(strTemp)
                zip.ExtractFilesFromZip(strZipFile, strTemp, "")

                ' Only catalog.mdf is copied back. Any other files in the archive's db folder stay
                ' in the temp folder and are deleted with it.
                File.Copy(strTemp & "\db\catalog.mdf", AppPath & "\db\catalog.mdf", True)

                ' The live catalogue folder is emptied first, so pictures added after the backup
                ' do not survive the restore.
                If Directory.Exists(AppPath & "\Resources\Catalog") Then Directory.Delete(AppPath & "\Resources\Catalog", True)
                Directory.CreateDirectory(AppPath & "\Resources\Catalog")

                ' Only these four subfolders are restored, each only if the backup contains it.
                ' Any other subfolder in the archive is dropped.
                If Directory.Exists(strTemp & "\Resources\Catalog\Products") Then
                    My.Computer.FileSystem.CopyDirectory(strTemp & "\Resources\Catalog\Products", AppPath & "\Resources\Catalog\Products", True)
                End If

                If Directory.Exists(strTemp & "\Resources\Catalog\Categories") Then
                    My.Computer.FileSystem.CopyDirectory(strTemp & "\Resources\Catalog\Categories", AppPath & "\Resources\Catalog\Categories", True)
                End If

                If Directory.Exists(strTemp & "\Resources\Catalog\ScreenSaver") Then
                    My.Computer.FileSystem.CopyDirectory(strTemp & "\Resources\Catalog\ScreenSaver", AppPath & "\Resources\Catalog\ScreenSaver", True)
                End If

                If Directory.Exists(strTemp & "\Resources\Catalog\Videos") Then
                    My.Computer.FileSystem.CopyDirectory(strTemp & "\Resources\Catalog\Videos", AppPath & "\Resources\Catalog\Videos", True)
                End If

                ' This is reached only when every copy succeeded. After a failure the folder stays
                ' until the next restore clears it.
                Directory.Delete(strTemp, True)

                ' The settings row with ID 5 is written before the exit, so the value is already
                ' stored when the application closes.
                clsDataStore.Access.UpdateStatement("UPDATE tblSettings SET SettingValue = '1' WHERE SettingID = 5")
                ' Must be set before Application.Exit, because the FormClosed raised by the exit
                ' reads it.
                bIsCloseUpdate = True

                MsgBox("Database restored successfully. The application will now close, please run it again.", vbInformation, "Restore")
                Application.Exit()
            End If

            dlgOpen = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once a backup has been attempted. BackupDatabase handles its own errors, so
    ''' True does not prove that the zip was written.
    ''' </summary>
    Private Function CreateBackup() As Boolean
        Dim bResult As Boolean = False
        Try
            Dim strPath As String = GetBackupPath()

            ' With a stored folder that exists, the backup runs without any prompt.
            If Directory.Exists(strPath) Then
                BackupDatabase(strPath)
                bResult = True
                Return bResult
            End If

            ' Reached when no stored folder exists. Answering No returns False with nothing
            ' written.
            If MessageBox.Show("The backup folder is not set. Do you want to select a backup folder now?", "Backup", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                strPath = BrowseFolder()

                If strPath = "" Then
                    MsgBox("No folder was selected.", vbExclamation, "Backup")
                    bResult = False
                    Return bResult
                End If

                ' Both statements are keyed on Util.SettingID.BackupPath. The first enables the
                ' row, the second stores the path.
                clsDataStore.Access.UpdateStatement("UPDATE tblSettings SET IsEnabled = " & ClsValueParser.BooleanValue(True) & "" & " WHERE SettingID = " & Util.SettingID.BackupPath)
                ' Single quotes are doubled so that the path fits in the SQL string literal; for
                ' example Shop's Files is stored as 'Shop''s Files'.
                clsDataStore.Access.UpdateStatement("UPDATE tblSettings SET SettingValue = '" & strPath.Replace("'", "''") & "' WHERE SettingID = " & Util.SettingID.BackupPath)

                SetBackupPath(strPath)
                BackupDatabase(strPath)
                bResult = True
            End If

            strPath = Nothing
            Return bResult
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
            Return bResult
        End Try
    End Function

    ''' <summary>
    ''' Reads IsEnabled from the settings row with ID 3. No row gives False. A value that cannot be
    ''' compared with 1 raises an error, which the catch shows before returning False.
    ''' </summary>
    Private Function IsBackupEnabled() As Boolean
        Dim dtSettings As New DataTable
        Dim bResult As Boolean = False
        Try
            clsDataStore.Access.FillStatement_Temp("SELECT IsEnabled FROM tblSettings WHERE SettingID = 3", dtSettings)

            If dtSettings.Rows.Count <= 0 Then
                Return bResult
            End If

            If 1 = dtSettings.Rows(0)("IsEnabled") Then
                bResult = True
            Else
                bResult = False
            End If
            Return bResult
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
            Return bResult
        Finally
            dtSettings = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs once at close, from FormClosed. It offers a backup, removes the temp folder, saves
    ''' usage time and may open the manual.
    ''' </summary>
    Private Sub UpdatingStatement()
        Dim rnd As New Random
        Try
            Me.Cursor = Cursors.WaitCursor

            ' AndAlso shows the question only when BackupReminder is 1 or 2. The default button is
            ' No, so pressing Enter skips the backup.
            If (Util.BackupReminder = 2 Or Util.BackupReminder = 1) AndAlso MessageBox.Show("Do you want to back up the database?", "Backup", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                CreateBackup()
            End If

            Try
                ' This fixed folder is deleted at each close. Error number 57 is passed over
                ' without a message; any other error is shown but does not stop the remaining
                ' close steps.
                If Directory.Exists("C:\CatalogTemp") Then
                    Directory.Delete("C:\CatalogTemp", True)
                End If
            Catch ex As Exception
                If Err.Number <> 57 Then
                    MsgBox(ex.Message, vbCritical, ProgramTitle)
                End If
            End Try

            ' Usage time is saved only while the licence timer is running. It is not saved when
            ' c_licenseStatus is -1 or after a licence check has stopped the timer.
            If tmrHasBackUp.Enabled Then
                Util.SaveUsageTime()
            End If

            ' rnd.Next(1, 4) yields 1, 2 or 3, and each case opens the same manual, so editions 0
            ' and 1 always get the manual at close.
            If Util.EditionType = 0 Or Util.EditionType = 1 Then
                Select Case rnd.Next(1, 4)
                    Case 1
                        OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
                    Case 2
                        OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
                    Case 3
                        OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
                    Case 4
                        OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
                End Select
            End If

            ' The cursor is reset only on the normal path.
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

#End Region

    Private Sub mnuWebsite_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub mnuSupportPage_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        OpenWithDefaultProgram("http://www.vendor-site.example/support.php?id=" & RegistrationID)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub mnuWebsite_Click_2(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Keeps a single Category window. The first click creates it as an MDI child of this form, and
    ''' later clicks focus the existing one and maximize it. The same pattern is used for the
    ''' Product, ScreenSaver, Reports and ControlPanel windows.
    ''' </summary>
    Private Sub mnuCategory_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(GlobalVariables.frmCategory) Then
                GlobalVariables.frmCategory = New frmCategory
                GlobalVariables.frmCategory.MdiParent = Me
                GlobalVariables.frmCategory.Show()
            Else
                GlobalVariables.frmCategory.Focus()
                GlobalVariables.frmCategory.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub mnuProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(GlobalVariables.frmProduct) Then
                GlobalVariables.frmProduct = New frmProduct
                GlobalVariables.frmProduct.MdiParent = Me
                GlobalVariables.frmProduct.Show()
            Else
                GlobalVariables.frmProduct.Focus()
                GlobalVariables.frmProduct.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub mnuScreenSaver_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(GlobalVariables.frmScreenSaver) Then
                GlobalVariables.frmScreenSaver = New frmScreenSaver
                GlobalVariables.frmScreenSaver.MdiParent = Me
                GlobalVariables.frmScreenSaver.Show()
            Else
                GlobalVariables.frmScreenSaver.Focus()
                GlobalVariables.frmScreenSaver.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

#Region "Performs exporting the database to MsAccess"
    ''' <summary>
    ''' user clicks the menu mnuExportData
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuExportData_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region

    ''' <summary>
    ''' Closes the application when queryLicense, read as a string, differs from GroupName. The
    ''' timer is stopped before the message box, so the box cannot be shown again by a later tick
    ''' while it is open.
    ''' </summary>
    Private Sub tmrHasBackUp_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If CStr(Util.queryLicense()) <> GroupName Then
                tmrHasBackUp.Enabled = False
                MsgBox("Contact Brightline Software to Reactivate this software.", vbCritical, ProgramTitle)
                Application.Exit()
            End If
        Catch ex As Exception
            ' An error also stops the timer, which ends the licence checks and the usage-time save
            ' at close for the rest of the session.
            tmrHasBackUp.Enabled = False
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub mnuReport_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(GlobalVariables.frmReports) Then
                GlobalVariables.frmReports = New frmReports
                GlobalVariables.frmReports.MdiParent = Me
                GlobalVariables.frmReports.Show()
            Else
                GlobalVariables.frmReports.Focus()
                GlobalVariables.frmReports.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub mnuMaster_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#Region "Configuration, This includes: Current Server, User and Computer."

    Private Sub mnuAddNewUser_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(GlobalVariables.frmControlPanel) Then
                GlobalVariables.frmControlPanel = New frmControlPanel
                GlobalVariables.frmControlPanel.MdiParent = Me
                GlobalVariables.frmControlPanel.Show()
            Else
                GlobalVariables.frmControlPanel.Focus()
                GlobalVariables.frmControlPanel.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

#End Region

    Private Sub mnuBackUp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The Boolean result is ignored here; CreateBackup reports its outcome through its own
            ' message boxes.
            CreateBackup()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub mnuRestore_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            RestoreDatabase()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub mnuRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' This uses the My.Forms default instance, parented to MainFormInstance and not to Me.
            ' Show does not bring an open one forward, so it is activated too.
            My.Forms.frmRegister.MdiParent = MainFormInstance
            My.Forms.frmRegister.Show()
            My.Forms.frmRegister.Activate()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the logout entry before ClearLogin, shows MainFormInstance and then closes this form.
    ''' FormClosed then exits the application only if this form's Name matches
    ''' MainFormInstance.Name.
    ''' </summary>
    Private Sub mnuLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            WriteUserLog(UserLogType.Logout)
            ClearLogin()
            MainFormInstance.Show()
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' The menu items turn white on mouse enter and back to black on leave, so the text stays
    ''' readable on MyRenderer's highlight fill.
    ''' </summary>
    Private Sub mnuCategory_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuCategory.ForeColor = Color.White
    End Sub

    Private Sub mnuCategory_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub mnuCategory_MouseLeave_1(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuCategory.ForeColor = Color.Black
    End Sub

    Private Sub mnuProject_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuProject.ForeColor = Color.White
    End Sub

    Private Sub mnuProject_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuProject.ForeColor = Color.Black
    End Sub

    Private Sub mnuScreenSaver_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuScreenSaver.ForeColor = Color.White
    End Sub

    Private Sub mnuScreenSaver_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuScreenSaver.ForeColor = Color.Black
    End Sub

    Private Sub mnuSalesReceipts_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuSalesReceipts.ForeColor = Color.White
    End Sub

    Private Sub mnuSalesReceipts_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuSalesReceipts.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' user clicks the menu mnuUsers
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuUsers_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' user menu effect enter event to menu mnuUsers
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuUsers_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuUsers.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' user menu effect leave event to menu mnuUsers
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuUsers_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuUsers.ForeColor = Color.Black
    End Sub

    Private Sub mnuConfigure_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' user menu effect enter event to menu mnuConfigure
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuConfigure_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuConfigure.ForeColor = Color.White
    End Sub

    Private Sub mnuConfigure_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuConfigure.ForeColor = Color.Black
    End Sub

    Private Sub mnuAddNewUser_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuAddNewUser.ForeColor = Color.White
    End Sub

    Private Sub mnuRegister_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuRegister.ForeColor = Color.White
    End Sub

    Private Sub mnuRegister_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuRegister.ForeColor = Color.Black
    End Sub

    Private Sub mnuUserManual_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuUserManual.ForeColor = Color.White
    End Sub

    Private Sub mnuUserManual_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuUserManual.ForeColor = Color.Black
    End Sub

    Private Sub mnuHelpHotline_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Cursor = Cursors.WaitCursor
        OpenWithDefaultProgram("http://www.vendor-site.example/wp-content/uploads/2013/08/Online-User-Manual.pdf")
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub mnuHelpHotline_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuHelpHotline.ForeColor = Color.White
    End Sub

    Private Sub mnuHelpHotline_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuHelpHotline.ForeColor = Color.Black
    End Sub

    Private Sub mnuAddNewUser_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuAddNewUser.ForeColor = Color.Black
    End Sub

    Private Sub mnuFirewall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub mnuBackUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuBackUp.ForeColor = Color.White
    End Sub

    Private Sub mnuBackUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuBackUp.ForeColor = Color.Black
    End Sub

    Private Sub mnuRestore_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuRestore.ForeColor = Color.White
    End Sub

    Private Sub mnuRestore_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mnuRestore.ForeColor = Color.Black
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#Region "Renderer"
    ''' <summary>
    ''' Paints the background of each menu item: a solid fill in the fixed highlight colour when the
    ''' item is selected, and an empty colour otherwise.
    ''' </summary>
    Private Class MyRenderer
        Inherits ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)

            ' Item rendering uses coordinates local to the item, so the rectangle starts at (0,0)
            ' and covers the item's full size.
            Dim bounds = New Rectangle(Point.Empty, e.Item.Size)
            Dim highlightColor = Color.Empty
            highlightColor = Color.FromArgb(115, 32, 164)

            ' Color.Empty is fully transparent, so an unselected item gets no visible fill and the
            ' strip's own background shows through.
            Dim fillColor = CType(IIf(e.Item.Selected, highlightColor, Color.Empty), Color)
            Using fillBrush = New SolidBrush(fillColor)
                e.Graphics.FillRectangle(fillBrush, bounds)
            End Using

        End Sub
    End Class
#End Region
End Class
