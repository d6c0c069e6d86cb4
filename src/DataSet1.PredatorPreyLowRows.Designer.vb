Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PreyLow_PredDataTable
        Inherits Global.System.Data.TypedTableBase(Of PreyLow_PredRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnInterNum = New Global.System.Data.DataColumn("InterNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterNum)
            Me.columnInterPred = New Global.System.Data.DataColumn("InterPred", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterPred)
            Me.columnInterPrey = New Global.System.Data.DataColumn("InterPrey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterPrey)
            Me.columnInterStrength = New Global.System.Data.DataColumn("InterStrength", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterStrength)
            Me.columnInterPredName = New Global.System.Data.DataColumn("InterPredName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterPredName)
            Me.columnInterPreyName = New Global.System.Data.DataColumn("InterPreyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterPreyName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnInterNum}, false))
            Me.columnInterNum.AutoIncrement = true
            Me.columnInterNum.AutoIncrementSeed = -1
            Me.columnInterNum.AutoIncrementStep = -1
            Me.columnInterNum.ReadOnly = true
            Me.columnInterNum.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPreyLow_PredRow() As PreyLow_PredRow
            Return CType(Me.NewRow,PreyLow_PredRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PreyLow_PredRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PreyLow_PredRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PreyLow_PredRowChanged(Me, New PreyLow_PredRowChangeEvent(CType(e.Row,PreyLow_PredRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PreyLow_PredRowChanging(Me, New PreyLow_PredRowChangeEvent(CType(e.Row,PreyLow_PredRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PreyLow_PredRowDeleted(Me, New PreyLow_PredRowChangeEvent(CType(e.Row,PreyLow_PredRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PreyLow_PredRowDeleting(Me, New PreyLow_PredRowChangeEvent(CType(e.Row,PreyLow_PredRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePreyLow_PredRow(ByVal row As PreyLow_PredRow)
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
            attribute2.FixedValue = "PreyLow_PredDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class predatorRow
        Inherits Global.System.Data.DataRow
        
        Private tablepredator As predatorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepredator = CType(Me.Table,predatorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PredNum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepredator.PredNumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PredNum in Tabelle predator ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepredator.PredNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PredName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepredator.PredNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PredName in Tabelle predator ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepredator.PredNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PredAbundance() As Single
            Get
                Try 
                    Return CType(Me(Me.tablepredator.PredAbundanceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PredAbundance in Tabelle predator ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepredator.PredAbundanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PredColor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepredator.PredColorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PredColor in Tabelle predator ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepredator.PredColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PredHach() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepredator.PredHachColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PredHach in Tabelle predator ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepredator.PredHachColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPredNumNull() As Boolean
            Return Me.IsNull(Me.tablepredator.PredNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPredNumNull()
            Me(Me.tablepredator.PredNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPredNameNull() As Boolean
            Return Me.IsNull(Me.tablepredator.PredNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPredNameNull()
            Me(Me.tablepredator.PredNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPredAbundanceNull() As Boolean
            Return Me.IsNull(Me.tablepredator.PredAbundanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPredAbundanceNull()
            Me(Me.tablepredator.PredAbundanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPredColorNull() As Boolean
            Return Me.IsNull(Me.tablepredator.PredColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPredColorNull()
            Me(Me.tablepredator.PredColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPredHachNull() As Boolean
            Return Me.IsNull(Me.tablepredator.PredHachColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPredHachNull()
            Me(Me.tablepredator.PredHachColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class pred_preytopRow
        Inherits Global.System.Data.DataRow
        
        Private tablepred_preytop As pred_preytopDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepred_preytop = CType(Me.Table,pred_preytopDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterNum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepred_preytop.InterNumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterNum in Tabelle pred_preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preytop.InterNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPred() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepred_preytop.InterPredColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPred in Tabelle pred_preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preytop.InterPredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPrey() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepred_preytop.InterPreyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPrey in Tabelle pred_preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preytop.InterPreyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterStrength() As Single
            Get
                Try 
                    Return CType(Me(Me.tablepred_preytop.InterStrengthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterStrength in Tabelle pred_preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preytop.InterStrengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPredName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepred_preytop.InterPredNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPredName in Tabelle pred_preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preytop.InterPredNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPreyName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepred_preytop.InterPreyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPreyName in Tabelle pred_preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preytop.InterPreyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterNumNull() As Boolean
            Return Me.IsNull(Me.tablepred_preytop.InterNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterNumNull()
            Me(Me.tablepred_preytop.InterNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPredNull() As Boolean
            Return Me.IsNull(Me.tablepred_preytop.InterPredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPredNull()
            Me(Me.tablepred_preytop.InterPredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPreyNull() As Boolean
            Return Me.IsNull(Me.tablepred_preytop.InterPreyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPreyNull()
            Me(Me.tablepred_preytop.InterPreyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterStrengthNull() As Boolean
            Return Me.IsNull(Me.tablepred_preytop.InterStrengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterStrengthNull()
            Me(Me.tablepred_preytop.InterStrengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPredNameNull() As Boolean
            Return Me.IsNull(Me.tablepred_preytop.InterPredNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPredNameNull()
            Me(Me.tablepred_preytop.InterPredNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPreyNameNull() As Boolean
            Return Me.IsNull(Me.tablepred_preytop.InterPreyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPreyNameNull()
            Me(Me.tablepred_preytop.InterPreyNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class preylowRow
        Inherits Global.System.Data.DataRow
        
        Private tablepreylow As preylowDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepreylow = CType(Me.Table,preylowDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyLowNum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepreylow.PreyLowNumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyLowNum in Tabelle preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreylow.PreyLowNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyLowName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepreylow.PreyLowNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyLowName in Tabelle preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreylow.PreyLowNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyLowAbundance() As Single
            Get
                Try 
                    Return CType(Me(Me.tablepreylow.PreyLowAbundanceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyLowAbundance in Tabelle preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreylow.PreyLowAbundanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyLowColor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepreylow.PreyLowColorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyLowColor in Tabelle preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreylow.PreyLowColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyLowHach() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepreylow.PreyLowHachColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyLowHach in Tabelle preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreylow.PreyLowHachColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyLowNumNull() As Boolean
            Return Me.IsNull(Me.tablepreylow.PreyLowNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyLowNumNull()
            Me(Me.tablepreylow.PreyLowNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyLowNameNull() As Boolean
            Return Me.IsNull(Me.tablepreylow.PreyLowNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyLowNameNull()
            Me(Me.tablepreylow.PreyLowNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyLowAbundanceNull() As Boolean
            Return Me.IsNull(Me.tablepreylow.PreyLowAbundanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyLowAbundanceNull()
            Me(Me.tablepreylow.PreyLowAbundanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyLowColorNull() As Boolean
            Return Me.IsNull(Me.tablepreylow.PreyLowColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyLowColorNull()
            Me(Me.tablepreylow.PreyLowColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyLowHachNull() As Boolean
            Return Me.IsNull(Me.tablepreylow.PreyLowHachColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyLowHachNull()
            Me(Me.tablepreylow.PreyLowHachColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class pred_preylowRow
        Inherits Global.System.Data.DataRow
        
        Private tablepred_preylow As pred_preylowDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepred_preylow = CType(Me.Table,pred_preylowDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterNum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepred_preylow.InterNumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterNum in Tabelle pred_preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preylow.InterNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPred() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepred_preylow.InterPredColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPred in Tabelle pred_preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preylow.InterPredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPrey() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepred_preylow.InterPreyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPrey in Tabelle pred_preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preylow.InterPreyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterStrength() As Single
            Get
                Try 
                    Return CType(Me(Me.tablepred_preylow.InterStrengthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterStrength in Tabelle pred_preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preylow.InterStrengthColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
