' Reports whether this process runs in a Terminal Services session, rethrowing any error from that
' query.
Imports Microsoft.VisualBasic

Public Class ClsTerminalServices
    Public Shared Function IsTerminalServices() As Boolean
        Try
            IsTerminalServices = SystemInformation.TerminalServerSession
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
