' Repairs the data of an Access database file in place, as a fixed sequence of labelled steps (A1
' to D2). The steps remove duplicate price links, orphaned link rows and duplicate price rows;
' normalize names, nulls and placeholder values; recompute deviz totals; shift out-of-range offer
' price codes; and fill in missing NC codes. All of this runs inside one method, and in places the
' order matters: A7 repoints references before deleting their target rows, B15 runs after B10's
' deduplication, and D2's reset runs before its copying pass. Two connections open the same file:
' connM carries each open reader, while connM1 carries the writes issued during that read and
' every standalone statement. Option Compare Text makes the method's VB string comparisons
' case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data
Imports System.Data.OleDb

Partial Public Class clsImportToSQLServer


    ''' <summary>
    ''' caleMainTemp is the path of the Access file; it is turned into a connection string for both
    ''' connections. Nothing is returned, and results are only the changes written to that file.
    ''' </summary>
    Private Sub CorectareInformatiiEronate(ByVal caleMainTemp As String)
        ' mesaj collects the label of each step, one per line, as that step starts.
        Dim mesaj As String = ""
        ' 1.Se corecteaza PretManopera si LINK_DevizPretMaterialOferta 
        '   (in Main.mdb aferente devizelor) astfel incat sa nu existe 
        '   informatii duplicate (problema aparea la DevizArticol unde 
        '   pentru aceasi pozitie puteam avea manopera legata de doua 
        '   preturi diverse)
        Dim lstMesaje As New ListBox
        ' connM is used only for readers. It is never opened explicitly here, and each reader step
        ' ends by closing it, so every step starts with connM in the same state.
        Dim connM As New OleDbConnection(utilDBMSAccess.CnnString(caleMainTemp))
        ' connM1 receives every write, including those issued while a reader on connM is still
        ' open. Using a separate connection lets the writes run without disturbing that reader.
        Dim connM1 As New OleDbConnection(utilDBMSAccess.CnnString(caleMainTemp))

        Dim strSql As String = ""
        Dim cmd As OleDbDataAdapter
        Dim dtr As OleDbDataReader

        ' Open happens before the Try, so if opening the file fails, the exception propagates and
        ' the Finally block does not run.
        connM1.Open()
        ' The Try has only a Finally and no Catch, so any failing step propagates to the caller
        ' after both connections are closed. This method opens no transaction around the steps, so
        ' corrections made before the failure stay in the file.
        Try
        lstMesaje.Items.Add("Corectia A1 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A1" + vbCrLf

        '------------------------------------------------------------------------------
        '   A1. LINK_DevizPretMaterialOferta
        '------------------------------------------------------------------------------
        strSql = "SELECT CodDeviz,CodMaterial, First(CodPretMaterialOferta) AS CodPretMaterialOferta, Count(CodDeviz) AS CountCodDeviz " & _
        " FROM LINK_DevizPretMaterialOferta " & _
        "GROUP BY CodDeviz,CodMaterial " & _
        "HAVING Count(LINK_DevizPretMaterialOferta.CodDeviz) > 1"
        ' Each group is one (CodDeviz, CodMaterial) pair with more than one link row. First picks
        ' the price code to keep, and the loop deletes that pair's rows with any other price code.
        ' Example: rows (7,3,10) and (7,3,12); if First yields 10, the row with 12 is deleted.
        ' Jet's First takes the value from the group's first row as read, not the smallest one.
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        ' Each duplicate group gets its own DELETE, sent on connM1 while the reader on connM keeps
        ' iterating.
        While dtr.Read
            ' Because the filter is <>, rows that repeat the kept price code exactly are all kept;
            ' only rows with a different price code go.
            strSql = "DELETE * FROM LINK_DevizPretMaterialOferta WHERE codDeviz=" & dtr("codDeviz").ToString & _
               " AND codMaterial=" & dtr("codMaterial").ToString & " AND codPretMaterialOferta<>" & dtr("codPretMaterialOferta").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        ' Closing connM here means the next step's ExecuteReader starts from a closed connection,
        ' like every other step.
        connM.Close()


        '------------------------------------------------------------------------------
        '   A1'. LINK_DevizPretManopera
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A1' !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A1'" + vbCrLf

        ' Duplicates are counted per labor item (P.CodManopera), reached through the join, not per
        ' price code. Two links of one deviz to different prices of the same labor item form one
        ' group. Links whose codPretManopera has no PretManopera row drop out of the join, so they
        ' are neither counted nor deleted.
        strSql = "SELECT L.CodDeviz,P.CodManopera, First(L.CodPretManopera) AS CodPretManopera,Count(L.CodDeviz) AS CountCodDeviz " & _
         " FROM LINK_DevizPretManopera As L INNER JOIN PretManopera As P ON L.codPretManopera=P.codPretManopera " & _
         "GROUP BY L.CodDeviz,P.CodManopera " & _
         "HAVING Count(L.CodDeviz) > 1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = " DELETE L.* FROM LINK_DevizPretManopera As L INNER JOIN PretManopera As P ON L.codPretManopera=P.codPretManopera " & _
            " WHERE L.codDeviz=" & dtr("codDeviz").ToString & " AND P.codManopera=" & dtr("CodManopera").ToString & _
            " AND L.codPretManopera<>" & dtr("codPretManopera").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------------------
        '   A1''. LINK_DevizPretUtilaj
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A1'' !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A1''" + vbCrLf

        ' Same rule as A1', applied to machine prices grouped by P.CodUtilaj.
        strSql = "SELECT L.CodDeviz,P.CodUtilaj, First(L.CodPretUtilaj) AS CodPretUtilaj,Count(L.CodDeviz) AS CountCodDeviz " & _
       " FROM LINK_DevizPretUtilaj As L INNER JOIN PretUtilaj As P ON L.codPretUtilaj=P.codPretUtilaj " & _
       "GROUP BY L.CodDeviz,P.CodUtilaj " & _
       "HAVING Count(L.CodDeviz) > 1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = " DELETE L.* FROM LINK_DevizPretUtilaj As L INNER JOIN PretUtilaj As P ON L.codPretUtilaj=P.codPretUtilaj " & _
          " WHERE L.codDeviz=" & dtr("codDeviz").ToString & " AND P.CodUtilaj=" & dtr("CodUtilaj").ToString & _
          " AND L.CodPretUtilaj<>" & dtr("CodPretUtilaj").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()


        '------------------------------------------------------------------------------
        '   A2. BpLkPrMat
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A2 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A2" + vbCrLf


        ' Same keep-First rule as A1, applied to BpLkPrMat, grouped by (CodBp, CodMat).
        strSql = "SELECT CodBp,CodMat,First(codPrMat) as codPrMat,Count(CodBp) AS CountCodDeviz " & _
 " FROM BpLkPrMat " & _
 "GROUP BY CodBp,CodMat " & _
 "HAVING Count(CodBp) > 1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = "DELETE * FROM BpLkPrMat WHERE CodBp=" & dtr("CodBp").ToString & _
               " AND CodMat=" & dtr("CodMat").ToString & " AND codPrMat<>" & dtr("codPrMat").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------------------
        '   A3. BpLkPrMan
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A3 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A3" + vbCrLf


        ' Unlike A1 to A2, this step keeps the smallest price code per (codBp, codManopera).
        ' Example: links to price codes 40 and 25 for the same labor item keep only 25. Links
        ' whose codPrMan matches no PretManopera row are left untouched.
        strSql = " SELECT BpLkPrMan.codBp, PretManopera.codManopera, Min(PretManopera.codPretManopera) AS codPretManopera " & _
          " FROM BpLkPrMan INNER JOIN PretManopera ON BpLkPrMan.codPrMan = PretManopera.codPretManopera " & _
          " GROUP BY BpLkPrMan.codBp, PretManopera.codManopera " & _
          " HAVING Count(PretManopera.codPretManopera)>1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = "DELETE BpLkPrMan.* FROM BpLkPrMan INNER JOIN PretManopera ON BpLkPrMan.codPrMan = PretManopera.codPretManopera" & _
               " WHERE BpLkPrMan.CodBp=" & dtr("CodBp").ToString & " AND PretManopera.CodManopera=" & dtr("CodManopera").ToString & " AND BpLkPrMan.codPrMan<>" & dtr("codPretManopera").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------------------
        '   A4. BpLkPrUt
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A4 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A4" + vbCrLf


        ' Same Min rule as A3, applied to machine prices linked from BpLkPrUt.
        strSql = " SELECT BpLkPrUt.codBp, PretUtilaj.codUtilaj, Min(PretUtilaj.codPretUtilaj) AS codPretUtilaj " & _
            " FROM BpLkPrUt INNER JOIN PretUtilaj ON BpLkPrUt.codPrUt = PretUtilaj.codPretUtilaj " & _
            " GROUP BY BpLkPrUt.codBp, PretUtilaj.codUtilaj " & _
            " HAVING Count(PretUtilaj.codPretUtilaj)>1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = "DELETE BpLkPrUt.* FROM BpLkPrUt INNER JOIN PretUtilaj ON BpLkPrUt.codPrUt = PretUtilaj.codPretUtilaj" & _
               " WHERE BpLkPrUt.CodBp=" & dtr("CodBp").ToString & " AND PretUtilaj.CodUtilaj=" & dtr("CodUtilaj").ToString & " AND BpLkPrUt.codPrUt<>" & dtr("codPretUtilaj").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------------------
        '   A5. "SELECT codMaterialOferta, Denumire from MaterialOferta where denumire like '%''%'"
        '   se redenumeste MaterialOferta.Denumire eliminand toate aparitiile ' din denumire
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A5 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A5" + vbCrLf


        Dim denumireMO As String
        ' In Jet SQL, '' inside a quoted literal stands for one apostrophe, so this pattern
        ' matches names containing an apostrophe anywhere.
        strSql = "SELECT codMaterialOferta, Denumire FROM MaterialOferta WHERE Denumire LIKE '%''%'"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            denumireMO = dtr("Denumire").ToString
            ' Every apostrophe is removed, not escaped, so the stored name changes. Example:
            ' O'Neil becomes ONeil. The quoted literal of the UPDATE then contains no apostrophe
            ' that could end it early.
            strSql = "UPDATE MaterialOferta SET Denumire='" & denumireMO.Replace("'", "") & _
               "' WHERE codMaterialOferta=" & dtr("codMaterialOferta").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------------------
        '   A6. "SELECT codMaterial, Denumire from MaterialTehnologic where denumire like '%''%'"
        '   se redenumeste MaterialTehnologic.Denumire eliminand toate aparitiile ' din denumire
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A6 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A6" + vbCrLf


        Dim denumireMT As String
        ' Same apostrophe removal as A5, applied to MaterialTehnologic names.
        strSql = "SELECT codMaterial, Denumire FROM MaterialTehnologic WHERE Denumire LIKE '%''%'"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            denumireMT = dtr("Denumire").ToString
            strSql = "UPDATE MaterialTehnologic SET Denumire='" & denumireMT.Replace("'", "") & _
               "' WHERE codMaterial=" & dtr("codMaterial").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------------------
        '   A6''. "UPDATE MaterialTehnologic SET Denumire='Material nedefinit' WHERE Denumire='Lista:'"
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A6'' !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A6''" + vbCrLf

        ' Only names exactly equal to 'Lista:' are renamed. Jet's text comparison decides whether
        ' case matters here; Option Compare Text does not apply to SQL.
        strSql = "UPDATE MaterialTehnologic SET Denumire='Material nedefinit' WHERE Denumire='Lista:'"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        '------------------------------------------------------------------------------
        '   A7. "UPDATE (PretInitial INNER JOIN Devize ON PretInitial.codPretInitial = Devize.codPretInitial)  LEFT JOIN Bp ON PretInitial.codBp = Bp.codBp SET Devize.codPretInitial=1 WHERE PretInitial.Tip=2 AND Bp.codBp Is Null"
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A7 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A7" + vbCrLf

        ' This selects Tip=2 PretInitial rows whose codBp matches no Bp row. Devize, then Obiecte,
        ' then Investitii are repointed to codPretInitial 1 before those PretInitial rows are
        ' deleted. Reversed, the INNER JOINs of these updates would find nothing, and the
        ' references would be left dangling.
        strSql = " UPDATE (PretInitial INNER JOIN Devize ON PretInitial.codPretInitial = Devize.codPretInitial) " & _
               " LEFT JOIN Bp ON PretInitial.codBp = Bp.codBp SET Devize.codPretInitial=1 WHERE PretInitial.Tip=2 AND Bp.codBp Is Null"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = " UPDATE (PretInitial INNER JOIN Obiecte ON PretInitial.codPretInitial = Obiecte.codPretInitial) " & _
               " LEFT JOIN Bp ON PretInitial.codBp = Bp.codBp SET Obiecte.codPretInitial=1 WHERE PretInitial.Tip=2 AND Bp.codBp Is Null"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = " UPDATE (PretInitial INNER JOIN Investitii ON PretInitial.codPretInitial = Investitii.codPretInitial) " & _
               " LEFT JOIN Bp ON PretInitial.codBp = Bp.codBp SET Investitii.codPretInitial=1 WHERE PretInitial.Tip=2 AND Bp.codBp Is Null"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        ' This uses the same condition as the three updates above, so exactly the PretInitial rows
        ' they just unlinked are removed.
        strSql = " DELETE PretInitial.* FROM PretInitial LEFT JOIN Bp ON PretInitial.codBp = Bp.codBp " & _
                 " WHERE PretInitial.Tip=2 AND Bp.codBp Is Null"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        '------------------------------------------------------------------------------
        '   A8. LinkDecontPretMaterialOferta
        '------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia A8 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "A8" + vbCrLf


        ' Same keep-First rule as A1, applied per (codDecont, codMaterial) in
        ' LinkDecontPretMaterialOferta.
        strSql = "SELECT codDecont, codMaterial, First(codPretMaterialOferta) AS codPretMaterialOferta, Count(codMaterial) AS CountCodMaterial " & _
        "FROM LinkDecontPretMaterialOferta " & _
        "GROUP BY codDecont, codMaterial " & _
        " HAVING Count(codMaterial)>1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = "DELETE * FROM LinkDecontPretMaterialOferta WHERE codDecont=" & dtr("codDecont").ToString & _
               " AND codMaterial=" & dtr("codMaterial").ToString & " AND codPretMaterialOferta<>" & dtr("codPretMaterialOferta").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '--------------------------------------------------------------------------------
        '   B1.Inregistrarile cu relatii inexistente intre LINK_DevizPretMaterialOferta si MaterialTehnologic se sterg.
        '--------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B1 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B1" + vbCrLf

        ' The RIGHT JOIN keeps every link row. A null MaterialTehnologic.codMaterial marks a link
        ' whose CodMaterial has no material, and those rows are deleted.
        strSql = " DELETE LINK_DevizPretMaterialOferta.* " & _
        " FROM MaterialTehnologic RIGHT JOIN LINK_DevizPretMaterialOferta ON MaterialTehnologic.codMaterial =  LINK_DevizPretMaterialOferta.CodMaterial " & _
        " WHERE MaterialTehnologic.codMaterial Is Null"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        '--------------------------------------------------------------------------------
        '   B2.Preturile de manopera duplicate sunt eliminate din tabela PretManopera.
        '--------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B2 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B2" + vbCrLf


        ' Duplicate prices here are rows of the same labor item on the same Data. One code per
        ' pair is kept via First; the rest are deleted from PretManopera itself.
        strSql = " SELECT codManopera, Data, First(codPretManopera) AS codPretManopera, Count(codPretManopera) As C " & _
           " FROM  PretManopera GROUP BY codManopera, Data " & _
           " HAVING Count(codPretManopera)>1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            ' The date is rebuilt with DataInString and wrapped in #...#, the Jet date literal
            ' delimiter, so the DELETE matches the grouped Data value.
            strSql = "DELETE * FROM PretManopera WHERE codManopera=" & dtr("codManopera").ToString & " AND Data=#" _
               & utilDBMSAccess.DataInString(CDate(dtr("Data"))) & "# AND codPretManopera<>" & dtr("codPretManopera").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '--------------------------------------------------------------------------------
        '   B3.Preturile de utilaj duplicate sunt eliminate din tabela PretUtilaj.
        '--------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B3 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B3" + vbCrLf


        ' Same per-(item, Data) rule as B2, applied to PretUtilaj.
        strSql = " SELECT codUtilaj, Data,First(codPretUtilaj) AS codPretUtilaj, count(codPretUtilaj) AS C " & _
                 " FROM  PretUtilaj GROUP BY codUtilaj, Data " & _
                 " HAVING Count(codPretUtilaj)>1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = "DELETE * FROM PretUtilaj WHERE codUtilaj=" & dtr("codUtilaj").ToString & " AND Data=#" _
               & utilDBMSAccess.DataInString(CDate(dtr("Data"))) & "# AND codPretUtilaj<>" & dtr("codPretUtilaj").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '--------------------------------------------------------------------------------
        '   B4.In tabela MaterialTehnologic toate materialele cu greutate nula devin 0.001
        '--------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B4 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B4" + vbCrLf


        ' Both zero and null weights are replaced, so afterwards no MaterialTehnologic row has a
        ' weight of 0 or null.
        strSql = " UPDATE MaterialTehnologic SET Greutate=0.001 WHERE Greutate=0 OR Greutate Is NULL"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        '--------------------------------------------------------------------------------
        '   B4'.Toate materialele familiare cu cod MaterialTehnologic mai mare de 9999
        '       trebuie legate printr-un cod MaterialOferta la un PretReferinta adaugat in
        '       MaterialOferta pe baza materialului familiar
        '--------------------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B4' !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B4 '" + vbCrLf


        ' This finds materials with codMaterial above 9999 that have no linked MaterialOferta,
        ' either because there is no LinkOfertaTehnologic row or because the link points to a
        ' missing offer. First only collapses the joined rows back to one row per material.
        strSql = " SELECT MaterialTehnologic.codMaterial, First(MaterialOferta.codMaterialOferta) AS codMaterialOferta," & vbCrLf & _
        "        First(MaterialTehnologic.codEx) AS codEx, First(MaterialTehnologic.Denumire) AS Denumire, " & vbCrLf & _
        "        First(MaterialTehnologic.UM) AS UM" & vbCrLf & _
        " FROM MaterialTehnologic LEFT JOIN (LinkOfertaTehnologic LEFT JOIN MaterialOferta " & vbCrLf & _
        "      ON LinkOfertaTehnologic.codMaterialOferta = MaterialOferta.codMaterialOferta) " & vbCrLf & _
        "      ON MaterialTehnologic.codMaterial = LinkOfertaTehnologic.codMaterial " & vbCrLf & _
        " WHERE(((MaterialOferta.codMaterialOferta) Is Null) And ((MaterialTehnologic.codMaterial) > 9999))" & vbCrLf & _
        " GROUP BY MaterialTehnologic.codMaterial"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        Dim ContinuaCorectie As Boolean = False
        While dtr.Read
            ContinuaCorectie = True
            ' Each such material is passed with its code, name and unit. Because the call receives
            ' connM1, whatever it writes goes through the write connection while connM's reader
            ' stays open.
            setMatOferta_la_PretReferinta( _
                CInt(dtr("codMaterial")), _
                CStr(dtr("Denumire")), _
                CStr(dtr("UM")), _
                 connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------
        '   B5. "SELECT codInvestitie,Denumire FROM Investitii where (trim(nz(denumire))='')"
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B5 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B5" + vbCrLf

        Dim codInv As Integer
        Dim denumireInvestitie As String
        ' Every investment row is rewritten, not only those with blank names, so every name ends
        ' up trimmed.
        strSql = "SELECT codInvestitie,Denumire FROM Investitii"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            codInv = CInt(dtr("codInvestitie"))
            denumireInvestitie = dtr("Denumire").ToString
            denumireInvestitie = denumireInvestitie.Trim
            ' A null Denumire becomes an empty string through DBNull.ToString, so nulls and
            ' whitespace-only names both get the placeholder. Example: "  Hala 2 " is stored as
            ' "Hala 2".
            If denumireInvestitie = "" Then
                denumireInvestitie = "<Fara Denumire>"
            End If
            ' Unlike A5 and A6, apostrophes are doubled instead of removed, so names keep them.
            ' Example: O'Neil is sent as 'O''Neil' and stored unchanged.
            strSql = "UPDATE Investitii SET Denumire='" & denumireInvestitie.Replace("'", "''") & "' WHERE codInvestitie=" & codInv
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        Dim codObiect As Integer
        Dim denumireobiect As String
        ' Same trim-and-placeholder rewrite for every Obiecte row.
        strSql = "SELECT codObiect,Denumire FROM Obiecte"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            codObiect = CInt(dtr("codObiect"))
            denumireobiect = dtr("Denumire").ToString
            denumireobiect = denumireobiect.Trim
            If denumireobiect = "" Then
                denumireobiect = "<Fara Denumire>"
            End If
            strSql = "UPDATE Obiecte SET Denumire='" & denumireobiect.Replace("'", "''") & "' WHERE codObiect=" & codObiect
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()


        Dim codDeviz As Integer
        Dim denumireDeviz As String
        ' Same trim-and-placeholder rewrite for every Devize row.
        strSql = "SELECT codDeviz,Denumire FROM Devize"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            codDeviz = CInt(dtr("codDeviz"))
            denumireDeviz = dtr("Denumire").ToString
            denumireDeviz = denumireDeviz.Trim
            If denumireDeviz = "" Then
                denumireDeviz = "<Fara Denumire>"
            End If
            strSql = "UPDATE Devize SET Denumire='" & denumireDeviz.Replace("'", "''") & "' WHERE codDeviz=" & codDeviz
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------
        '   B6. DevizGeneral.FormulaPredefinita='' If FormulaPredefinita is Null
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B6 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B6" + vbCrLf

        ' Null formulas become empty strings; existing values are left as they are.
        utilDBMSAccess.ExecuteNonQuery("UPDATE DevizGeneral SET FormulaPredefinita='' WHERE FormulaPredefinita Is Null", connM1)

        '------------------------------------------------------------------
        '   B7. DevizGeneral: numere de pozitie duplicate - 4.6
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B7 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B7" + vbCrLf


        '------------------------------------------------------------------
        '   B7.4.6
        '------------------------------------------------------------------
        Dim codDevizGeneral As Integer
        Dim denumireDevizGeneral As String

        ' The step acts only when Pozitia '4.6' is used by more than one row. With zero or one
        ' row, no reader is opened and nothing changes.
        If CInt(utilDBMSAccess.ExecuteScalar("SELECT COUNT(codDevizGeneral) FROM DevizGeneral WHERE Pozitia='4.6'", connM1)) > 1 Then
            strSql = "SELECT codDevizGeneral,Denumire FROM DevizGeneral WHERE Pozitia='4.6'"
            dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

            While dtr.Read
                codDevizGeneral = CInt(dtr("codDevizGeneral"))
                denumireDevizGeneral = dtr("Denumire").ToString()
                ' Because of Option Compare Text, this match ignores case. Rows with other names
                ' keep position 4.6.
                If denumireDevizGeneral = "Active necorporale" Then
                    ' se schimba numarul de pozitie
                    Dim n As Integer
                    ' The first free position from 4.7 to 4.100 is used. Example: if 4.7 and 4.8
                    ' exist, the row becomes 4.9. If all of them are taken, the row keeps 4.6.
                    For n = 7 To 100
                        If CInt(utilDBMSAccess.ExecuteScalar("SELECT COUNT(codDevizGeneral) FROM DevizGeneral WHERE Pozitia='4." & CStr(n) & "'", connM1)) = 0 Then
                            strSql = "UPDATE DevizGeneral SET Pozitia='4." & CStr(n) & "' WHERE codDevizGeneral=" & codDevizGeneral
                            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
                            ' The jump leaves both the For and the While loops, so at most one
                            ' row, the first matching one read, is moved.
                            GoTo numarulAFostSchimbat
                        End If
                    Next n
                End If
            End While
' This point is reached both after a move and when the reader runs out, so the reader and connM
' are closed in either case.
numarulAFostSchimbat:
            dtr.Close()
            connM.Close()
        End If


        '------------------------------------------------------------------
        '   B8. Link_ManoperaCOR: cod manopera COR duplicat
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B8 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B8" + vbCrLf


        ' For each codManopera with several rows, only rows with the largest codCOR survive, and
        ' among them only those with the largest codCOR2. Example: rows (5,1) and (5,9) keep
        ' only (5,9); rows (5,1) and (3,9) keep only (5,1).
        strSql = "SELECT codManopera, MAX(codCOR) As codCOR, MAX(codCOR2) As codCOR2,Count(codManopera) AS CountCodManopera " & _
        " FROM Link_ManoperaCOR GROUP BY codManopera HAVING Count(codManopera) > 1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = "DELETE * FROM Link_ManoperaCOR WHERE codManopera=" & dtr("codManopera").ToString & _
               " AND codCOR<>" & dtr("codCOR").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        ' This pass covers the whole table, not only the codes read above. A codManopera with one
        ' row is never touched here, since its codCOR2 equals its own maximum.
        strSql = "DELETE * FROM Link_ManoperaCOR WHERE codCOR2 < (SELECT MAX(L2.codCOR2) FROM Link_ManoperaCOR AS L2 WHERE L2.codManopera = Link_ManoperaCOR.codManopera)"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        connM.Close()

        '------------------------------------------------------------------
        '   B9. Link_MaterialCPSA: cod material CPSA duplicat
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B9 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B9" + vbCrLf


        ' Same two-pass rule as B8, with codCAEN then codCPSA. Example: rows (4, CAEN 1, CPSA 9)
        ' and (4, CAEN 2, CPSA 3) keep only (4, 2, 3).
        strSql = "SELECT codMaterial,MAX(codCAEN) As codCAEN,MAX(codCPSA) As codCPSA,Count(codMaterial) AS CountcodMaterial " & _
        " FROM Link_MaterialCPSA GROUP BY codMaterial HAVING Count(codMaterial) > 1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = "DELETE * FROM Link_MaterialCPSA WHERE codMaterial=" & dtr("codMaterial").ToString & _
               " AND codCAEN<>" & dtr("codCAEN").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        ' The correlated subquery compares each row with its own material's highest codCPSA among
        ' the rows that survived the codCAEN pass.
        strSql = "DELETE * FROM Link_MaterialCPSA WHERE codCPSA < (SELECT MAX(L2.codCPSA) FROM Link_MaterialCPSA AS L2 WHERE L2.codMaterial = Link_MaterialCPSA.codMaterial)"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        connM.Close()

        '------------------------------------------------------------------
        '   B10. Link_OfertaCPSA: cod material CPSA duplicat
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B10 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B10" + vbCrLf


        ' Same two-pass rule as B9, per codMaterialOferta in Link_OfertaCPSA.
        strSql = "SELECT codMaterialOferta,MAX(codCAEN) As codCAEN,MAX(codCPSA) As codCPSA,Count(codMaterialOferta) AS CountcodMaterialOferta " & _
        " FROM Link_OfertaCPSA GROUP BY codMaterialOferta HAVING Count(codMaterialOferta) > 1"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)

        While dtr.Read
            strSql = "DELETE * FROM Link_OfertaCPSA WHERE codMaterialOferta=" & dtr("codMaterialOferta").ToString & _
               " AND codCAEN<>" & dtr("codCAEN").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        strSql = "DELETE * FROM Link_OfertaCPSA WHERE codCPSA < (SELECT MAX(L2.codCPSA) FROM Link_OfertaCPSA AS L2 WHERE L2.codMaterialOferta = Link_OfertaCPSA.codMaterialOferta)"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        connM.Close()

        '------------------------------------------------------------------
        '   B11. Link_DevizArticol.PozitieGrup=0 WHERE PozitieGrup=-1
        '           La fel si : Link_DevizMaterial, Link_DevizManopera, Link_DevizUtilaj,
        '                       MainTmpCorpDeviz, MainTmpRaportExecutie, MainTmpSituatiiPlata
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B11 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B11" + vbCrLf


        ' The same -1 to 0 replacement is applied to the seven tables named in the step header.
        strSql = "UPDATE Link_DevizArticol SET PozitieGrup=0 WHERE PozitieGrup=-1"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = "UPDATE Link_DevizMaterial SET PozitieGrup=0 WHERE PozitieGrup=-1"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = "UPDATE Link_DevizManopera SET PozitieGrup=0 WHERE PozitieGrup=-1"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = "UPDATE Link_DevizUtilaj SET PozitieGrup=0 WHERE PozitieGrup=-1"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = "UPDATE MainTmpCorpDeviz SET PozitieGrup=0 WHERE PozitieGrup=-1"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = "UPDATE MainTmpRaportExecutie SET PozitieGrup=0 WHERE PozitieGrup=-1"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = "UPDATE MainTmpSituatiiPlata SET PozitieGrup=0 WHERE PozitieGrup=-1"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        '------------------------------------------------------------------
        '   B12. Deviz.ValoareCalculata (Deviz.Valoare - trebuie sa fie egale -
        '           cu suma valorilor CorpD. [si trebuie sa fie egala si cu Deviz.Valoare]
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B12 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B12" + vbCrLf


        strSql = "DROP TABLE ioTemporarDevize"

        ' The first drop may fail because the table does not exist, so its error is swallowed.
        Try
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        Catch
        End Try

        ' This sums PretTotalCuRecapitulatieMonedaLucru per deviz over MainTmpCorpDeviz rows of
        ' Tip 1 to 4. Example: rows of 100 (Tip 1), 250 (Tip 3) and 40 (Tip 5) give 350. The inner
        ' joins leave out devize without an Obiect and Investitie, and devize with no qualifying
        ' rows.
        strSql = "SELECT Devize.CodDeviz, Devize.ValoareCalculata, Sum(MainTmpCorpDeviz.PretTotalCuRecapitulatieMonedaLucru) AS ValoareBuna, Devize.Valoare into ioTemporarDevize" & _
        " FROM (Obiecte INNER JOIN (MainTmpCorpDeviz INNER JOIN Devize ON MainTmpCorpDeviz.CodDeviz = Devize.CodDeviz) ON Obiecte.CodObiect = Devize.CodObiect) INNER JOIN Investitii ON Obiecte.CodInvestitie = Investitii.CodInvestitie" & _
        " WHERE ((MainTmpCorpDeviz.Tip) In (1,2,3,4)) " & _
        " GROUP BY Devize.CodDeviz, Devize.ValoareCalculata, Devize.Valoare"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        ' Both Valoare and ValoareCalculata are set to the same sum, so they agree afterwards.
        ' Devize not in the temporary table keep their values.
        strSql = "UPDATE ioTemporarDevize AS io INNER JOIN Devize ON io.CodDeviz = Devize.CodDeviz SET Devize.Valoare = io.ValoareBuna, Devize.ValoareCalculata = io.ValoareBuna"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        strSql = "DROP TABLE ioTemporarDevize"
        ' This second drop is not wrapped, so a failure here propagates out of the method.
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)


        '------------------------------------------------------------------
        '   B13. LinkOfertaTehnologic.Raport=1 where raport=0
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B13 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B13" + vbCrLf


        ' A Raport of 0 becomes 1; all other values are untouched.
        strSql = "UPDATE LinkOfertaTehnologic SET Raport=1 WHERE Raport=0"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        '------------------------------------------------------------------
        '   B14. "UPDATE  Parteneri SET Localitate='necunoscut' WHERE Localitate IS Null OR Len(Trim(Localitate))=0"
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B14 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B14" + vbCrLf

        ' This covers null, empty and whitespace-only localities alike.
        strSql = "UPDATE  Parteneri SET Localitate='necunoscut' WHERE Localitate IS Null OR Len(Trim(Localitate))=0"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        '------------------------------------------------------------------
        '   B15. Asocierea coduri CAEN, CPSA pentru MateriileOferta fara !
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia B15 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "B15" + vbCrLf

        ' Each MaterialOferta without any Link_OfertaCPSA row gets one row with CAEN and CPSA
        ' codes of 0. Because this runs after B10, these rows are never candidates for its
        ' deduplication.
        strSql = " INSERT INTO Link_OfertaCPSA ( codMaterialOferta, codCAEN, codCPSA ) " & _
                 " SELECT M.codMaterialOferta, 0 AS codCAEN, 0 AS codCPSA " & _
                 " FROM MaterialOferta AS M LEFT JOIN Link_OfertaCPSA AS L ON M.codMaterialOferta=L.codMaterialOferta " & _
                 " WHERE L.codMaterialOferta IS NULL"
        utilDBMSAccess.ExecuteNonQuery(strSql, connM1)

        '------------------------------------------------------------------
        '   C1. PretMaterialOferta.codPretMaterialOferta - coduri duplicate/intrudusiune
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia C1 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "C1" + vbCrLf


        'Important - la Conversia in SQL Server tabela PretMaterialOferta 
        'ar trebui sa aiba coduri pozitive mai mici decat 100.000.000 

        strSql = "   SELECT MIN(PMO.codPretMaterialOferta) AS MinCodMO" & vbCrLf & _
        "   FROM PretMaterialOferta AS PMO INNER JOIN MaterialOferta AS MO ON " & vbCrLf & _
        "        PMO.codMaterialOferta = MO.codMaterialOferta" & vbCrLf & _
        "   WHERE (((PMO.codPretMaterialOferta)<0 Or (PMO.codPretMaterialOferta)>100000000) " & vbCrLf & _
        "        AND ((MO.codPartener)<>10))"

        ' The loop runs while an out-of-range price code of non-10 partners exists (minimum not 0).
        ' Worked example: if the smallest such code is 100,000,050 and GetCod returns 2,000, then
        ' diferenta = 100,000,050 - 2,000 - 2 = 99,998,048. That moves the code to 2,002.
        Do While Optim.getDoubleValue(utilDBMSAccess.ExecuteScalar(strSql, connM1)) <> 0
            ' Any exception raised in this block ends the loop through Exit Do, leaving the
            ' remaining codes as they are.
            Try
                ' The value GetCod returns for codPretMaterialOferta in PretmaterialOferta is the
                ' base next to which the smallest out-of-range code is moved.
                Dim codMinPretMaterialOferta As Long = GetCod("codPretMaterialOferta", "PretmaterialOferta", connM1)
                ' This reads the same minimum the loop condition has just evaluated.
                Dim codMinExistent As Long = CLng(utilDBMSAccess.ExecuteScalar(strSql, connM1))
                'trebuie ca diferenta sa fie maxim 2 (articol,secundar)
                Dim diferenta As Long = codMinExistent - codMinPretMaterialOferta - 2
                ' All out-of-range codes of non-10 partners shift by the same amount, so their
                ' gaps are kept. Example: the minimum is -50 and the base is 2,000, so diferenta
                ' is -2,052 and -50 becomes 2,002. A code still above 100,000,000 after the shift
                ' is handled by a later iteration.
                Dim strSqlUpdate As String = "   UPDATE MaterialOferta AS MO INNER JOIN PretMaterialOferta AS PMO " & vbCrLf & _
                "       ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                "   SET PMO.codPretMaterialOferta=PMO.codPretMaterialOferta-" & diferenta & vbCrLf & _
                "   WHERE (((PMO.codPretMaterialOferta)<0 Or (PMO.codPretMaterialOferta)>100000000) " & vbCrLf & _
                "       AND ((MO.codPartener)<>10))"
                utilDBMSAccess.ExecuteNonQuery(strSqlUpdate, connM1)
            Catch ex As Exception
                ' This also stops the loop when a shift cannot be applied, so the loop does not
                ' repeat the same failing update.
                Exit Do
            End Try
        Loop

        '------------------------------------------------------------------
        '   C2. [MainTmpCorpDeviz].CodArticol, [MainTmpRaportExecutie].CodArticol, [MainTmpSituatiiPlata].CodArticol
        '       s-ar parea ca tabelele corespunzatoare contin inregistrari nule (probleme la alimentare)
        '       Solutie : se sterg aceste inregistrari invalide din tabelele ptr care s-au detectat
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia C2 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "C2" + vbCrLf


        ' This collects every non-null CodArticol in the three tables that has no VarianteB row.
        ' UNION ALL merges the three lists and GROUP BY leaves each code once. Null codes are
        ' excluded, since each one would become an empty value in the DELETE below.
        strSql = "SELECT codVarianta FROM " & vbCrLf & _
