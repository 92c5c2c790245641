' Saves machinery (Utilaj) records and their prices from the wizard form, either through the
' addPretUtilaj and addUtilaj stored procedures or through SQL statements built in code. Each
' adding or modifying routine first runs the shared currency, price and date checks on its own set
' of controls: the "1"-suffixed controls for prices, and the unsuffixed ones for a new machine. It
' then writes and closes the form with OK. Modifying a price either runs a plain UPDATE or, inside
' one transaction, converts the price to lei, derives a base Pret449 from CAEN index factors and
' rebuilds every indexed price row. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Inserts a new price row for the machine held in _codResursa by calling the addPretUtilaj
    ''' stored procedure.
    ''' </summary>
    Private Sub adaugaPretUtilaj()
        frmWinDocBase.frmCronometru_startCronometrare()
        'Salvare pret utilaj

        'verific daca moneda si pretul sunt corecte
        If Not verificaMonedaPretUtilaj(cboMonedaUti1) Then Exit Sub
        ' Each check returns False when its control is invalid, and the routine then leaves
        ' without writing anything.
        If Not verificaPretUtilaj(txtPretUti1) Then Exit Sub
        If Not verificaDataPretUtilaj(dtpDataUti1) Then Exit Sub

        'creez comanda
        Dim cmd As SqlCommand = utilDB.createSProcCommand("addPretUtilaj")

        'Adaug parametri
        cmd.Parameters.Add("@codUtilaj", SqlDbType.BigInt).Value = _codResursa
        ' The new key comes from clsGetCod, and clsGetCod.SalvareCod is called after the
        ' connection opens and before the procedure runs.
        cmd.Parameters.Add("@codPretUtilaj", SqlDbType.BigInt).Value = New clsGetCod("PretUtilaj", "codPretUtilaj").getCod
        ' The date is moved to the first day of its month, so 17 March of a year is stored as 1
        ' March of that year.
        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = New DateTime(dtpDataUti1.Value.Year, dtpDataUti1.Value.Month, 1)
        ' The text is passed through Optim.FormatareNumar before CDec, and the value is sent as a
        ' Float parameter.
        cmd.Parameters.Add("@Pret", SqlDbType.Float).Value = CDec(Optim.FormatareNumar(txtPretUti1.Text))
        cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMonedaUti1.Text

        'execut comanda
        Try
            'deschid conexiunea
            cmd.Connection.Open()

            'Salvare cod
            clsGetCod.SalvareCod()

            'execut comanda
            cmd.ExecuteScalar()

            ' The form closes with OK only after the procedure succeeds. On an exception the
            ' message is shown, the form stays open, and Finally closes the connection either way.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            'inchid conexiunea
            cmd.Connection.Close()
        End Try
        ' The timer started at the top of the routine is stopped here under this label.
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Pret Utilaj")
    End Sub

    ''' <summary>
    ''' Validează datele preţului pentru utilaj şi închide formularul cu rezultatul Ok.
    ''' </summary>
    Private Sub adaugaPretUtilajListaPreturi()
        'verific daca moneda si pretul sunt corecte
        If Not verificaMonedaPretUtilaj(cboMonedaUti1) Then Exit Sub
        If Not verificaPretUtilaj(txtPretUti1) Then Exit Sub
        If Not verificaDataPretUtilaj(dtpDataUti1) Then Exit Sub

        ' Nothing is written to the database on this path: once the three checks pass, the form
        ' simply closes with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Edits the price row in _codPretResursa, and asks first whether the reference price should
    ''' also be recalculated.
    ''' </summary>
    Private Sub modificaPretUtilaj()
        frmWinDocBase.frmCronometru_startCronometrare()
        'verific daca moneda si pretul sunt corecte
        If Not verificaMonedaPretUtilaj(cboMonedaUti1) Then Exit Sub
        If Not verificaPretUtilaj(txtPretUti1) Then Exit Sub
        If Not verificaDataPretUtilaj(dtpDataUti1) Then Exit Sub

        ' The question appears only when _indexPretRefUt is nonzero. Yes takes the transactional
        ' recalculation, and No or a zero index takes the plain update.
        If _indexPretRefUt <> 0 Then
            ' The two SetAplVolatile.editarePretReferinta values are handed to the checkbox dialog
            ' along with the "don't warn me" text.
            If (GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.editarePretReferinta.bifat, SetAplVolatile.editarePretReferinta.rezultat, "NU ma mai avertiza in aceasta privinta", "Modificam si pretul de referinta?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                modificaPretUtilajCuPrRef()
            Else
                modificaPretUtilajFaraPrRef()
            End If
        Else
            modificaPretUtilajFaraPrRef()
        End If
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Pret Utilaj")
    End Sub

    Private Sub modificaPretUtilajFaraPrRef()
        ' The full picked date is stored, not moved to the first of the month as in
        ' adaugaPretUtilaj. VirgulaInPunctDec turns the decimal comma into a dot for SQL, and
        ' apostrophes in the currency are doubled.
        Dim sqlUpdate As String = "UPDATE PretUtilaj SET Data=" & Optim.DataInString(dtpDataUti1.Value) & ", Pret=" & _
            utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtPretUti1.Text))) & ", Moneda='" & cboMonedaUti1.Text.Replace("'", "''") & "' " & _
            "WHERE codPretUtilaj=" & _codPretResursa
        ' The update runs on its own, outside any transaction, and the form then closes with OK.
        utilDB.executeNonQuery(sqlUpdate)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub modificaPretUtilajCuPrRef()
        ' Every statement below runs on this connection and transaction, so a failure at any step
        ' rolls back all of them together.
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()
        Dim tranz As SqlTransaction = cn.BeginTransaction

        'salvez aici valuarea monezii si a pretului pentru a nu tot apela propretul dupa fiecare update
        Dim moneda As String = cboMonedaUti1.Text
        Dim valoarePret As Decimal = CDec(txtPretUti1.Text)

        Dim sqlSelect As String
        'in cazul in care moneda nu este in lei (adica in euro)
        Try
            ' For a euro price, the amount is multiplied by the CursEuro rate on the latest Data
            ' in that table. For example, 100 euro at a rate of 4.9 becomes 490 lei.
            If moneda.ToLower = "euro" Then
                'transform pretul in lei
                sqlSelect = "SELECT     CursEuro.CursEuro * " & utilDB.VirgulaInPunctDec(valoarePret) & " AS PretRon" & vbCrLf & _
                    "FROM         CursEuro INNER JOIN" & vbCrLf & _
                    "                          (SELECT     MAX(Data) AS Data" & vbCrLf & _
                    "                            FROM          CursEuro AS CursEuro_1) AS qMaxCursEuro ON CursEuro.Data = qMaxCursEuro.Data"
                valoarePret = CDec(utilDB.executeScalar(sqlSelect, cn, tranz))
            End If

            ' The price is divided by a product of CAEN percentages to get back a base Pret449.
            ' The [90-92], [92-97] and [97-2000] factors are always applied; [00-05] only from
            ' index 21, [05-10] from 70 and [10-15] from 130; IndiceCAEN.Valoare comes from the
            ' row whose PrefixData equals the index. With index 50, all applied factors at 200 and
            ' Valoare at 100, the product is 2*2*2*2*1 = 16, so 490 lei gives 30.625.
            Dim pretManopera As Decimal
            'Aflu pretul Manoperei
            sqlSelect = "SELECT     qPretUtilaj.Pret / ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) * (CAEN.[97-2000] / 100)) * " & _
                "                                 (CASE WHEN " & _indexPretRefUt.ToString & "<21 THEN 1 ELSE (CAEN.[00-05] / 100) END) * " & _
                "                                 (CASE WHEN " & _indexPretRefUt.ToString & "<70 THEN 1 ELSE (CAEN.[05-10] / 100) END) * " & _
                "                                 (CASE WHEN " & _indexPretRefUt.ToString & "<130 THEN 1 ELSE (CAEN.[10-15] / 100) END) * " & _
                "                                 (IndiceCAEN.Valoare / 100)) AS Pret449" & vbCrLf & _
                "FROM         (SELECT     " & utilDB.VirgulaInPunctDec(valoarePret) & " AS Pret, " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & _indexPretRefUt & " AS IndexDataPretReferinta) AS qPretUtilaj INNER JOIN" & vbCrLf & _
                "                      CAEN INNER JOIN" & vbCrLf & _
                "                      IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
                "                      IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta ON qPretUtilaj.IndexDataPretReferinta = IndiceCAEN.PrefixData" & vbCrLf & _
                "WHERE     (CAEN.codCAEN =" & vbCrLf & _
                "                          (SELECT     (CASE Utilaj_1.tip WHEN 'electric' THEN 4 WHEN 'termic' THEN 3 END) AS Expr1" & vbCrLf & _
                "                            FROM          Utilaj AS Utilaj_1" & vbCrLf & _
                "                            WHERE      (codUtilaj = " & _codUtilaj & ")))"
            ' The CAEN row is chosen by the machine's tip: 'electric' maps to codCAEN 4 and
            ' 'termic' to 3.
            pretManopera = CDec(utilDB.executeScalar(sqlSelect, cn, tranz))

            'actualizez resursa de manopera
            sqlSelect = "UPDATE    Utilaj" & vbCrLf & _
                        "SET              Pret449 = " & utilDB.VirgulaInPunctDec(pretManopera) & vbCrLf & _
                        "WHERE     (codUtilaj = " & _codUtilaj & ")"
            ' Stores the base price on the machine row, where the INSERT below reads it back as
            ' Utilaj.Pret449.
            utilDB.executeNonQuery(sqlSelect, cn, tranz)

            'sterg toate preturile indexate  (cu indexul referinta diferit de 0)
            sqlSelect = "DELETE FROM PretUtilaj" & vbCrLf & _
                        "WHERE     (codUtilaj = " & _codUtilaj & ") AND (IndexPretReferinta <> 0)"
            ' Every indexed price row of this machine is removed, while rows with
            ' IndexPretReferinta 0 are kept.
            utilDB.executeNonQuery(sqlSelect, cn, tranz)

            'adaug preturile indexate pt manopera
            Dim sqlIndexare As String = "( (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) *" & vbCrLf & _
                " (CASE WHEN IndiceCAEN.PrefixData<21 THEN 1 ELSE (CAEN.[00-05] / 100) END) * " & _
                " (CASE WHEN IndiceCAEN.PrefixData<70 THEN 1 ELSE (CAEN.[05-10] / 100) END) * " & _
                " (CASE WHEN IndiceCAEN.PrefixData<130 THEN 1 ELSE (CAEN.[10-15] / 100) END) * " & _
                " (IndiceCAEN.Valoare / 100))"
            ' The key is index*100000000 + codUtilaj*SIGN(index); index 50 and codUtilaj 123 give
            ' 5000000123. Prices are in lei, rounded to 2 decimals only for PrefixData of 70 or
            ' more, and dated with IndexReferinta.DataPretReferinta.
            sqlSelect = vbTab & vbTab & "INSERT INTO PretUtilaj" & vbCrLf & _
                        "                      (codUtilaj, codPretUtilaj, Moneda, Pret, Data, IndexPretReferinta)" & vbCrLf & _
                        vbTab & vbTab & "SELECT     Utilaj.codUtilaj, IndexReferinta.IndexPretReferinta * 100000000 + Utilaj.codUtilaj * SIGN(IndexReferinta.IndexPretReferinta) AS codPret, 'lei' AS Moneda, " & vbCrLf & _
                        "                  (CASE WHEN IndiceCAEN.PrefixData<70 " & _
                        "                        THEN Utilaj.Pret449 *" & sqlIndexare & _
                        "                        ELSE ROUND(Utilaj.Pret449 *" & sqlIndexare & ", 2)" & _
                        "                    END) As Pret, " & vbTab & vbTab & vbTab & vbTab & _
                        "   IndexReferinta.DataPretReferinta, IndexReferinta.IndexPretReferinta" & vbCrLf & _
                        vbTab & vbTab & "FROM         Utilaj CROSS JOIN" & vbCrLf & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  CAEN INNER JOIN" & vbCrLf & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
                        vbTab & vbTab & "WHERE     (Utilaj.codUtilaj = " & _codUtilaj & ") AND (CAEN.codCAEN =" & vbCrLf & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  (SELECT     (CASE Utilaj_1.tip WHEN 'electric' THEN 4 WHEN 'termic' THEN 3 END) AS Expr1" & vbCrLf & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM          Utilaj AS Utilaj_1 WHERE Utilaj_1.codUtilaj = " & _codUtilaj & "))"

            utilDB.executeNonQuery(sqlSelect, cn, tranz)

            ' The commit comes before closing the form. In the Catch, the rollback undoes the
            ' Pret449 update, the delete and the insert together, and the form stays open.
            tranz.Commit()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            tranz.Rollback()
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The connection is closed after both the commit path and the rollback path.
        cn.Close()
    End Sub

    ''' <summary>
    ''' Raised after addUtilaj succeeds, before the form closes or is cleared for the next entry.
    ''' </summary>
    Public Event AdaugatUtilaj As AdaugatUtilajEventHandler
    ''' <summary>
    ''' Adds a new machine with its first price. inchidForm decides whether the form closes
    ''' afterwards or stays open, cleared, for another entry.
    ''' </summary>
    Private Sub adaugaUtilaj(ByVal inchidForm As Boolean)
        Dim raportCoeficient As Decimal
        frmWinDocBase.frmCronometru_startCronometrare()
        'verific daca moneda si pretul sunt corecte
        If Not verificaMonedaPretUtilaj(cboMonedaUti) Then Exit Sub
        If Not verificaPretUtilaj(txtPretUti) Then Exit Sub
        If Not verificaDataPretUtilaj(dtpDataUti) Then Exit Sub
        ' The name check comes on top of the price, currency and date checks that the price
        ' routines share.
        If Not verificaDenumireUtilaj() Then Exit Sub

        ' When verificaCodUtilaj returns False, the insert goes ahead only if the user answers Yes
        ' to the duplicate-code warning.
        If verificaCodUtilaj() OrElse MessageBox.Show(MesajCodExDuplicat, "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

            'creez comanda
            Dim cmd As SqlCommand = utilDB.createSProcCommand("addUtilaj")

            'Il adaug pe acesta numai in cazul in care avem lista curenta si este diferit de liste preturi "toate"
            If _codLista <> -1 Then

                ' UM and the name (from its 8th character on) are read from the parent's
                ' codListaResurseUtilajReal row and shown beside the new machine, so the user can
                ' enter how many units of one match the other. Cancel aborts without saving.
                Dim UM, Den As String
                'In cazul in care e lista cu nr de lista, adica nu e adaugare din lista de preturi
                'fac verificarile cu UM-urile
                UM = utilDB.executeScalar("SELECT UM FROM ListaResurse WHERE codListaResurse = " & parinte.codListaResurseUtilajReal).ToString
                Den = (utilDB.executeScalar("SELECT SUBSTRING(Denumire,8,LEN(Denumire)) FROM ListaResurse WHERE codListaResurse = " & parinte.codListaResurseUtilajReal).ToString)

                'Verificam daca au acelasi UM cu PN
                Dim umUti As String = txtUMUti.Text
                Dim denUti As String = txtDenUti.Text
                Dim f As New frmRaportUM("1 " & UM & " " & Den, umUti & " " & denUti, "?,???")

                If f.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                'setez coeficientul
                raportCoeficient = f.Raport

                'fac comanda pt inserare daca e inversat
                If f.Inversat Then
                    ' An inverted ratio is stored as its reciprocal, so a Raport of 4 becomes
                    ' 0.25.
                    raportCoeficient = 1 / f.Raport
                End If
            End If
            'am Parameters.clear pt ca MainForm.btnUndo apeleaza codul din event si daca aveai inserat un aparameter tot se inseraza
            cmd.Parameters.Clear()

            'Adaug parametri
            cmd.Parameters.Add("@codUtilaj", SqlDbType.BigInt).Value = New clsGetCod("Utilaj", "codUtilaj").getCod
            cmd.Parameters.Add("@codPretUtilaj", SqlDbType.BigInt).Value = New clsGetCod("PretUtilaj", "codPretUtilaj").getCod
            cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = txtDenUti.Text
            cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = txtUMUti.Text
            cmd.Parameters.Add("@Tip", SqlDbType.VarChar, 255).Value = cboTipUtilaj.Text
            ' Consum, PretManopera and AlteCheltuieli are left off the command entirely when their
            ' box is empty.
            If txtConsum.Text <> "" Then
                cmd.Parameters.Add("@Consum", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(txtConsum.Text))
            End If

            If txtCodUti.Text <> "" Then
                'setez codul extern
                cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = txtCodUti.Text
            Else
                ' Without a typed external code, one is derived from the name by
                ' clsCodEx.getCodEx, and a result of 0 stops the routine before anything is saved.
                Dim codEx As Long = clsCodEx.getCodEx(txtDenUti.Text, "Utilaj")
                If codEx = 0 Then Exit Sub

                'setez codul extern
                cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = CStr(clsCodEx.getCodEx(txtDenUti.Text, "Utilaj"))
            End If

            If txtPretManPeOra.Text <> "" Then
                cmd.Parameters.Add("@PretManopera", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(txtPretManPeOra.Text))
            End If
            ' Both currency combos are sent as SelectedItem, not as Text.
            cmd.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar).Value = cboMonedaUtiCostMan.SelectedItem
            If txtAlteCheltPeOra.Text <> "" Then
                cmd.Parameters.Add("@AlteCheltuieli", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(txtAlteCheltPeOra.Text))
            End If
            cmd.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar).Value = cboMonedaUtiCostDiv.SelectedItem

            cmd.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(txtPretUti.Text))
            cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMonedaUti.Text
            cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = dtpDataUti.Value
            ' The category key is taken from the combo's SelectedValue and converted with CInt.
            cmd.Parameters.Add("@codGrupUtilaj", SqlDbType.BigInt).Value = CInt(cboCateg.SelectedValue.ToString)
            ' The list key and ratio are sent only when there is a current list. In that case
            ' raportCoeficient holds the value confirmed in frmRaportUM.
            If _codLista <> -1 Then
                cmd.Parameters.Add("@codLista", SqlDbType.BigInt).Value = _codLista
                cmd.Parameters.Add("@Raport", SqlDbType.Float).Value = raportCoeficient
            End If

            'execut comanda
            Try
                'deschid conexiunea
                cmd.Connection.Open()

                'Salvare cod
                clsGetCod.SalvareCod()

                'execut comanda
                _codResursa = CLng(cmd.ExecuteScalar)

                RaiseEvent AdaugatUtilaj()

                ' When the form stays open, the parent's tables are refreshed, the last grid row
                ' is made current, the inputs are cleared and _codResursa is reset to -1. The
                ' price, currency, date and category controls keep their values.
                If inchidForm Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    If Not IsNothing(parinte) Then
                        'refresh tabela utilaje
                        parinte.filltblUtilaje()

                        'in cazul in care nu s-a adaugat pret in lista curenta il adaug ca sa poata fi editat 
                        If parinte.dgvResurse.Rows.Count = 0 Then
                            ' The grid is refilled only when it is empty, so that the new
                            ' machine's row can be edited.
                            parinte.fillGrid()
                        End If

                        'need to do this to trigger selection changed in dgvresurse
                        parinte.dgvResurse.CurrentCell = parinte.dgvResurse.Rows(parinte.dgvResurse.Rows.Count - 1).Cells("Denumire")
                    End If
                    txtDenUti.Clear()
                    txtConsum.Clear()
                    txtTipConsum.Clear()
                    txtRetetaUti.Clear()

                    txtCodUti.Clear()
                    txtPretManPeOra.Clear()
                    txtAlteCheltPeOra.Clear()
                    _codResursa = -1
                End If
            Catch ex As Exception
                ' Errors are shown with MsgBox, and the Finally block closes the connection on
                ' both paths.
                MsgBox(ex.Message)
            Finally
                'inchid conexiunea
                cmd.Connection.Close()
            End Try
        End If
        ' The timer stops here whether the user declined the duplicate warning or the insert ran.
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Utilaj")
    End Sub

End Class
