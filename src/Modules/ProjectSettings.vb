''' <summary>
''' Database kinds; the numbers are those of the Conn_type setting (3 = SQL Server).
''' </summary>
Public Class clsProjectSettings
    Public Enum enumDbType
        Access = 1
        MySql = 2
        SQLServer = 3
        SQLServerCe = 4
    End Enum

    Public Shared appDatabaseType As enumDbType = My.Settings.Conn_type
    Public Shared appDatabaseServerType As enumDbType = My.Settings.Conn_type
    Public Shared appConnString As String = My.Settings.DBConnection
    Public Shared appConnString_Temp As String = My.Settings.DBConnection
    ''' <summary>
    ''' The catalogue folder that ClsDMSFile keeps the pictures in.
    ''' </summary>
    Public Shared appDMSPath As String = IO.Path.Combine(AppPath, "Resources", "Catalog")
End Class

Public Enum LanguageQueries
    LastInsertedID
End Enum

Public Class clsLanguage
    Public Shared Function Query(ByVal queryType As LanguageQueries) As String
        Return "SELECT @@IDENTITY"
    End Function

    ''' <summary>
    ''' No feature table exists, so every feature asked for is granted; the trial limits are
    ''' enforced where the screens check them.
    ''' </summary>
    Public Shared Function CheckFeaturePermission(ByVal featureID As Integer) As Boolean
        Return True
    End Function
End Class

Public Module modUtils
    Public g_DatabaseServer As Integer = My.Settings.Conn_type
End Module

Public Module gobjUserSettings
    ''' <summary>
    ''' An empty folder setting means the default catalogue folder, as at the start.
    ''' </summary>
    Public Sub SetCatalogLocation(ByVal folder As String)
        clsProjectSettings.appDMSPath = If(folder = "", IO.Path.Combine(AppPath, "Resources", "Catalog"), folder)
    End Sub
End Module

Public Class clsReadBasicDataFromFileToCatalos
    ''' <summary>
    ''' The module this program is: 1, the catalogue, whose reports screen builds the report tree.
    ''' </summary>
    Public Shared nazovModulu As Integer = 1

    ''' <summary>
    ''' The report period: from the first of the current month to today.
    ''' </summary>
    Public Shared Sub getPeriodTimeFromSettingsFile(ByRef datumOd As DateTime, ByRef datumDo As DateTime)
        datumDo = Today
        datumOd = New DateTime(Today.Year, Today.Month, 1)
    End Sub
End Class
