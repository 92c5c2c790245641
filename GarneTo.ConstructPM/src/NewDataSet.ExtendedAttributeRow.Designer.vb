Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WBSMasksRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGenerateCodesNull() As Boolean
            Return Me.IsNull(Me.tableWBSMasks.GenerateCodesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGenerateCodesNull()
            Me(Me.tableWBSMasks.GenerateCodesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefixNull() As Boolean
            Return Me.IsNull(Me.tableWBSMasks.PrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefixNull()
            Me(Me.tableWBSMasks.PrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_IdNull() As Boolean
            Return Me.IsNull(Me.tableWBSMasks.Project_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_IdNull()
            Me(Me.tableWBSMasks.Project_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWBSMaskRows() As WBSMaskRow()
            If (Me.Table.ChildRelations("WBSMasks_WBSMask") Is Nothing) Then
                Return New WBSMaskRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("WBSMasks_WBSMask")),WBSMaskRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WBSMaskRow
        Inherits Global.System.Data.DataRow
        
        Private tableWBSMask As WBSMaskDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWBSMask = CType(Me.Table,WBSMaskDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Level() As Long
            Get
                Return CType(Me(Me.tableWBSMask.LevelColumn),Long)
            End Get
            Set
                Me(Me.tableWBSMask.LevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Long
            Get
                Return CType(Me(Me.tableWBSMask.TypeColumn),Long)
            End Get
            Set
                Me(Me.tableWBSMask.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Length() As String
            Get
                Return CType(Me(Me.tableWBSMask.LengthColumn),String)
            End Get
            Set
                Me(Me.tableWBSMask.LengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Separator() As String
            Get
                Return CType(Me(Me.tableWBSMask.SeparatorColumn),String)
            End Get
            Set
                Me(Me.tableWBSMask.SeparatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WBSMasks_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWBSMask.WBSMasks_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WBSMasks_Id' in table 'WBSMask' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWBSMask.WBSMasks_IdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WBSMasksRow() As WBSMasksRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("WBSMasks_WBSMask")),WBSMasksRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("WBSMasks_WBSMask"))
            End Set
        End Property
    
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWBSMasks_IdNull() As Boolean
            Return Me.IsNull(Me.tableWBSMask.WBSMasks_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWBSMasks_IdNull()
            Me(Me.tableWBSMask.WBSMasks_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExtendedAttributesRow
        Inherits Global.System.Data.DataRow
        
        Private tableExtendedAttributes As ExtendedAttributesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExtendedAttributes = CType(Me.Table,ExtendedAttributesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedAttributes_Id() As Integer
            Get
                Return CType(Me(Me.tableExtendedAttributes.ExtendedAttributes_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableExtendedAttributes.ExtendedAttributes_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttributes.Project_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Id' in table 'ExtendedAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttributes.Project_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectRow() As ProjectRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Project_ExtendedAttributes")),ProjectRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Project_ExtendedAttributes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_IdNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttributes.Project_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_IdNull()
            Me(Me.tableExtendedAttributes.Project_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetExtendedAttributeRows() As ExtendedAttributeRow()
            If (Me.Table.ChildRelations("ExtendedAttributes_ExtendedAttribute") Is Nothing) Then
                Return New ExtendedAttributeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ExtendedAttributes_ExtendedAttribute")),ExtendedAttributeRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ExtendedAttributeRow
        Inherits Global.System.Data.DataRow
        
        Private tableExtendedAttribute As ExtendedAttributeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExtendedAttribute = CType(Me.Table,ExtendedAttributeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldID() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.FieldIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldID' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.FieldIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldName() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.FieldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldName' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.FieldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CFType() As Long
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.CFTypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CFType' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.CFTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Guid() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.GuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Guid' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.GuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ElemType() As Long
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.ElemTypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ElemType' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.ElemTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxMultiValues() As Long
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.MaxMultiValuesColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxMultiValues' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.MaxMultiValuesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.UserDefColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.UserDefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Alias() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute._AliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Alias' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute._AliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SecondaryPID() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.SecondaryPIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SecondaryPID' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.SecondaryPIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoRollDown() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.AutoRollDownColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoRollDown' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.AutoRollDownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.DefaultGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultGuid' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.DefaultGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ltuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.LtuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ltuid' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.LtuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PhoneticAlias() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.PhoneticAliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PhoneticAlias' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.PhoneticAliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RollupType() As Long
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.RollupTypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RollupType' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.RollupTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalculationType() As Long
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.CalculationTypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CalculationType' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.CalculationTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Formula() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.FormulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Formula' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.FormulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RestrictValues() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.RestrictValuesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RestrictValues' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.RestrictValuesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValuelistSortOrder() As Long
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.ValuelistSortOrderColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValuelistSortOrder' in table 'ExtendedAttribute' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.ValuelistSortOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AppendNewValues() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.AppendNewValuesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AppendNewValues' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.AppendNewValuesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Default() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute._DefaultColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Default' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute._DefaultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedAttribute_Id() As Integer
            Get
                Return CType(Me(Me.tableExtendedAttribute.ExtendedAttribute_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableExtendedAttribute.ExtendedAttribute_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedAttributes_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.ExtendedAttributes_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedAttributes_Id' in table 'ExtendedAttribute' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.ExtendedAttributes_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Task_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.Task_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Task_Id' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.Task_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resource_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.Resource_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Resource_Id' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.Resource_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Assignment_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExtendedAttribute.Assignment_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Assignment_Id' in table 'ExtendedAttribute' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedAttribute.Assignment_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedAttributesRow() As ExtendedAttributesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ExtendedAttributes_ExtendedAttribute")),ExtendedAttributesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ExtendedAttributes_ExtendedAttribute"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaskRow() As TaskRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Task_ExtendedAttribute")),TaskRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Task_ExtendedAttribute"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceRow() As ResourceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Resource_ExtendedAttribute")),ResourceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Resource_ExtendedAttribute"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssignmentRow() As AssignmentRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Assignment_ExtendedAttribute")),AssignmentRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Assignment_ExtendedAttribute"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldIDNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.FieldIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldIDNull()
            Me(Me.tableExtendedAttribute.FieldIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldNameNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.FieldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldNameNull()
            Me(Me.tableExtendedAttribute.FieldNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCFTypeNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.CFTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCFTypeNull()
            Me(Me.tableExtendedAttribute.CFTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGuidNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.GuidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGuidNull()
            Me(Me.tableExtendedAttribute.GuidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsElemTypeNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.ElemTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetElemTypeNull()
            Me(Me.tableExtendedAttribute.ElemTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxMultiValuesNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.MaxMultiValuesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxMultiValuesNull()
            Me(Me.tableExtendedAttribute.MaxMultiValuesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDefNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.UserDefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDefNull()
            Me(Me.tableExtendedAttribute.UserDefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_AliasNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute._AliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_AliasNull()
            Me(Me.tableExtendedAttribute._AliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSecondaryPIDNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.SecondaryPIDColumn)
        End Function
        
    End Class
    
End Class
