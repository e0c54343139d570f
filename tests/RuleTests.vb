Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Each test builds a fresh ClsConditionBuilder, adds conditions with Add and compares the exact
''' text of GetQuery, so the expected strings pin its spacing: a space added or dropped inside the
''' builder fails these asserts.
''' </summary>
Public Class ConditionBuilderTests
    <Fact>
    Public Sub ContainsAfterUpperCaseWhereKeepsBaseQuery()
        ' The base query already ends in "WHERE 1 = 1 " (upper-case WHERE, trailing space), so the
        ' condition is joined with "And" and no second WHERE is written; the builder adds no space
        ' of its own before And.
        Dim builder As New ClsConditionBuilder With {.BaseQuery = "Select * from tbl_Category WHERE 1 = 1 "}
        builder.Add("Category_Desc", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, "toy", Nothing, True)
        ' Contains wraps the value in % on both sides: "toy" becomes Like '%toy%'.
        Assert.Equal("Select * from tbl_Category WHERE 1 = 1 And Category_Desc Like '%toy%'", builder.GetQuery)
    End Sub

    ''' <summary>
    ''' With a condition, a non-empty base gets " WHERE " and then the condition, which itself
    ''' starts with a space, so two spaces follow WHERE. An empty base gets no WHERE at all, and
    ''' with no condition the base comes back unchanged.
    ''' </summary>
    <Theory>
    <InlineData("Select * from t", True, "Select * from t WHERE  Price >5")>
    <InlineData("", True, " Price >5")>
    <InlineData("Select * from t", False, "Select * from t")>
    Public Sub WhereIsAddedOnlyWhenThereAreConditions(ByVal baseQuery As String, ByVal withCondition As Boolean, ByVal expected As String)
        Dim builder As New ClsConditionBuilder With {.BaseQuery = baseQuery}
        ' A numeric 5 with GreaterThan renders as ">5", with no space between operator and value.
        If withCondition Then builder.Add("Price", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 5)
        Assert.Equal(expected, builder.GetQuery)
    End Sub

    ' The SQL Server setting (Conn_type 3) is the one the program runs with.
    <Theory>
    <InlineData(ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.StringType, "it's", Nothing, "='it''s'")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.EndsWith, ClsConditionBuilder.DataType.StringType, "toy", Nothing, "Like '%toy'")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.DoesNotBeginWith, ClsConditionBuilder.DataType.StringType, "toy", Nothing, "Not Like 'toy%'")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, " 12.5 ", Nothing, "<>12.5")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.NotBetween, ClsConditionBuilder.DataType.NumericType, 1, 3, "Not Between 1 And 3")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, "2020-01-31", Nothing, "= '01/31/2020 '")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.TimeType, "13:05", Nothing, ">= '13:05:00 '")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.TimeType, "8:00", "17:30", "Between  '08:00:00 ' And  '17:30:00 '")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.BooleanType, True, Nothing, "<>1")>
    Public Sub ConditionIsWrittenForItsOperatorAndType(ByVal op As ClsConditionBuilder.ComparisionOperator, ByVal type As ClsConditionBuilder.DataType, ByVal value1 As Object, ByVal value2 As Object, ByVal expected As String)
        ' With no BaseQuery the result is the condition alone, " F " followed by the operator
        ' text. The rows show that quotes are doubled ("it's" becomes 'it''s'), numbers are
        ' trimmed, "2020-01-31" becomes '01/31/2020 ' with a trailing space, "8:00" is padded to
        ' '08:00:00 ', and True becomes 1.
        Dim builder As New ClsConditionBuilder
        ' value2 carries the second bound, so it is set only in the Between and NotBetween rows.
        builder.Add("F", op, type, value1, value2)
        Assert.Equal(" F " & expected, builder.GetQuery)
    End Sub

    ' Other connection types write a date between hashes when the flag asks for it, else between quotes.
    <Theory>
    <InlineData(True, " F =#01/31/2020#")>
    <InlineData(False, " F = '01/31/2020 '")>
    Public Sub DateOnOtherConnectionTypesFollowsTheHashFlag(ByVal withHash As Boolean, ByVal expected As String)
        ' The settings object is reached by reflection, because My.MySettings lives in the
        ' program's assembly; Conn_type is then written through its indexer.
        Dim settings As Object = GetType(ClsConditionBuilder).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing)
        settings.Item("Conn_type") = 2
        ' The Finally puts Conn_type back to 3, the value the other builder tests expect, even
        ' when the assert fails.
        Try
            Dim builder As New ClsConditionBuilder
            ' The sixth argument is the hash flag. With True the date is written as #01/31/2020#
            ' with no space after "="; with False it has the same quoted form as under type 3.
            builder.Add("F", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, "2020-01-31", Nothing, withHash)
            Assert.Equal(expected, builder.GetQuery)
        Finally
            settings.Item("Conn_type") = 3
        End Try
    End Sub

    ''' <summary>
    ''' Each row pairs an invalid input with a part of the expected message: a second value for a
    ''' one-value operator, a missing second bound for Between, Contains on a number, and "1,5"
    ''' given as a number.
    ''' </summary>
    <Theory>
    <InlineData(ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.StringType, "a", "b", "Not Required")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.NumericType, 1, Nothing, "Are Required")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.NumericType, 1, Nothing, "not supported")>
    <InlineData(ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, "1,5", Nothing, "not a valid number")>
    Public Sub InvalidConditionIsRefused(ByVal op As ClsConditionBuilder.ComparisionOperator, ByVal type As ClsConditionBuilder.DataType, ByVal value1 As Object, ByVal value2 As Object, ByVal reason As String)
        ' ThrowsAny takes any exception type, so only the message is checked. GetQuery runs inside
        ' the lambda as well, so the test passes whether Add or GetQuery raises.
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(
            Sub()
                Dim builder As New ClsConditionBuilder
                builder.Add("F", op, type, value1, value2)
                builder.GetQuery()
            End Sub)
        Assert.Contains(reason, ex.Message)
    End Sub
End Class

Public Class FieldParserTests
    ''' <summary>
    ''' Maps a row name to one ClsFieldParser call with fixed arguments, so a single theory can
    ''' check every fragment under both database kinds. Any name not listed, such as "Diff", falls
    ''' through to the week date difference of A and B.
    ''' </summary>
    Private Shared Function Fragment(ByVal name As String) As String
        Select Case name
            Case "IsNull" : Return ClsFieldParser.FieldIsNull("F", "")
            Case "BoolNull" : Return ClsFieldParser.FieldIsNull("F", True)
            Case "Date" : Return ClsFieldParser.FormatDateField("F", ClsFieldParser.dateformat.ddMMyyyy, "-")
            Case "MonthDate" : Return ClsFieldParser.FormatDateField("F", ClsFieldParser.dateformat.ddMMMyyyy, "-")
            Case "Time" : Return ClsFieldParser.FormatTimeField("F", ClsFieldParser.TimeFormat.hhmm, ".")
            Case "Add" : Return ClsFieldParser.DbDateAdd(ClsFieldParser.DateInterval.day, 2, "F")
            Case "Part" : Return ClsFieldParser.DbDatePart(ClsFieldParser.DateInterval.month, "F")
            Case "Month" : Return ClsFieldParser.GetMonthname("F", True)
            Case "Bool" : Return ClsFieldParser.FieldIsBoolean("F", False, ClsFieldParser.ComparisionOperator.NotEquals)
            Case "Text" : Return ClsFieldParser.ConvertToString("F", 20)
            Case "Int" : Return ClsFieldParser.ConvertToInteger("F")
            Case "Number" : Return ClsFieldParser.ConvertToNumber("F", 10, 2)
            Case Else : Return ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.week, "A", "B")
        End Select
    End Function

    ' Server kinds 3 and 4 get the T-SQL form, every other kind the other one.
    <Theory>
    <InlineData("IsNull", "ISNULL(F,null)", "IFNULL(F,null)")>
    <InlineData("Date", "REPLACE(CONVERT(varchar, F, 103), '/', '-')", "DATE_FORMAT(F, '%d-%m-%Y')")>
    <InlineData("BoolNull", "ISNULL(F,1)", "IFNULL(F,True)")>
    <InlineData("MonthDate", "REPLACE(CONVERT(varchar, F, 106), ' ', '-')", "DATE_FORMAT(F, '%d-%b-%Y')")>
    <InlineData("Time", "REPLACE(CONVERT(varchar(5), F, 108), ':', '.')", "DATE_FORMAT(F, '%h.%i')")>
    <InlineData("Add", "DATEADD(day,2,F)", "DATE_ADD(F, INTERVAL 2 day)")>
    <InlineData("Part", "DATEPART(month,F)", "EXTRACT(month FROM F)")>
    <InlineData("Month", "DATENAME(M,F)", "DATE_FORMAT(F,'%b')")>
    <InlineData("Bool", "F <> 0", "F <> False")>
    <InlineData("Text", "CAST(F AS VARCHAR(20))", "CONCAT(F)")>
    <InlineData("Int", "CAST(F AS INT)", "FLOOR(F)")>
    <InlineData("Number", "CAST(F AS DECIMAL(10,2))", "(0 + F)")>
    <InlineData("Diff", "DATEDIFF(wk,A,B)", "DATEDIFF(WEEK,A,B)")>
    Public Sub FragmentFollowsTheDatabaseKind(ByVal name As String, ByVal tsql As String, ByVal other As String)
        ' g_DatabaseServer is a shared field that ClsFieldParser reads. The test saves it first
        ' and restores it in Finally, so later tests keep their setting.
        Dim old As Integer = modUtils.g_DatabaseServer
        Try
            ' Kinds 3 and 4 must both give the tsql column and kind 2 the other one. For example,
            ' "Bool" gives "F <> 0" under 3 and 4 but "F <> False" under 2.
            For Each kind As Integer In {3, 4, 2}
                modUtils.g_DatabaseServer = kind
                Assert.Equal(If(kind = 2, other, tsql), Fragment(name))
            Next
        Finally
            modUtils.g_DatabaseServer = old
        End Try
    End Sub
