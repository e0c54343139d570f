Imports System.Text.RegularExpressions


Public Class ClsValidation


    Public Shared Function IsValidEmail(ByVal email As String) As Boolean
        Try
            ' status becomes True only when an entry passes every check, so empty input, or input
            ' made only of ';', returns False.
            Dim status As Boolean = False
            If email <> "" Then

                ' Any failing entry exits the loop with False, so the list passes only if every
                ' non-empty entry passes.
                Dim words As String() = Regex.Split(email, ";")

                For i As Integer = 0 To words.Length - 1

                    ' An entry with two or more '@' fails at once.
                    If Regex.Matches(words(i), "@").Count > 1 Then
                        status = False
                        Exit For
                    End If

                    Dim userNameEmail As String = ""

                    Dim domainNameEmail As String = ""

                    ' Empty entries, such as after a trailing ';', are skipped.
                    If Regex.Matches(words(i), ";").Count = 0 And words(i) <> "" Then

                        Dim an_array() As String = words(i).Split(New Char() {"@"c})
                        ' Exactly one '@' yields two parts, and a space inside the trimmed entry
                        ' fails it.
                        If an_array.Length = 2 And InStr(Trim(words(i)), " ") = 0 Then

                            userNameEmail = an_array(0)
                            domainNameEmail = an_array(1)

                            Dim domAry() As String = domainNameEmail.Split(New Char() {"."c})
                            If domAry.Length = 2 Then
                                status = True
                            Else
                                status = False
                                Exit For
                            End If

                        Else
                            status = False
                            Exit For
                        End If

                    End If
                Next
            End If

            Dim userNames As String = String.Empty
            Dim domainNames As String = String.Empty

            Return status
        Catch ex As Exception
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' n addresses, counted by '@', need at least n-1 ';' separators; three addresses need two. A
    ''' single address always passes.
    ''' </summary>
    Public Shared Function IsVaildEmailSeperator(ByVal email As String)
        Dim vaild As Boolean = True
        Try
            ' An input with no '@', including an empty one, stays valid.
            Dim SeperatorLen As Integer = Regex.Matches(email, "@").Count

            If SeperatorLen >= 2 Then

                Dim SeperatorCount As Integer = SeperatorLen - 1

                If Regex.Matches(email, ";").Count < SeperatorCount Then
                    vaild = False
                End If

            End If
            Return vaild

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
