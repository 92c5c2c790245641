Option Strict Off
Option Explicit On

Partial Public Class dsImportNormeDC
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_NormaCompusa_Variante() As Link_NormaCompusa_VarianteDataTable
        Get
            Return Me.tableLink_NormaCompusa_Variante
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_NormaCompusa_Material() As Link_NormaCompusa_MaterialDataTable
        Get
            Return Me.tableLink_NormaCompusa_Material
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_NormaCompusa_Manopera() As Link_NormaCompusa_ManoperaDataTable
        Get
            Return Me.tableLink_NormaCompusa_Manopera
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_NormaCompusa_Utilaj() As Link_NormaCompusa_UtilajDataTable
        Get
            Return Me.tableLink_NormaCompusa_Utilaj
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_NormaCompusa_Transport() As Link_NormaCompusa_TransportDataTable
        Get
            Return Me.tableLink_NormaCompusa_Transport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_ListaResurse_Variante() As Link_ListaResurse_VarianteDataTable
        Get
            Return Me.tableLink_ListaResurse_Variante
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ColectiiIndicatoare() As ColectiiIndicatoareDataTable
        Get
            Return Me.tableColectiiIndicatoare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property XmlCompatibil() As XmlCompatibilDataTable
        Get
            Return Me.tableXmlCompatibil
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsImportNormeDC = CType(MyBase.Clone,dsImportNormeDC)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableIndicatoare = CType(MyBase.Tables("Indicatoare"),IndicatoareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndicatoare) Is Nothing) Then
                Me.tableIndicatoare.InitVars
            End If
        End If
        Me.tableLink_ListaResurse_Material = CType(MyBase.Tables("Link_ListaResurse_Material"),Link_ListaResurse_MaterialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_ListaResurse_Material) Is Nothing) Then
                Me.tableLink_ListaResurse_Material.InitVars
            End If
        End If
        Me.tableLink_Variante_Material = CType(MyBase.Tables("Link_Variante_Material"),Link_Variante_MaterialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Variante_Material) Is Nothing) Then
                Me.tableLink_Variante_Material.InitVars
            End If
        End If
        Me.tableLink_Variante_Manopera = CType(MyBase.Tables("Link_Variante_Manopera"),Link_Variante_ManoperaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Variante_Manopera) Is Nothing) Then
                Me.tableLink_Variante_Manopera.InitVars
            End If
        End If
        Me.tableLink_Variante_Utilaj = CType(MyBase.Tables("Link_Variante_Utilaj"),Link_Variante_UtilajDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Variante_Utilaj) Is Nothing) Then
                Me.tableLink_Variante_Utilaj.InitVars
            End If
        End If
        Me.tableLink_Variante_Transport = CType(MyBase.Tables("Link_Variante_Transport"),Link_Variante_TransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Variante_Transport) Is Nothing) Then
                Me.tableLink_Variante_Transport.InitVars
            End If
        End If
        Me.tableLink_Variante_ListaResurse = CType(MyBase.Tables("Link_Variante_ListaResurse"),Link_Variante_ListaResurseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Variante_ListaResurse) Is Nothing) Then
                Me.tableLink_Variante_ListaResurse.InitVars
            End If
        End If
        Me.tableLink_MaterialTehnologic_CPSA = CType(MyBase.Tables("Link_MaterialTehnologic_CPSA"),Link_MaterialTehnologic_CPSADataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_MaterialTehnologic_CPSA) Is Nothing) Then
                Me.tableLink_MaterialTehnologic_CPSA.InitVars
            End If
        End If
        Me.tableLink_ListaResurse_Utilaj = CType(MyBase.Tables("Link_ListaResurse_Utilaj"),Link_ListaResurse_UtilajDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_ListaResurse_Utilaj) Is Nothing) Then
                Me.tableLink_ListaResurse_Utilaj.InitVars
            End If
        End If
        Me.tableLink_ListaResurse_Manopera = CType(MyBase.Tables("Link_ListaResurse_Manopera"),Link_ListaResurse_ManoperaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_ListaResurse_Manopera) Is Nothing) Then
                Me.tableLink_ListaResurse_Manopera.InitVars
            End If
        End If
        Me.tableLink_ListaResurse_Transport = CType(MyBase.Tables("Link_ListaResurse_Transport"),Link_ListaResurse_TransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_ListaResurse_Transport) Is Nothing) Then
                Me.tableLink_ListaResurse_Transport.InitVars
            End If
        End If
        Me.tableListaResurse = CType(MyBase.Tables("ListaResurse"),ListaResurseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListaResurse) Is Nothing) Then
                Me.tableListaResurse.InitVars
            End If
        End If
        Me.tableMaterialTehnologic = CType(MyBase.Tables("MaterialTehnologic"),MaterialTehnologicDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMaterialTehnologic) Is Nothing) Then
                Me.tableMaterialTehnologic.InitVars
            End If
        End If
        Me.tableManopera = CType(MyBase.Tables("Manopera"),ManoperaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableManopera) Is Nothing) Then
                Me.tableManopera.InitVars
            End If
        End If
        Me.tableUtilaj = CType(MyBase.Tables("Utilaj"),UtilajDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtilaj) Is Nothing) Then
                Me.tableUtilaj.InitVars
            End If
        End If
        Me.tableTransport = CType(MyBase.Tables("Transport"),TransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransport) Is Nothing) Then
                Me.tableTransport.InitVars
            End If
        End If
        Me.tableLink_Manopera_COR = CType(MyBase.Tables("Link_Manopera_COR"),Link_Manopera_CORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Manopera_COR) Is Nothing) Then
                Me.tableLink_Manopera_COR.InitVars
            End If
        End If
        Me.tableCapitole = CType(MyBase.Tables("Capitole"),CapitoleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCapitole) Is Nothing) Then
                Me.tableCapitole.InitVars
            End If
        End If
        Me.tableArticole = CType(MyBase.Tables("Articole"),ArticoleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticole) Is Nothing) Then
                Me.tableArticole.InitVars
            End If
        End If
        Me.tableVariante = CType(MyBase.Tables("Variante"),VarianteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVariante) Is Nothing) Then
                Me.tableVariante.InitVars
            End If
        End If
        Me.tableLink_Transport_GrupTransport = CType(MyBase.Tables("Link_Transport_GrupTransport"),Link_Transport_GrupTransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Transport_GrupTransport) Is Nothing) Then
                Me.tableLink_Transport_GrupTransport.InitVars
            End If
        End If
        Me.tableGrupTransport = CType(MyBase.Tables("GrupTransport"),GrupTransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupTransport) Is Nothing) Then
                Me.tableGrupTransport.InitVars
            End If
        End If
        Me.tableGrupUtilaj = CType(MyBase.Tables("GrupUtilaj"),GrupUtilajDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupUtilaj) Is Nothing) Then
                Me.tableGrupUtilaj.InitVars
            End If
        End If
        Me.tableLink_Utilaj_GrupUtilaj = CType(MyBase.Tables("Link_Utilaj_GrupUtilaj"),Link_Utilaj_GrupUtilajDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Utilaj_GrupUtilaj) Is Nothing) Then
                Me.tableLink_Utilaj_GrupUtilaj.InitVars
            End If
        End If
        Me.tableNormaCompusa = CType(MyBase.Tables("NormaCompusa"),NormaCompusaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNormaCompusa) Is Nothing) Then
                Me.tableNormaCompusa.InitVars
            End If
        End If
        Me.tableParametriiNC = CType(MyBase.Tables("ParametriiNC"),ParametriiNCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParametriiNC) Is Nothing) Then
                Me.tableParametriiNC.InitVars
            End If
        End If
        Me.tableLink_NormaCompusa_Variante = CType(MyBase.Tables("Link_NormaCompusa_Variante"),Link_NormaCompusa_VarianteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_NormaCompusa_Variante) Is Nothing) Then
                Me.tableLink_NormaCompusa_Variante.InitVars
            End If
        End If
        Me.tableLink_NormaCompusa_Material = CType(MyBase.Tables("Link_NormaCompusa_Material"),Link_NormaCompusa_MaterialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_NormaCompusa_Material) Is Nothing) Then
                Me.tableLink_NormaCompusa_Material.InitVars
            End If
        End If
        Me.tableLink_NormaCompusa_Manopera = CType(MyBase.Tables("Link_NormaCompusa_Manopera"),Link_NormaCompusa_ManoperaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_NormaCompusa_Manopera) Is Nothing) Then
                Me.tableLink_NormaCompusa_Manopera.InitVars
            End If
        End If
        Me.tableLink_NormaCompusa_Utilaj = CType(MyBase.Tables("Link_NormaCompusa_Utilaj"),Link_NormaCompusa_UtilajDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_NormaCompusa_Utilaj) Is Nothing) Then
                Me.tableLink_NormaCompusa_Utilaj.InitVars
            End If
        End If
        Me.tableLink_NormaCompusa_Transport = CType(MyBase.Tables("Link_NormaCompusa_Transport"),Link_NormaCompusa_TransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_NormaCompusa_Transport) Is Nothing) Then
                Me.tableLink_NormaCompusa_Transport.InitVars
            End If
        End If
        Me.tableLink_ListaResurse_Variante = CType(MyBase.Tables("Link_ListaResurse_Variante"),Link_ListaResurse_VarianteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_ListaResurse_Variante) Is Nothing) Then
                Me.tableLink_ListaResurse_Variante.InitVars
            End If
        End If
        Me.tableColectiiIndicatoare = CType(MyBase.Tables("ColectiiIndicatoare"),ColectiiIndicatoareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColectiiIndicatoare) Is Nothing) Then
                Me.tableColectiiIndicatoare.InitVars
            End If
        End If
        Me.tableXmlCompatibil = CType(MyBase.Tables("XmlCompatibil"),XmlCompatibilDataTable)
        If (initTable = true) Then
            If (Not (Me.tableXmlCompatibil) Is Nothing) Then
                Me.tableXmlCompatibil.InitVars
            End If
        End If
        Me.relationFK____Link_ListaResurse_Material____ListaResurse = Me.Relations("FK____Link_ListaResurse_Material____ListaResurse")
        Me.relationFK____Link_Variante_ListaResurse____ListaResurse = Me.Relations("FK____Link_Variante_ListaResurse____ListaResurse")
        Me.relationFK____Link_ListaResurse_Utilaj____ListaResurse = Me.Relations("FK____Link_ListaResurse_Utilaj____ListaResurse")
        Me.relationFK____Link_ListaResurse_Manopera____ListaResurse = Me.Relations("FK____Link_ListaResurse_Manopera____ListaResurse")
        Me.relationFK____Link_ListaResurse_Transport____ListaResurse = Me.Relations("FK____Link_ListaResurse_Transport____ListaResurse")
        Me.relationFK____Link_ListaResurse_Material____MaterialTehnologic = Me.Relations("FK____Link_ListaResurse_Material____MaterialTehnologic")
        Me.relationFK____Link_Variante_Material____MaterialTehnologic = Me.Relations("FK____Link_Variante_Material____MaterialTehnologic")
        Me.relationFK____Link_MaterialTehnologic_CPSA____MaterialTehnologic = Me.Relations("FK____Link_MaterialTehnologic_CPSA____MaterialTehnologic")
        Me.relationFK____Link_Variante_Manopera____Manopera = Me.Relations("FK____Link_Variante_Manopera____Manopera")
        Me.relationFK____Link_ListaResurse_Manopera____Manopera = Me.Relations("FK____Link_ListaResurse_Manopera____Manopera")
        Me.relationFK____Link_Variante_Utilaj____Utilaj = Me.Relations("FK____Link_Variante_Utilaj____Utilaj")
        Me.relationFK____Link_ListaResurse_Utilaj____Utilaj = Me.Relations("FK____Link_ListaResurse_Utilaj____Utilaj")
        Me.relationFK____Link_Variante_Transport____Transport = Me.Relations("FK____Link_Variante_Transport____Transport")
        Me.relationFK____Link_ListaResurse_Transport____Transport = Me.Relations("FK____Link_ListaResurse_Transport____Transport")
        Me.relationFK____Link_Manopera_COR____Manopera = Me.Relations("FK____Link_Manopera_COR____Manopera")
        Me.relationFK____Capitole____Indicatoare = Me.Relations("FK____Capitole____Indicatoare")
        Me.relationFK____Articole____Capitole = Me.Relations("FK____Articole____Capitole")
        Me.relationFK____Link_Variante_Material____Variante = Me.Relations("FK____Link_Variante_Material____Variante")
        Me.relationFK____Link_Variante_Manopera____Variante = Me.Relations("FK____Link_Variante_Manopera____Variante")
        Me.relationFK____Link_Variante_Utilaj____Variante = Me.Relations("FK____Link_Variante_Utilaj____Variante")
        Me.relationFK____Link_Variante_Transport____Variante = Me.Relations("FK____Link_Variante_Transport____Variante")
        Me.relationFK____Link_Variante_ListaResurse____Variante = Me.Relations("FK____Link_Variante_ListaResurse____Variante")
        Me.relationFK____Variante____Articole = Me.Relations("FK____Variante____Articole")
        Me.relationFK_Link_Transport_GrupTransport_Transport = Me.Relations("FK_Link_Transport_GrupTransport_Transport")
        Me.relationFK_Link_Transport_GrupTransport_GrupTransport = Me.Relations("FK_Link_Transport_GrupTransport_GrupTransport")
        Me.relationFK_Link_Utilaj_GrupUtilaj_GrupUtilaj = Me.Relations("FK_Link_Utilaj_GrupUtilaj_GrupUtilaj")
        Me.relationFK_Link_Utilaj_GrupUtilaj_Utilaj = Me.Relations("FK_Link_Utilaj_GrupUtilaj_Utilaj")
        Me.relationFK____NormaCompusa____Articole = Me.Relations("FK____NormaCompusa____Articole")
        Me.relationFK____ParametriiNC____NormaCompusa = Me.Relations("FK____ParametriiNC____NormaCompusa")
        Me.relationFK____Link_NormaCompusa_Variante____NormaCompusa = Me.Relations("FK____Link_NormaCompusa_Variante____NormaCompusa")
        Me.relationFK____Link_NormaCompusa_Variante____Variante = Me.Relations("FK____Link_NormaCompusa_Variante____Variante")
        Me.relationFK____Link_NormaCompusa_Material____MaterialTehnologic = Me.Relations("FK____Link_NormaCompusa_Material____MaterialTehnologic")
        Me.relationFK____Link_NormaCompusa_Material____NormaCompusa = Me.Relations("FK____Link_NormaCompusa_Material____NormaCompusa")
        Me.relationFK____Link_NormaCompusa_Manopera____Manopera = Me.Relations("FK____Link_NormaCompusa_Manopera____Manopera")
        Me.relationFK____Link_NormaCompusa_Manopera____NormaCompusa = Me.Relations("FK____Link_NormaCompusa_Manopera____NormaCompusa")
        Me.relationFK____Link_NormaCompusa_Utilaj____NormaCompusa = Me.Relations("FK____Link_NormaCompusa_Utilaj____NormaCompusa")
        Me.relationFK____Link_NormaCompusa_Utilaj____Utilaj = Me.Relations("FK____Link_NormaCompusa_Utilaj____Utilaj")
        Me.relationFK____Link_NormaCompusa_Transport____NormaCompusa = Me.Relations("FK____Link_NormaCompusa_Transport____NormaCompusa")
        Me.relationFK____Link_NormaCompusa_Transport____Transport = Me.Relations("FK____Link_NormaCompusa_Transport____Transport")
        Me.relationFK___Link_ListaResurse_Variante___ListaResurse = Me.Relations("FK___Link_ListaResurse_Variante___ListaResurse")
        Me.relationFK___Link_ListaResurse_Variante___Variante = Me.Relations("FK___Link_ListaResurse_Variante___Variante")
    End Sub
    
End Class
