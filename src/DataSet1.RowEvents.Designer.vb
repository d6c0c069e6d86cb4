Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class generalRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setchk_nopreylowNull()
            Me(Me.tablegeneral.chk_nopreylowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isscr_predNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.scr_predColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setscr_predNull()
            Me(Me.tablegeneral.scr_predColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Israd_CascadeTopNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.rad_CascadeTopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrad_CascadeTopNull()
            Me(Me.tablegeneral.rad_CascadeTopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islegend_orderNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.legend_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlegend_orderNull()
            Me(Me.tablegeneral.legend_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isscale_colorNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.scale_colorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setscale_colorNull()
            Me(Me.tablegeneral.scale_colorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isscale_hachNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.scale_hachColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setscale_hachNull()
            Me(Me.tablegeneral.scale_hachColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Israd_CascadeBottomNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.rad_CascadeBottomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrad_CascadeBottomNull()
            Me(Me.tablegeneral.rad_CascadeBottomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Israd_linkshapeNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.rad_linkshapeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrad_linkshapeNull()
            Me(Me.tablegeneral.rad_linkshapeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class preytop_predRow
        Inherits Global.System.Data.DataRow
        
        Private tablepreytop_pred As preytop_predDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepreytop_pred = CType(Me.Table,preytop_predDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterNum() As Integer
            Get
                Return CType(Me(Me.tablepreytop_pred.InterNumColumn),Integer)
            End Get
            Set
                Me(Me.tablepreytop_pred.InterNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPred() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepreytop_pred.InterPredColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPred in Tabelle preytop_pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop_pred.InterPredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPrey() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepreytop_pred.InterPreyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPrey in Tabelle preytop_pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop_pred.InterPreyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterStrength() As Single
            Get
                Try 
                    Return CType(Me(Me.tablepreytop_pred.InterStrengthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterStrength in Tabelle preytop_pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop_pred.InterStrengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPredName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepreytop_pred.InterPredNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPredName in Tabelle preytop_pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop_pred.InterPredNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPreyName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepreytop_pred.InterPreyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPreyName in Tabelle preytop_pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop_pred.InterPreyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPredNull() As Boolean
            Return Me.IsNull(Me.tablepreytop_pred.InterPredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPredNull()
            Me(Me.tablepreytop_pred.InterPredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPreyNull() As Boolean
            Return Me.IsNull(Me.tablepreytop_pred.InterPreyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPreyNull()
            Me(Me.tablepreytop_pred.InterPreyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterStrengthNull() As Boolean
            Return Me.IsNull(Me.tablepreytop_pred.InterStrengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterStrengthNull()
            Me(Me.tablepreytop_pred.InterStrengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPredNameNull() As Boolean
            Return Me.IsNull(Me.tablepreytop_pred.InterPredNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPredNameNull()
            Me(Me.tablepreytop_pred.InterPredNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPreyNameNull() As Boolean
            Return Me.IsNull(Me.tablepreytop_pred.InterPreyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPreyNameNull()
            Me(Me.tablepreytop_pred.InterPreyNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PreyLow_PredRow
        Inherits Global.System.Data.DataRow
        
        Private tablePreyLow_Pred As PreyLow_PredDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePreyLow_Pred = CType(Me.Table,PreyLow_PredDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterNum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreyLow_Pred.InterNumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterNum in Tabelle PreyLow_Pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreyLow_Pred.InterNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPred() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreyLow_Pred.InterPredColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPred in Tabelle PreyLow_Pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreyLow_Pred.InterPredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPrey() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreyLow_Pred.InterPreyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPrey in Tabelle PreyLow_Pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreyLow_Pred.InterPreyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterStrength() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePreyLow_Pred.InterStrengthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterStrength in Tabelle PreyLow_Pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreyLow_Pred.InterStrengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPredName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreyLow_Pred.InterPredNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPredName in Tabelle PreyLow_Pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreyLow_Pred.InterPredNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPreyName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreyLow_Pred.InterPreyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPreyName in Tabelle PreyLow_Pred ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreyLow_Pred.InterPreyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterNumNull() As Boolean
            Return Me.IsNull(Me.tablePreyLow_Pred.InterNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterNumNull()
            Me(Me.tablePreyLow_Pred.InterNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPredNull() As Boolean
            Return Me.IsNull(Me.tablePreyLow_Pred.InterPredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPredNull()
            Me(Me.tablePreyLow_Pred.InterPredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPreyNull() As Boolean
            Return Me.IsNull(Me.tablePreyLow_Pred.InterPreyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPreyNull()
            Me(Me.tablePreyLow_Pred.InterPreyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterStrengthNull() As Boolean
            Return Me.IsNull(Me.tablePreyLow_Pred.InterStrengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterStrengthNull()
            Me(Me.tablePreyLow_Pred.InterStrengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPredNameNull() As Boolean
            Return Me.IsNull(Me.tablePreyLow_Pred.InterPredNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPredNameNull()
            Me(Me.tablePreyLow_Pred.InterPredNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPreyNameNull() As Boolean
            Return Me.IsNull(Me.tablePreyLow_Pred.InterPreyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPreyNameNull()
            Me(Me.tablePreyLow_Pred.InterPreyNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class predatorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As predatorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As predatorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As predatorRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class pred_preytopRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As pred_preytopRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As pred_preytopRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As pred_preytopRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class preylowRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As preylowRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As preylowRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As preylowRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class pred_preylowRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As pred_preylowRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As pred_preylowRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As pred_preylowRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class preytopRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As preytopRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As preytopRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As preytopRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class generalRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As generalRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As generalRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As generalRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class preytop_predRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As preytop_predRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As preytop_predRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As preytop_predRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PreyLow_PredRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PreyLow_PredRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PreyLow_PredRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PreyLow_PredRow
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
    
    Public Delegate Sub generalRowChangeEventHandler(ByVal sender As Object, ByVal e As generalRowChangeEvent)
    
    Public Delegate Sub predatorRowChangeEventHandler(ByVal sender As Object, ByVal e As predatorRowChangeEvent)
    
    Public Delegate Sub pred_preylowRowChangeEventHandler(ByVal sender As Object, ByVal e As pred_preylowRowChangeEvent)
    
    Public Delegate Sub pred_preytopRowChangeEventHandler(ByVal sender As Object, ByVal e As pred_preytopRowChangeEvent)
    
    Public Delegate Sub preytopRowChangeEventHandler(ByVal sender As Object, ByVal e As preytopRowChangeEvent)
    
    Public Delegate Sub preylowRowChangeEventHandler(ByVal sender As Object, ByVal e As preylowRowChangeEvent)
    
    Public Delegate Sub preytop_predRowChangeEventHandler(ByVal sender As Object, ByVal e As preytop_predRowChangeEvent)
    
    Public Delegate Sub PreyLow_PredRowChangeEventHandler(ByVal sender As Object, ByVal e As PreyLow_PredRowChangeEvent)
    
End Class
