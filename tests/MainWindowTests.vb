Imports System.IO
Imports Modules

''' <summary>
''' The supervisor's main window and its menus, the configuration screen (ADMIN > Users > Create
''' New User), registration and the five-minute licence check. Web pages open through a recording
''' xdg-open put first on PATH.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the recording xdg-open script and its "opened" log; unique per test instance.
    ''' </summary>
    Private ReadOnly m_Dir As String = Path.Combine(Path.GetTempPath(), "main-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Kept so Dispose can restore PATH exactly.
    ''' </summary>
    Private ReadOnly m_Path As String = Environment.GetEnvironmentVariable("PATH")
    Private ReadOnly m_Main As New frmMain

    Public Sub New()
        Directory.CreateDirectory(m_Dir)
        ' The script appends its first argument as one line to m_Dir/opened; vbLf line endings
        ' keep the shebang line readable by the shell.
        File.WriteAllText(Path.Combine(m_Dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & m_Dir & "/opened""" & vbLf)
        ' The script must be executable before anything runs it; WaitForExit makes sure chmod has
        ' finished.
        Process.Start("chmod", "+x " & Path.Combine(m_Dir, "xdg-open")).WaitForExit()
        ' m_Dir comes first, so a lookup of xdg-open on PATH finds the recording script before any
        ' system one.
        Environment.SetEnvironmentVariable("PATH", m_Dir & ":" & m_Path)
        ' Profile id 1 is the user whose object location the tests expect to change.
        giUserProfileId = 1
        ' Registered before Show, as the program's own start would, so handlers that reach the
        ' main window through MainFormInstance find this form.
        MainFormInstance = m_Main
        m_Main.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Disposing raises no close events, so the form slots the screens clear on closing are cleared
    ''' here; the settings the tests change are put back.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose on an already disposed form (after the exit tests) does nothing further.
        m_Main.Dispose()
        MainFormInstance = Nothing
        GlobalVariables.frmCategory = Nothing
        GlobalVariables.frmProduct = Nothing
        GlobalVariables.frmScreenSaver = Nothing
        GlobalVariables.frmReports = Nothing
        GlobalVariables.frmControlPanel = Nothing
        giUserProfileId = 0
        ' Resets all profile rows at once: VATREGNUM back to '$' for row 2 and '' for the others,
        ' CRUCATLOC '' everywhere.
        clsDataStore.Access.UpdateStatement("UPDATE SM_USER_PROFILE SET VATREGNUM = CASE NO_ACTIVE_SCHEMA WHEN 2 THEN '$' ELSE '' END, CRUCATLOC = ''")
        clsDataStore.Access.UpdateStatement("UPDATE tblSettings SET SettingValue = '1' WHERE SettingID = 4")
        Currency = "$"
        gobjUserSettings.SetCatalogLocation("")
        ' Reset to 0 because the licence test sets it to 1 or 2; GroupName is recomputed only
        ' after this reset.
        HAdNOVKRr7iJxLMTPX.PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 0
        GroupName = GetGroupDescription()
        Environment.SetEnvironmentVariable("PATH", m_Path)
        Directory.Delete(m_Dir, True)
    End Sub

    ''' <summary>
    ''' Polls up to 50 times, 100 ms apart (about 5 s), until the log has count lines; returns
    ''' whatever is there, or an empty array when the script never ran.
    ''' </summary>
    Private Function WebPages(ByVal count As Integer) As String()
        Dim file As String = Path.Combine(m_Dir, "opened")
        For i As Integer = 1 To 50
            If IO.File.Exists(file) AndAlso IO.File.ReadAllLines(file).Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), New String() {})
    End Function

    Private Function Children(ByVal kind As Type) As Form()
        ' IsInstanceOfType also matches subclasses of kind.
        Return m_Main.MdiChildren.Where(Function(f) kind.IsInstanceOfType(f)).ToArray()
    End Function

    Private Shared Function Profile(ByVal column As String, ByVal where As String) As String
        ' Column and condition are concatenated into the SQL; appending "" turns a Nothing result
        ' into "".
        Return clsDataStore.Access.GetSingleValue("SELECT " & column & " FROM SM_USER_PROFILE WHERE " & where) & ""
    End Function

    ''' <summary>
    ''' The menu handler stores the screen in GlobalVariables.frmControlPanel, which is returned
    ''' here; Dispose clears that slot.
    ''' </summary>
    Private Function ControlPanel() As frmControlPanel
        Invoke(m_Main, "mnuAddNewUser_Click")
        Return GlobalVariables.frmControlPanel
    End Function

    <Fact>
    Public Sub MainWindowFillsTheScreenWithItsMenus()
        Assert.Equal(My.Computer.Screen.Bounds.Size, m_Main.Size)
        Dim menu As MenuStrip = Member(m_Main, "MainMenu")
        ' Only visible top-level items count, in menu order.
        Assert.Equal({"MASTER", "Re&ports", "ADMIN", "HELP", "E&xit"}, menu.Items.Cast(Of ToolStripItem).Where(Function(i) i.Visible).Select(Function(i) i.Text))
        Assert.Equal({"Item &Category", "I&tem Master", "Screen S&aver"}, CType(menu.Items(0), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
    End Sub

    ''' <summary>
    ''' Each screen is opened, another one put in front of it, and the menu clicked again.
    ''' </summary>
    <Theory>
    <InlineData("mnuCategory_Click", GetType(frmCategory))>
    <InlineData("mnuProduct_Click", GetType(frmProduct))>
    <InlineData("mnuScreenSaver_Click", GetType(frmScreenSaver))>
    <InlineData("mnuReport_Click", GetType(frmReports))>
    <InlineData("mnuAddNewUser_Click", GetType(frmControlPanel))>
    <InlineData("mnuRegister_Click", GetType(frmRegister))>
    Public Sub EachMenuOpensItsScreenOnceAndASecondClickBringsItForward(ByVal handler As String, ByVal kind As Type)
        Answering(DialogResult.OK, Sub()
                                       Invoke(m_Main, handler)
                                       ' A different screen is put in front between the two
                                       ' clicks: Reports, or the screen saver when Reports itself
                                       ' is tested.
                                       Invoke(m_Main, If(kind Is GetType(frmReports), "mnuScreenSaver_Click", "mnuReport_Click"))
                                       Invoke(m_Main, handler)
                                   End Sub)
        ' The second click must reuse the open screen, leaving one child of that type, and make it
        ' the active child.
        Assert.Single(Children(kind))
        Assert.Same(Children(kind)(0), m_Main.ActiveMdiChild)
    End Sub

    <Fact>
    Public Sub HelpAndHotlineOpenTheManual()
        Dim texts = Answering(DialogResult.OK, Sub()
                                                   ' Neither menu may show a box; both must hand the
                                                   ' manual's address to xdg-open.
                                                   Invoke(m_Main, "mnuUserManual_Click")
                                                   Invoke(m_Main, "mnuHelpHotline_Click")
                                               End Sub)
        Assert.Empty(texts)
        Dim pages As String() = WebPages(2)
        Assert.Equal(2, pages.Length)
        Assert.All(pages, Sub(p) Assert.EndsWith("/Online-User-Manual.pdf", p))
    End Sub

    ''' <summary>
    ''' The backup reminder (tblSettings row 4) decides whether Exit asks; either way the program closes.
    ''' </summary>
    <Theory, InlineData("1", True), InlineData("0", False)>
    Public Sub ExitAsksAboutABackupWhenTheReminderIsSet(ByVal reminder As String, ByVal asks As Boolean)
        ' Row 4 holds the backup reminder; every box is answered No, so no backup is written.
        clsDataStore.Access.FillStatementWithParameters("UPDATE tblSettings SET SettingValue = @p0 WHERE SettingID = 4", reminder)
        Dim texts = Answering(DialogResult.No, Sub() Invoke(m_Main, "mnuMaximizeForm_Click"))
        Assert.Equal(asks, texts.Contains("Do you want to back up the database?"))
        ' The window closes whichever answer the reminder branch took, and the global is cleared.
        Assert.True(m_Main.IsDisposed)
        Assert.Null(MainFormInstance)
    End Sub

    <Fact>
    Public Sub CurrencyIsStoredAndShownAgain()
        ' The euro sign, U+20AC.
        Dim euro As String = ChrW(&H20AC)
        Dim panel As frmControlPanel = ControlPanel()
        CType(Member(panel, "cmbCurrencyDetails"), ComboBox).SelectedValue = euro
        ' The update stores the currency in profile row 2's VATREGNUM and in Currency.
        Assert.Equal({"Updated Successfully......!"}, Answering(DialogResult.OK, Sub() Invoke(panel, "btnUpdateCurrency_Click")))
        Assert.Equal(euro, Profile("VATREGNUM", "NO_ACTIVE_SCHEMA = 2"))
        Assert.Equal(euro, Currency)
        panel.Close()
        ' A freshly opened screen reads the stored currency back into the combo box.
        Assert.Equal(euro, CType(Member(ControlPanel(), "cmbCurrencyDetails"), ComboBox).Text)
    End Sub

    ''' <summary>
    ''' The folder is browsed to, tested, stored and used for pictures; storing an empty one goes
    ''' back to the default folder.
    ''' </summary>
    <Fact>
    Public Sub CatalogueFolderIsBrowsedTestedAndStored()
        Dim panel As frmControlPanel = ControlPanel()
        Dim folder As TextBox = Member(panel, "txtFolder")
        ' Choosing types m_Dir into the folder dialog and confirms it, filling the text box.
        Choosing(m_Dir, Sub() Invoke(panel, "btnFolderBrowse_Click"))
        Assert.Equal(m_Dir, folder.Text)
        ' A Test.doc of the user's own in the folder is left as it is.
        File.WriteAllText(Path.Combine(m_Dir, "Test.doc"), "my notes")
        ' m_Dir already has content, so testing the folder reports an existing catalogue and must
        ' leave Test.doc untouched.
        Dim texts = Answering(DialogResult.OK, Sub() Invoke(panel, "btnCreateFolder_Click"))
        Assert.Equal({"Catalog already exists in this location. The folders will be created in this location."}, texts)
        Assert.Equal("my notes", File.ReadAllText(Path.Combine(m_Dir, "Test.doc")))
        ' Storing writes the folder to profile row 3 and switches appDMSPath to it at once.
        Answering(DialogResult.OK, Sub() Invoke(panel, "btnUpdate_Click"))
        Assert.Equal(m_Dir, Profile("VATREGNUM", "NO_ACTIVE_SCHEMA = 3"))
        Assert.Equal(m_Dir, clsProjectSettings.appDMSPath)
        ' An empty folder switches appDMSPath back to Resources\Catalog under the program folder.
        folder.Text = ""
        Answering(DialogResult.OK, Sub() Invoke(panel, "btnUpdate_Click"))
        Assert.Equal(Path.Combine(AppPath, "Resources", "Catalog"), clsProjectSettings.appDMSPath)
    End Sub

    <Fact>
    Public Sub TestingAMissingFolderIsRefused()
        Dim panel As frmControlPanel = ControlPanel()
        CType(Member(panel, "txtFolder"), TextBox).Text = Path.Combine(m_Dir, "missing")
        Dim texts = Answering(DialogResult.OK, Sub() Invoke(panel, "btnCreateFolder_Click"))
        Assert.Equal({"Path not found, unable to create folders in the specified location."}, texts)
    End Sub

    ''' <summary>
    ''' The logo is stored in the catalogue folder's ScreenSaver\4 and named in profile row 4 only;
    ''' the picture box opens it from there. Deleting it clears row 4 only.
    ''' </summary>
    <Fact>
    Public Sub LogoIsUploadedShownAndDeleted()
        ' Points the catalogue at m_Dir so the stored logo lands in m_Dir\ScreenSaver\4; Dispose
        ' sets the location back to "".
        gobjUserSettings.SetCatalogLocation(m_Dir)
        Dim source As String = Picture("logo.png")
        Dim stored As String = Path.Combine(m_Dir, "ScreenSaver", "4", "logo.png")
        Dim panel As frmControlPanel = ControlPanel()
        Dim box As PictureBox = Member(panel, "SrcImage")
        ' Choosing answers the file dialog with the source picture; no box may open.
        Assert.Empty(Answering(DialogResult.OK, Sub() Choosing(source, Sub() Invoke(panel, "btnCupload_Click"))))
        Assert.True(File.Exists(stored))
        Assert.Equal("logo.png", Profile("VATREGNUM", "NO_ACTIVE_SCHEMA = 4"))
        ' The picture box loads the copy in the catalogue folder, not the source file.
        Assert.Equal(stored, box.ImageLocation)
        Assert.Equal(New Drawing.Size(4, 3), box.Image.Size)

        Answering(DialogResult.OK, Sub() Invoke(panel, "btnCdelete_Click"))
        Assert.False(File.Exists(stored))
        Assert.Equal("", Profile("VATREGNUM", "NO_ACTIVE_SCHEMA = 4"))
        ' Rows 2 and 3 must keep their values after deleting the logo.
        Assert.Equal("$", Profile("VATREGNUM", "NO_ACTIVE_SCHEMA = 2"))
        Assert.Equal("", Profile("VATREGNUM", "NO_ACTIVE_SCHEMA = 3"))
        Assert.Equal("", box.ImageLocation)
    End Sub

    <Fact>
    Public Sub DeletingTheBuiltInPictureIsRefused()
        ' A fresh screen has no uploaded logo, so deleting is refused with a two-line message.
        Dim texts = Answering(DialogResult.OK, Sub() Invoke(ControlPanel(), "btnCdelete_Click"))
        Assert.Equal({"The image has not been uploaded yet." & vbCrLf & "It is not valid to delete the currently displayed image."}, texts)
    End Sub

    <Fact>
    Public Sub ObjectLocationIsStoredForTheSignedInUser()
        Dim panel As frmControlPanel = ControlPanel()
        CType(Member(panel, "txtObjectlocation"), TextBox).Text = "vault 7"
        Assert.Equal({"Updated Successfully......!"}, Answering(DialogResult.OK, Sub() Invoke(panel, "btnObjectlocation_Click")))
        ' Only the signed-in user's row (USERPROID 1, set in the constructor) gets the location.
        Assert.Equal("vault 7", Profile("CRUCATLOC", "USERPROID = 1"))
        Assert.Equal("", Profile("CRUCATLOC", "USERPROID = 2"))
    End Sub

    ''' <summary>
    ''' The licensing stand-in accepts no key, so registering leaves the program a trial.
    ''' </summary>
    <Theory>
    <InlineData("ORD-1", "KEY-1", "The order number or license key is not valid. The program stays a trial version.")>
    <InlineData("ORD-1", " ", "Please enter the order number and the license key.")>
    Public Sub RegisterHandsTheEntryToTheLicensingLibrary(ByVal order As String, ByVal key As String, ByVal message As String)
        ' Opened through the menu as an MDI child, found again below with Children.
        Invoke(m_Main, "mnuRegister_Click")
        Dim register As frmRegister = Children(GetType(frmRegister)).Single()
        register.txtOrderNumber.Text = order
        register.txtLicenseKey.Text = key
        Assert.Equal({message}, Answering(DialogResult.OK, Sub() Invoke(register, "btnRegister_Click")))
        Assert.False(register.IsDisposed)
        ' The form stays open and c_licenseStatus stays 0 for both a refused key and a blank key.
        Assert.Equal(0, c_licenseStatus)
    End Sub

    ''' <summary>
    ''' The check compares the licence read now with the one read at the start (GroupName); the
    ''' licensing stand-in refuses every licence, so the test sets the level itself.
    ''' </summary>
    <Theory, InlineData(False), InlineData(True)>
    Public Sub LicenceCheckClosesTheProgramOnlyWhenTheLicenceChanged(ByVal changed As Boolean)
        ' Read before the tick, because the tick may dispose the main window.
        Dim timer As Timer = Member(m_Main, "tmrHasBackUp")
        ' Set to 1 before CheckLicenseStatus runs; when changed is True it becomes 2 before the
        ' tick, so the tick sees a different value from the one present at that call.
        HAdNOVKRr7iJxLMTPX.PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 1
        CheckLicenseStatus()
        If changed Then HAdNOVKRr7iJxLMTPX.PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 2
        Dim texts = Answering(DialogResult.OK, Sub() Invoke(m_Main, "tmrHasBackUp_Tick"))
        Assert.Equal(changed, texts.Count = 1)
        Assert.Equal(changed, m_Main.IsDisposed)
        ' The timer keeps running when nothing changed and is stopped when the program closes.
        Assert.Equal(Not changed, timer.Enabled)
    End Sub
End Class
