Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class preytopDataTable
        Inherits Global.System.Data.TypedTableBase(Of preytopRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New preytopDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPreyTopNum = MyBase.Columns("PreyTopNum")
            Me.columnPreyTopName = MyBase.Columns("PreyTopName")
            Me.columnPreyTopAbundance = MyBase.Columns("PreyTopAbundance")
            Me.columnPreyTopColor = MyBase.Columns("PreyTopColor")
            Me.columnPreyTopHach = MyBase.Columns("PreyTopHach")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPreyTopNum = New Global.System.Data.DataColumn("PreyTopNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreyTopNum)
            Me.columnPreyTopName = New Global.System.Data.DataColumn("PreyTopName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreyTopName)
            Me.columnPreyTopAbundance = New Global.System.Data.DataColumn("PreyTopAbundance", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreyTopAbundance)
            Me.columnPreyTopColor = New Global.System.Data.DataColumn("PreyTopColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreyTopColor)
            Me.columnPreyTopHach = New Global.System.Data.DataColumn("PreyTopHach", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreyTopHach)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPreyTopNum}, false))
            Me.columnPreyTopNum.AutoIncrement = true
            Me.columnPreyTopNum.ReadOnly = true
            Me.columnPreyTopNum.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewpreytopRow() As preytopRow
            Return CType(Me.NewRow,preytopRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New preytopRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(preytopRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.preytopRowChangedEvent) Is Nothing) Then
                RaiseEvent preytopRowChanged(Me, New preytopRowChangeEvent(CType(e.Row,preytopRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.preytopRowChangingEvent) Is Nothing) Then
                RaiseEvent preytopRowChanging(Me, New preytopRowChangeEvent(CType(e.Row,preytopRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.preytopRowDeletedEvent) Is Nothing) Then
                RaiseEvent preytopRowDeleted(Me, New preytopRowChangeEvent(CType(e.Row,preytopRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.preytopRowDeletingEvent) Is Nothing) Then
                RaiseEvent preytopRowDeleting(Me, New preytopRowChangeEvent(CType(e.Row,preytopRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovepreytopRow(ByVal row As preytopRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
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
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "preytopDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class generalDataTable
        Inherits Global.System.Data.TypedTableBase(Of generalRow)
        
        Private columnrad_levels As Global.System.Data.DataColumn
        
        Private columnchk_enlarge As Global.System.Data.DataColumn
        
        Private columnchk_legend_pred As Global.System.Data.DataColumn
        
        Private columnchk_level As Global.System.Data.DataColumn
        
        Private columnchk_nopreytop As Global.System.Data.DataColumn
        
        Private columntxt_head_pred As Global.System.Data.DataColumn
        
        Private columntxt_head_preylow As Global.System.Data.DataColumn
        
        Private columntxt_scale_pred As Global.System.Data.DataColumn
        
        Private columntxt_scale_preylow As Global.System.Data.DataColumn
        
        Private columnchk_legend_preylow As Global.System.Data.DataColumn
        
        Private columnchk_legend_preytop As Global.System.Data.DataColumn
        
        Private columntxt_head_preytop As Global.System.Data.DataColumn
        
        Private columntxt_scale_preytop As Global.System.Data.DataColumn
        
        Private columnchk_nopreylow As Global.System.Data.DataColumn
        
        Private columnscr_pred As Global.System.Data.DataColumn
        
        Private columnrad_CascadeTop As Global.System.Data.DataColumn
        
        Private columnlegend_order As Global.System.Data.DataColumn
        
        Private columnscale_color As Global.System.Data.DataColumn
        
        Private columnscale_hach As Global.System.Data.DataColumn
        
        Private columnrad_CascadeBottom As Global.System.Data.DataColumn
        
        Private columnrad_linkshape As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "general"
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
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rad_levelsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrad_levels
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chk_enlargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk_enlarge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chk_legend_predColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk_legend_pred
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chk_levelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk_level
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chk_nopreytopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk_nopreytop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property txt_head_predColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxt_head_pred
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property txt_head_preylowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxt_head_preylow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property txt_scale_predColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxt_scale_pred
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property txt_scale_preylowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxt_scale_preylow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chk_legend_preylowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk_legend_preylow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chk_legend_preytopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk_legend_preytop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property txt_head_preytopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxt_head_preytop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property txt_scale_preytopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxt_scale_preytop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chk_nopreylowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk_nopreylow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property scr_predColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnscr_pred
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rad_CascadeTopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrad_CascadeTop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property legend_orderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlegend_order
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property scale_colorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnscale_color
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property scale_hachColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnscale_hach
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rad_CascadeBottomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrad_CascadeBottom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rad_linkshapeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrad_linkshape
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As generalRow
            Get
                Return CType(Me.Rows(index),generalRow)
            End Get
        End Property
        
        Public Event generalRowChanging As generalRowChangeEventHandler
        
        Public Event generalRowChanged As generalRowChangeEventHandler
        
        Public Event generalRowDeleting As generalRowChangeEventHandler
        
        Public Event generalRowDeleted As generalRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddgeneralRow(ByVal row As generalRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddgeneralRow(ByVal rad_levels As Boolean, ByVal chk_enlarge As Boolean, ByVal chk_legend_pred As Boolean, ByVal chk_level As Boolean, ByVal chk_nopreytop As Boolean, ByVal txt_head_pred As String, ByVal txt_head_preylow As String, ByVal txt_scale_pred As Single, ByVal txt_scale_preylow As Single, ByVal chk_legend_preylow As Boolean, ByVal chk_legend_preytop As Boolean, ByVal txt_head_preytop As String, ByVal txt_scale_preytop As Single, ByVal chk_nopreylow As Boolean, ByVal scr_pred As Integer, ByVal rad_CascadeTop As Boolean, ByVal legend_order As Boolean, ByVal scale_color As Integer, ByVal scale_hach As Integer, ByVal rad_CascadeBottom As Boolean, ByVal rad_linkshape As Boolean) As generalRow
            Dim rowgeneralRow As generalRow = CType(Me.NewRow,generalRow)
            Dim columnValuesArray() As Object = New Object() {rad_levels, chk_enlarge, chk_legend_pred, chk_level, chk_nopreytop, txt_head_pred, txt_head_preylow, txt_scale_pred, txt_scale_preylow, chk_legend_preylow, chk_legend_preytop, txt_head_preytop, txt_scale_preytop, chk_nopreylow, scr_pred, rad_CascadeTop, legend_order, scale_color, scale_hach, rad_CascadeBottom, rad_linkshape}
            rowgeneralRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowgeneralRow)
            Return rowgeneralRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As generalDataTable = CType(MyBase.Clone,generalDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New generalDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnrad_levels = MyBase.Columns("rad_levels")
            Me.columnchk_enlarge = MyBase.Columns("chk_enlarge")
            Me.columnchk_legend_pred = MyBase.Columns("chk_legend_pred")
            Me.columnchk_level = MyBase.Columns("chk_level")
            Me.columnchk_nopreytop = MyBase.Columns("chk_nopreytop")
            Me.columntxt_head_pred = MyBase.Columns("txt_head_pred")
            Me.columntxt_head_preylow = MyBase.Columns("txt_head_preylow")
            Me.columntxt_scale_pred = MyBase.Columns("txt_scale_pred")
            Me.columntxt_scale_preylow = MyBase.Columns("txt_scale_preylow")
            Me.columnchk_legend_preylow = MyBase.Columns("chk_legend_preylow")
            Me.columnchk_legend_preytop = MyBase.Columns("chk_legend_preytop")
            Me.columntxt_head_preytop = MyBase.Columns("txt_head_preytop")
            Me.columntxt_scale_preytop = MyBase.Columns("txt_scale_preytop")
            Me.columnchk_nopreylow = MyBase.Columns("chk_nopreylow")
            Me.columnscr_pred = MyBase.Columns("scr_pred")
            Me.columnrad_CascadeTop = MyBase.Columns("rad_CascadeTop")
            Me.columnlegend_order = MyBase.Columns("legend_order")
            Me.columnscale_color = MyBase.Columns("scale_color")
            Me.columnscale_hach = MyBase.Columns("scale_hach")
            Me.columnrad_CascadeBottom = MyBase.Columns("rad_CascadeBottom")
            Me.columnrad_linkshape = MyBase.Columns("rad_linkshape")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnrad_levels = New Global.System.Data.DataColumn("rad_levels", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrad_levels)
            Me.columnchk_enlarge = New Global.System.Data.DataColumn("chk_enlarge", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchk_enlarge)
            Me.columnchk_legend_pred = New Global.System.Data.DataColumn("chk_legend_pred", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchk_legend_pred)
            Me.columnchk_level = New Global.System.Data.DataColumn("chk_level", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchk_level)
            Me.columnchk_nopreytop = New Global.System.Data.DataColumn("chk_nopreytop", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchk_nopreytop)
            Me.columntxt_head_pred = New Global.System.Data.DataColumn("txt_head_pred", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxt_head_pred)
            Me.columntxt_head_preylow = New Global.System.Data.DataColumn("txt_head_preylow", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxt_head_preylow)
            Me.columntxt_scale_pred = New Global.System.Data.DataColumn("txt_scale_pred", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxt_scale_pred)
            Me.columntxt_scale_preylow = New Global.System.Data.DataColumn("txt_scale_preylow", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxt_scale_preylow)
            Me.columnchk_legend_preylow = New Global.System.Data.DataColumn("chk_legend_preylow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchk_legend_preylow)
            Me.columnchk_legend_preytop = New Global.System.Data.DataColumn("chk_legend_preytop", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchk_legend_preytop)
            Me.columntxt_head_preytop = New Global.System.Data.DataColumn("txt_head_preytop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxt_head_preytop)
            Me.columntxt_scale_preytop = New Global.System.Data.DataColumn("txt_scale_preytop", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxt_scale_preytop)
            Me.columnchk_nopreylow = New Global.System.Data.DataColumn("chk_nopreylow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchk_nopreylow)
            Me.columnscr_pred = New Global.System.Data.DataColumn("scr_pred", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnscr_pred)
            Me.columnrad_CascadeTop = New Global.System.Data.DataColumn("rad_CascadeTop", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrad_CascadeTop)
            Me.columnlegend_order = New Global.System.Data.DataColumn("legend_order", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlegend_order)
            Me.columnscale_color = New Global.System.Data.DataColumn("scale_color", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnscale_color)
            Me.columnscale_hach = New Global.System.Data.DataColumn("scale_hach", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnscale_hach)
            Me.columnrad_CascadeBottom = New Global.System.Data.DataColumn("rad_CascadeBottom", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrad_CascadeBottom)
            Me.columnrad_linkshape = New Global.System.Data.DataColumn("rad_linkshape", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrad_linkshape)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewgeneralRow() As generalRow
            Return CType(Me.NewRow,generalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New generalRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(generalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.generalRowChangedEvent) Is Nothing) Then
                RaiseEvent generalRowChanged(Me, New generalRowChangeEvent(CType(e.Row,generalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.generalRowChangingEvent) Is Nothing) Then
                RaiseEvent generalRowChanging(Me, New generalRowChangeEvent(CType(e.Row,generalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.generalRowDeletedEvent) Is Nothing) Then
                RaiseEvent generalRowDeleted(Me, New generalRowChangeEvent(CType(e.Row,generalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.generalRowDeletingEvent) Is Nothing) Then
                RaiseEvent generalRowDeleting(Me, New generalRowChangeEvent(CType(e.Row,generalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovegeneralRow(ByVal row As generalRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
