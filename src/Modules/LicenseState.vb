Imports HAdNOVKRr7iJxLMTPX

''' <summary>
''' The licence state. Every value derives from the one licence answer that the module's fWSK9brtm
''' loads into PG2U6WtKmbsYbQEWAW.xywZXKtgfM; 0 is no licence, the trial.
''' </summary>
Public Module modLicense
    Public Enum LoginMode
        [Default]
    End Enum

    Public CurrentLoginMode As LoginMode
    ''' <summary>
    ''' The group of the licence read at start; the five-minute check compares it with a new read.
    ''' </summary>
    Public GroupName As String

    Public ReadOnly Property c_licenseStatus() As Integer
        Get
            Return PG2U6WtKmbsYbQEWAW.xywZXKtgfM
        End Get
    End Property

    Public ReadOnly Property c_maxNumDataGroup() As Integer
        Get
            Return PG2U6WtKmbsYbQEWAW.JEeZV1vNkh
        End Get
    End Property

    Public ReadOnly Property RegistrationID() As String
        Get
            Return If(INL373v92 Is Nothing, "", INL373v92.LicenseType)
        End Get
    End Property

    Public Function GetGroupDescription() As String
        Return If(c_licenseStatus = 0, "Trial", "Licence level " & c_licenseStatus)
    End Function

    Public Function GetCorrectedExpiryDate() As String
        Return If(c_licenseStatus = 0, "Unregistered", "Registered")
    End Function

    Public Function Check_License() As String
        Return " (" & GetGroupDescription() & ")"
    End Function

    Public Sub SetLoginMode(ByVal mode As LoginMode)
        CurrentLoginMode = mode
    End Sub

    ''' <summary>
    ''' No upgrade is known without a licence.
    ''' </summary>
    Public Sub LoadAppUpgrades()
    End Sub

    Public Sub CheckLicenseStatus()
        fWSK9brtm()
        GroupName = GetGroupDescription()
    End Sub

    Public Class Encrypter
        Public Shared Function IsExpired() As Boolean
            Return c_licenseStatus = 0
        End Function
    End Class

    Public Class daily_Counter_clsPtr
        Public Shared Function IsValid() As Boolean
            Return c_licenseStatus > 0
        End Function
    End Class
End Module

Public Module modSession
    Public Enum UserLogType
        Login
        Logout
    End Enum

    Public ReadOnly Property LicenseTermType() As Integer
        Get
            Return c_licenseStatus
        End Get
    End Property

    Public Sub WriteUserLog(ByVal logType As UserLogType)
        Trace.WriteLine(Now & " " & logType.ToString & " " & giUserProfileId)
    End Sub

    Public Sub ClearLogin()
        giUserProfileId = 0
        gGroupID = 0
    End Sub
End Module

Namespace LocalClasses
    Public Class Project_3_Data
        ''' <summary>
        ''' 0 and 1 would start a local updater, which this program does not have.
        ''' </summary>
        Public Shared UpdateMode As Integer = 2

        Public Shared Sub CloseSession()
            ClearLogin()
        End Sub
    End Class
End Namespace

Public Class Util
    Public Enum SettingID
        Currency = 2
        BackupPath = 3
        BackupReminder = 4
        RestoreFlag = 5
        UsageTime = 6
    End Enum

    ''' <summary>
    ''' The program's start, not Util's first use, which may come only when the main window closes.
    ''' </summary>
    Private Shared ReadOnly StartTime As Date = Process.GetCurrentProcess().StartTime

    ''' <summary>
    ''' 1 and 2 ask for a backup when the main window closes.
    ''' </summary>
    Public Shared ReadOnly Property BackupReminder() As Integer
        Get
            Return Val(clsDataStore.Access.GetSingleValue("SELECT SettingValue FROM tblSettings WHERE SettingID = " & SettingID.BackupReminder) & "")
        End Get
    End Property

    Public Shared ReadOnly Property EditionType() As Integer
        Get
            Return c_licenseStatus
        End Get
    End Property

    ''' <summary>
    ''' Adds the minutes of this run to the usage time kept in tblSettings.
    ''' </summary>
    Public Shared Sub SaveUsageTime()
        clsDataStore.Access.FillStatementWithParameters("UPDATE tblSettings SET SettingValue = CAST(ISNULL(SettingValue, '0') AS INT) + @p0 WHERE SettingID = @p1", CInt((Now - StartTime).TotalMinutes), SettingID.UsageTime)
    End Sub

    ''' <summary>
    ''' Reads the licence again and returns its group.
    ''' </summary>
    Public Shared Function queryLicense() As String
        fWSK9brtm()
        Return GetGroupDescription()
    End Function
End Class

Namespace HAdNOVKRr7iJxLMTPX
    Public Class PG2U6WtKmbsYbQEWAW
        ''' <summary>
        ''' Licence level 0 to 5; 0 is the trial.
        ''' </summary>
        Public Shared xywZXKtgfM As Integer

        ''' <summary>
        ''' How many records a trial may hold.
        ''' </summary>
        Public Shared ReadOnly Property JEeZV1vNkh() As Integer
            Get
                Return If(xywZXKtgfM = 0, 50, Integer.MaxValue)
            End Get
        End Property

        ''' <summary>
        ''' How many pictures a trial may hold.
        ''' </summary>
        Public Shared ReadOnly Property mk8Z4pFQEH() As Integer
            Get
                Return If(xywZXKtgfM = 0, 150, Integer.MaxValue)
            End Get
        End Property
    End Class
End Namespace

Namespace C0umACcCfgPNdHA48Z
    Public Class QlCviGF78o1UNi5t9I
        Public Shared ReadOnly Property pjWnA2SLrX() As String
            Get
                Return AppPath
            End Get
        End Property
    End Class
End Namespace
