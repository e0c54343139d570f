Namespace Modules
''' <summary>
''' Module fields are shared app-wide; each form slot holds one instance and stays Nothing until
''' assigned.
''' </summary>
Module GlobalVariables
    Public frmCategory As frmCategory
    Public frmProduct As frmProduct
    Public frmScreenSaver As frmScreenSaver
    Public frmLogin As frmLogin
    Public frmAboutUs As frmAboutUs
    Public frmBrowseProduct As frmBrowseProduct
    Public frmBrowseCategory As frmBrowseCategory
    Public FileName As String
    Public frmDisplayScreenSaver As frmDisplayScreenSaver
    Public frmReports As frmReports
    Public frmControlPanel As frmControlPanel
    Public frmRegister As frmRegister
    Public ScreenSaverTime As Long
    Public ProductImage As String
    ''' <summary>
    ''' The running main window; frmMain clears it when it closes.
    ''' </summary>
    Public MainFormInstance As frmMain
    Public Const ProgramTitle As String = "Digital Interactive Catalog"
    Public VendorConvertor As String = "ISIM"
    Public AppPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Ends with a separator; SystemData.db there ships with the program.
    ''' </summary>
    Public sDataDirectory As String = AppPath & IO.Path.DirectorySeparatorChar
    Public sMajorVersion As Integer
    Public sMinorVersion As Integer
    Public sBuildVersion As Integer
    Public gIsDemo As Integer
    ''' <summary>
    ''' The signed-in user's group (1 supervisor, 2 catalogue staff) and profile id; 0 while nobody
    ''' is signed in.
    ''' </summary>
    Public gGroupID As Integer
    Public giUserProfileId As Integer
    Public CompanyLocation As CountryCodes
    Public CompanyCountry As CountryCodes
    Public Const DIRECTORY_PRODUCTS As String = "Products"
    Public ReadOnly DIRECTORYSEPARATOR_NAS As String = IO.Path.DirectorySeparatorChar
    ''' <summary>
    ''' The logo, which the user splash also shows, is kept in the ScreenSaver folder, which a
    ''' restore brings back.
    ''' </summary>
    Public Const gmsCUSTOMER_TABLE_Name As String = ModuleScreenSaver
    Public Const cf_SplashPicture As String = gmsCUSTOMER_TABLE_Name
    Public Const gmsItem As String = "Catalog"
    Public Const gmsImageFiles As String = "Image Files (*.png;*.jpg;*.jpeg;*.bmp)|*.png;*.jpg;*.jpeg;*.bmp"
    ''' <summary>
    ''' frmUserSplash reads the logo row's file name like frmControlPanel does:
    ''' SELECT ISNULL(VATREGNUM,''),1,NO_ACTIVE_SCHEMA FROM SM_USER_PROFILE WHERE NO_ACTIVE_SCHEMA = 4.
    ''' </summary>
    Public Const wp_005_g_Splash As String = "SELECT "
    Public Const wp_005_g_f_FileName As String = "VATREGNUM"
    Public Const wp_005_r_c As String = ","
    Public Const wp_005_k_IDByCode As String = "NO_ACTIVE_SCHEMA FROM SM_USER_PROFILE WHERE NO_ACTIVE_SCHEMA = "

    Public Enum CountryCodes
        idNicaraguaRama = 1
        idCostaRica = 2
    End Enum

    ''' <summary>
    ''' True when the text holds a character that may not go into a name or a search.
    ''' </summary>
    Public Function validateCharInput(ByVal text As String) As Boolean
        Return text.IndexOfAny("""%;<>[]\|*?".ToCharArray) >= 0
    End Function

    ''' <summary>
    ''' Loads the system variables the screens read: currency, backup path and catalogue folder.
    ''' </summary>
    Public Sub SysVarFill()
        Currency = clsDataStore.Access.GetSingleValue("SELECT VATREGNUM FROM SM_USER_PROFILE WHERE NO_ACTIVE_SCHEMA = 2") & ""
        SetBackupPath(clsDataStore.Access.GetSingleValue("SELECT SettingValue FROM tblSettings WHERE SettingID = 3") & "")
        gobjUserSettings.SetCatalogLocation(clsDataStore.Access.GetSingleValue("SELECT VATREGNUM FROM SM_USER_PROFILE WHERE NO_ACTIVE_SCHEMA = 3") & "")
    End Sub
End Module
End Namespace