End Class

Public Class ValueParserTests
    ''' <summary>
    ''' Sets a shared field of Modules.GlobalVariables by name and returns its old value as an
    ''' Integer, so the caller can put it back. Enum.ToObject turns the integer into a value of the
    ''' field's own type before SetValue.
    ''' </summary>
    Private Shared Function SetField(ByVal name As String, ByVal value As Integer) As Integer
        Dim field = GetType(ClsValueParser).Assembly.GetType("Modules.GlobalVariables").GetField(name)
        SetField = CInt(field.GetValue(Nothing))
        field.SetValue(Nothing, [Enum].ToObject(field.FieldType, value))
    End Function

    ' Location 1 is Nicaragua Rama, country 2 Costa Rica.
    <Theory>
    <InlineData(1, 0, 1, 0, "CONVERT(CHAR(10),GetDate(),23)")>
    <InlineData(0, 2, 1, 0, "CONVERT(CHAR(10),GetDate(),23)")>
    <InlineData(0, 0, True, False, "GetDate()")>
    Public Sub ValuesFollowTheCompanyCountry(ByVal location As Integer, ByVal country As Integer, ByVal yes As Object, ByVal no As Object, ByVal today As String)
        ' The first two rows expect 1 and 0 with the CONVERT date text; the third expects True,
        ' False and plain GetDate().
        Dim oldLocation As Integer = SetField("CompanyLocation", location)
        Dim oldCountry As Integer = SetField("CompanyCountry", country)
        Try
            ' True and 1 must map to the same value, and 0 and DBNull.Value to the same other
            ' value.
            Assert.Equal(yes, ClsValueParser.BooleanValue(True))
            Assert.Equal(yes, ClsValueParser.BooleanValue(1))
            Assert.Equal(no, ClsValueParser.BooleanValue(0))
            Assert.Equal(no, ClsValueParser.BooleanValue(DBNull.Value))
            Assert.Equal(today, ClsValueParser.GetdbDate())
        Finally
            ' Both fields are restored in Finally, so the changed location and country do not
            ' reach other tests.
            SetField("CompanyLocation", oldLocation)
            SetField("CompanyCountry", oldCountry)
        End Try
    End Sub
End Class

Public Class ValidationTests
    ''' <summary>
    ''' Every address in the string must pass on its own. A trailing ";" and a space after ";" are
    ''' accepted, but one bad address ("c@d" has no dot) fails the whole string, and an empty string
    ''' is invalid.
    ''' </summary>
    <Theory>
    <InlineData("a@b.com", True)>
    <InlineData("a@b.com; c@d.org;", True)>
    <InlineData("a@b@c.com", False)>
    <InlineData("a b@c.com", False)>
    <InlineData("a@b.com;c@d", False)>
    <InlineData("", False)>
    Public Sub EveryAddressNeedsOneAtADomainWithOneDotAndNoSpace(ByVal email As String, ByVal valid As Boolean)
        Assert.Equal(valid, ClsValidation.IsValidEmail(email))
    End Sub

    <Theory>
    <InlineData("a@b.com", True)>
    <InlineData("a@b.com;c@d.com", True)>
    <InlineData("a@b.com c@d.com", False)>
    Public Sub SeveralAddressesNeedSeparators(ByVal email As String, ByVal valid As Boolean)
        ' Addresses joined by ";" pass here, while two addresses joined only by a space fail.
        Assert.Equal(valid, ClsValidation.IsVaildEmailSeperator(email))
    End Sub
