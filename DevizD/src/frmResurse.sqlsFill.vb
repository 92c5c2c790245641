' Loads and exposes the resource catalogues for the resources window: materials, labour,
' machinery, transport, vehicles, equipment, supplier offers and resource lists, each from a fixed
' SQL SELECT. The shared sqlsFill properties only build query text, and the Tbl properties hand
' out the filled tables, which other parts of the class populate. Equipment tree nodes carry
' synthetic keys made by adding fixed offsets to real county and partner codes, and helper
' properties convert between the two. The form is a single instance: the private constructor is
' reached only through getInstance, which applies licence rights to menus, grids and editability.
' Option Compare Text makes VB string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.CommonControls
Imports GarneTo.DataSourceComponents
Imports System.ComponentModel
Imports GarneTo.ErrorReporting
Imports GarneTo.FormatareControale


Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "Membri"
    ''' <summary>
    ''' Typed table created with each form instance; a new instance from getInstance starts with an
    ''' empty tree source.
    ''' </summary>
    Private _tblTreeResurse As New DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Judete and CAEN are the only groupings sqlsFillMatOfertaCpsa accepts; any other value makes
    ''' it throw NotImplementedException.
    ''' </summary>
    Private modGrupareOferte As enum_grupareOferte = enum_grupareOferte.Judete
    Private eCut As Boolean = False
    ''' <summary>
    ''' Sort orders for the resource trees are kept separately, so changing one tree's order leaves
    ''' the others as they are.
    ''' </summary>
    Private tipSortareMateriale As SortareTree = SortareTree.codCAEN
    Private tipSortareManopera As SortareTree = SortareTree.codCOR
    Private tipSortareUtilaj As SortareTree = SortareTree.codGrupUtilaj
    Private tipSortareListeMat As SortareTree = SortareTree.codLista
    Private tipSortareListeUti As SortareTree = SortareTree.codListaUti
    Private tipSortareListeArt As SortareTree = SortareTree.codListaArt
    Private tipSortareMatOferta As SortareTree = SortareTree.codCAEN
    Private tipSortareUtOferta As SortareTree = SortareTree.codCAEN
    Private tipAfisareMateriale As String = "123"
    Private tipAfisareManopera As String = "12"
    Private tipAfisareUtilaj As String = "12"
    Private tipAfisareListaMat As String = "12"
    Private tipAfisareListaUti As String = "12"
    Private tipAfisareListaArt As String = "12"
    ''' <summary>
    ''' WithEvents lets Handles clauses in the class receive events from this search object.
    ''' </summary>
    Private WithEvents _obCautare As New clsCautare
    ''' <summary>
    ''' Public list that the constructor fills by calling initializareColoaneMatEditabile.
    ''' </summary>
    Public _coloaneMaterialEditabile As New ArrayList

    Private dgvPreturi_CellValueChanged_Activ As Boolean = True


    ''' <summary>
    ''' Maps a real county code to its equipment-tree key by adding 210000000, so county 12 becomes
    ''' 210000012. Partner keys use 220000000, so the two kinds of node stay apart only while county
    ''' codes are below 10000000; county 10000000 would give 220000000, the same key as partner 0.
    ''' </summary>
    Public Shared ReadOnly Property codJudetEchipamentTree(ByVal codJudetReal As Int64) As Int64
        Get
            Return codJudetReal + 210000000
        End Get
    End Property
    ''' <summary>
    ''' Uses the selected tree node's parent as the county and the node's own code as the partner.
    ''' The overload ignores the county, so the result depends only on codNod.
    ''' </summary>
    Public ReadOnly Property codFurnizorEchipamentReal() As Int64
        Get
            Return codFurnizorEchipamentReal(codJudetEchipamentReal(treeResurse.SelectedDataSourceNode.DataSource.codParinte), treeResurse.SelectedDataSourceNode.codNod)
        End Get
    End Property
    ''' <summary>
    ''' The codJudet argument is accepted but not used in the calculation.
    ''' </summary>
    Public Shared ReadOnly Property codFurnizorEchipamentReal(ByVal codJudet As Int64, ByVal codPartenerTree As Int64) As Int64
        Get
            ' This reverses codEchipamentePartenerTree. With tree code 220000005 the result is
            ' 220000005 - 220000000 = 5, whatever the county.
            Dim cod_partener_real As Int64 = codPartenerTree - 220000000
            Return cod_partener_real
        End Get
    End Property

    ''' <summary>
    ''' The county argument does not affect the key, so one partner gets the same tree code under
    ''' every county.
    ''' </summary>
    Public Shared ReadOnly Property codEchipamentePartenerTree(ByVal codEchipamentePartenerReal As Int64, ByVal codEchipamenteJudetReal As Int64) As Int64
        Get
            ' Keys a partner under its county as 220000000 + partner, so partner 5 becomes
            ' 220000005. codFurnizorEchipamentReal(Int64, Int64) must stay its exact inverse.
            Return codEchipamentePartenerReal + 220000000
        End Get
    End Property

    ''' <summary>
    ''' Applies the one-argument overload to the code of the currently selected tree node.
    ''' </summary>
    Public ReadOnly Property codJudetEchipamentReal() As Int64
        Get
            Return codJudetEchipamentReal(treeResurse.GetCodNod)
        End Get
    End Property

    ''' <summary>
    ''' Returns the backing table as it is; callers share the same DataTable instance and see later
    ''' changes to it.
    ''' </summary>
    Public ReadOnly Property TblManoperaCOR() As DataTable
        Get
            Return _tblManoperaCOR
        End Get
    End Property
    Public ReadOnly Property TblUtilaje() As DataTable
        Get
            Return _tblUtilaje
        End Get
    End Property
    Public ReadOnly Property TblTransport() As DataTable
        Get
            Return _tblTransport
        End Get
    End Property
    Public ReadOnly Property TblMijloaceTransport() As DataTable
        Get
            Return _tblMijloaceTransport
        End Get
    End Property
    Public ReadOnly Property TblEchipamente() As DataTable
        Get
            Return _tblEchipamente
        End Get
    End Property
    Public ReadOnly Property TblMaterialeCAEN() As DataTable
        Get
            Return _tblMaterialeCAEN
        End Get
    End Property
    Public ReadOnly Property TblMatOfertaCAEN() As DataTable
        Get
            Return _tblMatOfertaCAEN
        End Get
    End Property
    Public ReadOnly Property TblUtOfertaJudet() As DataTable
        Get
            Return _tblUtOfertaJudet
        End Get
    End Property
    ''' <summary>
    ''' Returns whatever the resource grid is bound to. The conversion to DataTable fails with an
    ''' InvalidCastException if the grid is bound to another kind of source.
    ''' </summary>
    Public ReadOnly Property getResursaCurenta() As DataTable
        Get
            Return dgvResurse.DataSource
        End Get
    End Property


    ''' <summary>
    ''' DISTINCT collapses the duplicates that arise when an equipment row has several prices or
    ''' several technical sheets. The INNER JOIN on PretEchipament keeps only priced equipment, and
    ''' the final INNER JOIN drops equipment that has no group. Counties are matched to partners by
    ''' name, Judete.Judet against Parteneri.Localitate, so a locality spelled differently from the
    ''' county name drops the partner.
    ''' </summary>
    Private Shared ReadOnly Property sqlsFillEchipamente() As String
        Get
            Return _
        "SELECT DISTINCT Echipamente.codEchipament, Judete.codJudet, Parteneri.codPartener, Echipamente.Simbol, Echipamente.Denumire, Echipamente.UM, " & vbCrLf & _
        "	FisaTehnica.codFisaTehnica, FisaTehnica.Denumire AS FisaTehnica, Link_Echipamente_GrupEchipamente.codGrupEchipamente, Parteneri.Denumire AS DenumirePartener " & vbCrLf & _
        "FROM Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate INNER JOIN Echipamente ON Parteneri.codPartener = Echipamente.codPartener INNER JOIN" & vbCrLf & _
        "	PretEchipament ON Echipamente.codEchipament=PretEchipament.codEchipament LEFT JOIN Link_Echipamente_FisaTehnica ON " & vbCrLf & _
        "	Echipamente.codEchipament = Link_Echipamente_FisaTehnica.codEchipament LEFT JOIN FisaTehnica " & vbCrLf & _
        "	ON Link_Echipamente_FisaTehnica.codFisaTehnica = FisaTehnica.codFisaTehnica INNER JOIN Link_Echipamente_GrupEchipamente ON Echipamente.codEchipament = Link_Echipamente_GrupEchipamente.codEchipamente"
        End Get
    End Property

    ''' <summary>
    ''' Reads the Tip of the current material resource list. The code is appended straight into the
    ''' SQL text and the scalar is converted with CInt.
    ''' </summary>
    Private ReadOnly Property TipListaCurenta() As Int32
        Get
            Return CInt(utilDB.executeScalar("SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codListaResurseMaterialReal))
        End Get
    End Property

    ''' <summary>
    ''' Chooses between two column sets depending on utilizatori.eHaspDataConstruct. The consuming
    ''' code has to handle either shape.
    ''' </summary>
    Private Shared ReadOnly Property sqlsFillMaterialeCpsa() As String
        Get
            If utilizatori.eHaspDataConstruct Then
                ' Renames the _DC columns to generic names such as Pret, Owner and Validat.
                ' ROW_NUMBER numbers the rows 1, 2, 3 in codMaterial order, whatever order the
                ' rows are finally read in.
                Return "SELECT  ROW_NUMBER() OVER(ORDER BY MT.codMaterial) as NrCrt, MT.codMaterial, MT.codCAEN as codCAEN, MT.Obs_DC, MT.Denumire, MT.Grupa_DC, MT.Greutate, MT.UM, MT.codEx, MT.Fraht, MT.MonedaFraht, MT.Vagonabil, " & vbCrLf & _
                "        MT.Pret449, MT.Pret_DC as Pret, MT.MonedaPret_DC as MonedaPret, MT.IndexPret_DC, MT.PretulMeu_DC as PretulMeu, MT.MonedaPretulMeu_DC as MonedaPretulMeu, MT.TipPret_DC, MT.WebSite_DC, MT.DataSetarePret_DC as DataSetarePret_DC, " & vbCrLf & _
                "        MT.Owner_DC as Owner, MT.Validat_DC Validat, MT.DataValidare_DC as DataValidare, " & vbCrLf & _
                "        MT.GrupaMateriale_DC as GrupaMateriale, MT.CAEN_DC as CAEN, FolositInLista_DC, FolositInVariante_DC,   " & vbCrLf & _
                "        MT.PretActual, MT.MonedaPretActual, MT.PretActualFix, MT.TipPretActual, MT.FurnizorPretActual, MT.DataPretActual   " & vbCrLf & _
                " FROM   MaterialTehnologic  as MT"

            Else
                ' Each material appears once per CPSA link. Through the RIGHT OUTER JOIN, a
                ' material with no group row is still listed, with DenumireGrupaMateriale NULL,
                ' because concatenating NULL with '+' normally yields NULL in SQL Server.
                Return "SELECT  MT.codEx, MT.codMaterial, LMTC.codCAEN, MT.Denumire, MT.Greutate, MT.UM, " & vbCrLf & _
                "        MT.Fraht, MT.MonedaFraht, MT.Vagonabil, " & vbCrLf & _
                "        GM.DenumireGrupa + ' - ' + GM.DenumireTransport AS DenumireGrupaMateriale,  " & vbCrLf & _
                "        MT.PretActual, MT.MonedaPretActual, MT.PretActualFix, MT.TipPretActual, MT.FurnizorPretActual, MT.DataPretActual   " & vbCrLf & _
                "FROM         GrupeMateriale GM INNER JOIN" & vbCrLf & _
                "                      Link_MaterialTehnologic_GrupeMateriale LMTGM ON GM.codGrupaMateriale = LMTGM.codGrupaMateriale RIGHT OUTER JOIN" & vbCrLf & _
                "                      Link_MaterialTehnologic_CPSA LMTC INNER JOIN" & vbCrLf & _
                "                      MaterialTehnologic MT ON LMTC.codMaterial = MT.codMaterial ON " & vbCrLf & _
                "                      LMTGM.codMaterial = MT.codMaterial"
            End If
        End Get
    End Property
    ''' <summary>
    ''' Both branches return the same columns except the grouping key. It is codCPSA for CAEN
    ''' grouping and codJudet for county grouping, so consumers must read the key that matches the
    ''' mode they passed.
    ''' </summary>
    Private Shared ReadOnly Property sqlsFillMatOfertaCpsa(ByVal grupare As enum_grupareOferte) As String
        Get
            Dim sqlc As String = String.Empty
            Select Case grupare
                Case enum_grupareOferte.CAEN
                    ' INNER JOIN on PretMaterialOferta gives one row per price, so an offer with
                    ' three prices yields three rows and an offer with no price is left out.
                    sqlc = "SELECT     MaterialOferta.codMaterialOferta, " & vbCrLf & _
                                    "		PretMaterialOferta.codPretMaterialOferta, " & vbCrLf & _
                                    "		Link_MaterialOferta_CPSA.codCPSA, " & vbCrLf & _
                                    "		Parteneri.codPartener, " & vbCrLf & _
                                    "		MaterialOferta.codEx, " & vbCrLf & _
                                    "		MaterialOferta.Denumire, " & vbCrLf & _
                                    "		MaterialOferta.UM, " & vbCrLf & _
                                    "		PretMaterialOferta.Pret, " & vbCrLf & _
                                    "		PretMaterialOferta.Moneda, " & vbCrLf & _
                                    "		PretMaterialOferta.Data, " & vbCrLf & _
                                    "		PretMaterialOferta.DataMax" & vbCrLf & _
                                    "FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf & _
                                    "                      MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                                    "                      Parteneri ON MaterialOferta.codPartener = Parteneri.codPartener INNER JOIN" & vbCrLf & _
                                    "                      PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta"
                Case enum_grupareOferte.Judete
                    ' Partners are placed in counties by matching Judete.Judet to
                    ' Parteneri.Localitate by name, the same rule the equipment query uses.
                    sqlc = "SELECT     MaterialOferta.codMaterialOferta, " & vbCrLf & _
                                    "		PretMaterialOferta.codPretMaterialOferta, " & vbCrLf & _
                                    "		Judete.codJudet, " & vbCrLf & _
                                    "		Parteneri.codPartener, " & vbCrLf & _
                                    "		MaterialOferta.codEx, " & vbCrLf & _
                                    "		MaterialOferta.Denumire, " & vbCrLf & _
                                    "		MaterialOferta.UM, " & vbCrLf & _
                                    "		PretMaterialOferta.Pret," & vbCrLf & _
                                    "		PretMaterialOferta.Moneda, " & vbCrLf & _
                                    "		PretMaterialOferta.Data, " & vbCrLf & _
                                    "		PretMaterialOferta.DataMax" & vbCrLf & _
                                    "FROM        MaterialOferta INNER JOIN" & vbCrLf & _
                                    "                      Parteneri ON MaterialOferta.codPartener = Parteneri.codPartener INNER JOIN" & vbCrLf & _
                                    "                      Judete ON Judete.Judet = Parteneri.Localitate INNER JOIN" & vbCrLf & _
                                    "                      PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta"

                ' Any grouping other than CAEN or Judete fails loudly instead of returning empty
                ' SQL.
                Case Else : Throw New NotImplementedException(grupare.ToString)
            End Select
            Return sqlc
        End Get
    End Property


    ''' <summary>
    ''' Unlike material offers, prices are LEFT OUTER joined here, so an unpriced machinery offer
    ''' still appears with NULL Pret, Moneda and Data. There is no DataMax column.
    ''' </summary>
    Private Shared ReadOnly Property sqlsFillUtOferta() As String
        Get
            Dim sqlc As String = String.Empty

            sqlc = "SELECT     UtilajOferta.codUtilajOferta, " & vbCrLf & _
                           "		PretUtilajOferta.codPretUtilajOferta, " & vbCrLf & _
                           "		Judete.codJudet, " & vbCrLf & _
                           "		Parteneri.codPartener, " & vbCrLf & _
                           "		UtilajOferta.codEx, " & vbCrLf & _
                           "		UtilajOferta.Denumire, " & vbCrLf & _
                           "		UtilajOferta.UM, " & vbCrLf & _
                           "		PretUtilajOferta.Pret, " & vbCrLf & _
                           "		PretUtilajOferta.Moneda, " & vbCrLf & _
                           "		PretUtilajOferta.Data" & vbCrLf & _
                           "FROM         UtilajOferta INNER JOIN" & vbCrLf & _
                           "                      Parteneri ON UtilajOferta.codPartener = Parteneri.codPartener INNER JOIN" & vbCrLf & _
                           "                      Judete ON Judete.Judet = Parteneri.Localitate LEFT OUTER JOIN" & vbCrLf & _
                           "                      PretUtilajOferta ON UtilajOferta.codUtilajOferta = PretUtilajOferta.codUtilajOferta"

            Return sqlc
        End Get
    End Property


    Private Shared ReadOnly Property sqlsFillManoperaCor() As String
        Get
            ' Returns both codCOR and codCOR2, and gives one row per link row, so a labour item
            ' linked twice appears twice.
            Return " SELECT Link_Manopera_COR.codCOR, Link_Manopera_COR.codCOR2, Manopera.codManopera, " & vbCrLf & _
                    "        Manopera.codEx, Manopera.Denumire, Manopera.UM,  " & vbCrLf & _
                    "        Manopera.PretActual, Manopera.MonedaPretActual, Manopera.PretActualFix, Manopera.TipPretActual, Manopera.DataPretActual   " & vbCrLf & _
                     " FROM Link_Manopera_COR INNER JOIN Manopera ON Link_Manopera_COR.codManopera = Manopera.codManopera "
        End Get
    End Property

    Private Shared ReadOnly Property sqlsFillUtilaj() As String
        Get
            ' Each machine appears once for every group it is linked to; machines with no group
            ' link are left out.
            Return " SELECT Utilaj.codUtilaj, codEx, Denumire, UM, Tip, ConsumCarburant, Link_Utilaj_GrupUtilaj.codGrupUtilaj, " & vbCrLf & _
                    "        Utilaj.PretActual, Utilaj.MonedaPretActual, Utilaj.PretActualFix, Utilaj.TipPretActual, Utilaj.FurnizorPretActual, Utilaj.DataPretActual   " & vbCrLf & _
                     " FROM Utilaj  INNER JOIN Link_Utilaj_GrupUtilaj  ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj"
        End Get
    End Property

    Private Shared ReadOnly Property sqlsFillTransport() As String
        Get
            ' Same shape as the machinery query: one row per transport-group link, and ungrouped
            ' transport is left out.
            Return " SELECT Transport.codTransport, codEx, Denumire, UM, Link_Transport_GrupTransport.codGrupTransport, " & vbCrLf & _
                   "        Transport.PretActual, Transport.MonedaPretActual, Transport.PretActualFix, Transport.TipPretActual, Transport.FurnizorPretActual, Transport.DataPretActual   " & vbCrLf & _
                    " FROM Transport  INNER JOIN Link_Transport_GrupTransport  ON Transport.codTransport = Link_Transport_GrupTransport.codTransport"
        End Get
    End Property

    Private Shared ReadOnly Property sqlsFillMijloaceTransport() As String
        Get
            ' TipAuto.Denumire is aliased to Tip so it does not clash with ParcAuto.Denumire in
            ' the result. The ParcAuto link column is codParcAuto, not codAuto.
            Return "SELECT ParcAuto.codAuto, TipAuto.codTipAuto, ParcAuto.Denumire, ParcAuto.Capacitatea, ParcAuto.VitezaMedie,  " & vbCrLf & _
                   "   ParcAuto.Proprietatea, TipAuto.Denumire AS Tip, Link_ParcAuto_GrupParcAuto.codGrupParcAuto " & vbCrLf & _
                   "FROM ParcAuto INNER JOIN TipAuto ON ParcAuto.codTipAuto = TipAuto.codTipAuto INNER JOIN Link_ParcAuto_GrupParcAuto ON " & vbCrLf & _
                   "ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codParcAuto"
        End Get
    End Property

    Private Shared ReadOnly Property sqlsFillMaterialeLista() As String
        Get
            ' Each of the four list queries returns one row per membership in a resource list,
            ' with the list code in codListaResurse so the rows can be filtered per list.
            Return "SELECT     MaterialTehnologic.codMaterial, MaterialTehnologic.codEx, MaterialTehnologic.Denumire, " & vbCrLf & _
                "                      Link_ListaResurse_Material.codListaResurse AS codListaResurse" & vbCrLf & _
                  "FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
                  "                      Link_ListaResurse_Material ON MaterialTehnologic.codMaterial = Link_ListaResurse_Material.codMaterial"
        End Get
    End Property
    Private Shared ReadOnly Property sqlsFillManoperaLista() As String
        Get
            Return "SELECT     Manopera.codManopera, Manopera.codEx, Manopera.Denumire, Link_ListaResurse_Manopera.codListaResurse AS codListaResurse" & vbCrLf & _
                  "FROM         Manopera INNER JOIN" & vbCrLf & _
                  "                      Link_ListaResurse_Manopera ON Manopera.codManopera = Link_ListaResurse_Manopera.codManopera"
        End Get
    End Property
    Private Shared ReadOnly Property sqlsFillUtilajeLista() As String
        Get
            Return "SELECT     Utilaj.codUtilaj, Utilaj.codEx, Utilaj.Denumire, Link_ListaResurse_Utilaj.codListaResurse AS codListaResurse" & vbCrLf & _
                  "FROM         Utilaj INNER JOIN" & vbCrLf & _
                  "                      Link_ListaResurse_Utilaj ON Utilaj.codUtilaj = Link_ListaResurse_Utilaj.codUtilaj"
        End Get
    End Property
    Private Shared ReadOnly Property sqlsFillTransportLista() As String
        Get
            Return "SELECT     Transport.codTransport, Transport.codEx, Transport.Denumire, Link_ListaResurse_Transport.codListaResurse AS codListaResurse" & vbCrLf & _
                  "FROM         Transport INNER JOIN" & vbCrLf & _
                  "                      Link_ListaResurse_Transport ON Transport.codTransport = Link_ListaResurse_Transport.codTransport"
        End Get
    End Property
    ''' <summary>
    ''' Groups the many tree index values into resource categories. Any index not listed falls
    ''' through the Select Case and yields the default value of enum_TipResursaSelectat.
    ''' </summary>
    Private ReadOnly Property CategorieNodSelectat() As enum_TipResursaSelectat
        Get
            Select Case indexBazaNod
                Case indexResurse.Materiale, indexResurse.MaterialeCAEN, indexResurse.MaterialeCPSA
                    Return enum_TipResursaSelectat.Material
                ' Lists of materials and lists of machinery both map to ListaResurse, so the list
                ' kind cannot be told apart from this category alone.
                Case indexResurse.ListeAnexeMateriale, indexResurse.ListaMateriale, indexResurse.ListaUtilaje, indexResurse.ListeAnexeUtilaje
                    Return enum_TipResursaSelectat.ListaResurse
                Case indexResurse.MatOferta, indexResurse.MatOfertaCAEN, indexResurse.MatOfertaCPSA, indexResurse.MatOfertaJudet, indexResurse.MatOfertaParteneri
                    Return enum_TipResursaSelectat.MaterialOferta
                Case indexResurse.Manopera, indexResurse.ManoperaCOR, indexResurse.ManoperaCOR2
                    Return enum_TipResursaSelectat.Manopera
                Case indexResurse.Utilaje, indexResurse.UtilajeGrupa
                    Return enum_TipResursaSelectat.Utilaj
                Case indexResurse.UtOferta, indexResurse.UtOfertaJudet, indexResurse.UtOfertaParteneri
                    Return enum_TipResursaSelectat.UtilajOferta
                Case indexResurse.Transport, indexResurse.TransportGrupa, indexResurse.MijlocTransport, indexResurse.MijlocTransportGrupa
                    Return enum_TipResursaSelectat.Transport
                Case indexResurse.Echipamente, indexResurse.EchipamenteJudet, indexResurse.EchipamenteParteneri
                    Return enum_TipResursaSelectat.Echipament
            End Select
        End Get
    End Property

#End Region

#Region "Initializare"

    ''' <summary>
    ''' Every price-related panel and menu item follows the same right, so all of them appear or
    ''' hide together. It must run after InitializeComponent, because it touches designer-created
    ''' controls.
    ''' </summary>
    Private Sub InitComponenteActiveLicente()
        ' BUTOANE VIZIBILE DACA SUNT SETATE PRETURILE
        '=================================================================================
        panJos.Visible = drepturiAplicatie.Preturi
        tsmiIndexarePreturiReferintaTree.Visible = drepturiAplicatie.Preturi
        tsmiAdaugareOferte.Visible = drepturiAplicatie.Preturi
        tsmiAdaugareOferteGridRes.Visible = drepturiAplicatie.Preturi
        tsmiAddPretGridRes.Visible = drepturiAplicatie.Preturi
        tsmiAddOfertaFavGridRes.Visible = drepturiAplicatie.Preturi
        tsmiConsultareOfertaGridRes.Visible = drepturiAplicatie.Preturi
        tsmiIndexarePreturiReferintaGridRes.Visible = drepturiAplicatie.Preturi

    End Sub

    ''' <summary>
    ''' Private, so instances come only from getInstance; InitializeComponent has to run first
    ''' because every later line uses designer controls.
    ''' </summary>
    Private Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Keeps the inner WinForms ComboBox of the toolstrip combo so the rest of the class can
        ' work with it as a plain ComboBox.
        cmbFiltre = tscmbFiltre.ComboBox

        _stilString = New DataGridViewCellStyle
        _stilCantitate = New DataGridViewCellStyle
        _stilPret = New DataGridViewCellStyle

        With _stilString
            .BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        End With

        With _stilCantitate
            .BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            ' With NumarZecimaleCantitate equal to 3 the format is "N3", so 1234.5 is shown with
            ' group separators and three decimals, in the current culture.
            .Format = "N" & SetariFormatare.NumarZecimaleCantitate
        End With

        With _stilPret
            .BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            .Format = "N" & SetariFormatare.NumarZecimalePretUnitar
        End With

        ' Both grids get the same export formatting before any rights-based settings are applied.
        SetariFormatare.FormateazaDataGridViewExport(dgvPreturi)
        SetariFormatare.FormateazaDataGridViewExport(dgvResurse)

        ' voi folosi aceleasi setari de culoare pentru toate gridurile
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.Name = NumeFereastra

        ' BUTOANE VIZIBILE DACA SUNT SETATE PRETURILE
        '=================================================================================
        InitComponenteActiveLicente()

        '=================================================================================
        initializareColoaneMatEditabile()

        ' Without editing rights, all three context menus are removed and ReadOnly keeps its
        ' designer value. In the Else branch Editoare is True, so both grids are set editable.
        If Not drepturiAplicatie.Editoare Then
            treeResurse.ContextMenuStrip = Nothing
            dgvResurse.ContextMenuStrip = Nothing
            dgvPreturi.ContextMenuStrip = Nothing
        Else
            dgvResurse.ReadOnly = Not drepturiAplicatie.Editoare
            dgvPreturi.ReadOnly = Not drepturiAplicatie.Editoare
        End If

    End Sub

#End Region

#Region "Controlul ferestrei"
    ' Assure that only one instance of this form is open
    Public Shared ReadOnly Property NumeFereastra() As String
        Get
            ' Fixed window name, assigned to Me.Name in the constructor.
            Return "resurse"
        End Get
    End Property

    ''' <summary>
    ''' Creates a new form when none exists or the previous one was disposed, for example after
    ''' closing it. Otherwise it returns the open instance, so every caller shares one window.
    ''' </summary>
    Public Shared Function getInstance() As frmResurse
        If m_Instance Is Nothing OrElse m_Instance.IsDisposed Then
            m_Instance = New frmResurse
        End If
        Return m_Instance
    End Function
    ''' <summary>
    ''' Uses the same test as getInstance, so it returns False for a form that has been closed and
    ''' disposed even though m_Instance still refers to it.
    ''' </summary>
    Public Shared Function isInstanced() As Boolean
        If m_Instance Is Nothing OrElse m_Instance.IsDisposed Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

End Class
