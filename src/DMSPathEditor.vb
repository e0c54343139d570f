Imports System.Drawing.Design
Imports System.ComponentModel

Class DMSPathEditor
    Inherits UITypeEditor

    Private file_dlg As New OpenFileDialog()

    ''' <summary>
    ''' Modal style shows an ellipsis button that calls EditValue.
    ''' </summary>
    Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
        Return UITypeEditorEditStyle.Modal
    End Function

    Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext,
                                        ByVal provider As IServiceProvider,
                                        ByVal value As Object) As Object

        ' Only ISIM and FOTI open a folder picker; other vendors keep the current value. The
        ' picker opens for a path never set too, and an empty selection keeps the old value.
        Select Case VendorConvertor
            Case "ISIM"

                Dim fd_dlg As FolderBrowserDialog = New FolderBrowserDialog()

                fd_dlg.ShowDialog()

                If fd_dlg.SelectedPath = "" Then Return MyBase.EditValue(context, provider, value)

                Return fd_dlg.SelectedPath


            Case "FOTI"

                Dim fd_dlg As FolderBrowserDialog = New FolderBrowserDialog()

                fd_dlg.ShowDialog()

                If fd_dlg.SelectedPath <> "" Then Return fd_dlg.SelectedPath
        End Select

        Return MyBase.EditValue(context, provider, value)

    End Function

End Class
