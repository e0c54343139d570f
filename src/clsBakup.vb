Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports isimsoftwareKey
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Win32
Imports System.IO

Public Class clsBakup

    Private EkjNYU0547 As String
    Private WSINucB0Ul As String


    '----------------------------
    ' File Path
    '----------------------------
    <Editor(GetType(DMSPathEditor), GetType(System.Drawing.Design.UITypeEditor))>
    Public Property Backup_Path() As String
        Get
            Return WSINucB0Ul
        End Get
        Set(ByVal Value As String)
            WSINucB0Ul = Value
        End Set
    End Property


End Class
