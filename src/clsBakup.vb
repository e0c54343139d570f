Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports isimsoftwareKey
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Win32
Imports System.IO

''' <summary>
''' Holds a backup path that a property grid edits through the DMSPathEditor type named in the
''' property's Editor attribute.
''' </summary>
Public Class clsBakup

    Private EkjNYU0547 As String
    ''' <summary>
    ''' Backing store for Backup_Path; it stays Nothing until the setter first runs.
    ''' </summary>
    Private m_strBackupPath As String


    '----------------------------
    ' File Path
    '----------------------------
    <Editor(GetType(DMSPathEditor), GetType(System.Drawing.Design.UITypeEditor))>
    Public Property Backup_Path() As String
        Get
            Return m_strBackupPath
        End Get
        Set(ByVal Value As String)
            ' Stores the value as given, without checks, so Nothing or an empty string is kept.
            m_strBackupPath = Value
        End Set
    End Property


End Class
