' Upgrades a SQL Server database schema one version step at a time. sesiunea_000____101 reads the
' stored version string, runs the step that moves the schema to the next version, and then calls
' itself with that next version until it reaches "101". Each step sends its SQL through
' executeNonQuery and keeps the result in _NrLiniiAfectate, which every call overwrites. The
' user-column step also reuses the shared _cmm command to read rows back before it alters the
' schema further. Because each step assumes the schema left by the one before it, steps must run
' in version order.
Option Compare Text

Partial Public Class updateDBClient

    Dim _qqq, _www, _eee, _rrr As Int32
    ''' <summary>
    ''' Holds only the result of the most recent executeNonQuery call, because every step assigns to
    ''' it in turn; nothing shown here reads it afterwards.
    ''' </summary>
    Dim _NrLiniiAfectate As Object

    ''' <summary>
    ''' Runs one upgrade step per call and then recurses with the next version, so one call from
    ''' "000" walks the whole chain and returns "101". For example, starting at "000.0110": that
    ''' step runs and gives "000.0111", the release step runs and gives "101", and the third call
    ''' returns "101" without doing any work. The version string must match a Case exactly, in the
    ''' "000.nnnn" form with four digits. Recursion depth grows by one frame for each step still to
    ''' run.
    ''' </summary>
    Private Function sesiunea_000____101(ByVal versiuneVeche As String) As String
        Dim tmpVersiune As String

        ' Every Case sets tmpVersiune to a value that has its own Case below. The chain therefore
        ' cannot break in the middle, and only a bad first argument can reach Case Else.
        Select Case versiuneVeche
            Case "000"
                sesiunea_000_0000____000_0001_Utilizator_Actiune()
                tmpVersiune = "000.0001"

            Case "000.0001"
                sesiunea_000_0001____000_0002_Galrilor_CreareProceduraParteneri()
                tmpVersiune = "000.0002"

            Case "000.0002"
                sesiunea_000_0002____000_0003_Dalrovio_AdaugColoanacodUtilizatorPeTabele()
                tmpVersiune = "000.0003"

            Case "000.0003"
                sesiunea_000_0003____000_0004_Galrilor_AdaugProceduriParteneri()
                tmpVersiune = "000.0004"

            Case "000.0004"
                sesiunea_000_0004____000_0005_Dalrovio_CreezTriggereIndicatoareCapitoleArticoleSimbol()
                tmpVersiune = "000.0005"

            Case "000.0005"
                sesiunea_000_0005____000_0006_Dalrovio_ModifcTriggereIndicatoareCapitoleArticoleSimbol()
                tmpVersiune = "000.0006"

            Case "000.0006"
                sesiunea_000_0006____000_0007_Galrilor_AdaugareSProcsFillTreeOferte()
                tmpVersiune = "000.0007"

            Case "000.0007"
                sesiunea_000_0007____000_0008_Galrilor_SProcsVizualizareModificareOferte()
                tmpVersiune = "000.0008"

            Case "000.0008"
                sesiunea_000_0008____000_0009_Galrilor_SProcsOperatiiPreturiConexiuniIndexare()
                tmpVersiune = "000.0009"

            Case "000.0009"
                sesiunea_000_0009____000_0010_Galrilor_SProcsoperatiiBazaPret()
                tmpVersiune = "000.0010"

            Case "000.0010"
                sesiunea_000_0010____000_0011_Galrilor_StergereSProcsInterogari()
                tmpVersiune = "000.0011"

            Case "000.0011"
                sesiunea_000_0011____000_0012_Galrilor_StergereSProcsInterogari2()
                tmpVersiune = "000.0012"

            Case "000.0012"
                sesiunea_000_0012____000_0013_Galrilor_SProcAdaugaUM()
                tmpVersiune = "000.0013"

            Case "000.0013"
                sesiunea_000_0013____000_0014_Galrilor_AdaugaColoanaTipTabelListaResurse()
                tmpVersiune = "000.0014"

            Case "000.0014"
                sesiunea_000_0014____000_0015_Galrilor_SProcAducereOfertaRecentaResurseMaterialTehnologic()
                tmpVersiune = "000.0015"

            Case "000.0015"
                sesiunea_000_0015____000_0016_Dalrovio_CorectezNivelStructura()
                tmpVersiune = "000.0016"

            Case "000.0016"
                sesiunea_000_0016____000_0017_Galrilor_SProcsResEchipListaAddMatInLista()
                tmpVersiune = "000.0017"

            Case "000.0017"
                sesiunea_000_0017____000_0018_Galrilor_SProcStergeResursaLista()
                tmpVersiune = "000.0018"

            Case "000.0018"
                sesiunea_000_0018____000_0019_Galrilor_SProcsAddMatUtiLaListaAddEchip()
                tmpVersiune = "000.0019"

            Case "000.0019"
                sesiunea_000_0019____000_0020_Galrilor_ModifSProcsAddMatUtiLaLista()
                tmpVersiune = "000.0020"

            Case "000.0020"
                sesiunea_000_0020____000_0021_Galrilor_ModifSProcsAddMatUtiLaLista()
                tmpVersiune = "000.0021"

            Case "000.0021"
                sesiunea_000_0021____000_0022_Galrilor_SProcIndexarePreturiReferinta()
                tmpVersiune = "000.0022"

            Case "000.0022"
                sesiunea_000_0022____000_0023_Galrilor_AdaugarePopulareColoanaIndexPretReferinta()
                tmpVersiune = "000.0023"

            ' The next version comes from the literal assigned in each Case, not from the called
            ' method's name. A method whose name breaks the usual pattern still moves the chain to
            ' the version set here.
            Case "000.0023"
                sesiunea_000_000_SProcsAddModifManoperaUtilajMijltransport()
                tmpVersiune = "000.0024"

            Case "000.0024"
                sesiunea_000_0024____000_0025_Galrilor_StergereSProcCareNuMaiSuntNecesare_AddTipAuto()
                tmpVersiune = "000.0025"

            Case "000.0025"
                sesiunea_000_0025____000_0026_Galrilor_SProcsAddIndiceCAENIndexare()
                tmpVersiune = "000.0026"

            Case "000.0026"
                sesiunea_000_0026____000_0027_Galrilor_SProcsReindexare()
                tmpVersiune = "000.0027"

            Case "000.0027"
                sesiunea_000_0027____000_0028_Galrilor_SProcAddIndiceTotal()
                tmpVersiune = "000.0028"

            Case "000.0028"
                sesiunea_000_0028____000_0029_Galrilor_SProcRecapitulatii()
                tmpVersiune = "000.0029"

            Case "000.0029"
                sesiunea_000_0029____000_0030_Galrilor_ModificareSProcsAdaugareOferta()
                tmpVersiune = "000.0030"

            Case "000.0030"
                sesiunea_000_0030____000_0031_Dalrovio_ModificLGRR()
                tmpVersiune = "000.0031"

            Case "000.0031"
                sesiunea_000_0031____000_0032_Galrilor_tabelMaterialeReferintamodifSProcAddMatTehn()
                tmpVersiune = "000.0032"

            Case "000.0032"
                sesiunea_000_0032____000_0033_Galrilor_ModificareValoriProcentualeRecapitulatii()
                tmpVersiune = "000.0033"

            Case "000.0033"
                sesiunea_000_0033____000_0034_Galrilor_AdaugColoane_LinkStructuraEchipament()
                tmpVersiune = "000.0034"

            Case "000.0034"
                sesiunea_000_0034____000_0035_Dalrovio_ModificPRocS_AdaugaBP()
                tmpVersiune = "000.0035"

            Case "000.0035"
                sesiunea_000_0035____000_0036_Galrilor_SProcs_Sincronizare()
                tmpVersiune = "000.0036"

            Case "000.0036"
                sesiunea_000_0036____000_0037_Galrilor_SProcs_AddModifTransport()
                tmpVersiune = "000.0037"

            Case "000.0037"
                sesiunea_000_0037____000_0038_Galrilor_SProcs_IndexarePreturiRefTransport()
                tmpVersiune = "000.0038"

            Case "000.0038"
                sesiunea_000_0038____000_0039_Dalrovio_ModificTabelStructuraDevizGeneral()
                tmpVersiune = "000.0039"

            Case "000.0039"
                sesiunea_000_0039____000_0040_Dalrovio_NivelPeGrupResursa()
                tmpVersiune = "000.0040"

            Case "000.0040"
                sesiunea_000_0040____000_0041_Galrilor_SprocAddNormaCompusa()
                tmpVersiune = "000.0041"

            Case "000.0041"
                sesiunea_000_0041____000_0042_Dalrovio_ModificDistantaParcursaInFunctieDeSimbol()
                tmpVersiune = "000.0042"

            Case "000.0042"
                sesiunea_000_0042____000_0043_Dalrovio_ModificCodRecapitulatieAtasateLadevizSiDecont()
                tmpVersiune = "000.0043"

            Case "000.0043"
                sesiunea_000_0043____000_0044_Melrerix_AdaugCampBeneficiarInStructura()
                tmpVersiune = "000.0044"

            Case "000.0044"
                sesiunea_000_0044____000_0045_Dalrovio_AdaugCampBeneficiarInDeviz_LinkDecontDeviz()
                tmpVersiune = "000.0045"

            Case "000.0045"
                sesiunea_000_0045____000_0046_Melrerix_AdaugC10_C11_in_fisiere()
                tmpVersiune = "000.0046"

            Case "000.0046"
                sesiunea_000_0046____000_0047_Dalrovio_StergDosarRaportareDinFisier()
                tmpVersiune = "000.0047"

            Case "000.0047"
                sesiunea_000_0047____000_0048_Dalrovio_AdaugColoaneTabelFisier()
                tmpVersiune = "000.0048"

            Case "000.0048"
                sesiunea_000_0048____000_0049_Dalrovio_AdaugPaginaStartDosarRaportare()
                tmpVersiune = "000.0049"

            Case "000.0049"
                sesiunea_000_0049____000_0050_Galrilor_ModifTriggereIndicatoarePentruIntroducereNormeCompuse()
                tmpVersiune = "000.0050"

            Case "000.0050"
                sesiunea_000_0050____000_0051_Galrilor_ModificareSProcAddNormaCompusa()
                tmpVersiune = "000.0051"

            Case "000.0051"
                sesiunea_000_0051____000_0052_Dalrovio_ImportBazeDePretLaDeviz()
                tmpVersiune = "000.0052"

            Case "000.0052"
                sesiunea_000_0052____000_0053_Dalrovio_ImportBazeDePretLaDeviz()
                tmpVersiune = "000.0053"

            Case "000.0053"
                sesiunea_000_0053____000_0054_Melrerix_CreareIstoricCautare()
                tmpVersiune = "000.0054"

            Case "000.0054"
                sesiunea_000_0054____000_0055_Gaby_AdaugDevizNou()
                tmpVersiune = "000.0055"

            Case "000.0055"
                sesiunea_000_0055____000_0056_Bgdan_AdaugareColectieAntemasuratoare()
                tmpVersiune = "000.0056"

            Case "000.0056"
                sesiunea_000_0056____000_0057_Bgdan_AdaugareColectieInvestitiiDevizGeneral()
                tmpVersiune = "000.0057"

            Case "000.0057"
                sesiunea_000_0057____000_0058_Galrilor_ModificareSProcsPretreferinta()
                tmpVersiune = "000.0058"

            Case "000.0058"
                sesiunea_000_0058____000_0059_Gaby_AdaugColoanaExpandatGrupResursa()
                tmpVersiune = "000.0059"

            Case "000.0059"
                sesiunea_000_0059____000_0060_Ionut_AdaugProcAddPretRef()
                tmpVersiune = "000.0060"

            Case "000.0060"
                sesiunea_000_0060____000_0061_Claudiu_SetTipColectieLaCopiiStructura()
                tmpVersiune = "000.0061"

            Case "000.0061"
                sesiunea_000_0061____000_0062_Gaby_CreareProcStoc_AdaugareTransport_Pret449()
                tmpVersiune = "000.0062"

            Case "000.0062"
                sesiunea_000_0062____000_0063_Gaby_UpdatareNivelStructuraAM()
                tmpVersiune = "000.0063"

            Case "000.0063"
                sesiunea_000_0063____000_0064_Bgdan_SProcsUtilajOferta()
                tmpVersiune = "000.0064"

            Case "000.0064"
                sesiunea_000_0064____000_0065_Cristi_ModificatPozitiiFisiere()
                tmpVersiune = "000.0065"

            Case "000.0065"
                sesiunea_000_0065____000_0066_Cristi_ModificatPozitieFolderBazeDePret()
                tmpVersiune = "000.0066"

            Case "000.0066"
                sesiunea_000_0066____000_0067_Cristi_ModificatCuloriStructuri()
                tmpVersiune = "000.0067"

            Case "000.0067"
                sesiunea_000_0067____000_0068_Cristi_AdaugaWBSStructuri()
                tmpVersiune = "000.0068"

            Case "000.0068"
                sesiunea_000_0068____000_0069_Cristi_AdaugaWBS()
                tmpVersiune = "000.0069"

            Case "000.0069"
                sesiunea_000_0069____000_0070_Cristi_AdaugaWBSDevize()
                tmpVersiune = "000.0070"

            Case "000.0070"
                sesiunea_000_0070____000_0071_Cristi_ModificaWBSDevize()
                tmpVersiune = "000.0071"

            Case "000.0071"
                sesiunea_000_0071____000_0072_Gaby_AdaugaWBSLink_Decont_Deviz()
                tmpVersiune = "000.0072"

            Case "000.0072"
                sesiunea_000_0072____000_0073_Gaby_AdaugaWBSLink_Decont_Deviz()
                tmpVersiune = "000.0073"

            Case "000.0073"
                sesiunea_000_0073____000_0074_Brarito_GestiuneUtilizatori()
                tmpVersiune = "000.0074"

            Case "000.0074"
                sesiunea_000_0074____000_0075_Galrilor_DenumireAlternativa()
                tmpVersiune = "000.0075"

            Case "000.0075"
                sesiunea_000_0075____000_0076_Brarito_GrupeUtilaje()
                tmpVersiune = "000.0076"

            Case "000.0076"
                sesiunea_000_0076____000_0077_Brarito_ProceduriIndexarePreturiResurse()
                tmpVersiune = "000.0077"

            Case "000.0077"
                sesiunea_000_0077____000_0078_Obverex_TriggerWBSSiFunctiiWBS()
                tmpVersiune = "000.0078"

            Case "000.0078"
                sesiunea_000_0078____000_0079_Dalrovio_TriggerWBS()
                tmpVersiune = "000.0079"

            Case "000.0079"
                sesiunea_000_0079____000_0080_Obverex_TriggerWBS()
                tmpVersiune = "000.0080"

            Case "000.0080"
                sesiunea_000_0080____000_0081_Galrilor_ModificareSProcAdaugareOferta()
                tmpVersiune = "000.0081"

            Case "000.0081"
                sesiunea_000_0081____000_0082_Galrilor_AdaugareColectieSabloaneDG()
                tmpVersiune = "000.0082"

            Case "000.0082"
                sesiunea_000_0082____000_0083_Brarito_GrupeTransport()
                tmpVersiune = "000.0083"

            Case "000.0083"
                sesiunea_000_0083____000_0084_Brarito_GrupeFraht()
                tmpVersiune = "000.0084"

            Case "000.0084"
                sesiunea_000_0084____000_0085_Brarito_GrupeEchipamente()
                tmpVersiune = "000.0085"

            Case "000.0085"
                tmpVersiune = "000.0086"

            Case "000.0086"
                sesiunea_000_0086____000_0087_GalrilorModifSProcAddNC()
                tmpVersiune = "000.0087"

            Case "000.0087"
                sesiunea_000_0087____000_0088_BraritoAddColoanaGrupResursa()
                tmpVersiune = "000.0088"

            Case "000.0088"
                sesiunea_000_0088____000_0089_GalrilorAdaugareRapoarteDiverse()
                tmpVersiune = "000.0089"

            Case "000.0089"
                sesiunea_000_0089____000_0090_Dalrovio_AddColoana_GrupResursaDecont()
                tmpVersiune = "000.0090"

            Case "000.0090"
                sesiunea_000_0090____000_0091_Brarito_AddColoane_UtilajOferta()
                tmpVersiune = "000.0091"

            Case "000.0091"
                sesiunea_000_0091____000_0092_Brarito_ProceduriResurse()
                tmpVersiune = "000.0092"

            Case "000.0092"
                sesiunea_000_0092____000_0093_Ionut_CreareProceduriNoi()
                tmpVersiune = "000.0093"

            Case "000.0093"
                sesiunea_000_0093____000_0094_Ionut_AMColoane()
                tmpVersiune = "000.0094"

            Case "000.0094"
                sesiunea_000_0094____000_0095_Gaby_DenumireAlternativaDecont()
                tmpVersiune = "000.0095"

            Case "000.0095"
                sesiunea_000_0095____000_0096_Gaby_AMColoane()
                tmpVersiune = "000.0096"

            Case "000.0096"
                sesiunea_000_0096____000_0097_Brarito_ProceduriResurse()
                tmpVersiune = "000.0097"

            Case "000.0097"
                sesiunea_000_0097____000_0098_Gaby_ColoaneGrupResursa_NumarVariabil()
                tmpVersiune = "000.0098"

            Case "000.0098"
                sesiunea_000_0097____000_0098_Gaby_ColoaneGrupResursa_InaltimeLinie_InaltimeLinieSirCalcul()
                tmpVersiune = "000.0099"

            Case "000.0099"
                sesiunea_000_0099____000_0100_Gaby_AdaugVizibilitateFisiere()
                tmpVersiune = "000.0100"

            Case "000.0100"
                sesiunea_000_0100____000_0101_Claudiu_AdaugExempleDefault()
                tmpVersiune = "000.0101"

            Case "000.0101"
                sesiunea_000_0101____000_0102_Gaby_AdaugColoana_PozitieSF()
                tmpVersiune = "000.0102"

            Case "000.0102"
                sesiunea_000_0102____000_0103_Gaby_AdaugColoana_PrimaCelulaVizibila_SelectedIndex()
                tmpVersiune = "000.0103"

            Case "000.0103"
                sesiunea_000_0103____000_0104_Claudiu_AdaugColoana_Pozitie_ParametriNC()
                tmpVersiune = "000.0104"

            Case "000.0104"
                sesiunea_000_0104____000_0105_Ion_AdaugColoana_Pozitie_ParametriNC()
                tmpVersiune = "000.0105"

            Case "000.0105"
                sesiunea_000_0105____000_0106_Gaby_AdaugaOptiuniRaportare()
                tmpVersiune = "000.0106"

            Case "000.0106"
                sesiunea_000_0106____000_0107_Gaby_AdaugaOptiuniRaportare()
                tmpVersiune = "000.0107"

            Case "000.0107"
                sesiunea_000_0107____000_0108_Gaby_AdaugaOptiuniRaportare()
                tmpVersiune = "000.0108"

            Case "000.0108"
                sesiunea_000_0108____000_0109_Ion_ModificaTrigerUpdate()
                tmpVersiune = "000.0109"

            Case "000.0109"
                sesiunea_000_0109____000_0110_Gaby_StergeOptiuneRaportare_SimbolWBS_RapoarteAM()
                tmpVersiune = "000.0110"

            Case "000.0110"
                sesiunea_000_0110____000_0111_Claudiu_ModificareProceduraStocataAdaugarePretTransport()
                tmpVersiune = "000.0111"

            Case "000.0111"
                ' This last numbered step changes the version format from "000.nnnn" to the plain
                ' "101", which is the terminal Case below.
                sesiunea_LansareVersiune101()
                tmpVersiune = "101"

            ' Base case of the recursion: returning the input unchanged ends the chain. Calling
            ' with "101" directly performs no schema work.
            Case "101"
                Return versiuneVeche
            ' Since every step sets a version that is handled above, this can only fire for the
            ' value first passed in, so no step has run by the time it throws. If a step itself
            ' throws, the exception passes out through every recursive frame and the caller gets
            ' no version string back.
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        ' The version reached is returned only at the end of the chain. A caller sees either "101"
        ' or an exception, never an intermediate version.
        Return sesiunea_000____101(tmpVersiune)
    End Function

    Private Sub sesiunea_000_0000____000_0001_Utilizator_Actiune()
    End Sub

    ''' <summary>
    ''' Replaces the stored procedure getParteneri in two separate batches. The drop must come first
    ''' because CREATE PROCEDURE fails when the procedure already exists. The create is sent on its
    ''' own because T-SQL requires CREATE PROCEDURE to be the first statement in its batch.
    ''' </summary>
    Private Sub sesiunea_000_0001____000_0002_Galrilor_CreareProceduraParteneri()
        Dim _cmm_cmd_sqlProcesor_createSP As String
        ' OBJECT_ID with type 'P' returns non-NULL only for an existing stored procedure with that
        ' name, so the DROP runs only when there is something to drop.
        _cmm_cmd_sqlProcesor_createSP = "IF OBJECT_ID ( 'dbo.getParteneri', 'P' ) IS NOT NULL " & vbCrLf &
             "DROP PROCEDURE dbo.getParteneri; "
        _NrLiniiAfectate = executeNonQuery(_cmm_cmd_sqlProcesor_createSP)
        ' Both parameters default to NULL, which gives four filters. With neither parameter, all
        ' partners are returned. With only @codPartener, it matches that code exactly. With only
        ' @atribute, it does a substring match. With both, the code and the substring must both
        ' match. For example, @atribute = 'abc' matches 'xabcx' through '%abc%'. An empty string
        ' is not NULL, so '%%' matches every row whose atribute is not NULL. Any % or _ inside
        ' @atribute acts as a LIKE wildcard.
        _cmm_cmd_sqlProcesor_createSP = "CREATE PROCEDURE [dbo].[getParteneri] " & vbCrLf _
            & " @atribute varchar(255) = NULL,@codPartener int = NULL  AS " & vbCrLf _
            & " BEGIN" & vbTab & vbCrLf _
            & "   SET NOCOUNT ON;" & vbCrLf _
            & "   if @atribute IS NULL" & vbCrLf _
            & "   begin " & vbCrLf _
            & "      if @codPartener is NULL " & vbCrLf _
            & "          select * from parteneri " & vbCrLf _
            & "      else " & vbCrLf _
            & "         select * from parteneri where codPartener = @codPartener   End " & vbCrLf _
            & "   else " & vbCrLf _
            & "      if @codPartener is null " & vbCrLf _
            & "        " & vbTab & "select * from parteneri where atribute like '%'+@atribute+'%' " & vbCrLf _
            & "      else " & vbCrLf _
            & "         select * from parteneri where codPartener = @codPartener and atribute like '%'+@atribute+'%'" & vbCrLf _
            & " End"
        _NrLiniiAfectate = executeNonQuery(_cmm_cmd_sqlProcesor_createSP)
    End Sub

    ''' <summary>
    ''' Adds a nullable codUtilizator column to six tables. In Utilizator it then numbers every
    ''' existing row and makes the column NOT NULL before calling changePK. The order matters: the
    ''' column must exist before the rows are numbered, and every row needs a value before NOT NULL
    ''' can be applied.
    ''' </summary>
    Private Sub sesiunea_000_0002____000_0003_Dalrovio_AdaugColoanacodUtilizatorPeTabele()
        Dim sqa As SqlClient.SqlDataAdapter

        ' ALTER TABLE ... ADD has no existence check. SQL Server rejects it if codUtilizator is
        ' already present on the table, so this step expects the schema as it was at version
        ' 000.0002.
        Dim mySelectQuery As String = "ALTER TABLE Indicatoare ADD codUtilizator INTEGER"
        _NrLiniiAfectate = executeNonQuery(mySelectQuery)
        mySelectQuery = "ALTER TABLE Capitole ADD codUtilizator INTEGER"
        _NrLiniiAfectate = executeNonQuery(mySelectQuery)
        mySelectQuery = "ALTER TABLE Articole ADD codUtilizator INTEGER"
        _NrLiniiAfectate = executeNonQuery(mySelectQuery)
        mySelectQuery = "ALTER TABLE Variante ADD codUtilizator INTEGER"
        _NrLiniiAfectate = executeNonQuery(mySelectQuery)
        mySelectQuery = "ALTER TABLE NormaCompusa ADD codUtilizator INTEGER"
        _NrLiniiAfectate = executeNonQuery(mySelectQuery)
        mySelectQuery = "ALTER TABLE Utilizator ADD codUtilizator INTEGER"
        _NrLiniiAfectate = executeNonQuery(mySelectQuery)

        ' Reads the whole Utilizator table through the shared _cmm by replacing its CommandText.
        ' Anything else that relies on _cmm afterwards will see this SELECT. SqlDataAdapter.Fill
        ' opens the connection itself if it is closed and closes it again afterwards.
        Dim dtUtilizator As New DataTable
        mySelectQuery = "SELECT * FROM Utilizator"
        _cmm.CommandText = mySelectQuery
        sqa = New SqlClient.SqlDataAdapter(_cmm)
        sqa.Fill(dtUtilizator)

        Dim drUtilizator As DataRow
        ' Numbering starts one above this base. Three users in the table get 50000001, 50000002
        ' and 50000003, in the order Select() returns the rows.
        Dim dcUtilizator As Integer = 50000000
        For Each drUtilizator In dtUtilizator.Select()
            dcUtilizator = dcUtilizator + 1
            ' Each row is matched by its hdd value, with single quotes doubled so the value stays
            ' inside the SQL literal. This relies on hdd being unique and not NULL. Rows that
            ' share an hdd all keep the last number written to any of them. A NULL hdd becomes ''
            ' through ToString, matches nothing, and leaves that row's codUtilizator NULL. Either
            ' case would stop the NOT NULL change and the key below.
            mySelectQuery = "UPDATE Utilizator SET codUtilizator = " & dcUtilizator & " where hdd='" & drUtilizator("hdd").ToString.Replace("'", "''") & "'"
            _NrLiniiAfectate = executeNonQuery(mySelectQuery)
        Next
        ' Making the column NOT NULL succeeds only once every row has received a number in the
        ' loop above. A primary key column cannot be nullable anyway.
        mySelectQuery = "ALTER TABLE Utilizator ALTER COLUMN codUtilizator INTEGER NOT NULL"
        _NrLiniiAfectate = executeNonQuery(mySelectQuery)
        ' Runs last because it needs codUtilizator to be populated and non-null. It passes the
        ' table, the column and the constraint name PK_Utilizator to changePK.
        changePK("Utilizator", "codUtilizator", "PK_Utilizator")
    End Sub

End Class
