''' <summary>
''' Holds a user ID, password and URL as plain settable properties; the attributes on Password make
''' a PropertyGrid list it under Security and show its text masked.
''' </summary>
Public Class clsControlBind

    Private strUserID As String
    Private strPassword As String
    Private strURL As String

    Public Property UserID() As String
        Get
            Return Me.strUserID
        End Get
        Set(ByVal value As String)
            Me.strUserID = value
        End Set
    End Property

    ''' <summary>
    ''' PasswordPropertyText(True) only masks the value in designer grids; the string itself is
    ''' stored and returned unchanged.
    ''' </summary>
    <System.ComponentModel.Category("Security"), _
    System.ComponentModel.Description("Demonstrates PasswordPropertyTextAttribute"), _
    System.ComponentModel.PasswordPropertyText(True)> _
    Public Property Password() As String
        Get
            Return strPassword
        End Get
        Set(ByVal value As String)
            strPassword = value
        End Set
    End Property

    Public Property URL() As String
        Get
            Return strURL
        End Get
        Set(ByVal value As String)
            strURL = value
        End Set
    End Property
End Class
