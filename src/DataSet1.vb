'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tablepredator As predatorDataTable
    
    Private tablepred_preytop As pred_preytopDataTable
    
    Private tablepreylow As preylowDataTable
    
    Private tablepred_preylow As pred_preylowDataTable
    
    Private tablepreytop As preytopDataTable
    
    Private tablegeneral As generalDataTable
    
    Private tablepreytop_pred As preytop_predDataTable
    
    Private tablePreyLow_Pred As PreyLow_PredDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass so the eight tables and their constraints are
        ' set up as one initialization batch before the instance is used.
        Me.BeginInit
        Me.InitClass
        ' The handler is attached only after InitClass, so the initial table adds go unobserved.
        ' From here on, removing any table or relation re-runs InitVars, which keeps the typed
        ' table fields from pointing at tables no longer in the collection.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false tells the base DataSet not to build the schema itself. Each branch below
        ' sets up the tables before the row data is loaded.
        MyBase.New(info, context, false)
        ' In the binary branch the tables are taken as already present in MyBase.Tables.
        ' InitVars(false) only rebinds the eight table fields and skips each table's own column
        ' lookup.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
        Else
            ' The XML branch depends on the schema text stored under the "XmlSchema" key.
            ' SerializationInfo.GetValue throws if that entry is missing.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
                ' The schema is first read into a plain DataSet. Each known table name found there
                ' is then wrapped in its typed class, so the result holds typed tables instead of
                ' untyped DataTables. A name that is not found simply gets no wrapper.
                Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
                ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
                If (Not (ds.Tables("predator")) Is Nothing) Then
                    ' The table constructor used here copies only the name and settings and
                    ' creates no columns. The Merge further down supplies the columns.
                    MyBase.Tables.Add(New predatorDataTable(ds.Tables("predator")))
                End If
                If (Not (ds.Tables("pred_preytop")) Is Nothing) Then
                    MyBase.Tables.Add(New pred_preytopDataTable(ds.Tables("pred_preytop")))
                End If
                If (Not (ds.Tables("preylow")) Is Nothing) Then
                    MyBase.Tables.Add(New preylowDataTable(ds.Tables("preylow")))
                End If
                If (Not (ds.Tables("pred_preylow")) Is Nothing) Then
                    MyBase.Tables.Add(New pred_preylowDataTable(ds.Tables("pred_preylow")))
                End If
                If (Not (ds.Tables("preytop")) Is Nothing) Then
                    MyBase.Tables.Add(New preytopDataTable(ds.Tables("preytop")))
                End If
                If (Not (ds.Tables("general")) Is Nothing) Then
                    MyBase.Tables.Add(New generalDataTable(ds.Tables("general")))
                End If
                If (Not (ds.Tables("preytop_pred")) Is Nothing) Then
                    MyBase.Tables.Add(New preytop_predDataTable(ds.Tables("preytop_pred")))
                End If
                If (Not (ds.Tables("PreyLow_Pred")) Is Nothing) Then
                    MyBase.Tables.Add(New PreyLow_PredDataTable(ds.Tables("PreyLow_Pred")))
                End If
                ' Dataset-level settings from the schema replace the base defaults before Merge
                ' runs. InitClass is not called on this path, so nothing else sets them.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' MissingSchemaAction.Add lets Merge add the columns and constraints the typed
                ' wrappers lack, plus any tables in the schema that have no typed class, which
                ' stay plain DataTables.
                Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
                ' InitVars must follow Merge, because only then do the typed tables have columns
                ' to bind. Run earlier, the tables' column fields would come back Nothing.
                Me.InitVars
            Else
                ' When the schema is excluded, the schema text is read straight into this instance
                ' rather than through a separate DataSet.
                Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            End If
            ' GetSerializationData loads the row data from info into whatever tables are now in
            ' place, so it has to come after the schema setup in both branches.
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property predator() As predatorDataTable
        Get
            ' Returns the cached field rather than looking the table up. The value is Nothing if
            ' no table named "predator" existed the last time InitVars ran.
            Return Me.tablepredator
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property pred_preytop() As pred_preytopDataTable
        Get
            Return Me.tablepred_preytop
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property preylow() As preylowDataTable
        Get
            Return Me.tablepreylow
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property pred_preylow() As pred_preylowDataTable
        Get
            Return Me.tablepred_preylow
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property preytop() As preytopDataTable
        Get
            Return Me.tablepreytop
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property general() As generalDataTable
        Get
            Return Me.tablegeneral
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property preytop_pred() As preytop_predDataTable
        Get
            Return Me.tablepreytop_pred
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PreyLow_Pred() As PreyLow_PredDataTable
        Get
            Return Me.tablePreyLow_Pred
        End Get
    End Property
    
    ''' <summary>
    ''' The mode is kept in this class's own field rather than in the base, which is why Clone
    ''' copies it onto the new instance by hand.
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
    ''' Shadowed only to attach DesignerSerializationVisibility.Hidden. It still returns the base
    ''' collection unchanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Repeats the schema setup of the public constructor, but without the CollectionChanged
    ''' hookup, so a caller that gets here receives the eight typed tables and the dataset settings.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone copies the schema into a new DataSet1. InitVars then rebinds the copy's
        ' typed fields, and its tables' column fields, to the copy's own tables. The serialization
        ' mode lives outside the base schema, so it is copied separately.
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning false keeps Tables and Relations out of design-time serialization; InitClass
        ' rebuilds their contents instead.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Reset clears every existing table first. Each removal raises SchemaChanged, so the typed
        ' fields pass through Nothing until InitVars at the end of this branch.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' As in the deserializing constructor, the typed wrappers built from ds start without
            ' columns, and the Merge below fills in the columns and the rows.
            ds.ReadXml(reader)
            If (Not (ds.Tables("predator")) Is Nothing) Then
                MyBase.Tables.Add(New predatorDataTable(ds.Tables("predator")))
            End If
            If (Not (ds.Tables("pred_preytop")) Is Nothing) Then
                MyBase.Tables.Add(New pred_preytopDataTable(ds.Tables("pred_preytop")))
            End If
            If (Not (ds.Tables("preylow")) Is Nothing) Then
                MyBase.Tables.Add(New preylowDataTable(ds.Tables("preylow")))
            End If
            If (Not (ds.Tables("pred_preylow")) Is Nothing) Then
                MyBase.Tables.Add(New pred_preylowDataTable(ds.Tables("pred_preylow")))
            End If
            If (Not (ds.Tables("preytop")) Is Nothing) Then
                MyBase.Tables.Add(New preytopDataTable(ds.Tables("preytop")))
            End If
            If (Not (ds.Tables("general")) Is Nothing) Then
                MyBase.Tables.Add(New generalDataTable(ds.Tables("general")))
            End If
            If (Not (ds.Tables("preytop_pred")) Is Nothing) Then
                MyBase.Tables.Add(New preytop_predDataTable(ds.Tables("preytop_pred")))
            End If
            If (Not (ds.Tables("PreyLow_Pred")) Is Nothing) Then
                MyBase.Tables.Add(New PreyLow_PredDataTable(ds.Tables("PreyLow_Pred")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an included schema, the XML is read into the tables InitClass already
            ' created, and InitVars then rebinds the fields.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory and parsed back as an XmlSchema. XmlTextWriter with a
        ' Nothing encoding writes UTF-8.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream has to be rewound after writing. Otherwise the reader would start at the end
        ' and find no schema.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' The parameterless form also asks every typed table that is present to rebind its own
        ' column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Each table field is reassigned whether or not initTable is set, and becomes Nothing when
        ' no table has that name. If a table has the name but is not of the typed class, CType
        ' throws InvalidCastException.
        Me.tablepredator = CType(MyBase.Tables("predator"),predatorDataTable)
        ' initTable only controls the per-table column rebind. The binary deserialization path
        ' passes false.
        If (initTable = true) Then
            If (Not (Me.tablepredator) Is Nothing) Then
                Me.tablepredator.InitVars
            End If
        End If
        Me.tablepred_preytop = CType(MyBase.Tables("pred_preytop"),pred_preytopDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepred_preytop) Is Nothing) Then
                Me.tablepred_preytop.InitVars
            End If
        End If
        Me.tablepreylow = CType(MyBase.Tables("preylow"),preylowDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepreylow) Is Nothing) Then
                Me.tablepreylow.InitVars
            End If
        End If
        Me.tablepred_preylow = CType(MyBase.Tables("pred_preylow"),pred_preylowDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepred_preylow) Is Nothing) Then
                Me.tablepred_preylow.InitVars
            End If
        End If
        Me.tablepreytop = CType(MyBase.Tables("preytop"),preytopDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepreytop) Is Nothing) Then
                Me.tablepreytop.InitVars
            End If
        End If
        Me.tablegeneral = CType(MyBase.Tables("general"),generalDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegeneral) Is Nothing) Then
                Me.tablegeneral.InitVars
            End If
        End If
        Me.tablepreytop_pred = CType(MyBase.Tables("preytop_pred"),preytop_predDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepreytop_pred) Is Nothing) Then
                Me.tablepreytop_pred.InitVars
            End If
        End If
        Me.tablePreyLow_Pred = CType(MyBase.Tables("PreyLow_Pred"),PreyLow_PredDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePreyLow_Pred) Is Nothing) Then
                Me.tablePreyLow_Pred.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' This sets the dataset name, namespace and settings, then adds the tables in a fixed
        ' order: predator is Tables(0) and PreyLow_Pred is Tables(7). InitVars, however, looks
        ' tables up by name and not by index.
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablepredator = New predatorDataTable
        MyBase.Tables.Add(Me.tablepredator)
        Me.tablepred_preytop = New pred_preytopDataTable
        MyBase.Tables.Add(Me.tablepred_preytop)
        Me.tablepreylow = New preylowDataTable
        MyBase.Tables.Add(Me.tablepreylow)
        Me.tablepred_preylow = New pred_preylowDataTable
        MyBase.Tables.Add(Me.tablepred_preylow)
        Me.tablepreytop = New preytopDataTable
        MyBase.Tables.Add(Me.tablepreytop)
        Me.tablegeneral = New generalDataTable
        MyBase.Tables.Add(Me.tablegeneral)
        Me.tablepreytop_pred = New preytop_predDataTable
        MyBase.Tables.Add(Me.tablepreytop_pred)
        Me.tablePreyLow_Pred = New PreyLow_PredDataTable
        MyBase.Tables.Add(Me.tablePreyLow_Pred)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializepredator() As Boolean
        ' These private ShouldSerialize methods return False, like ShouldSerializeTables, so the
        ' typed table properties also stay out of design-time serialization.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializepred_preytop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializepreylow() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializepred_preylow() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializepreytop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializegeneral() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializepreytop_pred() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePreyLow_Pred() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals trigger a rebind. A table added later under one of the eight names is not
        ' picked up until InitVars runs from elsewhere, for example from ReadXmlSerializable or
        ' Clone.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway DataSet1 is built only to obtain the namespace and the schema. The returned
        ' type is a sequence holding one xs:any element in that namespace.
        Dim ds As DataSet1 = New DataSet1
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A schema is added to xs only when no byte-identical copy is already registered under the
        ' same target namespace. Lengths are compared first as a cheap filter: if dsSchema writes
        ' 1200 bytes and a stored schema writes 1199, that schema is skipped without the byte
        ' loop.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is truncated before each write, so it holds exactly one candidate schema
                    ' at a time.
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Stops at the first differing byte. s1.Position reaches s1.Length only
                        ' when every byte matched.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            ' An identical schema is already in the set, so the type is returned
                            ' without adding a duplicate. The Finally block still closes both
                            ' streams.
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
        ' Reached when the namespace is absent from xs or no registered schema matched byte for
        ' byte.
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class predatorDataTable
        Inherits Global.System.Data.TypedTableBase(Of predatorRow)
        
        ''' <summary>
        ''' The column fields are set by InitClass for a fresh table and by InitVars for a table
        ''' whose columns were built elsewhere, such as by Merge, Clone or deserialization.
        ''' </summary>
        Private columnPredNum As Global.System.Data.DataColumn
        
        Private columnPredName As Global.System.Data.DataColumn
        
        Private columnPredAbundance As Global.System.Data.DataColumn
        
        Private columnPredColor As Global.System.Data.DataColumn
        
        Private columnPredHach As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' TableName is set before InitClass, and it matches the name that DataSet1.InitVars
            ' looks up.
            Me.TableName = "predator"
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
            ' The base constructor restores the columns from info, so InitVars only has to bind
            ' the fields to them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PredNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPredNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PredNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPredName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PredAbundanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPredAbundance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PredColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPredColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PredHachColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPredHach
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As predatorRow
            Get
                ' An index outside 0 to Count - 1 throws from Rows. The cast holds because
                ' NewRowFromBuilder makes every row a predatorRow.
                Return CType(Me.Rows(index),predatorRow)
            End Get
        End Property
        
        Public Event predatorRowChanging As predatorRowChangeEventHandler
        
        Public Event predatorRowChanged As predatorRowChangeEventHandler
        
        Public Event predatorRowDeleting As predatorRowChangeEventHandler
        
        Public Event predatorRowDeleted As predatorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddpredatorRow(ByVal row As predatorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddpredatorRow(ByVal PredName As String, ByVal PredAbundance As Single, ByVal PredColor As Integer, ByVal PredHach As Integer) As predatorRow
            Dim rowpredatorRow As predatorRow = CType(Me.NewRow,predatorRow)
            ' The slots follow the column order set in InitClass. Nothing in slot 0 leaves PredNum
            ' at the value the auto-increment counter gave it in NewRow; with the default seed of
            ' 0 and step of 1, the first row gets 0 and the second gets 1.
            Dim columnValuesArray() As Object = New Object() {Nothing, PredName, PredAbundance, PredColor, PredHach}
            rowpredatorRow.ItemArray = columnValuesArray
            ' Rows.Add checks the unique constraint on PredNum and raises the changing and changed
            ' events, which the overrides below forward.
            Me.Rows.Add(rowpredatorRow)
            Return rowpredatorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base clone builds the copy through CreateInstance. InitVars then binds the
            ' copy's column fields to its own columns.
            Dim cln As predatorDataTable = CType(MyBase.Clone,predatorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The new instance comes from the public constructor, so it already has its columns
            ' and constraint from InitClass.
            Return New predatorDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Columns are looked up by name, so a missing column leaves its field Nothing instead
            ' of throwing.
            Me.columnPredNum = MyBase.Columns("PredNum")
            Me.columnPredName = MyBase.Columns("PredName")
            Me.columnPredAbundance = MyBase.Columns("PredAbundance")
            Me.columnPredColor = MyBase.Columns("PredColor")
            Me.columnPredHach = MyBase.Columns("PredHach")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' This order fixes the ItemArray slots: 0 PredNum (Integer), 1 PredName (String), 2
            ' PredAbundance (Single), 3 PredColor (Integer), 4 PredHach (Integer).
            Me.columnPredNum = New Global.System.Data.DataColumn("PredNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPredNum)
            Me.columnPredName = New Global.System.Data.DataColumn("PredName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPredName)
            Me.columnPredAbundance = New Global.System.Data.DataColumn("PredAbundance", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPredAbundance)
            Me.columnPredColor = New Global.System.Data.DataColumn("PredColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPredColor)
            Me.columnPredHach = New Global.System.Data.DataColumn("PredHach", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPredHach)
            ' The False argument makes this a unique constraint rather than a primary key. Adding
            ' a duplicate PredNum therefore throws when constraints are enforced, which InitClass
            ' enables on DataSet1.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPredNum}, false))
            ' PredNum values come from the table's counter. ReadOnly blocks edits to PredNum once
            ' the row has been added to the table.
            Me.columnPredNum.AutoIncrement = true
            Me.columnPredNum.ReadOnly = true
            Me.columnPredNum.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewpredatorRow() As predatorRow
            ' The row is detached until it is passed to AddpredatorRow or Rows.Add. Until then the
            ' unique constraint does not check it.
            Return CType(Me.NewRow,predatorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row created by NewRow goes through this method, which is what makes the
            ' predatorRow casts in this class hold.
            Return New predatorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(predatorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first. The typed event is raised only when it has subscribers,
            ' so no event argument object is built otherwise.
            MyBase.OnRowChanged(e)
            If (Not (Me.predatorRowChangedEvent) Is Nothing) Then
                RaiseEvent predatorRowChanged(Me, New predatorRowChangeEvent(CType(e.Row,predatorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.predatorRowChangingEvent) Is Nothing) Then
                RaiseEvent predatorRowChanging(Me, New predatorRowChangeEvent(CType(e.Row,predatorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Deletions are forwarded the same way, with the deleted row cast to predatorRow.
            MyBase.OnRowDeleted(e)
            If (Not (Me.predatorRowDeletedEvent) Is Nothing) Then
                RaiseEvent predatorRowDeleted(Me, New predatorRowChangeEvent(CType(e.Row,predatorRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
