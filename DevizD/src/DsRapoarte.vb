' Defines strongly typed report tables nested in the DSRapoarte dataset, each a TypedTableBase
' subclass whose rows are typed row objects. A table keeps its DataColumn objects in private
' fields and exposes them through read-only ...Column properties. InitClass fills those fields by
' creating the columns; InitVars fills them by finding existing columns by name after cloning or
' deserialization. Rows come from NewRow through NewRowFromBuilder, get their values by ItemArray
' in the exact column order InitClass creates, and then enter Rows, where the base change
' notifications are forwarded as typed events. GetTypedTableSchema describes a table for XML
' serialization and adds the dataset's schema to the caller's schema set unless a matching copy is
' already there.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Tabel_DO2008DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_DO2008Row)
        
        ''' <summary>
        ''' Makes a table that copies another table's name and settings but no columns or rows. It
        ''' does not call InitVars, so the column properties stay Nothing until InitVars runs on a
        ''' table that holds the columns. The argument must belong to a DataSet, because each check
        ''' below reads table.DataSet and throws a NullReferenceException when that is Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the source
            ' dataset's value. When they match, the new table keeps its unset default and so
            ' follows whatever dataset it later joins instead of pinning the value.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString name, so two separate CultureInfo instances
            ' for the same culture, for example both named en-US, count as equal and nothing is
            ' copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Under Option Compare Text this <> is a case-insensitive text comparison, so
            ' namespaces that differ only in letter case count as equal and are not copied; the
            ' locale names above are compared the same way.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without any comparison, unlike the three
            ' settings above.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores columns and rows from info. InitVars must follow so that
        ''' the column fields point at those restored columns rather than staying Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each ...Column property returns the field set by InitClass or InitVars. A caller gets
        ''' Nothing when the table was built by the Friend constructor and InitVars has not yet run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AutoNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codParinteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodParinte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codStructuraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodStructura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codDevizGeneralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodDevizGeneral
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codEchipamentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodEchipament
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NrCrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNrCrt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantitateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareLeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareLei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareEuroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareEuro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TVALeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTVALei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareLeiCuTVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareLeiCuTVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareEuroCuTVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareEuroCuTVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IncludeInTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncludeInTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SurpressedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurpressed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareMonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TVAMonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTVAMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareMonedaCuTVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareMonedaCuTVA
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted that are not yet accepted.
        ''' Browsable(false) hides the property from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast holds for rows this table created, because NewRowFromBuilder makes every row a
        ''' Tabel_DO2008Row. An index outside 0 to Count - 1 throws from the Rows indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tabel_DO2008Row
            Get
                Return CType(Me.Rows(index),Tabel_DO2008Row)
            End Get
        End Property
        
        ''' <summary>
        ''' Attaches a row made by NewTabel_DO2008Row. Rows.Add throws for Nothing or for a row that
        ''' already belongs to a table, and a successful add raises the changing and changed
        ''' notifications forwarded below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTabel_DO2008Row(ByVal row As Tabel_DO2008Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call, then returns it so the caller can read the
        ''' AutoNr it received. There is no AutoNr parameter, because that value comes from the
        ''' column's auto-increment counter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTabel_DO2008Row( _
                    ByVal Tip As String,  _
                    ByVal codParinte As Long,  _
                    ByVal codStructura As Long,  _
                    ByVal codDevizGeneral As Long,  _
                    ByVal codEchipament As Long,  _
                    ByVal NrCrt As String,  _
                    ByVal Denumire As String,  _
                    ByVal UM As String,  _
                    ByVal Cantitate As Decimal,  _
                    ByVal ValoareLei As Decimal,  _
                    ByVal ValoareEuro As Decimal,  _
                    ByVal TVALei As Decimal,  _
                    ByVal ValoareLeiCuTVA As Decimal,  _
                    ByVal ValoareEuroCuTVA As Decimal,  _
                    ByVal IncludeInTotal As Boolean,  _
                    ByVal Stil As String,  _
                    ByVal Surpressed As Boolean,  _
                    ByVal ValoareMoneda As Decimal,  _
                    ByVal TVAMoneda As Decimal,  _
                    ByVal ValoareMonedaCuTVA As Decimal) As Tabel_DO2008Row
            Dim rowTabel_DO2008Row As Tabel_DO2008Row = CType(Me.NewRow,Tabel_DO2008Row)
            ' Values must follow the column order created in InitClass, 21 in all, since ItemArray
            ' assigns by position. The leading Nothing stands for AutoNr: ItemArray skips Nothing
            ' entries, so the auto-increment value NewRow already stored stays. With the default
            ' seed 0 and step 1, three successive rows built here get 0, 1 and 2. A string
            ' argument passed as Nothing is skipped the same way and leaves DBNull in its column.
            Dim columnValuesArray() As Object = New Object() {Nothing, Tip, codParinte, codStructura, codDevizGeneral, codEchipament, NrCrt, Denumire, UM, Cantitate, ValoareLei, ValoareEuro, TVALei, ValoareLeiCuTVA, ValoareEuroCuTVA, IncludeInTotal, Stil, Surpressed, ValoareMoneda, TVAMoneda, ValoareMonedaCuTVA}
            ' Assigning ItemArray converts each value to its column's type and throws if one does
            ' not convert. The row is still detached at this point, so such a failure leaves the
            ' table unchanged.
            rowTabel_DO2008Row.ItemArray = columnValuesArray
            ' Adding raises RowChanging and RowChanged with the Add action, which reach the typed
            ' events through the overrides below. The row starts in the Added state.
            Me.Rows.Add(rowTabel_DO2008Row)
            Return rowTabel_DO2008Row
        End Function
        
        ''' <summary>
        ''' MyBase.Clone copies the schema but no rows into a new instance obtained from
        ''' CreateInstance, which is why the cast to Tabel_DO2008DataTable holds. InitVars then
        ''' binds the clone's fields, by name, to the columns the clone itself holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tabel_DO2008DataTable = CType(MyBase.Clone,Tabel_DO2008DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone and Copy call this to create the empty instance, so they produce this
            ' table class rather than a plain DataTable; the cast in Clone depends on it.
            Return New Tabel_DO2008DataTable()
        End Function
        
        ''' <summary>
        ''' Looks up each column by name in the existing Columns collection, for tables whose
        ''' columns were made elsewhere, such as by Clone or deserialization. A name that is not
        ''' found leaves Nothing in its field instead of raising an error, and the failure then
        ''' appears only where that ...Column property is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columncodParinte = MyBase.Columns("codParinte")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columncodDevizGeneral = MyBase.Columns("codDevizGeneral")
            Me.columncodEchipament = MyBase.Columns("codEchipament")
            Me.columnNrCrt = MyBase.Columns("NrCrt")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnValoareLei = MyBase.Columns("ValoareLei")
            Me.columnValoareEuro = MyBase.Columns("ValoareEuro")
            Me.columnTVALei = MyBase.Columns("TVALei")
            Me.columnValoareLeiCuTVA = MyBase.Columns("ValoareLeiCuTVA")
            Me.columnValoareEuroCuTVA = MyBase.Columns("ValoareEuroCuTVA")
            Me.columnIncludeInTotal = MyBase.Columns("IncludeInTotal")
            Me.columnStil = MyBase.Columns("Stil")
            Me.columnSurpressed = MyBase.Columns("Surpressed")
            Me.columnValoareMoneda = MyBase.Columns("ValoareMoneda")
            Me.columnTVAMoneda = MyBase.Columns("TVAMoneda")
            Me.columnValoareMonedaCuTVA = MyBase.Columns("ValoareMonedaCuTVA")
        End Sub
        
        ''' <summary>
        ''' Creates the 21 columns in the fixed order that AddTabel_DO2008Row's value array relies
        ''' on. AutoNr and the four cod... keys are Long; Tip, NrCrt, Denumire, UM and Stil are
        ''' String; the two flags are Boolean; quantities and amounts are Decimal.
        ''' MappingType.Element writes each column as a child element in XML, and the Nothing
        ''' expression makes each a stored column, not a computed one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAutoNr = New Global.System.Data.DataColumn("AutoNr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNr)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columncodParinte = New Global.System.Data.DataColumn("codParinte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodParinte)
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columncodDevizGeneral = New Global.System.Data.DataColumn("codDevizGeneral", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDevizGeneral)
            Me.columncodEchipament = New Global.System.Data.DataColumn("codEchipament", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodEchipament)
            Me.columnNrCrt = New Global.System.Data.DataColumn("NrCrt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrCrt)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnValoareLei = New Global.System.Data.DataColumn("ValoareLei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareLei)
            Me.columnValoareEuro = New Global.System.Data.DataColumn("ValoareEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEuro)
            Me.columnTVALei = New Global.System.Data.DataColumn("TVALei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVALei)
            Me.columnValoareLeiCuTVA = New Global.System.Data.DataColumn("ValoareLeiCuTVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareLeiCuTVA)
            Me.columnValoareEuroCuTVA = New Global.System.Data.DataColumn("ValoareEuroCuTVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEuroCuTVA)
            Me.columnIncludeInTotal = New Global.System.Data.DataColumn("IncludeInTotal", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeInTotal)
            Me.columnStil = New Global.System.Data.DataColumn("Stil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStil)
            Me.columnSurpressed = New Global.System.Data.DataColumn("Surpressed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurpressed)
            Me.columnValoareMoneda = New Global.System.Data.DataColumn("ValoareMoneda", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMoneda)
            Me.columnTVAMoneda = New Global.System.Data.DataColumn("TVAMoneda", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVAMoneda)
            Me.columnValoareMonedaCuTVA = New Global.System.Data.DataColumn("ValoareMonedaCuTVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMonedaCuTVA)
            ' AutoNr numbers rows itself and may not be DBNull. Because NewRow fills it from the
            ' counter, rows built through this class meet the non-null rule without the caller
            ' setting it. The default seed of 0 and step of 1 remain in effect.
            Me.columnAutoNr.AutoIncrement = true
            Me.columnAutoNr.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTabel_DO2008Row() As Tabel_DO2008Row
            ' Returns a detached row holding default values and the next AutoNr. The row is not in
            ' Rows until it is passed to AddTabel_DO2008Row, and discarding it still uses up that
            ' AutoNr value.
            Return CType(Me.NewRow,Tabel_DO2008Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base NewRow calls this for every row it creates, which makes the casts to
            ' Tabel_DO2008Row elsewhere in this class valid.
            Return New Tabel_DO2008Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Lets the base class create arrays of the typed row class whenever it returns row
            ' arrays, such as Select results.
            Return GetType(Tabel_DO2008Row)
        End Function
        
        ''' <summary>
        ''' Forwards each applied change as the typed event. The base notification runs first, so
        ''' untyped RowChanged handlers see the change before typed handlers do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The typed event is raised only when its backing delegate has subscribers, so no
            ' event-args object is built for a change nobody listens to.
            If (Not (Me.Tabel_DO2008RowChangedEvent) Is Nothing) Then
                RaiseEvent Tabel_DO2008RowChanged(Me, New Tabel_DO2008RowChangeEvent(CType(e.Row,Tabel_DO2008Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before a change is applied. As with the untyped RowChanging event, a typed handler
        ''' that throws stops the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Tabel_DO2008RowChangingEvent) Is Nothing) Then
                RaiseEvent Tabel_DO2008RowChanging(Me, New Tabel_DO2008RowChangeEvent(CType(e.Row,Tabel_DO2008Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs after a row is marked Deleted. Reading e.Row's current values then throws, and only
        ''' an Original version, where one exists, can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Tabel_DO2008RowDeletedEvent) Is Nothing) Then
                RaiseEvent Tabel_DO2008RowDeleted(Me, New Tabel_DO2008RowChangeEvent(CType(e.Row,Tabel_DO2008Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before the delete, while the row's current values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Tabel_DO2008RowDeletingEvent) Is Nothing) Then
                RaiseEvent Tabel_DO2008RowDeleting(Me, New Tabel_DO2008RowChangeEvent(CType(e.Row,Tabel_DO2008Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove drops the row at once, as Delete followed by AcceptChanges would, so no
        ''' Deleted row remains for a later update to pick up. Passing a row that is not in this
        ''' table throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTabel_DO2008Row(ByVal row As Tabel_DO2008Row)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds this table's XML schema type: a sequence of XML Schema elements followed by one
        ''' DiffGram element, with fixed namespace and tableTypeName attributes. As a side effect it
        ''' adds the DSRapoarte schema to xs. The add is skipped when xs already holds a schema for
        ''' that target namespace that the comparison below treats as equal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSRapoarte = New DSRapoarte()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Zero to unbounded elements from the XML Schema namespace, since Decimal.MaxValue
            ' stands for unbounded here; Lax validates them only where a declaration is available.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' One element from the DiffGram namespace: MinOccurs is 1 and MaxOccurs keeps its
            ' default of 1.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed attributes tie the type to the dataset's namespace and to the class name
            ' Tabel_DO2008DataTable.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Tabel_DO2008DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' ds supplies both the namespace used above and this schema. The check that follows
            ' keeps a second equal copy of the schema out of xs.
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
                        ' s2 is reused for each candidate schema, so it is truncated first.
                        ' Otherwise bytes from the previous candidate would remain and the lengths
                        ' could not match.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths serve as a cheap first filter: outputs of 1200 and 1180 bytes
                        ' skip the byte loop and move on to the next schema in that namespace.
                        ' Write left both streams at their end, so their positions are reset
                        ' before reading.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads one byte from each stream per pass and stops at the first
                            ' differing pair or when s1 is exhausted; s1 standing at its end then
                            ' counts as a match. With two identical 1200-byte outputs the loop
                            ' makes 1200 passes and ends at Position 1200.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' Returning inside Try still runs Finally, so both streams are
                                ' closed and dsSchema is not added to xs.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closes both memory streams on every exit, including the early return and any
                    ' exception thrown while writing a schema.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the target namespace or none passed the
            ' comparison; the dataset schema is then added.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Tabel_F2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_F2Row)
        
        ''' <summary>
        ''' Column fields for Tabel_F2, returned by the properties below. Beside names shared with
        ''' Tabel_DO2008, they include NrCap and have no UM, Cantitate, TVAMoneda or ...CuTVA
        ''' columns.
        ''' </summary>
        Private columnAutoNr As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columncodParinte As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columncodDevizGeneral As Global.System.Data.DataColumn
        
        Private columncodEchipament As Global.System.Data.DataColumn
        
        Private columnNrCrt As Global.System.Data.DataColumn
        
        Private columnNrCap As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnValoareLei As Global.System.Data.DataColumn
        
        Private columnValoareEuro As Global.System.Data.DataColumn
        
        Private columnTVALei As Global.System.Data.DataColumn
        
        Private columnIncludeInTotal As Global.System.Data.DataColumn
        
        Private columnStil As Global.System.Data.DataColumn
        
        Private columnSurpressed As Global.System.Data.DataColumn
        
        Private columnValoareMoneda As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates a standalone Tabel_F2 table. TableName is set first, and BeginInit and EndInit
        ''' bracket InitClass so that column setup takes place within the table's initialization
        ''' phase.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Tabel_F2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Follows the same copy rules as the Tabel_DO2008 constructor above: only differing
        ''' settings are copied, no columns, no InitVars, and the source table must belong to a
        ''' DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        ''' <summary>
        ''' The base constructor restores the table from info before InitVars runs, so the column
        ''' fields are set only once the restored columns exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' These properties return the fields declared above. They stay Nothing until the table's
        ''' columns have been bound, as in a table made by the Friend constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AutoNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codParinteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodParinte
            End Get
        End Property
        
    End Class
    
End Class