"(      SELECT CD.CodArticol AS codVarianta" & vbCrLf & _
"       FROM MainTmpCorpDeviz AS CD LEFT JOIN VarianteB ON CD.CodArticol = VarianteB.codVarianta" & vbCrLf & _
"       WHERE (((CD.CodArticol) Is Not Null) AND ((VarianteB.codVarianta) Is Null)) " & vbCrLf & _
"   UNION ALL " & vbCrLf & _
"       SELECT CD.CodArticol AS codVarianta" & vbCrLf & _
"       FROM MainTmpRaportExecutie AS CD LEFT JOIN VarianteB ON CD.CodArticol = VarianteB.codVarianta" & vbCrLf & _
"       WHERE (((CD.CodArticol) Is Not Null) AND ((VarianteB.codVarianta) Is Null)) " & vbCrLf & _
"   UNION ALL " & vbCrLf & _
"       SELECT CD.CodArticol AS codVarianta" & vbCrLf & _
"       FROM MainTmpSituatiiPlata AS CD LEFT JOIN VarianteB ON CD.CodArticol = VarianteB.codVarianta" & vbCrLf & _
"       WHERE (((CD.CodArticol) Is Not Null) AND ((VarianteB.codVarianta) Is Null)) " & vbCrLf & _
") AS VarianteSterse" & vbCrLf & _
"GROUP BY codVarianta"
        dtr = utilDBMSAccess.ExecuteReader(strSql, connM)
        While dtr.Read
            ' Each orphan code is deleted from all three tables, even if it was found in only one
            ' of them.
            strSql = "DELETE * FROM MainTmpCorpDeviz WHERE CodArticol=" & dtr("codVarianta").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
            strSql = "DELETE * FROM MainTmpRaportExecutie WHERE CodArticol=" & dtr("codVarianta").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
            strSql = "DELETE * FROM MainTmpSituatiiPlata WHERE CodArticol=" & dtr("codVarianta").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        End While
        dtr.Close()
        connM.Close()

        '------------------------------------------------------------------
        '   D1. Link_DevizArticol: se sterg inregistrarile cu codArticol inexistent - merge sa
        '       ramana doar articolele principale ale variantelor folosite in devize
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia D1 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "D1" + vbCrLf

        Dim put As New DataTable
        ' The orphan codes are first loaded into a DataTable on connM1, so the deletes below run
        ' with no reader left open.
        cmd = New OleDbDataAdapter("", connM1)
        cmd.SelectCommand.CommandText = "   SELECT Link_DevizArticol.CodArticol" & vbCrLf & _
        "   FROM Link_DevizArticol LEFT JOIN VarianteB ON Link_DevizArticol.CodArticol = VarianteB.codVarianta" & vbCrLf & _
        "   WHERE(((VarianteB.codVarianta) Is Null))" & vbCrLf & _
        "   GROUP BY Link_DevizArticol.CodArticol"
        cmd.Fill(put)
        Dim rP As DataRow
        For Each rP In put.Select
            ' All Link_DevizArticol rows carrying each orphan code go at once, whatever their
            ' deviz.
            strSql = "DELETE FROM Link_DevizArticol WHERE CodArticol=" & rP("CodArticol").ToString
            utilDBMSAccess.ExecuteNonQuery(strSql, connM1)
        Next

        '------------------------------------------------------------------
        '   D2. Link_DevizArticol, Link_DevizManopera, Link_DevizMaterial, Link_DevizUtilaj: coduri NC - stergere
        '------------------------------------------------------------------
        lstMesaje.Items.Add("Corectia D2 !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        mesaj += "D2" + vbCrLf


        Dim tabeleDeviz As New List(Of String)
        tabeleDeviz.Add("Link_DevizArticol")
        tabeleDeviz.Add("Link_DevizMaterial")
        tabeleDeviz.Add("Link_DevizManopera")
        tabeleDeviz.Add("Link_DevizUtilaj")

        ' XXXXXXXXX stands for a table name. Rows with a null codNC, or a codNC absent from NC,
        ' are reset to code 0 and quantity 0.
        strSql = "   UPDATE XXXXXXXXX " & vbCrLf & _
        "   SET cantitateNC=0, codNC=0 " & vbCrLf & _
        "   WHERE codNC IS NULL OR codNC NOT IN (SELECT codNC FROM NC)"

        Dim i, j, k As Int32
        For i = 0 To tabeleDeviz.Count - 1
            ' The reset runs for each of the four link tables in the list.
            utilDBMSAccess.ExecuteNonQuery( _
                strSql.Replace("XXXXXXXXX", tabeleDeviz(i)), connM1)
        Next i
        ' A row whose code is 0 takes the NC code and quantity of a row in another table with the
        ' same CodDeviz and Pozitie, if that row's code is not 0. The reset must run first, so
        ' invalid codes are already 0 here and can be refilled.
        strSql = "   UPDATE XXXXXXXXX AS Destinatie INNER JOIN YYYYYYYYY AS Sursa ON (Destinatie.Pozitie = Sursa.Pozitie) AND (Destinatie.CodDeviz = Sursa.CodDeviz) " & vbCrLf & _
        "   SET   Destinatie.CodNC = Sursa.CodNC" & vbCrLf & _
        "       , Destinatie.CantitateNC = Sursa.CantitateNC" & vbCrLf & _
        "   WHERE (((Destinatie.CodNC)=0) AND ((Sursa.CodNC)<>0))"
        ' All 12 ordered pairs of distinct tables are tried, destination first. A table filled in
        ' an earlier pass can then serve as a source for tables updated after it.
        For j = 0 To tabeleDeviz.Count - 1
            For k = 0 To tabeleDeviz.Count - 1
                If j <> k Then
                    utilDBMSAccess.ExecuteNonQuery( _
                         strSql.Replace("XXXXXXXXX", tabeleDeviz(j)).Replace("YYYYYYYYY", tabeleDeviz(k)), connM1)
                End If
            Next k
        Next j
        ' The Finally block closes connM1 again; closing an already closed OleDbConnection has no
        ' effect.
        connM1.Close()

        lstMesaje.Items.Add("Corectarea preturilor duplicate s-a incheiat cu succes !")
        lstMesaje.SelectedIndex = lstMesaje.Items.Count - 1
        Finally
            ' Both connections are closed whether the steps finished or one of them threw.
            connM.Close()
            connM1.Close()
        End Try
    End Sub
End Class
