' Holds one in-memory table named "Inflow" with eleven string columns, and exposes it through a
' typed dataset, a typed table, a typed row and a typed event-argument class. Inflows builds the
' table in InitClass, and InitVars looks the table and its columns up again by name after any step
' that can replace the schema: deserialization, XML reading, cloning or table removal.
' InflowDataTable creates every row through NewRowFromBuilder, so each InflowRow holds its own
' table and reads and writes values through the table's cached column fields. Row events from the
' base table are raised again as typed events that carry an InflowRowChangeEvent. Two shared
' schema functions add the dataset's XML schema to an XmlSchemaSet unless a byte-for-byte equal
' schema is already registered under the same target namespace.
Option Strict Off
Option Explicit On
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Inflows"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class Inflows
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed reference to the "Inflow" table, set by InitClass and refreshed by InitVars; it is
    ''' Nothing when no table of that name exists, for example after the table has been removed.
    ''' </summary>
    Private tableInflow As InflowDataTable
    
    ''' <summary>
    ''' Backing store for the SchemaSerializationMode override; IncludeSchema makes the serialized
    ''' form carry the XML schema alongside the data, and the deserialization paths below branch on
    ''' this mode.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' The schema is built between BeginInit and EndInit, and SchemaChanged is attached only
        ' afterwards, so adding the table in InitClass never runs the handler.
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' The same handler watches both collections, but it acts only on removals, so the cached
        ' table field does not keep pointing at a table that is no longer in the dataset.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false stops the base from building the schema itself; this constructor then
        ' picks the binary or the XML path below.
        MyBase.New(info, context, false)
        ' In the binary path the base has already restored the tables, so only the table field
        ' needs rebinding; InitVars(false) skips the column lookup because the table's own
        ' deserialization constructor already does it.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' In the XML path the schema travels as a string under the "XmlSchema" key and has to be
        ' parsed before any row data can be loaded.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the schema is first read into a scratch DataSet, so the "Inflow"
        ' table can be swapped for the typed class before its columns and rows arrive.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Inflow")) Is Nothing) Then
                ' This constructor copies only the name and table settings, with no columns; the
                ' columns come in with the Merge below.
                MyBase.Tables.Add(New InflowDataTable(ds.Tables("Inflow")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets the merge create the columns, and any other tables,
            ' that the typed table does not have yet; passing false for preserveChanges lets the
            ' incoming values win.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binding must follow the merge, because the column fields can only be found once the
            ' merge has created the columns.
            Me.InitVars
        Else
            ' With ExcludeSchema the schema string is read straight into this dataset, without the
            ' typed-table swap.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only now, after the schema is complete, since the rows need their
        ' columns to exist.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last so that the schema building above never passes through
        ' SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Inflow() As InflowDataTable
        Get
            ' This can be Nothing if a deserialized schema had no "Inflow" table.
            Return Me.tableInflow
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Clone copies this value explicitly, because it is stored in this class's own field.
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' This returns the base collection unchanged; the shadowing exists only to hide it
            ' from designer serialization.
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Hidden from the designer for the same reason as Tables.
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema into a new Inflows instance, but the table field on the
        ' copy still has to be bound by InitVars.
        Dim cln As Inflows = CType(MyBase.Clone,Inflows)
        cln.InitVars
        ' The mode lives in a field of this class, so it is copied by hand.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing schema first, because adding a second table named "Inflow"
            ' would raise a duplicate-name error.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Inflow")) Is Nothing) Then
                MyBase.Tables.Add(New InflowDataTable(ds.Tables("Inflow")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The merge adds the columns and rows from the scratch dataset into the typed table,
            ' and InitVars then binds the column fields.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an embedded schema the XML is read into the existing tables, and InitVars
            ' rebinds the fields in case the read changed them.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream must be rewound, or the reader would start at the end and find nothing to
        ' parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' This is the full rebind: the table field and then every column field of the table.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Any table stored under "Inflow" must be an InflowDataTable, or this cast throws; a
        ' missing table gives Nothing.
        Me.tableInflow = CType(MyBase.Tables("Inflow"),InflowDataTable)
        ' Callers pass False when the table's columns are already bound, as in binary
        ' deserialization.
        If (initTable = true) Then
            If (Not (Me.tableInflow) Is Nothing) Then
                Me.tableInflow.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "Inflows"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Inflows.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableInflow = New InflowDataTable()
        MyBase.Tables.Add(Me.tableInflow)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInflow() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As Inflows = New Inflows()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Schemas are compared by serializing both to memory and checking the bytes, not by
        ' identity.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is cleared before each candidate, so bytes left from the previous schema
                    ' do not leak into the comparison.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Equal length is checked first as a cheap test, and only same-length
                    ' candidates are compared byte by byte.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Both streams advance together while the bytes agree. For example, with
                        ' three-byte streams that differ at the second byte, the loop stops with
                        ' s1.Position at 2, not 3, and the next candidate is tried.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            ' Returning here skips xs.Add, so the set does not receive the same
                            ' schema twice.
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both streams on every exit, including the early Return.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' This is reached when the namespace is absent from the set or no candidate matched.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events of InflowDataTable.
    ''' </summary>
    Public Delegate Sub InflowRowChangeEventHandler(ByVal sender As Object, ByVal e As InflowRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class InflowDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field below is set by InitClass when the table is built and by InitVars
        ''' after cloning or deserialization; a field stays Nothing if its column name is missing.
        ''' </summary>
        Private columnItemName As Global.System.Data.DataColumn
        
        Private columnCategoryCode As Global.System.Data.DataColumn
        
        Private columnCategoryName As Global.System.Data.DataColumn
        
        Private columnQuantityBought As Global.System.Data.DataColumn
        
        Private columnUnitCostPrice As Global.System.Data.DataColumn
        
        Private columnTotalCostPrice As Global.System.Data.DataColumn
        
        Private columnVendorName As Global.System.Data.DataColumn
        
        Private columnDateBought As Global.System.Data.DataColumn
        
        Private columnUpdated As Global.System.Data.DataColumn
        
        Private columnUpdatedBy As Global.System.Data.DataColumn
        
        Private columnNewUnitPrice As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' The table name is set before InitClass, so the typed dataset can later find the
            ' table under "Inflow".
            MyBase.New
            Me.TableName = "Inflow"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture-name text, so for example "en-US" against
            ' "fr-FR" copies the table's own locale.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores the columns from the stream, and InitVars then binds the fields to
            ' them by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoryCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoryName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuantityBoughtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantityBought
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitCostPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitCostPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCostPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCostPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VendorNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendorName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateBoughtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateBought
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpdatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpdatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdatedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewUnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewUnitPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' This counts every entry in Rows, and that includes rows marked Deleted until
                ' their changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As InflowRow
            Get
                ' The index is the position in Rows; an index out of range throws from the
                ' collection.
                Return CType(Me.Rows(index),InflowRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Each of the four typed events is raised only after the matching base event has run.
        ''' </summary>
        Public Event InflowRowChanging As InflowRowChangeEventHandler
        
        Public Event InflowRowChanged As InflowRowChangeEventHandler
        
        Public Event InflowRowDeleting As InflowRowChangeEventHandler
        
        Public Event InflowRowDeleted As InflowRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddInflowRow(ByVal row As InflowRow)
            ' The row must have been created by this table, for example through NewInflowRow, or
            ' the collection rejects it.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddInflowRow(ByVal ItemName As String, ByVal CategoryCode As String, ByVal CategoryName As String, ByVal QuantityBought As String, ByVal UnitCostPrice As String, ByVal TotalCostPrice As String, ByVal VendorName As String, ByVal DateBought As String, ByVal Updated As String, ByVal UpdatedBy As String, ByVal NewUnitPrice As String) As InflowRow
            Dim rowInflowRow As InflowRow = CType(Me.NewRow,InflowRow)
            Dim columnValuesArray() As Object = New Object() {ItemName, CategoryCode, CategoryName, QuantityBought, UnitCostPrice, TotalCostPrice, VendorName, DateBought, Updated, UpdatedBy, NewUnitPrice}
            rowInflowRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInflowRow)
            Return rowInflowRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumeration yields the raw row objects, so a caller receives them as Object and must
            ' cast them to InflowRow.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance and duplicates the columns,
            ' but the copy's column fields still need binding.
            Dim cln As InflowDataTable = CType(MyBase.Clone,InflowDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Without this override, the base clone and copy operations would produce a plain
            ' DataTable, and the casts to InflowDataTable would fail.
            Return New InflowDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnItemName = MyBase.Columns("ItemName")
            Me.columnCategoryCode = MyBase.Columns("CategoryCode")
            Me.columnCategoryName = MyBase.Columns("CategoryName")
            Me.columnQuantityBought = MyBase.Columns("QuantityBought")
            Me.columnUnitCostPrice = MyBase.Columns("UnitCostPrice")
            Me.columnTotalCostPrice = MyBase.Columns("TotalCostPrice")
            Me.columnVendorName = MyBase.Columns("VendorName")
            Me.columnDateBought = MyBase.Columns("DateBought")
            Me.columnUpdated = MyBase.Columns("Updated")
            Me.columnUpdatedBy = MyBase.Columns("UpdatedBy")
            Me.columnNewUnitPrice = MyBase.Columns("NewUnitPrice")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnItemName = New Global.System.Data.DataColumn("ItemName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemName)
            Me.columnCategoryCode = New Global.System.Data.DataColumn("CategoryCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryCode)
            Me.columnCategoryName = New Global.System.Data.DataColumn("CategoryName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryName)
            Me.columnQuantityBought = New Global.System.Data.DataColumn("QuantityBought", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantityBought)
            Me.columnUnitCostPrice = New Global.System.Data.DataColumn("UnitCostPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCostPrice)
            Me.columnTotalCostPrice = New Global.System.Data.DataColumn("TotalCostPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCostPrice)
            Me.columnVendorName = New Global.System.Data.DataColumn("VendorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorName)
            Me.columnDateBought = New Global.System.Data.DataColumn("DateBought", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateBought)
            Me.columnUpdated = New Global.System.Data.DataColumn("Updated", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdated)
            Me.columnUpdatedBy = New Global.System.Data.DataColumn("UpdatedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdatedBy)
            Me.columnNewUnitPrice = New Global.System.Data.DataColumn("NewUnitPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewUnitPrice)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewInflowRow() As InflowRow
            ' The returned row is detached and joins the table only when it is added.
            Return CType(Me.NewRow,InflowRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This hook makes every row of this table an InflowRow, and the casts in Item,
            ' NewInflowRow and the event overrides depend on it.
            Return New InflowRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row class to expect, matching NewRowFromBuilder.
            Return GetType(InflowRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base runs first, so untyped RowChanged handlers see the change before the typed
            ' ones. The test on the event's backing delegate skips building the argument object
            ' when nobody has subscribed.
            MyBase.OnRowChanged(e)
            If (Not (Me.InflowRowChangedEvent) Is Nothing) Then
                RaiseEvent InflowRowChanged(Me, New InflowRowChangeEvent(CType(e.Row,InflowRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' This fires before a change is committed, and it follows the same order as
            ' OnRowChanged: the base event first, then the typed one.
            MyBase.OnRowChanging(e)
            If (Not (Me.InflowRowChangingEvent) Is Nothing) Then
                RaiseEvent InflowRowChanging(Me, New InflowRowChangeEvent(CType(e.Row,InflowRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' This fires after a row has been deleted, wrapping the same row and action in the
            ' typed argument.
            MyBase.OnRowDeleted(e)
            If (Not (Me.InflowRowDeletedEvent) Is Nothing) Then
                RaiseEvent InflowRowDeleted(Me, New InflowRowChangeEvent(CType(e.Row,InflowRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' This fires before a deletion, with the base handlers again running ahead of the
            ' typed ones.
            MyBase.OnRowDeleting(e)
            If (Not (Me.InflowRowDeletingEvent) Is Nothing) Then
                RaiseEvent InflowRowDeleting(Me, New InflowRowChangeEvent(CType(e.Row,InflowRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveInflowRow(ByVal row As InflowRow)
            ' The row is taken out of the collection outright rather than marked Deleted, so no
            ' pending deletion remains for a later update to see.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Inflows = New Inflows()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded maximum.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The namespace attribute is fixed to whatever namespace a newly built Inflows has.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "InflowDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' This uses the same byte comparison as GetTypedDataSetSchema, so a schema that is
            ' already registered with identical bytes is not added again.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' The schema is added only when the namespace was absent or none of the registered
            ' schemas matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InflowRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached at construction, so each property below reaches its column through the typed
        ''' table without a name lookup.
        ''' </summary>
        Private tableInflow As InflowDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because rows are created only through
            ' InflowDataTable.NewRowFromBuilder.
            Me.tableInflow = CType(Me.Table,InflowDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemName() As String
            Get
                ' Reading a DBNull value makes the cast fail, and the failure is rethrown as a
                ' StrongTypingException; call IsItemNameNull first when the column may be empty.
                Try 
                    Return CType(Me(Me.tableInflow.ItemNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemName' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter writes through the cached column, so the table's changing and changed
                ' events fire for the assignment.
                Me(Me.tableInflow.ItemNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryCode() As String
            Get
                Try 
                    ' This getter has the same DBNull behavior as ItemName; IsCategoryCodeNull
                    ' reports that case first.
                    Return CType(Me(Me.tableInflow.CategoryCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryCode' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.CategoryCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryName() As String
            Get
                Try 
                    ' The value is read as text and follows the same DBNull rule.
                    Return CType(Me(Me.tableInflow.CategoryNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryName' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.CategoryNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuantityBought() As String
            Get
                Try 
                    ' The value is stored as text, so no number format is checked when it is set;
                    ' for example, "12" and "twelve" are both accepted.
                    Return CType(Me(Me.tableInflow.QuantityBoughtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuantityBought' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.QuantityBoughtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitCostPrice() As String
            Get
                Try 
                    ' The value is stored as text, with no numeric parsing or range check.
                    Return CType(Me(Me.tableInflow.UnitCostPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitCostPrice' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.UnitCostPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCostPrice() As String
            Get
                Try 
                    ' Nothing in these classes computes this from QuantityBought and
                    ' UnitCostPrice; each of the three is set on its own.
                    Return CType(Me(Me.tableInflow.TotalCostPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCostPrice' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.TotalCostPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VendorName() As String
            Get
                Try 
                    ' The value is read as text and follows the same DBNull rule as the other
                    ' getters.
                    Return CType(Me(Me.tableInflow.VendorNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorName' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.VendorNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateBought() As String
            Get
                Try 
                    ' The value is stored as text, so no date format or calendar is applied here.
                    Return CType(Me(Me.tableInflow.DateBoughtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateBought' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.DateBoughtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Updated() As String
            Get
                Try 
                    ' The value is stored as text like every other column, and DBNull raises a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableInflow.UpdatedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Updated' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.UpdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdatedBy() As String
            Get
                Try 
                    ' The value is read as text and follows the same DBNull rule.
                    Return CType(Me(Me.tableInflow.UpdatedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatedBy' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.UpdatedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewUnitPrice() As String
            Get
                Try 
                    ' The value is stored as text, and this class never compares it with
                    ' UnitCostPrice.
                    Return CType(Me(Me.tableInflow.NewUnitPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewUnitPrice' in table 'Inflow' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInflow.NewUnitPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNameNull() As Boolean
            ' This checks for DBNull without a cast, so it is the way to test the column before
            ' reading ItemName.
            Return Me.IsNull(Me.tableInflow.ItemNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNameNull()
            ' Convert.DBNull is DBNull.Value, so after this call the ItemName getter throws until
            ' a value is set again.
            Me(Me.tableInflow.ItemNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryCodeNull() As Boolean
            ' This test guards the CategoryCode getter against its DBNull exception.
            Return Me.IsNull(Me.tableInflow.CategoryCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryCodeNull()
            ' This stores DBNull, so the CategoryCode getter throws until a new value is set.
            Me(Me.tableInflow.CategoryCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNameNull() As Boolean
            Return Me.IsNull(Me.tableInflow.CategoryNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNameNull()
            Me(Me.tableInflow.CategoryNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuantityBoughtNull() As Boolean
            ' A row added through AddInflowRow with Nothing for this argument can be tested here.
            Return Me.IsNull(Me.tableInflow.QuantityBoughtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuantityBoughtNull()
            Me(Me.tableInflow.QuantityBoughtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitCostPriceNull() As Boolean
            ' The test lets callers skip the cast before they parse the text price.
            Return Me.IsNull(Me.tableInflow.UnitCostPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitCostPriceNull()
            Me(Me.tableInflow.UnitCostPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalCostPriceNull() As Boolean
            ' This is the same null test as the others, applied to the total column.
            Return Me.IsNull(Me.tableInflow.TotalCostPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalCostPriceNull()
            Me(Me.tableInflow.TotalCostPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVendorNameNull() As Boolean
            ' This null test guards the VendorName getter.
            Return Me.IsNull(Me.tableInflow.VendorNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVendorNameNull()
            Me(Me.tableInflow.VendorNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateBoughtNull() As Boolean
            ' This null test guards the DateBought getter.
            Return Me.IsNull(Me.tableInflow.DateBoughtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateBoughtNull()
            Me(Me.tableInflow.DateBoughtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdatedNull() As Boolean
            ' This null test guards the Updated getter.
            Return Me.IsNull(Me.tableInflow.UpdatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdatedNull()
            Me(Me.tableInflow.UpdatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdatedByNull() As Boolean
            ' This null test guards the UpdatedBy getter.
            Return Me.IsNull(Me.tableInflow.UpdatedByColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdatedByNull()
            Me(Me.tableInflow.UpdatedByColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewUnitPriceNull() As Boolean
            ' This null test guards the NewUnitPrice getter.
            Return Me.IsNull(Me.tableInflow.NewUnitPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewUnitPriceNull()
            ' The column is set back to DBNull, just as the other Set…Null methods do.
            Me(Me.tableInflow.NewUnitPriceColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InflowRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' This is the row that the event concerns, already cast to InflowRow by the table's event
        ''' override.
        ''' </summary>
        Private eventRow As InflowRow
        
        ''' <summary>
        ''' The action from the base event; for example, it is Add when a row first joins the table
        ''' through Rows.Add, and Delete for the deleting and deleted events.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As InflowRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As InflowRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
