Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404041() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404041Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404041' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404041Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404042() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404042Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404042' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404042Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404043() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404043Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404043' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404043Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404044() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404044Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404044' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404044Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404045() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404045Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404045' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404045Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404046() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404046Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404046' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404046Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404047() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404047Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404047' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404047Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404048() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404048Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404048' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404048Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404049() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404049Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404049' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404049Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40404a() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40404aColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40404a' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40404aColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40404b() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40404bColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40404b' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40404bColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40404c() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40404cColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40404c' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40404cColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40404d() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40404dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40404d' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40404dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40404e() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40404eColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40404e' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40404eColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40404f() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40404fColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40404f' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40404fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404050() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404050Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404050' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404050Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404051() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404051Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404051' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404051Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404052() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404052Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404052' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404052Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404053() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404053Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404053' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404053Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404054() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404054Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404054' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404054Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404055() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404055Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404055' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404055Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404056() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404056Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404056' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404056Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404057() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404057Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404057' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404057Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404058() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404058Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404058' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404058Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404059() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404059Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404059' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404059Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40405a() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40405aColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40405a' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40405aColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40405b() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40405bColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40405b' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40405bColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40405c() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40405cColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40405c' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40405cColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40405d() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40405dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40405d' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40405dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40405e() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40405eColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40405e' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40405eColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40405f() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40405fColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40405f' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40405fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404060() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404060Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404060' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404060Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404061() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404061Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404061' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404061Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404062() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404062Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404062' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404062Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404063() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404063Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404063' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404063Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404064() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404064Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404064' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404064Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404065() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404065Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404065' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404065Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404066() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404066Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404066' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404066Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404067() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404067Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404067' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404067Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404068() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404068Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404068' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404068Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404069() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404069Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404069' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404069Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40406a() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40406aColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40406a' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40406aColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40406b() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40406bColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40406b' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40406bColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40406c() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40406cColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40406c' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40406cColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40406d() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40406dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40406d' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40406dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40406e() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40406eColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40406e' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40406eColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40406f() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f40406fColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40406f' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f40406fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404070() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableAssignment.f404070Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404070' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableAssignment.f404070Column) = value
            End Set
        End Property
        
    End Class
    
End Class
