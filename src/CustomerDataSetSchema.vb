'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CustomerDataSetSchema"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class CustomerDataSetSchema
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed reference to the table named "Customer" in Tables. The Customer property returns it
    ''' unchanged. InitVars refreshes it after deserialization, Clone, the XML read paths and any
    ''' removal from Tables or Relations, so it is Nothing whenever no table of that name exists.
    ''' </summary>
    Private tableCustomer As CustomerDataTable

    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode property. It starts at
    ''' IncludeSchema and InitClass assigns the same value again, so a new instance embeds its
    ''' schema when serialized unless a caller changes it.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass, so the table, its columns and its constraints
        ' are set up as one initialization before the instance is used.
        Me.BeginInit()
        Me.InitClass()
        ' One handler serves both collections. It is attached only after InitClass has added the
        ' Customer table, so that addition does not reach SchemaChanged. SchemaChanged acts only
        ' on removals anyway.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Deserialization constructor. Passing False as the last base argument stops the base from
    ''' building the schema itself. The code then takes one of two paths: the binary path, where the
    ''' base has already restored the tables, or the path that rebuilds everything from the schema
    ''' text stored in info.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            ' In the binary path the base constructor has already restored the tables. Passing
            ' False skips rebinding the table's column fields, because the table's own
            ' deserialization constructor already does that.
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema arrives as XML text under the "XmlSchema" key and is needed by both branches
        ' below.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' With IncludeSchema, the schema is first loaded into a plain DataSet. This lets the
        ' "Customer" table be recreated as the typed CustomerDataTable before any columns are
        ' merged into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the serialized schema has no table named "Customer", no typed table is added. The
            ' Merge below then brings in whatever tables the schema holds as plain DataTables, and
            ' tableCustomer ends up Nothing.
            If (Not (ds.Tables("Customer")) Is Nothing) Then
                ' The copy constructor takes only table-level settings from the loaded table, so
                ' this typed table has no columns yet. The Merge below adds them by matching the
                ' table name.
                MyBase.Tables.Add(New CustomerDataTable(ds.Tables("Customer")))
            End If
            ' These dataset-level settings come from the serialized schema, not from InitClass,
            ' which this constructor never runs. They give the restored instance its serialized
            ' name, prefix, namespace, locale, case rule and constraint setting.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' preserveChanges False with MissingSchemaAction.Add adds every table, column and
            ' constraint present in ds but absent here. This is how the typed Customer table
            ' receives its columns. ds holds only schema at this point, so no rows are merged.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' This must follow Merge: InitVars finds the columns by name, and they exist only once
            ' Merge has added them.
            Me.InitVars()
        Else
            ' With ExcludeSchema, the schema text is read straight into this instance, with no
            ' typed-table substitution step.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is read from info only after the schema is in place, because the stored values
        ' have to land in existing columns.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, so the tables added while restoring do not reach
        ' SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Browsable False hides the table from property grids. Content visibility tells the designer
    ''' to persist the table's contents rather than replace the reference.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Customer() As CustomerDataTable
        Get
            Return Me.tableCustomer
        End Get
    End Property

    ''' <summary>
    ''' The override keeps the value in _schemaSerializationMode and makes it visible and persisted
    ''' in the designer. Clone copies it explicitly onto the copy.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' The shadowing property returns the base collection unchanged. Its only effect is the Hidden
    ''' attribute, which keeps the designer from persisting Tables through this type.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' Hook the base DataSet calls to build this type's schema. It repeats the constructor's
    ''' InitClass inside BeginInit and EndInit but attaches no SchemaChanged handler.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema without rows into a new instance of this type, so the
        ' cast holds. InitVars then points the copy's tableCustomer and column fields at the
        ' copy's own Customer table, found by name.
        Dim cln As CustomerDataSetSchema = CType(MyBase.Clone, CustomerDataSetSchema)
        cln.InitVars()
        ' Carries the mode over so the copy serializes its schema the same way this instance does.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Read side of XML serialization. With IncludeSchema, the instance is emptied and the incoming
    ''' schema and rows are loaded into a plain DataSet, then merged in after "Customer" is
    ''' recreated as the typed table. Otherwise the XML is read directly into the schema this
    ''' instance already has.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset removes all existing tables, rows and relations, so the merge below starts
            ' from an empty instance and cannot collide with earlier data.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' ReadXml reads both schema and rows here. Unlike the deserialization constructor,
            ' this Merge therefore brings rows across as well.
            ds.ReadXml(reader)
            If (Not (ds.Tables("Customer")) Is Nothing) Then
                ' When the XML holds no "Customer" table, the Merge below still brings in whatever
                ' tables it does hold, and tableCustomer stays Nothing after InitVars.
                MyBase.Tables.Add(New CustomerDataTable(ds.Tables("Customer")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' preserveChanges False lets the incoming rows take their values as read. Since Reset
            ' emptied this instance, there are no existing rows for them to match.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' ReadXml loads into the tables InitClass already built. InitVars then rebinds the
            ' cached fields to whatever tables and columns exist after reading.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Writes this instance's schema into memory and parses it back as an XmlSchema object.
    ''' GetTypedDataSetSchema and GetTypedTableSchema both call this to get the schema they
    ''' register.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8 without a byte-order
        ' mark.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound because writing left its position at the end. Without this, the
        ' reader would start past the data and find nothing to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Full rebind used after Merge, Clone, ReadXml and table removal. Passing True also makes the
    ''' Customer table look up its own column fields again.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' initTable False is passed only by the binary deserialization constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The table is looked up by the name "Customer". An absent table gives Nothing. A table of
        ' that name that is a plain DataTable makes the CType throw InvalidCastException.
        Me.tableCustomer = CType(MyBase.Tables("Customer"), CustomerDataTable)
        If (initTable = True) Then
            ' This check covers the case where the table is absent, for example after it has been
            ' removed from Tables.
            If (Not (Me.tableCustomer) Is Nothing) Then
                Me.tableCustomer.InitVars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the dataset's identity and creates its one typed table. Both the public constructor and
    ''' InitializeDerivedDataSet call it inside BeginInit and EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        ' DataSetName is also the root element name when this instance is written as XML.
        Me.DataSetName = "CustomerDataSetSchema"
        Me.Prefix = ""
        ' GetTypedDataSetSchema reads this namespace for its xs:any, and GetTypedTableSchema fixes
        ' it as the value of the "namespace" attribute.
        Me.Namespace = "http://tempuri.org/CustomerDataSetSchema.xsd"
        Me.EnforceConstraints = True
        ' The value goes through the overridden property, so it is stored in
        ' _schemaSerializationMode.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Creating the table through its public constructor runs its InitClass, so the table
        ' arrives with all columns, constraints and limits before it joins Tables.
        Me.tableCustomer = New CustomerDataTable
        MyBase.Tables.Add(Me.tableCustomer)
    End Sub

    ''' <summary>
    ''' Follows the ShouldSerialize naming pattern that the component model finds by reflection.
    ''' Returning False keeps the designer from writing out the Customer property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCustomer() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Add and Refresh actions are ignored. After any Remove from Tables or Relations, InitVars
    ''' looks "Customer" up again. Removing that table therefore leaves tableCustomer, and the
    ''' Customer property, as Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' XmlSchemaProviderAttribute on the class names this method, so the XML serializer calls it to
    ''' describe this type. It returns a complex type whose content is one xs:any element in this
    ''' dataset's namespace. As a side effect it registers the full dataset schema in xs. A new
    ''' instance is built only to read its namespace and schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As CustomerDataSetSchema = New CustomerDataSetSchema
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        ' This restricts the wildcard to elements in the dataset's namespace. MinOccurs and
        ' MaxOccurs are left at their default of one.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' When the set already holds schemas for this target namespace, it is searched for a
        ' byte-identical copy before adding. The schema is added below only when no identical
        ' copy is found.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' s1 holds this dataset's serialized schema. s2 is refilled with each existing schema
            ' in turn, so two candidates are compared byte for byte.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The dataset schema is written only once, before the loop, because it stays the
                ' same for every candidate.
                dsSchema.Write(s1)
                ' Only schemas registered under the same target namespace are candidates. Schemas
                ' under other namespaces are never compared.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' The buffer is cleared before each write. Otherwise a shorter candidate would
                    ' leave bytes from the previous one at its end, and the length check would
                    ' compare the wrong data.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Different lengths cannot match, so the byte loop is skipped. For example, an
                    ' 812-byte schema against a 790-byte candidate moves straight on, while 812
                    ' against 812 is compared byte by byte.
                    If (s1.Length = s2.Length) Then
                        ' Both streams are rewound because the writes left them at their ends.
                        s1.Position = 0
                        s2.Position = 0

                        ' The loop stops at the end of s1 or at the first differing byte. Because
                        ' the lengths are equal, s2 ends with s1. If bytes differ at offset 40,
                        ' ReadByte has already advanced both streams to 41, so the position test
                        ' below fails and the next candidate is tried.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' s1 reaches its end only when every byte matched. An identical schema is
                        ' then already registered, and xs is returned to the caller unchanged.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The Finally closes both streams on every exit, including the early Return from
                ' inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when xs has no schema for this namespace or none of them is byte-identical. The
        ' dataset schema is then added.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Signature of the four typed row events. The argument carries the row already cast to
    ''' CustomerRow, together with the DataRowAction taken from the base event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Delegate Sub CustomerRowChangeEventHandler(ByVal sender As Object, ByVal e As CustomerRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class CustomerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Each column field is set either by InitClass, which creates the column, or by InitVars,
        ''' which looks up an existing column by name. The Column properties return these fields
        ''' unchanged, so a field is Nothing if InitVars found no column of that name.
        ''' </summary>
        Private columnCustomer_ID As Global.System.Data.DataColumn

        Private columnCustomer_Credit_ID As Global.System.Data.DataColumn

        Private columnCustomer_Name As Global.System.Data.DataColumn

        Private columnContact_First_Name As Global.System.Data.DataColumn

        Private columnContact_Last_Name As Global.System.Data.DataColumn

        Private columnContact_Title As Global.System.Data.DataColumn

        Private columnContact_Position As Global.System.Data.DataColumn

        Private _columnLast_Year_s_Sales As Global.System.Data.DataColumn

        Private columnAddress1 As Global.System.Data.DataColumn

        Private columnAddress2 As Global.System.Data.DataColumn

        Private columnCity As Global.System.Data.DataColumn

        Private columnRegion As Global.System.Data.DataColumn

        Private columnCountry As Global.System.Data.DataColumn

        Private columnPostal_Code As Global.System.Data.DataColumn

        Private _columnE_mail As Global.System.Data.DataColumn

        Private columnWeb_Site As Global.System.Data.DataColumn

        Private columnPhone As Global.System.Data.DataColumn

        Private columnFax As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set before InitClass, so the typed table is named "Customer" by the time
        ''' CustomerDataSetSchema.InitClass adds it. CreateInstance also builds copies through this
        ''' constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Customer"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its dataset's value. Otherwise the typed table keeps inheriting from its own
            ' dataset. For example, a source table in fr-FR inside an en-US dataset has its locale
            ' copied, while one matching its dataset's locale does not.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString form, which is the culture name, such as
            ' "en-US".
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are always copied, with no comparison against the
            ' dataset.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Each column property returns the field bound by InitClass or InitVars. Every CustomerRow
        ''' property indexes its row through these properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_ID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_Credit_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Credit_ID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Contact_First_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact_First_Name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Contact_Last_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact_Last_Name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Contact_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact_Title
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Contact_PositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact_Position
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property _Last_Year_s_SalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columnLast_Year_s_Sales
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RegionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Postal_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostal_Code
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property _E_mailColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columnE_mail
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Web_SiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeb_Site
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property

        ''' <summary>
        ''' Same as Rows.Count. It therefore includes rows marked Deleted that have not yet been
        ''' accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes Rows by position. An index outside the range makes Rows throw, and the CType
        ''' relies on NewRowFromBuilder having produced CustomerRow objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As CustomerRow
            Get
                Return CType(Me.Rows(index), CustomerRow)
            End Get
        End Property

        ''' <summary>
        ''' Each of the four events is raised by the matching On... override below, and only while
        ''' at least one handler is attached.
        ''' </summary>
        Public Event CustomerRowChanging As CustomerRowChangeEventHandler

        Public Event CustomerRowChanged As CustomerRowChangeEventHandler

        Public Event CustomerRowDeleting As CustomerRowChangeEventHandler

        Public Event CustomerRowDeleted As CustomerRowChangeEventHandler

        ''' <summary>
        ''' The row is added as is. Rows.Add throws if it already belongs to a table, and the unique
        ''' constraint on Customer ID rejects an ID already present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddCustomerRow(ByVal row As CustomerRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Values are assigned by position through ItemArray, so the argument order must match the
        ''' column order in InitClass: Customer ID first, Fax eighteenth. Rows.Add then enforces the
        ''' constraints. An existing Customer_ID throws ConstraintException, and the row is not
        ''' added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddCustomerRow(ByVal Customer_ID As Integer, ByVal Customer_Credit_ID As Integer, ByVal Customer_Name As String, ByVal Contact_First_Name As String, ByVal Contact_Last_Name As String, ByVal Contact_Title As String, ByVal Contact_Position As String, ByVal _Last_Year_s_Sales As Decimal, ByVal Address1 As String, ByVal Address2 As String, ByVal City As String, ByVal _Region As String, ByVal Country As String, ByVal Postal_Code As String, ByVal _E_mail As String, ByVal Web_Site As String, ByVal Phone As String, ByVal Fax As String) As CustomerRow
            Dim rowCustomerRow As CustomerRow = CType(Me.NewRow, CustomerRow)
            Dim columnValuesArray() As Object = New Object() {Customer_ID, Customer_Credit_ID, Customer_Name, Contact_First_Name, Contact_Last_Name, Contact_Title, Contact_Position, _Last_Year_s_Sales, Address1, Address2, City, _Region, Country, Postal_Code, _E_mail, Web_Site, Phone, Fax}
            rowCustomerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCustomerRow)
            Return rowCustomerRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByCustomer_ID(ByVal Customer_ID As Integer) As CustomerRow
            ' Find uses the primary key that InitClass declares on Customer ID, so the one-element
            ' key array is matched against that column. It returns Nothing when no row has the ID.
            Return CType(Me.Rows.Find(New Object() {Customer_ID}), CustomerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance and copies the columns into
            ' it. InitVars then points the copy's fields at its own columns instead of leaving the
            ' ones its constructor created.
            Dim cln As CustomerDataTable = CType(MyBase.Clone, CustomerDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Clone and Copy rely on this returning the typed table. The cast in Clone would fail if
            ' it returned a plain DataTable.
            Return New CustomerDataTable
        End Function

        ''' <summary>
        ''' Looks up each column by its exact display name, such as "Last Year's Sales" with the
        ''' apostrophe. These names must match InitClass. A missing name gives Nothing rather than
        ''' an error, and the row properties fail later when they use that field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnCustomer_ID = MyBase.Columns("Customer ID")
            Me.columnCustomer_Credit_ID = MyBase.Columns("Customer Credit ID")
            Me.columnCustomer_Name = MyBase.Columns("Customer Name")
            Me.columnContact_First_Name = MyBase.Columns("Contact First Name")
            Me.columnContact_Last_Name = MyBase.Columns("Contact Last Name")
            Me.columnContact_Title = MyBase.Columns("Contact Title")
            Me.columnContact_Position = MyBase.Columns("Contact Position")
            Me._columnLast_Year_s_Sales = MyBase.Columns("Last Year's Sales")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnCity = MyBase.Columns("City")
            Me.columnRegion = MyBase.Columns("Region")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnPostal_Code = MyBase.Columns("Postal Code")
            Me._columnE_mail = MyBase.Columns("E-mail")
            Me.columnWeb_Site = MyBase.Columns("Web Site")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnFax = MyBase.Columns("Fax")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnCustomer_ID = New Global.System.Data.DataColumn("Customer ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_ID)
            Me.columnCustomer_Credit_ID = New Global.System.Data.DataColumn("Customer Credit ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Credit_ID)
            Me.columnCustomer_Name = New Global.System.Data.DataColumn("Customer Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Name)
            Me.columnContact_First_Name = New Global.System.Data.DataColumn("Contact First Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_First_Name)
            Me.columnContact_Last_Name = New Global.System.Data.DataColumn("Contact Last Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Last_Name)
            Me.columnContact_Title = New Global.System.Data.DataColumn("Contact Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Title)
            Me.columnContact_Position = New Global.System.Data.DataColumn("Contact Position", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Position)
            Me._columnLast_Year_s_Sales = New Global.System.Data.DataColumn("Last Year's Sales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' These extended properties are stored with the column and written out with its
            ' schema. They do not change how values are held or checked.
            Me._columnLast_Year_s_Sales.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnLast_Year_s_Sales")
            Me._columnLast_Year_s_Sales.ExtendedProperties.Add("Generator_UserColumnName", "Last Year's Sales")
            MyBase.Columns.Add(Me._columnLast_Year_s_Sales)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnRegion = New Global.System.Data.DataColumn("Region", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnRegion.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "RegionColumn")
            Me.columnRegion.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnRegion")
            Me.columnRegion.ExtendedProperties.Add("Generator_UserColumnName", "Region")
            MyBase.Columns.Add(Me.columnRegion)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
            Me.columnPostal_Code = New Global.System.Data.DataColumn("Postal Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostal_Code)
            Me._columnE_mail = New Global.System.Data.DataColumn("E-mail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columnE_mail.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnE_mail")
            Me._columnE_mail.ExtendedProperties.Add("Generator_UserColumnName", "E-mail")
            MyBase.Columns.Add(Me._columnE_mail)
            Me.columnWeb_Site = New Global.System.Data.DataColumn("Web Site", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeb_Site)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            ' isPrimaryKey True makes Customer ID the table's PrimaryKey, which FindByCustomer_ID
            ' needs for Rows.Find. Adding a row with a Customer ID already present throws
            ' ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCustomer_ID}, True))
            ' With nulls disallowed, a row added without a Customer ID throws
            ' NoNullAllowedException. This is why Customer ID has no IsNull or SetNull helper in
            ' CustomerRow.
            Me.columnCustomer_ID.AllowDBNull = False
            Me.columnCustomer_ID.Unique = True
            ' These limits are in characters. For example, a Customer Name of 41 characters
            ' exceeds the limit of 40 and is rejected once its row is in the table.
            Me.columnCustomer_Name.MaxLength = 40
            Me.columnContact_First_Name.MaxLength = 30
            Me.columnContact_Last_Name.MaxLength = 30
            Me.columnContact_Title.MaxLength = 5
            Me.columnContact_Position.MaxLength = 30
            Me.columnAddress1.MaxLength = 60
            Me.columnAddress2.MaxLength = 20
            Me.columnCity.MaxLength = 20
            Me.columnRegion.MaxLength = 30
            Me.columnCountry.MaxLength = 30
            Me.columnPostal_Code.MaxLength = 10
            Me._columnE_mail.MaxLength = 50
            Me.columnWeb_Site.MaxLength = 50
            Me.columnPhone.MaxLength = 20
            Me.columnFax.MaxLength = 20
            ' String comparisons, sorting and filter expressions on this table use en-US rules,
            ' whatever the machine's culture. Because InitClass sets this, a new table always
            ' reports en-US.
            Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewCustomerRow() As CustomerRow
            Return CType(Me.NewRow, CustomerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CustomerRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CustomerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CustomerRowChangedEvent) Is Nothing) Then
                RaiseEvent CustomerRowChanged(Me, New CustomerRowChangeEvent(CType(e.Row, CustomerRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CustomerRowChangingEvent) Is Nothing) Then
                RaiseEvent CustomerRowChanging(Me, New CustomerRowChangeEvent(CType(e.Row, CustomerRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CustomerRowDeletedEvent) Is Nothing) Then
                RaiseEvent CustomerRowDeleted(Me, New CustomerRowChangeEvent(CType(e.Row, CustomerRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CustomerRowDeletingEvent) Is Nothing) Then
                RaiseEvent CustomerRowDeleting(Me, New CustomerRowChangeEvent(CType(e.Row, CustomerRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveCustomerRow(ByVal row As CustomerRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new dataset instance supplies both the fixed namespace value and the schema to
            ' register.
            Dim ds As CustomerDataSetSchema = New CustomerDataSetSchema
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how an XmlSchemaParticle expresses an unbounded maximum.
            ' Together with a MinOccurs of 0, this allows zero or more schema elements.
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates wildcard content only where a matching declaration is
            ' available.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram element is required exactly once, since MaxOccurs stays at its default
            ' of one.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CustomerDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The schema is added only when xs has no byte-identical copy under the same target
            ' namespace. On a match, the method returns without changing xs.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CustomerRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached once in the constructor. Every property getter, setter and null helper indexes
        ''' this row through it.
        ''' </summary>
        Private tableCustomer As CustomerDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCustomer = CType(Me.Table, CustomerDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_ID() As Integer
            Get
                Return CType(Me(Me.tableCustomer.Customer_IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableCustomer.Customer_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_Credit_ID() As Integer
            Get
                ' DBNull cannot be converted to Integer, so a null value raises
                ' InvalidCastException, rethrown as StrongTypingException with the original as its
                ' inner exception. Call IsCustomer_Credit_IDNull before reading, and
                ' SetCustomer_Credit_IDNull to store a null, since the setter takes only an
                ' Integer.
                Try
                    Return CType(Me(Me.tableCustomer.Customer_Credit_IDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer Credit ID' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableCustomer.Customer_Credit_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_Name() As String
            Get
                ' A DBNull value cannot be cast to String, so a null column raises
                ' StrongTypingException rather than returning Nothing. An empty string is a real
                ' value and is returned normally. The string getters below follow the same rule.
                Try
                    Return CType(Me(Me.tableCustomer.Customer_NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer Name' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Once the row is in the table, a value longer than the column's MaxLength set in
                ' InitClass, 40 here, is rejected.
                Me(Me.tableCustomer.Customer_NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Contact_First_Name() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.Contact_First_NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contact First Name' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.Contact_First_NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Contact_Last_Name() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.Contact_Last_NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contact Last Name' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.Contact_Last_NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Contact_Title() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.Contact_TitleColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contact Title' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.Contact_TitleColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Contact_Position() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.Contact_PositionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contact Position' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.Contact_PositionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property _Last_Year_s_Sales() As Decimal
            Get
                Try
                    ' A null value raises StrongTypingException here too. Check
                    ' Is_Last_Year_s_SalesNull first, because the setter takes only a Decimal and
                    ' cannot store a null.
                    Return CType(Me(Me.tableCustomer._Last_Year_s_SalesColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Last Year's Sales' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableCustomer._Last_Year_s_SalesColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Address1() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.Address1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address1' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.Address1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Address2() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.Address2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address2' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.Address2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property City() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.CityColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'City' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.CityColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property _Region() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.RegionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Region' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.RegionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Country() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.CountryColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.CountryColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Postal_Code() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.Postal_CodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Postal Code' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.Postal_CodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property _E_mail() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer._E_mailColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E-mail' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer._E_mailColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Web_Site() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.Web_SiteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Web Site' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.Web_SiteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Phone() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.PhoneColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.PhoneColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Fax() As String
            Get
                Try
                    Return CType(Me(Me.tableCustomer.FaxColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomer.FaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomer_Credit_IDNull() As Boolean
            ' True when the column holds DBNull in the row's current version. Check this before
            ' reading the matching property to avoid StrongTypingException.
            Return Me.IsNull(Me.tableCustomer.Customer_Credit_IDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomer_Credit_IDNull()
            ' Convert.DBNull is DBNull.Value. Every column except Customer ID has a pair of
            ' helpers like this one; that column's nulls are rejected once the row is in the
            ' table.
            Me(Me.tableCustomer.Customer_Credit_IDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomer_NameNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.Customer_NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomer_NameNull()
            Me(Me.tableCustomer.Customer_NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsContact_First_NameNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.Contact_First_NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetContact_First_NameNull()
            Me(Me.tableCustomer.Contact_First_NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsContact_Last_NameNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.Contact_Last_NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetContact_Last_NameNull()
            Me(Me.tableCustomer.Contact_Last_NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsContact_TitleNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.Contact_TitleColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetContact_TitleNull()
            Me(Me.tableCustomer.Contact_TitleColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsContact_PositionNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.Contact_PositionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetContact_PositionNull()
            Me(Me.tableCustomer.Contact_PositionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Is_Last_Year_s_SalesNull() As Boolean
            Return Me.IsNull(Me.tableCustomer._Last_Year_s_SalesColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Set_Last_Year_s_SalesNull()
            Me(Me.tableCustomer._Last_Year_s_SalesColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAddress1Null() As Boolean
            Return Me.IsNull(Me.tableCustomer.Address1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAddress1Null()
            Me(Me.tableCustomer.Address1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAddress2Null() As Boolean
            Return Me.IsNull(Me.tableCustomer.Address2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAddress2Null()
            Me(Me.tableCustomer.Address2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CityColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCityNull()
            Me(Me.tableCustomer.CityColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Is_RegionNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.RegionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Set_RegionNull()
            Me(Me.tableCustomer.RegionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CountryColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCountryNull()
            Me(Me.tableCustomer.CountryColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPostal_CodeNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.Postal_CodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPostal_CodeNull()
            Me(Me.tableCustomer.Postal_CodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Is_E_mailNull() As Boolean
            Return Me.IsNull(Me.tableCustomer._E_mailColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Set_E_mailNull()
            Me(Me.tableCustomer._E_mailColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWeb_SiteNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.Web_SiteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWeb_SiteNull()
            Me(Me.tableCustomer.Web_SiteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.PhoneColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPhoneNull()
            Me(Me.tableCustomer.PhoneColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.FaxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFaxNull()
            Me(Me.tableCustomer.FaxColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CustomerRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row and the action are fixed at construction and exposed read-only through Row and
        ''' Action.
        ''' </summary>
        Private eventRow As CustomerRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As CustomerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As CustomerRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
