' Loads the payment-situation configuration grid for the structure in
' _ConfigurareSP_codSituatiePlata. It reads that structure's date and its parent code, then
' collects the parent's sub-structure codes. With those codes it builds one SQL query that puts
' each budget-tree node beside the settlement values attached to this payment situation, and fills
' _dtConfigurareSP_DevizeSP with the result. It then sets computed remainder and percentage
' expressions on the table, runs the name and settlement-parameter helpers, disables saving and
' selects the first grid row. The shared command cmm carries every query, so all reads use its
' connection and whatever transaction it holds.
Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every query here concatenates _ConfigurareSP_codSituatiePlata into its text, so that field
    ''' must already hold the code of the payment situation before this runs. The table's
    ''' expressions are rebuilt on each call, so calling it again reloads the data without stacking
    ''' the NULL wrappers added further down.
    ''' </summary>
    Private Sub ConfigurareSP_Init(ByVal cmm As SqlClient.SqlCommand)
        ' The Data column of the payment situation's own Structura row is stored in
        ' _ConfigurareSP_dataSP. getDateValue turns the scalar result into a date.
        Me._ConfigurareSP_dataSP = GarneTo.Utilitare.Optim.getDateValue(GarneTo.Utilitare.utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _ConfigurareSP_codSituatiePlata, cmm))
        ' The parent of the payment situation, read as a Long. It is the root whose sub-structures
        ' are loaded, and later it is the starting point for
        ' ConfigurareSP_IndentareDenumiriDevize.
        Dim cs As Long = GarneTo.Utilitare.Optim.getLongValue(GarneTo.Utilitare.utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & _ConfigurareSP_codSituatiePlata, cmm))
        Dim strcs As String = cs.ToString
        Dim includSPUrmatoare As Boolean = False
        Dim includDeviz As Boolean = False
        Dim strCoduriReturnat As String = ""
        ' Both flags are passed as False and strCoduriReturnat starts empty. The returned string
        ' is used inside SQL IN(...) lists below, so it has to be a comma-separated list of codes,
        ' or empty.
        Dim strCoduriSP As String = GarneTo.Utilitare.UtilInv.getCoduriSubStructuri(strcs, cmm, includSPUrmatoare, includDeviz, strCoduriReturnat)
        ' The separator is added only when there are sub-codes. This way an empty result still
        ' gives a valid list.
        If strCoduriSP.Length > 0 Then strCoduriSP = ", " & strCoduriSP
        ' The parent itself always heads the list. For example, with cs = 7 and sub-codes "12, 15"
        ' the list becomes "7, 12, 15". With no sub-codes it is just "7", so the IN lists are
        ' never empty.
        strCoduriSP = cs & strCoduriSP
        ' The outer query reads each node SP from the code list. A node is kept if it is at the
        ' Investitie, Deviz or ListaEchipamente level, or at any level strictly between 100 and
        ' 1000. SD holds children at level 1002 and SE holds children at level 1009. Each of them
        ' is linked to this payment situation through Link_SituatiiPlata_Decont and must also have
        ' a Decont row. They are joined on child.codParinte = SP.codStructura. Every CASE takes
        ' SD's values for a node at level 1001 and SE's values at level 1008, and gives NULL
        ' otherwise. The join produces one output row for each matching child.
        Dim sSQL As String = "   SELECT SP.codStructura, SP.codParinte, SP.Nivel, SP.Denumire, SP.Pozitie " & vbCrLf & _
        "       , SP.codRecapitulatie AS codRecapitulatieDeviz " & vbCrLf & _
        "       , SP.DenumireRecapitulatie AS RecapitulatiaDeviz " & vbCrLf & _
        "       , SP.TVA AS TVADeviz " & vbCrLf & _
        "       , SP.CursEuro AS CursEuroDeviz " & vbCrLf & _
        "       , SP.DataCurs AS DataCursDeviz  " & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.codStructura                                                          WHEN " & CStr(1008) & " THEN SE.codStructura                                                          ELSE NULL           END AS codStructuraDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.SalariuMediuDeviz                                                     WHEN " & CStr(1008) & " THEN SE.SalariuMediuDeviz                                                     ELSE NULL           END AS SalariuMediuDeviz" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.PretEnergieDeviz                                                      WHEN " & CStr(1008) & " THEN SE.PretEnergieDeviz                                                      ELSE NULL           END AS PretEnergieDeviz" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.PretCarburantDeviz                                                    WHEN " & CStr(1008) & " THEN SE.PretCarburantDeviz                                                    ELSE NULL           END AS PretCarburantDeviz" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.DataIndiceTotalDeviz                                                  WHEN " & CStr(1008) & " THEN SE.DataIndiceTotalDeviz                                                  ELSE NULL           END AS DataIndiceTotalDeviz" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.ValoareIndiceTotalDeviz                                               WHEN " & CStr(1008) & " THEN SE.ValoareIndiceTotalDeviz                                               ELSE NULL           END AS ValoareIndiceTotalDeviz" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.ValoareIndiceTotalEnergieDeviz                                        WHEN " & CStr(1008) & " THEN SE.ValoareIndiceTotalEnergieDeviz                                        ELSE NULL           END AS ValoareIndiceTotalEnergieDeviz" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.ValoareIndiceTotalCarburantDeviz                                      WHEN " & CStr(1008) & " THEN SE.ValoareIndiceTotalCarburantDeviz                                      ELSE NULL           END AS ValoareIndiceTotalCarburantDeviz" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN CAST(ISNULL(SD.codStructura, 0) AS BIT)                                  WHEN " & CStr(1008) & " THEN CAST(ISNULL(SE.codStructura, 0) AS BIT)                                  ELSE CAST(0 AS BIT) END AS AtasatDecont " & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.codStructura                                                          WHEN " & CStr(1008) & " THEN SE.codStructura                                                          ELSE NULL           END AS codStructuraDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.Data                                                                  WHEN " & CStr(1008) & " THEN SE.Data                                                                  ELSE NULL           END AS Data" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.codRecapitulatie                                                      WHEN " & CStr(1008) & " THEN SE.codRecapitulatie                                                      ELSE NULL           END AS codRecapitulatieDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.DenumireRecapitulatie                                                 WHEN " & CStr(1008) & " THEN SE.DenumireRecapitulatie                                                 ELSE NULL           END AS RecapitulatiaDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.TVA                                                                   WHEN " & CStr(1008) & " THEN SE.TVA                                                                   ELSE NULL           END AS TVADecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.CursEuro                                                              WHEN " & CStr(1008) & " THEN SE.CursEuro                                                              ELSE NULL           END AS CursEuroDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.DataCurs                                                              WHEN " & CStr(1008) & " THEN SE.DataCurs                                                              ELSE NULL           END AS DataCursDecont " & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.TipDecont                                                             WHEN " & CStr(1008) & " THEN SE.TipDecont                                                             ELSE NULL           END AS TipDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.SalariuMediu                                                          WHEN " & CStr(1008) & " THEN SE.SalariuMediu                                                          ELSE NULL           END AS SalariuMediuDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.PretEnergie                                                           WHEN " & CStr(1008) & " THEN SE.PretEnergie                                                           ELSE NULL           END AS PretEnergieDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.PretCarburant                                                         WHEN " & CStr(1008) & " THEN SE.PretCarburant                                                         ELSE NULL           END AS PretCarburantDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.DataIndiceTotal                                                       WHEN " & CStr(1008) & " THEN SE.DataIndiceTotal                                                       ELSE NULL           END AS DataIndiceTotalDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.ValoareIndiceTotal                                                    WHEN " & CStr(1008) & " THEN SE.ValoareIndiceTotal                                                    ELSE NULL           END AS ValoareIndiceTotalDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.ValoareIndiceTotalEnergie                                             WHEN " & CStr(1008) & " THEN SE.ValoareIndiceTotalEnergie                                             ELSE NULL           END AS ValoareIndiceTotalEnergieDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.ValoareIndiceTotalCarburant                                           WHEN " & CStr(1008) & " THEN SE.ValoareIndiceTotalCarburant                                           ELSE NULL           END AS ValoareIndiceTotalCarburantDecont" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.ProcentEnergieElectrica                                               WHEN " & CStr(1008) & " THEN SE.ProcentEnergieElectrica                                               ELSE NULL           END AS ProcentEnergieElectrica" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN SD.ProcentTransport                                                      WHEN " & CStr(1008) & " THEN SE.ProcentTransport                                                      ELSE NULL           END AS ProcentTransport" & vbCrLf & _
        "       , '' AS AltiParametriiDecont" & vbCrLf & _
        "       , SP.Valoare AS Ofertat" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN (CASE WHEN SD.codStructura IS NULL OR ISNULL(SD.RenuntatAnterior,0)=0 THEN NULL       ELSE SD.RenuntatAnterior END) WHEN " & CStr(1008) & " THEN (CASE WHEN SE.codStructura IS NULL OR ISNULL(SE.RenuntatAnterior,0)=0 THEN NULL       ELSE SE.RenuntatAnterior END) ELSE NULL           END AS RenuntatAnterior" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN (CASE WHEN SD.codStructura IS NULL OR ISNULL(SD.Renuntat        ,0)=0 THEN NULL       ELSE SD.Renuntat         END) WHEN " & CStr(1008) & " THEN (CASE WHEN SE.codStructura IS NULL OR ISNULL(SE.Renuntat        ,0)=0 THEN NULL       ELSE SE.Renuntat         END) ELSE NULL           END AS Renuntat        " & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN (CASE WHEN SD.codStructura IS NULL OR ISNULL(SD.RealizatAnterior,0)=0 THEN NULL       ELSE SD.RealizatAnterior END) WHEN " & CStr(1008) & " THEN (CASE WHEN SE.codStructura IS NULL OR ISNULL(SE.RealizatAnterior,0)=0 THEN NULL       ELSE SE.RealizatAnterior END) ELSE NULL           END AS RealizatAnterior" & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN (CASE WHEN SD.codStructura IS NULL OR ISNULL(SD.Realizat        ,0)=0 THEN NULL       ELSE SD.Realizat         END) WHEN " & CStr(1008) & " THEN (CASE WHEN SE.codStructura IS NULL OR ISNULL(SE.Realizat        ,0)=0 THEN NULL       ELSE SE.Realizat         END) ELSE NULL           END AS Realizat        " & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN (CASE WHEN SD.codStructura IS NULL OR ISNULL(SD.Realizat        ,0)=0 THEN NULL       ELSE SD.Realizat         END) WHEN " & CStr(1008) & " THEN (CASE WHEN SE.codStructura IS NULL OR ISNULL(SE.Realizat        ,0)=0 THEN NULL       ELSE SE.Realizat         END) ELSE NULL           END AS RealizatEstimat " & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN (CASE WHEN SD.codStructura IS NULL OR ISNULL(SD.Rest            ,0)=0 THEN SP.Valoare ELSE SD.Rest             END) WHEN " & CStr(1008) & " THEN (CASE WHEN SE.codStructura IS NULL OR ISNULL(SE.Rest            ,0)=0 THEN SP.Valoare ELSE SE.Rest             END) ELSE NULL           END AS Rest            " & vbCrLf & _
        "       , CASE SP.Nivel WHEN " & CStr(1001) & " THEN (CASE WHEN SD.codStructura IS NULL OR ISNULL(SD.Adaugat         ,0)=0 THEN NULL       ELSE SD.Adaugat          END) WHEN " & CStr(1008) & " THEN (CASE WHEN SE.codStructura IS NULL OR ISNULL(SE.Adaugat         ,0)=0 THEN NULL       ELSE SE.Adaugat          END) ELSE NULL           END AS Adaugat         " & vbCrLf & _
        "       , " & GarneTo.Utilitare.UtilInv.getSQLSCuloareFont("SP") & " AS culoareFont" & vbCrLf & _
        "       , CAST(0 AS BIT) AS NecesarSetareCantitatiDecontateArticol" & vbCrLf & _
        "   FROM Structura AS SP " & vbCrLf & _
        "       LEFT JOIN " & vbCrLf & _
        "       (" & vbCrLf & _
        "           SELECT S.codParinte, S.codStructura, S.Data, S.codRecapitulatie, S.DenumireRecapitulatie" & vbCrLf & _
        "               , S.TVA, S.CursEuro, S.DataCurs " & vbCrLf & _
        "               , LDD.SalariuMediu AS SalariuMediuDeviz, LDD.PretEnergie AS PretEnergieDeviz, LDD.PretCarburant AS PretCarburantDeviz" & vbCrLf & _
        "               , LDD.DataIndiceTotal AS DataIndiceTotalDeviz, LDD.ValoareIndiceTotal AS ValoareIndiceTotalDeviz, LDD.ValoareIndiceTotalEnergie AS ValoareIndiceTotalEnergieDeviz, LDD.ValoareIndiceTotalCarburant AS ValoareIndiceTotalCarburantDeviz" & vbCrLf & _
        "               , D.TipDecont, D.SalariuMediu, D.PretEnergie, D.PretCarburant" & vbCrLf & _
        "               , D.DataIndiceTotal, D.ValoareIndiceTotal, D.ValoareIndiceTotalEnergie, D.ValoareIndiceTotalCarburant" & vbCrLf & _
        "               , D.ProcentEnergieElectrica, D.ProcentTransport " & vbCrLf & _
        "               , LDD." & GarneTo.Utilitare.utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.ContractatInitial) & "Valoare AS Ofertat" & vbCrLf & _
        "               , LDD." & GarneTo.Utilitare.utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateRenuntataAnterior) & "Valoare AS RenuntatAnterior " & vbCrLf & _
        "               , LDD." & GarneTo.Utilitare.utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateRenuntata) & "Valoare AS Renuntat " & vbCrLf & _
        "               , LDD." & GarneTo.Utilitare.utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateRealizataAnterior) & "Valoare AS RealizatAnterior" & vbCrLf & _
        "               , LDD." & GarneTo.Utilitare.utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateRealizata) & "Valoare AS Realizat " & vbCrLf & _
        "               , LDD." & GarneTo.Utilitare.utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateRest) & "Valoare AS Rest " & vbCrLf & _
        "               , LDD." & GarneTo.Utilitare.utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateAdaugata) & "Valoare AS Adaugat " & vbCrLf & _
        "           FROM Structura S " & vbCrLf & _
        "               INNER JOIN Link_SituatiiPlata_Decont LSPD" & vbCrLf & _
        "                    ON S.codStructura=LSPD.codStructuraDecont" & vbCrLf & _
        "               INNER JOIN Decont D" & vbCrLf & _
        "                    ON S.codStructura=D.codStructura" & vbCrLf & _
        "               LEFT JOIN Link_Decont_Deviz LDD" & vbCrLf & _
        "                    ON D.codDecont=LDD.codDecont" & vbCrLf & _
        "           WHERE S.Nivel IN(" & CStr(1002) & ") " & vbCrLf & _
        "               AND S.codStructura IN(" & strCoduriSP & ") " & vbCrLf & _
        "               AND LSPD.codStructuraSituatiePlata=" & _ConfigurareSP_codSituatiePlata & vbCrLf & _
        "       ) AS SD ON SP.codStructura = SD.codParinte " & vbCrLf & _
        "       LEFT JOIN " & vbCrLf & _
        "       (" & vbCrLf & _
        "           SELECT S.codParinte, S.codStructura, S.Data, NULL AS codRecapitulatie, NULL AS DenumireRecapitulatie" & vbCrLf & _
        "               , S.TVA, S.CursEuro, S.DataCurs, NULL AS TipDecont" & vbCrLf & _
        "               , NULL AS SalariuMediuDeviz, NULL AS PretEnergieDeviz, NULL AS PretCarburantDeviz" & vbCrLf & _
        "               , NULL AS DataIndiceTotalDeviz, NULL AS ValoareIndiceTotalDeviz, NULL AS ValoareIndiceTotalEnergieDeviz, NULL AS ValoareIndiceTotalCarburantDeviz" & vbCrLf & _
        "               , NULL AS SalariuMediu, NULL AS PretEnergie, NULL AS PretCarburant" & vbCrLf & _
        "               , NULL AS DataIndiceTotal, NULL AS ValoareIndiceTotal, NULL AS ValoareIndiceTotalEnergie, NULL AS ValoareIndiceTotalCarburant" & vbCrLf & _
        "               , NULL AS ProcentEnergieElectrica, NULL AS ProcentTransport " & vbCrLf & _
        "               , ISNULL(S.TotalOfertat    ,0) AS Ofertat          " & vbCrLf & _
        "               , ISNULL(S.RenuntatAnterior,0) AS RenuntatAnterior " & vbCrLf & _
        "               , ISNULL(S.Renuntat        ,0) AS Renuntat         " & vbCrLf & _
        "               , ISNULL(S.RealizatAnterior,0) AS RealizatAnterior " & vbCrLf & _
        "               , ISNULL(S.Realizat        ,0) AS Realizat         " & vbCrLf & _
        "               , ISNULL(S.TotalAdaugat    ,0) AS Adaugat          " & vbCrLf & _
        "               , ISNULL(S.Rest            ,0) AS Rest             " & vbCrLf & _
        "           FROM Structura S " & vbCrLf & _
        "               INNER JOIN Link_SituatiiPlata_Decont LSPD" & vbCrLf & _
        "                    ON S.codStructura=LSPD.codStructuraDecont" & vbCrLf & _
        "               INNER JOIN Decont D" & vbCrLf & _
        "                    ON S.codStructura=D.codStructura" & vbCrLf & _
        "           WHERE S.Nivel IN(" & CStr(1009) & ") " & vbCrLf & _
        "               AND S.codStructura IN(" & strCoduriSP & ") " & vbCrLf & _
        "               AND LSPD.codStructuraSituatiePlata=" & _ConfigurareSP_codSituatiePlata & vbCrLf & _
        "       ) AS SE ON SP.codStructura = SE.codParinte " & vbCrLf & _
        "   WHERE SP.codStructura IN(" & strCoduriSP & ") " & vbCrLf & _
        "       AND (" & vbCrLf & _
        "               SP.Nivel=" & CStr(enum_NivelStructuri.Investitie) & vbCrLf & _
        "            OR SP.Nivel=" & CStr(enum_NivelStructuri.Deviz) & vbCrLf & _
        "            OR SP.Nivel=" & CStr(enum_NivelStructuri.ListaEchipamente) & vbCrLf & _
        "            OR (SP.Nivel>" & CStr(100) & " AND SP.Nivel<" & CStr(1000) & ")" & vbCrLf & _
        "           )"

        ' The adapter is built on cmm itself, so setting SelectCommand.CommandText also replaces
        ' cmm's text. The fill runs on cmm's connection and transaction.
        Dim daSubdeviz As New SqlClient.SqlDataAdapter(cmm)
        daSubdeviz.SelectCommand.CommandText = sSQL
        ' Fill adds rows to whatever the table already holds, so the rows from an earlier load are
        ' removed first.
        Me._dtConfigurareSP_DevizeSP.Clear()
        daSubdeviz.Fill(Me._dtConfigurareSP_DevizeSP)

        ' RestEstimat is offered minus earlier and current waived amounts, minus the earlier
        ' realised amount, minus the estimated realised amount, with each NULL counted as 0. This
        ' applies only to rows with a settlement attached and to rows not at the Deviz or
        ' ListaEchipamente level; other rows get 0. Example: Ofertat 1000, RenuntatAnterior 100,
        ' Renuntat NULL, RealizatAnterior 300, RealizatEstimat 200 gives 1000 − 100 − 0 − 300 −
        ' 200 = 400.
        With Me._dtConfigurareSP_DevizeSP.RestEstimatColumn
            .Expression = "IIF(AtasatDecont OR (Nivel<>" & CStr(enum_NivelStructuri.Deviz) & " AND Nivel<>" & CStr(enum_NivelStructuri.ListaEchipamente) & _
                                "), IIF(Ofertat          IS NULL,0,Ofertat         ) - IIF(RenuntatAnterior IS NULL,0,RenuntatAnterior) - IIF(Renuntat         IS NULL,0,Renuntat        ) - IIF(RealizatAnterior IS NULL,0,RealizatAnterior) - IIF(RealizatEstimat  IS NULL,0,RealizatEstimat ),0)"
        End With
        ' Each percentage divides its quantity by Ofertat and multiplies by 100, with NULL treated
        ' as 0. A NULL or zero Ofertat is replaced by 1 so the division never fails. Example:
        ' RenuntatAnterior 50 of Ofertat 1000 gives 5. With Ofertat 0 the same 50 would give 5000.
        Me._dtConfigurareSP_DevizeSP.ProcentRenuntatAnteriorColumn.Expression = "IIF(RenuntatAnterior IS NULL,0,RenuntatAnterior) / IIF(Ofertat IS NULL OR Ofertat=0,1,Ofertat) * 100"
        Me._dtConfigurareSP_DevizeSP.ProcentRenuntatColumn.Expression = "IIF(Renuntat         IS NULL,0,Renuntat        ) / IIF(Ofertat IS NULL OR Ofertat=0,1,Ofertat) * 100"
        Me._dtConfigurareSP_DevizeSP.ProcentRealizatAnteriorColumn.Expression = "IIF(RealizatAnterior IS NULL,0,RealizatAnterior) / IIF(Ofertat IS NULL OR Ofertat=0,1,Ofertat) * 100"
        Me._dtConfigurareSP_DevizeSP.ProcentRealizatColumn.Expression = "IIF(Realizat         IS NULL,0,Realizat        ) / IIF(Ofertat IS NULL OR Ofertat=0,1,Ofertat) * 100"
        Me._dtConfigurareSP_DevizeSP.ProcentRestColumn.Expression = "IIF(Rest             IS NULL,0,Rest            ) / IIF(Ofertat IS NULL OR Ofertat=0,1,Ofertat) * 100"
        ' This percentage reads the RestEstimat column. After the wrapping below, that column is
        ' NULL instead of 0, and the IS NULL test here turns it back into 0 for the division.
        Me._dtConfigurareSP_DevizeSP.ProcentRestEstimatColumn.Expression = "IIF(RestEstimat      IS NULL,0,RestEstimat     ) / IIF(Ofertat IS NULL OR Ofertat=0,1,Ofertat) * 100"

        ' Each wrapper is built from the column's current Expression. That is why the base
        ' expressions above must be set first, in the same call; otherwise the base formula would
        ' be missing or the wrapping would be applied twice. The result is NULL when the value is
        ' 0, so zero remainders show as empty cells. For example, 1000 − 400 − 600 = 0 becomes
        ' NULL, while 400 stays 400.
        With Me._dtConfigurareSP_DevizeSP.RestEstimatColumn
            .Expression = "            IIF(" & Me._dtConfigurareSP_DevizeSP.RestEstimatColumn.Expression & "            =0,NULL," & Me._dtConfigurareSP_DevizeSP.RestEstimatColumn.Expression & "            )"
        End With
        ' The same zero-to-NULL wrapping is applied to every percentage column. The formula text
        ' appears twice inside each IIF, once for the test and once for the value.
        With Me._dtConfigurareSP_DevizeSP.ProcentRenuntatAnteriorColumn
            .Expression = "IIF(" & Me._dtConfigurareSP_DevizeSP.ProcentRenuntatAnteriorColumn.Expression & "=0,NULL," & Me._dtConfigurareSP_DevizeSP.ProcentRenuntatAnteriorColumn.Expression & ")"
        End With
        With Me._dtConfigurareSP_DevizeSP.ProcentRenuntatColumn
            .Expression = "        IIF(" & Me._dtConfigurareSP_DevizeSP.ProcentRenuntatColumn.Expression & "        =0,NULL," & Me._dtConfigurareSP_DevizeSP.ProcentRenuntatColumn.Expression & "        )"
        End With
        With Me._dtConfigurareSP_DevizeSP.ProcentRealizatAnteriorColumn
            .Expression = "IIF(" & Me._dtConfigurareSP_DevizeSP.ProcentRealizatAnteriorColumn.Expression & "=0,NULL," & Me._dtConfigurareSP_DevizeSP.ProcentRealizatAnteriorColumn.Expression & ")"
        End With
        With Me._dtConfigurareSP_DevizeSP.ProcentRealizatColumn
            .Expression = "        IIF(" & Me._dtConfigurareSP_DevizeSP.ProcentRealizatColumn.Expression & "        =0,NULL," & Me._dtConfigurareSP_DevizeSP.ProcentRealizatColumn.Expression & "        )"
        End With
        With Me._dtConfigurareSP_DevizeSP.ProcentRestColumn
            .Expression = "            IIF(" & Me._dtConfigurareSP_DevizeSP.ProcentRestColumn.Expression & "            =0,NULL," & Me._dtConfigurareSP_DevizeSP.ProcentRestColumn.Expression & "            )"
        End With
        With Me._dtConfigurareSP_DevizeSP.ProcentRestEstimatColumn
            .Expression = "     IIF(" & Me._dtConfigurareSP_DevizeSP.ProcentRestEstimatColumn.Expression & "     =0,NULL," & Me._dtConfigurareSP_DevizeSP.ProcentRestEstimatColumn.Expression & "     )"
        End With

        ' Called only after the table has been filled and its expressions set. It starts from the
        ' parent code cs, with "[ " and 0 as its other arguments.
        Me.ConfigurareSP_IndentareDenumiriDevize(cs, "[ ", 0)
        ' Runs after the fill, so it sees the freshly loaded rows, including the empty
        ' AltiParametriiDecont column.
        Me.ConfigurareSP_incarcareAltiParametriiDecontare()
        ' The save button starts disabled after every load. Some other code has to enable it
        ' before the configuration can be saved.
        Me.tsbtnConfigurareSP_Salvare.Enabled = False

        ' Rows(0) would throw on an empty grid, so the first row is selected only when the grid
        ' has at least one row.
        If dgvConfigurareSP.Rows.Count > 0 Then
            ' The current cell is set to the first row, in whichever column is displayed first.
            ' This keeps the selection on a visible column even when the grid is scrolled sideways
            ' or has hidden columns.
            dgvConfigurareSP.CurrentCell = Me.dgvConfigurareSP.Rows(0).Cells(dgvConfigurareSP.FirstDisplayedCell.ColumnIndex)
        End If
    End Sub

End Class
