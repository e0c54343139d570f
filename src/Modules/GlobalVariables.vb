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
End Module
End Namespace
