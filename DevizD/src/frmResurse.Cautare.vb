' Drives the resource form's search panel. getTabeleCautare reads the selected tree node's type
' and fills a dsCautare.TableInfo table with one row per searchable table, giving its name, its id
' column, up to two parent columns, the code and name columns and the query that loads it, then
' passes that list to ColapPanelCautare1. cauta2 later runs the search for a given node code: it
' sets up _obCautare through one of two NewFals forms, with or without a table the form already
' holds, and then calls mainCaut(False). The three event handlers at the end take _obCautare's
' hits back, selecting the found tree node, the found grid row, or both.
Option Explicit On
Imports GarneTo.DataSourceComponents
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DllBase


Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tree's node types of the four resource kinds, in the order of the name.
    ''' </summary>
    Private ReadOnly lstMaterialeManoperaUtilajeTransport As New List(Of TipNodTree)(New TipNodTree() {TipNodTree.Materiale, TipNodTree.Manopera, TipNodTree.Utilaje, TipNodTree.Transport})

    ''' <summary>
    ''' Builds the list of tables and queries the search panel uses for the selected node's type,
    ''' and hands it to ColapPanelCautare1.setTabele.
    ''' </summary>
    Private Sub getTabeleCautare()
        ' A fresh table is built on each call, so rows never carry over from an earlier node. Each
        ' AddTableInfoRow below appends one table in the order written, and a parent table such as
        ' CAEN, COR or Parteneri is always added before the table that points to it.
        Dim tblTbls As New dsCautare.TableInfoDataTable 'tabele care intra in componenta griduilui
        Dim numeTbl As String 'numele tabelei
        ' CAEN and COR hold the decoded codes of the selected node. Because they are Long values,
        ' their ToString gives plain digits for the WHERE clauses built further down.
        Dim CAEN As Long
        Dim COR As Long
        ' numeJudet is set only in the EchipamenteJudet case, where it is the node's visible
        ' caption.
        Dim numeJudet As String
        Dim sql As String

        ' The branch comes from the selected node's type, by which fillGrid loads the grid, while
        ' cauta2 branches on the tree type of codNod. Each case that passes an empty query here
        ' is the one where cauta2 hands clsCautare an already loaded table instead.
        Select Case CType(treeResurse.GetTipNod, TipNodTree)

            ' All equipment: each equipment is joined to its partner, and the partner's Localitate
            ' text is joined to a county name.
            Case TipNodTree.Echipamente
                numeTbl = "Echipamente"
                ' The inner joins keep only equipment whose partner exists and whose Localitate
                ' equals some Judete.Judet, so equipment of a partner with an unmatched locality
                ' cannot be found here. The leading constant column names the table in every
                ' result row.
                sql = "SELECT 'Echipamente' AS Tabela, codEchipament, Echipamente.codPartener, Judete.codJudet, Echipamente.Simbol , Echipamente.Denumire " & _
                       "FROM Echipamente INNER JOIN Parteneri ON Echipamente.codPartener = Parteneri.codPartener INNER JOIN Judete ON Parteneri.Localitate = Judete.Judet"
                ' After the table name, the arguments are in order the id column, two parent
                ' columns, the code column, the name column and the query, with an empty string
                ' for a column the table lacks. Here codPartener and codJudet let a hit lead back
                ' up to its partner and its county.
                tblTbls.AddTableInfoRow(numeTbl, "codEchipament", "codPartener", "codJudet", "Simbol", "Denumire", sql)
            Case TipNodTree.EchipamenteJudet
                numeTbl = "Echipamente"
                ' The county comes from the node's caption rather than from a code, so the filter
                ' below matches partners by county name.
                numeJudet = treeResurse.SelectedNode.Text
                sql = "SELECT 'Echipamente' AS Tabela, codEchipament, Echipamente.codPartener, Judete.codJudet, Echipamente.Simbol , Echipamente.Denumire " & _
                      "FROM Echipamente INNER JOIN Parteneri ON Echipamente.codPartener = Parteneri.codPartener INNER JOIN Judete ON Parteneri.Localitate = Judete.Judet " & _
                      "WHERE Parteneri.Localitate = '" & numeJudet.Replace("'", "''") & "'"
                tblTbls.AddTableInfoRow(numeTbl, "codEchipament", "codPartener", "codJudet", "Simbol", "Denumire", sql)
            Case TipNodTree.EchipamenteParteneri
                numeTbl = "Echipamente"
                ' For this type cauta2 searches _tblEchipamente and narrows it with a codPartener
                ' filter.
                tblTbls.AddTableInfoRow(numeTbl, "codEchipament", "codPartener", "codJudet", "Simbol", "Denumire", "")

            ' Both annex list types list the ListaResurse table first. The resources of the
            ' matching kind follow, with codListaResurse as their parent column.
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListeAnexeUtilaje
                numeTbl = "Lista de resurse"
                sql = "SELECT 'Lista de resurse' AS Tabela, codListaResurse, codEx, Denumire " & _
                       "FROM ListaResurse "
                tblTbls.AddTableInfoRow(numeTbl, "codListaResurse", "", "", "codEx", "Denumire", sql)
                ' The inner Select reads the same node type again, only to choose Materiale or
                ' Utilaje as the second table.
                Select Case CType(treeResurse.GetTipNod, TipNodTree)
                    Case TipNodTree.ListeAnexeMateriale
                        numeTbl = "Materiale"
                        ' String.Replace changes every "SELECT " in the shared query and is
                        ' case-sensitive. The Tabela column is therefore added only where the
                        ' keyword is upper case and followed by a space.
                        tblTbls.AddTableInfoRow(numeTbl, "codMaterial", "codListaResurse", "", "codEx", "Denumire", sqlsFillMaterialeLista.Replace("SELECT ", "SELECT 'Materiale' AS Tabela, "))
                    Case TipNodTree.ListeAnexeUtilaje
                        numeTbl = "Utilaje"
                        tblTbls.AddTableInfoRow(numeTbl, "codUtilaj", "codListaResurse", "", "codEx", "Denumire", sqlsFillUtilajeLista.Replace("SELECT ", "SELECT 'Utilaje' AS Tabela, "))
                End Select

            ' For a single list node only the resource table itself is searched, and it comes from
            ' data the form already holds rather than from a query.
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje
                ' The node type minus the first entry of lstMaterialeManoperaUtilajeTransport is
                ' read as an enum_TipResursaSelectat value. This mapping holds only while both
                ' enums keep the four kinds at matching offsets. A difference equal to none of the
                ' four members adds no row, and the panel then receives an empty list.
                Select Case CType(CType(treeResurse.GetTipNod, TipNodTree) - lstMaterialeManoperaUtilajeTransport(0), enum_TipResursaSelectat)
                    Case enum_TipResursaSelectat.Materiale
                        numeTbl = "Materiale"
                        tblTbls.AddTableInfoRow(numeTbl, "codMaterial", "codListaResurse", "", "codEx", "Denumire", "")
                    Case enum_TipResursaSelectat.Manopera
                        numeTbl = "Manopera"
                        tblTbls.AddTableInfoRow(numeTbl, "codManopera", "codListaResurse", "", "codEx", "Denumire", "")
                    Case enum_TipResursaSelectat.Utilaje
                        numeTbl = "Utilaje"
                        tblTbls.AddTableInfoRow(numeTbl, "codUtilaj", "codListaResurse", "", "codEx", "Denumire", "")
                    Case enum_TipResursaSelectat.Transport
                        numeTbl = "Transport"
                        tblTbls.AddTableInfoRow(numeTbl, "codTransport", "codListaResurse", "", "codEx", "Denumire", "")
                End Select

            ' For the top materials node the search covers the CAEN table and the active materials
            ' (Status = 1), linked to CAEN through codCAEN.
            Case TipNodTree.Materiale
                numeTbl = "CAEN"
                tblTbls.AddTableInfoRow(numeTbl, "codCAEN", "", "", "", "Denumire", "SELECT 'CAEN' AS Tabela, codCAEN, Denumire FROM CAEN")
                numeTbl = "Materiale"
                tblTbls.AddTableInfoRow(numeTbl, "codMaterial", "codCAEN", "", "codEx", "Denumire", "SELECT 'Materiale' AS Tabela, codMaterial, codCAEN, codEx, Denumire " + _
                                                                                                    "FROM Materiale WHERE (Status = 1)")

            Case TipNodTree.MaterialeCAEN
                ' codCAENReal turns the node's tree code into the CAEN code before that code
                ' enters the filter.
                CAEN = codCAENReal(treeResurse.GetCodNod)
                numeTbl = "Materiale"
                tblTbls.AddTableInfoRow(numeTbl, "codMaterial", "codCAEN", "", "codEx", "Denumire", "SELECT 'Materiale' AS tabela, codMaterial, codCAEN, codEx, Denumire FROM Materiale WHERE (Status = 1) AND  (codCAEN = " & CAEN.ToString & ")")

            ' CPSA nodes have no query; cauta2 searches _tblMaterialeCAEN for them.
            Case TipNodTree.MaterialeCPSA
                numeTbl = "Materiale"
                tblTbls.AddTableInfoRow(numeTbl, "codMaterial", "codCAEN", "", "codEx", "Denumire", "")

            Case TipNodTree.MatOferta 'contine si materialele oferta, deocamdata doar nodul MaterialeOferta
                ' Offer materials are searched by partner. Parteneri is listed first with codJudet
                ' as its parent column, then each offer with its latest price.
                numeTbl = "Parteneri"
                tblTbls.AddTableInfoRow(numeTbl, "codPartener", "codJudet", "", "", "Denumire", "SELECT 'Parteneri' AS Tabela, " & _
                                                           "Parteneri.codPartener, " & _
                                                           "Judete.codJudet, " & _
                                                           "Parteneri.Denumire" & vbCrLf & _
                                                           "FROM         Parteneri INNER JOIN" & vbCrLf & _
                                                           "                      Judete ON Parteneri.Localitate = Judete.Judet")
                numeTbl = "Material oferta"
                ' The derived PretDataMax table holds the latest price date for each offer, and
                ' the join back on both code and date keeps only the price rows of that date. An
                ' offer priced on three dates therefore appears once, with its newest price, but
                ' two prices that share the newest date both remain.
                tblTbls.AddTableInfoRow(numeTbl, "codMaterialOferta", "codPartener", "codJudet", "Simbol", "Denumire", "SELECT     'Material oferta' AS Tabela, " & vbNewLine & _
                   vbTab & "MaterialOferta.codMaterialOferta, " & vbNewLine & _
                   vbTab & "MaterialOferta.codPartener, " & vbNewLine & _
                   vbTab & "Judete.codJudet," & vbNewLine & _
                   vbTab & "Parteneri.Denumire AS [Denumire partener], " & vbNewLine & _
                   vbTab & "MaterialOferta.CodEx As Simbol, " & vbNewLine & _
                   vbTab & "MaterialOferta.Denumire, " & vbNewLine & _
                   vbTab & "MaterialOferta.UM AS um, " & vbNewLine & _
                   vbTab & "PretMaterialOferta.Pret, " & vbNewLine & _
                   vbTab & "PretMaterialOferta.Moneda," & vbNewLine & _
                   vbTab & "PretMaterialOferta.Data" & vbNewLine & _
                      "FROM         MaterialOferta INNER JOIN" & vbNewLine & _
                      "                      Parteneri ON MaterialOferta.codPartener = Parteneri.codPartener INNER JOIN" & vbNewLine & _
                      "                      Judete ON Parteneri.Localitate = Judete.Judet INNER JOIN" & vbNewLine & _
                      "                      PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
                      "                          (SELECT     MaterialOferta_1.codMaterialOferta, MAX(PretMaterialOferta_1.Data) AS DataMaxima" & vbNewLine & _
                      "                            FROM          MaterialOferta AS MaterialOferta_1 INNER JOIN" & vbNewLine & _
                      "                                                   PretMaterialOferta AS PretMaterialOferta_1 ON MaterialOferta_1.codMaterialOferta = PretMaterialOferta_1.codMaterialOferta" & vbNewLine & _
                      "                            GROUP BY MaterialOferta_1.codMaterialOferta) AS PretDataMax ON PretMaterialOferta.codMaterialOferta = PretDataMax.codMaterialOferta AND " & vbNewLine & _
                      "                      PretMaterialOferta.Data = PretDataMax.DataMaxima")

            Case TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA 'nodurile nu mai sunt utilizate
                ' These types throw before setTabele is reached, so the panel keeps its previous
                ' table list. cauta2 still runs a search for them without throwing.
                Throw New Exception("Ati ajuns intr-o zona in care nu trebuia sa ajungeti. Cum ati reusit?")

            Case TipNodTree.MatOfertaJudet 'contine si materialele oferta, deocamdata doar nodul MaterialeOferta
                ' County offers reuse the offer query with a WHERE on the form field
                ' codJudetOfertaReal, not on the node's code or caption.
                numeTbl = "Parteneri"
                tblTbls.AddTableInfoRow(numeTbl, "codPartener", "codJudet", "", "", "Denumire", "SELECT 'Parteneri' AS Tabela, " & _
                                                           "Parteneri.codPartener, " & _
                                                           "Judete.codJudet, " & _
                                                           "Parteneri.Denumire" & vbCrLf & _
                                                           "FROM         Parteneri INNER JOIN" & vbCrLf & _
                                                           "                      Judete ON Parteneri.Localitate = Judete.Judet")
                numeTbl = "Material oferta"
                tblTbls.AddTableInfoRow(numeTbl, "codMaterialOferta", "codPartener", "codJudet", "", "Denumire", "SELECT     'Material oferta' AS Tabela, " & vbNewLine & _
                   vbTab & "MaterialOferta.codMaterialOferta, " & vbNewLine & _
                   vbTab & "MaterialOferta.codPartener, " & vbNewLine & _
                   vbTab & "Judete.codJudet," & vbNewLine & _
                   vbTab & "Parteneri.Denumire AS [Denumire partener], " & vbNewLine & _
                   vbTab & "MaterialOferta.CodEx As Simbol, " & vbNewLine & _
                   vbTab & "MaterialOferta.Denumire, " & vbNewLine & _
                   vbTab & "MaterialOferta.UM AS um, " & vbNewLine & _
                   vbTab & "PretMaterialOferta.Pret, " & vbNewLine & _
                   vbTab & "PretMaterialOferta.Moneda," & vbNewLine & _
                   vbTab & "PretMaterialOferta.Data" & vbNewLine & _
                      "FROM         MaterialOferta INNER JOIN" & vbNewLine & _
                      "                      Parteneri ON MaterialOferta.codPartener = Parteneri.codPartener INNER JOIN" & vbNewLine & _
                      "                      Judete ON Parteneri.Localitate = Judete.Judet INNER JOIN" & vbNewLine & _
                      "                      PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
                      "                          (SELECT     MaterialOferta_1.codMaterialOferta, MAX(PretMaterialOferta_1.Data) AS DataMaxima" & vbNewLine & _
                      "                            FROM          MaterialOferta AS MaterialOferta_1 INNER JOIN" & vbNewLine & _
                      "                                                   PretMaterialOferta AS PretMaterialOferta_1 ON MaterialOferta_1.codMaterialOferta = PretMaterialOferta_1.codMaterialOferta" & vbNewLine & _
                      "                            GROUP BY MaterialOferta_1.codMaterialOferta) AS PretDataMax ON PretMaterialOferta.codMaterialOferta = PretDataMax.codMaterialOferta AND " & vbNewLine & _
                      "                      PretMaterialOferta.Data = PretDataMax.DataMaxima" & vbNewLine & _
                      "WHERE Judete.codJudet = " + codJudetOfertaReal.ToString)

            Case TipNodTree.MatOfertaParteneri
                numeTbl = "Material oferta"
                ' Partner offer nodes have no query; cauta2 searches _tblMatOfertaCAEN for them.
                tblTbls.AddTableInfoRow(numeTbl, "codMaterialOferta", "codPartener", "codJudet", "", "Denumire", "")

            Case TipNodTree.Manopera
                ' Labour is searched on three levels, COR, COR2 and Manopera, each naming the
                ' level above as its parent column. Manopera also carries codCOR, so a hit can
                ' reach both upper levels.
                numeTbl = "COR"
                tblTbls.AddTableInfoRow(numeTbl, "codCOR", "", "", "", "Denumire", "SELECT 'COR' AS Tabela, codCOR, Denumire FROM COR")
                numeTbl = "COR2"
                tblTbls.AddTableInfoRow(numeTbl, "codCOR2", "codCOR", "", "", "Denumire", "SELECT 'COR2' AS Tabela, codCOR, codCOR2, Denumire FROM COR2")
                numeTbl = "Manopera"
                tblTbls.AddTableInfoRow(numeTbl, "codManopera", "codCOR2", "codCOR", "codEx", "Denumire", sqlsFillManoperaCor.Replace("SELECT ", "SELECT 'Manopera' AS Tabela, "))

            Case TipNodTree.ManoperaCOR
                ' codCORReal turns the node's tree code into the COR code that both filters below
                ' use.
                COR = codCORReal(treeResurse.GetCodNod)
                numeTbl = "COR2"
                tblTbls.AddTableInfoRow(numeTbl, "codCOR2", "codCOR", "", "", "Denumire", "SELECT 'COR2' AS Tabela, codCOR, codCOR2, Denumire FROM COR2 WHERE codCOR = " & COR.ToString)
                numeTbl = "Manopera"
                ' The WHERE is appended after the whole shared query. This holds only while
                ' sqlsFillManoperaCor ends without its own WHERE, GROUP BY or ORDER BY.
                tblTbls.AddTableInfoRow(numeTbl, "codManopera", "codCOR2", "codCOR", "codEx", "Denumire", sqlsFillManoperaCor.Replace("SELECT ", "SELECT 'Manopera' AS Tabela, ") & " WHERE codCOR = " & COR.ToString)

            Case TipNodTree.ManoperaCOR2
                numeTbl = "Manopera"
                ' COR2 nodes have no query; cauta2 searches _tblManoperaCOR for them.
                tblTbls.AddTableInfoRow(numeTbl, "codManopera", "codCOR2", "codCOR", "codEx", "Denumire", "")

            Case TipNodTree.Utilaje
                numeTbl = "Utilaje"
                ' Machines are reached through the group link table. A machine linked to two
                ' groups gives two rows, one per codGrupUtilaj, and a machine with no link gives
                ' none.
                sql = "SELECT     'Utilaje' AS Tabela, Utilaj.codUtilaj, Utilaj.codEx, Link_Utilaj_GrupUtilaj.codGrupUtilaj, Utilaj.Denumire " & _
                "FROM         Link_Utilaj_GrupUtilaj INNER JOIN " & _
                "                      Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj"
                tblTbls.AddTableInfoRow(numeTbl, "codUtilaj", "codGrupUtilaj", "", "codEx", "Denumire", sql)

            Case TipNodTree.UtilajeGrupa
                numeTbl = "Utilaje"
                ' A group node has no query; cauta2 searches _tblUtilaje for it.
                tblTbls.AddTableInfoRow(numeTbl, "codUtilaj", "codGrupUtilaj", "", "codEx", "Denumire", "")

            Case TipNodTree.UtOferta
                ' Machine offers have the same shape as material offers: partners first, then each
                ' offer at its latest price date, here with no code column.
                numeTbl = "Parteneri"
                tblTbls.AddTableInfoRow(numeTbl, "codPartener", "codJudet", "", "", "Denumire", "SELECT 'Parteneri' AS Tabela, " & _
                                                          "Parteneri.codPartener, " & _
                                                          "Judete.codJudet, " & _
                                                          "Parteneri.Denumire" & vbCrLf & _
                                                          "FROM         Parteneri INNER JOIN" & vbCrLf & _
                                                          "                      Judete ON Parteneri.Localitate = Judete.Judet")
                numeTbl = "Utilaj oferta"
                ' PretMaxim holds the newest Data for each offer, and joining on both code and
                ' date drops the older prices.
                tblTbls.AddTableInfoRow(numeTbl, "codUtilajOferta", "codPartener", "codJudet", "", "Denumire", "SELECT     'Utilaj oferta' AS Tabela, " & vbNewLine & _
                   vbTab & "UtilajOferta.codUtilajOferta, " & vbNewLine & _
                   vbTab & "UtilajOferta.codPartener, " & vbNewLine & _
                   vbTab & "Judete.codJudet," & vbNewLine & _
                   vbTab & "Parteneri.Denumire AS [Denumire partener], " & vbNewLine & _
                   vbTab & "UtilajOferta.Denumire, " & vbNewLine & _
                   vbTab & "UtilajOferta.UM AS um, " & vbNewLine & _
                   vbTab & "PretUtilajOferta.Pret, " & vbNewLine & _
                   vbTab & "PretUtilajOferta.Moneda, " & vbNewLine & _
                   vbTab & "PretUtilajOferta.Data" & vbNewLine & _
                      "FROM         UtilajOferta INNER JOIN" & vbNewLine & _
                      "                      Parteneri ON UtilajOferta.codPartener = Parteneri.codPartener INNER JOIN" & vbNewLine & _
                      "                      Judete ON Parteneri.Localitate = Judete.Judet INNER JOIN" & vbNewLine & _
                      "                      PretUtilajOferta ON UtilajOferta.codUtilajOferta = PretUtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
                      "                          (SELECT     UtilajOferta_1.codUtilajOferta, MAX(PretUtilajOferta_1.Data) AS DataMaxima" & vbNewLine & _
                      "                            FROM          UtilajOferta AS UtilajOferta_1 INNER JOIN" & vbNewLine & _
                      "                                                   PretUtilajOferta AS PretUtilajOferta_1 ON UtilajOferta_1.codUtilajOferta = PretUtilajOferta_1.codUtilajOferta" & vbNewLine & _
                      "                            GROUP BY UtilajOferta_1.codUtilajOferta) AS PretMaxim ON PretUtilajOferta.codUtilajOferta = PretMaxim.codUtilajOferta AND " & vbNewLine & _
                      "                      PretUtilajOferta.Data = PretMaxim.DataMaxima")

            Case TipNodTree.UtOfertaJudet
                ' The county filter is taken from the form field codJudetUtOfertaReal.
                numeTbl = "Parteneri"
                tblTbls.AddTableInfoRow(numeTbl, "codPartener", "codJudet", "", "", "Denumire", "SELECT 'Parteneri' AS Tabela, " & _
                                                          "Parteneri.codPartener, " & _
                                                          "Judete.codJudet, " & _
                                                          "Parteneri.Denumire" & vbCrLf & _
                                                          "FROM         Parteneri INNER JOIN" & vbCrLf & _
                                                          "                      Judete ON Parteneri.Localitate = Judete.Judet")
                numeTbl = "Utilaj oferta"
                tblTbls.AddTableInfoRow(numeTbl, "codUtilajOferta", "codPartener", "codJudet", "", "Denumire", "SELECT     'Utilaj oferta' AS Tabela, " & vbNewLine & _
                   vbTab & "UtilajOferta.codUtilajOferta, " & vbNewLine & _
                   vbTab & "UtilajOferta.codPartener, " & vbNewLine & _
                   vbTab & "Judete.codJudet," & vbNewLine & _
                   vbTab & "Parteneri.Denumire AS [Denumire partener], " & vbNewLine & _
                   vbTab & "UtilajOferta.Denumire, " & vbNewLine & _
                   vbTab & "UtilajOferta.UM AS um, " & vbNewLine & _
                   vbTab & "PretUtilajOferta.Pret, " & vbNewLine & _
                   vbTab & "PretUtilajOferta.Moneda, " & vbNewLine & _
                   vbTab & "PretUtilajOferta.Data" & vbNewLine & _
                      "FROM         UtilajOferta INNER JOIN" & vbNewLine & _
                      "                      Parteneri ON UtilajOferta.codPartener = Parteneri.codPartener INNER JOIN" & vbNewLine & _
                      "                      Judete ON Parteneri.Localitate = Judete.Judet INNER JOIN" & vbNewLine & _
                      "                      PretUtilajOferta ON UtilajOferta.codUtilajOferta = PretUtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
                      "                          (SELECT     UtilajOferta_1.codUtilajOferta, MAX(PretUtilajOferta_1.Data) AS DataMaxima" & vbNewLine & _
                      "                            FROM          UtilajOferta AS UtilajOferta_1 INNER JOIN" & vbNewLine & _
                      "                                                   PretUtilajOferta AS PretUtilajOferta_1 ON UtilajOferta_1.codUtilajOferta = PretUtilajOferta_1.codUtilajOferta" & vbNewLine & _
                      "                            GROUP BY UtilajOferta_1.codUtilajOferta) AS PretMaxim ON PretUtilajOferta.codUtilajOferta = PretMaxim.codUtilajOferta AND " & vbNewLine & _
                      "                      PretUtilajOferta.Data = PretMaxim.DataMaxima" & vbNewLine & _
                      "WHERE Judete.codJudet = " + codJudetUtOfertaReal.ToString)

            Case TipNodTree.UtOfertaParteneri
                numeTbl = "Utilaj oferta"
                ' Partner offer nodes have no query; cauta2 searches _tblUtOfertaJudet for them.
                tblTbls.AddTableInfoRow(numeTbl, "codUtilajOferta", "codPartener", "codJudet", "", "Denumire", "")

            Case TipNodTree.Transport
                numeTbl = "Transport"
                ' Transport rows are found through Link_Transport_GrupTransport, one row per group
                ' link, with codGrupTransport as the parent column.
                sql = "SELECT     'Transport' AS Tabela, Transport.codTransport, Link_Transport_GrupTransport.codGrupTransport, Transport.codEx, Transport.Denumire " & _
                "FROM         Transport INNER JOIN " & _
                "                      Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport"
                tblTbls.AddTableInfoRow(numeTbl, "codTransport", "codGrupTransport", "", "codEx", "Denumire", sql)

            Case TipNodTree.TransportGrupa
                numeTbl = "Transport"
                tblTbls.AddTableInfoRow(numeTbl, "codTransport", "codGrupTransport", "", "codEx", "Denumire", "")

            Case TipNodTree.Fraht
                numeTbl = "Fraht"
                ' ParcAuto.codAuto is matched to the link table's codParcAuto column, and
                ' codGrupParcAuto becomes the parent column.
                sql = "SELECT     'Fraht' AS Tabela, ParcAuto.codAuto, Link_ParcAuto_GrupParcAuto.codGrupParcAuto, ParcAuto.Denumire " & _
                "FROM         ParcAuto INNER JOIN " & _
                "                      Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codParcAuto"
                tblTbls.AddTableInfoRow(numeTbl, "codAuto", "codGrupParcAuto", "", "", "Denumire", sql)

            Case TipNodTree.FrahtGrupa
                numeTbl = "Fraht"
                ' A group node has no query; cauta2 searches _tblMijloaceTransport for it.
                tblTbls.AddTableInfoRow(numeTbl, "codAuto", "codGrupParcAuto", "", "", "Denumire", "")

        End Select
        ' There is no Case Else, so a node type outside the listed types sends an empty table list
        ' to the panel.
        Me.ColapPanelCautare1.setTabele(tblTbls)

    End Sub

    ''' <summary>
    ''' Runs the search for the tree node codNod. It does nothing while the panel is collapsed,
    ''' while the typed name is empty, or for a code of zero or below. Each branch prepares
    ''' _obCautare with NewFals before calling mainCaut(False), and the handlers at the end react to
    ''' _obCautare's events.
    ''' </summary>
    Private Sub cauta2(ByVal codNod As Long)
        If Not Me.ColapPanelCautare1.Collapsed Then
            If Me.ColapPanelCautare1.Denumire.Length > 0 Then
                If codNod > 0 Then


                    ' A node type not listed in this Select runs no search.
                    Select Case CType(Me.treeResurse.GetTipNod(codNod), TipNodTree)
                        Case TipNodTree.Echipamente, TipNodTree.EchipamenteJudet 'inculde si nodul GrupUtilaje si Utilaje
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.EchipamenteParteneri
                            ' The collection is cleared first because PropertyCollection.Add
                            ' throws on a key that is already present, which a repeated search
                            ' would otherwise hit. Clearing also removes any other extended
                            ' property of _tblEchipamente. With codFurnizorEchipamentReal equal to
                            ' 12, the filter reads "codPartener = 12".
                            Me._tblEchipamente.ExtendedProperties.Clear()
                            Me._tblEchipamente.ExtendedProperties.Add("Filtru", "codPartener = " & Me.codFurnizorEchipamentReal)
                            Me._obCautare.NewFals(codNod, Me._tblEchipamente, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListeAnexeUtilaje
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje
                            ' Like getTabeleCautare, this reads the selected node's type rather
                            ' than codNod's, and only the Materiale and Utilaje offsets pick a table.
                            Select Case CType(CType(Me.treeResurse.GetTipNod, TipNodTree) - lstMaterialeManoperaUtilajeTransport(0), enum_TipResursaSelectat)
                                Case enum_TipResursaSelectat.Materiale
                                    Me._obCautare.NewFals(codNod, Me._tblMaterialeListeAnexe, Me.ColapPanelCautare1)
                                Case enum_TipResursaSelectat.Utilaje
                                    Me._obCautare.NewFals(codNod, Me._tblUtilajeListeAnexe, Me.ColapPanelCautare1)
                            End Select
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.Materiale, TipNodTree.MatOferta
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.MaterialeCAEN
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1) 'scot filtrarea dupa codulCAEN al codNod-ului si orice alte filtrari sql
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.MaterialeCPSA
                            Me._obCautare.NewFals(codNod, Me._tblMaterialeCAEN, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        ' getTabeleCautare throws for these two types, but here the search runs in
                        ' the same way as for the plain materials node.
                        Case TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA 'nodurile nu mai sunt utilizate
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.MatOfertaJudet
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)
                        Case TipNodTree.MatOfertaParteneri
                            Me._obCautare.NewFals(codNod, Me._tblMatOfertaCAEN, Me.ColapPanelCautare1) 'scot filtrarea dupa codulCAEN al codNod-ului si orice alte filtrari sql
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.Manopera
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)
                        Case TipNodTree.ManoperaCOR
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)
                        Case TipNodTree.ManoperaCOR2
                            Me._obCautare.NewFals(codNod, Me._tblManoperaCOR, Me.ColapPanelCautare1) 'scot filtrarea dupa codulCOR al codNod-ului si orice alte filtrari sql
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.Utilaje
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.UtilajeGrupa 'include doar grupurile de utilaj, nu include legaturile'
                            Me._obCautare.NewFals(codNod, Me._tblUtilaje, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.UtOferta
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.UtOfertaJudet
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)
                        Case TipNodTree.UtOfertaParteneri
                            Me._obCautare.NewFals(codNod, Me._tblUtOfertaJudet, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.Transport
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.TransportGrupa
                            Me._obCautare.NewFals(codNod, Me._tblTransport, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.Fraht
                            Me._obCautare.NewFals(codNod, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                        Case TipNodTree.FrahtGrupa
                            Me._obCautare.NewFals(codNod, Me._tblMijloaceTransport, Me.ColapPanelCautare1)
                            Me._obCautare.mainCaut(False)

                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles CautaGrid: selects the row in dgvResurse whose numeCampId column holds cod, leaving
    ''' the tree selection as it is.
    ''' </summary>
    Private Sub _obCautare_CautaGrid1(ByVal numeCampId As String, ByVal cod As Long) Handles _obCautare.CautaGrid
        utilControale.selectLinieInGrid(Me.dgvResurse, numeCampId, cod, True)
    End Sub
    ''' <summary>
    ''' Handles CautaGridTree. The tree node, given by its real code and its parent's, is selected
    ''' first, so the row is looked up in the grid as it stands after that selection.
    ''' </summary>
    Private Sub _obCautare_CautaGrid(ByVal numeCampId As String, ByVal cod As Long, ByVal codNodTreeReal As Long, ByVal codNodParinteReal As Long) Handles _obCautare.CautaGridTree
        selectNodInTree(codNodTreeReal, codNodParinteReal)
        utilControale.selectLinieInGrid(Me.dgvResurse, numeCampId, cod, True)
    End Sub
    ''' <summary>
    ''' Handles CautaTree: a hit that is itself a tree node only moves the tree selection, and the
    ''' grid row is not touched.
    ''' </summary>
    Private Sub _obCautare_CautaTree(ByVal codNodTreeReal As Long, ByVal codNodParinteReal As Long) Handles _obCautare.CautaTree
        selectNodInTree(codNodTreeReal, codNodParinteReal)
    End Sub

End Class
