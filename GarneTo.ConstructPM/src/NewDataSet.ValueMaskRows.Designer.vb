Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OutlineCodeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceRow() As ResourceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Resource_OutlineCode")),ResourceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Resource_OutlineCode"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldIDNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.FieldIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldIDNull()
            Me(Me.tableOutlineCode.FieldIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldNameNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.FieldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldNameNull()
            Me(Me.tableOutlineCode.FieldNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_AliasNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode._AliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_AliasNull()
            Me(Me.tableOutlineCode._AliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhoneticAliasNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.PhoneticAliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhoneticAliasNull()
            Me(Me.tableOutlineCode.PhoneticAliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnterpriseNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.EnterpriseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnterpriseNull()
            Me(Me.tableOutlineCode.EnterpriseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnterpriseOutlineCodeAliasNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.EnterpriseOutlineCodeAliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnterpriseOutlineCodeAliasNull()
            Me(Me.tableOutlineCode.EnterpriseOutlineCodeAliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResourceSubstitutionEnabledNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.ResourceSubstitutionEnabledColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResourceSubstitutionEnabledNull()
            Me(Me.tableOutlineCode.ResourceSubstitutionEnabledColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeafOnlyNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.LeafOnlyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeafOnlyNull()
            Me(Me.tableOutlineCode.LeafOnlyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAllLevelsRequiredNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.AllLevelsRequiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAllLevelsRequiredNull()
            Me(Me.tableOutlineCode.AllLevelsRequiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOnlyTableValuesAllowedNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.OnlyTableValuesAllowedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOnlyTableValuesAllowedNull()
            Me(Me.tableOutlineCode.OnlyTableValuesAllowedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutlineCodes_IdNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.OutlineCodes_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutlineCodes_IdNull()
            Me(Me.tableOutlineCode.OutlineCodes_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTask_IdNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.Task_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTask_IdNull()
            Me(Me.tableOutlineCode.Task_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResource_IdNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCode.Resource_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResource_IdNull()
            Me(Me.tableOutlineCode.Resource_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetValuesRows() As ValuesRow()
            If (Me.Table.ChildRelations("OutlineCode_Values") Is Nothing) Then
                Return New ValuesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("OutlineCode_Values")),ValuesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMasksRows() As MasksRow()
            If (Me.Table.ChildRelations("OutlineCode_Masks") Is Nothing) Then
                Return New MasksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("OutlineCode_Masks")),MasksRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableValues As ValuesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableValues = CType(Me.Table,ValuesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Values_Id() As Integer
            Get
                Return CType(Me(Me.tableValues.Values_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableValues.Values_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlineCode_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableValues.OutlineCode_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutlineCode_Id' in table 'Values' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValues.OutlineCode_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlineCodeRow() As OutlineCodeRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("OutlineCode_Values")),OutlineCodeRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("OutlineCode_Values"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutlineCode_IdNull() As Boolean
            Return Me.IsNull(Me.tableValues.OutlineCode_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutlineCode_IdNull()
            Me(Me.tableValues.OutlineCode_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetValueRows() As ValueRow()
            If (Me.Table.ChildRelations("Values_Value") Is Nothing) Then
                Return New ValueRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Values_Value")),ValueRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ValueRow
        Inherits Global.System.Data.DataRow
        
        Private tableValue As ValueDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableValue = CType(Me.Table,ValueDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValueID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableValue.ValueIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueID' in table 'Value' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValue.ValueIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldGUID() As String
            Get
                Return CType(Me(Me.tableValue.FieldGUIDColumn),String)
            End Get
            Set
                Me(Me.tableValue.FieldGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Long
            Get
                Return CType(Me(Me.tableValue.TypeColumn),Long)
            End Get
            Set
                Me(Me.tableValue.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentValueID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableValue.ParentValueIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentValueID' in table 'Value' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValue.ParentValueIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableValue.ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'Value' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValue.ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableValue.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'Value' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValue.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Values_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableValue.Values_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Values_Id' in table 'Value' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValue.Values_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValueList_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableValue.ValueList_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueList_Id' in table 'Value' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValue.ValueList_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValuesRow() As ValuesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Values_Value")),ValuesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Values_Value"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValueListRow() As ValueListRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ValueList_Value")),ValueListRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ValueList_Value"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueIDNull() As Boolean
            Return Me.IsNull(Me.tableValue.ValueIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueIDNull()
            Me(Me.tableValue.ValueIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentValueIDNull() As Boolean
            Return Me.IsNull(Me.tableValue.ParentValueIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentValueIDNull()
            Me(Me.tableValue.ParentValueIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableValue.ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueNull()
            Me(Me.tableValue.ValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableValue.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableValue.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValues_IdNull() As Boolean
            Return Me.IsNull(Me.tableValue.Values_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValues_IdNull()
            Me(Me.tableValue.Values_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueList_IdNull() As Boolean
            Return Me.IsNull(Me.tableValue.ValueList_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueList_IdNull()
            Me(Me.tableValue.ValueList_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MasksRow
        Inherits Global.System.Data.DataRow
        
        Private tableMasks As MasksDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMasks = CType(Me.Table,MasksDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Masks_Id() As Integer
            Get
                Return CType(Me(Me.tableMasks.Masks_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableMasks.Masks_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlineCode_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMasks.OutlineCode_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutlineCode_Id' in table 'Masks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMasks.OutlineCode_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlineCodeRow() As OutlineCodeRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("OutlineCode_Masks")),OutlineCodeRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("OutlineCode_Masks"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutlineCode_IdNull() As Boolean
            Return Me.IsNull(Me.tableMasks.OutlineCode_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutlineCode_IdNull()
            Me(Me.tableMasks.OutlineCode_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMaskRows() As MaskRow()
            If (Me.Table.ChildRelations("Masks_Mask") Is Nothing) Then
                Return New MaskRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Masks_Mask")),MaskRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MaskRow
        Inherits Global.System.Data.DataRow
        
        Private tableMask As MaskDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMask = CType(Me.Table,MaskDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Level() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMask.LevelColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Level' in table 'Mask' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMask.LevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMask.TypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'Mask' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMask.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Length() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMask.LengthColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Length' in table 'Mask' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMask.LengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Separator() As String
            Get
                Try 
                    Return CType(Me(Me.tableMask.SeparatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Separator' in table 'Mask' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMask.SeparatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Masks_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMask.Masks_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Masks_Id' in table 'Mask' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMask.Masks_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MasksRow() As MasksRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Masks_Mask")),MasksRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Masks_Mask"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLevelNull() As Boolean
            Return Me.IsNull(Me.tableMask.LevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLevelNull()
            Me(Me.tableMask.LevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableMask.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableMask.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLengthNull() As Boolean
            Return Me.IsNull(Me.tableMask.LengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLengthNull()
            Me(Me.tableMask.LengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeparatorNull() As Boolean
            Return Me.IsNull(Me.tableMask.SeparatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeparatorNull()
            Me(Me.tableMask.SeparatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMasks_IdNull() As Boolean
            Return Me.IsNull(Me.tableMask.Masks_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMasks_IdNull()
            Me(Me.tableMask.Masks_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class WBSMasksRow
        Inherits Global.System.Data.DataRow
        
        Private tableWBSMasks As WBSMasksDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWBSMasks = CType(Me.Table,WBSMasksDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VerifyUniqueCodes() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWBSMasks.VerifyUniqueCodesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VerifyUniqueCodes' in table 'WBSMasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWBSMasks.VerifyUniqueCodesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GenerateCodes() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWBSMasks.GenerateCodesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenerateCodes' in table 'WBSMasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWBSMasks.GenerateCodesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableWBSMasks.PrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix' in table 'WBSMasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWBSMasks.PrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WBSMasks_Id() As Integer
            Get
                Return CType(Me(Me.tableWBSMasks.WBSMasks_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableWBSMasks.WBSMasks_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWBSMasks.Project_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Id' in table 'WBSMasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWBSMasks.Project_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectRow() As ProjectRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Project_WBSMasks")),ProjectRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Project_WBSMasks"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVerifyUniqueCodesNull() As Boolean
            Return Me.IsNull(Me.tableWBSMasks.VerifyUniqueCodesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVerifyUniqueCodesNull()
            Me(Me.tableWBSMasks.VerifyUniqueCodesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
