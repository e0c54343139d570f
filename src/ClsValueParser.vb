''' <summary>
''' Shapes values for the database by company region. Sites where CompanyLocation is the Nicaragua
''' Rama code or CompanyCountry is Costa Rica get 1/0 flags and a date-only SQL expression
''' (yyyy-mm-dd text). All other sites get True/False and a plain GetDate() call.
''' </summary>
Public Class ClsValueParser

    Public Shared Function BooleanValue(ByVal Value As Object) As Object

        Try
            If CompanyLocation = CountryCodes.idNicaraguaRama Or CompanyCountry = CountryCodes.idCostaRica Then

                ' Only True or the number 1 count as set; DBNull and every other comparable value
                ' give the false form.
                If IsDBNull(Value) Then Value = 0

                If (Value = True) Or (Value = 1) Then
                    Value = 1
                Else
                    Value = 0
                End If

            Else
                If IsDBNull(Value) Then Value = False

                If (Value = 1) Or (Value = True) Then
                    Value = True
                Else
                    Value = False
                End If
            End If

            Return Value

        Catch ex As Exception
            Throw ex

        Finally
            Value = Nothing
        End Try
    End Function

    Public Shared Function GetdbDate() As String
        Try

            If CompanyLocation = CountryCodes.idNicaraguaRama Or CompanyCountry = CountryCodes.idCostaRica Then
                GetdbDate = "CONVERT(CHAR(10),GetDate(),23)"
            Else
                GetdbDate = "GetDate()"
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
