' Stand-in for the commercial licensing library (isimsoftwareKey.License).
' It holds no keys and knows no licence: LoadValues always leaves LicenseType empty, so every
' check in the program sees an unlicensed (trial) copy. Nothing passes it.
Namespace isimsoftwareKey
    Public Class License
        Public Enum edbtype
            eAccess
        End Enum

        Private m_LicenseType As String = ""

        Public Sub New(ByVal productCode As String, ByVal path As String, ByVal orderNumber As String, ByVal licenseKey As String, ByVal dbType As edbtype, ByVal password As String)
        End Sub

        ''' <summary>
        ''' Would read and check the stored licence; the stand-in refuses every licence.
        ''' </summary>
        Public Sub LoadValues()
            m_LicenseType = ""
        End Sub

        Public ReadOnly Property LicenseType() As String
            Get
                Return m_LicenseType
            End Get
        End Property
    End Class
End Namespace