End Class

Public Class ProductKeyTests
    <Fact>
    Public Sub KeyScramblesTheSerialAndGivesBackItsFirstElevenCharacters()
        ' getPKey gives a key of seven dash-separated digit groups for the serial, and GetHDDNo
        ' reads that key back to the serial's first eleven characters, "WD-WCC4N123" here.
        Dim pkey As New clsPKey
        Dim key As String = pkey.getPKey("WD-WCC4N1234567")
        Assert.Equal("50870-50051-05207-087-80490-67067-06804", key)
        Assert.Equal("WD-WCC4N123", pkey.GetHDDNo(key))
        ' A serial as short as "SHORT" makes getPKey raise ArgumentOutOfRangeException or a
        ' subclass of it.
        Assert.ThrowsAny(Of ArgumentOutOfRangeException)(Function() pkey.getPKey("SHORT"))
    End Sub
End Class

''' <summary>
''' xUnit creates a new instance for each test, so each test gets its own temporary root with
''' appDMSPath pointed at root\store. Dispose restores the old path and deletes the whole root.
''' </summary>
Public Class DMSFileTests
    Implements IDisposable
    ''' <summary>
    ''' The field initializer runs before the constructor body, so it captures the path before New
    ''' replaces it.
    ''' </summary>
    Private ReadOnly oldPath As String = clsProjectSettings.appDMSPath
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "dms-" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' This is where the store is expected to keep a file for module "Products" and id 5:
    ''' store\&lt;module&gt;\&lt;id&gt;.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(root, "store", "Products", "5")

    Public Sub New()
        Directory.CreateDirectory(root)
        clsProjectSettings.appDMSPath = Path.Combine(root, "store")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        clsProjectSettings.appDMSPath = oldPath
        Directory.Delete(root, True)
    End Sub

    ''' <summary>
    ''' Writes a file whose content is its own folder path, so a later read shows which copy reached
    ''' the store; returns the file's full path.
    ''' </summary>
    Private Function Put(ByVal dir As String, ByVal name As String) As String
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, name), dir)
        Return Path.Combine(dir, name)
    End Function

    <Fact>
    Public Sub SaveCopiesANewFileIntoTheModuleAndIdFolder()
        Dim fs As New ClsDMSFile
        fs.ChangeFile(Put(root, "a.png"))
        ' Saving with id 0 creates no store folder at all; only the save with id 5 copies the file
        ' in.
        fs.Save("Products", 0)
        Assert.False(Directory.Exists(Path.Combine(root, "store")))
        fs.Save("Products", 5)
        Assert.Equal(root, File.ReadAllText(Path.Combine(folder, "a.png")))
        ' A fresh ClsDMSFile finds the stored file from name, module and id alone, with no state
        ' carried over from the instance that saved it.
        Assert.True(fs.wf_CheckFileExists("a.png"))
        Assert.Equal(Path.Combine(folder, "a.png"), New ClsDMSFile().RetrieveFile("a.png", "Products", 5))
    End Sub

    <Fact>
    Public Sub ChangeReplacesTheRetrievedFileEvenWhenDeleteIsPending()
        ' The stored copy holds the folder path as its content. After DeleteFile, ChangeFile and
        ' then Save must overwrite that copy with the new file (content: root) rather than delete
        ' it.
        Dim stored As String = Put(folder, "a.png")
        Dim fs As New ClsDMSFile
        fs.RetrieveFile("a.png", "Products", 5)
        fs.DeleteFile()
        fs.ChangeFile(Put(root, "a.png"))
        fs.Save("Products", 5)
        Assert.Equal(root, File.ReadAllText(stored))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub DeleteRemovesTheFileAndTheFolderWhenNothingElseIsLeft(ByVal otherFile As Boolean)
        ' Deleting and then saving removes a.png. The id folder goes too when it is left empty,
        ' and stays when b.png is still in it.
        Dim stored As String = Put(folder, "a.png")
        If otherFile Then Put(folder, "b.png")
        Dim fs As New ClsDMSFile
        fs.RetrieveFile("a.png", "Products", 5)
        fs.DeleteFile()
        fs.Save("Products", 5)
        Assert.False(File.Exists(stored))
        Assert.Equal(otherFile, Directory.Exists(folder))
    End Sub
End Class

Public Class DataStoreTests
    <Fact>
    Public Sub InsertReturnsTheNewIdentity()
        ' InsertStatement returns the new row's identity. Two inserts in a row must give
        ' consecutive values, for example 41 then 42, so this expects no other insert in between
        ' and an identity step of 1.
        Dim first As Long = clsDataStore.Access.InsertStatement("INSERT INTO tbl_POS_Sales (CatID, InvoiceNumber) VALUES (1, 'A')")
        Dim second As Long = clsDataStore.Access.InsertStatement("INSERT INTO tbl_POS_Sales (CatID, InvoiceNumber) VALUES (1, 'B')")
        Assert.Equal(first + 1, second)
    End Sub

    ''' <summary>
    ''' The INSERT is built as text and catId is passed as a string, so "NULL" goes in as an SQL
    ''' null.
    ''' </summary>
    Private Shared Function Insert(ByVal catId As String, ByVal tag As String) As Long
        Return clsDataStore.Access.InsertStatement("INSERT INTO tbl_POS_Sales (CatID, InvoiceNumber) VALUES (" & catId & ", '" & tag & "')")
    End Function

    ''' <summary>
    ''' A unique InvoiceNumber marks the rows a test owns, so its WHERE clauses and clean-up touch
    ''' only those rows.
    ''' </summary>
    Private Shared Function NewTag() As String
        Return "rule-" & Guid.NewGuid.ToString("N")
    End Function

    <Fact>
    Public Sub UpdateAndDeleteReturnTheRowsTheyTouched()
        Dim tag As String = NewTag()
        Insert("1", tag)
        Insert("2", tag)
        ' UpdateStatement and DeleteStatement return the affected row count: 2 for the tag's two
        ' rows, and 0 when the WHERE matches nothing.
        Assert.Equal(2, clsDataStore.Access.UpdateStatement("UPDATE tbl_POS_Sales SET CatID = 9 WHERE InvoiceNumber = '" & tag & "'"))
        Assert.Equal(0, clsDataStore.Access.UpdateStatement("UPDATE tbl_POS_Sales SET CatID = 9 WHERE InvoiceNumber = 'x" & tag & "'"))
        Assert.Equal(2, clsDataStore.Access.DeleteStatement("delete tbl_POS_Sales where InvoiceNumber = '" & tag & "'"))
    End Sub

    <Fact>
    Public Sub FillAndSingleValueGiveRowsNullsAndNothing()
        Dim tag As String = NewTag()
        Insert("5", tag)
        Insert("NULL", tag)
        Dim sql As String = "SELECT CatID FROM tbl_POS_Sales WHERE InvoiceNumber = '" & tag & "' ORDER BY Id"
        Try
            Dim table As DataTable = clsDataStore.Access.FillStatement(sql)
            Assert.Equal(New Object() {5, DBNull.Value}, table.Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray())
            ' Filling a table that already holds rows appends to it, so the two rows plus two more
            ' give 4.
            clsDataStore.Access.FillStatement(sql, table)
            Assert.Equal(4, table.Rows.Count)
            ' GetSingleValue returns the first column of the first row: 5 in ascending order,
            ' DBNull.Value when the null row comes first, and Nothing when no row matches.
            Assert.Equal(5, clsDataStore.Access.GetSingleValue(sql))
            Assert.Equal(DBNull.Value, clsDataStore.Access.GetSingleValue(sql.Replace("ORDER BY Id", "ORDER BY Id DESC")))
            Assert.Null(clsDataStore.Access.GetSingleValue(sql.Replace("'" & tag, "'x" & tag)))
        Finally
            clsDataStore.Access.DeleteStatement("delete tbl_POS_Sales where InvoiceNumber = '" & tag & "'")
        End Try
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub TransactionKeepsItsWorkOnlyWhenCommitted(ByVal commit As Boolean)
        Dim tag As String = NewTag()
        ' Between BeginTransaction and the end, the insert, update and read share one transaction,
        ' so the read sees the uncommitted 2. After a commit the row keeps 2; after a rollback the
        ' row is gone and the read gives Nothing.
        Dim txn As New clsDataStore.Access.Transaction
        txn.BeginTransaction()
        Dim id As Long = txn.InsertStatement("INSERT INTO tbl_POS_Sales (CatID, InvoiceNumber) VALUES (1, '" & tag & "')")
        Assert.Equal(1, txn.UpdateStatement("UPDATE tbl_POS_Sales SET CatID = 2 WHERE Id = " & id))
        Assert.Equal(2, txn.GetSingleValue("SELECT CatID FROM tbl_POS_Sales WHERE Id = " & id))
        If commit Then txn.CommitTransaction() Else txn.RollbackTransaction()
        ' Afterwards the same instance runs each call on a connection of its own.
        Dim kept As Object = txn.GetSingleValue("SELECT CatID FROM tbl_POS_Sales WHERE Id = " & id)
        ' The clean-up runs before the assert, so a failing assert still leaves no committed row
        ' behind.
        clsDataStore.Access.DeleteStatement("delete tbl_POS_Sales where InvoiceNumber = '" & tag & "'")
        Assert.Equal(If(commit, CObj(2), Nothing), kept)
    End Sub

    <Fact>
    Public Sub StatementWithSyntaxErrorRaises()
        ' A syntax error must reach the caller as a SqlException rather than being swallowed.
        Assert.Throws(Of SqlException)(Function() clsDataStore.Access.UpdateStatement("UPDATE tbl_POS_Sales SET WHERE Id = 1"))
    End Sub

    <Fact>
    Public Sub ParametersCarryQuotesNumbersAndNulls()
        Dim tag As String = "it's " & NewTag()
        ' Values bind in order to @p0, @p1 and so on. Nothing is stored as SQL NULL, and the quote
        ' in "it's" needs no escaping; the same method also runs the INSERT and the DELETE.
        clsDataStore.Access.FillStatementWithParameters("INSERT INTO tbl_POS_Sales (CatID, InvoiceNumber) VALUES (@p0, @p1)", Nothing, tag)
        Dim table As DataTable = clsDataStore.Access.FillStatementWithParameters("SELECT InvoiceNumber FROM tbl_POS_Sales WHERE InvoiceNumber = @p0 AND CatID IS NULL AND Id > @p1", tag, 0)
        clsDataStore.Access.FillStatementWithParameters("DELETE FROM tbl_POS_Sales WHERE InvoiceNumber = @p0", tag)
        ' Single also checks that exactly one row matched the tag, the null CatID and Id > 0.
        Assert.Equal(tag, table.Rows.Cast(Of DataRow).Single()(0))
    End Sub
End Class
