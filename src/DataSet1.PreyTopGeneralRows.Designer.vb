Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class pred_preylowRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPredName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepred_preylow.InterPredNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPredName in Tabelle pred_preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preylow.InterPredNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterPreyName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepred_preylow.InterPreyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte InterPreyName in Tabelle pred_preylow ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepred_preylow.InterPreyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterNumNull() As Boolean
            Return Me.IsNull(Me.tablepred_preylow.InterNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterNumNull()
            Me(Me.tablepred_preylow.InterNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPredNull() As Boolean
            Return Me.IsNull(Me.tablepred_preylow.InterPredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPredNull()
            Me(Me.tablepred_preylow.InterPredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPreyNull() As Boolean
            Return Me.IsNull(Me.tablepred_preylow.InterPreyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPreyNull()
            Me(Me.tablepred_preylow.InterPreyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterStrengthNull() As Boolean
            Return Me.IsNull(Me.tablepred_preylow.InterStrengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterStrengthNull()
            Me(Me.tablepred_preylow.InterStrengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPredNameNull() As Boolean
            Return Me.IsNull(Me.tablepred_preylow.InterPredNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPredNameNull()
            Me(Me.tablepred_preylow.InterPredNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterPreyNameNull() As Boolean
            Return Me.IsNull(Me.tablepred_preylow.InterPreyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterPreyNameNull()
            Me(Me.tablepred_preylow.InterPreyNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class preytopRow
        Inherits Global.System.Data.DataRow
        
        Private tablepreytop As preytopDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepreytop = CType(Me.Table,preytopDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyTopNum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepreytop.PreyTopNumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyTopNum in Tabelle preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop.PreyTopNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyTopName() As String
            Get
                Try 
                    Return CType(Me(Me.tablepreytop.PreyTopNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyTopName in Tabelle preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop.PreyTopNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyTopAbundance() As Single
            Get
                Try 
                    Return CType(Me(Me.tablepreytop.PreyTopAbundanceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyTopAbundance in Tabelle preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop.PreyTopAbundanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyTopColor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepreytop.PreyTopColorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyTopColor in Tabelle preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop.PreyTopColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreyTopHach() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablepreytop.PreyTopHachColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreyTopHach in Tabelle preytop ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepreytop.PreyTopHachColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyTopNumNull() As Boolean
            Return Me.IsNull(Me.tablepreytop.PreyTopNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyTopNumNull()
            Me(Me.tablepreytop.PreyTopNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyTopNameNull() As Boolean
            Return Me.IsNull(Me.tablepreytop.PreyTopNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyTopNameNull()
            Me(Me.tablepreytop.PreyTopNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyTopAbundanceNull() As Boolean
            Return Me.IsNull(Me.tablepreytop.PreyTopAbundanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyTopAbundanceNull()
            Me(Me.tablepreytop.PreyTopAbundanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyTopColorNull() As Boolean
            Return Me.IsNull(Me.tablepreytop.PreyTopColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyTopColorNull()
            Me(Me.tablepreytop.PreyTopColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreyTopHachNull() As Boolean
            Return Me.IsNull(Me.tablepreytop.PreyTopHachColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreyTopHachNull()
            Me(Me.tablepreytop.PreyTopHachColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class generalRow
        Inherits Global.System.Data.DataRow
        
        Private tablegeneral As generalDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablegeneral = CType(Me.Table,generalDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rad_levels() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.rad_levelsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte rad_levels in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.rad_levelsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk_enlarge() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.chk_enlargeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte chk_enlarge in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.chk_enlargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk_legend_pred() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.chk_legend_predColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte chk_legend_pred in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.chk_legend_predColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk_level() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.chk_levelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte chk_level in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.chk_levelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk_nopreytop() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.chk_nopreytopColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte chk_nopreytop in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.chk_nopreytopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property txt_head_pred() As String
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.txt_head_predColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte txt_head_pred in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.txt_head_predColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property txt_head_preylow() As String
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.txt_head_preylowColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte txt_head_preylow in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.txt_head_preylowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property txt_scale_pred() As Single
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.txt_scale_predColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte txt_scale_pred in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.txt_scale_predColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property txt_scale_preylow() As Single
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.txt_scale_preylowColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte txt_scale_preylow in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.txt_scale_preylowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk_legend_preylow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.chk_legend_preylowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte chk_legend_preylow in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.chk_legend_preylowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk_legend_preytop() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.chk_legend_preytopColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte chk_legend_preytop in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.chk_legend_preytopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property txt_head_preytop() As String
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.txt_head_preytopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte txt_head_preytop in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.txt_head_preytopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property txt_scale_preytop() As Single
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.txt_scale_preytopColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte txt_scale_preytop in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.txt_scale_preytopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk_nopreylow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.chk_nopreylowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte chk_nopreylow in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.chk_nopreylowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property scr_pred() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.scr_predColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte scr_pred in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.scr_predColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rad_CascadeTop() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.rad_CascadeTopColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte rad_CascadeTop in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.rad_CascadeTopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property legend_order() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.legend_orderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte legend_order in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.legend_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property scale_color() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.scale_colorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte scale_color in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.scale_colorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property scale_hach() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.scale_hachColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte scale_hach in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.scale_hachColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rad_CascadeBottom() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.rad_CascadeBottomColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte rad_CascadeBottom in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.rad_CascadeBottomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rad_linkshape() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablegeneral.rad_linkshapeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte rad_linkshape in Tabelle general ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegeneral.rad_linkshapeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Israd_levelsNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.rad_levelsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrad_levelsNull()
            Me(Me.tablegeneral.rad_levelsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ischk_enlargeNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.chk_enlargeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setchk_enlargeNull()
            Me(Me.tablegeneral.chk_enlargeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ischk_legend_predNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.chk_legend_predColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setchk_legend_predNull()
            Me(Me.tablegeneral.chk_legend_predColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ischk_levelNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.chk_levelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setchk_levelNull()
            Me(Me.tablegeneral.chk_levelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ischk_nopreytopNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.chk_nopreytopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setchk_nopreytopNull()
            Me(Me.tablegeneral.chk_nopreytopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istxt_head_predNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.txt_head_predColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settxt_head_predNull()
            Me(Me.tablegeneral.txt_head_predColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istxt_head_preylowNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.txt_head_preylowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settxt_head_preylowNull()
            Me(Me.tablegeneral.txt_head_preylowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istxt_scale_predNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.txt_scale_predColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settxt_scale_predNull()
            Me(Me.tablegeneral.txt_scale_predColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istxt_scale_preylowNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.txt_scale_preylowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settxt_scale_preylowNull()
            Me(Me.tablegeneral.txt_scale_preylowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ischk_legend_preylowNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.chk_legend_preylowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setchk_legend_preylowNull()
            Me(Me.tablegeneral.chk_legend_preylowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ischk_legend_preytopNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.chk_legend_preytopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setchk_legend_preytopNull()
            Me(Me.tablegeneral.chk_legend_preytopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istxt_head_preytopNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.txt_head_preytopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settxt_head_preytopNull()
            Me(Me.tablegeneral.txt_head_preytopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istxt_scale_preytopNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.txt_scale_preytopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settxt_scale_preytopNull()
            Me(Me.tablegeneral.txt_scale_preytopColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ischk_nopreylowNull() As Boolean
            Return Me.IsNull(Me.tablegeneral.chk_nopreylowColumn)
        End Function
    End Class
    
End Class
