''' <summary>
''' Tests the typed customer dataset end to end: its column layout, its column rules, lookup by key,
''' typed null handling, row events, clone and copy, round trips through XmlSerializer,
''' WriteXml/ReadXml and BinaryFormatter, and registration of its schema in an XmlSchemaSet.
''' AddCustomer fills every column with fixed values and leaves only the ID and name to vary.
''' WithTwoCustomers builds an accepted set with IDs 1 and 2, the second named "Globex".
''' AssertTwoCustomers checks the state that every copy or round trip must keep. Each test builds
''' its own set, so no state carries from one test to another.
''' </summary>
Public Class CustomerDataSetSchemaTests

    ''' <summary>
    ''' Target namespace of the typed set's schema; the schema-set tests count the schemas filed
    ''' under it.
    ''' </summary>
    Private Const SchemaNamespace As String = "http://tempuri.org/CustomerDataSetSchema.xsd"

    ''' <summary>
    ''' The credit ID is 7 and the sales figure is 1234.5; later assertions read these fixed values
    ''' back.
    ''' </summary>
    Private Shared Function AddCustomer(table As CustomerDataSetSchema.CustomerDataTable, id As Integer, Optional name As String = "Acme") As CustomerDataSetSchema.CustomerRow
        Return table.AddCustomerRow(id, 7, name, "Ann", "Lee", "Ms", "Buyer", 1234.5D, "1 Main St", "Suite 2", "Seattle", "WA", "USA", "98101", "ann@acme.test", "acme.test", "555-0100", "555-0101")
    End Function

    Private Shared Function WithTwoCustomers() As CustomerDataSetSchema
        Dim ds As New CustomerDataSetSchema
        AddCustomer(ds.Customer, 1)
        AddCustomer(ds.Customer, 2, "Globex")
        ' AcceptChanges leaves both rows Unchanged before any copy, removal or round trip works on
        ' them.
        ds.AcceptChanges()
        Return ds
    End Function

    Private Shared Sub AssertTwoCustomers(ds As CustomerDataSetSchema)
        Assert.Equal(2, ds.Customer.Count)
        Assert.Equal("Globex", ds.Customer.FindByCustomer_ID(2).Customer_Name)
        Assert.Equal(1234.5D, ds.Customer.FindByCustomer_ID(1)._Last_Year_s_Sales)
        ' A copied or deserialized table must bind its typed column property to its own Columns
        ' entry, so the two references must be the same object.
        Assert.Same(ds.Customer.Columns("Fax"), ds.Customer.FaxColumn)
    End Sub

    <Fact>
    Public Sub HoldsCustomersInTheTypedTable()
        Dim ds As New CustomerDataSetSchema
        Dim names = ds.Customer.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray()
        ' Expected column names in order; the typed members turn them into identifiers such as
        ' Customer_ID and _Last_Year_s_Sales.
        Assert.Equal(New String() {"Customer ID", "Customer Credit ID", "Customer Name", "Contact First Name", "Contact Last Name", "Contact Title", "Contact Position", "Last Year's Sales", "Address1", "Address2", "City", "Region", "Country", "Postal Code", "E-mail", "Web Site", "Phone", "Fax"}, names)
        Assert.Equal("en-US", ds.Customer.Locale.Name)

        AddCustomer(ds.Customer, 1)
        ' The new row is detached and has only its ID set, yet adding it succeeds, so the columns
        ' other than the ID accept null here.
        Dim row = ds.Customer.NewCustomerRow()
        row.Customer_ID = 2
        ds.Customer.AddCustomerRow(row)
        Assert.Equal(2, ds.Customer.Count)
        Assert.Same(ds.Customer, ds.Tables("Customer"))
    End Sub

    <Fact>
    Public Sub RejectsRowsThatBreakTheColumnRules()
        Dim ds As New CustomerDataSetSchema
        AddCustomer(ds.Customer, 1)

        ' In order, these break the rules as follows: a duplicate ID 1 breaks the key, an empty
        ' row breaks the ID's non-null rule, a 41-character name is longer than the name column
        ' allows, and "Doctor" is longer than the title column allows.
        Assert.Throws(Of ConstraintException)(Sub() AddCustomer(ds.Customer, 1, "Other"))
        Assert.Throws(Of NoNullAllowedException)(Sub() ds.Customer.AddCustomerRow(ds.Customer.NewCustomerRow()))
        Assert.Throws(Of ArgumentException)(Sub() AddCustomer(ds.Customer, 3, New String("x"c, 41)))
        Assert.Throws(Of ArgumentException)(Sub() ds.Customer(0).Contact_Title = "Doctor")

        ' None of the rejected changes reaches the table: it still holds one row, and that row
        ' keeps its name.
        Assert.Equal(1, ds.Customer.Count)
        Assert.Equal("Acme", ds.Customer.FindByCustomer_ID(1).Customer_Name)
    End Sub

    <Fact>
    Public Sub LooksCustomersUp()
        Dim ds = WithTwoCustomers()
        Assert.Equal(2, ds.Customer.FindByCustomer_ID(2).Customer_ID)
        ' A missing key gives Nothing rather than an exception.
        Assert.Null(ds.Customer.FindByCustomer_ID(99))
        Assert.Equal(2, ds.Customer.Count)
        Assert.Equal("Globex", ds.Customer(1).Customer_Name)
        Dim ids As New List(Of Integer)
        ' Enumerating the table yields rows in insertion order, so the IDs come out as 1 then 2.
        For Each row As CustomerDataSetSchema.CustomerRow In ds.Customer
            ids.Add(row.Customer_ID)
        Next
        Assert.Equal(New Integer() {1, 2}, ids)
    End Sub

    <Fact>
    Public Sub ReadsChangesAndClearsTypedFields()
        Dim row = AddCustomer(New CustomerDataSetSchema().Customer, 1)
        row.City = "Tacoma"
        row._Region = "OR"
        ' The typed City setter writes the same column that the untyped indexer reads.
        Assert.Equal("Tacoma", CStr(row("City")))
        Assert.Equal("OR", row._Region)
        Assert.Equal(7, row.Customer_Credit_ID)

        Assert.False(row.IsCityNull())
        ' After the Set...Null calls, the typed getters throw StrongTypingException, and the
        ' message quotes the column name rather than the member name, for example "Last Year's
        ' Sales" instead of _Last_Year_s_Sales.
        row.SetCityNull()
        row.Set_Last_Year_s_SalesNull()
        Assert.True(row.IsCityNull())
        Assert.True(row.Is_Last_Year_s_SalesNull())
        Dim e = Assert.Throws(Of StrongTypingException)(Function() row.City)
        Assert.Contains("'City'", e.Message)
        e = Assert.Throws(Of StrongTypingException)(Function() row._Last_Year_s_Sales)
        Assert.Contains("'Last Year's Sales'", e.Message)
    End Sub

    <Fact>
    Public Sub RemovesCustomersAtOnce()
        Dim ds = WithTwoCustomers()
        ' The row leaves the table at once even though it was accepted, so the count and the
        ' lookup change without another AcceptChanges.
        ds.Customer.RemoveCustomerRow(ds.Customer.FindByCustomer_ID(1))
        Assert.Equal(1, ds.Customer.Count)
        Assert.Null(ds.Customer.FindByCustomer_ID(1))
        Assert.Equal(2, ds.Customer(0).Customer_ID)
    End Sub

    <Fact>
    Public Sub RaisesTypedRowEvents()
        Dim table = New CustomerDataSetSchema().Customer
        Dim seen As New List(Of String)
        Dim rows As New List(Of CustomerDataSetSchema.CustomerRow)
        ' Builds one handler per event kind; each records its kind with the action and keeps the
        ' row passed in the event arguments.
        Dim record = Function(kind As String) New CustomerDataSetSchema.CustomerRowChangeEventHandler(
            Sub(sender, e)
                seen.Add(kind & " " & e.Action.ToString())
                rows.Add(e.Row)
            End Sub)
        AddHandler table.CustomerRowChanging, record("Changing")
        AddHandler table.CustomerRowChanged, record("Changed")
        AddHandler table.CustomerRowDeleting, record("Deleting")
        AddHandler table.CustomerRowDeleted, record("Deleted")

        Dim row = AddCustomer(table, 5)
        row.Phone = "555-0199"
        table.RemoveCustomerRow(row)
        ' The add, the field change and the removal each raise a before/after pair in that order,
        ' and all six events carry the same typed row.
        Assert.Equal(New String() {"Changing Add", "Changed Add", "Changing Change", "Changed Change",
                                   "Deleting Delete", "Deleted Delete"}, seen)
        Assert.All(rows, Sub(r) Assert.Same(row, r))
    End Sub

    <Fact>
    Public Sub ClonesAndCopiesTypedSets()
        Dim ds = WithTwoCustomers()
        ' ExcludeSchema is set before cloning so the test can check that the clone carries the
        ' mode over.
        ds.SchemaSerializationMode = SchemaSerializationMode.ExcludeSchema

        ' Clone copies structure only, so the result is empty but still typed, with its properties
        ' bound to its own table and columns.
        Dim clone = Assert.IsType(Of CustomerDataSetSchema)(ds.Clone())
        Assert.Equal(0, clone.Customer.Count)
        Assert.Same(clone.Tables("Customer"), clone.Customer)
        Assert.Same(clone.Customer.Columns("Customer ID"), clone.Customer.Customer_IDColumn)
        Assert.Equal(SchemaSerializationMode.ExcludeSchema, clone.SchemaSerializationMode)

        ' Copy keeps the rows as well as the type.
        AssertTwoCustomers(Assert.IsType(Of CustomerDataSetSchema)(ds.Copy()))

        Dim tableClone = Assert.IsType(Of CustomerDataSetSchema.CustomerDataTable)(ds.Customer.Clone())
        Assert.Same(tableClone.Columns("City"), tableClone.CityColumn)
        Dim tableCopy = Assert.IsType(Of CustomerDataSetSchema.CustomerDataTable)(ds.Customer.Copy())
        Assert.Equal("Globex", tableCopy.FindByCustomer_ID(2).Customer_Name)
    End Sub

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub RoundTripsThroughXmlSerializer(mode As SchemaSerializationMode)
        Dim ds = WithTwoCustomers()
        ds.SchemaSerializationMode = mode
        Dim serializer As New XmlSerializer(GetType(CustomerDataSetSchema))
        Dim writer As New StringWriter
        serializer.Serialize(writer, ds)
        ' The text names ExcludeSchema only when that mode is set, and both modes must read back
        ' to the same two rows.
        Assert.Equal(mode = SchemaSerializationMode.ExcludeSchema, writer.ToString().Contains("ExcludeSchema"))

        AssertTwoCustomers(CType(serializer.Deserialize(New StringReader(writer.ToString())), CustomerDataSetSchema))
    End Sub

    <Fact>
    Public Sub RoundTripsThroughWriteXmlAndReadXml()
        Dim stream As New MemoryStream
        ' With the schema written ahead of the data, ReadXml into a fresh typed set fills its
        ' existing Customer table.
        WithTwoCustomers().WriteXml(stream, XmlWriteMode.WriteSchema)
        ' Rewinds the stream so that ReadXml starts at the first byte.
        stream.Position = 0
        Dim ds As New CustomerDataSetSchema
        ds.ReadXml(stream)
        AssertTwoCustomers(ds)
    End Sub

#Disable Warning SYSLIB0011
    ''' <summary>
    ''' Serializes and deserializes in memory with BinaryFormatter; the obsolete-formatter warning
    ''' is disabled only around this function.
    ''' </summary>
    Private Shared Function FormatterRoundTrip(graph As Object) As Object
        Dim formatter As New BinaryFormatter
        Dim stream As New MemoryStream
        formatter.Serialize(stream, graph)
        stream.Position = 0
        Return formatter.Deserialize(stream)
    End Function
#Enable Warning SYSLIB0011

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub RoundTripsThroughTheFormatter(mode As SchemaSerializationMode)
        Dim ds = WithTwoCustomers()
        ' With the XML remoting format, both schema modes must rebuild a typed set with its rows,
        ' and a table serialized alone must come back typed with its column properties bound.
        ds.RemotingFormat = SerializationFormat.Xml
        ds.SchemaSerializationMode = mode
        AssertTwoCustomers(Assert.IsType(Of CustomerDataSetSchema)(FormatterRoundTrip(ds)))

        Dim table = Assert.IsType(Of CustomerDataSetSchema.CustomerDataTable)(FormatterRoundTrip(ds.Customer))
        Assert.Equal("Globex", table.FindByCustomer_ID(2).Customer_Name)
        Assert.Same(table.Columns("Customer Name"), table.Customer_NameColumn)
    End Sub

    <Fact>
    Public Sub AddsTheSchemaToASetOnce()
        Dim xs As New XmlSchemaSet
        Dim type = CustomerDataSetSchema.GetTypedDataSetSchema(xs)
        ' The set's type wraps an any-element as the first item of a sequence.
        Assert.IsType(Of XmlSchemaAny)(CType(type.Particle, XmlSchemaSequence).Items(0))
        ' A second call, and the table-type call after it, must not add another schema under the
        ' namespace.
        CustomerDataSetSchema.GetTypedDataSetSchema(xs)
        Dim tableType = CustomerDataSetSchema.CustomerDataTable.GetTypedTableSchema(xs)
        Assert.Equal(2, tableType.Attributes.Count)
        Assert.Equal(1, xs.Schemas(SchemaNamespace).Count)
    End Sub

    <Fact>
    Public Sub AddsTheSchemaBesideADifferentOneOfTheSameNamespace()
        Dim xs As New XmlSchemaSet
        ' Another schema already sits under the same namespace; the typed schema goes in beside
        ' it, and the later set-level call does not add a third.
        Dim other As New XmlSchema With {.TargetNamespace = SchemaNamespace}
        other.Items.Add(New XmlSchemaElement With {.Name = "Other"})
        xs.Add(other)
        CustomerDataSetSchema.CustomerDataTable.GetTypedTableSchema(xs)
        Assert.Equal(2, xs.Schemas(SchemaNamespace).Count)
        CustomerDataSetSchema.GetTypedDataSetSchema(xs)
        Assert.Equal(2, xs.Schemas(SchemaNamespace).Count)
    End Sub

    <Fact>
    Public Sub ForgetsTheTableOnceItIsRemoved()
        Dim ds As New CustomerDataSetSchema
        ' After the table is removed from Tables, the Customer property gives Nothing rather than
        ' the removed table.
        ds.Tables.Remove("Customer")
        Assert.Null(ds.Customer)
    End Sub
End Class
