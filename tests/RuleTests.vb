Public Class ConditionBuilderTests
    <Fact>
    Public Sub ContainsAfterUpperCaseWhereKeepsBaseQuery()
        Dim builder As New ClsConditionBuilder With {.BaseQuery = "Select * from tbl_Category WHERE 1 = 1 "}
        builder.Add("Category_Desc", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, "toy", Nothing, True)
        Assert.Equal("Select * from tbl_Category WHERE 1 = 1 And Category_Desc Like '%toy%'", builder.GetQuery)
    End Sub
End Class

Public Class DataStoreTests
    <Fact>
    Public Sub InsertReturnsTheNewIdentity()
        Dim first As Long = clsDataStore.Access.InsertStatement("INSERT INTO tbl_POS_Sales (CatID, InvoiceNumber) VALUES (1, 'A')")
        Dim second As Long = clsDataStore.Access.InsertStatement("INSERT INTO tbl_POS_Sales (CatID, InvoiceNumber) VALUES (1, 'B')")
        Assert.Equal(first + 1, second)
    End Sub
End Class
