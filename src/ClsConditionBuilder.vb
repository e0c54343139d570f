''' <summary>
''' Collects filter conditions one at a time and turns them into a SQL-style condition list that is
''' added to a base query. Add checks how many values the operator needs and stores each condition
''' as a row in a private DataTable. GetQuery walks those rows in the order they were added, asks
''' GetBasicCondition for each row's operator text, and joins the results with And.
''' GetBasicCondition formats each value by its data type: it escapes quotes in text, checks numeric
''' strings, formats dates and times, and picks date delimiters and boolean literals from the
''' connection-type setting. The expected order is New, then set BaseQuery, then call Add as often
''' as needed, then call GetQuery, which disposes the table at the end of every call.
''' </summary>
Public Class ClsConditionBuilder
    Private strBaseQuery As String
    ''' <summary>
    ''' This is the text the conditions are added to. GetQuery looks in it for an uppercase WHERE to
    ''' decide whether to open a new clause or continue an existing one.
    ''' </summary>
    Public Property BaseQuery() As String
        Get
            Return strBaseQuery
        End Get
        Set(ByVal value As String)
            strBaseQuery = value
        End Set
    End Property
    Private Function GetDateDelimiter(Optional strWhere As Object = Nothing) As String
        ' Connection types 3 and 4 always get a plain quote. For other types the date-with-hash
        ' flag picks a hash instead, and Nothing counts as False. The same string is written on
        ' both sides of the value.
        If My.Settings.Conn_type = 3 Or My.Settings.Conn_type = 4 Then
            Return " '"
        ElseIf strWhere Then
            Return "#"
        Else
            Return " '"
        End If
    End Function
    ''' <summary>
    ''' Connection types 3 and 4 get the numbers 1 and 0. Other types get the Boolean itself, which
    ''' string concatenation in GetBasicCondition writes as True or False. Any value not equal to
    ''' True, including False, gives the false form.
    ''' </summary>
    Private Function GetBooleanValue(BlnTF As Object) As Object
        If My.Settings.Conn_type = 3 Or My.Settings.Conn_type = 4 Then
            If BlnTF = True Then
                Return 1
            Else
                Return 0
            End If
        Else
            If BlnTF = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Doubles each single quote in a string value so the value stays inside the quotes
    ''' GetBasicCondition puts around it, e.g. it's becomes it''s. Non-string values are returned
    ''' unchanged.
    ''' </summary>
    Private Function QuoteText(ByVal value As Object) As Object
        If TypeOf value Is String Then
            Return Replace(CStr(value), "'", "''")
        End If
        Return value
    End Function
    ''' <summary>
    ''' A string must parse as an invariant-culture float, which allows a sign, a decimal point, an
    ''' exponent and surrounding whitespace, or an error is raised. The trimmed original text is
    ''' written, not the parsed Double, so " 2.50 " becomes "2.50". A string such as "1,000" fails
    ''' because thousands separators are not allowed. Non-string values pass through unchanged.
    ''' </summary>
    Private Function NumericText(ByVal value As Object) As Object
        If TypeOf value Is String Then
            Dim parsed As Double
            If Not Double.TryParse(CStr(value), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, parsed) Then
                Err.Raise(-1, "ClsConditionBuilder", "Condition value is not a valid number.")
            End If
            Return CStr(value).Trim()
        End If
        Return value
    End Function
    ''' <summary>
    ''' Stored in the DATA_TYPE column, this selects how GetBasicCondition formats a value. Not
    ''' every type is accepted by every operator.
    ''' </summary>
    Public Enum DataType
        StringType = 1
        NumericType = 2
        DateType = 3
        BooleanType = 4
        TimeType = 5
    End Enum
    ''' <summary>
    ''' Stored in the COMPARISON_OPERATOR column. Between and NotBetween are the only operators that
    ''' take a second value, and Add enforces this.
    ''' </summary>
    Public Enum ComparisionOperator
        Equals = 1
        NotEquals = 2
        GreaterThan = 3
        LesserThan = 4
        Between = 5
        Contains = 6
        BeginsWith = 7
        EndsWith = 8
        GreaterThanEquals = 9
        LesserThanEquals = 10
        DoesNotContains = 11
        DoesNotBeginWith = 12
        DoesNotEndWith = 13
        NotBetween = 14
    End Enum
    ''' <summary>
    ''' Holds one row per Add call. The auto-increment key keeps the rows in the order they were
    ''' added, which is the order the conditions appear in the query.
    ''' </summary>
    Private dtConditions As DataTable
    Public Sub New()
        InitilizeComponents()
    End Sub

    ''' <summary>
    ''' Validation runs before the row is created, so a call that fails adds no row. condition2 must
    ''' be Nothing unless the operator is Between or NotBetween, and those two need both values.
    ''' Whether the data type suits the operator is not checked here; a mismatch only shows up when
    ''' GetQuery calls GetBasicCondition.
    ''' </summary>
    Public Sub Add(ByVal FieldName As String, ByVal comparisionoperator As ComparisionOperator, ByVal ConditonDatatype As DataType, ByVal condition1 As Object, Optional condition2 As Object = Nothing, Optional DateWithHash As Boolean = True)
        Try
            If (comparisionoperator <> ComparisionOperator.Between AndAlso comparisionoperator <> ComparisionOperator.NotBetween) And Not IsNothing(condition2) Then
                Err.Raise(-1, "ClsConditionBuilder", "Condition2 Is Not Required For " + comparisionoperator.ToString() + " Operator")
            ElseIf (comparisionoperator = ComparisionOperator.Between Or comparisionoperator = ComparisionOperator.NotBetween) And (IsNothing(condition1) Or IsNothing(condition2)) Then
                Err.Raise(-1, "ClsConditionBuilder", "Condition1 And Condition2 Are Required For " + comparisionoperator.ToString() + " Operator")
            End If
        Catch ex As Exception
            Throw ex
        End Try

        ' Values are stored exactly as given; escaping and formatting happen later in
        ' GetBasicCondition.
        Dim Dr As DataRow = dtConditions.NewRow()
        Try
            Dr("FIELD_NAME") = FieldName
            Dr("COMPARISON_OPERATOR") = comparisionoperator
            Dr("DATA_TYPE") = ConditonDatatype
            Dr("CONDITION1") = condition1
            Dr("CONDITION2") = condition2
            Dr("DATE_WITH_HASH") = DateWithHash
            dtConditions.Rows.Add(Dr)
        Catch ex As Exception
            Throw ex
        Finally
            Dr = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Builds the condition table: an integer key that auto-increments from 1, then one column per
    ''' Add argument. CONDITION1, CONDITION2 and DATE_WITH_HASH are typed as Object so any value
    ''' fits, and GetQuery converts DATE_WITH_HASH back to Boolean when it reads the row.
    ''' </summary>
    Private Sub InitilizeComponents()
        Try
            dtConditions = New DataTable()
            With dtConditions.Columns.Add()
                .ColumnName = "UniqID"
                .DataType = GetType(Integer)
            End With
            dtConditions.PrimaryKey = New DataColumn() {dtConditions.Columns("UniqID")}
            dtConditions.Columns("UniqID").AutoIncrement = True
            dtConditions.Columns("UniqID").AutoIncrementSeed = 1
            With dtConditions.Columns.Add()
                .ColumnName = "FIELD_NAME"
                .DataType = GetType(String)
                .DefaultValue = ""
            End With
            With dtConditions.Columns.Add()
                .ColumnName = "COMPARISON_OPERATOR"
                .DataType = GetType(ComparisionOperator)
            End With
            With dtConditions.Columns.Add()
                .ColumnName = "DATA_TYPE"
                .DataType = GetType(DataType)
            End With
            With dtConditions.Columns.Add()
                .ColumnName = "CONDITION1"
                .DataType = GetType(Object)
                .DefaultValue = ""
            End With
            With dtConditions.Columns.Add()
                .ColumnName = "CONDITION2"
                .DataType = GetType(Object)
                .DefaultValue = ""
            End With
            With dtConditions.Columns.Add()
                .ColumnName = "DATE_WITH_HASH"
                .DataType = GetType(Object)
                .DefaultValue = ""
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Function GetQuery() As String
        Dim Query As New System.Text.StringBuilder
        Try

            For Each dr As DataRow In dtConditions.Rows
                ' Each row contributes " And " followed by the field name, a space and its operator text.
                ' The first "And" is stripped below when no WHERE is present yet.
                Query.Append(" And " & dr("FIELD_NAME") & " " & GetBasicCondition(CType(dr("COMPARISON_OPERATOR"), ComparisionOperator), CType(dr("DATA_TYPE"), DataType), dr("CONDITION1"), dr("CONDITION2"), CType(dr("DATE_WITH_HASH"), Boolean)))
            Next
            ' The first And is removed by trimming and then taking the text from the fourth
            ' character. For example, " And Qty =5" trims to "And Qty =5", and Mid from 4 gives "
            ' Qty =5".
            If Not Query.ToString() = "" Then
                If Not BaseQuery = "" Then
                    ' The match is case-sensitive, so only an uppercase WHERE counts, and then the
                    ' conditions keep their leading And. The trimmed text is added with nothing in
                    ' between, so any space before that And has to come from BaseQuery.
                    If InStr(BaseQuery, "WHERE", CompareMethod.Binary) > 0 Then
                        Return BaseQuery & Trim(Query.ToString())
                    Else
                        ' For example, BaseQuery "SELECT * FROM T" with one numeric Equals
                        ' condition on Qty with 5 gives "SELECT * FROM T WHERE  Qty =5".
                        Return BaseQuery & " WHERE " & Mid(Trim(Query.ToString()), 4)
                    End If
                Else
                    ' With no base query, only the condition text is returned, and it still starts
                    ' with a space.
                    Return BaseQuery & Mid(Trim(Query.ToString()), 4)
                End If
            Else
                Return BaseQuery
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' This runs whether the method returns or throws, so the table is disposed after every
            ' call.
            dtConditions.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Builds the operator and the formatted value or values that follow the field name. The
    ''' delimiter is chosen once from the row's DateWithHash flag and used for both dates and times.
    ''' Any operator and type pair without a case leaves the string empty and raises an error, e.g.
    ''' Contains on a number, Between on a string, or GreaterThan on a Boolean.
    ''' </summary>
    Private Function GetBasicCondition(ByVal compOperator As ComparisionOperator, ByVal dtype As DataType, ByVal condition1 As Object, Optional condition2 As Object = Nothing, Optional DateWithHash As Boolean = True) As Object
        Try
            Dim ConditionString As String = ""
            Dim lblstrWhere As String = GetDateDelimiter(DateWithHash)
            Select Case compOperator
                Case ComparisionOperator.Equals
                    Select Case dtype
                        Case DataType.StringType
                            ConditionString = "='" & QuoteText(condition1) & "'"
                        Case DataType.NumericType
                            ConditionString = "=" & NumericText(condition1)
                        Case DataType.DateType
                            ' Dates are written month first with a four-digit year, and any time
                            ' part of condition1 is dropped.
                            ConditionString = "=" & lblstrWhere & Format(CDate(condition1), "MM/dd/yyyy") & lblstrWhere & ""
                        Case DataType.TimeType
                            ' Times use a 24-hour clock, so half past two in the afternoon is
                            ' written 14:30:00, and the date part is dropped.
                            ConditionString = "=" & lblstrWhere & Format(CDate(condition1), "HH:mm:ss") & lblstrWhere & ""
                        Case DataType.BooleanType
                            ' For connection types 3 and 4, a true value gives =1; for other types
                            ' it gives =True.
                            ConditionString = "=" & GetBooleanValue(condition1)
                    End Select
                Case ComparisionOperator.NotEquals
                    Select Case dtype
                        Case DataType.StringType
                            ConditionString = "<>'" & QuoteText(condition1) & "'"
                        Case DataType.NumericType
                            ConditionString = "<>" & NumericText(condition1)
                        Case DataType.DateType
                            ConditionString = "<>" & lblstrWhere & Format(CDate(condition1), "MM/dd/yyyy") & lblstrWhere & ""
                        Case DataType.TimeType
                            ConditionString = "<>" & lblstrWhere & Format(CDate(condition1), "HH:mm:ss") & lblstrWhere & ""
                        Case DataType.BooleanType
                            ConditionString = "<>" & GetBooleanValue(condition1)
                    End Select
                Case ComparisionOperator.Between
                    Select Case dtype
                        Case DataType.NumericType
                            ' Both bounds go through the same numeric check, e.g. "10" and "20"
                            ' give Between 10 And 20.
                            ConditionString = "Between " & NumericText(condition1) & " And " & NumericText(condition2)
                        Case DataType.DateType
                            ConditionString = "Between " & lblstrWhere & Format(CDate(condition1), "MM/dd/yyyy") & lblstrWhere & " And " & lblstrWhere & Format(CDate(condition2), "MM/dd/yyyy") & lblstrWhere & ""
                        Case DataType.TimeType
                            ConditionString = "Between " & lblstrWhere & Format(CDate(condition1), "HH:mm:ss") & lblstrWhere & " And " & lblstrWhere & Format(CDate(condition2), "HH:mm:ss") & lblstrWhere & ""
                    End Select
                Case ComparisionOperator.Contains
                    If dtype = DataType.StringType Then
                        ' Wildcards on both sides match the text anywhere in the field; BeginsWith
                        ' and EndsWith below put the wildcard on one side only.
                        ConditionString = "Like '%" & QuoteText(condition1) & "%'"
                    End If
                Case ComparisionOperator.BeginsWith
                    If dtype = DataType.StringType Then
                        ConditionString = "Like '" & QuoteText(condition1) & "%'"
                    End If
                Case ComparisionOperator.EndsWith
                    If dtype = DataType.StringType Then
                        ConditionString = "Like '%" & QuoteText(condition1) & "'"
                    End If
                Case ComparisionOperator.GreaterThan
                    Select Case dtype
                        Case DataType.NumericType
                            ConditionString = ">" & NumericText(condition1)
                        Case DataType.DateType
                            ConditionString = ">" & lblstrWhere & Format(CDate(condition1), "MM/dd/yyyy") & lblstrWhere & ""
                        Case DataType.TimeType
                            ConditionString = ">" & lblstrWhere & Format(CDate(condition1), "HH:mm:ss") & lblstrWhere & ""
                    End Select
                Case ComparisionOperator.LesserThan
                    Select Case dtype
                        Case DataType.NumericType
                            ConditionString = "<" & NumericText(condition1)
                        Case DataType.DateType
                            ConditionString = "<" & lblstrWhere & Format(CDate(condition1), "MM/dd/yyyy") & lblstrWhere & ""
                        Case DataType.TimeType
                            ConditionString = "<" & lblstrWhere & Format(CDate(condition1), "HH:mm:ss") & lblstrWhere & ""
                    End Select
                Case ComparisionOperator.GreaterThanEquals
                    Select Case dtype
                        Case DataType.NumericType
                            ConditionString = ">=" & NumericText(condition1)
                        Case DataType.DateType
                            ConditionString = ">=" & lblstrWhere & Format(CDate(condition1), "MM/dd/yyyy") & lblstrWhere & ""
                        Case DataType.TimeType
                            ConditionString = ">=" & lblstrWhere & Format(CDate(condition1), "HH:mm:ss") & lblstrWhere & ""
                    End Select
                Case ComparisionOperator.LesserThanEquals
                    Select Case dtype
                        Case DataType.NumericType
                            ConditionString = "<=" & NumericText(condition1)
                        Case DataType.DateType
                            ConditionString = "<=" & lblstrWhere & Format(CDate(condition1), "MM/dd/yyyy") & lblstrWhere & ""
                        Case DataType.TimeType
                            ConditionString = "<=" & lblstrWhere & Format(CDate(condition1), "HH:mm:ss") & lblstrWhere & ""
                    End Select
                Case ComparisionOperator.DoesNotContains
                    If dtype = DataType.StringType Then
                        ' These use the same patterns as Contains, BeginsWith and EndsWith,
                        ' negated with Not Like.
                        ConditionString = "Not Like '%" & QuoteText(condition1) & "%'"
                    End If
                Case ComparisionOperator.DoesNotBeginWith
                    If dtype = DataType.StringType Then
                        ConditionString = "Not Like '" & QuoteText(condition1) & "%'"
                    End If
                Case ComparisionOperator.DoesNotEndWith
                    If dtype = DataType.StringType Then
                        ConditionString = "Not Like '%" & QuoteText(condition1) & "'"
                    End If
                Case ComparisionOperator.NotBetween
                    Select Case dtype
                        Case DataType.NumericType
                            ' This mirrors Between with Not in front. Neither operator has a
                            ' string or Boolean case, so those pairs raise the error below.
                            ConditionString = "Not Between " & NumericText(condition1) & " And " & NumericText(condition2)
                        Case DataType.DateType
                            ConditionString = "Not Between " & lblstrWhere & Format(CDate(condition1), "MM/dd/yyyy") & lblstrWhere & " And " & lblstrWhere & Format(CDate(condition2), "MM/dd/yyyy") & lblstrWhere & ""
                        Case DataType.TimeType
                            ConditionString = "Not Between " & lblstrWhere & Format(CDate(condition1), "HH:mm:ss") & lblstrWhere & " And " & lblstrWhere & Format(CDate(condition2), "HH:mm:ss") & lblstrWhere & ""
                    End Select
            End Select
            ' The string can only be empty here when no case matched the pair, because every
            ' matched case writes a non-empty operator.
            If ConditionString = "" Then
                Err.Raise(-1, "ClsConditionBuilder", "Condition valid or not supported for this combination. Please check it.")
            End If
            Return ConditionString
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
