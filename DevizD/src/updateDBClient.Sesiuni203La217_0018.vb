' Supplies the upgrade steps that carry a client database from version 203 to 218, as part of the
' partial class updateDBClient. Each sesiunea_X____Y function receives the current version label
' and returns the label it leaves the database at. Most of them simply return the next major
' number. The 207→208 and 217→218 functions instead walk numbered sub-versions such as "217.0005":
' they run one migration method per sub-version and call themselves again with the next label
' until they reach the target, which they return unchanged. The migration methods either build SQL
' DDL text and send it through executeNonQuery, keeping the result in the shared field
' _NrLiniiAfectate, or register report files and their visibility through the file helper methods.
Option Compare Text

Imports System.Data.SqlClient
Imports DevizGeneral
Imports ProiectDeviz
Imports PMProiecte
Imports ConstraceriDiv
Imports CheltuieliDeviz
Imports GarneTo.Constructii
Imports GarneTo.Utilitare

Partial Public Class updateDBClient

    ''' <summary>
    ''' Ignores versiuneVeche and changes nothing in the database; it only relabels the version as
    ''' 204. The other one-line steps in this file, up to 207 and from 208 to 217, work the same way
    ''' with their own target number.
    ''' </summary>
    Private Function sesiunea_203____204(ByVal versiuneVeche As String) As String
        Return "204"
    End Function

    Private Function sesiunea_204____205(ByVal versiuneVeche As String) As String
        Return "205"
    End Function

    Private Function sesiunea_205____206(ByVal versiuneVeche As String) As String
        Return "206"
    End Function

    Private Function sesiunea_206____207(ByVal versiuneVeche As String) As String

        Return "207"
    End Function
    ''' <summary>
    ''' Recursive stepper: each call matches the exact current label, does at most one piece of
    ''' work, and recurses with the next label. Starting from "207", it adds file 48 and recurses
    ''' with "207.0001". That label maps to "208" with no work, and the call with "208" returns
    ''' "208", so there are three calls in all. An exception from a work step propagates out, so no
    ''' later label is reached or returned.
    ''' </summary>
    Private Function sesiunea_207____208(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche

            Case "207"
                sesiunea_207_0000____207_0001_Garvaza_AddFisierC6beneficiar()
                versiuneNoua = "207.0001"

            Case "207.0001"


                versiuneNoua = "208"
            ' The target label is the only case that returns instead of recursing, which ends the
            ' chain; calling the function with "208" directly changes nothing and returns "208".
            Case "208"
                Return versiuneVeche

            Case Else
                ' Any other label stops the upgrade with an exception that names it. That includes
                ' an empty string, an earlier major version such as "206", or an unpadded form
                ' like "207.1". Matching is on exact text under Option Compare Text, so only the
                ' listed spellings are accepted.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_207____208(versiuneNoua)
    End Function

#Region "Sesiune:207.0000 ----> 207.0001, 20.01.2014*** LISTA DE MATERIALE APROVIZIONATE DE BENEFICIAR ****"
    ''' <summary>
    ''' Registers file 48 under the name "C6beneficiar" with its description, then passes the same
    ''' number 48 to three visibility calls for the Devize collection with the value pairs
    ''' (100,100), (101,1000) and (1001,1001). The registration runs first, so the visibility calls
    ''' refer to a file number this step has just added.
    ''' </summary>
    Private Sub sesiunea_207_0000____207_0001_Garvaza_AddFisierC6beneficiar()

        AdaugareFisierNou_panaLa217_0019(48, "C6beneficiar", "Lista de materiale aprovizionate de beneficiar", 32)

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(48, 100, 100, enum_tipuriColectii.Devize, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(48, 101, 1000, enum_tipuriColectii.Devize, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(48, 1001, 1001, enum_tipuriColectii.Devize, True)


    End Sub
#End Region

    ''' <summary>
    ''' Another relabel-only step with no database work, like the others up to 217.
    ''' </summary>
    Private Function sesiunea_208____209(ByVal versiuneVeche As String) As String
        Return "209"
    End Function
    Private Function sesiunea_209____210(ByVal versiuneVeche As String) As String
        Return "210"
    End Function
    Private Function sesiunea_210____211(ByVal versiuneVeche As String) As String
        Return "211"
    End Function

    Private Function sesiunea_211____212(ByVal versiuneVeche As String) As String
        Return "212"
    End Function

    Private Function sesiunea_212____213(ByVal versiuneVeche As String) As String
        Return "213"
    End Function

    Private Function sesiunea_213____214(ByVal versiuneVeche As String) As String
        Return "214"
    End Function

    Private Function sesiunea_214____215(ByVal versiuneVeche As String) As String
        Return "215"
    End Function


    Private Function sesiunea_215____216(ByVal versiuneVeche As String) As String
        Return "216"
    End Function

    Private Function sesiunea_216____217(ByVal versiuneVeche As String) As String
        Return "217"
    End Function

    ''' <summary>
    ''' Same recursive pattern as the 207 stepper, but over 28 working sub-steps, "217" through
    ''' "217.0027", then "217.0028", which maps to "218" with no work. For example, a database
    ''' recorded at "217.0014" rebuilds EditariDevize and runs each later step through "217.0027".
    ''' The chain then returns "218" after 16 calls.
    ''' </summary>
    Private Function sesiunea_217____218(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "217"
                sesiunea_217_0000____217_0001_Dalrovio_AdaugColoaneCantitateDecont()
                versiuneNoua = "217.0001"
            Case "217.0001"
                sesiunea_217_0001____217_0002_Dalrovio_CalculareValoriCantitati()
                versiuneNoua = "217.0002"
            Case "217.0002"
                sesiunea_217_0002____217_0003_Garvaza_Update_ColectiiEvvanix()
                versiuneNoua = "217.0003"
            Case "217.0003"
                sesiunea_217_0003____217_0004_Garvaza_Adaug_Fraht_Materiale()
                versiuneNoua = "217.0004"
            Case "217.0004"
                sesiunea_217_0004____217_0005_Melrerix_Adaug_Fraht_ProceduriStocate()
                versiuneNoua = "217.0005"
            Case "217.0005"
                sesiunea_217_0005____217_0006_Melrerix_Adaug_MonedaFraht_MaterialTehnologic_ProceduriStocate()
                versiuneNoua = "217.0006"
            Case "217.0006"
                sesiunea_217_0006____217_0007_Melrerix_Adaug_Fraht_ProceduriStocateListeAnexe()
                versiuneNoua = "217.0007"
            Case "217.0007"
                sesiunea_217_0007____217_0008_Dalrovio_AdaugColoanePreturiDecontateCalculate_____GrupResursaDecont()
                versiuneNoua = "217.0008"
            Case "217.0008"
                sesiunea_217_0008____217_0009_Dalrovio_AdaugColoanePreturiDecontateCalculate_____Link_Decont_Deviz()
                versiuneNoua = "217.0009"
            Case "217.0009"
                sesiunea_217_0009____217_0010_Garvaza_AdaugFisierC6Beneficiar()
                versiuneNoua = "217.0010"
            Case "217.0010"
                sesiunea_217_0010____217_0011_Ion_AdaugColoanaPretUnitarTransportSantier()
                versiuneNoua = "217.0011"
            Case "217.0011"
                sesiunea_217_0011____217_0012_Dalrovio_AdaugRapoarteDecontInvestitie()
                versiuneNoua = "217.0012"
            Case "217.0012"
                sesiunea_217_0012____217_0013_Dalrovio_AdaugRapoarteDecontInvestitie()
                versiuneNoua = "217.0013"
            Case "217.0013"
                sesiunea_217_0013____217_0014_Dalrovio_AdaugColoanaPretUnitarTransportSantier()
                versiuneNoua = "217.0014"
            Case "217.0014"
                sesiunea_217_0014____217_0015_Dalrovio_RecreezTabel_EditariDevize()
                versiuneNoua = "217.0015"
            Case "217.0015"
                sesiunea_217_0015____217_0016_Ion_AdaugColoaneValoareTRAFrahtSantierSporTRAFrahtSantier()
                versiuneNoua = "217.0016"
            Case "217.0016"
                sesiunea_217_0016____217_0017_Dalrovio_AdaugFisier_CSP()
                versiuneNoua = "217.0017"
            Case "217.0017"
                sesiunea_217_0017____217_0018_Dalrovio_AdaugFisiere_Pentru_Garvaza_ii_era_lene_sa_le_bage_singurel_hahahahahahahaha()
                versiuneNoua = "217.0018"
            Case "217.0018"
                sesiunea_217_0018____217_0019_Dalrovio_AdaugFisier_BCSP()
                versiuneNoua = "217.0019"
            Case "217.0019"
                sesiunea_217_0019____217_0020_Garvaza_RedenumescFisiere()
                versiuneNoua = "217.0020"
            Case "217.0020"
                sesiunea_217_0020____217_0021_Dalrovio_AdaugFisier_DPRTP()
                versiuneNoua = "217.0021"
            Case "217.0021"
                sesiunea_217_0021____217_0022_Dalrovio_AdaugSituatiiPlataPeInvestitie()
                versiuneNoua = "217.0022"
            Case "217.0022"
                sesiunea_217_0022____217_0023_Garvaza_AdaugOptiuniRaportarePeCSP_BCSP()
                versiuneNoua = "217.0023"
            Case "217.0023"
                sesiunea_217_0023____217_0024_Garvaza_AdaugGrupeMateriale()
                versiuneNoua = "217.0024"
            Case "217.0024"
                sesiunea_217_0024____217_0025_Garvaza_PopulareGrupeMateriale()
                versiuneNoua = "217.0025"
            Case "217.0025"
                sesiunea_217_0025____217_0026_Melrerix_AdaugareCaenMaterialeProprii()
                versiuneNoua = "217.0026"
            Case "217.0026"
                sesiunea_217_0026____217_0027_Melrerix_AdaugareColoaneGrupeMaterialeInInvestitii()
                versiuneNoua = "217.0027"
            Case "217.0027"
                sesiunea_217_0027____217_0028_Dalrovio_StergColoaneCalculRotunjit()
                versiuneNoua = "217.0028"
            ' Last sub-version: no work, only the move to the major number 218.
            Case "217.0028"
                versiuneNoua = "218"
            Case "218"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_217____218(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds the float columns TotalOfertat, TotalAdaugat and Rest, declared NULL, to three decont
    ''' tables, with one ALTER TABLE per table. The three commands are sent separately. If one
    ''' fails, the earlier tables already hold the new columns, and re-running from "217" would ask
    ''' SQL Server to add columns that already exist.
    ''' </summary>
    Private Sub sesiunea_217_0000____217_0001_Dalrovio_AdaugColoaneCantitateDecont()
        Dim strCmd As String = vbTab & "ALTER TABLE Link_Decont_GrupResursaDecont " & vbCrLf & _
                               vbTab & "ADD" & vbCrLf & _
                               vbTab & vbTab & "  TotalOfertat float NULL" & vbCrLf & _
                               "       , TotalAdaugat float NULL" & vbCrLf & _
                               "       , Rest         float NULL"
        ' _NrLiniiAfectate is overwritten by every command in these methods, so only the result of
        ' the last command run remains in it.
        _NrLiniiAfectate = executeNonQuery(strCmd)

        strCmd = vbTab & "ALTER TABLE GrupResursaParintiDecont " & vbCrLf & _
                 vbTab & "ADD" & vbCrLf & _
                 vbTab & vbTab & "  TotalOfertat float NULL" & vbCrLf & _
                 "       , TotalAdaugat float NULL" & vbCrLf & _
                 "       , Rest         float NULL"
        _NrLiniiAfectate = executeNonQuery(strCmd)

        strCmd = vbTab & "ALTER TABLE Link_GrupResursaDecont_ResursaDecont " & vbCrLf & _
                 vbTab & "ADD" & vbCrLf & _
                 vbTab & vbTab & "  TotalOfertat float NULL" & vbCrLf & _
                 "       , TotalAdaugat float NULL" & vbCrLf & _
                 "       , Rest         float NULL"
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub

    Private Sub sesiunea_217_0001____217_0002_Dalrovio_CalculareValoriCantitati()
        ' Runs as its own sub-step, straight after the one that creates TotalOfertat, TotalAdaugat
        ' and Rest. It passes the shared _cmm, an empty string and True to the calculation
        ' routine.
        utilCalculDecontDeviz.CalculeazaValoriDecont_TotalOfertat_TotalAdaugat_Rest(_cmm, "", True)
    End Sub

    Private Sub sesiunea_217_0002____217_0003_Garvaza_Update_ColectiiEvvanix()

    End Sub

    Private Sub sesiunea_217_0003____217_0004_Garvaza_Adaug_Fraht_Materiale()

    End Sub

    Private Sub sesiunea_217_0004____217_0005_Melrerix_Adaug_Fraht_ProceduriStocate()

    End Sub

    Private Sub sesiunea_217_0005____217_0006_Melrerix_Adaug_MonedaFraht_MaterialTehnologic_ProceduriStocate()

    End Sub

    Private Sub sesiunea_217_0006____217_0007_Melrerix_Adaug_Fraht_ProceduriStocateListeAnexe()

    End Sub

    ''' <summary>
    ''' Adds one float column to GrupResursaDecont for every pairing of enum name and suffix, all in
    ''' a single ALTER TABLE. With the seven enum values 0 to 6 and the 76 suffixes below, that is 7
    ''' × 76 = 532 columns. Names are joined directly, so a member named X with the suffix OreUtilaj
    ''' gives the column XOreUtilaj.
    ''' </summary>
    Private Sub sesiunea_217_0007____217_0008_Dalrovio_AdaugColoanePreturiDecontateCalculate_____GrupResursaDecont()
        Dim listaTipuri As New List(Of String)
        ' Converting an integer to the enum with CType and then calling ToString yields the member
        ' name when the enum defines that value, and the digits otherwise. The column prefixes
        ' therefore follow the enum's member names.
        listaTipuri.Add(CType(0, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(1, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(2, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(3, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(4, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(5, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(6, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())

        ' The suffixes are the four distance and tonnage names at the top plus 12 groups of six.
        ' Each group has a total name and a per-unit or plain name, each in a bare form, a _Reteta
        ' form and an _Explicitat form.
        Dim listaSufixe As New List(Of String)
        listaSufixe.Add("TotalDistantaParcursa")
        listaSufixe.Add("DistantaParcursa")
        listaSufixe.Add("TotalToneTransportate")
        listaSufixe.Add("ToneTransportate")

        listaSufixe.Add("PretTotalMateriale")
        listaSufixe.Add("PretUnitarMateriale")
        listaSufixe.Add("PretTotalMateriale_Reteta")
        listaSufixe.Add("PretUnitarMateriale_Reteta")
        listaSufixe.Add("PretTotalMateriale_Explicitat")
        listaSufixe.Add("PretUnitarMateriale_Explicitat")

        listaSufixe.Add("TotalGreutateMateriale")
        listaSufixe.Add("GreutateMateriale")
        listaSufixe.Add("TotalGreutateMateriale_Reteta")
        listaSufixe.Add("GreutateMateriale_Reteta")
        listaSufixe.Add("TotalGreutateMateriale_Explicitat")
        listaSufixe.Add("GreutateMateriale_Explicitat")


        listaSufixe.Add("PretTotalManopera")
        listaSufixe.Add("PretUnitarManopera")
        listaSufixe.Add("PretTotalManopera_Reteta")
        listaSufixe.Add("PretUnitarManopera_Reteta")
        listaSufixe.Add("PretTotalManopera_Explicitat")
        listaSufixe.Add("PretUnitarManopera_Explicitat")


        listaSufixe.Add("TotalOreManopera")
        listaSufixe.Add("OreManopera")
        listaSufixe.Add("TotalOreManopera_Reteta")
        listaSufixe.Add("OreManopera_Reteta")
        listaSufixe.Add("TotalOreManopera_Explicitat")
        listaSufixe.Add("OreManopera_Explicitat")


        listaSufixe.Add("PretTotalUtilaj")
        listaSufixe.Add("PretUnitarUtilaj")
        listaSufixe.Add("PretTotalUtilaj_Reteta")
        listaSufixe.Add("PretUnitarUtilaj_Reteta")
        listaSufixe.Add("PretTotalUtilaj_Explicitat")
        listaSufixe.Add("PretUnitarUtilaj_Explicitat")

        listaSufixe.Add("PretTotalUtilajElectric")
        listaSufixe.Add("PretUnitarUtilajElectric")
        listaSufixe.Add("PretTotalUtilajElectric_Reteta")
        listaSufixe.Add("PretUnitarUtilajElectric_Reteta")
        listaSufixe.Add("PretTotalUtilajElectric_Explicitat")
        listaSufixe.Add("PretUnitarUtilajElectric_Explicitat")

        listaSufixe.Add("PretTotalUtilajTermic")
        listaSufixe.Add("PretUnitarUtilajTermic")
        listaSufixe.Add("PretTotalUtilajTermic_Reteta")
        listaSufixe.Add("PretUnitarUtilajTermic_Reteta")
        listaSufixe.Add("PretTotalUtilajTermic_Explicitat")
        listaSufixe.Add("PretUnitarUtilajTermic_Explicitat")


        listaSufixe.Add("TotalOreUtilaj")
        listaSufixe.Add("OreUtilaj")
        listaSufixe.Add("TotalOreUtilaj_Reteta")
        listaSufixe.Add("OreUtilaj_Reteta")
        listaSufixe.Add("TotalOreUtilaj_Explicitat")
        listaSufixe.Add("OreUtilaj_Explicitat")

        listaSufixe.Add("PretTotalTransport")
        listaSufixe.Add("PretUnitarTransport")
        listaSufixe.Add("PretTotalTransport_Reteta")
        listaSufixe.Add("PretUnitarTransport_Reteta")
        listaSufixe.Add("PretTotalTransport_Explicitat")
        listaSufixe.Add("PretUnitarTransport_Explicitat")

        listaSufixe.Add("PretTotalTransportResursa")
        listaSufixe.Add("PretUnitarTransportResursa")
        listaSufixe.Add("PretTotalTransportResursa_Reteta")
        listaSufixe.Add("PretUnitarTransportResursa_Reteta")
        listaSufixe.Add("PretTotalTransportResursa_Explicitat")
        listaSufixe.Add("PretUnitarTransportResursa_Explicitat")

        listaSufixe.Add("PretTotalTransportFraht")
        listaSufixe.Add("PretUnitarTransportFraht")
        listaSufixe.Add("PretTotalTransportFraht_Reteta")
        listaSufixe.Add("PretUnitarTransportFraht_Reteta")
        listaSufixe.Add("PretTotalTransportFraht_Explicitat")
        listaSufixe.Add("PretUnitarTransportFraht_Explicitat")

        listaSufixe.Add("PretTotalTransportSantier")
        listaSufixe.Add("PretUnitarTransportSantier")
        listaSufixe.Add("PretTotalTransportSantier_Reteta")
        listaSufixe.Add("PretUnitarTransportSantier_Reteta")
        listaSufixe.Add("PretTotalTransportSantier_Explicitat")
        listaSufixe.Add("PretUnitarTransportSantier_Explicitat")

        Dim strCmd As String
        Dim listaColoane As String = ""
        ' The outer loop runs over prefixes and the inner one over suffixes, so the columns come
        ' out grouped by enum value. The separator comes before each entry: a space while
        ' listaColoane is still empty, a comma after that. The first line thus reads "
        ' XTotalDistantaParcursa FLOAT" and the next ", XDistantaParcursa FLOAT". IIf evaluates
        ' both branches and returns Object, hence the ToString.
        For Each sTip As String In listaTipuri
            For Each sSufix As String In listaSufixe
                listaColoane &= vbCrLf & "       " & _
                                IIf(listaColoane <> "", ",", " ").ToString() & " " & _
                                sTip & sSufix & _
                                " FLOAT"
            Next
        Next

        ' The leading newline in listaColoane puts the first column on the line after ADD, and no
        ' trailing comma appears because separators precede the entries.
        strCmd = "   ALTER TABLE GrupResursaDecont " & vbCrLf & _
                 "   ADD " & listaColoane
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub

    ''' <summary>
    ''' Same generator as the previous sub-step, for Link_Decont_Deviz. Its 21 suffixes are nine
    ''' CheltDir names, two quantity names, three value names and Recapitulatie_0 to
    ''' Recapitulatie_6. Times the seven enum prefixes, that gives 147 float columns in one ALTER
    ''' TABLE.
    ''' </summary>
    Private Sub sesiunea_217_0008____217_0009_Dalrovio_AdaugColoanePreturiDecontateCalculate_____Link_Decont_Deviz()
        Dim listaTipuri As New List(Of String)

        listaTipuri.Add(CType(0, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(1, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(2, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(3, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(4, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(5, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())
        listaTipuri.Add(CType(6, utilCalculDecontDeviz.tipCantitateCalculDecont).ToString())

        Dim listaSufixe As New List(Of String)
        listaSufixe.Add("CheltDirMaterial")
        listaSufixe.Add("CheltDirManopera")
        listaSufixe.Add("CheltDirUtilaj")
        listaSufixe.Add("CheltDirUtilajElectric")
        listaSufixe.Add("CheltDirUtilajTermic")
        listaSufixe.Add("CheltDirTransport")
        listaSufixe.Add("CheltDirTransportResursa")
        listaSufixe.Add("CheltDirTransportFraht")
        listaSufixe.Add("CheltDirTransportArticol")




        listaSufixe.Add("GreutateMateriale")
        listaSufixe.Add("OreManopera")

        listaSufixe.Add("ValoareMaterialBeneficiar")
        listaSufixe.Add("GreutateMaterialBeneficiar")
        listaSufixe.Add("Valoare")
        listaSufixe.Add("Recapitulatie_0")
        listaSufixe.Add("Recapitulatie_1")
        listaSufixe.Add("Recapitulatie_2")
        listaSufixe.Add("Recapitulatie_3")
        listaSufixe.Add("Recapitulatie_4")
        listaSufixe.Add("Recapitulatie_5")
        listaSufixe.Add("Recapitulatie_6")

        Dim strCmd As String
        Dim listaColoane As String = ""
        For Each sTip As String In listaTipuri
            For Each sSufix As String In listaSufixe
                listaColoane &= vbCrLf & "       " & _
                                IIf(listaColoane <> "", ",", " ").ToString() & " " & _
                                sTip & sSufix & _
                                " FLOAT"
            Next
        Next

        strCmd = "   ALTER TABLE Link_Decont_Deviz " & vbCrLf & _
                 "   ADD " & listaColoane
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    Private Sub sesiunea_217_0009____217_0010_Garvaza_AdaugFisierC6Beneficiar()
    End Sub

    ''' <summary>
    ''' Adds the float column PretUnitarTransportSantier to Structura and Deviz; sub-step 217.0013
    ''' later adds the same column name to Link_Decont_Deviz.
    ''' </summary>
    Private Sub sesiunea_217_0010____217_0011_Ion_AdaugColoanaPretUnitarTransportSantier()
        Dim strCmd As String
        strCmd = "ALTER TABLE Structura ADD PretUnitarTransportSantier FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Deviz ADD PretUnitarTransportSantier FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)

    End Sub

    ''' <summary>
    ''' Makes 6 × 5 = 30 visibility calls, all for the RapoarteDeviz collection. Each outer value
    ''' from 4 to 9 is paired with each number from 1401 to 1405, which is passed as both the second
    ''' and the third argument. The first call is (4, 1401, 1401, RapoarteDeviz, True).
    ''' </summary>
    Private Sub sesiunea_217_0011____217_0012_Dalrovio_AdaugRapoarteDecontInvestitie()
        For codUtilizator As Int64 = 4 To 9
            For i As Int64 = 1401 To 1405
                AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(codUtilizator, i, i, enum_tipuriColectii.RapoarteDeviz, True)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same pattern over 6 to 9 and 1451 to 1455, so 4 × 5 = 20 calls.
    ''' </summary>
    Private Sub sesiunea_217_0012____217_0013_Dalrovio_AdaugRapoarteDecontInvestitie()
        For codUtilizator As Int64 = 6 To 9
            For i As Int64 = 1451 To 1455
                AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(codUtilizator, i, i, enum_tipuriColectii.RapoarteDeviz, True)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Finishes the PretUnitarTransportSantier set begun at 217.0010 by adding that column to
    ''' Link_Decont_Deviz as well.
    ''' </summary>
    Private Sub sesiunea_217_0013____217_0014_Dalrovio_AdaugColoanaPretUnitarTransportSantier()
        Dim strCmd As String
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD PretUnitarTransportSantier FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' Replaces EditariDevize with a fresh table, so every row it held before is lost. The foreign
    ''' key to Deviz is dropped before the table and recreated afterwards under the same name,
    ''' FK_EditariDevize_Deviz.
    ''' </summary>
    Private Sub sesiunea_217_0014____217_0015_Dalrovio_RecreezTabel_EditariDevize()
        Dim strCmd As String

        strCmd = "   ALTER TABLE EditariDevize " & vbCrLf & _
                 "   DROP CONSTRAINT FK_EditariDevize_Deviz "
        _NrLiniiAfectate = executeNonQuery(strCmd)

        strCmd = "   DROP TABLE EditariDevize"
        _NrLiniiAfectate = executeNonQuery(strCmd)

        ' The new table's clustered primary key is codDeviz alone, so it holds at most one row per
        ' codDeviz. codDevizEditare is required, while the lock time, computer name and user name
        ' may be NULL.
        strCmd = "   CREATE TABLE EditariDevize" & vbCrLf & _
                 "   (" & vbCrLf & _
                 "   " & vbTab & "codDeviz bigint NOT NULL," & vbCrLf & _
                 "   " & vbTab & "codDevizEditare bigint NOT NULL," & vbCrLf & _
                 "   " & vbTab & "dataBlocare datetime NULL," & vbCrLf & _
                 "   " & vbTab & "numeCalculator VARCHAR(255) NULL," & vbCrLf & _
                 "   " & vbTab & "numeUtilizator VARCHAR(255) NULL," & vbCrLf & _
                 "   " & vbTab & "CONSTRAINT PK_EditariDevize PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "   " & vbTab & "(" & vbCrLf & _
                 "   " & vbTab & vbTab & "codDeviz ASC" & vbCrLf & _
                 "   " & vbTab & ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                 "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strCmd)

        ' With ON UPDATE CASCADE and ON DELETE CASCADE, changing or deleting a codDeviz in Deviz
        ' changes or deletes the matching EditariDevize row. WITH CHECK validates the existing
        ' rows, and there are none, since the table was just created.
        strCmd = "   ALTER TABLE EditariDevize  WITH CHECK ADD  CONSTRAINT FK_EditariDevize_Deviz FOREIGN KEY(codDeviz)" & vbCrLf & _
                 "   REFERENCES Deviz (codDeviz)" & vbCrLf & _
                 "   ON UPDATE CASCADE" & vbCrLf & _
                 "   ON DELETE CASCADE"
        _NrLiniiAfectate = executeNonQuery(strCmd)

        ' Marks the foreign key as enabled, so SQL Server enforces it on later inserts and
        ' updates.
        strCmd = "   ALTER TABLE EditariDevize CHECK CONSTRAINT FK_EditariDevize_Deviz"
        _NrLiniiAfectate = executeNonQuery(strCmd)

    End Sub

    ''' <summary>
    ''' Adds SporPretTRAart and SporPretFraht as float columns to Structura, Deviz and
    ''' Link_Decont_Deviz, in six separate commands, so all three tables end up with the same pair
    ''' of columns.
    ''' </summary>
    Private Sub sesiunea_217_0015____217_0016_Ion_AdaugColoaneValoareTRAFrahtSantierSporTRAFrahtSantier()
        Dim strCmd As String
        strCmd = "ALTER TABLE Structura ADD SporPretTRAart FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Structura ADD SporPretFraht FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)

        strCmd = "ALTER TABLE Deviz ADD SporPretTRAart FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Deviz ADD SporPretFraht FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)

        strCmd = "ALTER TABLE Link_Decont_Deviz ADD SporPretTRAart FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD SporPretFraht FLOAT"
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' Registers file 49 as "CSP" and makes it visible with the pair (1011, 1011) in the
    ''' RapoarteDeviz collection. Here, as for files 50 to 52, the last registration argument equals
    ''' the file number, while file 48 uses 32.
    ''' </summary>
    Private Sub sesiunea_217_0016____217_0017_Dalrovio_AdaugFisier_CSP()
        AdaugareFisierNou_panaLa217_0019(49, "CSP", "Centralizatorul situatiei de plata", 49)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(49, 1011, 1011, enum_tipuriColectii.RapoarteDeviz, True)
    End Sub
    ''' <summary>
    ''' Registers files 50 and 51 and makes each visible with (1606, 1606) in both the Devize and
    ''' RapoarteDeviz collections, four visibility calls in all.
    ''' </summary>
    Private Sub sesiunea_217_0017____217_0018_Dalrovio_AdaugFisiere_Pentru_Garvaza_ii_era_lene_sa_le_bage_singurel_hahahahahahahaha()
        AdaugareFisierNou_panaLa217_0019(50, "Cuprins", "Cuprins", 50)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(50, 1606, 1606, enum_tipuriColectii.Devize, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(50, 1606, 1606, enum_tipuriColectii.RapoarteDeviz, True)

        AdaugareFisierNou_panaLa217_0019(51, "Pagina alba", "Pagina alba", 51)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(51, 1606, 1606, enum_tipuriColectii.Devize, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(51, 1606, 1606, enum_tipuriColectii.RapoarteDeviz, True)
    End Sub
    ''' <summary>
    ''' Registers file 52 as "BCSP" and gives it visibility (100, 100) in the RapoarteDeviz
    ''' collection only, unlike files 50 and 51, which are also added to Devize.
    ''' </summary>
    Private Sub sesiunea_217_0018____217_0019_Dalrovio_AdaugFisier_BCSP()
        AdaugareFisierNou_panaLa217_0019(52, "BCSP", "Borderoul centralizator al situatiilor de plata", 52)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(52, 100, 100, enum_tipuriColectii.RapoarteDeviz, True)

    End Sub


End Class
