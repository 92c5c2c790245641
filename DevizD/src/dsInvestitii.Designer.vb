Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsInvestitii"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsInvestitii
    Inherits Global.System.Data.DataSet
    
    Private tableDecont As DecontDataTable
    
    Private tableStructura As StructuraDataTable
    
    Private tableDeviz As DevizDataTable
    
    Private tableDevizGeneralStructura As DevizGeneralStructuraDataTable
    
    Private tableDosarRaportare As DosarRaportareDataTable
    
    Private tableEchipament As EchipamentDataTable
    
    Private tableEchipamentDecont As EchipamentDecontDataTable
    
    Private tableGrupResursa_Articol As GrupResursa_ArticolDataTable
    
    Private tableGrupResursaDecont_Articol As GrupResursaDecont_ArticolDataTable
    
    Private tableGrupResursaParinti As GrupResursaParintiDataTable
    
    Private tableGrupResursaParintiDecont As GrupResursaParintiDecontDataTable
    
    Private tableIndici As IndiciDataTable
    
    Private tableIndiciDecont As IndiciDecontDataTable
    
    Private tableLink_Decont_Deviz As Link_Decont_DevizDataTable
    
    Private tableLink_Decont_GrupResursaDecont As Link_Decont_GrupResursaDecontDataTable
    
    Private tableLink_Deviz_GrupResursa As Link_Deviz_GrupResursaDataTable
    
    Private tableLink_DosarRaportare_Structura As Link_DosarRaportare_StructuraDataTable
    
    Private tableLink_GrupResursa_Resursa As Link_GrupResursa_ResursaDataTable
    
    Private tableLink_GrupResursaDecont_ResursaDecont As Link_GrupResursaDecont_ResursaDecontDataTable
    
    Private tableLink_RaportPartial_Structura As Link_RaportPartial_StructuraDataTable
    
    Private tableLink_Structura_Fisier As Link_Structura_FisierDataTable
    
    Private tableLink_OptiuniRaportare_Structura As Link_OptiuniRaportare_StructuraDataTable
    
    Private tableRaportPartial As RaportPartialDataTable
    
    Private tableRecapitulatie As RecapitulatieDataTable
    
    Private tableRecapitulatieDecont As RecapitulatieDecontDataTable
    
    Private tableResursa As ResursaDataTable
    
    Private tableResursaDecont As ResursaDecontDataTable
    
    Private tablesirCalculCantitate As sirCalculCantitateDataTable
    
    Private tableCampuriDGStructura As CampuriDGStructuraDataTable
    
    Private tableParametriDevizGeneralStructura As ParametriDevizGeneralStructuraDataTable
    
    Private tableLink_DevizGeneralStructura_Structura As Link_DevizGeneralStructura_StructuraDataTable
    
    Private tableParteneriStructura As ParteneriStructuraDataTable
    
    Private tableStructuraC1 As StructuraC1DataTable
    
    Private tableParametriiNC_GrupResursa As ParametriiNC_GrupResursaDataTable
    
    Private tableValori_ParametriNC As Valori_ParametriNCDataTable
    
    Private tableParametriiNC_GrupResursaDecont As ParametriiNC_GrupResursaDecontDataTable
    
    Private tableValori_ParametriNC_Decont As Valori_ParametriNC_DecontDataTable
    
    Private tableLink_SituatiiPlata_Decont As Link_SituatiiPlata_DecontDataTable
    
    Private tableComparativInvestitii As ComparativInvestitiiDataTable
    
    Private tableComparativInvestitiiEchivalenteArticoleDeviz As ComparativInvestitiiEchivalenteArticoleDevizDataTable
    
    Private tableComparativInvestitiiEchivalenteDevize As ComparativInvestitiiEchivalenteDevizeDataTable
    
    Private tableComparativInvestitiiEchivalenteResurse As ComparativInvestitiiEchivalenteResurseDataTable
    
    Private tableComparativInvestitiiEchivalenteReteta As ComparativInvestitiiEchivalenteRetetaDataTable
    
    Private tableComparativInvestitiiParticularizari As ComparativInvestitiiParticularizariDataTable
    
    Private tableComparativInvestitiiRaport As ComparativInvestitiiRaportDataTable
    
    Private tableComparativInvestitiiStructura As ComparativInvestitiiStructuraDataTable
    
    Private tableGrupResursaDecont_NormaCompusa As GrupResursaDecont_NormaCompusaDataTable
    
    Private tableGrupResursa_NormaCompusa As GrupResursa_NormaCompusaDataTable
    
    Private tableLinkCategorii_Devize As LinkCategorii_DevizeDataTable
    
    Private tableLinkSubcategorii_Devize As LinkSubcategorii_DevizeDataTable
    
    Private tableCategoriiStructuri As CategoriiStructuriDataTable
    
    Private tableStructuriCentralizare As StructuriCentralizareDataTable
    
    Private tableSubcategoriiStructuri As SubcategoriiStructuriDataTable
    
    Private tableTransportAutomatDeviz As TransportAutomatDevizDataTable
    
    Private tableSablonOptiuniRaportare As SablonOptiuniRaportareDataTable
    
    Private tableFisier As FisierDataTable
    
    Private tableFisierVizivbilitate As FisierVizivbilitateDataTable
    
    Private tableOptiuniRap As OptiuniRapDataTable
    
    Private tableValoriPosibile As ValoriPosibileDataTable
    
    Private tableSablonDevizGeneral As SablonDevizGeneralDataTable
    
    Private tableStructuraSablonDevizGeneral As StructuraSablonDevizGeneralDataTable
    
    Private tableParametriSablonDevizGeneral As ParametriSablonDevizGeneralDataTable
    
    Private relationFK_GrupResursa_NormaCompusa_GrupResursaParinti As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursa_Articol_GrupResursaParinti As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursaDecont_NormaCompusa_GrupResursaParintiDecont As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursaParintiDecont_GrupResursaDecont As Global.System.Data.DataRelation
    
    Private relationFK_Indici_Recapitulatie As Global.System.Data.DataRelation
    
    Private relationFK_IndiciDecont_RecapitulatieDecont As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursaDecont_Link_Decont_Deviz As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursaDecont_Link_Decont_GrupResursaDecont As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursa_Link_Deviz_GrupResursa As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursa_Link_GrupResursa_Resursa As Global.System.Data.DataRelation
    
    Private relationFK_Link_GrupResursa_Resursa_Resursa As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursaDecont_Link_GrupResursaDecont_ResursaDecont As Global.System.Data.DataRelation
    
    Private relationFK_Link_GrupResursaDecont_ResursaDecont_ResursaDecont As Global.System.Data.DataRelation
    
    Private relationFK_Fisier_Link_Structura_Fisier As Global.System.Data.DataRelation
    
    Private relationFK_SablonOptiuniRaportare_Link_OptiuniRaportare_Structura As Global.System.Data.DataRelation
    
    Private relationFK_DevizGeneralStructura_CampuriDGStructura As Global.System.Data.DataRelation
    
    Private relationFK_DevizGeneralStructura_Link_DevizGeneralStructura_Structura As Global.System.Data.DataRelation
    
    Private relationStructura_StructuraC1 As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursa_Articol_ParametriiNC_GrupResursa As Global.System.Data.DataRelation
    
    Private relationFK_ParametriiNC_GrupResursa_Valori_ParametriNC As Global.System.Data.DataRelation
    
    Private relationFK_GrupResursaDecont_Articol_ParametriiNC_GrupResursaDecont As Global.System.Data.DataRelation
    
    Private relationFK_ParametriiNC_GrupResursaDecont_Valori_ParametriNC_Decont As Global.System.Data.DataRelation
    
    Private relationFK_Structura_ComparativInvestitii As Global.System.Data.DataRelation
    
    Private relationFK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii As Global.System.Data.DataRelation
    
    Private relationFK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii As Global.System.Data.DataRelation
    
    Private relationFK_ComparativInvestitii_ComparativInvestitiiEchivalenteResurse As Global.System.Data.DataRelation
    
    Private relationFK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii As Global.System.Data.DataRelation
    
    Private relationFK_ComparativInvestitiiParticularizari_ComparativInvestitii As Global.System.Data.DataRelation
    
    Private relationFK_ComparativInvestitiiRaport_ComparativInvestitii As Global.System.Data.DataRelation
    
    Private relationFK_ComparativInvestitiiStructura_ComparativInvestitii As Global.System.Data.DataRelation
    
    Private relationFK_CategoriiStructuri_LinkCategorii_Devize As Global.System.Data.DataRelation
    
    Private relationFK_Deviz_LinkCategorii_Devize As Global.System.Data.DataRelation
    
    Private relationFK_SubcategoriiStructuri_LinkSubcategorii_Devize As Global.System.Data.DataRelation
    
    Private relationFK_Deviz_LinkSubcategorii_Devize As Global.System.Data.DataRelation
    
    Private relationFK_StructuriCentralizare_CategoriiStructuri As Global.System.Data.DataRelation
    
    Private relationFK_Deviz_TransportAutomatDeviz As Global.System.Data.DataRelation
    
    Private relationFK_OptiuniRap_SablonOptiuniRaportare As Global.System.Data.DataRelation
    
    Private relationFK_Fisier_FisierVizivbilitate As Global.System.Data.DataRelation
    
    Private relationFK_OptiuniRap_ValoriPosibile As Global.System.Data.DataRelation
    
    Private relationFK_Structura_SablonDevizGeneral As Global.System.Data.DataRelation
    
    Private relationFK_SablonDevizGeneral_StructuraSablonDevizGeneral As Global.System.Data.DataRelation
    
    Private relationFK_SablonDevizGeneral_ParametriSablonDevizGeneral As Global.System.Data.DataRelation
    
    Private relationCategoriiStructuri_SubcategoriiStructuri As Global.System.Data.DataRelation
    
    Private relationFisier_SablonOptiuniRaportare As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Decont")) Is Nothing) Then
                MyBase.Tables.Add(New DecontDataTable(ds.Tables("Decont")))
            End If
            If (Not (ds.Tables("Structura")) Is Nothing) Then
                MyBase.Tables.Add(New StructuraDataTable(ds.Tables("Structura")))
            End If
            If (Not (ds.Tables("Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New DevizDataTable(ds.Tables("Deviz")))
            End If
            If (Not (ds.Tables("DevizGeneralStructura")) Is Nothing) Then
                MyBase.Tables.Add(New DevizGeneralStructuraDataTable(ds.Tables("DevizGeneralStructura")))
            End If
            If (Not (ds.Tables("DosarRaportare")) Is Nothing) Then
                MyBase.Tables.Add(New DosarRaportareDataTable(ds.Tables("DosarRaportare")))
            End If
            If (Not (ds.Tables("Echipament")) Is Nothing) Then
                MyBase.Tables.Add(New EchipamentDataTable(ds.Tables("Echipament")))
            End If
            If (Not (ds.Tables("EchipamentDecont")) Is Nothing) Then
                MyBase.Tables.Add(New EchipamentDecontDataTable(ds.Tables("EchipamentDecont")))
            End If
            If (Not (ds.Tables("GrupResursa_Articol")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursa_ArticolDataTable(ds.Tables("GrupResursa_Articol")))
            End If
            If (Not (ds.Tables("GrupResursaDecont_Articol")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaDecont_ArticolDataTable(ds.Tables("GrupResursaDecont_Articol")))
            End If
            If (Not (ds.Tables("GrupResursaParinti")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaParintiDataTable(ds.Tables("GrupResursaParinti")))
            End If
            If (Not (ds.Tables("GrupResursaParintiDecont")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaParintiDecontDataTable(ds.Tables("GrupResursaParintiDecont")))
            End If
            If (Not (ds.Tables("Indici")) Is Nothing) Then
                MyBase.Tables.Add(New IndiciDataTable(ds.Tables("Indici")))
            End If
            If (Not (ds.Tables("IndiciDecont")) Is Nothing) Then
                MyBase.Tables.Add(New IndiciDecontDataTable(ds.Tables("IndiciDecont")))
            End If
            If (Not (ds.Tables("Link_Decont_Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Decont_DevizDataTable(ds.Tables("Link_Decont_Deviz")))
            End If
            If (Not (ds.Tables("Link_Decont_GrupResursaDecont")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Decont_GrupResursaDecontDataTable(ds.Tables("Link_Decont_GrupResursaDecont")))
            End If
            If (Not (ds.Tables("Link_Deviz_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Deviz_GrupResursaDataTable(ds.Tables("Link_Deviz_GrupResursa")))
            End If
            If (Not (ds.Tables("Link_DosarRaportare_Structura")) Is Nothing) Then
                MyBase.Tables.Add(New Link_DosarRaportare_StructuraDataTable(ds.Tables("Link_DosarRaportare_Structura")))
            End If
            If (Not (ds.Tables("Link_GrupResursa_Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_GrupResursa_ResursaDataTable(ds.Tables("Link_GrupResursa_Resursa")))
            End If
            If (Not (ds.Tables("Link_GrupResursaDecont_ResursaDecont")) Is Nothing) Then
                MyBase.Tables.Add(New Link_GrupResursaDecont_ResursaDecontDataTable(ds.Tables("Link_GrupResursaDecont_ResursaDecont")))
            End If
            If (Not (ds.Tables("Link_RaportPartial_Structura")) Is Nothing) Then
                MyBase.Tables.Add(New Link_RaportPartial_StructuraDataTable(ds.Tables("Link_RaportPartial_Structura")))
            End If
            If (Not (ds.Tables("Link_Structura_Fisier")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Structura_FisierDataTable(ds.Tables("Link_Structura_Fisier")))
            End If
            If (Not (ds.Tables("Link_OptiuniRaportare_Structura")) Is Nothing) Then
                MyBase.Tables.Add(New Link_OptiuniRaportare_StructuraDataTable(ds.Tables("Link_OptiuniRaportare_Structura")))
            End If
            If (Not (ds.Tables("RaportPartial")) Is Nothing) Then
                MyBase.Tables.Add(New RaportPartialDataTable(ds.Tables("RaportPartial")))
            End If
            If (Not (ds.Tables("Recapitulatie")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatieDataTable(ds.Tables("Recapitulatie")))
            End If
            If (Not (ds.Tables("RecapitulatieDecont")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatieDecontDataTable(ds.Tables("RecapitulatieDecont")))
            End If
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("ResursaDecont")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDecontDataTable(ds.Tables("ResursaDecont")))
            End If
            If (Not (ds.Tables("sirCalculCantitate")) Is Nothing) Then
                MyBase.Tables.Add(New sirCalculCantitateDataTable(ds.Tables("sirCalculCantitate")))
            End If
            If (Not (ds.Tables("CampuriDGStructura")) Is Nothing) Then
                MyBase.Tables.Add(New CampuriDGStructuraDataTable(ds.Tables("CampuriDGStructura")))
            End If
            If (Not (ds.Tables("ParametriDevizGeneralStructura")) Is Nothing) Then
                MyBase.Tables.Add(New ParametriDevizGeneralStructuraDataTable(ds.Tables("ParametriDevizGeneralStructura")))
            End If
            If (Not (ds.Tables("Link_DevizGeneralStructura_Structura")) Is Nothing) Then
                MyBase.Tables.Add(New Link_DevizGeneralStructura_StructuraDataTable(ds.Tables("Link_DevizGeneralStructura_Structura")))
            End If
            If (Not (ds.Tables("ParteneriStructura")) Is Nothing) Then
                MyBase.Tables.Add(New ParteneriStructuraDataTable(ds.Tables("ParteneriStructura")))
            End If
            If (Not (ds.Tables("StructuraC1")) Is Nothing) Then
                MyBase.Tables.Add(New StructuraC1DataTable(ds.Tables("StructuraC1")))
            End If
            If (Not (ds.Tables("ParametriiNC_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New ParametriiNC_GrupResursaDataTable(ds.Tables("ParametriiNC_GrupResursa")))
            End If
            If (Not (ds.Tables("Valori_ParametriNC")) Is Nothing) Then
                MyBase.Tables.Add(New Valori_ParametriNCDataTable(ds.Tables("Valori_ParametriNC")))
            End If
            If (Not (ds.Tables("ParametriiNC_GrupResursaDecont")) Is Nothing) Then
                MyBase.Tables.Add(New ParametriiNC_GrupResursaDecontDataTable(ds.Tables("ParametriiNC_GrupResursaDecont")))
            End If
            If (Not (ds.Tables("Valori_ParametriNC_Decont")) Is Nothing) Then
                MyBase.Tables.Add(New Valori_ParametriNC_DecontDataTable(ds.Tables("Valori_ParametriNC_Decont")))
            End If
            If (Not (ds.Tables("Link_SituatiiPlata_Decont")) Is Nothing) Then
                MyBase.Tables.Add(New Link_SituatiiPlata_DecontDataTable(ds.Tables("Link_SituatiiPlata_Decont")))
            End If
            If (Not (ds.Tables("ComparativInvestitii")) Is Nothing) Then
                MyBase.Tables.Add(New ComparativInvestitiiDataTable(ds.Tables("ComparativInvestitii")))
            End If
            If (Not (ds.Tables("ComparativInvestitiiEchivalenteArticoleDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New ComparativInvestitiiEchivalenteArticoleDevizDataTable(ds.Tables("ComparativInvestitiiEchivalenteArticoleDeviz")))
            End If
            If (Not (ds.Tables("ComparativInvestitiiEchivalenteDevize")) Is Nothing) Then
                MyBase.Tables.Add(New ComparativInvestitiiEchivalenteDevizeDataTable(ds.Tables("ComparativInvestitiiEchivalenteDevize")))
            End If
            If (Not (ds.Tables("ComparativInvestitiiEchivalenteResurse")) Is Nothing) Then
                MyBase.Tables.Add(New ComparativInvestitiiEchivalenteResurseDataTable(ds.Tables("ComparativInvestitiiEchivalenteResurse")))
            End If
            If (Not (ds.Tables("ComparativInvestitiiEchivalenteReteta")) Is Nothing) Then
                MyBase.Tables.Add(New ComparativInvestitiiEchivalenteRetetaDataTable(ds.Tables("ComparativInvestitiiEchivalenteReteta")))
            End If
            If (Not (ds.Tables("ComparativInvestitiiParticularizari")) Is Nothing) Then
                MyBase.Tables.Add(New ComparativInvestitiiParticularizariDataTable(ds.Tables("ComparativInvestitiiParticularizari")))
            End If
            If (Not (ds.Tables("ComparativInvestitiiRaport")) Is Nothing) Then
                MyBase.Tables.Add(New ComparativInvestitiiRaportDataTable(ds.Tables("ComparativInvestitiiRaport")))
            End If
            If (Not (ds.Tables("ComparativInvestitiiStructura")) Is Nothing) Then
                MyBase.Tables.Add(New ComparativInvestitiiStructuraDataTable(ds.Tables("ComparativInvestitiiStructura")))
            End If
            If (Not (ds.Tables("GrupResursaDecont_NormaCompusa")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaDecont_NormaCompusaDataTable(ds.Tables("GrupResursaDecont_NormaCompusa")))
            End If
            If (Not (ds.Tables("GrupResursa_NormaCompusa")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursa_NormaCompusaDataTable(ds.Tables("GrupResursa_NormaCompusa")))
            End If
            If (Not (ds.Tables("LinkCategorii_Devize")) Is Nothing) Then
                MyBase.Tables.Add(New LinkCategorii_DevizeDataTable(ds.Tables("LinkCategorii_Devize")))
            End If
            If (Not (ds.Tables("LinkSubcategorii_Devize")) Is Nothing) Then
                MyBase.Tables.Add(New LinkSubcategorii_DevizeDataTable(ds.Tables("LinkSubcategorii_Devize")))
            End If
            If (Not (ds.Tables("CategoriiStructuri")) Is Nothing) Then
                MyBase.Tables.Add(New CategoriiStructuriDataTable(ds.Tables("CategoriiStructuri")))
            End If
            If (Not (ds.Tables("StructuriCentralizare")) Is Nothing) Then
                MyBase.Tables.Add(New StructuriCentralizareDataTable(ds.Tables("StructuriCentralizare")))
            End If
            If (Not (ds.Tables("SubcategoriiStructuri")) Is Nothing) Then
                MyBase.Tables.Add(New SubcategoriiStructuriDataTable(ds.Tables("SubcategoriiStructuri")))
            End If
            If (Not (ds.Tables("TransportAutomatDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New TransportAutomatDevizDataTable(ds.Tables("TransportAutomatDeviz")))
            End If
            If (Not (ds.Tables("SablonOptiuniRaportare")) Is Nothing) Then
                MyBase.Tables.Add(New SablonOptiuniRaportareDataTable(ds.Tables("SablonOptiuniRaportare")))
            End If
            If (Not (ds.Tables("Fisier")) Is Nothing) Then
                MyBase.Tables.Add(New FisierDataTable(ds.Tables("Fisier")))
            End If
            If (Not (ds.Tables("FisierVizivbilitate")) Is Nothing) Then
                MyBase.Tables.Add(New FisierVizivbilitateDataTable(ds.Tables("FisierVizivbilitate")))
            End If
            If (Not (ds.Tables("OptiuniRap")) Is Nothing) Then
                MyBase.Tables.Add(New OptiuniRapDataTable(ds.Tables("OptiuniRap")))
            End If
            If (Not (ds.Tables("ValoriPosibile")) Is Nothing) Then
                MyBase.Tables.Add(New ValoriPosibileDataTable(ds.Tables("ValoriPosibile")))
            End If
            If (Not (ds.Tables("SablonDevizGeneral")) Is Nothing) Then
                MyBase.Tables.Add(New SablonDevizGeneralDataTable(ds.Tables("SablonDevizGeneral")))
            End If
            If (Not (ds.Tables("StructuraSablonDevizGeneral")) Is Nothing) Then
                MyBase.Tables.Add(New StructuraSablonDevizGeneralDataTable(ds.Tables("StructuraSablonDevizGeneral")))
            End If
            If (Not (ds.Tables("ParametriSablonDevizGeneral")) Is Nothing) Then
                MyBase.Tables.Add(New ParametriSablonDevizGeneralDataTable(ds.Tables("ParametriSablonDevizGeneral")))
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
    Public ReadOnly Property Decont() As DecontDataTable
        Get
            Return Me.tableDecont
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Structura() As StructuraDataTable
        Get
            Return Me.tableStructura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Deviz() As DevizDataTable
        Get
            Return Me.tableDeviz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DevizGeneralStructura() As DevizGeneralStructuraDataTable
        Get
            Return Me.tableDevizGeneralStructura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DosarRaportare() As DosarRaportareDataTable
        Get
            Return Me.tableDosarRaportare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Echipament() As EchipamentDataTable
        Get
            Return Me.tableEchipament
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EchipamentDecont() As EchipamentDecontDataTable
        Get
            Return Me.tableEchipamentDecont
        End Get
    End Property
    
End Class
