Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.IO

Public Class clsDMS
    Private m_strDMS As String

    ''' <summary>
    ''' A PropertyGrid edits DMS_Path through the DMSPathEditor editor instead of a plain text box.
    ''' </summary>
    <Editor(GetType(DMSPathEditor), GetType(UITypeEditor))> _
    Public Property DMS_Path() As String
        Get
            Return Me.m_strDMS
        End Get
        Set(ByVal value As String)
            Me.m_strDMS = value
        End Set
    End Property
End Class

''' <summary>
''' Records pending file changes for one record. Nothing touches the disk until Save, which acts on
''' the source path, the existing path from RetrieveFile and the delete flag.
''' </summary>
Public Class ClsDMSFile
    Private sPath As String
    Private mstrpathfromFile As String
    Private isD As Boolean = False
    Private mstrFile_Folder As String

    Public Sub New()

    End Sub
    Public Sub ChangeFile(ByVal FilePath As String)
        ' *******************************************************
        ' Function   : ChangeFile
        ' 
        ' Parameters : strFilePath : Complete File Path
        ' 
        ' Returns    : None
        ' 
        ' Purpose    : Used to change file and its path that 
        '                       already existed in DMS
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008

        Try
            ' Only records the source path; the copy itself happens in Save.
            mstrpathfromFile = FilePath
        Catch ex As Exception
            Throw ex

        End Try

    End Sub
    Public Sub DeleteFile()
        ' *******************************************************
        ' Function   : DeleteFile
        ' 
        ' Parameters : None
        ' 
        ' Returns    : None
        ' 
        ' Purpose    : Used to delete file from corresponding folder
        '                       determined by Module name and ID
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008

        Try
            ' Only sets the flag. Save deletes the file only when no source path from ChangeFile
            ' is pending.
            isD = True
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Public Function RetrieveFile(ByVal FileName As String, ByVal ModuleName As String, ByVal ID As Int64) As String
        ' *******************************************************
        ' Function   : RetrieveFile
        ' 
        ' Parameters : strFilename : Name of file to retrieve
        '                       strID :Object ID
        ' Returns    : Complete file path
        ' 
        ' Purpose    : Used to retrieve the complete file path
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008
        Try
            Dim strFolder As String = ""
            'get the folder along with the path of DMS
            If ModuleName <> "" AndAlso ID <> 0 And FileName <> "" Then
                ' Also sets mstrFile_Folder, which wf_CheckFileExists reads later.
                strFolder = Check_and_return_Folder(ModuleName, ID)
                'save the file path to the string path 
                sPath = strFolder & IO.Path.DirectorySeparatorChar & FileName
            End If
            Return sPath
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Sub Save(ByVal ModuleName As String, ByVal ID As Int64)
        ' When CheckFeaturePermission(12) is not True, Save returns silently and the pending
        ' change stays recorded.
        If clsLanguage.CheckFeaturePermission(12) = True Then
            Try

                ' An empty module name or an ID of 0 makes Save do nothing.
                If Not ModuleName = "" Then
                    If Not ID = 0 Then
                        'get the folder full path
                        mstrFile_Folder = Check_and_return_Folder(ModuleName, ID)

                        ' VB string comparison treats Nothing as "", so an instance on which
                        ' RetrieveFile was never called counts as a new file. A pending source
                        ' path is checked before the delete flag and wins over it.
                        If mstrpathfromFile <> "" And sPath = "" Then
                            'save a new file
                            Save_New_File()
                        ElseIf mstrpathfromFile <> "" And sPath <> "" Then
                            'change an existing file
                            If File.Exists(sPath) = True Then
                                ' File.Copy here does not overwrite, so the old file is removed
                                ' first; the replacement may have the same name.
                                File.Delete(sPath)
                            End If
                            Save_New_File()
                        ElseIf isD = True Then
                            Delete_Existing_File()
                        End If
                    End If

                End If

            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub
    Private Sub Delete_Existing_File()
        ' *******************************************************
        ' Function   : delete_existing_file
        ' 
        ' Parameters : None
        ' 
        ' Returns    : None
        ' 
        ' Purpose   : Deletes the existing file
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008
        Try
            If File.Exists(sPath) = True Then
                File.Delete(sPath)
                'delete the folder if it is empty
                If Directory.GetFiles(mstrFile_Folder).Length <= 0 Then
                    ' Without recursion, Directory.Delete removes only an empty folder. The check
                    ' leaves folders that still hold other attachments.
                    Directory.Delete(mstrFile_Folder)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try



    End Sub


    Private Sub Save_New_File()
        ' *******************************************************
        ' Function   : save_new_file
        ' 
        ' Parameters : None
        ' 
        ' Returns    : None
        ' 
        ' Purpose    : Saves a new file into the corresponding folder
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008

        Try
            If mstrFile_Folder <> "" Then
                ' The folder is created first because File.Copy does not create missing
                ' directories.
                If Not Verify_if_Folder_Exists() Then
                    Create_Folder()
                End If

                If mstrFile_Folder <> "" Then
                    Copy_Files()
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Function Verify_if_Folder_Exists() As Boolean
        ' *******************************************************
        ' Function   : verify_if_folder_exists
        ' 
        ' Parameters : None
        ' 
        ' Returns    : boolean: TRUE if already EXISTS
        '                                               
        ' Purpose    : Verify if the corresponding folder 
        '                       already existed
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008

        Try
            If Directory.Exists(mstrFile_Folder) = False Then
                'it doesnt exists
                Return False
            Else
                'it exists
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Private Sub Create_Folder()
        ' *******************************************************
        ' Function   : create_folder
        ' 
        ' Parameters : None
        ' 
        ' Returns    : None
        ' 
        ' Purpose    : Creates a brand new folder in the 
        '                       corresponding path
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008

        Try
            If Directory.Exists(mstrFile_Folder) = False Then
                'create the folder
                Directory.CreateDirectory(mstrFile_Folder)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub Copy_Files()
        ' *******************************************************
        ' Function   : copy_files
        ' 
        ' Parameters : None
        ' 
        ' Returns    : None
        ' 
        ' Purpose    : Copy file from real path to new path
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008

        Try
            Dim tempS As String()
            ' The file name is the text after the last backslash; a path without one is used
            ' whole. For example, "C:\in\a.pdf" gives "a.pdf".
            tempS = Split(IO.Path.GetFileName(mstrpathfromFile), "\")
            Dim i As Integer
            i = tempS.GetUpperBound(0)
            ' Throws IOException if a file with that name already exists in the target folder.
            File.Copy(mstrpathfromFile, mstrFile_Folder & IO.Path.DirectorySeparatorChar & tempS(i))
            tempS = Nothing
            i = Nothing

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Function Check_and_return_Folder(ByVal strModulename As String, ByVal inID As Int64) As String
        ' *******************************************************
        ' Function   : check_and_return_folder
        ' 
        ' Parameters : strModulename: module name , inID: Object ID
        ' 
        ' Returns    : Complete folder path
        ' 
        ' Purpose    : Purposely creates a complete path 
        ' 
        ' Remarks    : None
        ' 
        ' Date       : 20 Jun 2008

        Try

            ' For example, appDMSPath "C:\DMS", module "Items" and ID 42 give "C:\DMS\Items\42".
            ' The result is also kept in mstrFile_Folder.
            mstrFile_Folder = IO.Path.Combine(clsProjectSettings.appDMSPath, strModulename, CStr(inID))
            Return mstrFile_Folder
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function wf_CheckFileExists(filename As String) As Boolean
        ' *******************************************************
        ' Function   : wf_CheckFileExists
        ' 
        ' Parameters : filename: name of the file in the current folder
        ' 
        ' Returns    : boolean: TRUE if the file exists
        ' 
        ' Purpose    : Checks whether the file exists in the current folder
        ' 
        ' Remarks    : None

        Try
            ' Uses the folder from the last Save or RetrieveFile. Before either call the folder is
            ' Nothing, so the path checked is the bare filename.
            If File.Exists(IO.Path.Combine(mstrFile_Folder & "", filename)) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function FetchDMSPath(ModuleName As String, ID As Long) As String
        Dim strFolder As String = ""
        Try
            ' Unlike RetrieveFile, this rejects negative IDs and returns "". It creates nothing
            ' and leaves mstrFile_Folder unchanged.
            If ModuleName <> "" AndAlso ID > 0 Then
                strFolder = IO.Path.Combine(clsProjectSettings.appDMSPath, ModuleName, CStr(ID))
            End If
            Return strFolder
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class

Public Class clsDMSSettings
    Private m_bLEnable As Boolean
    Private m_bAEnable As Boolean
    Private m_bAsEnable As Boolean



    Public Property AttachmentSEnable() As Boolean
        Get
            Return m_bAsEnable
        End Get
        Set(ByVal value As Boolean)
            m_bAsEnable = value
        End Set
    End Property

    Public Property AttachmentEnable() As Boolean
        Get
            Return m_bAEnable
        End Get
        Set(ByVal value As Boolean)
            m_bAEnable = value
        End Set
    End Property

    Public Property LinkEnable() As Boolean
        Get
            Return m_bLEnable
        End Get
        Set(ByVal value As Boolean)
            m_bLEnable = value
        End Set
    End Property
End Class
