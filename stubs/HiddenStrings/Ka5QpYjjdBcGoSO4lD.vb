' Stand-in for the program's hidden string table. The real table is encoded and is not decoded
' here: every string is String.Empty and every flag is False, so what rests on them runs without
' its text.
Namespace ojAgm6SMK9gbcZePLT
    Public Class Ka5QpYjjdBcGoSO4lD
        Public Shared Function w0TVFWGyiC(ByVal offset As Integer) As String
            Return String.Empty
        End Function

        Public Shared Function ahwV6jCCu3(ByVal offset As Integer) As Boolean
            Return False
        End Function
    End Class
End Namespace

Public Class ClsMsg
    Public Shared Function GetMessage(ByVal offset As Integer) As String
        Return String.Empty
    End Function
End Class
