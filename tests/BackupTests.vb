Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' ADMIN > Configuration > BackUp and Restore in the main window, and the backup question when it
''' closes. Backups go to a fresh temp folder; the folder setting, the test database and the
''' pictures are put back afterwards. Application.Exit (restore, close) leaves a quit message that
''' ends the next modal box at once, so DoEvents runs after it.
''' </summary>
Public Class BackupTests
    ''' <summary>
    ''' The folder of the assembly holding frmMain; the database file and the catalogue are resolved
    ''' under it, so these tests change files in the program's own folder and put them back
    ''' afterwards.
    ''' </summary>
    Private Shared ReadOnly AppPath As String = Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
    ''' <summary>
    ''' Reached by name, and their members are used only through reflection; Invoke(Nothing, ...)
    ''' and SetValue(Nothing, ...) treat MainFormInstance, SetBackupPath and GetBackupPath as shared
    ''' members.
    ''' </summary>
    Private Shared ReadOnly Globals As Type = GetType(frmMain).Assembly.GetType("Modules.GlobalVariables")
    Private Shared ReadOnly CommonModule As Type = GetType(frmMain).Assembly.GetType("Modules.modCommon")
    Private ReadOnly catalog As String = Path.Combine(AppPath, "Resources", "Catalog")
    ''' <summary>
    ''' The first test expects this file in the archive as
    ''' Resources/Catalog/Categories/9001/backup.png, so archive entries are named relative to
    ''' AppPath; WithPicture deletes the whole 9001 folder afterwards.
    ''' </summary>
    Private ReadOnly picture As String = Path.Combine(catalog, "Categories", "9001", "backup.png")
    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own folder; the "N"
    ''' format writes the Guid as 32 hex digits without hyphens.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "backup-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Writes tblSettings row 3 and passes the same value to SetBackupPath, so the stored row and
    ''' the module's value agree; the first test checks both of them.
    ''' </summary>
    Private Shared Sub SetFolder(ByVal value As String)
        clsDataStore.Access.FillStatementWithParameters("UPDATE tblSettings SET SettingValue = @p0, IsEnabled = 0 WHERE SettingID = 3", value)
        CommonModule.GetMethod("SetBackupPath").Invoke(Nothing, {value})
    End Sub

    ''' <summary>
    ''' Appending "" turns a Nothing result into "", so an empty or missing setting compares equal
    ''' to "".
    ''' </summary>
    Private Shared Function Setting(ByVal id As Integer) As String
        Return clsDataStore.Access.GetSingleValue("SELECT SettingValue FROM tblSettings WHERE SettingID = " & id) & ""
    End Function

    ''' <summary>
    ''' Searches subfolders because the archive is written into a subfolder of the backup folder,
    ''' whose name the first test checks.
    ''' </summary>
    Private Function Archives() As String()
        Return Directory.GetFiles(folder, "CatalogBackup_*.zip", SearchOption.AllDirectories)
    End Function

    Private Shared Function Opened() As frmMain
        ' MainFormInstance is set before Show so code that looks up the main window during load,
        ' restore or close finds this form; DoEvents lets the load work run before the test goes
        ' on.
        Dim main As New frmMain
        Globals.GetField("MainFormInstance").SetValue(Nothing, main)
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Runs the test with a picture in the catalogue and the backup folder setting set to value
    ''' (the fresh temp folder when Nothing), then clears them.
    ''' </summary>
    Private Sub WithPicture(ByVal value As String, ByVal test As Action)
        Directory.CreateDirectory(folder)
        Directory.CreateDirectory(Path.GetDirectoryName(picture))
        File.WriteAllText(picture, "picture")
        ' Nothing selects the temp folder, so the backup runs without asking; "" leaves the
        ' setting empty, so the menu must ask for a folder first.
        SetFolder(If(value, folder))
        Try
            test()
        Finally
            ' Row 3 is emptied first so the next test starts without a stored folder even if a
            ' later delete throws; Directory.Delete(folder) throws if the test removed the folder.
            SetFolder("")
            Globals.GetField("MainFormInstance").SetValue(Nothing, Nothing)
            If Directory.Exists(Path.GetDirectoryName(picture)) Then Directory.Delete(Path.GetDirectoryName(picture), True)
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub BackUpWithoutFolderAsksForOneStoresItAndWritesTheArchive()
        WithPicture("",
            Sub()
                Using main As New frmMain
                    ' Answering is the outer call, so its timer already ticks when the first box
                    ' appears and answers it Yes; Choosing then types folder into the dialog, and
                    ' the last box text reports the result.
                    Dim texts = Answering(DialogResult.Yes, Sub() Choosing(folder, Sub() Invoke(main, "mnuBackUp_Click")))
                    Assert.StartsWith("Backup completed successfully: ", texts.Last())
                End Using
                Assert.Equal(folder, Setting(3))
                Assert.Equal(folder, CommonModule.GetMethod("GetBackupPath").Invoke(Nothing, Nothing))
                Dim zip As String = Archives().Single()
                ' The archive's parent folder name must be two digits, an underscore and four
                ' digits.
                Assert.Matches("^\d\d_\d{4}$", Path.GetFileName(Path.GetDirectoryName(zip)))
                Using archive As New ZipFile(zip)
                    Dim names = archive.Cast(Of ZipEntry).Select(Function(entry) entry.Name).ToList()
                    Assert.Contains("db/catalog.mdf", names)
                    Assert.Contains("Resources/Catalog/Categories/9001/backup.png", names)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BackUpWithCancelledFolderChoiceIsRefused()
        WithPicture("",
            Sub()
                Using main As New frmMain
                    ' Nothing makes Choosing press the dialog's cancel button, after which the
                    ' setting must still be "" and no archive may exist.
                    Dim texts = Answering(DialogResult.Yes, Sub() Choosing(Nothing, Sub() Invoke(main, "mnuBackUp_Click")))
                    Assert.Equal("No folder was selected.", texts.Last())
                End Using
                Assert.Equal("", Setting(3))
                Assert.Empty(Archives())
            End Sub)
    End Sub

    ''' <summary>
    ''' Also on a fresh program, whose catalogue folder does not exist until a picture is stored.
    ''' </summary>
    <Fact>
    Public Sub BackUpWithFolderSetWritesTheArchiveStraightAway()
        WithPicture(Nothing,
            Sub()
                ' Moving the catalogue aside, together with the picture WithPicture wrote, leaves
                ' no catalogue folder; the backup must still finish with a single box.
                Directory.Move(catalog, catalog & ".aside")
                Try
                    Using main As New frmMain
                        Dim texts = Answering(DialogResult.OK, Sub() Invoke(main, "mnuBackUp_Click"))
                        Assert.StartsWith("Backup completed successfully: ", texts.Single())
                    End Using
                    Assert.Single(Archives())
                Finally
                    ' Whatever the backup created at the catalogue path is removed first, because
                    ' Directory.Move fails when its target already exists.
                    If Directory.Exists(catalog) Then Directory.Delete(catalog, True)
                    Directory.Move(catalog & ".aside", catalog)
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The restore must also work where the catalogue folder is missing (a new installation).
    ''' </summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub RestorePutsBackTheArchivedDataAndPicturesAndClosesTheProgram(ByVal keepCatalogue As Boolean)
        Dim db As String = Path.Combine(AppPath, "db", "catalog.mdf")
        ' The database file is copied out because the restore replaces it; the Finally block
        ' copies it back.
        Dim saved As String = Path.GetTempFileName()
        Dim later As String = Path.Combine(catalog, "Products", "9002", "later.png")
        ' A leftover in CatalogRestoreTemp, the temp folder the restore extracts into; its
        ' Products/9003 folder must not reach the catalogue.
        Dim stale As String = Path.Combine(Path.GetTempPath(), "CatalogRestoreTemp", "Resources", "Catalog", "Products", "9003", "stale.png")
        File.Copy(db, saved, True)
        WithPicture(Nothing,
            Sub()
                Try
                    ' Registered as MainFormInstance, so the close that follows a restore disposes
                    ' this form, which is checked at the end.
                    Dim main As frmMain = Opened()
                    Answering(DialogResult.OK, Sub() Invoke(main, "mnuBackUp_Click"))
                    clsDataStore.Access.FillStatementWithParameters("INSERT INTO tbl_Category (Category_Desc, Category_img, Category_Active) VALUES (@p0, '', 1)", "Added after backup 9002")
                    Directory.CreateDirectory(Path.GetDirectoryName(later))
                    File.WriteAllText(later, "later")
                    File.Delete(picture)
                    ' With keepCatalogue False the whole catalogue folder is gone, so the restore
                    ' must create it.
                    If Not keepCatalogue Then Directory.Delete(catalog, True)
                    Directory.CreateDirectory(Path.GetDirectoryName(stale))
                    File.WriteAllText(stale, "left by a failed restore")

                    Dim texts = Answering(DialogResult.OK, Sub() Choosing(Archives().Single(), Sub() Invoke(main, "mnuRestore_Click")))

                    Assert.Equal({"Database restored successfully. The application will now close, please run it again."}, texts)
                    ' Zero rows shows the database file was replaced by the archived copy, not
                    ' merged with the current data.
                    Assert.Equal(0, CInt(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM tbl_Category WHERE Category_Desc = 'Added after backup 9002'")))
                    Assert.Equal("1", Setting(5))
                    Assert.True(File.Exists(picture))
                    ' later.png did not exist at backup time, so its absence shows the catalogue
                    ' was replaced rather than merged.
                    Assert.False(File.Exists(later))
                    Assert.False(Directory.Exists(Path.Combine(catalog, "Products", "9003")))
                    Assert.True(main.IsDisposed)
                Finally
                    File.Copy(saved, db, True)
                    File.Delete(saved)
                    ' Removes the folders this test may have left in the catalogue; the picture's
                    ' folder and the backup folder go in WithPicture.
                    For Each leftover In {Path.GetDirectoryName(later), Path.Combine(catalog, "Products", "9003")}
                        If Directory.Exists(leftover) Then Directory.Delete(leftover, True)
                    Next
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub RestoreOfAnArchiveWithoutDatabaseChangesNothing()
        WithPicture(Nothing,
            Sub()
                ' Named to match the CatalogBackup_*.zip pattern; it holds one picture entry and
                ' no db/catalog.mdf.
                Dim zip As String = Path.Combine(folder, "CatalogBackup_other.zip")
                Using archive As ZipFile = ZipFile.Create(zip)
                    archive.BeginUpdate()
                    archive.Add(picture, "Resources/Catalog/Products/9003/other.png")
                    archive.CommitUpdate()
                End Using
                Using main As New frmMain
                    ' Without a database in the archive, the restore shows exactly one box and
                    ' must leave the picture, the catalogue and row 5 as they were.
                    Assert.Single(Answering(DialogResult.OK, Sub() Choosing(zip, Sub() Invoke(main, "mnuRestore_Click"))))
                End Using
                Assert.True(File.Exists(picture))
                Assert.False(Directory.Exists(Path.Combine(catalog, "Products", "9003")))
                Assert.Equal("0", Setting(5))
                ' Delete throws if CatalogRestoreTemp is missing, so the test also requires that
                ' the restore extracted the archive there.
                Directory.Delete(Path.Combine(Path.GetTempPath(), "CatalogRestoreTemp"), True)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowOffersABackup()
        WithPicture(Nothing,
            Sub()
                Dim main As frmMain = Opened()
                ' Yes answers the backup question; after DoEvents exactly one archive must exist.
                Dim texts = Answering(DialogResult.Yes, Sub() main.Close())
                Application.DoEvents()
                Assert.Contains("Do you want to back up the database?", texts)
                Assert.Single(Archives())
            End Sub)
    End Sub
End Class
