Imports System.IO
Imports System.Reflection
Imports Modules

''' <summary>
''' The program's start as a new user meets it: the trial screen, "login as", the login and the
''' first-run wizard.
''' </summary>
Public Class StartTests
    Implements IDisposable

    ''' <summary>An empty folder: a data directory without the data file.</summary>
    Private ReadOnly m_Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "start-" & Guid.NewGuid().ToString("N"))).FullName

    ''' <summary>
    ''' Closes what a test left open (the wizard first: closing it shows "login as" again),
    ''' answering No to what closing asks.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For i As Integer = 1 To 3
            Answering(DialogResult.No, Sub()
                                           For Each f As Form In Application.OpenForms.Cast(Of Form).OrderBy(Function(x) Not TypeOf x Is frmWizard).ToList()
                                               f.Close()
                                           Next
                                           Application.DoEvents()
                                       End Sub)
        Next
        Directory.Delete(m_Dir)
        ClearLogin()
    End Sub

    ''' <summary>
    ''' Runs the action and returns the texts of the message boxes it showed (answered OK), so that
    ''' an unexpected box fails the test instead of waiting for a user.
    ''' </summary>
    Private Shared Function Boxes(ByVal action As Action) As List(Of String)
        Return Answering(DialogResult.OK, action)
    End Function

    Private Shared Function Ctl(ByVal form As Form, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(form)
    End Function

    Private Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault()
    End Function

    Private Shared Function Sql(ByVal query As String, ParamArray values() As Object) As DataTable
        Return clsDataStore.Access.FillStatementWithParameters(query, values)
    End Function

    <Fact>
    Public Sub StartOpensTheTrialScreenWhileTheLicenceRefuses()
        Dim app As Object = Activator.CreateInstance(GetType(frmMain).Assembly.GetType("My.MyApplication"), True)
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim first As Form = app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        Assert.IsType(Of frmTrialSplash)(first)
        Assert.Equal("Trial", GetGroupDescription())
        first.Dispose()
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub WelcomeSplashOpensTheLoginAfterItsTimerOnlyWithTheDataFile(ByVal dataFile As Boolean)
        Dim old As String = sDataDirectory
        If Not dataFile Then sDataDirectory = m_Dir & Path.DirectorySeparatorChar
        Currency = ""
        GlobalVariables.frmLogin = Nothing
        Try
            Dim splash As New frmWelcomeSplash
            splash.Show()
            Assert.Empty(Boxes(Sub()
                                   Dim sw As Stopwatch = Stopwatch.StartNew()
                                   Do While sw.ElapsedMilliseconds < 1000
                                       Application.DoEvents()
                                       Threading.Thread.Sleep(20)
                                   Loop
                               End Sub))
            Assert.Equal(dataFile, GlobalVariables.frmLogin IsNot Nothing AndAlso GlobalVariables.frmLogin.Visible)
            Assert.Equal(If(dataFile, "$", ""), Currency)
            Assert.True(splash.IsDisposed)
        Finally
            sDataDirectory = old
        End Try
    End Sub

    ''' <summary>
    ''' OK counts both sign-in tables: with none at all the modal wizard opens (closed here as it
    ''' appears), which returns to "login as"; otherwise "login as" opens straight away.
    ''' </summary>
    <Theory, InlineData(True), InlineData(False)>
    Public Sub TrialOkOpensTheWizardOnlyWithoutAnySignIn(ByVal signIns As Boolean)
        Dim users As DataTable = Sql("SELECT ID, UserName, Password FROM CredentialsUsers")
        Dim supervisors As DataTable = Sql("SELECT ID, UserName, Password FROM CredentialsSuperVisors")
        If Not signIns Then Sql("DELETE FROM CredentialsUsers") : Sql("DELETE FROM CredentialsSuperVisors")
        Try
            Dim trial As New frmTrialSplash, wizard As Boolean = False
            trial.Show()
            Using timer As New Timer With {.Interval = 100}
                AddHandler timer.Tick, Sub()
                                           For Each w As frmWizard In Application.OpenForms.OfType(Of frmWizard).ToList()
                                               wizard = True
                                               w.Close()
                                           Next
                                       End Sub
                timer.Start()
                Assert.Empty(Boxes(Sub() Invoke(trial, "btnLogin_Click")))
            End Using
            Assert.Equal(Not signIns, wizard)
            Assert.True(trial.IsDisposed)
            Assert.True(Opened(Of frmLoginAs)().Visible)
            Assert.Equal(0, c_licenseStatus)
        Finally
            If Not signIns Then
                For Each row As DataRow In users.Rows
                    Sql("INSERT INTO CredentialsUsers (ID, UserName, Password) VALUES (@p0, @p1, @p2)", row.ItemArray)
                Next
                For Each row As DataRow In supervisors.Rows
                    Sql("INSERT INTO CredentialsSuperVisors (ID, UserName, Password) VALUES (@p0, @p1, @p2)", row.ItemArray)
                Next
            End If
        End Try
    End Sub

    <Fact>
    Public Sub TrialRegisterPictureOpensRegistration()
        Dim trial As New frmTrialSplash
        trial.Show()
        Assert.Empty(Boxes(Sub() Invoke(trial, "lblAppTagLine_Click")))
        Assert.True(Opened(Of frmRegister)().Visible)
    End Sub

    ''' <summary>
    ''' X clears the sign-in and closes the program. (The web page a trial opens on its way out
    ''' fails under Mono 6.8, whose shell start opens no address; its message is answered.)
    ''' </summary>
    <Fact>
    Public Sub TrialExitClearsTheSignInAndClosesTheProgram()
        giUserProfileId = 1
        Dim trial As New frmTrialSplash
        trial.Show()
        Boxes(Sub() Invoke(trial, "btnRegister_Click"))
        Assert.True(trial.IsDisposed)
        Assert.Equal(0, giUserProfileId)
    End Sub

    <Theory, InlineData("PictureBox1_Click", "Supervisor Login"), InlineData("PictureBox2_Click", "Catalog Staff Login")>
    Public Sub LoginAsOpensTheLoginInThatMode(ByVal handler As String, ByVal title As String)
        Dim loginAs As New frmLoginAs
        loginAs.Show()
        Assert.Empty(Boxes(Sub() Invoke(loginAs, handler)))
        Dim login As frmLogin = Opened(Of frmLogin)()
        Assert.True(login.Visible)
        Assert.Equal(title, CType(Ctl(login, "lblTitle"), Label).Text)
        Assert.True(loginAs.IsDisposed)
    End Sub

    <Fact>
    Public Sub LoginAsCloseEndsTheSessionAndTheProgram()
        giUserProfileId = 1
        Dim loginAs As New frmLoginAs
        loginAs.Show()
        Assert.Empty(Boxes(Sub() Invoke(loginAs, "btnClose_Click")))
        Assert.Equal(0, giUserProfileId)
        Assert.Empty(Application.OpenForms)
    End Sub

    Private Shared Function Login(ByVal mode As Integer, ByVal name As String, ByVal password As String) As frmLogin
        Dim form As New frmLogin
        form.Show()
        form.fnLoginUser(mode)
        CType(Ctl(form, "txtUserName"), TextBox).Text = name
        CType(Ctl(form, "txtPassword"), TextBox).Text = password
        Return form
    End Function

    <Theory, InlineData(0, "admin", "admin", GetType(frmMain)), InlineData(1, "user", "user", GetType(frmUserSplash))>
    Public Sub LoginOpensTheMainWindowOrTheKiosk(ByVal mode As Integer, ByVal name As String, ByVal password As String, ByVal opens As Type)
        Dim form As frmLogin = Login(mode, name, password)
        Assert.Empty(Boxes(Sub() Invoke(form, "btnLogin_Click")))
        Dim shown As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType() Is opens)
        Assert.True(shown.Visible)
        Assert.True(form.IsDisposed)
        Assert.Equal(1, giUserProfileId)
        If mode = 0 Then Assert.Equal("Cashier from Trial - Unregistered", shown.Text)
    End Sub

    ''' <summary>
    ''' A wrong password, an empty name, or a supervisor signing in as catalogue staff: one
    ''' message, nobody signed in, nothing else open.
    ''' </summary>
    <Theory, InlineData(0, "admin", "wrong"), InlineData(0, "", "admin"), InlineData(1, "admin", "admin")>
    Public Sub LoginRefusesAWrongEntryAndOpensNothing(ByVal mode As Integer, ByVal name As String, ByVal password As String)
        Dim form As frmLogin = Login(mode, name, password)
        Assert.Single(Boxes(Sub() Invoke(form, "btnLogin_Click")))
        Assert.Equal({form}, Application.OpenForms.Cast(Of Form).ToArray())
        Assert.Equal(0, gGroupID)
    End Sub

    Private Shared Function Saved(ByVal table As String, ByVal id As String, ByVal after As Long) As Long
        Return CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM " & table & " WHERE " & id & " > " & after))
    End Function

    Private Shared Function LastId(ByVal table As String, ByVal id As String) As Long
        Return CLng(clsDataStore.Access.GetSingleValue("SELECT ISNULL(MAX(" & id & "), 0) FROM " & table))
    End Function

    ''' <summary>
    ''' Runs a wizard test, then deletes the profile names and types it saved.
    ''' </summary>
    Private Shared Sub WithWizard(ByVal test As Action(Of frmWizard, Long, Long))
        Dim names As Long = LastId("Client_Profile_Tbl", "Profile_Id"), types As Long = LastId("Client_Profile_Type_Tbl", "Profile_Type_Id")
        Dim wizard As New frmWizard
        wizard.Show()
        Try
            test(wizard, names, types)
        Finally
            Sql("DELETE FROM Client_Profile_Tbl WHERE Profile_Id > @p0", names)
            Sql("DELETE FROM Client_Profile_Type_Tbl WHERE Profile_Type_Id > @p0", types)
        End Try
    End Sub

    ''' <summary>
    ''' Clicks a wizard button as the user does (only a shown button takes the click) and returns
    ''' the message boxes it showed.
    ''' </summary>
    Private Shared Function Click(ByVal form As Form, ByVal button As String, Optional ByVal times As Integer = 1) As List(Of String)
        Return Boxes(Sub()
                         For i As Integer = 1 To times
                             CType(Ctl(form, button), Button).PerformClick()
                             Application.DoEvents()
                         Next
                     End Sub)
    End Function

    <Fact>
    Public Sub WizardWalksThePagesAndFinishSavesTheSuggestionsThenReturnsToTheLogin()
        WithWizard(Sub(wizard, names, types)
                       Dim pages As TabControl = Ctl(wizard, "tcWizards")
                       Click(wizard, "btnOK")
                       CType(Ctl(wizard, "cbLocation"), ComboBox).SelectedIndex = 0
                       Click(wizard, "btnOK")
                       Assert.Same(Ctl(wizard, "tpClients"), pages.SelectedTab)
                       Click(wizard, "btnFinish")
                       Assert.Same(Ctl(wizard, "tpAccount"), pages.SelectedTab)
                       Click(wizard, "btnOK", 3)
                       Assert.Same(Ctl(wizard, "tpStartWizard"), pages.SelectedTab)
                       Assert.Empty(Click(wizard, "btnCancel"))
                       Assert.Equal(8, Saved("Client_Profile_Tbl", "Profile_Id", names))
                       Assert.Equal(5, Saved("Client_Profile_Type_Tbl", "Profile_Type_Id", types))
                       Assert.True(wizard.IsDisposed)
                       Assert.True(Opened(Of frmLoginAs)().Visible)
                   End Sub)
    End Sub

    ''' <summary>
    ''' A trial keeps the first 50 name lines and the first 5 type lines; blank lines count.
    ''' </summary>
    <Fact>
    Public Sub WizardFinishKeepsTheTrialCaps()
        WithWizard(Sub(wizard, names, types)
                       Click(wizard, "btnOK", 4)
                       CType(Ctl(wizard, "tbAddress_Product"), TextBox).Lines = Enumerable.Range(1, 60).Select(Function(i) "name" & i).ToArray()
                       CType(Ctl(wizard, "tbAddress_Clients"), TextBox).Lines = {"", "a", "b", "c", "d", "e", "f"}
                       Assert.Empty(Click(wizard, "btnCancel"))
                       Assert.Equal(50, Saved("Client_Profile_Tbl", "Profile_Id", names))
                       Assert.Equal(4, Saved("Client_Profile_Type_Tbl", "Profile_Type_Id", types))
                   End Sub)
    End Sub

    ''' <summary>
    ''' With the types table gone (renamed for the test), the names already inserted are rolled
    ''' back too, and the wizard stays open with the error.
    ''' </summary>
    <Fact>
    Public Sub WizardFinishRollsBackBothListsWhenAnInsertFails()
        WithWizard(Sub(wizard, names, types)
                       Click(wizard, "btnOK", 4)
                       CType(Ctl(wizard, "tbAddress_Product"), TextBox).Lines = {"kept?"}
                       CType(Ctl(wizard, "tbAddress_Clients"), TextBox).Lines = {"fails"}
                       Sql("ALTER TABLE Client_Profile_Type_Tbl RENAME TO Client_Profile_Type_Off")
                       Try
                           Assert.Single(Click(wizard, "btnCancel"))
                       Finally
                           Sql("ALTER TABLE Client_Profile_Type_Off RENAME TO Client_Profile_Type_Tbl")
                       End Try
                       Assert.Equal(0, Saved("Client_Profile_Tbl", "Profile_Id", names))
                       Assert.True(wizard.Visible)
                   End Sub)
    End Sub
End Class
