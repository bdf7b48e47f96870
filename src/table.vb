'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("table"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class table
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached typed reference to the single table in this set. InitClass fills it, and InitVars
    ''' refreshes it by looking the table up by name, so it is Nothing whenever no table called
    ''' "Orderregel" is present.
    ''' </summary>
    Private tableOrderregel As OrderregelDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts as
    ''' IncludeSchema, and Clone copies it explicitly because a new instance does not carry the
    ''' value over.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds the fixed schema: InitClass creates the Orderregel table between BeginInit and
    ''' EndInit. The collection handlers are attached only after the table is added, and
    ''' SchemaChanged reacts to removals only, so adding tables or relations never re-runs InitVars.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' Runs the DataSet default constructor before any table is created here.
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' The same handler watches both the table and relation collections, so removing from
        ' either one re-syncs the cached table field through InitVars.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor. The base call passes false, so the base does not build a
    ''' schema; this constructor restores it by one of three routes. Binary data only rebinds the
    ''' table field. IncludeSchema rebuilds the typed table from the embedded XML schema and merges
    ''' it in. Any other mode reads the schema straight into this instance. Rows are then loaded by
    ''' GetSerializationData in the two non-binary routes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' Binary route. The base has already restored the tables, so InitVars(false) only
        ' re-points the cached table field. It skips column rebinding because the typed table's
        ' own serialization constructor already called its InitVars.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The serialized payload carries the schema as an XML string under the key "XmlSchema",
        ' and both non-binary branches parse it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' A plain DataSet parses the schema first, so the typed table can be created from its
            ' table-level settings and then receive the columns through Merge.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' When the schema has no "Orderregel" table, no typed table is added, and InitVars
            ' below leaves the cached field as Nothing.
            If (Not (ds.Tables("Orderregel")) Is Nothing) Then
                ' The copy constructor takes over only name, case sensitivity, locale, namespace,
                ' prefix and capacity, so the new table starts without columns.
                MyBase.Tables.Add(New OrderregelDataTable(ds.Tables("Orderregel")))
            End If
            ' Dataset-level settings are copied from the parsed schema before merging, so that
            ' they apply to this instance rather than keeping the InitClass defaults.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add adds the columns
            ' defined in the parsed schema to the empty typed table and brings in anything else
            ' the schema defined.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' The column fields of the typed table are still Nothing after Merge, so InitVars()
            ' (initTable True) binds both the table field and every column field by name.
            Me.InitVars
        Else
            ' In this mode the schema is read directly into this instance rather than through a
            ' temporary set.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is read from the serialization info only after the schema exists, because rows
        ' need their columns in place to be loaded.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the table. It returns the cached field, which can be Nothing after the table
    ''' has been removed or if the deserialized schema lacked it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Orderregel() As OrderregelDataTable
        Get
            Return Me.tableOrderregel
        End Get
    End Property
    
    ''' <summary>
    ''' Overridden so the value lives in this class's own field, which Clone and InitClass set
    ''' explicitly.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadowed only to hide the collection from designer serialization; it returns the base
    ''' collection unchanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Same as Tables: hidden from designer serialization, with the base relation collection
    ''' returned as is.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Re-creates the fixed schema with InitClass inside a BeginInit/EndInit pair, so constraints
    ''' and events are held back until the table and columns are all added.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' MyBase.Clone creates an instance of this class and copies the schema. InitVars then makes
    ''' the clone's cached table and column fields point at the clone's own objects rather than
    ''' leave them unbound.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As table = CType(MyBase.Clone,table)
        cln.InitVars
        ' SchemaSerializationMode is stored in a private field, so it must be copied by hand.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps the designer from writing the table collection into code, since
    ''' InitClass already creates the table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Relations are likewise left out of designer code generation; InitClass defines none.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' XML counterpart of the deserialization constructor. For IncludeSchema it clears this
    ''' instance with Reset, loads the whole XML into a plain DataSet, wraps its "Orderregel" table
    ''' as a typed table and merges the rest. Otherwise it reads the XML directly into this
    ''' instance. Both branches end with InitVars, because Reset and ReadXml can replace the objects
    ''' that the cached fields point to.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset discards the existing tables, so the typed table added below is the only one
            ' named "Orderregel" and the merge does not meet an old copy.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Reads both the schema and the rows from the reader into the temporary set.
            ds.ReadXml(reader)
            If (Not (ds.Tables("Orderregel")) Is Nothing) Then
                MyBase.Tables.Add(New OrderregelDataTable(ds.Tables("Orderregel")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Unlike the constructor path, the rows arrive through this merge, because the
            ' temporary set was filled with data as well as schema.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces this set's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back. The GetTyped...Schema functions use it to register or match the schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end, so it must be rewound, or
        ' XmlSchema.Read would find no content.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Convenience overload that rebinds the table field and also the table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks the table up by name and casts it to the typed class. The cast fails with
    ''' InvalidCastException if a table of that name exists but is a plain DataTable. A missing
    ''' table yields Nothing and the column step is skipped. initTable False is used on the binary
    ''' path, where the columns are already bound.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableOrderregel = CType(MyBase.Tables("Orderregel"),OrderregelDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrderregel) Is Nothing) Then
                Me.tableOrderregel.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Defines the fixed schema of the set: its name, an empty prefix, the nl-NL culture as locale,
    ''' constraint enforcement and IncludeSchema mode, plus the single Orderregel table with its
    ''' columns from the table's own InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "table"
        Me.Prefix = ""
        ' The locale is passed on to the table, where it governs culture-sensitive string
        ' comparison and sorting.
        Me.Locale = New Global.System.Globalization.CultureInfo("nl-NL")
        Me.EnforceConstraints = true
        ' Goes through the overridden property, so the private field is set, overwriting its
        ' initializer value with the same mode.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableOrderregel = New OrderregelDataTable()
        MyBase.Tables.Add(Me.tableOrderregel)
    End Sub
    
    ''' <summary>
    ''' Keeps the designer from writing the Orderregel property into generated code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOrderregel() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handler for both collection-changed events. It re-syncs only on Remove, so that the cached
    ''' table field becomes Nothing once the table is gone. Add and Refresh actions leave the cached
    ''' field unchanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' XmlSchemaProvider entry point for the set. It returns a complex type whose single xs:any is
    ''' in the set's namespace, and makes sure the set's schema is in xs. If xs already holds a
    ''' schema for that target namespace whose serialized bytes match this set's schema, nothing is
    ''' added; otherwise the schema is added.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance is built only to obtain the default namespace and schema; its data is
        ' not used.
        Dim ds As table = New table()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' The byte comparison only runs when the set already has schemas for the target namespace;
        ' otherwise the schema is added at once.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' This set's schema is serialized once into s1 and then compared against each
                ' candidate.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is reused for every candidate, so it is truncated before each write to
                    ' avoid leftover bytes from a longer earlier schema.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of different length cannot match, so only equal lengths go on to the
                    ' byte-by-byte check.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Advances through both streams in step while the bytes agree. For
                        ' example, with two 100-byte streams whose first bytes differ, the loop
                        ' stops with s1.Position at 1, which is not 100, so that candidate is
                        ' skipped.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 counts as a match, so the existing schema is
                        ' reused and nothing is added to xs.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The streams are closed on every exit, including the early Return inside the
                ' loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when no candidate matched or the namespace was absent, so this set's schema is
        ' registered in the caller's schema set.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events of OrderregelDataTable; the argument carries
    ''' the typed row and the DataRowAction.
    ''' </summary>
    Public Delegate Sub OrderregelRowChangeEventHandler(ByVal sender As Object, ByVal e As OrderregelRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class OrderregelDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references. InitClass assigns them when it creates the columns, and
        ''' InitVars re-reads them by name after cloning or deserialization. They stay Nothing if a
        ''' column of that name does not exist.
        ''' </summary>
        Private columnklant As Global.System.Data.DataColumn
        
        Private columndatum As Global.System.Data.DataColumn
        
        Private columntype As Global.System.Data.DataColumn
        
        Private columnitem As Global.System.Data.DataColumn
        
        Private columnqty As Global.System.Data.DataColumn
        
        Private columnunitprice As Global.System.Data.DataColumn
        
        Private columngereed As Global.System.Data.DataColumn
        
        Private columnwaiter As Global.System.Data.DataColumn
        
        Private columnnotitie As Global.System.Data.DataColumn
        
        Private columntafelnummer As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sets TableName before InitClass, then adds the ten columns inside BeginInit/EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Orderregel"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings from an untyped table, not columns or rows; columns
        ''' arrive later through DataSet.Merge. The source table must belong to a DataSet, because
        ''' its settings are compared against that set. CaseSensitive, Locale and Namespace are
        ''' copied only when they differ from the set's values, so otherwise the new table keeps
        ''' inheriting them from whatever set it joins.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names, so two separate CultureInfo objects for
            ' the same culture count as equal and are not copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base restores columns and rows from serialization data, then InitVars binds the
        ''' cached column fields to the restored columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property klantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnklant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property itemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnitem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property unitpriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitprice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gereedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngereed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property waiterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwaiter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property notitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnotitie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tafelnummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntafelnummer
            End Get
        End Property
        
        ''' <summary>
        ''' Number of entries in the Rows collection; hidden from the property browser.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer over Rows. The index range is that of the Rows collection, and every row
        ''' is an OrderregelRow because NewRowFromBuilder creates that type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As OrderregelRow
            Get
                Return CType(Me.Rows(index),OrderregelRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the OnRowChanging, OnRowChanged, OnRowDeleting and
        ''' OnRowDeleted overrides, after the base DataTable events.
        ''' </summary>
        Public Event OrderregelRowChanging As OrderregelRowChangeEventHandler
        
        Public Event OrderregelRowChanged As OrderregelRowChangeEventHandler
        
        Public Event OrderregelRowDeleting As OrderregelRowChangeEventHandler
        
        Public Event OrderregelRowDeleted As OrderregelRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that was created by this table's NewOrderregelRow and has not yet been added
        ''' anywhere.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOrderregelRow(ByVal row As OrderregelRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates a row and fills every column in one ItemArray assignment, then adds it. The
        ''' array order must match the column order in InitClass: klant is index 0, unitprice index
        ''' 5, tafelnummer index 9. Changing the column order there without changing this array
        ''' would put values into the wrong columns. qty is taken as a String, like the column,
        ''' while unitprice is the only Decimal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOrderregelRow( _
                    ByVal klant As String,  _
                    ByVal datum As String,  _
                    ByVal type As String,  _
                    ByVal item As String,  _
                    ByVal qty As String,  _
                    ByVal unitprice As Decimal,  _
                    ByVal gereed As String,  _
                    ByVal waiter As String,  _
                    ByVal notitie As String,  _
                    ByVal tafelnummer As String) As OrderregelRow
            Dim rowOrderregelRow As OrderregelRow = CType(Me.NewRow,OrderregelRow)
            Dim columnValuesArray() As Object = New Object() {klant, datum, type, item, qty, unitprice, gereed, waiter, notitie, tafelnummer}
            ' Setting ItemArray assigns all ten values before the row joins the table, so column
            ' events fire for a detached row and the add raises one Add change.
            rowOrderregelRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOrderregelRow)
            Return rowOrderregelRow
        End Function
        
        ''' <summary>
        ''' Enumerates the underlying Rows collection, which lets the table be used in For Each;
        ''' items come out typed as Object and are OrderregelRow instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base clone is created through CreateInstance, so it is an OrderregelDataTable.
        ''' InitVars rebinds its column fields to its own copied columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OrderregelDataTable = CType(MyBase.Clone,OrderregelDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Used by the base DataTable when it has to create a new instance, such as in Clone, so
        ''' that the copy is typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OrderregelDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds every column field by name after the column objects have been replaced. A
        ''' renamed or missing column leaves its field as Nothing, and typed accessors using it then
        ''' fail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnklant = MyBase.Columns("klant")
            Me.columndatum = MyBase.Columns("datum")
            Me.columntype = MyBase.Columns("type")
            Me.columnitem = MyBase.Columns("item")
            Me.columnqty = MyBase.Columns("qty")
            Me.columnunitprice = MyBase.Columns("unitprice")
            Me.columngereed = MyBase.Columns("gereed")
            Me.columnwaiter = MyBase.Columns("waiter")
            Me.columnnotitie = MyBase.Columns("notitie")
            Me.columntafelnummer = MyBase.Columns("tafelnummer")
        End Sub
        
        ''' <summary>
        ''' Creates the ten columns in the order that ItemArray and AddOrderregelRow rely on. All
        ''' are String except unitprice, which is Decimal. None has a default, uniqueness or
        ''' non-null rule, so every column accepts DBNull. MappingType.Element makes each one a
        ''' child element when written as XML.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnklant = New Global.System.Data.DataColumn("klant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnklant)
            Me.columndatum = New Global.System.Data.DataColumn("datum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatum)
            Me.columntype = New Global.System.Data.DataColumn("type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntype)
            Me.columnitem = New Global.System.Data.DataColumn("item", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnitem)
            Me.columnqty = New Global.System.Data.DataColumn("qty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty)
            Me.columnunitprice = New Global.System.Data.DataColumn("unitprice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitprice)
            Me.columngereed = New Global.System.Data.DataColumn("gereed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngereed)
            Me.columnwaiter = New Global.System.Data.DataColumn("waiter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwaiter)
            Me.columnnotitie = New Global.System.Data.DataColumn("notitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotitie)
            Me.columntafelnummer = New Global.System.Data.DataColumn("tafelnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntafelnummer)
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row with this table's schema; it is not in Rows until
        ''' AddOrderregelRow or Rows.Add is called.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewOrderregelRow() As OrderregelRow
            Return CType(Me.NewRow,OrderregelRow)
        End Function
        
        ''' <summary>
        ''' Hook that makes NewRow and the loading paths build OrderregelRow instead of a plain
        ''' DataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OrderregelRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base DataTable which row class this table produces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OrderregelRow)
        End Function
        
        ''' <summary>
        ''' Calls the base handler first so plain RowChanged subscribers run. The typed event is
        ''' raised only when it has subscribers; OrderregelRowChangedEvent is the hidden backing
        ''' field VB creates for the event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.OrderregelRowChangedEvent) Is Nothing) Then
                RaiseEvent OrderregelRowChanged(Me, New OrderregelRowChangeEvent(CType(e.Row,OrderregelRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for the changing notification. It fires before the change is committed, so
        ''' an exception from a handler propagates out of the operation that triggered it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.OrderregelRowChangingEvent) Is Nothing) Then
                RaiseEvent OrderregelRowChanging(Me, New OrderregelRowChangeEvent(CType(e.Row,OrderregelRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised after a row is deleted, with the row and its action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.OrderregelRowDeletedEvent) Is Nothing) Then
                RaiseEvent OrderregelRowDeleted(Me, New OrderregelRowChangeEvent(CType(e.Row,OrderregelRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, while the row's current values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OrderregelRowDeletingEvent) Is Nothing) Then
                RaiseEvent OrderregelRowDeleting(Me, New OrderregelRowChangeEvent(CType(e.Row,OrderregelRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely, rather than only marking it
        ''' deleted as DataRow.Delete does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOrderregelRow(ByVal row As OrderregelRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' XmlSchemaProvider entry point for the table type. The returned type allows any number of
        ''' elements from the XML Schema namespace (optional), followed by one required diffgram
        ''' element, both processed laxly. Fixed attributes record the set's namespace and the table
        ''' type name. The set's schema is then added to xs unless a byte-identical one for the same
        ''' namespace is already there, as in GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As table = New table()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is the value XmlSchemaAny uses for an unbounded maxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 makes the diffgram element required.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' A fresh set supplies the namespace, so the attribute holds the default namespace set
            ' up by InitClass, not that of any loaded instance.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "OrderregelDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same dedupe as the set-level provider: compare the serialized bytes of each existing
            ' schema for the namespace and add only when none matches.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncation keeps bytes left over from an earlier, longer candidate out
                        ' of the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first byte pair that differs or when s1 is exhausted;
                            ' ending at the end of s1 is taken as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are released even when a match returns from inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached only when no existing schema matched, so xs gains this set's schema.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OrderregelRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, taken once in the constructor, so every accessor
        ''' can reach the cached column objects without casting each time.
        ''' </summary>
        Private tableOrderregel As OrderregelDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOrderregel = CType(Me.Table,OrderregelDataTable)
        End Sub
        
        ''' <summary>
        ''' Each typed getter casts the stored value. A DBNull value cannot become a String, and the
        ''' InvalidCastException that results is rethrown as StrongTypingException naming the
        ''' column. Check IsklantNull first when a column may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property klant() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.klantColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'klant' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter writes through the DataRow indexer, so change events, row versioning
                ' and column type conversion apply as for any DataRow assignment.
                Me(Me.tableOrderregel.klantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datum() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.datumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datum' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.datumColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String column named "type", reached through typeColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property type() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'type' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.typeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declared Overloads because VB names are case-insensitive, so item sits alongside
        ''' DataRow's own Item indexer overloads. This parameterless version reaches the "item"
        ''' column only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Property item() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.itemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'item' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.itemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' qty is stored as text like the other String columns; no numeric conversion happens on
        ''' read or write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qty() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.qtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.qtyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only Decimal accessor. An empty cell still throws StrongTypingException instead of
        ''' returning 0, so IsunitpriceNull should be checked first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unitprice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.unitpriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unitprice' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.unitpriceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull-to-StrongTypingException rule as the other getters, for the "gereed" column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gereed() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.gereedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gereed' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.gereedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property waiter() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.waiterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'waiter' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.waiterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notitie() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.notitieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notitie' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.notitieColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last column in the ItemArray order, index 9, as set by InitClass and AddOrderregelRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tafelnummer() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrderregel.tafelnummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tafelnummer' in table 'Orderregel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrderregel.tafelnummerColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNull tests for DBNull in the cached column, which is the condition under which the
        ''' matching typed getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsklantNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.klantColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull explicitly; afterwards IsklantNull returns True and the klant getter
        ''' throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetklantNull()
            Me(Me.tableOrderregel.klantColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdatumNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.datumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdatumNull()
            Me(Me.tableOrderregel.datumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstypeNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.typeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettypeNull()
            Me(Me.tableOrderregel.typeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsitemNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.itemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetitemNull()
            Me(Me.tableOrderregel.itemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqtyNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.qtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqtyNull()
            Me(Me.tableOrderregel.qtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Lets callers find out whether reading unitprice would throw, since a Decimal getter has
        ''' no null value to return instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsunitpriceNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.unitpriceColumn)
        End Function
        
        ''' <summary>
        ''' Clears the price to DBNull, which the column allows because InitClass adds no non-null
        ''' rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetunitpriceNull()
            Me(Me.tableOrderregel.unitpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgereedNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.gereedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgereedNull()
            Me(Me.tableOrderregel.gereedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IswaiterNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.waiterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetwaiterNull()
            Me(Me.tableOrderregel.waiterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnotitieNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.notitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnotitieNull()
            Me(Me.tableOrderregel.notitieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstafelnummerNull() As Boolean
            Return Me.IsNull(Me.tableOrderregel.tafelnummerColumn)
        End Function
        
        ''' <summary>
        ''' Sets the last column to DBNull through the same indexer path, raising the usual row
        ''' change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettafelnummerNull()
            Me(Me.tableOrderregel.tafelnummerColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OrderregelRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action are captured at construction and exposed read-only, so handlers get the
        ''' typed row without casting e.Row themselves.
        ''' </summary>
        Private eventRow As OrderregelRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by the table's On... overrides from the base DataRowChangeEventArgs, with the row
        ''' cast to OrderregelRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As OrderregelRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The typed row the event concerns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As OrderregelRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The DataRowAction passed on from the base event, such as Add, Change or Delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
