Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404064Null()
            Me(Me.tableAssignment.f404064Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404065Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404065Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404065Null()
            Me(Me.tableAssignment.f404065Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404066Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404066Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404066Null()
            Me(Me.tableAssignment.f404066Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404067Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404067Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404067Null()
            Me(Me.tableAssignment.f404067Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404068Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404068Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404068Null()
            Me(Me.tableAssignment.f404068Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404069Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404069Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404069Null()
            Me(Me.tableAssignment.f404069Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40406aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40406aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40406aNull()
            Me(Me.tableAssignment.f40406aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40406bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40406bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40406bNull()
            Me(Me.tableAssignment.f40406bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40406cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40406cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40406cNull()
            Me(Me.tableAssignment.f40406cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40406dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40406dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40406dNull()
            Me(Me.tableAssignment.f40406dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40406eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40406eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40406eNull()
            Me(Me.tableAssignment.f40406eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40406fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40406fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40406fNull()
            Me(Me.tableAssignment.f40406fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404070Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404070Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404070Null()
            Me(Me.tableAssignment.f404070Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404071Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404071Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404071Null()
            Me(Me.tableAssignment.f404071Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404072Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404072Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404072Null()
            Me(Me.tableAssignment.f404072Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404073Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404073Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404073Null()
            Me(Me.tableAssignment.f404073Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404074Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404074Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404074Null()
            Me(Me.tableAssignment.f404074Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404075Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404075Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404075Null()
            Me(Me.tableAssignment.f404075Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404076Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404076Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404076Null()
            Me(Me.tableAssignment.f404076Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404077Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404077Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404077Null()
            Me(Me.tableAssignment.f404077Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404078Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404078Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404078Null()
            Me(Me.tableAssignment.f404078Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404079Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404079Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404079Null()
            Me(Me.tableAssignment.f404079Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40407aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40407aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40407aNull()
            Me(Me.tableAssignment.f40407aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40407bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40407bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40407bNull()
            Me(Me.tableAssignment.f40407bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40407cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40407cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40407cNull()
            Me(Me.tableAssignment.f40407cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40407dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40407dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40407dNull()
            Me(Me.tableAssignment.f40407dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40407eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40407eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40407eNull()
            Me(Me.tableAssignment.f40407eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40407fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40407fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40407fNull()
            Me(Me.tableAssignment.f40407fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404080Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404080Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404080Null()
            Me(Me.tableAssignment.f404080Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404081Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404081Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404081Null()
            Me(Me.tableAssignment.f404081Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404082Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404082Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404082Null()
            Me(Me.tableAssignment.f404082Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404083Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404083Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404083Null()
            Me(Me.tableAssignment.f404083Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404084Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404084Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404084Null()
            Me(Me.tableAssignment.f404084Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404085Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404085Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404085Null()
            Me(Me.tableAssignment.f404085Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404086Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404086Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404086Null()
            Me(Me.tableAssignment.f404086Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404087Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404087Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404087Null()
            Me(Me.tableAssignment.f404087Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404088Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404088Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404088Null()
            Me(Me.tableAssignment.f404088Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404089Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404089Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404089Null()
            Me(Me.tableAssignment.f404089Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40408aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40408aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40408aNull()
            Me(Me.tableAssignment.f40408aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40408bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40408bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40408bNull()
            Me(Me.tableAssignment.f40408bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40408cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40408cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40408cNull()
            Me(Me.tableAssignment.f40408cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40408dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40408dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40408dNull()
            Me(Me.tableAssignment.f40408dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40408eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40408eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40408eNull()
            Me(Me.tableAssignment.f40408eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40408fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40408fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40408fNull()
            Me(Me.tableAssignment.f40408fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404090Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404090Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404090Null()
            Me(Me.tableAssignment.f404090Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404091Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404091Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404091Null()
            Me(Me.tableAssignment.f404091Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404092Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404092Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404092Null()
            Me(Me.tableAssignment.f404092Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404093Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404093Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404093Null()
            Me(Me.tableAssignment.f404093Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404094Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404094Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404094Null()
            Me(Me.tableAssignment.f404094Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404095Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404095Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404095Null()
            Me(Me.tableAssignment.f404095Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404096Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404096Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404096Null()
            Me(Me.tableAssignment.f404096Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404097Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404097Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404097Null()
            Me(Me.tableAssignment.f404097Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404098Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404098Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404098Null()
            Me(Me.tableAssignment.f404098Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404099Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404099Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404099Null()
            Me(Me.tableAssignment.f404099Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40409aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40409aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40409aNull()
            Me(Me.tableAssignment.f40409aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40409bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40409bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40409bNull()
            Me(Me.tableAssignment.f40409bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40409cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40409cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40409cNull()
            Me(Me.tableAssignment.f40409cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40409dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40409dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40409dNull()
            Me(Me.tableAssignment.f40409dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40409eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40409eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40409eNull()
            Me(Me.tableAssignment.f40409eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40409fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40409fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40409fNull()
            Me(Me.tableAssignment.f40409fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a0Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a0Null()
            Me(Me.tableAssignment.f4040a0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a1Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a1Null()
            Me(Me.tableAssignment.f4040a1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a2Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a2Null()
            Me(Me.tableAssignment.f4040a2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a3Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a3Null()
            Me(Me.tableAssignment.f4040a3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a4Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a4Null()
            Me(Me.tableAssignment.f4040a4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a5Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a5Null()
            Me(Me.tableAssignment.f4040a5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a6Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a6Null()
            Me(Me.tableAssignment.f4040a6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a7Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a7Null()
            Me(Me.tableAssignment.f4040a7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a8Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a8Null()
            Me(Me.tableAssignment.f4040a8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040a9Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040a9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040a9Null()
            Me(Me.tableAssignment.f4040a9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040aaNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040aaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040aaNull()
            Me(Me.tableAssignment.f4040aaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040abNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040abColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040abNull()
            Me(Me.tableAssignment.f4040abColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040acNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040acColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040acNull()
            Me(Me.tableAssignment.f4040acColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040adNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040adColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040adNull()
            Me(Me.tableAssignment.f4040adColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040aeNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040aeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040aeNull()
            Me(Me.tableAssignment.f4040aeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040afNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040afColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040afNull()
            Me(Me.tableAssignment.f4040afColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040b0Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040b0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040b0Null()
            Me(Me.tableAssignment.f4040b0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf4040b1Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f4040b1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf4040b1Null()
            Me(Me.tableAssignment.f4040b1Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
