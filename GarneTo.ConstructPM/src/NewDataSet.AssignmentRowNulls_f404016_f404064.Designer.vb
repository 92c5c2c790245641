Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404016Null()
            Me(Me.tableAssignment.f404016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404017Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404017Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404017Null()
            Me(Me.tableAssignment.f404017Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404018Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404018Null()
            Me(Me.tableAssignment.f404018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404019Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404019Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404019Null()
            Me(Me.tableAssignment.f404019Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40401aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40401aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40401aNull()
            Me(Me.tableAssignment.f40401aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40401bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40401bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40401bNull()
            Me(Me.tableAssignment.f40401bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40401cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40401cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40401cNull()
            Me(Me.tableAssignment.f40401cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40401dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40401dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40401dNull()
            Me(Me.tableAssignment.f40401dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40401eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40401eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40401eNull()
            Me(Me.tableAssignment.f40401eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40401fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40401fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40401fNull()
            Me(Me.tableAssignment.f40401fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404020Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404020Null()
            Me(Me.tableAssignment.f404020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404021Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404021Null()
            Me(Me.tableAssignment.f404021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404022Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404022Null()
            Me(Me.tableAssignment.f404022Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404023Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404023Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404023Null()
            Me(Me.tableAssignment.f404023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404024Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404024Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404024Null()
            Me(Me.tableAssignment.f404024Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404025Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404025Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404025Null()
            Me(Me.tableAssignment.f404025Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404026Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404026Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404026Null()
            Me(Me.tableAssignment.f404026Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404027Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404027Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404027Null()
            Me(Me.tableAssignment.f404027Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404028Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404028Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404028Null()
            Me(Me.tableAssignment.f404028Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404029Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404029Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404029Null()
            Me(Me.tableAssignment.f404029Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40402aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40402aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40402aNull()
            Me(Me.tableAssignment.f40402aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40402bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40402bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40402bNull()
            Me(Me.tableAssignment.f40402bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40402cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40402cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40402cNull()
            Me(Me.tableAssignment.f40402cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40402dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40402dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40402dNull()
            Me(Me.tableAssignment.f40402dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40402eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40402eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40402eNull()
            Me(Me.tableAssignment.f40402eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40402fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40402fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40402fNull()
            Me(Me.tableAssignment.f40402fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404030Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404030Null()
            Me(Me.tableAssignment.f404030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404031Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404031Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404031Null()
            Me(Me.tableAssignment.f404031Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404032Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404032Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404032Null()
            Me(Me.tableAssignment.f404032Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404033Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404033Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404033Null()
            Me(Me.tableAssignment.f404033Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404034Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404034Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404034Null()
            Me(Me.tableAssignment.f404034Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404035Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404035Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404035Null()
            Me(Me.tableAssignment.f404035Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404036Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404036Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404036Null()
            Me(Me.tableAssignment.f404036Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404037Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404037Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404037Null()
            Me(Me.tableAssignment.f404037Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404038Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404038Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404038Null()
            Me(Me.tableAssignment.f404038Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404039Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404039Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404039Null()
            Me(Me.tableAssignment.f404039Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40403aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40403aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40403aNull()
            Me(Me.tableAssignment.f40403aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40403bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40403bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40403bNull()
            Me(Me.tableAssignment.f40403bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40403cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40403cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40403cNull()
            Me(Me.tableAssignment.f40403cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40403dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40403dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40403dNull()
            Me(Me.tableAssignment.f40403dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40403eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40403eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40403eNull()
            Me(Me.tableAssignment.f40403eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40403fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40403fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40403fNull()
            Me(Me.tableAssignment.f40403fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404040Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404040Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404040Null()
            Me(Me.tableAssignment.f404040Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404041Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404041Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404041Null()
            Me(Me.tableAssignment.f404041Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404042Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404042Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404042Null()
            Me(Me.tableAssignment.f404042Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404043Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404043Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404043Null()
            Me(Me.tableAssignment.f404043Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404044Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404044Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404044Null()
            Me(Me.tableAssignment.f404044Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404045Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404045Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404045Null()
            Me(Me.tableAssignment.f404045Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404046Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404046Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404046Null()
            Me(Me.tableAssignment.f404046Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404047Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404047Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404047Null()
            Me(Me.tableAssignment.f404047Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404048Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404048Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404048Null()
            Me(Me.tableAssignment.f404048Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404049Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404049Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404049Null()
            Me(Me.tableAssignment.f404049Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40404aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40404aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40404aNull()
            Me(Me.tableAssignment.f40404aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40404bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40404bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40404bNull()
            Me(Me.tableAssignment.f40404bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40404cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40404cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40404cNull()
            Me(Me.tableAssignment.f40404cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40404dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40404dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40404dNull()
            Me(Me.tableAssignment.f40404dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40404eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40404eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40404eNull()
            Me(Me.tableAssignment.f40404eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40404fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40404fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40404fNull()
            Me(Me.tableAssignment.f40404fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404050Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404050Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404050Null()
            Me(Me.tableAssignment.f404050Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404051Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404051Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404051Null()
            Me(Me.tableAssignment.f404051Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404052Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404052Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404052Null()
            Me(Me.tableAssignment.f404052Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404053Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404053Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404053Null()
            Me(Me.tableAssignment.f404053Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404054Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404054Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404054Null()
            Me(Me.tableAssignment.f404054Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404055Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404055Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404055Null()
            Me(Me.tableAssignment.f404055Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404056Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404056Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404056Null()
            Me(Me.tableAssignment.f404056Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404057Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404057Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404057Null()
            Me(Me.tableAssignment.f404057Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404058Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404058Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404058Null()
            Me(Me.tableAssignment.f404058Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404059Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404059Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404059Null()
            Me(Me.tableAssignment.f404059Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40405aNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40405aColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40405aNull()
            Me(Me.tableAssignment.f40405aColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40405bNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40405bColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40405bNull()
            Me(Me.tableAssignment.f40405bColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40405cNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40405cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40405cNull()
            Me(Me.tableAssignment.f40405cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40405dNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40405dColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40405dNull()
            Me(Me.tableAssignment.f40405dColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40405eNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40405eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40405eNull()
            Me(Me.tableAssignment.f40405eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf40405fNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.f40405fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf40405fNull()
            Me(Me.tableAssignment.f40405fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404060Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404060Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404060Null()
            Me(Me.tableAssignment.f404060Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404061Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404061Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404061Null()
            Me(Me.tableAssignment.f404061Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404062Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404062Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404062Null()
            Me(Me.tableAssignment.f404062Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404063Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404063Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf404063Null()
            Me(Me.tableAssignment.f404063Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf404064Null() As Boolean
            Return Me.IsNull(Me.tableAssignment.f404064Column)
        End Function
        
    End Class
    
End Class
