' Gives resources in a temporary resource table one shared price, one set of descriptive values
' and one new resource code when they fall in the same group, limited to the devize listed in
' coduriDevize. The single shared procedure first builds SQL fragments: the grouping key and join
' condition come from the merge mode, and the group aggregate comes from the pricing mode. In
' weighted-average mode, helper routines fill xxxPretMediuPonderat* work tables, which are applied
' here and then dropped. Two SELECT INTO / UPDATE FROM passes then copy one source row's values
' onto every row of its group. A final step renumbers codResursaNou above the highest code already
' in Resursa for those devize.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Imports GarneTo.Classes

Partial Public Class utilEdDev

    ''' <summary>
    ''' Runs every statement on one SqlConnection built here. coduriDevize is pasted into an IN
    ''' (...) list, and denumireResursaTmp is pasted in as a table name. That table must carry Tip,
    ''' Cod, UM, DenumireAlternativa, codResursa, codResursaNou, PretUnitar, Data and the other
    ''' columns copied below.
    ''' </summary>
    Public Shared Sub UniformizareResurseDevize(ByVal coduriDevize As String, ByVal denumireResursaTmp As String, ByVal tipUniformizarePreturi As frmTipUniformizare.enum_TipUniformizare, ByVal tipComasareResurse As frmTipUniformizare.enum_TipComasareResurse)
        ' Mode Nu returns before any fragment is built or any SQL is sent, so the table is left
        ' unchanged.
        If tipUniformizarePreturi = frmTipUniformizare.enum_TipUniformizare.Nu Then
            Exit Sub
        End If

        ' The original mode is kept because the weighted-average branch overwrites
        ' tipUniformizarePreturi. Every later decision reads this copy: whether coloaneUpdate
        ' joins the source rows, and whether the second update sets codResursaNou.
        Dim tipUniformizarePreturi_old As frmTipUniformizare.enum_TipUniformizare
        tipUniformizarePreturi_old = tipUniformizarePreturi


        ' Fragments use the placeholders ALIASRESURSA, p_stanga and p_dreapta. Each statement
        ' swaps in its own table aliases with Replace, so one fragment serves several queries.
        Dim coloaneColoreaza As String
        Dim coloaneGroup As String
        Dim coloaneUpdate As String
        Dim coloanePret As String
        Dim coloanePretOfertat As String
        Dim coloaneJoin As String
        Dim coloaneJoinPT As String
        Dim cmdSQL As String
        Dim coloaneSuma As String
        ' Becomes the base added to row numbers when new codes are assigned; it is read from
        ' Resursa near the end.
        Dim codNou As Long

        Dim dbCon As SqlClient.SqlConnection
        Dim retValue As Integer

        ' Every fragment starts empty. A merge mode matched by neither Case leaves them empty, so
        ' the later SQL gets no key columns.
        coloaneGroup = ""
        coloaneSuma = ""
        coloaneJoin = ""
        coloanePretOfertat = ""
        coloanePret = ""
        coloaneJoinPT = ""
        ' The merge mode decides which columns make two resource rows "the same". The key columns
        ' are grouped and joined on, and every other descriptive column is collapsed with MAX.
        Select Case tipComasareResurse
            Case frmTipUniformizare.enum_TipComasareResurse.SimbolDenumireUM
                ' Select list for the group query: the three key columns pass through and the rest
                ' take MAX, so each group yields exactly one row of descriptive values.
                coloaneSuma = "ALIASRESURSA.Cod, ALIASRESURSA.DenumireAlternativa, ALIASRESURSA.UM, " & _
                    "MAX(ALIASRESURSA.Denumire) As Denumire, " & _
                    "MAX(ALIASRESURSA.Furnizor) As Furnizor, " & _
                    "MAX(ALIASRESURSA.SursaPret) As SursaPret, " & _
                    "MAX(ALIASRESURSA.SimbolOferta) As SimbolOferta, " & _
                    "MAX(ALIASRESURSA.DenumireOferta) As DenumireOferta, " & _
                    "MAX(ALIASRESURSA.MijlocTransport) As MijlocTransport, " & _
                    "MAX(ALIASRESURSA.DistantaFraht) As DistantaFraht, " & _
                    "MAX(ALIASRESURSA.PretFraht) As PretFraht, " & _
                    "MAX(ALIASRESURSA.MonedaFraht) As MonedaFraht, " & _
                    "MAX(ALIASRESURSA.TipFraht) As TipFraht, " & _
                    "MAX(ALIASRESURSA.codGrupaMateriale) As codGrupaMateriale, " & _
                    "MAX(ALIASRESURSA.DenumireTransport) As DenumireTransport, " & _
                    "MAX(ALIASRESURSA.DenumireGrupaMateriale) As DenumireGrupaMateriale , " & _
                    "MAX(ALIASRESURSA.ConsumCarburant) As ConsumCarburant , " & _
                    "MAX(ALIASRESURSA.MonedaCarburant) As MonedaCarburant , " & _
                    "MAX(ALIASRESURSA.PretCarburant) As PretCarburant "
                coloaneGroup = "ALIASRESURSA.Cod, ALIASRESURSA.DenumireAlternativa, ALIASRESURSA.UM"
                ' Joins rows back to their group, comparing UM through LOWER so units differing
                ' only in letter case match.
                coloaneJoin = " p_stanga.Cod = p_dreapta.Cod AND " & _
                            " p_stanga.DenumireAlternativa = p_dreapta.DenumireAlternativa AND " & _
                            " LOWER(p_stanga.UM) = LOWER(p_dreapta.UM) "

                ' These three fragments go only to the transport helper. Transport is keyed on Cod
                ' and UM in both modes, with DenumireAlternativa reduced by MAX.
                coloanePret = "ALIASRESURSA.Cod, " & _
                                "MAX(ALIASRESURSA.DenumireAlternativa) As DenumireAlternativa, " & _
                                "ALIASRESURSA.UM"
                coloanePretOfertat = "ALIASRESURSA.Cod, ALIASRESURSA.UM"
                coloaneJoinPT = " p_stanga.Cod = p_dreapta.Cod AND " & _
                            " LOWER(p_stanga.UM) = LOWER(p_dreapta.UM) "

            ' Here DenumireAlternativa leaves the key and is reduced with MAX. Rows with different
            ' alternative names but equal Cod and UM therefore merge, and the chosen name is
            ' written back later.
            Case frmTipUniformizare.enum_TipComasareResurse.SimbolUM
                coloaneSuma = "ALIASRESURSA.Cod, MAX(ALIASRESURSA.DenumireAlternativa) As DenumireAlternativa, ALIASRESURSA.UM, " & _
                    "MAX(ALIASRESURSA.Denumire) As Denumire, " & _
                    "MAX(ALIASRESURSA.Furnizor) As Furnizor, " & _
                    "MAX(ALIASRESURSA.SursaPret) As SursaPret, " & _
                    "MAX(ALIASRESURSA.SimbolOferta) As SimbolOferta, " & _
                    "MAX(ALIASRESURSA.DenumireOferta) As DenumireOferta, " & _
                    "MAX(ALIASRESURSA.MijlocTransport) As MijlocTransport, " & _
                    "MAX(ALIASRESURSA.DistantaFraht) As DistantaFraht, " & _
                    "MAX(ALIASRESURSA.PretFraht) As PretFraht, " & _
                    "MAX(ALIASRESURSA.MonedaFraht) As MonedaFraht, " & _
                    "MAX(ALIASRESURSA.TipFraht) As TipFraht, " & _
                    "MAX(ALIASRESURSA.codGrupaMateriale) As codGrupaMateriale, " & _
                    "MAX(ALIASRESURSA.DenumireTransport) As DenumireTransport, " & _
                    "MAX(ALIASRESURSA.DenumireGrupaMateriale) As DenumireGrupaMateriale , " & _
                    "MAX(ALIASRESURSA.ConsumCarburant) As ConsumCarburant , " & _
                    "MAX(ALIASRESURSA.MonedaCarburant) As MonedaCarburant , " & _
                    "MAX(ALIASRESURSA.PretCarburant) As PretCarburant "
                coloaneGroup = "ALIASRESURSA.Cod, ALIASRESURSA.UM"
                coloaneJoin = " p_stanga.Cod = p_dreapta.Cod AND " & _
                            " LOWER(p_stanga.UM) = LOWER(p_dreapta.UM) "

                coloanePret = "ALIASRESURSA.Cod, " & _
                                "MAX(ALIASRESURSA.DenumireAlternativa) As DenumireAlternativa, " & _
                                "ALIASRESURSA.UM"
                coloanePretOfertat = "ALIASRESURSA.Cod, ALIASRESURSA.UM"
                coloaneJoinPT = " p_stanga.Cod = p_dreapta.Cod AND " & _
                            " LOWER(p_stanga.UM) = LOWER(p_dreapta.UM) "

        End Select


        ' coloaneColoreaza is the aggregate added to the group query. coloaneUpdate is the extra
        ' join condition that keeps only rows equal to that aggregate as sources. Example under
        ' PretMaxim: a group priced 10, 12, 12 has aggregate 12, so only the two rows at 12 supply
        ' values.
        Select Case tipUniformizarePreturi
            Case frmTipUniformizare.enum_TipUniformizare.PretActual
                coloaneColoreaza = "MAX(Data) AS DataRecenta"
                coloaneUpdate = "ResurseCorecte.Data = qGrupe.DataRecenta "
            Case frmTipUniformizare.enum_TipUniformizare.PretMaxim
                coloaneColoreaza = "MAX(PretUnitar) AS PretUnitar"
                coloaneUpdate = "ResurseCorecte.PretUnitar = qGrupe.PretUnitar "
            Case frmTipUniformizare.enum_TipUniformizare.PretMinim
                coloaneColoreaza = "MIN(PretUnitar) AS PretUnitar"
                coloaneUpdate = "ResurseCorecte.PretUnitar = qGrupe.PretUnitar "
            Case frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat
                ' The helpers get the same key fragments and must run before the UPDATEs below,
                ' which read and then drop their xxxPretMediuPonderat* tables.
                fillPretMediuPonderatMaterial(coduriDevize, coloaneSuma, coloaneGroup, coloaneJoin)
                fillPretMediuPonderatManopera(coduriDevize, coloaneSuma, coloaneGroup, coloaneJoin)
                fillPretMediuPonderatUtilaj(coduriDevize, coloaneSuma, coloaneGroup, coloaneJoin)
                ' Transport gets the Cod-and-UM fragments, matching the coloaneJoinPT join used
                ' when its table is applied.
                fillPretMediuPonderatTransport(coduriDevize, coloanePret, coloanePretOfertat, coloaneJoinPT)
                ' In this mode coloaneUpdate is never added to the joins because the original mode
                ' is tested there. coloaneColoreaza only adds a DataRecenta column to the group
                ' query.
                coloaneColoreaza = "MAX(Data) AS DataRecenta"
                coloaneUpdate = "ResurseCorecte.Data = qGrupe.DataRecenta "
            Case Else
                ' Any other pricing mode throws before a connection is created, so no SQL runs.
                Throw New NotImplementedException("Caz necunoscut si neimplementat: " & tipUniformizarePreturi.ToString)
        End Select


        Dim tableResurseFoloseDevize As String
        tableResurseFoloseDevize = ""

        Dim innerJoinDeviz As String
        ' Returns a join fragment, with the ALIASRESURSA placeholder, that restricts rows to the
        ' selected devize. tableResurseFoloseDevize is passed in and later dropped by name at the
        ' end, so the helper must leave a table name in it.
        innerJoinDeviz = getInnerJoinDeviz(coduriDevize, tableResurseFoloseDevize)

        ' The long statements pass dbCon.ConnectionTimeout, read from this connection string, as
        ' their timeout.
        dbCon = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString(utilDB.denumireBazaDate, 200))


        If tipUniformizarePreturi = frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat Then

            ' Weighted average price is Valoare / Cantitate, with a zero quantity giving 0. For
            ' example, Valoare 250 and Cantitate 20 give 12.5. The statement also sets
            ' codResursaNou to the work table's codResursa, plus DenumireAlternativa in SimbolUM
            ' mode. Only Tip=1 rows take values from the Materiale table.
            cmdSQL = " UPDATE " & denumireResursaTmp & _
                        " SET PretUnitar=CASE WHEN xM.Cantitate<>0 THEN CAST(xM.Valoare / xM.Cantitate As FLOAT) ELSE 0 END " & _
                        "   , codResursaNou=xM.codResursa " & IIf(tipComasareResurse = frmTipUniformizare.enum_TipComasareResurse.SimbolUM, ",DenumireAlternativa=xM.DenumireAlternativa ", "").ToString & _
                        vbCrLf & " FROM " & denumireResursaTmp & " M " & _
                        " INNER JOIN xxxPretMediuPonderatMateriale xM ON " & vbCrLf & _
                        Replace(coloaneJoin, "p_stanga", "M").Replace("p_dreapta", "xM") & vbCrLf & _
                        Replace(innerJoinDeviz, "ALIASRESURSA", "M") & vbCrLf & _
                        " WHERE M.Tip=1"
            ' The UPDATE must finish before the drop. The drop sits in an empty Catch, so a
            ' missing table does not stop the run.
            retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)
            Try
                retValue = utilDB.executeNonQuery("DROP TABLE xxxPretMediuPonderatMateriale", dbCon)
            Catch ex As Exception

            End Try


            ' Same step for Tip=2 rows, using the Manopera work table.
            cmdSQL = " UPDATE " & denumireResursaTmp & _
                        " SET PretUnitar=CASE WHEN xM.Cantitate<>0 THEN CAST(xM.Valoare / xM.Cantitate As FLOAT) ELSE 0 END " & _
                        "   , codResursaNou=xM.codResursa " & IIf(tipComasareResurse = frmTipUniformizare.enum_TipComasareResurse.SimbolUM, ",DenumireAlternativa=xM.DenumireAlternativa ", "").ToString & _
                        vbCrLf & " FROM " & denumireResursaTmp & " M " & _
                        " INNER JOIN xxxPretMediuPonderatManopera xM ON " & vbCrLf & _
                        Replace(coloaneJoin, "p_stanga", "M").Replace("p_dreapta", "xM") & vbCrLf & _
                        Replace(innerJoinDeviz, "ALIASRESURSA", "M") & vbCrLf & _
                        " WHERE M.Tip=2"
            retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)
            Try
                retValue = utilDB.executeNonQuery("DROP TABLE xxxPretMediuPonderatManopera", dbCon)
            Catch ex As Exception

            End Try


            ' Same step for Tip=3 rows, using the Utilaj work table.
            cmdSQL = " UPDATE " & denumireResursaTmp & _
                        " SET PretUnitar=CASE WHEN xM.Cantitate<>0 THEN CAST(xM.Valoare / xM.Cantitate As FLOAT) ELSE 0 END " & _
                        "   , codResursaNou=xM.codResursa " & IIf(tipComasareResurse = frmTipUniformizare.enum_TipComasareResurse.SimbolUM, ",DenumireAlternativa=xM.DenumireAlternativa ", "").ToString & _
                        vbCrLf & " FROM " & denumireResursaTmp & " M " & _
                        " INNER JOIN xxxPretMediuPonderatUtilaj xM ON " & vbCrLf & _
                        Replace(coloaneJoin, "p_stanga", "M").Replace("p_dreapta", "xM") & vbCrLf & _
                        Replace(innerJoinDeviz, "ALIASRESURSA", "M") & vbCrLf & _
                        " WHERE M.Tip=3"
            retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)
            Try
                retValue = utilDB.executeNonQuery("DROP TABLE xxxPretMediuPonderatUtilaj", dbCon)
            Catch ex As Exception

            End Try


            ' Transport rows (Tip=4) join on Cod and UM only, so DenumireAlternativa is always
            ' overwritten here, whatever the merge mode.
            cmdSQL = " UPDATE " & denumireResursaTmp & _
                        " SET PretUnitar=CASE WHEN xM.Cantitate<>0 THEN CAST(xM.Valoare / xM.Cantitate As FLOAT) ELSE 0 END, " & _
                        "     codResursaNou=xM.codResursa, " & _
                        "     DenumireAlternativa=xM.DenumireAlternativa " & vbCrLf & _
                        " FROM " & denumireResursaTmp & " M " & _
                        " INNER JOIN xxxPretMediuPonderatTransport xM ON " & vbCrLf & _
                        Replace(coloaneJoinPT, "p_stanga", "M").Replace("p_dreapta", "xM") & vbCrLf & _
                        Replace(innerJoinDeviz, "ALIASRESURSA", "M") & vbCrLf & _
                        " WHERE M.Tip=4"

            retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)
            Try
                retValue = utilDB.executeNonQuery("DROP TABLE xxxPretMediuPonderatTransport", dbCon)
            Catch ex As Exception

            End Try


            ' Later steps test tipUniformizarePreturi_old, not this variable, to choose their SQL.
            tipUniformizarePreturi = frmTipUniformizare.enum_TipUniformizare.PretActual
        End If

        ' SELECT INTO fails on SQL Server if the target table exists, so a copy left by an earlier
        ' run is dropped first. Errors are swallowed when none exists.
        Try
            retValue = utilDB.executeNonQuery("DROP TABLE xxxResursaValabila", dbCon)
        Catch

        End Try

        ' Group query: one row per key and Tip, carrying the MAX-ed descriptive columns,
        ' MIN(codResursa) and the aggregate. Rows coded 105, 98 and 120 in one group yield
        ' codResursa 98. This text is nested as a derived table by the next assignment, so it must
        ' be built first.
        cmdSQL = "SELECT  " & Replace(coloaneSuma, "ALIASRESURSA", "Resursa_1") & ", Resursa_1.Tip, MIN(Resursa_1.codResursa) as codResursa," & coloaneColoreaza & vbCrLf & _
                              "                              FROM      " & denumireResursaTmp & " AS Resursa_1" & vbCrLf & _
                              "                                        " & Replace(innerJoinDeviz, "ALIASRESURSA", "Resursa_1") & vbCrLf & _
                              "                              GROUP BY " & Replace(coloaneGroup, "ALIASRESURSA", "Resursa_1") & ", Resursa_1.Tip"


        ' Builds xxxResursaValabila from the rows matching their group, narrowed by coloaneUpdate
        ' unless the mode was weighted average. Each source row keeps its own price, date and cost
        ' columns. Group-level columns such as Denumire, Cod, UM and Furnizor come from qGrupe.
        cmdSQL = " SELECT     ResurseCorecte.AlteCheltuieli, ResurseCorecte.CantitateBeneficiar, ResurseCorecte.CapacitateFraht, ResurseCorecte.codDeviz, ResurseCorecte.codGrup1, " & vbCrLf & _
                      "                      ResurseCorecte.codGrup1Oferta, ResurseCorecte.codGrup2, ResurseCorecte.codGrup2Oferta, ResurseCorecte.codPartener, ResurseCorecte.codPretSursa, " & vbCrLf & _
                      "                      qGrupe.codResursa, ResurseCorecte.codSursa, qGrupe.codGrupaMateriale, ResurseCorecte.ConsumCarburant, ResurseCorecte.Data, ResurseCorecte.DataFraht, " & vbCrLf & _
                      "                      ResurseCorecte.DataSetarePret, qGrupe.Denumire, qGrupe.DenumireAlternativa, qGrupe.MijlocTransport, ResurseCorecte.DenumireGrup1, " & vbCrLf & _
                      "                      ResurseCorecte.DenumireGrup1Oferta, ResurseCorecte.DenumireGrup2, ResurseCorecte.DenumireGrup2Oferta, qGrupe.DenumireOferta, " & vbCrLf & _
                      "                      qGrupe.DistantaFraht, qGrupe.DenumireTransport, qGrupe.DenumireGrupaMateriale, qGrupe.Furnizor, ResurseCorecte.GreutateUnitar, ResurseCorecte.IndexPretReferinta, ResurseCorecte.ICPCAEN, " & vbCrLf & _
                      "                      ResurseCorecte.ICTP, ResurseCorecte.Moneda, ResurseCorecte.MonedaAlteCheltuieli, ResurseCorecte.MonedaCarburant, " & vbCrLf & _
                      "                      qGrupe.MonedaFraht, ResurseCorecte.MonedaPretManopera, ResurseCorecte.NotaSubsol, ResurseCorecte.PretUnitar, ResurseCorecte.Pret449, " & vbCrLf & _
                      "                      qGrupe.PretFraht, ResurseCorecte.PretCarburant, ResurseCorecte.PretManopera, ResurseCorecte.ProprietateFraht, ResurseCorecte.Semnificativ, " & vbCrLf & _
                      "                      qGrupe.Cod, qGrupe.SimbolOferta, ResurseCorecte.StringCalcul, qGrupe.SursaPret, ResurseCorecte.Tip, qGrupe.TipFraht, " & vbCrLf & _
                      "                      ResurseCorecte.TipUtilaj, qGrupe.UM, ResurseCorecte.UMOferta, ResurseCorecte.VitezaMedieFraht, ResurseCorecte.codBazaPret" & vbCrLf & _
             " INTO xxxResursaValabila" & vbCrLf & _
             " FROM    " & denumireResursaTmp & " AS ResurseCorecte INNER JOIN " & vbCrLf & _
                      "                      (" & cmdSQL & ") AS qGrupe ON ResurseCorecte.Tip = qGrupe.Tip AND " & vbCrLf & _
                      "                  " & Replace(coloaneJoin, "p_stanga", "ResurseCorecte").Replace("p_dreapta", "qGrupe") & " " & vbCrLf & _
                      IIf(tipUniformizarePreturi_old = frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat, "", " AND " & coloaneUpdate).ToString & vbCrLf & _
                      "                  " & Replace(innerJoinDeviz, "ALIASRESURSA", "ResurseCorecte")


        ' The work table must exist before the UPDATE below reads it.
        retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)
        ' First pass: copies each source row's values onto every row of its group, matched on Tip
        ' and the key. codResursaNou is not touched yet.
        cmdSQL = "UPDATE  " & denumireResursaTmp & " " & vbCrLf & _
                 "SET                   AlteCheltuieli = RS.AlteCheltuieli, CantitateBeneficiar = RS.CantitateBeneficiar, CapacitateFraht = RS.CapacitateFraht, codGrup1 = RS.codGrup1, " & vbCrLf & _
                      "                      codGrup1Oferta = RS.codGrup1Oferta, codGrup2 = RS.codGrup2, codGrup2Oferta = RS.codGrup2Oferta, codPartener = RS.codPartener, " & vbCrLf & _
                      "                      codPretSursa = RS.codPretSursa, codSursa = RS.codSursa, ConsumCarburant = RS.ConsumCarburant, Data = RS.Data, DataFraht = RS.DataFraht, " & vbCrLf & _
                      "                      DataSetarePret = RS.DataSetarePret, Denumire = RS.Denumire, MijlocTransport = RS.MijlocTransport, DenumireGrup1 = RS.DenumireGrup1, " & vbCrLf & _
                      "                      DenumireGrup1Oferta = RS.DenumireGrup1Oferta, DenumireGrup2 = RS.DenumireGrup2, DenumireGrup2Oferta = RS.DenumireGrup2Oferta, " & vbCrLf & _
                      "                      DenumireOferta = RS.DenumireOferta, Furnizor = RS.Furnizor, DistantaFraht = RS.DistantaFraht, GreutateUnitar = RS.GreutateUnitar, " & vbCrLf & _
                      "                      IndexPretReferinta = RS.IndexPretReferinta, ICPCAEN = RS.ICPCAEN, ICTP = RS.ICTP, Moneda = RS.Moneda, " & vbCrLf & _
                      "                      MonedaAlteCheltuieli = RS.MonedaAlteCheltuieli, MonedaCarburant = RS.MonedaCarburant, MonedaFraht = RS.MonedaFraht, " & vbCrLf & _
                      "                      MonedaPretManopera = RS.MonedaPretManopera, NotaSubsol = RS.NotaSubsol, PretUnitar = RS.PretUnitar, Pret449 = RS.Pret449, PretFraht = RS.PretFraht, " & vbCrLf & _
                      "                      PretCarburant = RS.PretCarburant, PretManopera = RS.PretManopera, ProprietateFraht = RS.ProprietateFraht, Semnificativ = RS.Semnificativ, " & vbCrLf & _
                      "                      SimbolOferta = RS.SimbolOferta, StringCalcul = RS.StringCalcul, SursaPret = RS.SursaPret, TipFraht = RS.TipFraht, TipUtilaj = RS.TipUtilaj, UMOferta = RS.UMOferta, " & vbCrLf & _
                      "                      VitezaMedieFraht = RS.VitezaMedieFraht" & vbCrLf & _
                      "                      , codBazaPret = RS.codBazaPret" & vbCrLf & _
                      "                      , codGrupaMateriale = RS.codGrupaMateriale" & vbCrLf & _
                      "                      , DenumireTransport = RS.DenumireTransport" & vbCrLf & _
                      "                      , DenumireGrupaMateriale = RS.DenumireGrupaMateriale" & vbCrLf & _
                     "FROM   " & denumireResursaTmp & " " & vbCrLf & _
                      "                      INNER JOIN  xxxResursaValabila AS RS ON " & vbCrLf & _
                      "                      " & denumireResursaTmp & ".Tip = RS.Tip AND " & vbCrLf & _
                      "                      " & Replace(coloaneJoin, "p_stanga", denumireResursaTmp).Replace("p_dreapta", "RS") & "  " & vbCrLf & _
                      "                      " & Replace(innerJoinDeviz, "ALIASRESURSA", denumireResursaTmp)
        retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)

        ' Dropped now so the second pass can recreate xxxResursaValabila with SELECT INTO.
        Try
            utilDB.executeNonQuery("DROP TABLE xxxResursaValabila", dbCon)
        Catch ex As Exception

        End Try

        ' The second pass regroups rows already made uniform by the first. Every row of a group
        ' now equals the aggregate, so the coloaneUpdate join matches each of them.
        cmdSQL = "SELECT     " & Replace(coloaneSuma, "ALIASRESURSA", "Resursa_1") & ", Resursa_1.Tip, MIN(Resursa_1.codResursa) as codResursa, MAX(Resursa_1.codDeviz) As codDeviz," & coloaneColoreaza & vbCrLf & _
                                    "                            FROM      " & denumireResursaTmp & " AS Resursa_1" & vbCrLf & _
                                    "                                      " & Replace(innerJoinDeviz, "ALIASRESURSA", "Resursa_1") & vbCrLf & _
                                    "                            GROUP BY " & Replace(coloaneGroup, "ALIASRESURSA", "Resursa_1") & ", Resursa_1.Tip"


        ' Same shape as the first work table, rebuilt from the updated rows with the group's MIN
        ' code in codResursa.
        cmdSQL = "SELECT     ResurseCorecte.AlteCheltuieli, ResurseCorecte.CantitateBeneficiar, ResurseCorecte.CapacitateFraht, ResurseCorecte.codDeviz, ResurseCorecte.codGrup1, " & vbCrLf & _
                      "                      ResurseCorecte.codGrup1Oferta, ResurseCorecte.codGrup2, ResurseCorecte.codGrup2Oferta, ResurseCorecte.codPartener, ResurseCorecte.codPretSursa, " & vbCrLf & _
                      "                      qGrupe.codResursa, ResurseCorecte.codSursa, qGrupe.codGrupaMateriale, ResurseCorecte.ConsumCarburant, ResurseCorecte.Data, ResurseCorecte.DataFraht, " & vbCrLf & _
                      "                      ResurseCorecte.DataSetarePret, qGrupe.Denumire, qGrupe.DenumireAlternativa, qGrupe.DenumireTransport, qGrupe.MijlocTransport, ResurseCorecte.DenumireGrup1, " & vbCrLf & _
                      "                      ResurseCorecte.DenumireGrup1Oferta, ResurseCorecte.DenumireGrup2, ResurseCorecte.DenumireGrup2Oferta, qGrupe.DenumireOferta, qGrupe.DenumireGrupaMateriale," & vbCrLf & _
                      "                      qGrupe.DistantaFraht, qGrupe.Furnizor, ResurseCorecte.GreutateUnitar, ResurseCorecte.IndexPretReferinta, ResurseCorecte.ICPCAEN, " & vbCrLf & _
                      "                      ResurseCorecte.ICTP, ResurseCorecte.Moneda, ResurseCorecte.MonedaAlteCheltuieli, ResurseCorecte.MonedaCarburant, " & vbCrLf & _
                      "                      qGrupe.MonedaFraht, ResurseCorecte.MonedaPretManopera, ResurseCorecte.NotaSubsol, ResurseCorecte.PretUnitar, ResurseCorecte.Pret449, " & vbCrLf & _
                      "                      qGrupe.PretFraht, ResurseCorecte.PretCarburant, ResurseCorecte.PretManopera, ResurseCorecte.ProprietateFraht, ResurseCorecte.Semnificativ, " & vbCrLf & _
                      "                      qGrupe.Cod, qGrupe.SimbolOferta, ResurseCorecte.StringCalcul, qGrupe.SursaPret, ResurseCorecte.Tip, qGrupe.TipFraht, " & vbCrLf & _
                      "                      ResurseCorecte.TipUtilaj, qGrupe.UM, ResurseCorecte.UMOferta, ResurseCorecte.VitezaMedieFraht, ResurseCorecte.codBazaPret" & vbCrLf & _
             " INTO xxxResursaValabila " & vbCrLf & _
             " FROM    " & denumireResursaTmp & " AS ResurseCorecte INNER JOIN " & vbCrLf & _
                      "                      (" & cmdSQL & ") AS qGrupe ON ResurseCorecte.Tip = qGrupe.Tip AND " & vbCrLf & _
                      "                      " & Replace(coloaneJoin, "p_stanga", "ResurseCorecte").Replace("p_dreapta", "qGrupe") & " " & vbCrLf & _
                      IIf(tipUniformizarePreturi_old = frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat, "", " AND " & coloaneUpdate).ToString & vbCrLf & _
                      "                  " & Replace(innerJoinDeviz, "ALIASRESURSA", "ResurseCorecte")


        retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)

        ' Second update: sets codResursaNou to the group's MIN code only when the mode was not
        ' weighted average, since that path already set it from the work tables. In SimbolUM mode
        ' it also writes the group's DenumireAlternativa.
        cmdSQL = "UPDATE  " & denumireResursaTmp & " " & vbCrLf & _
                 "SET                   AlteCheltuieli = RS.AlteCheltuieli, CantitateBeneficiar = RS.CantitateBeneficiar, CapacitateFraht = RS.CapacitateFraht, codGrup1 = RS.codGrup1, " & vbCrLf & _
                      IIf(tipUniformizarePreturi_old = frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat, "", "codResursaNou = RS.codResursa,").ToString & vbCrLf & _
                      IIf(tipComasareResurse = frmTipUniformizare.enum_TipComasareResurse.SimbolUM, "DenumireAlternativa=RS.DenumireAlternativa, ", "").ToString & vbCrLf & _
                      "                      codGrup1Oferta = RS.codGrup1Oferta, codGrup2 = RS.codGrup2, codGrup2Oferta = RS.codGrup2Oferta, codPartener = RS.codPartener, " & vbCrLf & _
                      "                      codPretSursa = RS.codPretSursa, codSursa = RS.codSursa, ConsumCarburant = RS.ConsumCarburant, Data = RS.Data, DataFraht = RS.DataFraht, " & vbCrLf & _
                      "                      DataSetarePret = RS.DataSetarePret, Denumire = RS.Denumire, MijlocTransport = RS.MijlocTransport, DenumireGrup1 = RS.DenumireGrup1, " & vbCrLf & _
                      "                      DenumireGrup1Oferta = RS.DenumireGrup1Oferta, DenumireGrup2 = RS.DenumireGrup2, DenumireGrup2Oferta = RS.DenumireGrup2Oferta, " & vbCrLf & _
                      "                      DenumireOferta = RS.DenumireOferta, Furnizor = RS.Furnizor, DistantaFraht = RS.DistantaFraht, GreutateUnitar = RS.GreutateUnitar, " & vbCrLf & _
                      "                      IndexPretReferinta = RS.IndexPretReferinta, ICPCAEN = RS.ICPCAEN, ICTP = RS.ICTP, Moneda = RS.Moneda, " & vbCrLf & _
                      "                      MonedaAlteCheltuieli = RS.MonedaAlteCheltuieli, MonedaCarburant = RS.MonedaCarburant, MonedaFraht = RS.MonedaFraht, " & vbCrLf & _
                      "                      MonedaPretManopera = RS.MonedaPretManopera, NotaSubsol = RS.NotaSubsol, PretUnitar = RS.PretUnitar, Pret449 = RS.Pret449, PretFraht = RS.PretFraht, " & vbCrLf & _
                      "                      PretCarburant = RS.PretCarburant, PretManopera = RS.PretManopera, ProprietateFraht = RS.ProprietateFraht, Semnificativ = RS.Semnificativ, " & vbCrLf & _
                      "                      SimbolOferta = RS.SimbolOferta, StringCalcul = RS.StringCalcul, SursaPret = RS.SursaPret, TipFraht = RS.TipFraht, TipUtilaj = RS.TipUtilaj, UMOferta = RS.UMOferta, " & vbCrLf & _
                      "                      VitezaMedieFraht = RS.VitezaMedieFraht, codBazaPret = RS.codBazaPret" & vbCrLf & _
                      "                      , codGrupaMateriale = RS.codGrupaMateriale" & vbCrLf & _
                      "                      , DenumireTransport = RS.DenumireTransport" & vbCrLf & _
                      "                      , DenumireGrupaMateriale = RS.DenumireGrupaMateriale" & vbCrLf & _
                     "FROM   " & denumireResursaTmp & " " & vbCrLf & _
                      "                      INNER JOIN  xxxResursaValabila AS RS ON " & vbCrLf & _
                      "                      " & denumireResursaTmp & ".Tip = RS.Tip AND " & vbCrLf & _
                      "                      " & Replace(coloaneJoin, "p_stanga", denumireResursaTmp).Replace("p_dreapta", "RS") & "  " & vbCrLf & _
                      "                  " & Replace(innerJoinDeviz, "ALIASRESURSA", denumireResursaTmp)
        retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)

        ' Clears any leftover numbering table so the SELECT INTO below can create it.
        Try
            utilDB.executeNonQuery("DROP TABLE xxxCodResursaNouUnic", dbCon)
        Catch ex As Exception

        End Try

        'Trecem codurile in ordine crescatoare pe fiecare pret
        cmdSQL = " SELECT codResursaNou, ROW_NUMBER() OVER (ORDER BY codResursaNou) As codResursaNouX, Tip, " & Replace(coloaneGroup, "ALIASRESURSA.", "") & vbCrLf & _
                 " INTO xxxCodResursaNouUnic FROM " & denumireResursaTmp & vbCrLf & _
                 " WHERE codResursaNou<>codResursa " & vbCrLf & _
                 " GROUP BY codResursaNou," & Replace(coloaneGroup, "ALIASRESURSA.", "") & ", Tip"
        ' One row is produced per distinct codResursaNou, key and Tip among rows whose code
        ' changed, numbered from 1. Groups whose only row kept its own code are absent and keep
        ' their code.
        retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)

        ' codNou is the highest codResursa in Resursa for the selected devize. Each group's new
        ' code is its row number plus codNou, so it lands above every existing code there.
        ' Example: with codMax 500 and three groups, the codes become 501, 502 and 503.
        cmdSQL = " SELECT MAX(codResursa) As codMax FROM Resursa R WHERE codDeviz IN (" & coduriDevize & ")"
        codNou = Optim.getLongValue(utilDB.executeScalar(cmdSQL, dbCon))
        ' The join does not filter on codResursaNou<>codResursa. The representative row, whose
        ' codResursaNou equals its codResursa, therefore also gets the new code, keeping the group
        ' on one code.
        cmdSQL = " UPDATE  " & denumireResursaTmp & " " & vbCrLf & _
                 " SET     codResursaNou = codN.codResursaNouX+" & codNou.ToString & vbCrLf & _
                 " FROM " & denumireResursaTmp & " INNER JOIN xxxCodResursaNouUnic codN ON " & denumireResursaTmp & ".codResursaNou=codN.codResursaNou " & _
                            " AND " & denumireResursaTmp & ".Tip=codN.Tip AND " & Replace(coloaneJoin, "p_stanga", denumireResursaTmp).Replace("p_dreapta", "codN")
        retValue = utilDB.executeNonQuery(cmdSQL, dbCon, dbCon.ConnectionTimeout)

        Try
            utilDB.executeNonQuery("DROP TABLE xxxCodResursaNouUnic", dbCon)
        Catch ex As Exception

        End Try


        ' This drop has no Try. If it throws, the exception leaves the procedure, so the last drop
        ' and the success message are skipped.
        utilDB.executeNonQuery("DROP TABLE " & tableResurseFoloseDevize, dbCon)


        ' Removes the work table built by the second pass, which was left in place until now.
        Try
            retValue = utilDB.executeNonQuery("DROP TABLE xxxResursaValabila", dbCon)
        Catch ex As Exception

        End Try

        ' Reached only when every unguarded statement above ran without throwing.
        MsgBox("Uniformizare terminata cu succes")
    End Sub

End Class
