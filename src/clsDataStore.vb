' Runs SQL text against the configured database through provider-neutral ADO.NET objects, choosing
' SqlClient or OleDb on each call from clsProjectSettings. Access offers shared helpers that each
' open a connection from appConnString (or appConnString_Temp), run one statement or query, and
' dispose everything before returning. Access.Transaction is an instance wrapper with the same
' kinds of calls. Until BeginTransaction it opens and closes a connection per call; between
' BeginTransaction and CommitTransaction or RollbackTransaction every call reuses one open
' connection and enlists its command in the pending transaction. Stored-procedure calls collect
' parameters with SpAddParameters and consume them in SpFill.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Container for the data helpers; the private factory selector is reachable from the nested Access
''' classes because nested types may use private members of their enclosing class.
''' </summary>
Public Class clsDataStore
    ''' <summary>
    ''' Re-evaluated on every call, so a change to the database settings affects the next object
    ''' created. It returns the SqlClient factory when appDatabaseType is SQLServer or
    ''' appDatabaseServerType is SQLServerCe, and the OleDb factory otherwise; both are the
    ''' providers' shared singleton instances.
    ''' </summary>
    Private Shared Function pbDbProviderFactory() As DbProviderFactory
        If clsProjectSettings.appDatabaseType = clsProjectSettings.enumDbType.SQLServer _
         Or clsProjectSettings.appDatabaseServerType = clsProjectSettings.enumDbType.SQLServerCe Then
            Return SqlClient.SqlClientFactory.Instance
        Else
            Return OleDb.OleDbFactory.Instance
        End If
    End Function
    ''' <summary>
    ''' Stateless shared helpers: every call builds its own connection from the current settings,
    ''' opens it, runs the SQL without a transaction and releases it in Finally, so no connection
    ''' outlives a call.
    ''' </summary>
    Public Class Access

        ''' <summary>
        ''' Runs the insert, then reuses the same command and still-open connection to run the
        ''' last-inserted-identity query from clsLanguage, and returns that scalar as the new row's
        ''' key.
        ''' </summary>
        Public Shared Function InsertStatement(ByVal sqlQuery As String) As Int64

            Dim objConnection As DbConnection = pbDbProviderFactory.CreateConnection
            Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
            Try
                objConnection.ConnectionString = clsProjectSettings.appConnString
                objConnection.Open()

                objCommand.CommandText = sqlQuery
                objCommand.Connection = objConnection
                objCommand.ExecuteNonQuery()

                ' Session-scoped last-identity queries only see inserts made on their own
                ' connection, which is why the same open connection is reused here rather than a
                ' separate GetSingleValue call.
                objCommand.CommandText = clsLanguage.Query(LanguageQueries.LastInsertedID)
                Return CInt(objCommand.ExecuteScalar())
            Catch ex As Exception
                Throw ex
            Finally
                ' Finally runs after the return value has been computed, so the identity is read
                ' before the connection is closed, and it also runs when either statement throws.
                objCommand.Dispose()
                objConnection.Close()
                objConnection.Dispose()
                objConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns the affected-row count from ExecuteNonQuery, which is -1 for statements that
        ''' change no rows, such as a SELECT. The result is assigned to the function name, and the
        ''' Finally block still runs before the caller receives it.
        ''' </summary>
        Public Shared Function UpdateStatement(ByVal sqlQuery As String) As Integer

            Dim objConnection As DbConnection = pbDbProviderFactory.CreateConnection
            Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
            Try
                objConnection.ConnectionString = clsProjectSettings.appConnString
                objConnection.Open()

                objCommand.CommandText = sqlQuery
                objCommand.Connection = objConnection
                UpdateStatement = objCommand.ExecuteNonQuery()
            Catch ex As Exception
                Throw ex
            Finally
                objConnection.Close()
                objCommand.Dispose()
                objConnection.Dispose()
                objConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Same steps as UpdateStatement; which rows go is decided entirely by sqlQuery, and a
        ''' DELETE matching nothing returns 0.
        ''' </summary>
        Public Shared Function DeleteStatement(ByVal sqlQuery As String) As Integer

            Dim objConnection As DbConnection = pbDbProviderFactory.CreateConnection
            Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
            Try
                objConnection.ConnectionString = clsProjectSettings.appConnString
                objConnection.Open()

                objCommand.CommandText = sqlQuery
                objCommand.Connection = objConnection
                DeleteStatement = objCommand.ExecuteNonQuery()
            Catch ex As Exception
                Throw ex
            Finally
                objConnection.Close()
                objCommand.Dispose()
                objConnection.Dispose()
                objConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns a new DataTable holding every row the query selects; with no matching rows the
        ''' table has the result's columns but no rows.
        ''' </summary>
        Public Shared Function FillStatement(ByVal sqlQuery As String) As DataTable

            Dim objfilltable As New DataTable
            Dim objConnection As DbConnection = pbDbProviderFactory.CreateConnection
            Dim objDataAdapter As DbDataAdapter = pbDbProviderFactory.CreateDataAdapter
            Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
            Try
                objConnection.ConnectionString = clsProjectSettings.appConnString
                objConnection.Open()

                objCommand.CommandText = sqlQuery
                objCommand.Connection = objConnection
                objDataAdapter.SelectCommand = objCommand
                ' The connection is already open, so the adapter leaves it open after filling;
                ' disposing it in Finally is what releases it.
                objDataAdapter.Fill(objfilltable)
                Return objfilltable
            Catch ex As Exception
                Throw ex
            Finally
                objConnection.Dispose()
                objCommand.Dispose()
                objDataAdapter.Dispose()
                objConnection = Nothing
            End Try

        End Function

        ''' <summary>
        ''' Runs sqlQuery with values passed as parameters @p0, @p1, … in order and returns what it
        ''' selects (an empty table for a statement that selects nothing).
        ''' </summary>
        Public Shared Function FillStatementWithParameters(ByVal sqlQuery As String, ByVal ParamArray values() As Object) As DataTable
            Dim objfilltable As New DataTable
            ' Using disposes the adapter, command and connection, in that order, when the block
            ' ends, including when Open or Fill throws, so any exception reaches the caller after
            ' cleanup.
            Using objConnection As DbConnection = pbDbProviderFactory.CreateConnection, objCommand As DbCommand = pbDbProviderFactory.CreateCommand, objDataAdapter As DbDataAdapter = pbDbProviderFactory.CreateDataAdapter
                objConnection.ConnectionString = clsProjectSettings.appConnString
                objConnection.Open()
                objCommand.CommandText = sqlQuery
                objCommand.Connection = objConnection
                ' One parameter per value, named by position; for example values (42, "A") give
                ' @p0 = 42 and @p1 = "A". OleDb binds parameters by position rather than by name,
                ' so the values must follow the order in which their markers appear in sqlQuery.
                For i As Integer = 0 To values.Length - 1
                    Dim objParameter As DbParameter = objCommand.CreateParameter
                    objParameter.ParameterName = "@p" & i
                    ' Nothing is replaced by DBNull.Value because ADO.NET treats a Nothing
                    ' parameter value as not supplied, while DBNull.Value sends SQL NULL.
                    objParameter.Value = If(values(i), DBNull.Value)
                    objCommand.Parameters.Add(objParameter)
                Next
                objDataAdapter.SelectCommand = objCommand
                objDataAdapter.Fill(objfilltable)
            End Using
            Return objfilltable
        End Function

        ''' <summary>
        ''' Fills the caller's DataTable instead of creating one; Fill appends to rows already
        ''' there, or merges rows matching an existing primary key, so a table passed in with rows
        ''' keeps them.
        ''' </summary>
        Public Shared Sub FillStatement(ByVal sqlQuery As String, ByRef Filltable As DataTable)

            Dim objfilltable As New DataTable
            Dim objConnection As DbConnection = pbDbProviderFactory.CreateConnection
            Dim objDataAdapter As DbDataAdapter = pbDbProviderFactory.CreateDataAdapter
            Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
            Try
                objConnection.ConnectionString = clsProjectSettings.appConnString
                objConnection.Open()

                objCommand.CommandText = sqlQuery
                objCommand.Connection = objConnection
                objDataAdapter.SelectCommand = objCommand
                objDataAdapter.Fill(Filltable)
                ' Returning inside Try still runs the Finally block, which disposes the adapter,
                ' connection and command.
                Return
            Catch ex As Exception
                Throw ex
            Finally
                objDataAdapter.Dispose()
                objConnection.Dispose()
                objCommand.Dispose()
                objConnection = Nothing
            End Try

        End Sub

        ''' <summary>
        ''' Same as the FillStatement overload that takes a table, except that the connection string
        ''' is clsProjectSettings.appConnString_Temp, so the query runs against whatever database
        ''' that setting names.
        ''' </summary>
        Public Shared Sub FillStatement_Temp(ByVal sqlQuery As String, ByRef Filltable As DataTable)

            Dim objfilltable As New DataTable
            Dim objConnection As DbConnection = pbDbProviderFactory.CreateConnection
            Dim objDataAdapter As DbDataAdapter = pbDbProviderFactory.CreateDataAdapter
            Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
            Try
                objConnection.ConnectionString = clsProjectSettings.appConnString_Temp
                objConnection.Open()

                objCommand.CommandText = sqlQuery
                objCommand.Connection = objConnection
                objDataAdapter.SelectCommand = objCommand
                objDataAdapter.Fill(Filltable)
                Return
            Catch ex As Exception
                Throw ex
            Finally
                objDataAdapter.Dispose()
                objConnection.Dispose()
                objCommand.Dispose()
                objConnection = Nothing
            End Try

        End Sub

        ''' <summary>
        ''' Runs each query as a scalar and treats a value above zero as a blocking row, returning
        ''' False at the first one without running the rest; an empty collection returns True. For
        ''' example, scalars 0 then 3 give False, and a third query is never run. A query with no
        ''' rows yields Nothing, which CInt turns into 0, while a NULL value makes CInt throw.
        ''' </summary>
        Public Shared Function CanDeleteStatements(ByVal colsqlQueries As Collection) As Boolean

            Dim objConnection As DbConnection = pbDbProviderFactory.CreateConnection
            Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
            Try
                objConnection.ConnectionString = clsProjectSettings.appConnString
                objConnection.Open()
                objCommand.Connection = objConnection
                Dim sqlQuery As String
                ' Each item of the Visual Basic Collection is converted to String as it is read,
                ' and the one command is reused with its CommandText replaced per query.
                For Each sqlQuery In colsqlQueries
                    objCommand.CommandText = sqlQuery
                    If CInt(objCommand.ExecuteScalar()) > 0 Then
                        Return False
                    End If
                Next
                Return True
            Catch ex As Exception
                Throw ex
            Finally
                objConnection.Close()
                objCommand.Dispose()
                objConnection.Dispose()
                objConnection = Nothing
            End Try
        End Function
        ''' <summary>
        ''' Returns the first column of the first row, Nothing when the query selects no rows and
        ''' DBNull.Value when that column is NULL; callers convert the Object themselves.
        ''' </summary>
        Public Shared Function GetSingleValue(ByVal sqlQuery As String) As Object

            Dim objConnection As DbConnection = pbDbProviderFactory.CreateConnection
            Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
            Try
                objConnection.ConnectionString = clsProjectSettings.appConnString
                objConnection.Open()

                objCommand.CommandText = sqlQuery
                objCommand.Connection = objConnection
                Return objCommand.ExecuteScalar

            Catch ex As Exception
                Throw ex
            Finally
                objConnection.Close()
                objConnection.Dispose()
                objCommand.Dispose()
                objConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Instance counterpart of Access, keeping an optional connection and transaction in
        ''' fields. Each statement method checks objConnection: when it is Nothing the method opens
        ''' its own connection, runs without a transaction and closes it (bAutoComplete); when
        ''' BeginTransaction has set it, the method enlists its command in objtransaction and leaves
        ''' the connection open. The order required is BeginTransaction, any statements, then one of
        ''' CommitTransaction or RollbackTransaction.
        ''' </summary>
        Public Class Transaction

            Private objConnection As DbConnection
            Private objtransaction As DbTransaction
            ''' <summary>
            ''' Parameters queued by SpAddParameters for the next SpFill; Nothing until the first
            ''' one is added and again after each SpFill.
            ''' </summary>
            Private tblSpParameters As DataTable
            Private m_SpName As String

            ''' <summary>
            ''' Stored procedure name that SpFill runs; unlike the parameter list it is not cleared
            ''' after a call, so it stays set for later SpFill calls.
            ''' </summary>
            Public Property SpName() As String
                Get
                    Return Me.m_SpName
                End Get
                Set(ByVal value As String)
                    Me.m_SpName = value
                End Set
            End Property

            ''' <summary>
            ''' Opens the connection that all later statements on this instance share and starts a
            ''' local transaction on it.
            ''' </summary>
            Public Sub BeginTransaction()

                Try
                    objConnection = pbDbProviderFactory.CreateConnection
                    objConnection.ConnectionString = clsProjectSettings.appConnString
                    objConnection.Open()
                    objtransaction = objConnection.BeginTransaction
                Catch ex As Exception
                    Throw ex
                End Try
            End Sub

            Public Sub CommitTransaction()

                Try
                    ' Commit comes before Dispose because disposing a transaction that is still
                    ' pending rolls it back. If Commit throws, the dispose and clearing steps are
                    ' skipped and both fields keep their values.
                    objtransaction.Commit()
                    objtransaction.Dispose()
                    objConnection.Dispose()
                    ' As after a rollback, clearing both fields returns the instance to per-call
                    ' connections.
                    objConnection = Nothing
                    objtransaction = Nothing
                Catch ex As Exception
                    Throw ex
                End Try
            End Sub

            Public Sub RollbackTransaction()

                Try
                    ' Undoes every statement run since BeginTransaction, then releases the
                    ' connection; like CommitTransaction it needs a pending transaction, since
                    ' objtransaction is Nothing otherwise and the call throws.
                    objtransaction.Rollback()
                    objtransaction.Dispose()
                    objConnection.Dispose()
                    objConnection = Nothing
                    objtransaction = Nothing
                Catch ex As Exception
                    Throw ex
                End Try
            End Sub

            ''' <summary>
            ''' Like Access.InsertStatement, but inside a transaction the insert and the identity
            ''' query run on the shared connection and transaction, so the identity reflects the
            ''' uncommitted insert.
            ''' </summary>
            Public Function InsertStatement(ByVal sqlQuery As String) As Int64

                Dim bAutoComplete As Boolean = False
                Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
                Try
                    If IsNothing(objConnection) Then
                        bAutoComplete = True
                        objConnection = pbDbProviderFactory.CreateConnection
                        objConnection.ConnectionString = clsProjectSettings.appConnString
                        objConnection.Open()
                    Else
                        ' A command on a connection with a pending local transaction must carry
                        ' that transaction, or SqlClient refuses to execute it.
                        objCommand.Transaction = Me.objtransaction
                    End If
                    objCommand.CommandText = sqlQuery
                    objCommand.Connection = objConnection
                    objCommand.ExecuteNonQuery()
                    objCommand.CommandText = clsLanguage.Query(LanguageQueries.LastInsertedID)
                    Return CInt(objCommand.ExecuteScalar())
                Catch ex As Exception
                    Throw ex
                Finally
                    ' Only a connection opened by this call is closed and cleared; the
                    ' transaction's connection must stay open until CommitTransaction or
                    ' RollbackTransaction.
                    If bAutoComplete Then
                        objConnection.Close()
                        objConnection.Dispose()
                        objConnection = Nothing
                    End If
                    objCommand.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Returns the affected-row count; inside a transaction the change becomes permanent
            ''' only when CommitTransaction succeeds.
            ''' </summary>
            Public Function UpdateStatement(ByVal sqlQuery As String) As Integer

                Dim bAutoComplete As Boolean = False
                Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
                Try
                    If IsNothing(objConnection) Then
                        bAutoComplete = True
                        objConnection = pbDbProviderFactory.CreateConnection
                        objConnection.ConnectionString = clsProjectSettings.appConnString
                        objConnection.Open()
                    Else
                        objCommand.Transaction = Me.objtransaction
                    End If
                    objCommand.CommandText = sqlQuery
                    objCommand.Connection = objConnection
                    Return objCommand.ExecuteNonQuery()
                Catch ex As Exception
                    Throw ex
                Finally
                    If bAutoComplete Then
                        objConnection.Close()
                        objConnection.Dispose()
                        objConnection = Nothing
                    End If
                    objCommand.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Same pattern as UpdateStatement; a rollback restores rows deleted inside the
            ''' transaction.
            ''' </summary>
            Public Function DeleteStatement(ByVal sqlQuery As String) As Integer

                Dim bAutoComplete As Boolean = False
                Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
                Try
                    If IsNothing(objConnection) Then
                        bAutoComplete = True
                        objConnection = pbDbProviderFactory.CreateConnection
                        objConnection.ConnectionString = clsProjectSettings.appConnString
                        objConnection.Open()
                    Else
                        objCommand.Transaction = Me.objtransaction
                    End If
                    objCommand.CommandText = sqlQuery
                    objCommand.Connection = objConnection
                    Return objCommand.ExecuteNonQuery()
                Catch ex As Exception
                    Throw ex
                Finally
                    If bAutoComplete Then
                        objConnection.Close()
                        objConnection.Dispose()
                        objConnection = Nothing
                    End If
                    objCommand.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Reads through the pending transaction when one exists, so the result includes rows
            ''' inserted or changed earlier in it but not yet committed.
            ''' </summary>
            Public Function FillStatement(ByVal sqlQuery As String) As DataTable

                Dim bAutoComplete As Boolean = False
                Dim objDataAdapter As DbDataAdapter = pbDbProviderFactory.CreateDataAdapter
                Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
                Try
                    Dim objTable As New DataTable
                    objDataAdapter.SelectCommand = objCommand
                    If IsNothing(objConnection) Then
                        bAutoComplete = True
                        objConnection = pbDbProviderFactory.CreateConnection
                        objConnection.ConnectionString = clsProjectSettings.appConnString
                        objConnection.Open()
                    Else
                        ' The adapter's SelectCommand is the same object as objCommand, so setting
                        ' its Transaction enlists the query.
                        objDataAdapter.SelectCommand.Transaction = Me.objtransaction
                    End If
                    objDataAdapter.SelectCommand.CommandText = sqlQuery
                    objDataAdapter.SelectCommand.Connection = Me.objConnection
                    objDataAdapter.Fill(objTable)
                    Return objTable
                Catch ex As Exception
                    Throw ex
                Finally
                    If bAutoComplete Then
                        objConnection.Close()
                        objConnection.Dispose()
                        objConnection = Nothing
                    End If
                    objDataAdapter.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Runs only when clsLanguage.CheckFeaturePermission(452) returns True; otherwise
            ''' nothing is queried and FillTable keeps whatever it held. Rows are appended to the
            ''' caller's table as in Access.FillStatement.
            ''' </summary>
            Public Sub FillStatement(ByVal sqlQuery As String, ByRef FillTable As DataTable)
                If clsLanguage.CheckFeaturePermission(452) = True Then

                    Dim bAutoComplete As Boolean = False
                    Dim objDataAdapter As DbDataAdapter = pbDbProviderFactory.CreateDataAdapter
                    Try
                        objDataAdapter.SelectCommand = pbDbProviderFactory.CreateCommand
                        If IsNothing(objConnection) Then
                            bAutoComplete = True
                            objConnection = pbDbProviderFactory.CreateConnection
                            objConnection.ConnectionString = clsProjectSettings.appConnString
                            objConnection.Open()
                        Else
                            objDataAdapter.SelectCommand.Transaction = Me.objtransaction
                        End If
                        objDataAdapter.SelectCommand.CommandText = sqlQuery
                        objDataAdapter.SelectCommand.Connection = Me.objConnection
                        objDataAdapter.Fill(FillTable)
                        Return
                    Catch ex As Exception
                        Throw ex
                    Finally
                        If bAutoComplete Then
                            objConnection.Close()
                            objConnection.Dispose()
                            objConnection = Nothing
                        End If
                        objDataAdapter.Dispose()
                    End Try
                End If
            End Sub

            ''' <summary>
            ''' Same rule as Access.CanDeleteStatements: False at the first scalar above zero, True
            ''' when none is or the collection is empty. Inside a transaction the checks see that
            ''' transaction's uncommitted changes.
            ''' </summary>
            Public Function CanDeleteStatements(ByVal colsqlQueries As Collection) As Boolean

                Dim bAutoComplete As Boolean = False
                Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
                Try
                    If IsNothing(objConnection) Then
                        bAutoComplete = True
                        objConnection = pbDbProviderFactory.CreateConnection
                        objConnection.ConnectionString = clsProjectSettings.appConnString
                        objConnection.Open()
                    Else
                        objCommand.Transaction = Me.objtransaction
                    End If
                    objCommand.Connection = objConnection
                    Dim sqlQuery As String
                    For Each sqlQuery In colsqlQueries
                        objCommand.CommandText = sqlQuery
                        If CInt(objCommand.ExecuteScalar()) > 0 Then
                            Return False
                        End If
                    Next
                    Return True
                Catch ex As Exception
                    Throw ex
                Finally
                    If bAutoComplete Then
                        objConnection.Close()
                        objConnection.Dispose()
                        objConnection = Nothing
                    End If
                    objCommand.Dispose()
                End Try
            End Function
            ''' <summary>
            ''' Returns the raw scalar as in Access.GetSingleValue, read through the pending
            ''' transaction when there is one.
            ''' </summary>
            Public Function GetSingleValue(ByVal sqlQuery As String) As Object

                Dim bAutoComplete As Boolean = False
                Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
                Try
                    If IsNothing(objConnection) Then
                        bAutoComplete = True
                        objConnection = pbDbProviderFactory.CreateConnection
                        objConnection.ConnectionString = clsProjectSettings.appConnString
                        objConnection.Open()
                    Else
                        objCommand.Transaction = Me.objtransaction
                    End If
                    objCommand.CommandText = sqlQuery
                    objCommand.Connection = objConnection
                    Return objCommand.ExecuteScalar
                Catch ex As Exception
                    Throw ex
                Finally
                    If bAutoComplete Then
                        objConnection.Close()
                        objConnection.Dispose()
                        objConnection = Nothing
                    End If
                    objCommand.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Queues a name/value pair for the next SpFill, in call order. Both columns are added
            ''' without a type, so they hold strings and ParameterValue is stored in its text form;
            ''' for example 5 is kept as "5" and passed to the procedure as that text.
            ''' </summary>
            Public Sub SpAddParameters(ByVal ParameterName As String, ByVal ParameterValue As Object)
                Try
                    ' Created lazily on the first parameter after construction or after SpFill has
                    ' cleared it.
                    If IsNothing(tblSpParameters) Then
                        tblSpParameters = New DataTable
                        tblSpParameters.Columns.Add("Name")
                        tblSpParameters.Columns.Add("Value")
                    End If
                    Dim dr As DataRow = tblSpParameters.NewRow
                    dr("Name") = ParameterName
                    dr("Value") = ParameterValue
                    tblSpParameters.Rows.Add(dr)

                    Return
                Catch ex As Exception
                    Throw ex
                Finally

                End Try
            End Sub

            Public Function SpFill() As DataTable

                Dim bAutoComplete As Boolean = False
                Dim objCommand As DbCommand = pbDbProviderFactory.CreateCommand
                Dim objDataAdapter As DbDataAdapter = pbDbProviderFactory.CreateDataAdapter
                Try
                    Dim objTable As New DataTable
                    If IsNothing(objConnection) Then
                        bAutoComplete = True
                        objConnection = pbDbProviderFactory.CreateConnection
                        objConnection.ConnectionString = clsProjectSettings.appConnString
                        objConnection.Open()
                    Else
                        objCommand.Transaction = Me.objtransaction
                    End If
                    ' With CommandType.StoredProcedure the provider treats CommandText as a
                    ' procedure name, so SpName must be set before this call.
                    objCommand.CommandText = Me.m_SpName
                    objCommand.CommandType = CommandType.StoredProcedure
                    objCommand.Connection = objConnection
                    ' Without queued parameters the procedure is called with none.
                    If tblSpParameters IsNot Nothing Then
                        For Each drow As DataRow In tblSpParameters.Rows
                            Dim objParameter As DbParameter = objCommand.CreateParameter
                            ' Names are passed exactly as they were given to SpAddParameters.
                            objParameter.ParameterName = drow("Name")
                            objParameter.Value = drow("Value")
                            objCommand.Parameters.Add(objParameter)
                        Next
                    End If
                    objDataAdapter.SelectCommand = objCommand
                    objDataAdapter.Fill(objTable)
                    Return objTable
                Catch ex As Exception
                    Throw ex
                Finally
                    If bAutoComplete Then
                        objConnection.Close()
                        objConnection.Dispose()
                        objConnection = Nothing
                    End If
                    objDataAdapter.Dispose()
                    objCommand.Dispose()
                    ' The queued parameters are discarded in Finally whether the procedure
                    ' succeeded or threw, so each SpFill consumes the list and the next call
                    ' starts empty.
                    If tblSpParameters IsNot Nothing Then
                        tblSpParameters.Dispose()
                    End If
                    tblSpParameters = Nothing
                End Try
            End Function

        End Class

    End Class
End Class
