Option Strict Off
Option Explicit On

Partial Public Class dsInvestitii
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
    
End Class
