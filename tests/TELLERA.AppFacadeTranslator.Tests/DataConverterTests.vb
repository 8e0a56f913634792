' Tests how DataConverter turns reply data into DataTables and renames their headers. GetSqlTable
' builds a table from a schema list plus JSON row text, and ToDataTable builds one from a list of
' reply objects, one column per property. FixAllColumns and FixColumnName rewrite the header
' names. GetJsonSerializerSettings decides how reply JSON is read. Every input is built in memory,
' so the tests need no server.
Imports Newtonsoft.Json
Imports TELLERA.QueryResponseDtos.Reservations
Imports TELLERA.SqlDtos

Public Class DataConverterTests

    ''' <summary>
    ''' Builds one schema entry for GetSqlTable: the column name and the full .NET type name as
    ''' text, such as "System.Int32", which decides the column's DataType.
    ''' </summary>
    Private Shared Function Column(ByVal name As String, ByVal type As String) As SqlDataColumn
        Return New SqlDataColumn With {.Name = name, .Type = type}
    End Function

    <Fact>
    Public Sub GetSqlTable_GivesTheRowsWithTheSchemaTypesInTheSchemaOrder()
        ' The second row gives Amount as the whole number 2 and RowGuid as null, so the test also
        ' covers a Decimal column filled from an integer and a null becoming DBNull.
        Dim dto As New SqlTableDto With {
            .Columns = {Column("ID", "System.Int32"), Column("Amount", "System.Decimal"), Column("Name", "System.String"), Column("RowGuid", "System.Guid")},
            .Data = "[{""ID"":5,""Amount"":1.25,""Name"":""Hall"",""RowGuid"":""0f8fad5b-d9cb-469f-a165-70867728950e""},{""ID"":6,""Amount"":2,""Name"":""Room"",""RowGuid"":null}]"}

        Dim dtb = DataConverter.GetSqlTable(dto, "Data1")

        Assert.Equal("Data1", dtb.TableName)
        ' The column order follows dto.Columns, not the order of the keys inside each JSON object.
        Assert.Equal({"ID", "Amount", "Name", "RowGuid"}, dtb.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal(GetType(Integer), dtb.Columns("ID").DataType)
        Assert.Equal(GetType(Decimal), dtb.Columns("Amount").DataType)
        Assert.Equal(2, dtb.Rows.Count)
        ' Both sides are boxed, so this passes only if the cell holds an Integer; a Long 6 would
        ' not equal an Integer 6.
        Assert.Equal(6, dtb.Rows(1)("ID"))
        ' The 1.25D literal makes this check that the cell is a Decimal and not a Double.
        Assert.Equal(1.25D, dtb.Rows(0)("Amount"))
        Assert.Equal("Room", dtb.Rows(1)("Name"))
        Assert.Equal(New Guid("0f8fad5b-d9cb-469f-a165-70867728950e"), dtb.Rows(0)("RowGuid"))
        Assert.Equal(DBNull.Value, dtb.Rows(1)("RowGuid"))
    End Sub

    <Fact>
    Public Sub GetSqlTable_NoRowsBuildsTheColumnsFromTheSchema()
        Dim dto As New SqlTableDto With {
            .Columns = {Column("ID", "System.Int32"), Column("DateSent", "System.DateTime")},
            .Data = "[]"}

        ' With no table name given, the table is called "Data".
        Dim dtb = DataConverter.GetSqlTable(dto)

        Assert.Equal("Data", dtb.TableName)
        Assert.Equal(0, dtb.Rows.Count)
        Assert.Equal(GetType(Integer), dtb.Columns("ID").DataType)
        Assert.Equal(GetType(DateTime), dtb.Columns("DateSent").DataType)
    End Sub

    <Fact>
    Public Sub GetSqlTable_DecodesBase64IntoByteArraysAndKeepsNulls()
        ' "System.Byte[]" makes a Byte() column, and each non-null cell's base64 text is decoded
        ' into a byte array.
        Dim dto As New SqlTableDto With {
            .Columns = {Column("ID", "System.Int64"), Column("Picture", "System.Byte[]")},
            .Data = "[{""ID"":1,""Picture"":""AQID""},{""ID"":2,""Picture"":null}]"}

        Dim dtb = DataConverter.GetSqlTable(dto)

        Assert.Equal(GetType(Byte()), dtb.Columns("Picture").DataType)
        Assert.Equal(New Byte() {1, 2, 3}, CType(dtb.Rows(0)("Picture"), Byte()))
        Assert.Equal(DBNull.Value, dtb.Rows(1)("Picture"))
    End Sub

    <Fact>
    Public Sub GetSqlTable_ACellThatCannotTakeTheSchemaTypeIsLeftEmpty()
        ' "12" parses as an Int32, but "x1" and the empty string do not; those cells are expected
        ' as DBNull instead of the whole call failing.
        Dim dto As New SqlTableDto With {
            .Columns = {Column("Code", "System.Int32"), Column("Name", "System.String")},
            .Data = "[{""Code"":""12"",""Name"":""a""},{""Code"":""x1"",""Name"":""b""},{""Code"":"""",""Name"":""c""}]"}

        Dim dtb = DataConverter.GetSqlTable(dto)

        Assert.Equal(GetType(Integer), dtb.Columns("Code").DataType)
        ' The bad values leave the column's schema type and first position unchanged.
        Assert.Equal(0, dtb.Columns("Code").Ordinal)
        Assert.Equal(12, dtb.Rows(0)("Code"))
        Assert.Equal(DBNull.Value, dtb.Rows(1)("Code"))
        Assert.Equal(DBNull.Value, dtb.Rows(2)("Code"))
        ' A cell that fails does not empty the rest of its row.
        Assert.Equal("b", dtb.Rows(1)("Name"))
    End Sub

    <Fact>
    Public Sub ReplySettings_ReadMicrosoftDatesAsUtcAndFractionsAsDecimal()
        ' The \/Date(n)\/ form counts milliseconds from the Unix epoch: 86400000 ms is 86400 s,
        ' one day, so the result is midnight of the epoch's second day in UTC.
        Dim reply = "[{""DateSent"":""\/Date(86400000)\/"",""ID"":3,""Subject"":""Booked""}]"

        Dim rows = JsonConvert.DeserializeObject(Of List(Of EmailHistoryResponseDto))(reply, DataConverter.GetJsonSerializerSettings())
        ' A bare fraction read as Object comes back as Decimal under these settings, not Double.
        Dim amount = JsonConvert.DeserializeObject(Of Object)("1.1", DataConverter.GetJsonSerializerSettings())

        Assert.Equal(New DateTime(1970, 1, 2, 0, 0, 0, DateTimeKind.Utc), rows(0).DateSent)
        Assert.Equal(DateTimeKind.Utc, rows(0).DateSent.Kind)
        Assert.Equal(3, rows(0).ID)
        Assert.IsType(Of Decimal)(amount)
    End Sub

    <Fact>
    Public Sub ToDataTable_MakesOneColumnPerPropertyWithNullsAsDBNull()
        ' MaxCapacity is Nothing and Alert is never set; both are expected as DBNull cells, and
        ' MaxCapacity's column is still typed Integer.
        Dim rows As New List(Of ReservationWizardStandardConflictDto) From {
            New ReservationWizardStandardConflictDto With {.Room = "101", .MinCapacity = 4, .MaxCapacity = Nothing, .ID = 7}}

        Dim dtb = DataConverter.ToDataTable(rows, "Data1")

        Assert.Equal("Data1", dtb.TableName)
        Assert.Equal(GetType(Integer), dtb.Columns("MaxCapacity").DataType)
        Assert.Equal(4, dtb.Rows(0)("MinCapacity"))
        Assert.Equal(DBNull.Value, dtb.Rows(0)("MaxCapacity"))
        Assert.Equal(DBNull.Value, dtb.Rows(0)("Alert"))
        Assert.Equal(7, dtb.Rows(0)("ID"))
    End Sub

    <Fact>
    Public Sub ToDataTable_AnEmptyListGivesColumnsAndNoRows()
        ' The columns come from the element type's properties, so even an empty list gives a table
        ' that can be bound.
        Dim dtb = DataConverter.ToDataTable(New List(Of EmailHistoryResponseDto))

        Assert.Equal(0, dtb.Rows.Count)
        Assert.True(dtb.Columns.Contains("DateSent"))
    End Sub

    <Fact>
    Public Sub FixAllColumns_GivesTheEmailHistoryTheHeadersItsScreensRead()
        ' EmailHistory.GetEmails: the list of replies becomes a table and every header is translated;
        ' the browse reads the date header first and the message ID ninth, the navigator "Date Sent".
        Dim dtb = DataConverter.ToDataTable(New List(Of EmailHistoryResponseDto) From {New EmailHistoryResponseDto With {.ID = 9}})

        ' With no count, every column is renamed.
        DataConverter.FixAllColumns(dtb)

        Assert.Equal("Date Sent", dtb.Columns(0).ColumnName)
        Assert.Equal("BCC", dtb.Columns(4).ColumnName)
        Assert.Equal("ID", dtb.Columns(8).ColumnName)
        ' After renaming, ID's value of 9 is still at ordinal 8, so renaming moves no data.
        Assert.Equal(9, dtb.Rows(0)(8))
    End Sub

    <Fact>
    Public Sub FixAllColumns_ACountTranslatesOnlyTheFirstColumns()
        Dim dtb As New DataTable
        dtb.Columns.Add("DateSent")
        dtb.Columns.Add("EmailAddress")
        dtb.Columns.Add("MinCapacity")

        ' A count of 2 rewrites only ordinals 0 and 1, so MinCapacity at ordinal 2 keeps its name.
        DataConverter.FixAllColumns(dtb, 2)

        Assert.Equal({"Date Sent", "Email Address", "MinCapacity"}, dtb.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
    End Sub

    <Fact>
    Public Sub FixColumnName_SkipsAColumnTheTableLacks()
        Dim dtb As New DataTable
        dtb.Columns.Add("MaxCapacity")

        ' The table has no MinCapacity column; the call must neither throw nor add a column, and
        ' the count check below confirms this.
        DataConverter.FixColumnName(dtb, "MinCapacity")
        DataConverter.FixColumnName(dtb, "MaxCapacity")

        Assert.Equal(1, dtb.Columns.Count)
        Assert.Equal("Max Capacity", dtb.Columns(0).ColumnName)
    End Sub

End Class
