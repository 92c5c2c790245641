' Copies the old investment data's tree of collections, investments, objects, estimates and
' payment statements into Structura, and adds the matching ParteneriStructura, Deviz and Decont
' rows, by running a fixed series of INSERT ... SELECT statements over one OleDb connection. Each
' step turns an old code into a Structura key by subtracting 5e7 and adding a multiple of
' IncrementStructura that depends on the level. A child row rebuilds its parent's key with the
' same expression, so the steps share that formula rather than passing keys to each other. Parents
' are inserted before their children, and each partner or detail step runs after the Structura
' step whose keys it repeats. Every step is bracketed by RaporteazaProgres calls, and each step
' overwrites the shared _sqls and _rezultatAccess fields.
Option Compare Text

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.UI.Utilitare
Imports DevizD.clsMessages
Imports Microsoft.SqlServer.Management.Smo

Partial Public Class clsImportToSQLServer

#Region "Import Structura Investitii pana la nivel Deviz"
    ''' <summary>
    ''' Copies the old investment hierarchy into Structura, ParteneriStructura, Deviz and Decont
    ''' through cnnDBInvestitii, with one INSERT per step. Progress is reported at the start and end
    ''' of every step. Cancelled is returned as soon as a report comes back cancelled, and this
    ''' method does not remove rows already inserted by earlier steps. Continuare is returned only
    ''' after every step has run.
    ''' </summary>
    Private Function InvImportaStructuri(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres

        ' Each step checks cancellation twice. The check before the statement stops the step
        ' before anything is written. The check after it comes once that step's rows are already
        ' inserted, so a cancel reported at a step's end keeps those rows and skips only the steps
        ' that follow.
        If RaporteazaProgres("Import Colectii...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Collections keep their old codColectie as codStructura. This is why investments can use
        ' codColectie unchanged as their parent key. Collections get Nivel 1 and are always 'lei'.
        _sqls =
        "    INSERT INTO Structura" + vbCrLf +
        "    SELECT ColectiiInvestitii.codColectie AS codStructura, ColectiiInvestitii.SimbolColectie AS Pozitie, " + vbCrLf +
        "        ColectiiInvestitii.Denumire, ColectiiInvestitii.Data, ColectiiInvestitii.DataInceput, ColectiiInvestitii.DataSfarsit, " + vbCrLf +
        "        ColectiiInvestitii.CursEuro, ColectiiInvestitii.DataCurs, ColectiiInvestitii.SporMat, ColectiiInvestitii.SporMan, " + vbCrLf +
        "        ColectiiInvestitii.SporUti, 0 AS SporTra, ColectiiInvestitii.UM, ColectiiInvestitii.Cantitate, " + vbCrLf +
        "        ColectiiInvestitii.codPretInitial, ColectiiInvestitii.codRecapitulatie, " + vbCrLf +
        "        ColectiiInvestitii.Reprezentativ, ColectiiInvestitii.ReadOnly, 'Black' AS CuloareAfisata, 0 AS CheltDirMaterial, " + vbCrLf +
        "        0 AS CheltDirManopera, 0 AS CheltDirUtilaj, 0 AS CheltDirTransport, 0 AS ValoareRecapitulatie, " + vbCrLf +
        "        0 AS MaterialBeneficiar, 0 AS Valoare, 0 AS ValoareActuala, 0 AS ValoareEstimata, 0 AS ValoareCalculata, " + vbCrLf +
        "        0 AS GreutateMateriale, 0 AS OreManopera, Null AS DataCalcul, Null AS CorpDevizSalvat, False AS Expanded, " + vbCrLf +
        "        1 AS Nivel, 'lei' AS Moneda, Simbol, TipColectie" + vbCrLf +
        "    FROM " + _PrfLkTbMainInv + "ColectiiInvestitii AS ColectiiInvestitii"
        ' Source tables are named with _PrfLkTbMainInv in front, while the target tables
        ' Structura, ParteneriStructura, Deviz and Decont are named bare, so the same connection
        ' both reads the old tables and writes the new ones. _rezultatAccess takes each step's
        ' result and is overwritten by the next step, so after the method ends it holds only the
        ' result of the last statement.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' Reaching this "Done" report means the collection rows exist, which the next step relies
        ' on, because investments point at collections by their unchanged codColectie.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' This step has to come after the collections step. Each investment's codParinte is its
        ' raw codColectie, which is the codStructura that the collection rows already hold.
        If RaporteazaProgres("Import Investitii...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Investment keys are moved into their own band: codInvestitie - 5e7 +
        ' 1*IncrementStructura. For example, a codInvestitie of 50000007 becomes 7 +
        ' IncrementStructura. Objects, estimates and payment statements use 2, 3 and 4 times the
        ' increment, so the same old number at different levels gives different keys. The partner
        ' and child queries below repeat this exact formula, so changing it here alone leaves them
        ' pointing at no row.
        _sqls =
         "INSERT INTO Structura" + vbCrLf +
        "   SELECT Investitii.codColectie AS codParinte, " + vbCrLf +
        "       Investitii.codInvestitie-5e7+1*" & IncrementStructura & " AS codStructura, " + vbCrLf +
        "       Investitii.SimbolInvestitie AS Pozitie, Investitii.Denumire, Investitii.Data, " + vbCrLf +
        "       Investitii.DataInceput, Investitii.DataSfarsit, Investitii.CursEuro, Investitii.DataCurs, Investitii.SporMat," + vbCrLf +
        "       Investitii.SporMan, Investitii.SporUti, 0 AS SporTra, Investitii.UM, Investitii.Cantitate," + vbCrLf +
        "       Investitii.codPretInitial, Investitii.codRecapitulatie, " + vbCrLf +
        "       Investitii.Reprezentativ, Investitii.ReadOnly, 'Black' AS CuloareAfisata, 0 AS CheltDirMaterial," + vbCrLf +
        "       0 AS CheltDirManopera, 0 AS CheltDirUtilaj, 0 AS CheltDirTransport, 0 AS ValoareRecapitulatie," + vbCrLf +
        "       0 AS MaterialBeneficiar, 0 AS Valoare, 0 AS ValoareActuala, 0 AS ValoareEstimata, 0 AS ValoareCalculata," + vbCrLf +
        "       0 AS GreutateMateriale, 0 AS OreManopera, Null AS DataCalcul, Null AS CorpDevizSalvat, FALSE AS Expanded, " + vbCrLf +
        "       " & enum_NivelStructuri.Investitie & " AS Nivel, Investitii.Moneda, Investitii.Simbol as Simbol, Investitii.TipColectie" + vbCrLf +
        "       , 0 AS codDictionar " + vbCrLf +
        "   FROM " + _PrfLkTbMainInv + "Investitii AS Investitii"
        ' Investment rows are drawn in Black like collections. Unlike collections, they take
        ' Moneda from the source instead of a fixed 'lei', and they also fill codDictionar with 0.
        ' Every computed total and cost column starts at 0, and DataCalcul starts as Null.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The partner rows built next point at investment keys through codStructura, so they rely
        ' on the investment step above having used the identical key expression.
        If RaporteazaProgres("Import Parteneri Investitii...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Pozitie comes from the first letter of the link's Atribut: B gives 1, E gives 2, P gives
        ' 3, and anything else, including an empty or Null Atribut, gives 0. Relatie keeps that
        ' letter. Only partners that have a link row are copied, because the join is an inner
        ' join.
        _sqls =
        "INSERT INTO ParteneriStructura" + vbCrLf +
        "   SELECT Parteneri.Adresa, Parteneri.Atribute, Parteneri.Banca, Parteneri.CNPContact, Parteneri.CodCM, " + vbCrLf +
        "       Parteneri.CodFiscal, Parteneri.codPartener, LINK_Investitii_Parteneri.CodInvestitie-5e7+1*" & IncrementStructura & " AS codStructura, Parteneri.Cont, Parteneri.Contact, " + vbCrLf +
        "       Parteneri.Denumire, Parteneri.Email, Parteneri.Fax, Parteneri.GrupaCM, Parteneri.Localitate, Parteneri.Mobil, " + vbCrLf +
        "       IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='B', 1, IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='E', 2, IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='P', 3, 0))) AS Pozitie, " + vbCrLf +
        "       MID(LINK_Investitii_Parteneri.Atribut, 1, 1) AS Relatie, Parteneri.Telefon" + vbCrLf +
        "   FROM " + _PrfLkTbMainInv + "Parteneri AS Parteneri " + vbCrLf +
        "       INNER JOIN " + _PrfLkTbMainInv + "LINK_Investitii_Parteneri AS LINK_Investitii_Parteneri ON Parteneri.codPartener = LINK_Investitii_Parteneri.CodPartener"
        ' Each link row produces one partner row. A partner linked to several investments, or
        ' linked twice to the same investment, therefore appears once for each link row. Because
        ' the formula shifts LINK_Investitii_Parteneri.CodInvestitie directly, a link to an
        ' investment that has no Investitii row still gets a row, pointing at a key that has no
        ' Structura row.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Objects must be inserted after investments, because their codParinte is rebuilt from
        ' codInvestitie with the 1*IncrementStructura band that the investment rows used.
        If RaporteazaProgres("Import Obiecte...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Objects hang under the investment key built with 1*IncrementStructura and get their own
        ' key with 2*IncrementStructura. Nivel 101 marks them.
        _sqls =
        "  INSERT INTO Structura" + vbCrLf +
        "   SELECT Obiecte.codInvestitie-5e7+1*" & IncrementStructura & " AS codParinte, " + vbCrLf +
        "       Obiecte.codObiect-5e7+2*" & IncrementStructura & " AS codStructura, " + vbCrLf +
        "       Obiecte.SimbolObiect AS Pozitie, Obiecte.Denumire, Obiecte.Data, " + vbCrLf +
        "       Obiecte.DataInceput, Obiecte.DataSfarsit, Obiecte.CursEuro, Obiecte.DataCurs, Obiecte.SporMat," + vbCrLf +
        "       Obiecte.SporMan, Obiecte.SporUti, 0 AS SporTra, Obiecte.UM, Obiecte.Cantitate, Obiecte.codPretInitial," + vbCrLf +
        "       Obiecte.codRecapitulatie, Obiecte.Reprezentativ, Obiecte.ReadOnly," + vbCrLf +
        "       'Blue' AS CuloareAfisata, 0 AS CheltDirMaterial, 0 AS CheltDirManopera, 0 AS CheltDirUtilaj," + vbCrLf +
        "       0 AS CheltDirTransport, 0 AS ValoareRecapitulatie, 0 AS MaterialBeneficiar, 0 AS Valoare," + vbCrLf +
        "       0 AS ValoareActuala, 0 AS ValoareEstimata, 0 AS ValoareCalculata, 0 AS GreutateMateriale," + vbCrLf +
        "       0 AS OreManopera, Null AS DataCalcul, Null AS CorpDevizSalvat, FALSE AS Expanded, " + vbCrLf +
        "       " & enum_NivelStructuri.Obiect & " AS Nivel, Obiecte.Moneda, Obiecte.Simbol as Simbol, Obiecte.TipColectie" + vbCrLf +
        "       , 0 AS codDictionar " + vbCrLf +
        " FROM " + _PrfLkTbMainInv + "Obiecte AS Obiecte"
        ' The statement reads Obiecte alone, without a join to Investitii, so every object is
        ' inserted even when its codInvestitie has no investment row. Objects are drawn in Blue.
        ' Their sums and costs start at zero, as for the levels above.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' This step reads the same investment partner links as the investment partner step, but
        ' gives them the object keys.
        If RaporteazaProgres("Import Parteneri Obiecte...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Investment partners are copied to every object of the investment, so one link row yields
        ' one row per object. Pozitie and Relatie follow the same letter rule as for investment
        ' partners.
        _sqls =
        "INSERT INTO ParteneriStructura" + vbCrLf +
        "   SELECT Parteneri.Adresa, Parteneri.Atribute, Parteneri.Banca, Parteneri.CNPContact, Parteneri.CodCM, " + vbCrLf +
        "       Parteneri.CodFiscal, Parteneri.codPartener, Obiecte.codObiect-5e7+2*" & IncrementStructura & " AS codStructura, Parteneri.Cont, Parteneri.Contact, " + vbCrLf +
        "       Parteneri.Denumire, Parteneri.Email, Parteneri.Fax, Parteneri.GrupaCM, Parteneri.Localitate, Parteneri.Mobil, " + vbCrLf +
        "       IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='B', 1, IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='E', 2, IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='P', 3, 0))) AS Pozitie, " + vbCrLf +
        "       MID(LINK_Investitii_Parteneri.Atribut, 1, 1) AS Relatie, Parteneri.Telefon" + vbCrLf +
        "   FROM (" & _PrfLkTbMainInv & "Parteneri AS Parteneri " & vbCrLf &
        "       INNER JOIN " & _PrfLkTbMainInv & "LINK_Investitii_Parteneri AS LINK_Investitii_Parteneri ON Parteneri.codPartener = LINK_Investitii_Parteneri.CodPartener)" + vbCrLf +
        "       INNER JOIN " & _PrfLkTbMainInv & "Obiecte AS Obiecte ON Obiecte.codInvestitie=LINK_Investitii_Parteneri.CodInvestitie"
        ' Link rows are matched to objects on the old, unshifted codInvestitie, and only the
        ' object's code is shifted to form codStructura. For example, a link to investment
        ' 50000003 that has objects 50000010 and 50000011 produces two rows, keyed 10 +
        ' 2*IncrementStructura and 11 + 2*IncrementStructura. An investment that has no objects
        ' adds nothing here.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Estimates come after objects, because their codParinte is the object key in the
        ' 2*IncrementStructura band.
        If RaporteazaProgres("Import Devize Folder...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Estimates hang under the object key built with 2*IncrementStructura and get their own
        ' key with 3*IncrementStructura. Nivel 1001 marks them.
        _sqls =
        "  INSERT INTO Structura" + vbCrLf +
        "   SELECT Devize.codObiect-5e7+2*" & IncrementStructura & " AS codParinte, " + vbCrLf +
        "       Devize.codDeviz-5e7+3*" & IncrementStructura & " AS codStructura, Devize.SimbolDeviz AS Pozitie, " + vbCrLf +
        "       Devize.Denumire, Devize.Data, Devize.DataInceput, Devize.DataSfarsit, Devize.CursEuro, Devize.DataCurs, Devize.SporMat," + vbCrLf +
        "       Devize.SporMan, Devize.SporUti, 0 AS SporTra, Devize.UM, Devize.Cantitate, Devize.codPretInitial," + vbCrLf +
        "       Devize.codRecapitulatie, Devize.Reprezentativ, Devize.ReadOnly," + vbCrLf +
        "       'Red' AS CuloareAfisata, 0 AS CheltDirMaterial, 0 AS CheltDirManopera, 0 AS CheltDirUtilaj," + vbCrLf +
        "       0 AS CheltDirTransport, 0 AS ValoareRecapitulatie, 0 AS MaterialBeneficiar, 0 AS Valoare," + vbCrLf +
        "       0 AS ValoareActuala, 0 AS ValoareEstimata, 0 AS ValoareCalculata, 0 AS GreutateMateriale," + vbCrLf +
        "       0 AS OreManopera, Null AS DataCalcul, Null AS CorpDevizSalvat, FALSE AS Expanded, " + vbCrLf +
        "       " & enum_NivelStructuri.Deviz & " AS Nivel, Devize.Moneda, Devize.Simbol as Simbol, Devize.TipColectie" + vbCrLf +
        "       , 0 AS codDictionar " + vbCrLf +
        "   FROM " & _PrfLkTbMainInv & "Devize AS Devize"
        ' Like objects, estimates are read from Devize alone, so every estimate gets a Structura
        ' row, drawn in Red, even when its codObiect matches no object. The Deviz step later uses
        ' the same 3*IncrementStructura key to attach its detail row to this one.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Estimate partners use the same letter rule for Pozitie and Relatie as investment
        ' partners, but they are keyed by the estimate's 3*IncrementStructura code.
        If RaporteazaProgres("Import Parteneri Devize...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The join goes from the investment through its objects to their estimates, so each
        ' investment partner is repeated for every estimate of that investment.
        _sqls =
        "INSERT INTO ParteneriStructura" + vbCrLf +
        "   SELECT Parteneri.Adresa, Parteneri.Atribute, Parteneri.Banca, Parteneri.CNPContact, Parteneri.CodCM, " + vbCrLf +
        "       Parteneri.CodFiscal, Parteneri.codPartener, Devize.codDeviz-5e7+3*" & IncrementStructura & " AS codStructura, Parteneri.Cont, Parteneri.Contact, " + vbCrLf +
        "       Parteneri.Denumire, Parteneri.Email, Parteneri.Fax, Parteneri.GrupaCM, Parteneri.Localitate, Parteneri.Mobil, " + vbCrLf +
        "       IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='B', 1, IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='E', 2, IIF(MID(LINK_Investitii_Parteneri.Atribut, 1, 1)='P', 3, 0))) AS Pozitie, " + vbCrLf +
        "       MID(LINK_Investitii_Parteneri.Atribut, 1, 1) AS Relatie, Parteneri.Telefon" + vbCrLf +
        "   FROM ((" & _PrfLkTbMainInv & "Parteneri AS Parteneri " + vbCrLf +
        "       INNER JOIN " & _PrfLkTbMainInv & "LINK_Investitii_Parteneri AS LINK_Investitii_Parteneri ON Parteneri.codPartener = LINK_Investitii_Parteneri.CodPartener)" + vbCrLf +
        "       INNER JOIN " & _PrfLkTbMainInv & "Obiecte AS Obiecte ON Obiecte.codInvestitie=LINK_Investitii_Parteneri.CodInvestitie)" + vbCrLf +
        "       INNER JOIN " & _PrfLkTbMainInv & "Devize AS Devize ON Devize.codObiect=Obiecte.codObiect"
        ' With inner joins all the way through, an estimate gets partner rows only when its object
        ' exists and that object's investment has link rows. For example, an investment with two
        ' objects holding 3 estimates and 1 estimate turns one link row into 4 partner rows, one
        ' for each estimate.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Subcontractor rows are added on top of the partner rows from the step above, so the same
        ' partner can end up on one estimate twice: once with its Atribut letter and once with
        ' 'S'.
        If RaporteazaProgres("Import SubContractanti devize...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Subcontractor slots 1 to 3 are separate columns (Subcontractant1, 2, 3) in both link
        ' tables, so each slot needs its own statement. A partner is attached to an estimate when
        ' the estimate's slot is True and the investment link holds the same value in that slot,
        ' which means both are True. All these rows get Pozitie 4 and Relatie 'S'.
        For idx As Integer = 1 To 3
            ' idx is placed straight into the column names. For idx = 2, the statement joins on
            ' Subcontractant2 in both link tables and keeps only the rows where the estimate's
            ' Subcontractant2 is True. The investment link is reached through the estimate's
            ' object, so it is the investment that owns the estimate.
            _sqls =
            "  INSERT INTO ParteneriStructura" + vbCrLf +
            "   SELECT Parteneri.Adresa, Parteneri.Atribute, Parteneri.Banca, Parteneri.CNPContact, Parteneri.CodCM, " + vbCrLf +
            "       Parteneri.CodFiscal, Parteneri.codPartener, Devize.CodDeviz-5e7+3*" & IncrementStructura & " AS codStructura, Parteneri.Cont, Parteneri.Contact, Parteneri.Denumire, " + vbCrLf +
            "       Parteneri.Email, Parteneri.Fax, Parteneri.GrupaCM, Parteneri.Localitate, Parteneri.Mobil, " + vbCrLf +
            "       4 AS Pozitie, 'S' AS Relatie, Parteneri.Telefon" + vbCrLf +
            "   FROM ((" & _PrfLkTbMainInv & "Obiecte AS Obiecte " + vbCrLf +
            "       INNER JOIN " & _PrfLkTbMainInv & "Devize AS Devize " + vbCrLf +
            "           ON Obiecte.CodObiect = Devize.CodObiect) " + vbCrLf +
            "       INNER JOIN (" & _PrfLkTbMainInv & "Parteneri AS Parteneri " + vbCrLf +
            "       INNER JOIN " & _PrfLkTbMainInv & "LinkInvestitiiSubcontractanti AS LinkInvestitiiSubcontractanti " + vbCrLf +
            "           ON Parteneri.codPartener = LinkInvestitiiSubcontractanti.codPartener) " + vbCrLf +
            "           ON Obiecte.CodInvestitie = LinkInvestitiiSubcontractanti.codInvestitie) " + vbCrLf +
            "       INNER JOIN " & _PrfLkTbMainInv & "LinkDevizSubcontractant AS LinkDevizSubcontractant " + vbCrLf +
            "           ON (LinkInvestitiiSubcontractanti.Subcontractant" & idx & " = LinkDevizSubcontractant.Subcontractant" & idx & ") " + vbCrLf +
            "          AND (Devize.CodDeviz = LinkDevizSubcontractant.codDeviz)" + vbCrLf +
            "   WHERE (((LinkDevizSubcontractant.Subcontractant" & idx & ")=True))"
            ' The three statements run one after another with no progress check between them, so a
            ' cancel can only be seen after all three have run. A partner that matches the same
            ' estimate in more than one slot gets one row for each matching slot, because each
            ' statement inserts on its own.
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        Next

        ' This "Done" closes the whole subcontractor step, after all three statements have run.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Payment statements need only the investment rows, and they do not depend on the
        ' estimates inserted above.
        If RaporteazaProgres("Import Decont Folder...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Payment statements hang directly under the investment (1*IncrementStructura), not under
        ' an object, and use 4*IncrementStructura for their own key. The source has no date range,
        ' so DataInceput and DataSfarsit both take Data. Quantity is 1 'Buc' and Simbol is empty.
        _sqls =
        "  INSERT INTO Structura" + vbCrLf +
        "   SELECT SituatiiPlata.codInvestitie-5e7+1*" & IncrementStructura & " AS codParinte, " + vbCrLf +
        "       SituatiiPlata.codDecont-5e7+4*" & IncrementStructura & " AS codStructura, " + vbCrLf +
        "       " & enum_NivelStructuri.DecontDeviz & " AS Nivel, '' AS Simbol, " + vbCrLf +
        "       SituatiiPlata.Denumire, SituatiiPlata.Data, SituatiiPlata.Data AS DataInceput, " + vbCrLf +
        "       SituatiiPlata.Data AS DataSfarsit, SituatiiPlata.CursEuro, SituatiiPlata.DataCursEuro AS DataCurs, " + vbCrLf +
        "       0 AS SporMat, 0 AS SporMan, 0 AS SporUti, 0 AS SporTra, 1 AS Cantitate, 'Buc' AS UM, " + vbCrLf +
        "       Null AS codPretInitial, Null AS codRecapitulatie, False AS Reprezentativ, " + vbCrLf +
        "       False AS ReadOnly, 0 AS CheltDirMaterial, 0 AS CheltDirManopera, 0 AS CheltDirUtilaj, " + vbCrLf +
        "       0 AS CheltDirTransport, 0 AS ValoareRecapitulatie, 0 AS MaterialBeneficiar, 0 AS Valoare," + vbCrLf +
        "       0 AS ValoareActuala, 0 AS ValoareEstimata, 0 AS ValoareCalculata, 0 AS GreutateMateriale, " + vbCrLf +
        "       0 AS OreManopera, False AS CorpDevizSalvat, 'Black' AS CuloareAfisata, False AS Expanded, " + vbCrLf +
        "       'lei' AS Moneda, 0 AS codSubContractant, SituatiiPlata.Pozitie, SituatiiPlata.TipColectie, " + vbCrLf +
        "       0 AS codDictionar, 0 AS ValoareEstimataMaterial, 0 AS ValoareEstimataManopera, " + vbCrLf +
        "       0 AS ValoareEstimataUtilaj, 0 AS ValoareEstimataTransport, 0 AS SporMaterialArticol, " + vbCrLf +
        "       0 AS SporManoperaArticol, 0 AS SporUtilajArticol, 0 AS SporTransportArticol, " + vbCrLf +
        "       0 AS IndexMaterialArticol, 0 AS IndexManoperaArticol, 0 AS IndexUtilajArticol, 0 AS IndexTransportArticol" + vbCrLf +
        "    FROM " & _PrfLkTbMainInv & "SituatiiPlata AS SituatiiPlata"
        ' Unlike the other levels, this row sets CorpDevizSalvat to False rather than Null and
        ' always uses 'lei' for Moneda. It also fills codSubContractant and the per-article
        ' estimate, Spor and Index columns with 0. Pozitie comes straight from SituatiiPlata, and
        ' SporMat, SporMan and SporUti are 0 instead of copied from the source.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Deviz detail rows are written after the Structura estimate rows, so every codStructura
        ' written here already has its Structura row from the Devize Folder step.
        If RaporteazaProgres("Import Devize Fisier...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The Deviz row keeps the old codDeviz and also the new Structura key built with
        ' 3*IncrementStructura. That key must match the estimate row inserted in the Devize Folder
        ' step.
        _sqls =
        "  INSERT INTO Deviz" + vbCrLf +
        "   SELECT Devize.codDeviz, " + vbCrLf +
        "       Devize.codDeviz-5e7+3*" & IncrementStructura & " AS codStructura, " + vbCrLf +
        "       Devize.Denumire, Devize.Data," + vbCrLf +
        "       Devize.CodRecapitulatie, Devize.Reprezentativ, Devize.Valoare, Devize.SporMat," + vbCrLf +
        "       Devize.SporMan, Devize.SporUti, 0 AS SporTra, Devize.ReadOnly, Devize.ValoareActuala, Devize.SimbolDeviz AS Pozitie," + vbCrLf +
        "       Devize.CursEuro, Devize.DataCurs, Devize.UM, Devize.Cantitate, Devize.dataInceput, Devize.dataSfarsit," + vbCrLf +
        "       Devize.Moneda, Devize.ValoareEstimata, Devize.ValoareCalculata, Devize.MaterialBeneficiar, Devize.DataCalcul," + vbCrLf +
        "       Devize.codPretInitial," + vbCrLf +
        "       'Red' AS CuloareAfisata, Devize.CorpDevizSalvat, Devize.Simbol as Simbol, 0 as TipColectie" + vbCrLf +
        "       , 0 AS codDictionar " + vbCrLf +
        "   FROM " & _PrfLkTbMainInv & "Devize AS Devize"
        ' Unlike the Structura row for the same estimate, which starts its sums at zero, this row
        ' carries over the estimate's own Valoare, ValoareActuala, ValoareEstimata,
        ' ValoareCalculata, MaterialBeneficiar, DataCalcul and CorpDevizSalvat. TipColectie is set
        ' to 0 here, even though the Structura row copies it from Devize.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Decont detail rows come last, after the payment statement Structura rows whose
        ' 4*IncrementStructura keys they repeat.
        If RaporteazaProgres("Import Devize Fisier...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The Decont row keeps the old codDecont next to the Structura key built with
        ' 4*IncrementStructura. That key must match the payment statement row inserted in the
        ' Decont Folder step.
        _sqls =
        "  INSERT INTO Decont" + vbCrLf +
        "   SELECT SituatiiPlata.codDecont, " + vbCrLf +
        "       SituatiiPlata.codDecont-5e7+4*" & IncrementStructura & " AS codStructura, " + vbCrLf +
        "       SituatiiPlata.Denumire, SituatiiPlata.Data," + vbCrLf +
        "       SituatiiPlata.TipDecont, SituatiiPlata.Valoare, " + vbCrLf +
        "       SituatiiPlata.CursEuro, SituatiiPlata.DataCursEuro AS DataCurs, " + vbCrLf +
        "       SituatiiPlata.Pozitie, " + vbCrLf +
        "       SituatiiPlata.SalariuMediu, SituatiiPlata.DataSalariuMediu, " + vbCrLf +
        "       SituatiiPlata.PretEnergie, SituatiiPlata.DataPretEnergie AS DataEnergie, " + vbCrLf +
        "       SituatiiPlata.PretCombustibil AS PretCarburant, SituatiiPlata.DataPretCombustibil AS DataPretCarburant, " + vbCrLf +
        "       SituatiiPlata.ProcEnergieElectrica AS ProcentEnergieElectrica, SituatiiPlata.ProcTransport AS ProcentTransport, " + vbCrLf +
        "       IndiceTotal.Data AS DataIndiceTotal, IndiceTotal.Valoare AS ValoareIndiceTotal, " + vbCrLf +
        "       IndiceTotal.ValoareEnergie AS ValoareIndiceTotalEnergie, IndiceTotal.ValoareCarburant AS ValoareIndiceTotalCarburant" + vbCrLf +
        "   FROM  (" & _PrfLkTbMainInv & "SituatiiPlata AS SituatiiPlata LEFT JOIN " + vbCrLf +
        "           " & _PrfLkTbMainInv & "LinkDecontIndiceTotal AS LinkDecontIndiceTotal " + vbCrLf +
        "               ON SituatiiPlata.codDecont = LinkDecontIndiceTotal.codDecont" + vbCrLf +
        "         ) LEFT JOIN " & _PrfLkTbMainInv & "IndiceTotal AS IndiceTotal " + vbCrLf +
        "           ON LinkDecontIndiceTotal.codIndiceTotal = IndiceTotal.codIndiceTotal"
        ' Both joins are LEFT JOINs, so every payment statement is copied. A statement with no
        ' LinkDecontIndiceTotal row, or whose link names no IndiceTotal row, gets Null in the four
        ' index columns. A statement with two link rows gives two Decont rows that share the same
        ' codDecont and codStructura.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' This is reached only when no progress report came back cancelled, so every Structura,
        ' partner, Deviz and Decont step has run by this point.
        Return tipRaportareProgres.Continuare
    End Function

#End Region

End Class
