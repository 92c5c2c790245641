' Builds the SQL text that exports one investment's cost estimates into six dBase tables, EP1_xxxx
' to EP6_xxxx, and clears any earlier copies of those files first. The xxxx suffix is the last
' four characters of the investment code. stergTabeleExistente is the public entry: it checks the
' folder and, only after the user confirms, calls delBD, which removes each file through
' delIfExists. Each nested class EPn pairs a SQL Server SELECT (sqsSelectFill) with an OleDb
' INSERT (sqsAddCommand) for table EPn. The INSERT takes positional ? parameters, so values have
' to be bound in the same order as its column list.
Option Compare Text
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.OleDb
Imports System.IO
Public Class ExportInPrimavera

    ''' <summary>
    ''' Returns True when none of the six files exists, False when the user declines the overwrite,
    ''' and otherwise whatever delBD returns. The suffix rule means the decimal text of cInv must
    ''' have at least four characters, or Substring throws ArgumentOutOfRangeException. Example:
    ''' cInv = 120045 gives suffix "0045", so the files checked are EP1_0045.dbf to EP6_0045.dbf in
    ''' calePrimavera.
    ''' </summary>
    Public Shared Function stergTabeleExistente(ByVal calePrimavera As String, ByVal cInv As Long) As Boolean
        Dim fileNameSuffix As String = cInv.ToString.Substring(cInv.ToString.Length - 4, 4)
        If File.Exists(calePrimavera + "\EP1_" + fileNameSuffix + ".dbf") OrElse _
           File.Exists(calePrimavera + "\EP2_" + fileNameSuffix + ".dbf") OrElse _
           File.Exists(calePrimavera + "\EP3_" + fileNameSuffix + ".dbf") OrElse _
           File.Exists(calePrimavera + "\EP4_" + fileNameSuffix + ".dbf") OrElse _
           File.Exists(calePrimavera + "\EP5_" + fileNameSuffix + ".dbf") OrElse _
           File.Exists(calePrimavera + "\EP6_" + fileNameSuffix + ".dbf") Then
            ' The prompt fires when even one of the six tables is present, and confirming it
            ' deletes all six.
            If MessageBox.Show("In directorul " + calePrimavera + _
                               "  exista deja tabele de forma EPN_" + _
                               fileNameSuffix + ".dbf" + vbCrLf + _
                               "Continuam cu stergerea acestor fisiere si creez noi tabele cu datele exportate?", _
                                "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return False
            Else
                Return delBD(calePrimavera, cInv)
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' Deletes the six files in order, each in its own Try. The first failure shows its message and
    ''' returns False at once. Files already deleted stay deleted, and the later ones are not
    ''' attempted.
    ''' </summary>
    Private Shared Function delBD(ByVal calePrimavera As String, ByVal cInv As Long) As Boolean
        Dim fileNameSuffix As String = cInv.ToString.Substring(cInv.ToString.Length - 4, 4)
        Try
            delIfExists(calePrimavera + "\EP1_" + fileNameSuffix + ".dbf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Try
            delIfExists(calePrimavera + "\EP2_" + fileNameSuffix + ".dbf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Try
            delIfExists(calePrimavera + "\EP3_" + fileNameSuffix + ".dbf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Try
            delIfExists(calePrimavera + "\EP4_" + fileNameSuffix + ".dbf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Try
            delIfExists(calePrimavera + "\EP5_" + fileNameSuffix + ".dbf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Try
            delIfExists(calePrimavera + "\EP6_" + fileNameSuffix + ".dbf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Calls File.Delete only for a file that exists, so a missing table is skipped. Any exception
    ''' from the delete, such as a locked file, goes up to the Try in delBD.
    ''' </summary>
    Private Shared Function delIfExists(ByVal fullName As String) As Boolean
        If File.Exists(fullName) Then
            File.Delete(fullName)
        End If
    End Function

    ''' <summary>
    ''' Holds the SQL for table EP1: one summary row for the investment itself.
    ''' </summary>
    Public Class EP1


        ''' <summary>
        ''' Here S is the investment row, S1 its children and S2 its grandchildren. Deviz rows hang
        ''' off S2, so VALC sums only the estimates two levels below the investment, and DATAOF is
        ''' their earliest start date. CODIN keeps the last four characters of codStructura,
        ''' matching the file suffix. Because the filter sits in HAVING, every structure is grouped
        ''' first and then narrowed to codInvestitie. An investment with no grandchild estimates
        ''' yields no row.
        ''' </summary>
        Public Shared ReadOnly Property sqsSelectFill(ByVal codInvestitie As Int64) As String
            Get
                Return "SELECT     " _
                            + "SUBSTRING(CAST(S.codStructura AS VARCHAR(MAX)),LEN(CAST(S.codStructura AS VARCHAR(MAX)))-3,4) AS CODIN, S.Denumire AS DENIN, SUM(Deviz.Valoare) AS VALC," & vbCrLf & _
                            "			MIN(Deviz.DataInceput) AS DATAOF, S.Beneficiar AS BENEF" & vbCrLf & _
                        "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                            "                      Structura AS S1 ON S.codStructura = S1.codParinte INNER JOIN" & vbCrLf & _
                            "                      Structura AS S2 ON S1.codStructura = S2.codParinte INNER JOIN" & vbCrLf & _
                            "                      Deviz ON S2.codStructura = Deviz.codStructura" & vbCrLf & _
                        "GROUP BY S.codStructura, S.Denumire, S.Beneficiar" & vbCrLf & _
                        "HAVING      (S.codStructura = " _
                        + CStr(codInvestitie) + ")"
            End Get
        End Property

        ''' <summary>
        ''' codInvestitie is pasted straight into the table name. The statement therefore targets
        ''' one of the files checked by stergTabeleExistente only when it receives that same
        ''' four-character suffix, e.g. EP1_0045.
        ''' </summary>
        Public Shared ReadOnly Property sqsAddCommand(ByVal codInvestitie As String) As String
            Get
                Return "INSERT INTO EP1_" + codInvestitie + vbCrLf + _
                        "(CODIN, DENIN, VALC, DATOF, BENEF)" + vbCrLf + _
                        "VALUES     (?, ?, ?, ?, ?)" + vbCrLf + vbCrLf

            End Get
        End Property



    End Class

    ''' <summary>
    ''' Holds the SQL for table EP2: one row per direct child of the investment.
    ''' </summary>
    Public Class EP2


        ''' <summary>
        ''' S is a direct child of the investment (S.codParinte = codInvestitie), and S1 are S's
        ''' children carrying the Deviz rows. VALC is therefore the total of all estimates under
        ''' each child. Children with no estimates drop out because of the inner joins.
        ''' </summary>
        Public Shared ReadOnly Property sqsSelectFill(ByVal codInvestitie As Int64) As String
            Get
                Return "SELECT     S.codStructura AS CODOB, S.Denumire AS DENOB, SUM(D.Valoare) AS VALC" + vbCrLf + _
            "FROM         Structura AS S INNER JOIN" + vbCrLf + _
            "                      Structura AS S1 ON S.codStructura = S1.codParinte INNER JOIN" + vbCrLf + _
            "                      Deviz AS D ON S1.codStructura = D.codStructura" + vbCrLf + _
            "WHERE     (S.codParinte = " + CStr(codInvestitie) + ")" + vbCrLf + _
            "GROUP BY S.codStructura, S.Denumire"
            End Get
        End Property

        Public Shared ReadOnly Property sqsAddCommand(ByVal codInvestitie As String) As String
            Get
                Return "INSERT INTO EP2_" + codInvestitie + vbCrLf + _
                       "(CODOB, DENOB, VALC)" + vbCrLf + _
                        "VALUES     (?, ?, ?)" + vbCrLf + vbCrLf

            End Get
        End Property

    End Class

    ''' <summary>
    ''' Holds the SQL for table EP3: one row per estimate.
    ''' </summary>
    Public Class EP3

        ''' <summary>
        ''' This query has no grouping, so each Deviz under a grandchild of the investment gives its
        ''' own row, tagged with the child code S.codStructura. The LEFT OUTER JOIN keeps estimates
        ''' that have no Recapitulatie row. For those, P_CH_IND and P_PROFIT come out NULL, because
        ''' adding NULL in SQL gives NULL. P_CH_IND adds the level-1 index totals and P_PROFIT the
        ''' level-2 ones, over the material, labour, equipment and transport components.
        ''' </summary>
        Public Shared ReadOnly Property sqsSelectFill(ByVal codInvestitie As Int64) As String
            Get
                Return "SELECT     S.codStructura AS CODOB, D.codDeviz AS NRDEV, D.Denumire AS DENOB, D.Valoare AS VALC, " +
                            vbCrLf + _
                            "                      Recapitulatie.TotalIndiciMaterial_1 + Recapitulatie.TotalIndiciManopera_1 + Recapitulatie.TotalIndiciUtilaj_1 + Recapitulatie.TotalIndiciTransport_1 AS P_CH_IND," + _
                            vbCrLf + _
                            "                       Recapitulatie.TotalIndiciMaterial_2 + Recapitulatie.TotalIndiciManopera_2 + + Recapitulatie.TotalIndiciUtilaj_2 + Recapitulatie.TotalIndiciTransport_2 AS" + _
                            vbCrLf + _
                            "                       P_PROFIT" + vbCrLf + _
                        "FROM         Structura AS S1 INNER JOIN" + vbCrLf + _
                            "                      Structura AS S ON S1.codParinte = S.codStructura INNER JOIN" + vbCrLf + _
                            "                      Deviz AS D ON S1.codStructura = D.codStructura LEFT OUTER JOIN" + vbCrLf + _
                            "                      Recapitulatie ON D.codDeviz = Recapitulatie.codDeviz" + vbCrLf + _
                        "WHERE     (S.codParinte = " + CStr(codInvestitie) + ")"
            End Get
        End Property

        Public Shared ReadOnly Property sqsAddCommand(ByVal codInvestitie As String) As String
            Get
                Return "INSERT INTO EP3_" + codInvestitie + vbCrLf + _
                        "(CODOB, NRDEV, DENOB, VALC, P_CH_IND, P_PROFIT)" + vbCrLf + _
                        "VALUES     (?, ?, ?, ?, ?, ?)" + vbCrLf + vbCrLf

            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the SQL for table EP4: one row per resource group line in each estimate.
    ''' </summary>
    Public Class EP4

        ''' <summary>
        ''' includeSpor decides only COST_DIR. Without it, COST_DIR is the material price raised by
        ''' ProcentMaterialMarunt (NULL counts as 0) plus the plain labour, transport and equipment
        ''' prices. With it, each component is also multiplied by its own Spor percentage from the
        ''' estimate. Example: material 100, ProcentMaterialMarunt 5, SporMat 10 gives 100*1.05*1.10
        ''' = 115.5 for the material part. IIf evaluates both branches and returns Object, hence the
        ''' ToString.
        ''' </summary>
        Public Shared ReadOnly Property sqsSelectFill(ByVal codInvestitie As Int64, ByVal includeSpor As Boolean) As String
            Get
                Dim sporAddStr = String.Empty
                ' CODART falls back to codGrupResursa converted to text when Simbol is an empty
                ' string. CANT and CANTEX both carry L_D_GR.Cantitate.
                Return "SELECT     S.codStructura AS CODOB, D.codDeviz AS NRDEV, L_D_GR.PozitieInDeviz AS ID, (CASE WHEN GR.Simbol='' THEN CONVERT(varchar,GR.codGrupResursa) ELSE GR.Simbol END) AS CODART, GR.DenumireAlternativa AS DENART1, " & vbCrLf & _
                       "      L_D_GR.Cantitate AS CANT, GR.UM, L_D_GR.Cantitate AS CANTEX, " & vbCrLf & _
                        IIf(Not includeSpor, "      GR.PretUnitarMateriale*(1+ISNULL(Gr.ProcentMaterialMarunt,0)/100) + " & vbCrLf & _
                       "      GR.PretUnitarManopera + " & vbCrLf & _
                       "      GR.PretUnitarTransport + " & vbCrLf & _
                       "      GR.PretUnitarUtilaj AS COST_DIR, " & vbCrLf, _
                      "      GR.PretUnitarMateriale*(1+ISNULL(Gr.ProcentMaterialMarunt,0)/100)*(1+D.SporMat/100) + " & vbCrLf & _
                       "      GR.PretUnitarManopera*(1+D.SporMan/100) + " & vbCrLf & _
                       "      GR.PretUnitarTransport*(1+D.SporTra/100) + " & vbCrLf & _
                       "      GR.PretUnitarUtilaj*(1+D.SporUti/100) AS COST_DIR, " & vbCrLf).ToString + _
                       "      ((((GR.PretUnitarMateriale*(1+ISNULL(Gr.ProcentMaterialMarunt,0)/100)*(1+D.SporMat/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciMaterial_0/100)+R.TotalIndiciGreutateMaterial_0*GR.GreutateMAteriale)*" & vbCrLf & _
            "				(1+R.TotalIndiciMaterial_1/100)+R.TotalIndiciGreutateMaterial_1*GR.GreutateMAteriale)*" & vbCrLf & _
            "				(1+R.TotalIndiciMaterial_2/100)+R.TotalIndiciGreutateMaterial_2*GR.GreutateMAteriale)*" & vbCrLf & _
            "				(1+R.TotalIndiciMaterial_3/100)+R.TotalIndiciGreutateMaterial_3*GR.GreutateMAteriale)" & vbCrLf & _
            "    + ((((GR.PretUnitarManopera*(1+D.SporMan/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciManopera_0/100)+R.TotalIndiciOreManopera_0*GR.OreManopera)*" & vbCrLf & _
            "				(1+R.TotalIndiciManopera_1/100)+R.TotalIndiciOreManopera_1*GR.OreManopera)*" & vbCrLf & _
            "				(1+R.TotalIndiciManopera_2/100)+R.TotalIndiciOreManopera_2*GR.OreManopera)*" & vbCrLf & _
            "				(1+R.TotalIndiciManopera_3/100)+R.TotalIndiciOreManopera_3*GR.OreManopera) " & vbCrLf & _
            "    + GR.PretUnitarUtilaj*(1+D.SporUti/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciUtilaj_0/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciUtilaj_1/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciUtilaj_2/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciUtilaj_3/100)" & vbCrLf & _
            "    + GR.PretUnitarTransport*(1+D.SporTra/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciTransport_0/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciTransport_1/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciTransport_2/100)*" & vbCrLf & _
            "				(1+R.TotalIndiciTransport_3/100) AS COST_TOT" & vbCrLf & _
            "FROM         GrupResursa AS GR INNER JOIN" & vbCrLf & _
            "      Deviz AS D ON GR.codDeviz = D.codDeviz " & vbCrLf & _
            " INNER JOIN Link_Deviz_GrupResursa AS L_D_GR ON GR.codGrupResursa = L_D_GR.codGrupResursa AND GR.codDeviz = L_D_GR.codDeviz AND " & vbCrLf & _
            "            GR.PozitieInDeviz = L_D_GR.PozitieInDeviz AND D.codDeviz = L_D_GR.codDeviz " & vbCrLf & _
            " INNER JOIN Structura AS S1    ON D.codStructura = S1.codStructura " & vbCrLf & _
            " INNER JOIN Structura AS S     ON S1.codParinte = S.codStructura " & vbCrLf & _
            " INNER JOIN Recapitulatie AS R ON D.codDeviz = R.codDeviz" & vbCrLf & _
                        "WHERE     (S.codParinte = " + CStr(codInvestitie) + ")" & vbCrLf + _
                        "ORDER BY NRDEV, CODART, L_D_GR.PozitieInDeviz"
            End Get
        End Property

        Public Shared ReadOnly Property sqsAddCommand(ByVal codInvestitie As String) As String
            Get
                Return "INSERT INTO EP4_" + codInvestitie + vbCrLf + _
                        "(CODOB, NRDEV, ID, CODART, DENART1, DENART2, CANT, UM, CANTEX, COST_DIR, COST_TOT)" + vbCrLf + _
                        "VALUES     (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)" + vbCrLf + vbCrLf

            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the SQL for table EP5: resource norms and prices per estimate line.
    ''' </summary>
    Public Class EP5

        ''' <summary>
        ''' The investment code goes through UtilInv.getCoduriSubStructuri and then getCoduriDeviz
        ''' to get deviz codes. utilEdDev.getSQLSCorpDeviz turns those codes into SQL text, which is
        ''' embedded below as derived table CD and joined on deviz, resource code and type. Both the
        ''' helpers and the embedded SQL are computed each time the property is read.
        ''' </summary>
        Public Shared ReadOnly Property sqsSelectFill(ByVal codInvestitie As Int64) As String
            Get
                Dim friendInvestitie As String = codInvestitie.ToString
                Dim substituteRepetate As Boolean = False
                Dim includeFromIst As Boolean = False
                Dim codDeviz As String
                Dim mes As String = ""
                codDeviz = GarneTo.Utilitare.UtilInv.getCoduriDeviz(GarneTo.Utilitare.UtilInv.getCoduriSubStructuri(friendInvestitie, substituteRepetate, includeFromIst, mes))
                Dim sqsCorp As String = GarneTo.Utilitare.utilEdDev.getSQLSCorpDeviz(codDeviz, "", "NULL", "")

                ' R.Tip 1 to 4 maps to the letters m, s, u, t. The WHERE clause keeps only those
                ' four types, so TIPRE is never NULL.
                Return "SELECT     S.codStructura AS CODOB, D.codDeviz AS NRDEV, CD.Poz_0 AS ID, CD.CR_0 AS CODART, " & vbCrLf & _
                   "   (CASE R.Tip " & vbCrLf & _
                   "       WHEN 1 THEN 'm' " & vbCrLf & _
                   "       WHEN 2 THEN 's' " & vbCrLf & _
                   "       WHEN 3 THEN 'u' " & vbCrLf & _
                   "       WHEN 4 THEN 't' " & vbCrLf & _
                   "   END" & vbCrLf & _
                   "   ) AS TIPRE, R.codResursa AS CODRE, " & vbCrLf & _
                   "   (CASE R.Tip  " & vbCrLf & _
                   "       WHEN 1 THEN SUM(CD.Cantitate * (1+ISNULL(CD.SporDB1,0) / 100) / CD.Cnt_0) " & vbCrLf & _
                   "       WHEN 2 THEN SUM(CD.Cantitate * (1+ISNULL(CD.SporDB2,0) / 100) / CD.Cnt_0) " & vbCrLf & _
                   "       WHEN 3 THEN SUM(CD.Cantitate * (1+ISNULL(CD.SporDB3,0) / 100) / CD.Cnt_0) " & vbCrLf & _
                   "       WHEN 4 THEN SUM(CD.Cantitate * (1+ISNULL(CD.SporDB4,0) / 100) / CD.Cnt_0) " & vbCrLf & _
                   "   END" & vbCrLf & _
                   "   ) AS NORMA, " & vbCrLf & _
                   "   R.UM, " & vbCrLf & _
                   "   (CASE R.Tip " & vbCrLf & _
                   "       WHEN 1 THEN R.Pret * (1 + ISNULL(CD.IdxDB1,0) / 100) * (1 + ISNULL(D.SporMat,0) / 100) " & vbCrLf & _
                   "       WHEN 2 THEN R.Pret * (1 + ISNULL(CD.IdxDB2,0) / 100) * (1 + ISNULL(D.SporMan,0) / 100) " & vbCrLf & _
                   "       WHEN 3 THEN R.Pret * (1 + ISNULL(CD.IdxDB3,0) / 100) * (1 + ISNULL(D.SporUti,0) / 100) " & vbCrLf & _
                   "       WHEN 4 THEN R.Pret * (1 + ISNULL(CD.IdxDB4,0) / 100) * (1 + ISNULL(D.SporTra,0) / 100) " & vbCrLf & _
                   "   END" & vbCrLf & _
                   "   ) AS PRET" & vbCrLf & _
                   "FROM         Deviz AS D INNER JOIN" & vbCrLf & _
                   "                      Structura AS S1 ON D.codStructura = S1.codStructura INNER JOIN" & vbCrLf & _
                   "                      Structura AS S ON S1.codParinte = S.codStructura INNER JOIN" & vbCrLf & _
                   "                      Resursa AS R ON D.codDeviz = R.codDeviz INNER JOIN" & vbCrLf & _
                   "                          (" + sqsCorp + ") AS CD ON " & vbCrLf & _
                   "                      R.codDeviz = CD.codDeviz AND R.codResursa = CD.codResursa AND R.Tip = CD.Tip" & vbCrLf & _
                   "WHERE     (S.codParinte = " + codInvestitie.ToString + ") AND R.Tip IN (1,2,3,4)" & vbCrLf & _
                   "GROUP BY S.codStructura, D.codDeviz, CD.Poz_0, CD.CR_0, R.codResursa, R.UM, " & vbCrLf & _
                   "   R.Tip" & vbCrLf & _
                   "   , " & vbCrLf & _
                   "   (CASE R.Tip " & vbCrLf & _
                   "       WHEN 1 THEN R.Pret * (1 + ISNULL(CD.IdxDB1,0) / 100) * (1 + ISNULL(D.SporMat,0) / 100) " & vbCrLf & _
                   "       WHEN 2 THEN R.Pret * (1 + ISNULL(CD.IdxDB2,0) / 100) * (1 + ISNULL(D.SporMan,0) / 100) " & vbCrLf & _
                   "       WHEN 3 THEN R.Pret * (1 + ISNULL(CD.IdxDB3,0) / 100) * (1 + ISNULL(D.SporUti,0) / 100) " & vbCrLf & _
                   "       WHEN 4 THEN R.Pret * (1 + ISNULL(CD.IdxDB4,0) / 100) * (1 + ISNULL(D.SporTra,0) / 100) " & vbCrLf & _
                   "   END)" & vbCrLf & _
                   "ORDER BY CODOB, NRDEV"
            End Get
        End Property

        Public Shared ReadOnly Property sqsAddCommand(ByVal codInvestitie As String) As String
            Get
                Return "INSERT INTO EP5_" + codInvestitie + vbCrLf + _
                    "(CODOB, NRDEV, ID, CODART, TIPRE, CODRE, NORMA, UM, PRET)" + vbCrLf + _
                    "VALUES     (?, ?, ?, ?, ?, ?, ?, ?, ?)" + vbCrLf + vbCrLf

            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds the SQL for table EP6: the list of distinct resources used.
    ''' </summary>
    Public Class EP6

        ''' <summary>
        ''' Builds the same CD derived table as EP5. Here the join to CD only limits the list to
        ''' resources that appear in it. Grouping on type letter, code, name, UM and price gives one
        ''' row per distinct combination. The same resource code with two different prices therefore
        ''' yields two rows.
        ''' </summary>
        Public Shared ReadOnly Property sqsSelectFill(ByVal codInvestitie As Int64) As String
            Get
                Dim friendInvestitie As String = codInvestitie.ToString
                Dim substituteRepetate As Boolean = False
                Dim includeFromIst As Boolean = False
                Dim codDeviz As String
                Dim mes As String = ""
                codDeviz = GarneTo.Utilitare.UtilInv.getCoduriDeviz(GarneTo.Utilitare.UtilInv.getCoduriSubStructuri(friendInvestitie, substituteRepetate, includeFromIst, mes))
                Dim sqsCorp As String = GarneTo.Utilitare.utilEdDev.getSQLSCorpDeviz(codDeviz, "", "NULL", "")
                Return "SELECT     (" & vbCrLf & _
                    "CASE R.Tip" & vbCrLf & _
                    "WHEN 1 THEN 'm'" & vbCrLf & _
                    "WHEN 2 THEN 's'" & vbCrLf & _
                    "WHEN 3 THEN 'u'" & vbCrLf & _
                    "WHEN 4 THEN 't'" & vbCrLf & _
                    "END" & vbCrLf & _
                    ") AS TIPRE, R.codResursa AS CODRE, R.Denumire AS DESCR, R.UM, ISNULL(R.Pret,0) AS PRET" & vbCrLf & _
                    "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                    "                      Structura AS S1 ON S.codStructura = S1.codParinte INNER JOIN" & vbCrLf & _
                    "                      Deviz AS D INNER JOIN" & vbCrLf & _
                    "                      Resursa AS R ON D.codDeviz = R.codDeviz ON S1.codStructura = D.codStructura INNER JOIN" & vbCrLf & _
                    "                          (" + sqsCorp + ") AS CD ON " & vbCrLf & _
                    "                      R.codDeviz = CD.codDeviz AND R.codResursa = CD.codResursa AND R.Tip = CD.Tip " & vbCrLf & _
                    "WHERE     (S.codParinte = " + codInvestitie.ToString + ")  AND R.Tip IN (1,2,3,4)" & vbCrLf & _
                    "GROUP BY (CASE R.Tip" & vbCrLf & _
                    "WHEN 1 THEN 'm'" & vbCrLf & _
                    "WHEN 2 THEN 's'" & vbCrLf & _
                    "WHEN 3 THEN 'u'" & vbCrLf & _
                    "WHEN 4 THEN 't'" & vbCrLf & _
                    "END" & vbCrLf & _
                    "), R.codResursa, R.Denumire, R.UM, R.Pret"
            End Get
        End Property

        Public Shared ReadOnly Property sqsAddCommand(ByVal codInvestitie As String) As String
            Get
                Return "INSERT INTO EP6_" + codInvestitie + vbCrLf + _
                        "(TIPRE, CODRE, DESCR, UM, PRET)" + vbCrLf + _
                        "VALUES     (?, ?, ?, ?, ?)" + vbCrLf + vbCrLf

            End Get
        End Property
    End Class

End Class
