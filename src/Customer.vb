' Holds a customer's DMS path; in a property grid, DMSPathEditor supplies the modal editor for
' choosing it.
Imports System.ComponentModel
Imports System.Drawing.Design

Public Class Customer

    Private _DMSPath As String

    <Editor(GetType(DMSPathEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property DMS_Path() As String
        Get
            Return _DMSPath
        End Get
        Set(ByVal Value As String)
            _DMSPath = Value
        End Set
    End Property

End Class
