Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

''' <summary>
''' This form recalculates derived _DC columns in the database for whichever checkboxes are ticked.
''' </summary>
Public Class frmPregatirePreturiActuale

    ''' <summary>
    ''' Steps run in checkbox order. An exception in any statement stops the rest, and the success
    ''' message is then never shown.
    ''' </summary>
    Private Sub btnPregatire_Click(sender As System.Object, e As System.EventArgs) Handles btnPregatire.Click
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)

        ' 1. Daca se doreste actualizarea datelor referitoare la materialele din Lista de preturi generale (MaterialTehnologic)
        ' 1.a. Actualizarea informatiilor privind Pret_DC si MonedaPret_DC
        ' 1.b. Actualizarea informatiilor privind GrupaMaterial_DC
        ' 1.c. Actualizarea informatiilor privind CAEN_DC
        ' 1.d. Actualizarea informatiilor privind Folosit_DC

        ' 2. Daca se doreste actualizarea datelor referitoare la materialele din Lista de preturi de oferta (MaterialOferta)
        ' 2.a. Actualizarea informatiilor privind Pret_DC, Moneda_DC, Data_DC, DataExpirare_DC
        ' 2.b. Actualizarea informatiilor privind Furnizor_DC, Judet_DC

        Dim prefPRI As Long = Optim.getIntegerValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune ", cnn))
        Dim sql As String
        Dim da As Long

        sql = ""
        da = 0

        ' 1.a. Actualizarea informatiilor privind Pret_DC si MonedaPret_DC
        If ckbPretMat_DC.Checked = True Then
            ' Only price rows whose IndexPretReferinta equals the Versiune prefix are copied.
            ' Materials without such a row keep their previous Pret_DC.
            sql = " UPDATE M SET M.Pret_DC=P.Pret, M.MonedaPret_DC=P.Moneda " & _
                  " FROM MaterialTehnologic M INNER JOIN PretMaterialTehnologic P ON M.codMaterial=P.codMaterial " & _
                  " WHERE P.IndexPretReferinta=" & prefPRI
            da = utilDB.executeNonQuery(sql, cnn)
        End If

        ' Materials with no group link are not matched by the join and keep their old group
        ' values.
        If ckbGrupaMateriale_DC.Checked = True Then
            ' 1.b. Actualizarea informatiilor privind GrupaMaterial_DC
            sql = " UPDATE M SET M.codGrupaMateriale_DC=G.codGrupaMateriale, M.GrupaMateriale_DC=G.DenumireGrupa " & _
                          " FROM MaterialTehnologic M INNER JOIN Link_MaterialTehnologic_GrupeMateriale L ON M.codMaterial=L.codMaterial " & _
                          "                           INNER JOIN GrupeMateriale G ON L.codGrupaMateriale=G.codGrupaMateriale " & _
                          " "
            da = utilDB.executeNonQuery(sql, cnn)
        End If

        ' Materials with no CAEN link keep their old values.
        If ckbCAEN_DC.Checked = True Then
            ' 1.c. Actualizarea informatiilor privind CAEN_DC
            sql = " UPDATE M SET M.codCAEN=G.codCAEN, M.CAEN_DC=G.Denumire " & _
                          " FROM MaterialTehnologic M INNER JOIN Link_MaterialTehnologic_CPSA L ON M.codMaterial=L.codMaterial " & _
                          "                           INNER JOIN CAEN G ON L.codCAEN=G.codCAEN " & _
                          " "
            da = utilDB.executeNonQuery(sql, cnn)
        End If

        If ckbFolosit_DC.Checked = True Then
            ' 1.d. Actualizarea informatiilor privind Folosit_DC
            sql = " UPDATE M SET M.FolositInLista_DC=ISNULL(A.NrAparitii,0) " & _
                         " FROM MaterialTehnologic M LEFT JOIN ( " & _
                         "       SELECT MM.codMaterial, COUNT(MM.codMaterial) As NrAparitii" & _
                         "         FROM MaterialTehnologic MM " & _
                         "              INNER JOIN Link_ListaResurse_Material L ON MM.codMaterial=L.codMaterial " & _
                         "        GROUP BY MM.codMaterial) As A ON M.codMaterial=A.codMaterial" & _
                         ""
            da = utilDB.executeNonQuery(sql, cnn)

            ' This turns any remaining NULL into 0.
            sql = " UPDATE MaterialTehnologic SET FolositInLista_DC=0 WHERE FolositInLista_DC IS NULL"
            da = utilDB.executeNonQuery(sql, cnn)

            sql = " UPDATE M SET M.FolositInVariante_DC=ISNULL(A.NrAparitii,0) " & _
                             " FROM MaterialTehnologic M LEFT JOIN ( " & _
                             "       SELECT MM.codMaterial, COUNT(MM.codMaterial) As NrAparitii" & _
                             "         FROM MaterialTehnologic MM " & _
                             "              INNER JOIN Link_Variante_Material L ON MM.codMaterial=L.codMaterial " & _
                             "        GROUP BY MM.codMaterial) As A ON M.codMaterial=A.codMaterial" & _
                             ""
            da = utilDB.executeNonQuery(sql, cnn)

            sql = " UPDATE MaterialTehnologic SET FolositInVariante_DC=0 WHERE FolositInVariante_DC IS NULL"
            da = utilDB.executeNonQuery(sql, cnn)
        End If

        ' 2.a. Actualizarea informatiilor privind Pret_DC, Moneda_DC, Data_DC, DataExpirare_DC
        If ckbOfeMat_DC.Checked = True Then
            ' All offer columns are cleared first, so offers without a price or partner end with
            ' NULL rather than old values.
            sql = "UPDATE MaterialOferta SET Pret_DC=NULL, Moneda_DC=NULL, Data_DC=NULL, DataExpirare_DC=NULL, Furnizor_DC=NULL, Judet_DC=NULL"
            da = utilDB.executeNonQuery(sql, cnn)

            Try
                ' The table is dropped so SELECT INTO can create it. The error is ignored when the
                ' table does not exist.
                sql = "DROP TABLE xxxPreturiMatOfe "
                da = utilDB.executeNonQuery(sql, cnn)
            Catch ex As Exception
            End Try
            ' * Se creeaza tabela xxxPreturiMatOfe care contine cel mai recent pret disponibil pentru fiecare material
            sql = "  SELECT P1.codMaterialOferta, P1.Pret, P1.Moneda, P1.Data, P1.DataMax" & _
                  " INTO xxxPreturiMatOfe " & _
                  " FROM  PretMaterialOferta P1 " & _
                  "    INNER JOIN (SELECT codMaterialOferta, MAX(Data) Data" & _
                  "                  FROM PretMaterialOferta " & _
                  "              GROUP BY codMaterialOferta  ) P2 " & _
                  "  ON P1.codMaterialOferta=P2.codMaterialOferta AND P1.Data=P2.Data "
            ' Only rows dated at the latest Data for each offer are kept. Rows that tie on that
            ' date are all kept, and the update may take any one of them.
            da = utilDB.executeNonQuery(sql, cnn)

            ' * Se updateaza pretul si moneda din lista de preturi pe baza datelor din xxxPreturiMatOfe
            sql = " UPDATE M SET M.Pret_DC=P.Pret, M.Moneda_DC=P.Moneda, M.Data_DC=P.Data, M.DataExpirare_DC=P.DataMax " & _
                  " FROM MaterialOferta M INNER JOIN xxxPreturiMatOfe P ON  M.codMaterialOferta=P.codMaterialOferta"
            da = utilDB.executeNonQuery(sql, cnn)

            Try
                sql = "DROP TABLE xxxPreturiMatOfe "
                ' The table is dropped after use, and any error is ignored.
                da = utilDB.executeNonQuery(sql, cnn)
            Catch ex As Exception
            End Try

            ' 2.b. Actualizarea informatiilor privind Furnizor, Judet
            sql = " UPDATE M SET M.Furnizor_DC=P.Denumire, M.Judet_DC=P.Localitate " & _
                  " FROM MaterialOferta M INNER JOIN Parteneri P ON M.codPartener=P.codPartener " & _
                  " "
            ' Offers whose codPartener matches no partner keep the NULLs set above.
            da = utilDB.executeNonQuery(sql, cnn)
        End If

        MessageBox.Show("Update-uri terminate cu succes!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
End Class
