Option Strict Off
Option Explicit On

Partial Public Class dsImportNormeDC
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsImportNormeDC"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsImportNormeDC.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableIndicatoare = New IndicatoareDataTable()
        MyBase.Tables.Add(Me.tableIndicatoare)
        Me.tableLink_ListaResurse_Material = New Link_ListaResurse_MaterialDataTable()
        MyBase.Tables.Add(Me.tableLink_ListaResurse_Material)
        Me.tableLink_Variante_Material = New Link_Variante_MaterialDataTable()
        MyBase.Tables.Add(Me.tableLink_Variante_Material)
        Me.tableLink_Variante_Manopera = New Link_Variante_ManoperaDataTable()
        MyBase.Tables.Add(Me.tableLink_Variante_Manopera)
        Me.tableLink_Variante_Utilaj = New Link_Variante_UtilajDataTable()
        MyBase.Tables.Add(Me.tableLink_Variante_Utilaj)
        Me.tableLink_Variante_Transport = New Link_Variante_TransportDataTable()
        MyBase.Tables.Add(Me.tableLink_Variante_Transport)
        Me.tableLink_Variante_ListaResurse = New Link_Variante_ListaResurseDataTable()
        MyBase.Tables.Add(Me.tableLink_Variante_ListaResurse)
        Me.tableLink_MaterialTehnologic_CPSA = New Link_MaterialTehnologic_CPSADataTable()
        MyBase.Tables.Add(Me.tableLink_MaterialTehnologic_CPSA)
        Me.tableLink_ListaResurse_Utilaj = New Link_ListaResurse_UtilajDataTable()
        MyBase.Tables.Add(Me.tableLink_ListaResurse_Utilaj)
        Me.tableLink_ListaResurse_Manopera = New Link_ListaResurse_ManoperaDataTable()
        MyBase.Tables.Add(Me.tableLink_ListaResurse_Manopera)
        Me.tableLink_ListaResurse_Transport = New Link_ListaResurse_TransportDataTable()
        MyBase.Tables.Add(Me.tableLink_ListaResurse_Transport)
        Me.tableListaResurse = New ListaResurseDataTable()
        MyBase.Tables.Add(Me.tableListaResurse)
        Me.tableMaterialTehnologic = New MaterialTehnologicDataTable()
        MyBase.Tables.Add(Me.tableMaterialTehnologic)
        Me.tableManopera = New ManoperaDataTable()
        MyBase.Tables.Add(Me.tableManopera)
        Me.tableUtilaj = New UtilajDataTable()
        MyBase.Tables.Add(Me.tableUtilaj)
        Me.tableTransport = New TransportDataTable()
        MyBase.Tables.Add(Me.tableTransport)
        Me.tableLink_Manopera_COR = New Link_Manopera_CORDataTable()
        MyBase.Tables.Add(Me.tableLink_Manopera_COR)
        Me.tableCapitole = New CapitoleDataTable()
        MyBase.Tables.Add(Me.tableCapitole)
        Me.tableArticole = New ArticoleDataTable()
        MyBase.Tables.Add(Me.tableArticole)
        Me.tableVariante = New VarianteDataTable()
        MyBase.Tables.Add(Me.tableVariante)
        Me.tableLink_Transport_GrupTransport = New Link_Transport_GrupTransportDataTable()
        MyBase.Tables.Add(Me.tableLink_Transport_GrupTransport)
        Me.tableGrupTransport = New GrupTransportDataTable()
        MyBase.Tables.Add(Me.tableGrupTransport)
        Me.tableGrupUtilaj = New GrupUtilajDataTable()
        MyBase.Tables.Add(Me.tableGrupUtilaj)
        Me.tableLink_Utilaj_GrupUtilaj = New Link_Utilaj_GrupUtilajDataTable()
        MyBase.Tables.Add(Me.tableLink_Utilaj_GrupUtilaj)
        Me.tableNormaCompusa = New NormaCompusaDataTable()
        MyBase.Tables.Add(Me.tableNormaCompusa)
        Me.tableParametriiNC = New ParametriiNCDataTable()
        MyBase.Tables.Add(Me.tableParametriiNC)
        Me.tableLink_NormaCompusa_Variante = New Link_NormaCompusa_VarianteDataTable()
        MyBase.Tables.Add(Me.tableLink_NormaCompusa_Variante)
        Me.tableLink_NormaCompusa_Material = New Link_NormaCompusa_MaterialDataTable()
        MyBase.Tables.Add(Me.tableLink_NormaCompusa_Material)
        Me.tableLink_NormaCompusa_Manopera = New Link_NormaCompusa_ManoperaDataTable()
        MyBase.Tables.Add(Me.tableLink_NormaCompusa_Manopera)
        Me.tableLink_NormaCompusa_Utilaj = New Link_NormaCompusa_UtilajDataTable()
        MyBase.Tables.Add(Me.tableLink_NormaCompusa_Utilaj)
        Me.tableLink_NormaCompusa_Transport = New Link_NormaCompusa_TransportDataTable()
        MyBase.Tables.Add(Me.tableLink_NormaCompusa_Transport)
        Me.tableLink_ListaResurse_Variante = New Link_ListaResurse_VarianteDataTable()
        MyBase.Tables.Add(Me.tableLink_ListaResurse_Variante)
        Me.tableColectiiIndicatoare = New ColectiiIndicatoareDataTable()
        MyBase.Tables.Add(Me.tableColectiiIndicatoare)
        Me.tableXmlCompatibil = New XmlCompatibilDataTable()
        MyBase.Tables.Add(Me.tableXmlCompatibil)
        Me.relationFK____Link_ListaResurse_Material____ListaResurse = New Global.System.Data.DataRelation("FK____Link_ListaResurse_Material____ListaResurse", New Global.System.Data.DataColumn() {Me.tableListaResurse.codListaResurseColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Material.codListaResurseColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_ListaResurse_Material____ListaResurse)
        Me.relationFK____Link_Variante_ListaResurse____ListaResurse = New Global.System.Data.DataRelation("FK____Link_Variante_ListaResurse____ListaResurse", New Global.System.Data.DataColumn() {Me.tableListaResurse.codListaResurseColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_ListaResurse.codListaResurseColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_ListaResurse____ListaResurse)
        Me.relationFK____Link_ListaResurse_Utilaj____ListaResurse = New Global.System.Data.DataRelation("FK____Link_ListaResurse_Utilaj____ListaResurse", New Global.System.Data.DataColumn() {Me.tableListaResurse.codListaResurseColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Utilaj.codListaResurseColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_ListaResurse_Utilaj____ListaResurse)
        Me.relationFK____Link_ListaResurse_Manopera____ListaResurse = New Global.System.Data.DataRelation("FK____Link_ListaResurse_Manopera____ListaResurse", New Global.System.Data.DataColumn() {Me.tableListaResurse.codListaResurseColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Manopera.codListaResurseColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_ListaResurse_Manopera____ListaResurse)
        Me.relationFK____Link_ListaResurse_Transport____ListaResurse = New Global.System.Data.DataRelation("FK____Link_ListaResurse_Transport____ListaResurse", New Global.System.Data.DataColumn() {Me.tableListaResurse.codListaResurseColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Transport.codListaResurseColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_ListaResurse_Transport____ListaResurse)
        Me.relationFK____Link_ListaResurse_Material____MaterialTehnologic = New Global.System.Data.DataRelation("FK____Link_ListaResurse_Material____MaterialTehnologic", New Global.System.Data.DataColumn() {Me.tableMaterialTehnologic.codMaterialColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Material.codMaterialColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_ListaResurse_Material____MaterialTehnologic)
        Me.relationFK____Link_Variante_Material____MaterialTehnologic = New Global.System.Data.DataRelation("FK____Link_Variante_Material____MaterialTehnologic", New Global.System.Data.DataColumn() {Me.tableMaterialTehnologic.codMaterialColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_Material.CodMaterialColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_Material____MaterialTehnologic)
        Me.relationFK____Link_MaterialTehnologic_CPSA____MaterialTehnologic = New Global.System.Data.DataRelation("FK____Link_MaterialTehnologic_CPSA____MaterialTehnologic", New Global.System.Data.DataColumn() {Me.tableMaterialTehnologic.codMaterialColumn}, New Global.System.Data.DataColumn() {Me.tableLink_MaterialTehnologic_CPSA.codMaterialColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_MaterialTehnologic_CPSA____MaterialTehnologic)
        Me.relationFK____Link_Variante_Manopera____Manopera = New Global.System.Data.DataRelation("FK____Link_Variante_Manopera____Manopera", New Global.System.Data.DataColumn() {Me.tableManopera.codManoperaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_Manopera.codManoperaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_Manopera____Manopera)
        Me.relationFK____Link_ListaResurse_Manopera____Manopera = New Global.System.Data.DataRelation("FK____Link_ListaResurse_Manopera____Manopera", New Global.System.Data.DataColumn() {Me.tableManopera.codManoperaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Manopera.codManoperaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_ListaResurse_Manopera____Manopera)
        Me.relationFK____Link_Variante_Utilaj____Utilaj = New Global.System.Data.DataRelation("FK____Link_Variante_Utilaj____Utilaj", New Global.System.Data.DataColumn() {Me.tableUtilaj.codUtilajColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_Utilaj.codUtilajColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_Utilaj____Utilaj)
        Me.relationFK____Link_ListaResurse_Utilaj____Utilaj = New Global.System.Data.DataRelation("FK____Link_ListaResurse_Utilaj____Utilaj", New Global.System.Data.DataColumn() {Me.tableUtilaj.codUtilajColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Utilaj.codUtilajColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_ListaResurse_Utilaj____Utilaj)
        Me.relationFK____Link_Variante_Transport____Transport = New Global.System.Data.DataRelation("FK____Link_Variante_Transport____Transport", New Global.System.Data.DataColumn() {Me.tableTransport.codTransportColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_Transport.codTransportColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_Transport____Transport)
        Me.relationFK____Link_ListaResurse_Transport____Transport = New Global.System.Data.DataRelation("FK____Link_ListaResurse_Transport____Transport", New Global.System.Data.DataColumn() {Me.tableTransport.codTransportColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Transport.codTransportColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_ListaResurse_Transport____Transport)
        Me.relationFK____Link_Manopera_COR____Manopera = New Global.System.Data.DataRelation("FK____Link_Manopera_COR____Manopera", New Global.System.Data.DataColumn() {Me.tableManopera.codManoperaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Manopera_COR.codManoperaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Manopera_COR____Manopera)
        Me.relationFK____Capitole____Indicatoare = New Global.System.Data.DataRelation("FK____Capitole____Indicatoare", New Global.System.Data.DataColumn() {Me.tableIndicatoare.codIndicatorColumn}, New Global.System.Data.DataColumn() {Me.tableCapitole.codIndicatorColumn}, false)
        Me.Relations.Add(Me.relationFK____Capitole____Indicatoare)
        Me.relationFK____Articole____Capitole = New Global.System.Data.DataRelation("FK____Articole____Capitole", New Global.System.Data.DataColumn() {Me.tableCapitole.codCapitolColumn}, New Global.System.Data.DataColumn() {Me.tableArticole.codCapitolColumn}, false)
        Me.Relations.Add(Me.relationFK____Articole____Capitole)
        Me.relationFK____Link_Variante_Material____Variante = New Global.System.Data.DataRelation("FK____Link_Variante_Material____Variante", New Global.System.Data.DataColumn() {Me.tableVariante.codVariantaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_Material.codVariantaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_Material____Variante)
        Me.relationFK____Link_Variante_Manopera____Variante = New Global.System.Data.DataRelation("FK____Link_Variante_Manopera____Variante", New Global.System.Data.DataColumn() {Me.tableVariante.codVariantaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_Manopera.codVariantaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_Manopera____Variante)
        Me.relationFK____Link_Variante_Utilaj____Variante = New Global.System.Data.DataRelation("FK____Link_Variante_Utilaj____Variante", New Global.System.Data.DataColumn() {Me.tableVariante.codVariantaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_Utilaj.codVariantaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_Utilaj____Variante)
        Me.relationFK____Link_Variante_Transport____Variante = New Global.System.Data.DataRelation("FK____Link_Variante_Transport____Variante", New Global.System.Data.DataColumn() {Me.tableVariante.codVariantaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_Transport.codVariantaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_Transport____Variante)
        Me.relationFK____Link_Variante_ListaResurse____Variante = New Global.System.Data.DataRelation("FK____Link_Variante_ListaResurse____Variante", New Global.System.Data.DataColumn() {Me.tableVariante.codVariantaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Variante_ListaResurse.codVariantaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_Variante_ListaResurse____Variante)
        Me.relationFK____Variante____Articole = New Global.System.Data.DataRelation("FK____Variante____Articole", New Global.System.Data.DataColumn() {Me.tableArticole.codArticolColumn}, New Global.System.Data.DataColumn() {Me.tableVariante.codArticolColumn}, false)
        Me.Relations.Add(Me.relationFK____Variante____Articole)
        Me.relationFK_Link_Transport_GrupTransport_Transport = New Global.System.Data.DataRelation("FK_Link_Transport_GrupTransport_Transport", New Global.System.Data.DataColumn() {Me.tableTransport.codTransportColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Transport_GrupTransport.codTransportColumn}, false)
        Me.Relations.Add(Me.relationFK_Link_Transport_GrupTransport_Transport)
        Me.relationFK_Link_Transport_GrupTransport_GrupTransport = New Global.System.Data.DataRelation("FK_Link_Transport_GrupTransport_GrupTransport", New Global.System.Data.DataColumn() {Me.tableGrupTransport.codGrupTransportColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Transport_GrupTransport.codGrupTransportColumn}, false)
        Me.Relations.Add(Me.relationFK_Link_Transport_GrupTransport_GrupTransport)
        Me.relationFK_Link_Utilaj_GrupUtilaj_GrupUtilaj = New Global.System.Data.DataRelation("FK_Link_Utilaj_GrupUtilaj_GrupUtilaj", New Global.System.Data.DataColumn() {Me.tableGrupUtilaj.codGrupUtilajColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Utilaj_GrupUtilaj.codGrupUtilajColumn}, false)
        Me.Relations.Add(Me.relationFK_Link_Utilaj_GrupUtilaj_GrupUtilaj)
        Me.relationFK_Link_Utilaj_GrupUtilaj_Utilaj = New Global.System.Data.DataRelation("FK_Link_Utilaj_GrupUtilaj_Utilaj", New Global.System.Data.DataColumn() {Me.tableUtilaj.codUtilajColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Utilaj_GrupUtilaj.codUtilajColumn}, false)
        Me.Relations.Add(Me.relationFK_Link_Utilaj_GrupUtilaj_Utilaj)
        Me.relationFK____NormaCompusa____Articole = New Global.System.Data.DataRelation("FK____NormaCompusa____Articole", New Global.System.Data.DataColumn() {Me.tableArticole.codArticolColumn}, New Global.System.Data.DataColumn() {Me.tableNormaCompusa.codArticolColumn}, false)
        Me.Relations.Add(Me.relationFK____NormaCompusa____Articole)
        Me.relationFK____ParametriiNC____NormaCompusa = New Global.System.Data.DataRelation("FK____ParametriiNC____NormaCompusa", New Global.System.Data.DataColumn() {Me.tableNormaCompusa.codNormaCompusaColumn}, New Global.System.Data.DataColumn() {Me.tableParametriiNC.codNormaCompusaColumn}, false)
        Me.Relations.Add(Me.relationFK____ParametriiNC____NormaCompusa)
        Me.relationFK____Link_NormaCompusa_Variante____NormaCompusa = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Variante____NormaCompusa", New Global.System.Data.DataColumn() {Me.tableNormaCompusa.codNormaCompusaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Variante.codNormaCompusaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Variante____NormaCompusa)
        Me.relationFK____Link_NormaCompusa_Variante____Variante = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Variante____Variante", New Global.System.Data.DataColumn() {Me.tableVariante.codVariantaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Variante.codVariantaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Variante____Variante)
        Me.relationFK____Link_NormaCompusa_Material____MaterialTehnologic = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Material____MaterialTehnologic", New Global.System.Data.DataColumn() {Me.tableMaterialTehnologic.codMaterialColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Material.CodMaterialColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Material____MaterialTehnologic)
        Me.relationFK____Link_NormaCompusa_Material____NormaCompusa = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Material____NormaCompusa", New Global.System.Data.DataColumn() {Me.tableNormaCompusa.codNormaCompusaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Material.CodNormaCompusaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Material____NormaCompusa)
        Me.relationFK____Link_NormaCompusa_Manopera____Manopera = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Manopera____Manopera", New Global.System.Data.DataColumn() {Me.tableManopera.codManoperaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Manopera.codManoperaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Manopera____Manopera)
        Me.relationFK____Link_NormaCompusa_Manopera____NormaCompusa = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Manopera____NormaCompusa", New Global.System.Data.DataColumn() {Me.tableNormaCompusa.codNormaCompusaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Manopera.codNormaCompusaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Manopera____NormaCompusa)
        Me.relationFK____Link_NormaCompusa_Utilaj____NormaCompusa = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Utilaj____NormaCompusa", New Global.System.Data.DataColumn() {Me.tableNormaCompusa.codNormaCompusaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Utilaj.codNormaCompusaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Utilaj____NormaCompusa)
        Me.relationFK____Link_NormaCompusa_Utilaj____Utilaj = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Utilaj____Utilaj", New Global.System.Data.DataColumn() {Me.tableUtilaj.codUtilajColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Utilaj.codUtilajColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Utilaj____Utilaj)
        Me.relationFK____Link_NormaCompusa_Transport____NormaCompusa = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Transport____NormaCompusa", New Global.System.Data.DataColumn() {Me.tableNormaCompusa.codNormaCompusaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Transport.CodNormaCompusaColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Transport____NormaCompusa)
        Me.relationFK____Link_NormaCompusa_Transport____Transport = New Global.System.Data.DataRelation("FK____Link_NormaCompusa_Transport____Transport", New Global.System.Data.DataColumn() {Me.tableTransport.codTransportColumn}, New Global.System.Data.DataColumn() {Me.tableLink_NormaCompusa_Transport.CodTransportColumn}, false)
        Me.Relations.Add(Me.relationFK____Link_NormaCompusa_Transport____Transport)
        Me.relationFK___Link_ListaResurse_Variante___ListaResurse = New Global.System.Data.DataRelation("FK___Link_ListaResurse_Variante___ListaResurse", New Global.System.Data.DataColumn() {Me.tableListaResurse.codListaResurseColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Variante.codListaResurseColumn}, false)
        Me.Relations.Add(Me.relationFK___Link_ListaResurse_Variante___ListaResurse)
        Me.relationFK___Link_ListaResurse_Variante___Variante = New Global.System.Data.DataRelation("FK___Link_ListaResurse_Variante___Variante", New Global.System.Data.DataColumn() {Me.tableVariante.codVariantaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_ListaResurse_Variante.codVariantaColumn}, false)
        Me.Relations.Add(Me.relationFK___Link_ListaResurse_Variante___Variante)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeIndicatoare() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLink_ListaResurse_Material() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLink_Variante_Material() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLink_Variante_Manopera() As Boolean
        Return false
    End Function
    
End Class
