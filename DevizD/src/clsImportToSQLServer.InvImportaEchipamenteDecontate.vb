' Copies settlement (Decont) data into an Access database over OLE DB, in steps that each report a
' start and an end through RaporteazaProgres and return Cancelled at once when that call reports a
' cancel, otherwise Continuare. One step copies the current price fields of ResursaDecont into
' their Ofertare columns. Another attaches equipment from the investment, object and deviz levels
' to every Decont and moves the quantity into Ofertat, and a later step fills Realizat from
' execution reports, which needs those link rows to exist first. A last step imports reporting
' options. All steps share the _sqls and _rezultatAccess fields, overwriting them each time.
Option Compare Text

Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports ClipboardValues
Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer


    ''' <summary>
    ''' Snapshots the current pricing of every settlement resource as its offered pricing, so later
    ''' changes to Pret, Moneda and the related fields leave the Ofertare copy intact.
    ''' </summary>
    Private Function InvSetarePreturiOfertateDecont(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Setare Preturi Ofertare Resurse din Decont...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' There is no WHERE clause, so every ResursaDecont row is overwritten, including rows
        ' whose Ofertare columns were already filled; copied NULLs stay NULL.
        _sqls = "   UPDATE ResursaDecont" & vbCrLf & _
            "   SET " & vbCrLf & _
            "       OfertarePret = Pret, " & vbCrLf & _
            "       OfertareMoneda = Moneda, " & vbCrLf & _
            "       OfertareDataPret = DataPret, " & vbCrLf & _
            "       OfertareSimbolOferta = SimbolOferta, " & vbCrLf & _
            "       OfertareDenumireOferta = DenumireOferta, " & vbCrLf & _
            "       OfertareUMOferta = UMOferta, " & vbCrLf & _
            "       OfertarecodPartener = codPartener, " & vbCrLf & _
            "       OfertareDenumirePartener = DenumirePartener, " & vbCrLf & _
            "       OfertarecodGrup1Oferta = codGrup1Oferta, " & vbCrLf & _
            "       OfertarecodGrup2Oferta = codGrup2Oferta, " & vbCrLf & _
            "       OfertareDenumireGrup1Oferta = DenumireGrup1Oferta, " & vbCrLf & _
            "       OfertareDenumireGrup2Oferta = DenumireGrup2Oferta, " & vbCrLf & _
            "       OfertarePretAuto = PretAuto, " & vbCrLf & _
            "       OfertareMonedaPretAuto = MonedaPretAuto, " & vbCrLf & _
            "       OfertareDataPretAuto = DataPretAuto, " & vbCrLf & _
            "       OfertareDenumireAuto = DenumireAuto, " & vbCrLf & _
            "       OfertareTipAuto = TipAuto, " & vbCrLf & _
            "       OfertareVitezaAuto = VitezaAuto, " & vbCrLf & _
            "       OfertareIndexPretReferinta = IndexPretReferinta, " & vbCrLf & _
            "       OfertarecodPretSursa = codPretSursa"

        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        Return tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' Copies equipment rows from the structure tree into per-Decont tables, giving each Decont a
    ''' copy of every equipment row found in its investment's subtree. It then turns the copied
    ''' quantity into the offered quantity.
    ''' </summary>
    Private Function InvImportaEchipamenteDecontate(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        Dim tsiTipSelect As String
        Dim TabelSursa As String
        Dim TabelLegatura As String

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Echipamente decontate...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Each space-separated item is "source@destination": Echipament goes to EchipamentDecont,
        ' Link_Structura_Echipament to Link_Decont_EchipamentDecont, and
        ' Link_DevizGeneralStructura_Echipament to Link_DevizGeneralStructura_EchipamentDecont.
        ' Names must not contain spaces or "@".
        For Each tsiTipSelect In "Echipament@EchipamentDecont Link_Structura_Echipament@Link_Decont_EchipamentDecont Link_DevizGeneralStructura_Echipament@Link_DevizGeneralStructura_EchipamentDecont".Split(" "c)
            TabelSursa = tsiTipSelect.Split("@"c)(0)
            TabelLegatura = tsiTipSelect.Split("@"c)(1)

            ' Level 1 covers rows attached directly to the investment node, the parent of the
            ' folder holding the Decont. The INSERT has no column list, so the destination must
            ' start with codDecont and then repeat the source table's columns in the same order.
            _sqls = "   INSERT INTO " & TabelLegatura & vbCrLf & _
                "   SELECT Decont.codDecont, TabelSursa.*" & vbCrLf & _
                "   FROM " & vbCrLf & _
                "       (Decont INNER JOIN " & vbCrLf & _
                "           (Structura AS Investitii INNER JOIN Structura AS DecontFolder " & vbCrLf & _
                "                    ON Investitii.codStructura = DecontFolder.codParinte" & vbCrLf & _
                "           )   ON Decont.codStructura = DecontFolder.codStructura" & vbCrLf & _
                "       ) INNER JOIN " & TabelSursa & " AS TabelSursa" & vbCrLf & _
                "           ON Investitii.codStructura = TabelSursa.codStructura"

            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Level 2 covers rows attached to object nodes, the children of the investment node.
            ' Each such row is inserted once for every Decont whose folder sits under that
            ' investment.
            _sqls = "   INSERT INTO " & TabelLegatura & vbCrLf & _
                "   SELECT Decont.codDecont, TabelSursa.*" & vbCrLf & _
                "   FROM " & vbCrLf & _
                "       (Structura AS Obiecte INNER JOIN " & vbCrLf & _
                "           (Decont INNER JOIN " & vbCrLf & _
                "               (Structura AS Investitii INNER JOIN Structura AS DecontFolder" & vbCrLf & _
                "                        ON Investitii.codStructura = DecontFolder.codParinte" & vbCrLf & _
                "               )    ON Decont.codStructura = DecontFolder.codStructura" & vbCrLf & _
                "           )    ON Obiecte.codParinte = Investitii.codStructura" & vbCrLf & _
                "       ) INNER JOIN " & TabelSursa & " AS TabelSursa" & vbCrLf & _
                "            ON Obiecte.codStructura = TabelSursa.codStructura"

            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Level 3 covers rows attached to deviz nodes, the children of objects. Together the
            ' three inserts cover exactly three tree levels; rows attached any deeper are not
            ' copied.
            _sqls = "   INSERT INTO " & TabelLegatura & vbCrLf & _
                "   SELECT Decont.codDecont, TabelSursa.*" & vbCrLf & _
                "   FROM " & TabelSursa & " AS TabelSursa INNER JOIN " & vbCrLf & _
                "           (Structura AS Devize INNER JOIN " & vbCrLf & _
                "               (Structura AS Obiecte INNER JOIN " & vbCrLf & _
                "                   (Decont INNER JOIN " & vbCrLf & _
                "                       (Structura AS Investitii INNER JOIN Structura AS DecontFolder " & vbCrLf & _
                "                               ON Investitii.codStructura = DecontFolder.codParinte" & vbCrLf & _
                "                       ) ON Decont.codStructura = DecontFolder.codStructura" & vbCrLf & _
                "                   ) ON Obiecte.codParinte = Investitii.codStructura" & vbCrLf & _
                "               ) ON Devize.codParinte = Obiecte.codStructura" & vbCrLf & _
                "           ) ON TabelSursa.codStructura = Devize.codStructura"

            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        Next

        ' This must run before the next statement. If the two were swapped, Ofertat would receive
        ' the NULL that Cantitate has just been given.
        _sqls = "UPDATE Link_Decont_EchipamentDecont SET Ofertat = Cantitate"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        _sqls = "UPDATE Link_Decont_EchipamentDecont SET Cantitate=NULL"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        Return tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' Sets Realizat on the Decont equipment links from execution-report quantities in the linked
    ''' main tables. It relies on Link_Decont_EchipamentDecont already holding the rows that
    ''' InvImportaEchipamenteDecontate inserts.
    ''' </summary>
    Private Function InvSetareCantitatiEchipamenteDecontate(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        Dim tsiTipSelect As String
        Dim TabelSursa As String
        Dim indexStruct As Integer

        indexStruct = 0
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Cantitati Echipamente decontate...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The list order fixes indexStruct, which becomes 1 for the investment, 2 for the object
        ' and 3 for the deviz. Reordering the items would shift the computed codStructura onto the
        ' wrong level.
        For Each tsiTipSelect In "codInvestitie@LinkRaportExecutieEchipamentInvestitie codObiect@LinkRaportExecutieEchipamentObiect codDeviz@LinkRaportExecutieEchipamentDeviz".Split(" "c)
            TabelSursa = tsiTipSelect.Split("@"c)(0)
            indexStruct = indexStruct + 1

            ' The server key is rebased into the local codStructura range for its level. For
            ' example, codObiect 50000007 with indexStruct 2 gives 7 + 2*IncrementStructura. A row
            ' matches only if Pozitie, codStructura and codDecont agree (the last through
            ' LinkRaportExecutieDecont) and its codPretEchipament is a price of the same
            ' codEchipament.
            _sqls = "   UPDATE " & vbCrLf & _
                    "   (" & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS L_RE_D INNER JOIN " & vbCrLf & _
                    "       (" & vbCrLf & _
                    "           (" & vbCrLf & _
                    "               SELECT " & TabelSursa & "-5e7+" & indexStruct.ToString & "*" & IncrementStructura & " AS codStructura, * " & vbCrLf & _
                    "               FROM " & _PrfLkTbMainInv & tsiTipSelect.Split("@"c)(1) & vbCrLf & _
                    "           ) AS L_RE_ES INNER JOIN Link_Decont_EchipamentDecont" & vbCrLf & _
                    "                 ON (L_RE_ES.PozitieOfertare = Link_Decont_EchipamentDecont.Pozitie)" & vbCrLf & _
                    "                AND (L_RE_ES.codStructura = Link_Decont_EchipamentDecont.codStructura)" & vbCrLf & _
                    "       )    ON (L_RE_ES.codRaportExecutie = L_RE_D.codRaportExecutie)" & vbCrLf & _
                    "           AND (L_RE_D.codDecont = Link_Decont_EchipamentDecont.codDecont)" & vbCrLf & _
                    "   ) INNER JOIN " & _PrfLkTbMainInv & "PretEchipament AS PE" & vbCrLf & _
                    "            ON (PE.codEchipament = Link_Decont_EchipamentDecont.codEchipament)" & vbCrLf & _
                    "           AND (L_RE_ES.codPretEchipament = PE.codPretEchipament) " & vbCrLf & _
                    "   SET   Link_Decont_EchipamentDecont.Realizat = L_RE_ES.Cantitate"

            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        Next

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        Return tipRaportareProgres.Continuare
    End Function
    ''' <summary>
    ''' Imports reporting options from the linked main tables into OptiuniRaportare. Options tied to
    ''' an investment go to that investment's structure node, and options with codInvestitie 0 are
    ''' copied to every collection.
    ''' </summary>
    Private Function InvImportaOptiuniRaportare(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Optiuni Raportare...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Uses the same level-1 rebasing as the investment equipment: codInvestitie 50000003
        ' becomes 3 + 1*IncrementStructura. The inner join drops options whose investment is not
        ' in Investitii.
        _sqls = "INSERT INTO OptiuniRaportare" & vbCrLf & _
            "   SELECT OptiuniRapServer.codInvestitie-5e7+1*" & IncrementStructura & " AS codStructura, OptiuniRapServer.codOptiune, " & vbCrLf & _
            "       OptiuniRapServer.Denumire, OptiuniRapServer.tip, OptiuniRapServer.valBool, OptiuniRapServer.valInt, " & vbCrLf & _
            "       OptiuniRapServer.valStr, OptiuniRapServer.valDouble, OptiuniRapServer.valMemo" & vbCrLf & _
            "   FROM " & _PrfLkTbMainInv & "OptiuniRapServer AS OptiuniRapServer INNER JOIN " & vbCrLf & _
            "       " & _PrfLkTbMainInv & "Investitii AS Investitii ON Investitii.codInvestitie=OptiuniRapServer.codInvestitie"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' With no join condition this is a cross product, so each global option (codInvestitie 0)
        ' is inserted once per ColectiiInvestitii row. codColectie is used as codStructura without
        ' any offset. If there are no collections, nothing is inserted.
        _sqls = "INSERT INTO OptiuniRaportare" & vbCrLf & _
            "   SELECT ColectiiInvestitii.codColectie AS codStructura, OptiuniRapServer.codOptiune, OptiuniRapServer.Denumire,  " & vbCrLf & _
            "       OptiuniRapServer.tip, OptiuniRapServer.valBool, OptiuniRapServer.valInt,  " & vbCrLf & _
            "       OptiuniRapServer.valStr, OptiuniRapServer.valMemo, OptiuniRapServer.valDouble " & vbCrLf & _
            "   FROM " & _PrfLkTbMainInv & "OptiuniRapServer AS OptiuniRapServer, " & vbCrLf & _
            "       " & _PrfLkTbMainInv & "ColectiiInvestitii AS ColectiiInvestitii" & vbCrLf & _
            "   WHERE (((OptiuniRapServer.codInvestitie)=0)) "
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The "Adaugare" step only reports its start and end, but a cancel at either point still
        ' stops the import with Cancelled.
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Adaugare Optiuni Raportare...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        Return tipRaportareProgres.Continuare
    End Function
End Class
