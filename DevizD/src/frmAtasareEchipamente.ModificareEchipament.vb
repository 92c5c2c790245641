' Manages the equipment rows attached to one structure node in this form: adding a newly created
' equipment, attaching or replacing a price, editing the current row, picking a price from stored
' offers, and showing the totals. Each editing method follows the same path: it opens
' WizAdaugModifResurse or frmFindAdd as a dialog, reads the partner or price rows it needs from
' the database, writes the result into the bound typed table _dtEchipamenteAtasate, and sets
' SalvareEnabled. A price in any currency other than lei is converted with cursEuroParinte, the
' exchange rate stored on the parent structure. SeteazaSumare rebuilds the table's computed
' columns around an exchange rate and sums them into the summary boxes, and FormateazaSumare sets
' the number format of those boxes. Option Compare Text makes the VB string tests such as Moneda =
' "lei" ignore case.
Option Compare Text
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class frmAtasareEchipamente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets the exchange rate in two lookups: first the codParinte of _codStructura, then the
    ''' cursEuro of that parent row. MAX over a single key still returns exactly one row, holding
    ''' NULL when the parent is not found.
    ''' </summary>
    Private Function cursEuroParinte() As Decimal
        Dim codParent As Long = utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & _codStructura)
        Return Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(cursEuro) FROM Structura WHERE codStructura=" & codParent))
    End Function

    ''' <summary>
    ''' Adds an equipment that was just created in the wizard. It loads one stored price row for
    ''' that equipment, joined with the equipment and its partner, and appends it as a new attached
    ''' row. It then writes the matching database row and resets the wizard fields so the wizard can
    ''' be used again.
    ''' </summary>
    Public Sub addEchipamentNouRe(ByRef frmAddEchip As WizAdaugModifResurse)
        Dim codResursa As Long = frmAddEchip.codResursa
        Dim SqlGetPret As String = "SELECT TOP 1 codPretEchipament FROM PretEchipament WHERE codEchipament=" & codResursa.ToString
        Dim cnA As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim codPretResursa As Long = utilDB.executeScalar(SqlGetPret, cnA)
        ' The new row's position is one past the current row count. For example, 3 rows give
        ' position 4. Rows.Count also counts rows that are marked deleted but not yet accepted.
        Dim PozitieEchip As Integer = _dtEchipamenteAtasate.Rows.Count
        PozitieEchip = PozitieEchip + 1
        ' The INNER JOINs require the equipment to have a partner and the price to exist. If
        ' either is missing, no row comes back and the If below adds nothing.
        Dim SqlGetEchip As String = "SELECT PE.codEchipament, E.Simbol, E.Denumire, E.UM, " & vbCrLf & _
                                    "   PE.Pret, PE.Moneda, PE.Data AS DataPret, " & vbCrLf & _
                                    "   P.codPartener, " & vbCrLf & _
                                    "   P.Denumire AS DenumirePartener " & vbCrLf & _
                                    "FROM Echipamente E INNER JOIN" & vbCrLf & _
                                    "   Parteneri P ON E.codPartener = P.codPartener INNER JOIN" & vbCrLf & _
                                    "   PretEchipament PE ON PE.codEchipament = E.codEchipament " & vbCrLf & _
                                    " WHERE PE.codPretEchipament = " & codPretResursa.ToString
        Dim dtEchip As New DataTable
        Dim daEchip As New SqlDataAdapter(SqlGetEchip, utilDB.dataBaseConnectionString)
        daEchip.Fill(dtEchip)


        ' The parent rate is read before the row check, so it is fetched even when nothing is
        ' added.
        Dim cursCodParent As Decimal = cursEuroParinte()
        If dtEchip.Rows.Count > 0 Then
            Dim drEchip As DataRow = dtEchip.Rows(0)
            ' _externalCode stays true while the row is added and the database is written. The
            ' Finally block clears it, so an exception cannot leave it set.
            _externalCode = True
            'CREAREA RESURSEI S-A ÎNCHEIAT CU SUCCES, DACĂ PREȚUL ESTE ÎN EURO SE VA CONVERTI, ÎN CAZ CONTRAR SE VA FOLOSI CEL ACEIAȘI!
            Try
                Dim PretReal As Decimal = 0
                ' Only "lei" (any case, because of Option Compare Text) keeps the price as it is.
                ' Every other currency is multiplied by the parent rate. For example, 100 euro at
                ' a rate of 4.95 gives 495.
                If drEchip("Moneda").ToString = "lei" Then
                    PretReal = Optim.getDecimalValue(drEchip("Pret"))
                Else
                    PretReal = cursCodParent * Optim.getDecimalValue(drEchip("Pret"))
                End If


                ' The editor type decides which column gets the wizard quantity. An Oferta editor
                ' stores it in the later quantity argument and puts 0 in Cantitate; other editors
                ' do the reverse. CLng rounds the quantity to a whole number. The last argument is
                ' quantity × PretReal, so it is 0 in Oferta mode. For example, 3 × 495 gives 1485.
                Dim drRow As _
    dsEchipamente.EchipamenteAtasateRow = _
    _dtEchipamenteAtasate.AddEchipamenteAtasateRow( _
               _coduriListeDeschise, _
               drEchip("codEchipament"), _
               PozitieEchip, _
               drEchip("Simbol").ToString, _
               drEchip("Denumire").ToString, _
               CLng(IIf(_tipEditor = enum_TipEditor.Oferta, 0, frmAddEchip.Cantitate)), _
               0, 0, 0, 0, 0, _
               CLng(IIf(_tipEditor = enum_TipEditor.Oferta, frmAddEchip.Cantitate, 0)), _
               0, _
               drEchip("UM").ToString, _
               drEchip("Pret"), _
                drEchip("Moneda").ToString, _
               drEchip("DataPret"), _
               drEchip("codPartener"), _
                drEchip("DenumirePartener").ToString, _
                0, "lei", 0, "lei", "", False, 0, _
               Optim.getLongValue(IIf(_tipEditor = enum_TipEditor.Oferta, 0, frmAddEchip.Cantitate)) * PretReal)


                ' DenumireFisa is only filled when the table has that column, so a table without
                ' it does not throw.
                If _dtEchipamenteAtasate.Columns.Contains("DenumireFisa") Then
                    drRow("DenumireFisa") = frmAddEchip.cboFisaTehnica.Text
                End If

                Dim tableName As String = "Echipament"
                ' A non-zero _codDecont sends the insert to the EchipamentDecont table instead of
                ' Echipament.
                If _codDecont <> 0 Then tableName = "EchipamentDecont"

                Dim codEchipament As Long = drRow.codEchipament

                Dim dtEchipament As New DataTable
                ' The insert uses the same price, date, currency and partner values as the grid
                ' row, so the stored row and the grid row match.
                Dim sqlAddEchipament As String = getSqlsAddEchipament(tableName, drEchip("codEchipament").ToString, _codStructura, _codDecont, PozitieEchip, drEchip("Pret"), drEchip("DataPret"), drEchip("Moneda").ToString, drEchip("DenumirePartener").ToString)
                utilDB.executeNonQuery(sqlAddEchipament)
                ' --- golire controale
                frmAddEchip.codResursa = -1
                frmAddEchip.txtDenEchip.Text = ""
                frmAddEchip.txtConsum.Text = "1"
                frmAddEchip.txtPretEchip.Text = "1"
                frmAddEchip.txtPretEchipManPeOra.Text = ""
                frmAddEchip.txtPretEchip1.Text = "1"
                frmAddEchip.txtAlteCheltPeOra.Text = ""
                frmAddEchip.txtEchipAlteCheltPeOra.Text = ""

                ' Saving is enabled only after both the row and the insert have completed without
                ' an exception.
                SalvareEnabled = True
            Finally
                _externalCode = False
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Attaches a new price to the equipment in the current grid row. If the wizard's
    ''' chkAdaugInReteta box is not checked, the table is not changed and saving is not enabled. If
    ''' it is checked, the user chooses between overwriting the current row's price and adding a
    ''' second row with the new price.
    ''' </summary>
    Private Sub adaugaPretEchipamentNou()
        If dgvEchipamenteAtasate.CurrentRow Is Nothing Then Exit Sub
        Dim codResursa As Long = dgvEchipamenteAtasate.CurrentRow.Cells(dgvtbc_codEchipament.Name).Value
        Dim frmAddPretNou As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addPretEchipamentListAtasata, _
                                                      "Adaugare pret echipament", codResursa)
        If frmAddPretNou.ShowDialog = Windows.Forms.DialogResult.OK Then
            If frmAddPretNou.chkAdaugInReteta.Checked Then
                ' Yes overwrites the selected row. No keeps that row and appends a copy carrying
                ' the new price.
                If MessageBox.Show("Doriti sa va inlocuiesc pretul vechi atasat? In caz contrar pretul nou " & _
                              " va fi atasat langa cel vechi.", "Confirmare", MessageBoxButtons.YesNo, _
                              MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Dim drEchipatasat As dsEchipamente.EchipamenteAtasateRow = _
                                            dgvEchipamenteAtasate.CurrentRow.DataBoundItem.Row
                    ' BeginEdit holds back change events and constraint checks until EndEdit, so
                    ' the grid sees all the new price fields in one step.
                    drEchipatasat.BeginEdit()
                    Dim SqlGetDenPart As String = "SELECT Denumire FROM Parteneri WHERE codPartener=" & _
                                                      frmAddPretNou.codPartenerEchipament
                    Dim cnB As New SqlConnection(dataBaseConnectionString)
                    ' The wizard returns only the partner code, so the partner name is looked up
                    ' separately for the DenumirePartener column.
                    Dim DenPartener As String = utilDB.executeScalar(SqlGetDenPart, cnB)
                    drEchipatasat.Pret = frmAddPretNou.PretEchipament
                    drEchipatasat.Moneda = frmAddPretNou.MonedaEchipament
                    drEchipatasat.DataPret = frmAddPretNou.DataPretEchipament
                    drEchipatasat.codPartener = frmAddPretNou.codPartenerEchipament
                    drEchipatasat.DenumirePartener = DenPartener
                    ' In this replace branch, Cantitate is overwritten with the wizard quantity
                    ' whatever the editor type. The append branch below instead splits it by
                    ' Oferta.
                    drEchipatasat.Cantitate = frmAddPretNou.Cantitate
                    drEchipatasat.EndEdit()
                Else
                    ' The appended price row also goes one past the current row count, the same as
                    ' in addEchipamentNouRe.
                    Dim PozitieEchipPretInit As Integer = _dtEchipamenteAtasate.Rows.Count
                    PozitieEchipPretInit = PozitieEchipPretInit + 1
                    Dim drEchipAAsoc As dsEchipamente.EchipamenteAtasateRow = _
                        dgvEchipamenteAtasate.CurrentRow.DataBoundItem.Row
                    Dim SqlGetDenPart As String = "SELECT Denumire FROM Parteneri WHERE codPartener=" & _
                                                      frmAddPretNou.codPartenerEchipament
                    Dim cnC As New SqlConnection(utilDB.dataBaseConnectionString)
                    Dim DenPartener As String = utilDB.executeScalar(SqlGetDenPart, cnC)
                    Dim PretRealNou As Decimal = Optim.getDecimalValue(frmAddPretNou.PretEchipament)
                    ' The line total uses the lei value: a non-lei price is multiplied by the
                    ' parent rate. For example, 20 euro at a rate of 5 gives 100 per unit.
                    If frmAddPretNou.MonedaEchipament.ToString <> "lei" Then PretRealNou = cursEuroParinte() * PretRealNou
                    ' The copy keeps the original row's symbol, name, unit, parts, transport and
                    ' footnote values. Only the price, currency, date, partner and quantities come
                    ' from the wizard.
                    _dtEchipamenteAtasate.AddEchipamenteAtasateRow(_codStructura, drEchipAAsoc("codEchipament"), _
                                                        PozitieEchipPretInit, _
                                                        drEchipAAsoc("Simbol").ToString, _
                                                        drEchipAAsoc("Denumire").ToString, _
                                                        CLng(IIf(_tipEditor = enum_TipEditor.Oferta, 0, frmAddPretNou.Cantitate)), _
                                                        0, 0, 0, 0, 0, _
                                                        CLng(IIf(_tipEditor = enum_TipEditor.Oferta, frmAddPretNou.Cantitate, 0)), _
                                                        0, _
                                                        drEchipAAsoc("UM").ToString, _
                                                        frmAddPretNou.PretEchipament, frmAddPretNou.MonedaEchipament, _
                                                        frmAddPretNou.DataPretEchipament, frmAddPretNou.codPartenerEchipament, _
                                                        DenPartener, drEchipAAsoc("Piese"), _
                                                        drEchipAAsoc("TipValoarePiese").ToString, _
                                                        drEchipAAsoc("Transport"), _
                                                        drEchipAAsoc("TipValoareTransport").ToString, _
                                                        drEchipAAsoc("NotaSubsol").ToString, False, 0, _
                                                        CLng(IIf(_tipEditor = enum_TipEditor.Oferta, 0, frmAddPretNou.Cantitate)) * PretRealNou)
                End If
                SalvareEnabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edits the current row. It first makes sure the _Echipament cache holds the database row for
    ''' this structure and equipment, then opens the wizard in modify mode with the attached table.
    ''' On OK, the wizard's control values are copied back into the bound row.
    ''' </summary>
    Private Sub modificareEchipament()


        If dgvEchipamenteAtasate.CurrentRow Is Nothing Then Exit Sub
        Dim codEchipament As Long = dgvEchipamenteAtasate.CurrentRow.Cells(dgvtbc_codEchipament.Name).Value
        Dim Pozitie As Long = dgvEchipamenteAtasate.CurrentRow.Cells(dgvtbc_Pozitie.Name).Value
        ' Select returns an empty array when no cached row matches, and an empty array has an
        ' upper bound of -1. In that case the row is fetched, so repeated edits of the same
        ' equipment do not query the database again.
        If _Echipament.Select("codStructura=" & _codStructura & " AND codEchipament=" & codEchipament).GetUpperBound(0) = -1 Then
            Dim SqlGetEchipZ As String = "SELECT * FROM Echipament WHERE codStructura=" & _codStructura & " AND codEchipament=" & codEchipament

            Dim daEchipZ As New SqlDataAdapter(SqlGetEchipZ, utilDB.dataBaseConnectionString)
            daEchipZ.Fill(_Echipament)
        End If
        Dim frmModifEchipamenteAtasate As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifechipamentListaEchipaTAsata, _codStructura, codEchipament, Pozitie, _dtEchipamenteAtasate)
        If frmModifEchipamenteAtasate.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The row is taken from the grid's current row after the dialog closes, so it must
            ' still be the same row that was selected before the dialog opened.
            Dim drEchipZ As dsEchipamente.EchipamenteAtasateRow = _
                dgvEchipamenteAtasate.CurrentRow.DataBoundItem.Row
            drEchipZ.BeginEdit()
            drEchipZ.Simbol = frmModifEchipamenteAtasate.txtSimbolEchipament.Text
            drEchipZ.Denumire = frmModifEchipamenteAtasate.txtDenEchip.Text
            drEchipZ.UM = frmModifEchipamenteAtasate.cboUMechip.Text
            ' Symbol, name, unit, price, partner, currency and date are copied. Quantities and the
            ' parts and transport values are left as they were.
            drEchipZ.Pret = Optim.getDecimalValue(frmModifEchipamenteAtasate.txtPretEchip.Text, 1)
            drEchipZ.codPartener = Optim.getLongValue(frmModifEchipamenteAtasate.cboFurnizor.SelectedValue)
            drEchipZ.DenumirePartener = frmModifEchipamenteAtasate.cboFurnizor.Text
            drEchipZ.Moneda = frmModifEchipamenteAtasate.cboMonedaEchip.Text
            drEchipZ.DataPret = Optim.getDateValue(frmModifEchipamenteAtasate.dtpDataEchip.Value)

            drEchipZ.EndEdit()
            SalvareEnabled = True
        End If
    End Sub

    Private Sub verificaPreturiExacte()

    End Sub

    ''' <summary>
    ''' Opens the wizard in price-modify mode, passing the current row's structure, equipment,
    ''' position and the attached table. On OK, it calls verificaPreturiExacte. This method itself
    ''' does not change the row or enable saving.
    ''' </summary>
    Private Sub modificarePretEchipament()


        If dgvEchipamenteAtasate.CurrentRow Is Nothing Then Exit Sub
        Dim drEchipAtasat As dsEchipamente.EchipamenteAtasateRow = _
                dgvEchipamenteAtasate.CurrentRow.DataBoundItem.Row
        Dim frmModifEchip As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifPretEchipamListaAtasata, _
                                                      drEchipAtasat.codStructura, _
                                                      drEchipAtasat.codEchipament, _
                                                      drEchipAtasat.Pozitie, _
                                                      _dtEchipamenteAtasate)
        If frmModifEchip.ShowDialog() = Windows.Forms.DialogResult.OK Then
            verificaPreturiExacte()
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick one of the stored offers for the current row's equipment through
    ''' frmFindAdd. It then copies that offer's price, currency, date and partner into the row.
    ''' </summary>
    Private Sub consultareOfertaEchipament()

        If dgvEchipamenteAtasate.CurrentRow Is Nothing Then Exit Sub
        Dim drEchipAtasat As dsEchipamente.EchipamenteAtasateRow = _
            dgvEchipamenteAtasate.CurrentRow.DataBoundItem.Row
        Dim findAddEchipamente As New frmFindAdd( _
            frmFindAdd.enum_SursaFindAdd.consultarePreturiEchipAtasat, _
            drEchipAtasat.codEchipament, "", "Oferte echipament", "Alegeti un pret")
        If findAddEchipamente.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The partner is found through a subquery on the equipment's own codPartener, so the
            ' partner written to the row is the equipment's partner, selected by the chosen
            ' codPretEchipament.
            Dim SqlGetPreturi As String = "SELECT Parteneri.codPartener, Denumire , Pret, Moneda, Data" & vbCrLf & _
                                          "FROM PretEchipament INNER JOIN Parteneri ON (SELECT codPartener FROM Echipamente WHERE Echipamente.codEchipament = PretEchipament.codEchipament) = Parteneri.codPartener " & vbCrLf & _
                                          "WHERE codPretEchipament = " & findAddEchipamente.CodPretResursa

            Dim dtPret As New DataTable
            Dim daPret As New SqlDataAdapter(SqlGetPreturi, utilDB.dataBaseConnectionString)
            daPret.Fill(dtPret)
            If dtPret.Rows.Count > 0 Then
                Dim drPret As DataRow = dtPret.Rows(0)
                drEchipAtasat.BeginEdit()
                drEchipAtasat.Pret = drPret("Pret")
                drEchipAtasat.Moneda = drPret("Moneda").ToString
                drEchipAtasat.DataPret = drPret("Data")
                drEchipAtasat.codPartener = drPret("codPartener")
                drEchipAtasat.DenumirePartener = drPret("Denumire").ToString
                drEchipAtasat.EndEdit()
            End If
            ' Saving is enabled after OK even when the chosen price id returned no row and the row
            ' was left unchanged.
            SalvareEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the toolbar buttons and the menu items for Copy and Cut in the same enabled state.
    ''' </summary>
    Private Sub setEnabledCutCopy(ByVal valoare As Boolean)
        tsb___Copy.Enabled = valoare
        tsmiCopy.Enabled = valoare
        tsb___Cut.Enabled = valoare
        tsmiCut.Enabled = valoare
    End Sub

    ''' <summary>
    ''' Works out the exchange rate for the current node, writes it into the expression columns of
    ''' _dtEchipamenteAtasate, sums those columns and fills the summary boxes. The rate is written
    ''' into the expression text itself, so the expressions have to be rebuilt whenever the rate
    ''' changes.
    ''' </summary>
    Private Sub SeteazaSumare(ByVal Calculare As Boolean)

        ' The rate starts at 1. Any exception during the lookup is caught and ignored, so the
        ' totals are still computed with the rate reached so far.
        Dim CursEuro As Decimal = 1
        Try
            Dim NivelObiect As Long = utilDB.executeScalar("SELECT nivel FROM Structura WHERE codStructura=" & _codStructura)
            ' Select Case True runs the first case whose condition is true. An Investitie node
            ' takes the highest rate among the ListaEchipamente grandchildren (children of its
            ' children). Levels between Investitie and StructuraMax take the highest rate among
            ' their direct ListaEchipamente children. Any other level uses its own cursEuro.
            Select Case True
                Case NivelObiect = enum_NivelStructuri.Investitie
                    Dim SqlCursEuro As String = "SELECT     MAX(Structura.CursEuro)" & vbCrLf & _
            "FROM         Structura INNER JOIN" & vbCrLf & _
            "                      Structura AS StructuraObiect ON Structura.codParinte = StructuraObiect.codStructura" & vbCrLf & _
            "WHERE     (StructuraObiect.codParinte = " & _codStructura & " AND Structura.Nivel = " & enum_NivelStructuri.ListaEchipamente & ")"
                    CursEuro = Optim.getDecimalValue(utilDB.executeScalar(SqlCursEuro), 1)
                Case NivelObiect > enum_NivelStructuri.Investitie And NivelObiect < enum_NivelStructuri.StructuraMax
                    CursEuro = Optim.getDecimalValue(utilDB.executeScalar("SELECT     MAX(CursEuro) FROM         Structura WHERE     (codParinte = " & _codStructura & ") AND Nivel = " & enum_NivelStructuri.ListaEchipamente), 1)
                Case Else
                    CursEuro = Optim.getDecimalValue(utilDB.executeScalar("SELECT cursEuro FROM Structura WHERE codStructura=" & _codStructura), 1)
            End Select

        Catch ex As Exception

        End Try

        Dim TotalPret As Decimal = 0, ValoareEuroPret As Decimal = 0, _
            ValoarePiese As Decimal = 0, ValoarePieseEuro As Decimal = 0, ProcPiese As Decimal = 0, _
            ValoareTransp As Decimal = 0, ValoareTranspEuro As Decimal = 0, ProcTransp As Decimal = 0, _
            TotalValoare As Decimal = 0, TotalValoareEuro As Decimal = 0

        ' In an Oferta editor, each of the four quantity columns (Ofertat, Renuntat, Realizat and
        ' Adaugat, the last feeding the Suplimentat columns) gets direct, transport, parts and
        ' total expressions. The direct value is quantity × Pret, multiplied by the rate unless
        ' Moneda is lei. For example, 2 × 100 euro at a rate of 5 gives 1000.
        If _tipEditor = enum_TipEditor.Oferta Then
            _dtEchipamenteAtasate.Total_Direct_ExpresieColumn.Expression = _
                "       Ofertat*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(CursEuro) & ")"
            _dtEchipamenteAtasate.Renuntat_Direct_ExpresieColumn.Expression = _
                "   Renuntat*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(CursEuro) & ")"
            _dtEchipamenteAtasate.Realizat_Direct_ExpresieColumn.Expression = _
                "   Realizat*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(CursEuro) & ")"
            _dtEchipamenteAtasate.Suplimentat_Direct_ExpresieColumn.Expression = _
                " Adaugat*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(CursEuro) & ")"

            ' If TipValoareTransport is '%', transport is a percentage of the direct value.
            ' Otherwise it is a per-unit amount × quantity, multiplied by the rate when it is
            ' 'euro'. For example, 10% of 1000 gives 100, and 10 euro × 2 at a rate of 5 also
            ' gives 100.
            _dtEchipamenteAtasate.Total_Transport_ExpresieColumn.Expression = _
                "      IIF(TipValoareTransport='%',       Total_Direct_Expresie*Transport/100, Ofertat*Transport *IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Total_Piese_ExpresieColumn.Expression = _
                "          IIF(TipValoarePiese    ='%',       Total_Direct_Expresie*Piese    /100, Ofertat*Piese     *IIF(TipValoarePiese=    'euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Renuntat_Transport_ExpresieColumn.Expression = _
                "   IIF(TipValoareTransport='%',    Renuntat_Direct_Expresie*Transport/100, Renuntat*Transport*IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Renuntat_Piese_ExpresieColumn.Expression = _
                "       IIF(TipValoarePiese    ='%',    Renuntat_Direct_Expresie*Piese    /100, Renuntat*Piese    *IIF(TipValoarePiese    ='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Realizat_Transport_ExpresieColumn.Expression = _
                "   IIF(TipValoareTransport='%',    Realizat_Direct_Expresie*Transport/100, Realizat*Transport*IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Realizat_Piese_ExpresieColumn.Expression = _
                "       IIF(TipValoarePiese    ='%',    Realizat_Direct_Expresie*Piese    /100, Realizat*Piese    *IIF(TipValoarePiese    ='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Suplimentat_Transport_ExpresieColumn.Expression = _
            "IIF(TipValoareTransport='%', Suplimentat_Direct_Expresie*Transport/100, Adaugat*Transport *IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Suplimentat_Piese_ExpresieColumn.Expression = _
                "    IIF(TipValoarePiese    ='%', Suplimentat_Direct_Expresie*Piese    /100, Adaugat*Piese     *IIF(TipValoarePiese    ='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"

            ' Each total is the sum of its direct, transport and parts columns for the same
            ' quantity kind.
            _dtEchipamenteAtasate.Total_Valoare_ExpresieColumn.Expression = _
                "      Total_Direct_Expresie       + Total_Transport_Expresie       + Total_Piese_Expresie      "
            _dtEchipamenteAtasate.Renuntat_Valoare_ExpresieColumn.Expression = _
                "   Renuntat_Direct_Expresie    + Renuntat_Transport_Expresie    + Renuntat_Piese_Expresie   "
            _dtEchipamenteAtasate.Realizat_Valoare_ExpresieColumn.Expression = _
                "   Realizat_Direct_Expresie    + Realizat_Transport_Expresie    + Realizat_Piese_Expresie   "
            _dtEchipamenteAtasate.Suplimentat_Valoare_ExpresieColumn.Expression = _
                "Suplimentat_Direct_Expresie + Suplimentat_Transport_Expresie + Suplimentat_Piese_Expresie"

            ' In Oferta mode the display variables hold other totals: TotalPret holds the
            ' Suplimentat total, ValoarePiese the Renuntat total, ValoareTransp the Realizat total
            ' and TotalValoare the Ofertat total. The percentage boxes stay at 0.
            TotalPret = _
                Optim.getDecimalValue( _
                    _dtEchipamenteAtasate.Compute( _
                        "       SUM(Suplimentat_Valoare_Expresie)", ""))
            ' Each euro figure is the lei figure divided by the rate, skipped when the rate is 0.
            ' For example, 1000 / 5 gives 200.
            If CursEuro <> 0 Then ValoareEuroPret = TotalPret / CursEuro

            ' RENUNTAT
            ValoarePiese = Optim.getDecimalValue( _
                _dtEchipamenteAtasate.Compute( _
                    "    SUM(Renuntat_Valoare_Expresie   )", ""))
            If CursEuro <> 0 Then ValoarePieseEuro = ValoarePiese / CursEuro

            ' REALIZAT
            ValoareTransp = Optim.getDecimalValue( _
                _dtEchipamenteAtasate.Compute( _
                    "SUM(Realizat_Valoare_Expresie   )", ""))
            If CursEuro <> 0 Then ValoareTranspEuro = ValoareTransp / CursEuro

            TotalValoare = _
                Optim.getDecimalValue( _
                    _dtEchipamenteAtasate.Compute( _
                        "  SUM(Total_Valoare_Expresie      )", ""))
            If CursEuro <> 0 Then TotalValoareEuro = TotalValoare / CursEuro
        Else
            ' In every other editor, only Cantitate drives the expressions. The total wraps each
            ' part in ISNULL, so a missing part counts as 0.
            _dtEchipamenteAtasate.Total_Direct_ExpresieColumn.Expression = _
                "Cantitate*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(CursEuro) & ")"
            _dtEchipamenteAtasate.Total_Transport_ExpresieColumn.Expression = _
                "IIF(TipValoareTransport='%', Total_Direct_Expresie*Transport/100, Cantitate*Transport*IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Total_Piese_ExpresieColumn.Expression = _
                "    IIF(TipValoarePiese    ='%', Total_Direct_Expresie*Piese    /100, Cantitate*Piese    *IIF(TipValoarePiese    ='euro', " & utilDB.VirgulaInPunctDec(CursEuro) & ", 1))"
            _dtEchipamenteAtasate.Total_Valoare_ExpresieColumn.Expression = _
                "ISNULL(Total_Direct_Expresie,0) + ISNULL(Total_Transport_Expresie,0) + ISNULL(Total_Piese_Expresie,0)"
            ' Here TotalValoare holds only the direct sum, while TotalPret below holds the full
            ' value. The parts and transport percentages are therefore relative to the direct
            ' value. For example, parts of 50 on a direct value of 1000 give 5%.
            TotalValoare = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Total_Direct_Expresie)", ""))
            ValoarePiese = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Total_Piese_Expresie)", ""))
            If TotalValoare <> 0 Then
                ProcPiese = ValoarePiese / TotalValoare * 100
            End If

            ValoareTransp = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Total_Transport_Expresie)", ""))
            If TotalValoare <> 0 Then
                ProcTransp = ValoareTransp / TotalValoare * 100
            End If

            TotalPret = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Total_Valoare_Expresie)", ""))
            ' A zero rate sets all four euro values to 0 instead of dividing.
            If CursEuro <> 0 Then
                TotalValoareEuro = TotalValoare / CursEuro
                ValoarePieseEuro = ValoarePiese / CursEuro
                ValoareTranspEuro = ValoareTransp / CursEuro
                ValoareEuroPret = TotalPret / CursEuro

            Else
                TotalValoareEuro = 0
                ValoarePieseEuro = 0
                ValoareTranspEuro = 0
                ValoareEuroPret = 0
            End If

        End If

        ' AFISARE
        txtPretLei.Valoare = TotalPret
        txtPretEuro.Valoare = ValoareEuroPret

        txtPieseLei.Valoare = ValoarePiese
        txtPieseEuro.Valoare = ValoarePieseEuro
        txtPieseProc.Valoare = ProcPiese

        txtTransportLei.Valoare = ValoareTransp
        txtTransportEuro.Valoare = ValoareTranspEuro
        txtTransportProc.Valoare = ProcTransp

        txtValoareLei.Valoare = TotalValoare
        txtValoareEuro.Valoare = TotalValoareEuro

        ' The rate box shows the rate actually used in the expressions, which is 1 when the lookup
        ' failed or threw.
        txtCursEuro.Valoare = CursEuro

    End Sub
    ''' <summary>
    ''' Builds one number format and applies it to ten summary boxes; the rate box keeps its own
    ''' format. The format is "#," followed by numarZecimale '#' characters and "0." followed by
    ''' numarZecimale zeros. For example, 2 gives "#,##0.00", and 0 gives "#,0.". A comma between
    ''' digit placeholders turns on group separators.
    ''' </summary>
    Private Sub FormateazaSumare(ByVal numarZecimale As Integer)
        Dim formateare As String = "#,"

        Dim zecimale As String = "0."
        For i As Integer = 1 To numarZecimale
            formateare = formateare & "#"
            zecimale = zecimale & "0"
        Next
        formateare = formateare & zecimale
        txtPieseEuro.NumberFormat = formateare
        txtPieseLei.NumberFormat = formateare
        txtPieseProc.NumberFormat = formateare

        txtPretEuro.NumberFormat = formateare
        txtPretLei.NumberFormat = formateare

        txtTransportEuro.NumberFormat = formateare
        txtTransportLei.NumberFormat = formateare
        txtTransportProc.NumberFormat = formateare

        txtValoareLei.NumberFormat = formateare
        txtValoareEuro.NumberFormat = formateare

    End Sub

End Class
