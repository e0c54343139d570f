' Application-wide state and helpers live here; because a VB Module's members are shared, each
' field exists once for the whole program. The code chooses the home form, opens files or links
' through the shell, and tests text against strings taken by index from
' Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC. fWSK9brtm fills INL373v92 and turns its license type into a
' number in PG2U6WtKmbsYbQEWAW.xywZXKtgfM. qr4caFPdJ compares database counts against limits held
' by PG2U6WtKmbsYbQEWAW. LoadBackupPath and LoadCurrency read settings through clsDataStore.Access
' into private fields behind getter/setter pairs, so each must run before its value is read. Every
' Try block shows the exception message in a box titled with string 48 and does not rethrow.
Imports isimsoftwareKey
Imports System.IO
Imports System.Data.OleDb
Imports ojAgm6SMK9gbcZePLT
Imports HAdNOVKRr7iJxLMTPX
Imports C0umACcCfgPNdHA48Z

Namespace Modules
Module modCommon

    Public Const wluBLcpHr As Integer = 0
    Public Const yTuTP4wHu As Integer = 1

    Public Const cDCHLb4XH As String = "DigitalInteractiveCatalogSoftware"

    ''' <summary>
    ''' Description: Global varaiable keeps all information about licensing for current project
    ''' </summary>
    Public INL373v92 As License

    Public Const zcpGr42yB As String = "DigitalInteractiveCatalogSoftware_DMS"

    Public Const ModuleBranding As String = "Branding"

    Public Const ModuleProduct As String = "Product"

    Public Const ModuleCategory As String = "Category"
    Public Const ModuleScreenSaver As String = "ScreenSaver"


#Region "Environment"


    Public Vg18mr4gX As Object
    ''' <summary>
    ''' SetHomeForm maps each value to a form: MainWindow to frmMain and CategoryBrowser to
    ''' frmBrowseCategory.
    ''' </summary>
    Public Enum HomeScreen
        MainWindow = 0
        CategoryBrowser = 1
    End Enum
    ''' <summary>
    ''' Stays Nothing until SetHomeForm runs. When it is set, it points to the shared default
    ''' instance of a form, not to a new one.
    ''' </summary>
    Public HomeForm As Form

    ''' <summary>
    ''' Uses the default instance and shows it modelessly, so this returns at once. A second call
    ''' reuses the same instance.
    ''' </summary>
    Public Sub ShowWelcomeSplash()
        frmWelcomeSplash.Show()
    End Sub

    ''' <summary>
    ''' InStr returns a 1-based position, or 0 when the text is absent. It also returns 0 when
    ''' charter is Nothing or empty, so such input returns False. The first match ends the checks.
    ''' These four strings are also among the ones vPBF9I7KJ tests.
    ''' </summary>
    Public Function KYyYWjGo5(ByVal charter As String) As Boolean
        If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(0)) > 0 Then Return True
        If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(6)) > 0 Then Return True
        If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(12)) > 0 Then Return True
        If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(18)) > 0 Then Return True

        Return False
    End Function

    ''' <summary>
    ''' The member named by string 24 is invoked on value by late binding as a property get, with
    ''' strings 0 and 42 as its arguments. A wrong member name or argument count therefore fails
    ''' only at run time, and with no Try here the exception reaches the caller.
    ''' </summary>
    Public Function mlDu6kQkp(ByVal value As String) As String
        Return CStr(CallByName(value, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(24), CallType.Get, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(0), Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(42)))
    End Function
    Public Sub itaaw2Q2s()
    End Sub

    ''' <summary>
    ''' The target is cleared first, so a value outside the enum leaves HomeForm as Nothing rather
    ''' than the previous form.
    ''' </summary>
    Public Sub SetHomeForm(ByVal procedure As HomeScreen)
        ' Exceptions are shown and swallowed. If one is raised while a default form instance is
        ' being built, HomeForm stays Nothing and the caller gets no signal.
        Try
            HomeForm = Nothing
            Select Case procedure
                Case HomeScreen.MainWindow
                    HomeForm = frmMain
                Case HomeScreen.CategoryBrowser
                    HomeForm = frmBrowseCategory
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(48))
        End Try
    End Sub
#End Region

#Region "The License Validation"
    Public eJFk8ukAu As String
    Public oyLRGxV5H As String
    Public q1Um72BrO As String

    Public FormBackColor As System.Drawing.Color
    Private yqjvF6Pwa As String
    Private YRAWOr0qM As String
    Private EPxrAQFAb As String
    Private xUs0a5QpY As String

    ''' <summary>
    ''' Each Function/Sub pair here and below wraps one private field with no checks. A getter
    ''' returns Nothing until its setter has been called.
    ''' </summary>
    Public Function SiGh78o1U() As String
        Return yqjvF6Pwa
    End Function
    Public Sub ai5qt9IBA(ByVal value As String)
        yqjvF6Pwa = value
    End Sub

    Public Function YxLMMTPXk() As String
        Return YRAWOr0qM
    End Function
    Public Sub J2Un6WKmb(ByVal value As String)
        YRAWOr0qM = value
    End Sub

    Public Function C0u9mACCf() As String
        Return EPxrAQFAb
    End Function
    Public Sub DPNXdHA48(ByVal value As String)
        EPxrAQFAb = value
    End Sub

    Public Function sIqVNEYTQ() As String
        Return xUs0a5QpY
    End Function
    Public Sub kjr4xxjrO(ByVal value As String)
        xUs0a5QpY = value
    End Sub

    ''' <summary>
    ''' charter is tested against a fixed series of strings, and True is returned at the first one
    ''' it contains. When searchDB is True, the last three strings (256, 262, 268) are skipped. For
    ''' example, if charter contains only string 256, the result is False with searchDB True and
    ''' True with searchDB False.
    ''' </summary>
    Public Function vPBF9I7KJ(ByVal charter As String, ByVal searchDB As Boolean) As Boolean
        Dim bReturn As Boolean = False
        Try
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(0)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(6)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(12)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(118)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(124)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(130)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(136)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(142)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(148)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(154)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(160)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(166)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(172)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(18)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(178)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(184)) > 0 Then
                bReturn = True : Return bReturn
            End If


            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(0)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(190)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(196)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(202)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(208)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(214)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(220)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(226)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(232)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(238)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(244)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(250)) > 0 Then
                bReturn = True : Return bReturn
            End If
            ' This early exit is the only effect searchDB has. Moving it would change which
            ' strings count when searchDB is True.
            If searchDB Then
                Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(256)) > 0 Then
                bReturn = True : Return bReturn
            End If
            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(262)) > 0 Then
                bReturn = True : Return bReturn
            End If

            If InStr(charter, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(268)) > 0 Then
                bReturn = True : Return bReturn
            End If
            Return bReturn
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(48))
            Return bReturn
        End Try
    End Function

    ''' <summary>
    ''' Nothing happens unless Ka5QpYjjdBcGoSO4lD.ahwV6jCCu3(0) is true. Otherwise a License is
    ''' built over the Access file at the path QlCviGF78o1UNi5t9I.pjWnA2SLrX &amp; string 274, with
    ''' empty product code, order and key. INL373v92 is replaced before LoadValues runs, so it holds
    ''' the new object even if a later step throws.
    ''' </summary>
    Public Sub fWSK9brtm()
        If Ka5QpYjjdBcGoSO4lD.ahwV6jCCu3(0) Then
            Dim eOrder As String = ""
            Dim Ekey As String = ""
            Dim path As String = ""
            Try
                Dim productCode As String = ""
                eOrder = ""
                Ekey = ""
                path = QlCviGF78o1UNi5t9I.pjWnA2SLrX & Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(274)

                INL373v92 = New License(productCode, path, eOrder, Ekey, License.edbtype.eAccess, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(360))

                INL373v92.LoadValues()
                Dim sLicnType As String = INL373v92.LicenseType
                ' Known type strings map to 1 through 5. VB string equality treats Nothing as "",
                ' so a Nothing LicenseType also maps to 0. An unknown type shows a message and
                ' leaves xywZXKtgfM unchanged.
                Select Case sLicnType
                    Case ""
                        PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 0
                    Case Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(406)
                        PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 1
                    Case Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(420)
                        PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 2
                    Case Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(442)
                        PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 3
                    Case Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(458)
                        PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 4
                    Case Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(468)
                        PG2U6WtKmbsYbQEWAW.xywZXKtgfM = 5
                    Case Else
                        MsgBox(Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(494), MsgBoxStyle.Critical, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(542))
                End Select

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(48))
            End Try
        End If
    End Sub

#End Region

    Public Sub OpenWithDefaultProgram(ByVal URL As String)
        'Open the file in the default program
        Try
            ' UseShellExecute lets a document or URL open in its associated program instead of
            ' being run as an executable.
            Dim psi As New ProcessStartInfo()
            psi.FileName = URL
            psi.UseShellExecute = True
            ' Mono's shell execute (6.6 and later) opens no document or link, so on Linux they are
            ' handed to xdg-open.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' The whole URL is passed to xdg-open as one quoted argument, so spaces in a path
                ' do not split it.
                psi.Arguments = """" & URL & """"
                psi.FileName = "xdg-open"
            End If
            psi.WindowStyle = ProcessWindowStyle.Maximized 'Important to see process details

            ' With shell execute, Process.Start can return Nothing when no new process is started,
            ' hence the null-conditional call. Dispose releases only the handle; the launched
            ' program keeps running.
            Process.Start(psi)?.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(48))
        End Try
    End Sub


    ''' <summary>
    ''' Runs two scalar queries (strings 656 and 716) and writes the counts to the ByRef arguments.
    ''' It returns True if either count is above its limit. For example, 120 products with limit 100
    ''' and 10 images with limit 50 give True.
    ''' </summary>
    Public Function qr4caFPdJ(ByRef iProdCounts As Integer, ByRef iImgCount As Integer) As Boolean
        Dim iSearchCount As Integer = 0
        Dim bReturn As Boolean = False
        Try

            Dim sSQL As String = Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(656)
            iProdCounts = CInt(clsDataStore.Access.GetSingleValue(sSQL))
            sSQL = Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(716)
            ' If this query or its CInt conversion fails, iProdCounts already holds the new
            ' product count, iImgCount keeps the caller's value, and the function returns False.
            iImgCount = CInt(clsDataStore.Access.GetSingleValue(sSQL))
            iSearchCount = iImgCount

            ' Or evaluates both comparisons. Each limit is exclusive, so a count equal to its
            ' limit does not trigger True.
            If iProdCounts > PG2U6WtKmbsYbQEWAW.JEeZV1vNkh Or iSearchCount > PG2U6WtKmbsYbQEWAW.mk8Z4pFQEH Then
                bReturn = True
            Else
                bReturn = False

            End If

            Return bReturn
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(48))
            Return bReturn
        End Try

    End Function

    ''' <summary>
    ''' Reads the setting with id 3 and stores it through SetBackupPath. On failure a message is shown
    ''' and the stored value is not changed.
    ''' </summary>
    Public Sub LoadBackupPath()
        Dim prevValue As String
        Try
            ' The query text is built from strings 778, FieldIsNull applied to string 796, string
            ' 816, and the setting id 3 appended as text.
            prevValue = clsDataStore.Access.GetSingleValue(Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(778) & ClsFieldParser.FieldIsNull(Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(796), "") & Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(816) & 3)
            ' IIf evaluates both branches before choosing, which is harmless here because both are
            ' plain values.
            SetBackupPath(IIf(IsDBNull(prevValue), "", prevValue))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(48))
        End Try
    End Sub
    ''' <summary>
    ''' Same as LoadBackupPath, but uses string 900 and setting id 2 and stores the result in
    ''' Currency. On failure Currency keeps its previous value.
    ''' </summary>
    Public Sub LoadCurrency()
        Dim prevValue As String
        Try
            prevValue = clsDataStore.Access.GetSingleValue(Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(778) & ClsFieldParser.FieldIsNull(Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(796), "") & Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(900) & 2)
            Currency = IIf(IsDBNull(prevValue), "", prevValue)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Ka5QpYjjdBcGoSO4lD.w0TVFWGyiC(48))
        End Try
    End Sub

    ''' <summary>
    ''' Backing fields for GetBackupPath/SetBackupPath and Currency. Both are Nothing until a load
    ''' method or setter runs.
    ''' </summary>
    Private m_strBackupPath As String
    Private m_strCurrency As String

    ''' <summary>
    ''' This pair and the two pairs below wrap fields declared at the end of the module. Position in
    ''' a Module does not affect visibility. The Boolean fields start as False and the String field
    ''' as Nothing.
    ''' </summary>
    Public Function pAQdZwSaU() As Boolean
        Return slDAZjAgm
    End Function
    Public Sub hdF5w5WMI(ByVal value As Boolean)
        slDAZjAgm = value
    End Sub

    Public Function GetBackupPath() As String
        Return m_strBackupPath
    End Function
    Public Sub SetBackupPath(ByVal value As String)
        m_strBackupPath = value
    End Sub

    ''' <summary>
    ''' Holds the value loaded by LoadCurrency and is shared across the whole application.
    ''' </summary>
    Public Property Currency() As String
        Get
            Return m_strCurrency
        End Get
        Set(ByVal Value As String)
            m_strCurrency = Value
        End Set
    End Property

    Public Function GKQOdN73V() As Boolean
        Return wdBEcGoSO
    End Function
    Public Sub NdUfdSGsi(ByVal value As Boolean)
        wdBEcGoSO = value
    End Sub

    Public Function Hcxge6CZN() As String
        Return DNiziVNpj
    End Function
    Public Sub QJn226162(ByVal value As String)
        DNiziVNpj = value
    End Sub

    ''' <summary>
    ''' Dim at module level is Private, the same as the explicit Private on the next field.
    ''' </summary>
    Dim wdBEcGoSO As Boolean
    Dim DNiziVNpj As String
    Private slDAZjAgm As Boolean
    Public Pq8NL2RyjO As String
    Public V3FNNSwW9S As String
End Module

End Namespace
