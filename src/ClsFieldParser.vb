''' <summary>
''' Builds SQL text fragments only and never runs them. Each method reads modUtils.g_DatabaseServer
''' on every call: 3 or 4 selects the ISNULL/CONVERT form, and every other value, including an unset
''' 0, gets the DATE_FORMAT/IFNULL form.
''' </summary>
Public Class ClsFieldParser

    Public Enum TimeFormat

        hhmmss = 1
        hhmm = 2
    End Enum
    ''' <summary>
    ''' generic routine to return a case sensitive field is null sql string
    ''' </summary>
    ''' <param name="Fieldname">field name</param>
    ''' <param name="TrueCond">value to be returned if field is null</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function FieldIsNull(Fieldname As String, TrueCond As String) As String
        Try
            ' Nothing compares equal to "" in Visual Basic, so both an empty and a Nothing
            ' TrueCond become the SQL literal null.
            If TrueCond = "" Then
                TrueCond = "null"
            End If
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                Return "ISNULL(" & Fieldname & "," & TrueCond & ")"
            Else
                Return "IFNULL(" & Fieldname & "," & TrueCond & ")"
            End If
        Catch
            ' A bare Throw rethrows the same exception with its original stack trace. Nothing is
            ' handled or logged here, and every method in this class follows this pattern.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' generic routine to return a case sensitive field is null sql string
    ''' </summary>
    ''' <param name="Fieldname">field name</param>
    ''' <param name="TrueCond">value to be returned if field is null</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function FieldIsNull(Fieldname As String, TrueCond As Integer) As String
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                ' The integer is concatenated as its decimal digits, so a negative value appears
                ' with a leading minus sign.
                Return "ISNULL(" & Fieldname & "," & TrueCond & ")"
            Else
                Return "IFNULL(" & Fieldname & "," & TrueCond & ")"
            End If
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' generic routine to return a case sensitive field is null sql string
    ''' </summary>
    ''' <param name="Fieldname">field name</param>
    ''' <param name="TrueCond">value to be returned if field is null</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function FieldIsNull(Fieldname As String, TrueCond As Boolean) As String
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                TrueCond = TrueCond
                ' T-SQL has no True or False literal, so the Boolean is written as 1 or 0.
                Return "ISNULL(" & Fieldname & "," & IIf(TrueCond, 1, 0) & ")"
            Else
                TrueCond = TrueCond
                Return "IFNULL(" & Fieldname & "," & TrueCond & ")"
            End If
        Catch
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Values 1 to 6 are matched as plain numbers in FormatDateField, not by member name.
    ''' </summary>
    Public Enum dateformat
        ddMMyyyy = 1
        ddMMyy = 2
        yyyyMMdd = 3
        yyMMdd = 4
        ddMMMyy = 5
        ddMMMyyyy = 6

    End Enum
    ''' <summary>
    ''' generic routine to return a formatted date sql string
    ''' </summary>
    ''' <param name="Fieldname">date field</param>
    ''' <param name="dateformat">format</param>
    ''' <param name="seperator">separator to use</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function FormatDateField(Fieldname As String, dateformat As dateformat, seperator As String) As String

        Dim sqlstr As String = Nothing
        Try
            If Not (modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4) Then
                Select Case dateformat

                    ' The cases match the dateformat enum by its numeric values 1 to 6, so
                    ' renumbering that enum changes which pattern a caller gets. Any other value
                    ' leaves sqlstr as Nothing.
                    Case 1
                        ' Fieldname and seperator are pasted into the SQL text verbatim. A
                        ' seperator containing a single quote would end the format literal early.
                        sqlstr = "DATE_FORMAT(" & Fieldname & ", '%d" & seperator & "%m" & seperator & "%Y')"
                    Case 2
                        sqlstr = "DATE_FORMAT(" & Fieldname & ", '%d" & seperator & "%m" & seperator & "%y')"
                    Case 3
                        sqlstr = "DATE_FORMAT(" & Fieldname & ", '%Y" & seperator & "%m" & seperator & "%d')"
                    Case 4
                        sqlstr = "DATE_FORMAT(" & Fieldname & ", '%y" & seperator & "%m" & seperator & "%d')"
                    Case 5
                        sqlstr = "DATE_FORMAT(" & Fieldname & ", '%d" & seperator & "%b" & seperator & "%y')"
                    Case 6
                        sqlstr = "DATE_FORMAT(" & Fieldname & ", '%d" & seperator & "%b" & seperator & "%Y')"
                End Select
            Else
                Select Case dateformat

                    Case 1
                        ' CONVERT styles give these layouts before the slashes are replaced: 103
                        ' is dd/mm/yyyy, 3 is dd/mm/yy, 111 is yyyy/mm/dd and 11 is yy/mm/dd. With
                        ' seperator "-", style 103 gives dd-mm-yyyy.
                        sqlstr = "REPLACE(CONVERT(varchar, " & Fieldname & ", 103), '/', '" & seperator & "')"
                    Case 2
                        sqlstr = "REPLACE(CONVERT(varchar, " & Fieldname & ", 3), '/', '" & seperator & "')"
                    Case 3
                        sqlstr = "REPLACE(CONVERT(varchar, " & Fieldname & ", 111), '/', '" & seperator & "')"
                    Case 4
                        sqlstr = "REPLACE(CONVERT(varchar, " & Fieldname & ", 11), '/', '" & seperator & "')"
                    ' Styles 6 and 106 put spaces, not slashes, between the parts, so spaces are
                    ' what get replaced here.
                    Case 5
                        sqlstr = "REPLACE(CONVERT(varchar, " & Fieldname & ", 6), ' ', '" & seperator & "')"
                    Case 6
                        sqlstr = "REPLACE(CONVERT(varchar, " & Fieldname & ", 106), ' ', '" & seperator & "')"
                End Select
            End If
            Return sqlstr
        Catch Ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' generic routine to convert field to string
    ''' </summary>
    ''' <param name="Fieldname">field name</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertToString(Fieldname As String) As String
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                ' CONVERT to VARCHAR with no length defaults to 30 characters, so longer values
                ' are cut. The overload that takes convertsize lets the caller set the length.
                Return "CONVERT(VARCHAR, " & Fieldname & ")"
            Else
                ' CONCAT with a single argument returns that value as a string.
                Return "CONCAT(" & Fieldname & ")"
            End If
        Catch
            Throw
        End Try
    End Function

    Public Shared Function FormatTimeField(Fieldname As String, timeformat As TimeFormat, seperator As String) As String

        Dim sqlstr As String = Nothing
        Try
            If Not (modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4) Then
                Select Case timeformat

                    Case TimeFormat.hhmmss
                        sqlstr = "DATE_FORMAT(" & Fieldname & ", '%h" & seperator & "%i" & seperator & "%s')"
                    Case TimeFormat.hhmm
                        sqlstr = "DATE_FORMAT(" & Fieldname & ", '%h" & seperator & "%i')"

                End Select
            Else
                Select Case timeformat

                    Case TimeFormat.hhmmss
                        sqlstr = "REPLACE(CONVERT(varchar, " & Fieldname & ", 108), ':', '" & seperator & "')"
                    Case TimeFormat.hhmm
                        ' Style 108 gives hh:mi:ss, and varchar(5) keeps only the first five
                        ' characters. For 14:05:09 with seperator ".", this gives 14.05, and the
                        ' line above gives 14.05.09.
                        sqlstr = "REPLACE(CONVERT(varchar(5), " & Fieldname & ", 108), ':', '" & seperator & "')"

                End Select
            End If
            Return sqlstr
        Catch Ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' generic routine to return a Add Date sql string
    ''' </summary>
    ''' <param name="dateinterval">dateinterval</param>
    ''' <param name="number">no of (d/y/m/hrs/seconds) to de added</param>
    ''' <param name="value">date field/value</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function DbDateAdd(dateinterval As DateInterval, number As Double, value As String) As String
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                Return "DATEADD" & "(" & ParseDateInterval(dateinterval) & "," & number & "," & value & ")"
            Else
                Return "DATE_ADD(" & value & ", INTERVAL " & number & " " & ParseDateInterval(dateinterval) & ")"
            End If
        Catch
            Throw
        End Try
    End Function

    Public Enum DateInterval
        year = 1
        month = 2
        day = 3
        week = 4
        hour = 5
        minute = 6
        seconds = 7

    End Enum
    ''' <summary>
    ''' generic routine to return a datepart sql string
    ''' </summary>
    ''' <param name="dateinterval">dateinterval</param>
    ''' <param name="value">date field/value</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function DbDatePart(dateinterval As DateInterval, value As String) As String
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                Return "DATEPART" & "(" & ParseDateInterval(dateinterval) & "," & value & ")"
            Else
                Return "EXTRACT(" & ParseDateInterval(dateinterval) & " FROM " & value & ")"
            End If
        Catch
            Throw
        End Try
    End Function

    Public Shared Function ParseDateInterval(dateinterval As DateInterval) As String

        Dim interval As String = ""
        Try

            ' Each interval maps to the keyword that both DATEADD/DATEPART and
            ' DATE_ADD/EXTRACT accept.
            Select Case dateinterval

                Case DateInterval.day
                    interval = "day"
                Case DateInterval.month
                    interval = "month"
                Case DateInterval.year
                    interval = "year"
                Case DateInterval.week
                    interval = "week"
                Case DateInterval.hour
                    interval = "hour"
                Case DateInterval.minute
                    interval = "minute"
                Case DateInterval.seconds
                    interval = "second"
            End Select
            Return interval

        Catch Ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' generic routine to return a formatted date sql string
    ''' </summary>
    ''' <param name="Fieldname">date field</param>
    ''' <param name="Shortname">shortname if true</param>    
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function GetMonthname(Fieldname As String, Optional Shortname As Boolean = False)
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                ' DATENAME with M returns the full month name in the session's language. Shortname
                ' is not used in this branch.
                Return "DATENAME(M," & Fieldname & ")"
            Else
                Return "DATE_FORMAT(" & Fieldname & "," & Chr(39) & If(Shortname, "%b", "%M") & Chr(39) & ")"
            End If
        Catch
            Throw
        End Try

    End Function

    Public Enum ComparisionOperator
        Equals = 1
        NotEquals = 2
    End Enum

    ''' <summary>
    ''' generic routine to return a bool field  is null sql string
    ''' </summary>
    ''' <param name="Fieldname">field name</param>
    ''' <param name="Condition">value to be compared with</param>
    ''' <param name="comparisionoperator">comparisionoperator</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function FieldIsBoolean(Fieldname As String, Condition As Boolean, comparisionoperator As ComparisionOperator) As String
        Try
            ' The SQL Server form has no TRUE or FALSE literal for bit columns, so the condition
            ' is written as 1 or 0 instead.
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                If comparisionoperator = ComparisionOperator.Equals Then
                    If Condition Then
                        Return Fieldname & " = " & 1
                    Else

                        Return Fieldname & " = " & 0
                    End If
                Else
                    If Condition Then
                        Return Fieldname & " <> " & 1
                    Else
                        Return Fieldname & " <> " & 0
                    End If

                End If
            Else
                If comparisionoperator = ComparisionOperator.Equals Then
                    ' A Boolean concatenates as the text True or False, which MySQL reads as the
                    ' keywords TRUE and FALSE (1 and 0).
                    Return Fieldname & " = " & Condition
                Else
                    Return Fieldname & " <> " & Condition
                End If
            End If

        Catch
            Throw
        End Try

    End Function


    ''' <summary>
    ''' generic routine to convert field to string
    ''' </summary>
    ''' <param name="Fieldname">field name</param>
    ''' <param name="convertsize">convertsize</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertToString(Fieldname As String, convertsize As Long) As String
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                ' convertsize is used only in this branch. The CONCAT form has no length limit.
                Return "CAST(" & Fieldname & " AS VARCHAR(" & convertsize & "))"
            Else
                Return "CONCAT(" & Fieldname & ")"
            End If
        Catch
            Throw
        End Try
    End Function


    ''' <summary>
    ''' generic routine to convert field to integer
    ''' </summary>
    ''' <param name="Fieldname">field name</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertToInteger(Fieldname As String) As String
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                ' CAST to INT drops the fraction toward zero, while FLOOR rounds down. The two
                ' forms agree for non-negative values, where 7.9 gives 7.
                Return "CAST(" & Fieldname & " AS INT)"
            Else
                Return "FLOOR(" & Fieldname & ")"
            End If
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' generic routine to convert field to number
    ''' </summary>
    ''' <param name="Fieldname">field name</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertToNumber(Fieldname As String, fldPrecision As Integer, fldScale As Integer) As String
        Try
            If modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4 Then
                ' fldPrecision and fldScale apply only here. DECIMAL(10,2) turns 3.14159 into
                ' 3.14.
                Return "CAST(" & Fieldname & " AS DECIMAL(" & fldPrecision & "," & fldScale & "))"
            Else
                ' Adding 0 makes MySQL treat the value as a number, with no precision or scale
                ' applied.
                Return "(0 + " & Fieldname & ")"
            End If
        Catch
            Throw
        End Try
    End Function
    ''' <summary>
    ''' generic routine to return datediff format sql string
    ''' </summary>
    ''' <param name="interval">interval</param>
    ''' <param name="dateField1">start date</param>
    ''' <param name="dateField2">end date</param>
    ''' <returns>sql query string</returns>
    ''' <remarks></remarks>
    Public Shared Function datediffformat(interval As DateInterval, dateField1 As String, dateField2 As String) As String
        Dim sqlstr As String = Nothing
        Try
            If Not (modUtils.g_DatabaseServer = 3 Or modUtils.g_DatabaseServer = 4) Then
                Select Case interval
                    Case DateInterval.year
                        sqlstr = "DATEDIFF(YEAR," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.month
                        sqlstr = "DATEDIFF(MONTH," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.week
                        sqlstr = "DATEDIFF(WEEK," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.day
                        sqlstr = "DATEDIFF(day," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.hour
                        sqlstr = "DATEDIFF(hour," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.minute
                        sqlstr = "DATEDIFF(minute," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.seconds
                        sqlstr = "DATEDIFF(second," & dateField1 & "," & dateField2 & ")"
                End Select
            Else
                ' An interval outside the listed cases leaves sqlstr as Nothing.
                Select Case interval
                    Case DateInterval.year
                        ' yy, mm and wk are the SQL Server abbreviations for year, month and week.
                        ' DATEDIFF counts boundaries crossed, so going from the last day of one
                        ' year to the first day of the next gives 1.
                        sqlstr = "DATEDIFF(yy," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.month
                        sqlstr = "DATEDIFF(mm," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.week
                        sqlstr = "DATEDIFF(wk," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.day
                        sqlstr = "DATEDIFF(day," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.hour
                        sqlstr = "DATEDIFF(hour," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.minute
                        sqlstr = "DATEDIFF(minute," & dateField1 & "," & dateField2 & ")"
                    Case DateInterval.seconds
                        sqlstr = "DATEDIFF(second," & dateField1 & "," & dateField2 & ")"
                End Select

            End If
            Return sqlstr
        Catch Ex As Exception
            Throw
        End Try

    End Function
End Class
