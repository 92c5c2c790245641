Option Compare Text

<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategory("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsImportNormeDC"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsImportNormeDC
    Inherits Global.System.Data.DataSet
    
    Private tableIndicatoare As IndicatoareDataTable
    
    Private tableLink_ListaResurse_Material As Link_ListaResurse_MaterialDataTable
    
    Private tableLink_Variante_Material As Link_Variante_MaterialDataTable
    
    Private tableLink_Variante_Manopera As Link_Variante_ManoperaDataTable
    
    Private tableLink_Variante_Utilaj As Link_Variante_UtilajDataTable
    
    Private tableLink_Variante_Transport As Link_Variante_TransportDataTable
    
    Private tableLink_Variante_ListaResurse As Link_Variante_ListaResurseDataTable
    
    Private tableLink_MaterialTehnologic_CPSA As Link_MaterialTehnologic_CPSADataTable
    
    Private tableLink_ListaResurse_Utilaj As Link_ListaResurse_UtilajDataTable
    
    Private tableLink_ListaResurse_Manopera As Link_ListaResurse_ManoperaDataTable
    
    Private tableLink_ListaResurse_Transport As Link_ListaResurse_TransportDataTable
    
    Private tableListaResurse As ListaResurseDataTable
    
    Private tableMaterialTehnologic As MaterialTehnologicDataTable
    
    Private tableManopera As ManoperaDataTable
    
    Private tableUtilaj As UtilajDataTable
    
    Private tableTransport As TransportDataTable
    
    Private tableLink_Manopera_COR As Link_Manopera_CORDataTable
    
    Private tableCapitole As CapitoleDataTable
    
    Private tableArticole As ArticoleDataTable
    
    Private tableVariante As VarianteDataTable
    
    Private tableLink_Transport_GrupTransport As Link_Transport_GrupTransportDataTable
    
    Private tableGrupTransport As GrupTransportDataTable
    
    Private tableGrupUtilaj As GrupUtilajDataTable
    
    Private tableLink_Utilaj_GrupUtilaj As Link_Utilaj_GrupUtilajDataTable
    
    Private tableNormaCompusa As NormaCompusaDataTable
    
    Private tableParametriiNC As ParametriiNCDataTable
    
    Private tableLink_NormaCompusa_Variante As Link_NormaCompusa_VarianteDataTable
    
    Private tableLink_NormaCompusa_Material As Link_NormaCompusa_MaterialDataTable
    
    Private tableLink_NormaCompusa_Manopera As Link_NormaCompusa_ManoperaDataTable
    
    Private tableLink_NormaCompusa_Utilaj As Link_NormaCompusa_UtilajDataTable
    
    Private tableLink_NormaCompusa_Transport As Link_NormaCompusa_TransportDataTable
    
    Private tableLink_ListaResurse_Variante As Link_ListaResurse_VarianteDataTable
    
    Private tableColectiiIndicatoare As ColectiiIndicatoareDataTable
    
    Private tableXmlCompatibil As XmlCompatibilDataTable
    
    Private relationFK____Link_ListaResurse_Material____ListaResurse As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_ListaResurse____ListaResurse As Global.System.Data.DataRelation
    
    Private relationFK____Link_ListaResurse_Utilaj____ListaResurse As Global.System.Data.DataRelation
    
    Private relationFK____Link_ListaResurse_Manopera____ListaResurse As Global.System.Data.DataRelation
    
    Private relationFK____Link_ListaResurse_Transport____ListaResurse As Global.System.Data.DataRelation
    
    Private relationFK____Link_ListaResurse_Material____MaterialTehnologic As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_Material____MaterialTehnologic As Global.System.Data.DataRelation
    
    Private relationFK____Link_MaterialTehnologic_CPSA____MaterialTehnologic As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_Manopera____Manopera As Global.System.Data.DataRelation
    
    Private relationFK____Link_ListaResurse_Manopera____Manopera As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_Utilaj____Utilaj As Global.System.Data.DataRelation
    
    Private relationFK____Link_ListaResurse_Utilaj____Utilaj As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_Transport____Transport As Global.System.Data.DataRelation
    
    Private relationFK____Link_ListaResurse_Transport____Transport As Global.System.Data.DataRelation
    
    Private relationFK____Link_Manopera_COR____Manopera As Global.System.Data.DataRelation
    
    Private relationFK____Capitole____Indicatoare As Global.System.Data.DataRelation
    
    Private relationFK____Articole____Capitole As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_Material____Variante As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_Manopera____Variante As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_Utilaj____Variante As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_Transport____Variante As Global.System.Data.DataRelation
    
    Private relationFK____Link_Variante_ListaResurse____Variante As Global.System.Data.DataRelation
    
    Private relationFK____Variante____Articole As Global.System.Data.DataRelation
    
    Private relationFK_Link_Transport_GrupTransport_Transport As Global.System.Data.DataRelation
    
    Private relationFK_Link_Transport_GrupTransport_GrupTransport As Global.System.Data.DataRelation
    
    Private relationFK_Link_Utilaj_GrupUtilaj_GrupUtilaj As Global.System.Data.DataRelation
    
    Private relationFK_Link_Utilaj_GrupUtilaj_Utilaj As Global.System.Data.DataRelation
    
    Private relationFK____NormaCompusa____Articole As Global.System.Data.DataRelation
    
    Private relationFK____ParametriiNC____NormaCompusa As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Variante____NormaCompusa As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Variante____Variante As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Material____MaterialTehnologic As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Material____NormaCompusa As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Manopera____Manopera As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Manopera____NormaCompusa As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Utilaj____NormaCompusa As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Utilaj____Utilaj As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Transport____NormaCompusa As Global.System.Data.DataRelation
    
    Private relationFK____Link_NormaCompusa_Transport____Transport As Global.System.Data.DataRelation
    
    Private relationFK___Link_ListaResurse_Variante___ListaResurse As Global.System.Data.DataRelation
    
    Private relationFK___Link_ListaResurse_Variante___Variante As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Indicatoare")) Is Nothing) Then
                MyBase.Tables.Add(New IndicatoareDataTable(ds.Tables("Indicatoare")))
            End If
            If (Not (ds.Tables("Link_ListaResurse_Material")) Is Nothing) Then
                MyBase.Tables.Add(New Link_ListaResurse_MaterialDataTable(ds.Tables("Link_ListaResurse_Material")))
            End If
            If (Not (ds.Tables("Link_Variante_Material")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Variante_MaterialDataTable(ds.Tables("Link_Variante_Material")))
            End If
            If (Not (ds.Tables("Link_Variante_Manopera")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Variante_ManoperaDataTable(ds.Tables("Link_Variante_Manopera")))
            End If
            If (Not (ds.Tables("Link_Variante_Utilaj")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Variante_UtilajDataTable(ds.Tables("Link_Variante_Utilaj")))
            End If
            If (Not (ds.Tables("Link_Variante_Transport")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Variante_TransportDataTable(ds.Tables("Link_Variante_Transport")))
            End If
            If (Not (ds.Tables("Link_Variante_ListaResurse")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Variante_ListaResurseDataTable(ds.Tables("Link_Variante_ListaResurse")))
            End If
            If (Not (ds.Tables("Link_MaterialTehnologic_CPSA")) Is Nothing) Then
                MyBase.Tables.Add(New Link_MaterialTehnologic_CPSADataTable(ds.Tables("Link_MaterialTehnologic_CPSA")))
            End If
            If (Not (ds.Tables("Link_ListaResurse_Utilaj")) Is Nothing) Then
                MyBase.Tables.Add(New Link_ListaResurse_UtilajDataTable(ds.Tables("Link_ListaResurse_Utilaj")))
            End If
            If (Not (ds.Tables("Link_ListaResurse_Manopera")) Is Nothing) Then
                MyBase.Tables.Add(New Link_ListaResurse_ManoperaDataTable(ds.Tables("Link_ListaResurse_Manopera")))
            End If
            If (Not (ds.Tables("Link_ListaResurse_Transport")) Is Nothing) Then
                MyBase.Tables.Add(New Link_ListaResurse_TransportDataTable(ds.Tables("Link_ListaResurse_Transport")))
            End If
            If (Not (ds.Tables("ListaResurse")) Is Nothing) Then
                MyBase.Tables.Add(New ListaResurseDataTable(ds.Tables("ListaResurse")))
            End If
            If (Not (ds.Tables("MaterialTehnologic")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialTehnologicDataTable(ds.Tables("MaterialTehnologic")))
            End If
            If (Not (ds.Tables("Manopera")) Is Nothing) Then
                MyBase.Tables.Add(New ManoperaDataTable(ds.Tables("Manopera")))
            End If
            If (Not (ds.Tables("Utilaj")) Is Nothing) Then
                MyBase.Tables.Add(New UtilajDataTable(ds.Tables("Utilaj")))
            End If
            If (Not (ds.Tables("Transport")) Is Nothing) Then
                MyBase.Tables.Add(New TransportDataTable(ds.Tables("Transport")))
            End If
            If (Not (ds.Tables("Link_Manopera_COR")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Manopera_CORDataTable(ds.Tables("Link_Manopera_COR")))
            End If
            If (Not (ds.Tables("Capitole")) Is Nothing) Then
                MyBase.Tables.Add(New CapitoleDataTable(ds.Tables("Capitole")))
            End If
            If (Not (ds.Tables("Articole")) Is Nothing) Then
                MyBase.Tables.Add(New ArticoleDataTable(ds.Tables("Articole")))
            End If
            If (Not (ds.Tables("Variante")) Is Nothing) Then
                MyBase.Tables.Add(New VarianteDataTable(ds.Tables("Variante")))
            End If
            If (Not (ds.Tables("Link_Transport_GrupTransport")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Transport_GrupTransportDataTable(ds.Tables("Link_Transport_GrupTransport")))
            End If
            If (Not (ds.Tables("GrupTransport")) Is Nothing) Then
                MyBase.Tables.Add(New GrupTransportDataTable(ds.Tables("GrupTransport")))
            End If
            If (Not (ds.Tables("GrupUtilaj")) Is Nothing) Then
                MyBase.Tables.Add(New GrupUtilajDataTable(ds.Tables("GrupUtilaj")))
            End If
            If (Not (ds.Tables("Link_Utilaj_GrupUtilaj")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Utilaj_GrupUtilajDataTable(ds.Tables("Link_Utilaj_GrupUtilaj")))
            End If
            If (Not (ds.Tables("NormaCompusa")) Is Nothing) Then
                MyBase.Tables.Add(New NormaCompusaDataTable(ds.Tables("NormaCompusa")))
            End If
            If (Not (ds.Tables("ParametriiNC")) Is Nothing) Then
                MyBase.Tables.Add(New ParametriiNCDataTable(ds.Tables("ParametriiNC")))
            End If
            If (Not (ds.Tables("Link_NormaCompusa_Variante")) Is Nothing) Then
                MyBase.Tables.Add(New Link_NormaCompusa_VarianteDataTable(ds.Tables("Link_NormaCompusa_Variante")))
            End If
            If (Not (ds.Tables("Link_NormaCompusa_Material")) Is Nothing) Then
                MyBase.Tables.Add(New Link_NormaCompusa_MaterialDataTable(ds.Tables("Link_NormaCompusa_Material")))
            End If
            If (Not (ds.Tables("Link_NormaCompusa_Manopera")) Is Nothing) Then
                MyBase.Tables.Add(New Link_NormaCompusa_ManoperaDataTable(ds.Tables("Link_NormaCompusa_Manopera")))
            End If
            If (Not (ds.Tables("Link_NormaCompusa_Utilaj")) Is Nothing) Then
                MyBase.Tables.Add(New Link_NormaCompusa_UtilajDataTable(ds.Tables("Link_NormaCompusa_Utilaj")))
            End If
            If (Not (ds.Tables("Link_NormaCompusa_Transport")) Is Nothing) Then
                MyBase.Tables.Add(New Link_NormaCompusa_TransportDataTable(ds.Tables("Link_NormaCompusa_Transport")))
            End If
            If (Not (ds.Tables("Link_ListaResurse_Variante")) Is Nothing) Then
                MyBase.Tables.Add(New Link_ListaResurse_VarianteDataTable(ds.Tables("Link_ListaResurse_Variante")))
            End If
            If (Not (ds.Tables("ColectiiIndicatoare")) Is Nothing) Then
                MyBase.Tables.Add(New ColectiiIndicatoareDataTable(ds.Tables("ColectiiIndicatoare")))
            End If
            If (Not (ds.Tables("XmlCompatibil")) Is Nothing) Then
                MyBase.Tables.Add(New XmlCompatibilDataTable(ds.Tables("XmlCompatibil")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Indicatoare() As IndicatoareDataTable
        Get
            Return Me.tableIndicatoare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_ListaResurse_Material() As Link_ListaResurse_MaterialDataTable
        Get
            Return Me.tableLink_ListaResurse_Material
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Variante_Material() As Link_Variante_MaterialDataTable
        Get
            Return Me.tableLink_Variante_Material
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Variante_Manopera() As Link_Variante_ManoperaDataTable
        Get
            Return Me.tableLink_Variante_Manopera
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Variante_Utilaj() As Link_Variante_UtilajDataTable
        Get
            Return Me.tableLink_Variante_Utilaj
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Variante_Transport() As Link_Variante_TransportDataTable
        Get
            Return Me.tableLink_Variante_Transport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Variante_ListaResurse() As Link_Variante_ListaResurseDataTable
        Get
            Return Me.tableLink_Variante_ListaResurse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_MaterialTehnologic_CPSA() As Link_MaterialTehnologic_CPSADataTable
        Get
            Return Me.tableLink_MaterialTehnologic_CPSA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_ListaResurse_Utilaj() As Link_ListaResurse_UtilajDataTable
        Get
            Return Me.tableLink_ListaResurse_Utilaj
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_ListaResurse_Manopera() As Link_ListaResurse_ManoperaDataTable
        Get
            Return Me.tableLink_ListaResurse_Manopera
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_ListaResurse_Transport() As Link_ListaResurse_TransportDataTable
        Get
            Return Me.tableLink_ListaResurse_Transport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListaResurse() As ListaResurseDataTable
        Get
            Return Me.tableListaResurse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MaterialTehnologic() As MaterialTehnologicDataTable
        Get
            Return Me.tableMaterialTehnologic
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Manopera() As ManoperaDataTable
        Get
            Return Me.tableManopera
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Utilaj() As UtilajDataTable
        Get
            Return Me.tableUtilaj
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transport() As TransportDataTable
        Get
            Return Me.tableTransport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Manopera_COR() As Link_Manopera_CORDataTable
        Get
            Return Me.tableLink_Manopera_COR
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Capitole() As CapitoleDataTable
        Get
            Return Me.tableCapitole
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Articole() As ArticoleDataTable
        Get
            Return Me.tableArticole
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Variante() As VarianteDataTable
        Get
            Return Me.tableVariante
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Transport_GrupTransport() As Link_Transport_GrupTransportDataTable
        Get
            Return Me.tableLink_Transport_GrupTransport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GrupTransport() As GrupTransportDataTable
        Get
            Return Me.tableGrupTransport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GrupUtilaj() As GrupUtilajDataTable
        Get
            Return Me.tableGrupUtilaj
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Utilaj_GrupUtilaj() As Link_Utilaj_GrupUtilajDataTable
        Get
            Return Me.tableLink_Utilaj_GrupUtilaj
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NormaCompusa() As NormaCompusaDataTable
        Get
            Return Me.tableNormaCompusa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ParametriiNC() As ParametriiNCDataTable
        Get
            Return Me.tableParametriiNC
        End Get
    End Property
    
End Class
