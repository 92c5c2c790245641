Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tmpJoinLinkRecapitulatiiIndiciDataTable
        Inherits Global.System.Data.TypedTableBase(Of tmpJoinLinkRecapitulatiiIndiciRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareMaterialeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareMateriale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareManoperaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareManopera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareUtilajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareUtilaj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareRecapMaterialeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareRecapMateriale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareRecapMaterialeGrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareRecapMaterialeGr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareRecapManoperaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareRecapManopera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareRecapManoperaOreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareRecapManoperaOre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareRecapUtilajeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareRecapUtilaje
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareRecapTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareRecapTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareRecapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareRecap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GreutateMaterialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutateMaterial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OreManoperaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreManopera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireRecapitulatieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireRecapitulatie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GreutateSantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutateSantier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tmpJoinLinkRecapitulatiiIndiciRow
            Get
                Return CType(Me.Rows(index),tmpJoinLinkRecapitulatiiIndiciRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtmpJoinLinkRecapitulatiiIndiciRow(ByVal row As tmpJoinLinkRecapitulatiiIndiciRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtmpJoinLinkRecapitulatiiIndiciRow(ByVal codDecont As Long, ByVal codDeviz As Long, ByVal CodRecapitulatie As Long, ByVal Pozitie As String, ByVal PozitieAfisare As String, ByVal CodIndice As Long, ByVal Tip As String, ByVal Aplicat As String, ByVal Denumire As String, ByVal Valoare As Decimal, ByVal TipValoare As String, ByVal IndDirMat As Decimal, ByVal IndDirMan As Decimal, ByVal IndDirUti As Decimal, ByVal IndDirTr As Decimal, ByVal CheltIndir As Decimal, ByVal Profit As Decimal, ByVal TVA As Decimal, ByVal ValoareMateriale As Decimal, ByVal ValoareManopera As Decimal, ByVal ValoareUtilaj As Decimal, ByVal ValoareTransport As Decimal, ByVal ValoareRecapMateriale As Decimal, ByVal ValoareRecapMaterialeGr As Decimal, ByVal ValoareRecapManopera As Decimal, ByVal ValoareRecapManoperaOre As Decimal, ByVal ValoareRecapUtilaje As Decimal, ByVal ValoareRecapTransport As Decimal, ByVal ValoareRecap As Decimal, ByVal GreutateMaterial As Decimal, ByVal OreManopera As Decimal, ByVal DenumireRecapitulatie As String, ByVal GreutateSantier As Decimal) As tmpJoinLinkRecapitulatiiIndiciRow
            Dim rowtmpJoinLinkRecapitulatiiIndiciRow As tmpJoinLinkRecapitulatiiIndiciRow = CType(Me.NewRow,tmpJoinLinkRecapitulatiiIndiciRow)
            Dim columnValuesArray() As Object = New Object() {codDecont, codDeviz, CodRecapitulatie, Pozitie, PozitieAfisare, CodIndice, Tip, Aplicat, Denumire, Valoare, TipValoare, IndDirMat, IndDirMan, IndDirUti, IndDirTr, CheltIndir, Profit, TVA, ValoareMateriale, ValoareManopera, ValoareUtilaj, ValoareTransport, ValoareRecapMateriale, ValoareRecapMaterialeGr, ValoareRecapManopera, ValoareRecapManoperaOre, ValoareRecapUtilaje, ValoareRecapTransport, ValoareRecap, GreutateMaterial, OreManopera, DenumireRecapitulatie, GreutateSantier}
            rowtmpJoinLinkRecapitulatiiIndiciRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtmpJoinLinkRecapitulatiiIndiciRow)
            Return rowtmpJoinLinkRecapitulatiiIndiciRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tmpJoinLinkRecapitulatiiIndiciDataTable = CType(MyBase.Clone,tmpJoinLinkRecapitulatiiIndiciDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tmpJoinLinkRecapitulatiiIndiciDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodDecont = MyBase.Columns("codDecont")
            Me.columncodDeviz = MyBase.Columns("codDeviz")
            Me.columnCodRecapitulatie = MyBase.Columns("CodRecapitulatie")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnPozitieAfisare = MyBase.Columns("PozitieAfisare")
            Me.columnCodIndice = MyBase.Columns("CodIndice")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnAplicat = MyBase.Columns("Aplicat")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnValoare = MyBase.Columns("Valoare")
            Me.columnTipValoare = MyBase.Columns("TipValoare")
            Me.columnIndDirMat = MyBase.Columns("IndDirMat")
            Me.columnIndDirMan = MyBase.Columns("IndDirMan")
            Me.columnIndDirUti = MyBase.Columns("IndDirUti")
            Me.columnIndDirTr = MyBase.Columns("IndDirTr")
            Me.columnCheltIndir = MyBase.Columns("CheltIndir")
            Me.columnProfit = MyBase.Columns("Profit")
            Me.columnTVA = MyBase.Columns("TVA")
            Me.columnValoareMateriale = MyBase.Columns("ValoareMateriale")
            Me.columnValoareManopera = MyBase.Columns("ValoareManopera")
            Me.columnValoareUtilaj = MyBase.Columns("ValoareUtilaj")
            Me.columnValoareTransport = MyBase.Columns("ValoareTransport")
            Me.columnValoareRecapMateriale = MyBase.Columns("ValoareRecapMateriale")
            Me.columnValoareRecapMaterialeGr = MyBase.Columns("ValoareRecapMaterialeGr")
            Me.columnValoareRecapManopera = MyBase.Columns("ValoareRecapManopera")
            Me.columnValoareRecapManoperaOre = MyBase.Columns("ValoareRecapManoperaOre")
            Me.columnValoareRecapUtilaje = MyBase.Columns("ValoareRecapUtilaje")
            Me.columnValoareRecapTransport = MyBase.Columns("ValoareRecapTransport")
            Me.columnValoareRecap = MyBase.Columns("ValoareRecap")
            Me.columnGreutateMaterial = MyBase.Columns("GreutateMaterial")
            Me.columnOreManopera = MyBase.Columns("OreManopera")
            Me.columnDenumireRecapitulatie = MyBase.Columns("DenumireRecapitulatie")
            Me.columnGreutateSantier = MyBase.Columns("GreutateSantier")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodDecont = New Global.System.Data.DataColumn("codDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDecont)
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columnCodRecapitulatie = New Global.System.Data.DataColumn("CodRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodRecapitulatie)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnPozitieAfisare = New Global.System.Data.DataColumn("PozitieAfisare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieAfisare)
            Me.columnCodIndice = New Global.System.Data.DataColumn("CodIndice", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodIndice)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnAplicat = New Global.System.Data.DataColumn("Aplicat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicat)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnTipValoare = New Global.System.Data.DataColumn("TipValoare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipValoare)
            Me.columnIndDirMat = New Global.System.Data.DataColumn("IndDirMat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirMat)
            Me.columnIndDirMan = New Global.System.Data.DataColumn("IndDirMan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirMan)
            Me.columnIndDirUti = New Global.System.Data.DataColumn("IndDirUti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirUti)
            Me.columnIndDirTr = New Global.System.Data.DataColumn("IndDirTr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirTr)
            Me.columnCheltIndir = New Global.System.Data.DataColumn("CheltIndir", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltIndir)
            Me.columnProfit = New Global.System.Data.DataColumn("Profit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfit)
            Me.columnTVA = New Global.System.Data.DataColumn("TVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVA)
            Me.columnValoareMateriale = New Global.System.Data.DataColumn("ValoareMateriale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMateriale)
            Me.columnValoareManopera = New Global.System.Data.DataColumn("ValoareManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareManopera)
            Me.columnValoareUtilaj = New Global.System.Data.DataColumn("ValoareUtilaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareUtilaj)
            Me.columnValoareTransport = New Global.System.Data.DataColumn("ValoareTransport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareTransport)
            Me.columnValoareRecapMateriale = New Global.System.Data.DataColumn("ValoareRecapMateriale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapMateriale)
            Me.columnValoareRecapMaterialeGr = New Global.System.Data.DataColumn("ValoareRecapMaterialeGr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapMaterialeGr)
            Me.columnValoareRecapManopera = New Global.System.Data.DataColumn("ValoareRecapManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapManopera)
            Me.columnValoareRecapManoperaOre = New Global.System.Data.DataColumn("ValoareRecapManoperaOre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapManoperaOre)
            Me.columnValoareRecapUtilaje = New Global.System.Data.DataColumn("ValoareRecapUtilaje", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapUtilaje)
            Me.columnValoareRecapTransport = New Global.System.Data.DataColumn("ValoareRecapTransport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapTransport)
            Me.columnValoareRecap = New Global.System.Data.DataColumn("ValoareRecap", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecap)
            Me.columnGreutateMaterial = New Global.System.Data.DataColumn("GreutateMaterial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateMaterial)
            Me.columnOreManopera = New Global.System.Data.DataColumn("OreManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreManopera)
            Me.columnDenumireRecapitulatie = New Global.System.Data.DataColumn("DenumireRecapitulatie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireRecapitulatie)
            Me.columnGreutateSantier = New Global.System.Data.DataColumn("GreutateSantier", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateSantier)
            Me.columnValoareRecapManopera.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtmpJoinLinkRecapitulatiiIndiciRow() As tmpJoinLinkRecapitulatiiIndiciRow
            Return CType(Me.NewRow,tmpJoinLinkRecapitulatiiIndiciRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tmpJoinLinkRecapitulatiiIndiciRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tmpJoinLinkRecapitulatiiIndiciRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tmpJoinLinkRecapitulatiiIndiciRowChanged(Me, New tmpJoinLinkRecapitulatiiIndiciRowChangeEvent(CType(e.Row,tmpJoinLinkRecapitulatiiIndiciRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tmpJoinLinkRecapitulatiiIndiciRowChanging(Me, New tmpJoinLinkRecapitulatiiIndiciRowChangeEvent(CType(e.Row,tmpJoinLinkRecapitulatiiIndiciRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tmpJoinLinkRecapitulatiiIndiciRowDeleted(Me, New tmpJoinLinkRecapitulatiiIndiciRowChangeEvent(CType(e.Row,tmpJoinLinkRecapitulatiiIndiciRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tmpJoinLinkRecapitulatiiIndiciRowDeleting(Me, New tmpJoinLinkRecapitulatiiIndiciRowChangeEvent(CType(e.Row,tmpJoinLinkRecapitulatiiIndiciRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetmpJoinLinkRecapitulatiiIndiciRow(ByVal row As tmpJoinLinkRecapitulatiiIndiciRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSRapoarte = New DSRapoarte()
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
            attribute2.FixedValue = "tmpJoinLinkRecapitulatiiIndiciDataTable"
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
    
End Class
