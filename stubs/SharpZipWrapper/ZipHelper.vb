' Stands in for the commercial KellermanSoftware.SharpZipWrapper library (ZipHelper), built over
' the SharpZipLib package. Only the members the program calls.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Namespace KellermanSoftware.SharpZipWrapper

    Public Class ZipHelper

        ''' <summary>
        ''' Adds the files of strFolder matching strPattern (and of its subfolders when bRecurse) to
        ''' strZipFile, creating it or appending to it. Entries are named by their path from the
        ''' program folder (db/catalog.mdf, Resources/Catalog/...); a folder outside it is named
        ''' from its parent instead.
        ''' </summary>
        Public Sub AddFilesToZip(ByVal strZipFile As String, ByVal strFolder As String, ByVal strPattern As String, ByVal bRecurse As Boolean, ByVal strPassword As String)
            Dim strFull As String = FullPath(strFolder)
            Dim strBase As String = FullPath(AppDomain.CurrentDomain.BaseDirectory)
            If Not strFull.StartsWith(strBase, StringComparison.OrdinalIgnoreCase) Then
                strBase = Path.GetDirectoryName(strFull) & Path.DirectorySeparatorChar
            End If

            Dim oZip As ZipFile
            If File.Exists(FullPath(strZipFile)) Then
                oZip = New ZipFile(FullPath(strZipFile))
            Else
                oZip = ZipFile.Create(FullPath(strZipFile))
            End If
            Try
                If strPassword <> "" Then oZip.Password = strPassword
                oZip.BeginUpdate()
                For Each strFile As String In Directory.GetFiles(strFull, strPattern, If(bRecurse, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
                    oZip.Add(strFile, strFile.Substring(strBase.Length).Replace(Path.DirectorySeparatorChar, "/"c))
                Next
                oZip.CommitUpdate()
            Finally
                oZip.Close()
            End Try
        End Sub

        ''' <summary>
        ''' Extracts every entry of strZipFile under strFolder. An empty password means none.
        ''' </summary>
        Public Sub ExtractFilesFromZip(ByVal strZipFile As String, ByVal strFolder As String, ByVal strPassword As String)
            Dim oFast As New FastZip
            If strPassword <> "" Then oFast.Password = strPassword
            oFast.ExtractZip(FullPath(strZipFile), FullPath(strFolder), "")
        End Sub

        ' The program builds paths with backslashes; on Mono they are turned into the platform's
        ' separator so that SharpZipLib's own file calls and the entry names see real folders.
        Private Shared Function FullPath(ByVal strPath As String) As String
            Return Path.GetFullPath(strPath.Replace("\"c, Path.DirectorySeparatorChar))
        End Function

    End Class

End Namespace
