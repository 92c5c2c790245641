' Edits one material price, either a reference price in PretMaterialTehnologic or an offer price
' row in PretMaterialOferta, depending on whether the offer price key passed to the constructor is
' zero. The Shown event loads the current price, currency and material name, and the OK button
' validates the input before writing it back. In reference mode the user may choose to propagate
' the change instead. The shared propagation routine converts the price to lei, derives a base
' Pret449 through the CAEN factors for the edited index, then deletes and regenerates every
' non-zero index row of that material inside one transaction.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp


Public Class frmModificaPret
    ''' <summary>
    ''' Zero selects reference-price mode; any other value is the PretMaterialOferta key whose Pret
    ''' and Moneda are read and updated.
    ''' </summary>
    Private _codPretMaterialOferta As Int64
    ''' <summary>
    ''' In reference mode this is the MaterialTehnologic codMaterial whose reference price is
    ''' edited, and it is also what gets passed on to the propagation routine.
    ''' </summary>
    Private _codMaterialOferta As Int64
    ''' <summary>
    ''' Only the value "modificarepretoferta" makes MySetup and ok do anything; any other value
    ''' leaves the form empty and the OK button without effect.
    ''' </summary>
    Private _sursa As String
    ''' <summary>
    ''' IndexPretReferinta picking which of the material's reference-price rows is read and written;
    ''' used only in reference mode.
    ''' </summary>
    Private _indexReferinta As Int64


    Public Sub New(ByVal sursa As String, ByVal codPretMaterialOferta As Int64, ByVal codMateialOferta As Int64, ByVal IndexReferinta As Int64)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _sursa = sursa
        _codPretMaterialOferta = codPretMaterialOferta
        _codMaterialOferta = codMateialOferta
        _indexReferinta = IndexReferinta
        ' Only colours are set here; data is loaded later, from the Shown event.
        BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtPretRef.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    Private Sub MySetup()
        Dim tmoneda As String

        ' Option Compare Text makes this string match case-insensitive.
        Select Case _sursa
            Case "modificarepretoferta"
                ' Reference mode reads Pret and Moneda with two separate queries that use the same
                ' codMaterial and index filter.
                If _codPretMaterialOferta = 0 Then
                    'aici avem de modificat pretul de referinta
                    txtPretRef.Text = (utilDB.executeScalar("SELECT     Pret" & _
                                                           " FROM         PretMaterialTehnologic" & _
                                                           " WHERE     (codMaterial = " & _codMaterialOferta & ") AND IndexPretReferinta = " & _
                                                           _indexReferinta & "")).ToString
                    tmoneda = (utilDB.executeScalar("SELECT     Moneda" & _
                                                           " FROM         PretMaterialTehnologic" & _
                                                           " WHERE     (codMaterial = " & _codMaterialOferta & ") AND IndexPretReferinta = " & _
                                                           _indexReferinta & "")).ToString.ToLower

                    Me.Text = "Modificare pret material oferta"
                    lblMateriale.Text = (utilDB.executeScalar("SELECT Denumire FROM MaterialTehnologic WHERE codMaterial = " & _
                                                                    _codMaterialOferta & "")).ToString

                Else
                    ' Offer mode addresses the single price row by its own key only.
                    txtPretRef.Text = (utilDB.executeScalar("SELECT Pret FROM PretMaterialOferta " & _
                                                            "WHERE codPretMaterialOferta=" & _codPretMaterialOferta)).ToString
                    tmoneda = (utilDB.executeScalar("SELECT Moneda FROM PretMaterialOferta " & _
                                                    "WHERE codPretMaterialOferta=" & _codPretMaterialOferta)).ToString.ToLower


                    Me.Text = "Modificare pret material oferta"

                    ' The name is found by joining the price row to its offer material, so the
                    ' material key isn't needed here.
                    lblMateriale.Text = (utilDB.executeScalar("SELECT Denumire FROM MaterialOferta " & vbCrLf & _
                                                              "INNER JOIN PretMaterialOferta ON " & vbCrLf & _
                                                              "MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta " & vbCrLf & _
                                                              "WHERE codPretMaterialOferta = " & _
                                                             _codPretMaterialOferta)).ToString
                End If

                ' The currency was lowercased, and indexes 0 and 1 rely on the combo listing lei
                ' before euro; any other stored currency leaves the combo unselected, which
                ' verificaMoneda then rejects on OK.
                Select Case tmoneda
                    Case "lei"
                        Me.cboMoneda.SelectedIndex = 0
                    Case "euro"
                        Me.cboMoneda.SelectedIndex = 1

                End Select


        End Select

    End Sub

    ''' <summary>
    ''' Returns False and shows an ErrorProvider message for empty or non-numeric text such as
    ''' "abc"; on success it clears the message so an earlier error disappears.
    ''' </summary>
    Private Function verificaPret() As Boolean
        If txtPretRef.Text = "" Then
            ErrorProvider1.SetError(txtPretRef, "Trebuie sa introduceti un pret!")
            Return False
        Else
            If Not IsNumeric(txtPretRef.Text) Then
                ErrorProvider1.SetError(txtPretRef, "Trebuie sa introduceti un numar real!")
                Return False
            End If
        End If
        ErrorProvider1.SetError(txtPretRef, "")
        Return True
    End Function

    ''' <summary>
    ''' An unselected combo (SelectedIndex -1) is the only rejected case.
    ''' </summary>
    Private Function verificaMoneda() As Boolean
        If cboMoneda.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboMoneda, "Trebuie sa alegeti o moneda!")
            Return False
        Else
            ErrorProvider1.SetError(cboMoneda, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Validates the input, writes the price according to the mode, and closes with OK only if
    ''' nothing threw.
    ''' </summary>
    Private Sub ok()
        Dim sqlQuery As String
        Select Case _sursa
            Case "modificarepretoferta"
                Try

                    ' OrElse stops at the first failure, so the currency error is only shown once
                    ' the price is valid.
                    If Not verificaPret() OrElse Not verificaMoneda() Then Exit Sub

                    If _codPretMaterialOferta = 0 Then

                        'msgbox cu rezultat pomdl check
                        Dim Rez As DialogResult = MessageBoxCheckReference.Show(SetAplVolatile.editarePretReferinta.bifat, _
                                                                                           SetAplVolatile.editarePretReferinta.rezultat, _
                                                                                           "NU ma mai avertiza in aceasta privinta", "Modificam si pretul de referinta?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question)


                        ' Yes rebuilds all the material's non-zero index rows from the new price;
                        ' No updates only the single row for this index.
                        If Rez = DialogResult.Yes Then
                            ' Errors in the propagation are caught and shown inside it, so the
                            ' form still reaches the OK result below.
                            propagareModifPretReferinta(_codMaterialOferta, _
                                            CDec(Optim.FormatareNumar(txtPretRef.Text)), _
                                            Me.cboMoneda.Text, _
                                            _indexReferinta)
                        Else
                            ' The price text goes through Optim.FormatareNumar and CDec to a
                            ' Decimal, and then through utilDB.VirgulaInPunctDec for the literal
                            ' in the SQL; single quotes in the currency are doubled so it stays
                            ' one string literal.
                            sqlQuery = "UPDATE PretMaterialTehnologic SET Pret=" & _
                                                                                    utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtPretRef.Text))) & _
                                                                                         ", Moneda='" & cboMoneda.Text.ToString.Replace("'", "''") & "'" & _
                                                                                " WHERE codMaterial=" & _codMaterialOferta & _
                                                                                " AND IndexPretReferinta = " & _indexReferinta

                            utilDB.executeNonQuery(sqlQuery)

                        End If

                    Else
                        sqlQuery = "UPDATE PretMaterialOferta SET Pret=" & _
                                                                        utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtPretRef.Text))) & _
                                                                             ", Moneda='" & cboMoneda.Text.ToString.Replace("'", "''") & "'" & _
                                                                    " WHERE codPretMaterialOferta=" & _codPretMaterialOferta

                        utilDB.executeNonQuery(sqlQuery)

                    End If


                    ' DialogResult is set before Close so the caller gets OK; when an exception
                    ' jumps to Catch, the form stays open for another try.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

        End Select
    End Sub


    ''' <summary>
    ''' Shared, so it can be called without an instance of the form; it opens its own connection and
    ''' transaction.
    ''' </summary>
    Public Shared Sub propagareModifPretReferinta(ByVal codMaterialTehnologic As Int64, _
                                                    ByVal PretReal As Decimal, _
                                                    ByVal Moneda As String, _
                                                    ByVal indexReferinta As Int64)

        ' All reads and writes below share this transaction, which is committed only at the end,
        ' so the delete is never kept without the insert.
        Dim cnx As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnx.Open()
        Dim T As SqlClient.SqlTransaction = cnx.BeginTransaction

        Dim sqlQuery As String
        Dim factorUpdate As String
        Dim Pret449 As Decimal

        Try
            ' A euro price is replaced by its lei value using the CursEuro row with the latest
            ' Data: for example, 10 euro at a rate of 4.9 becomes 49.
            If Moneda.ToLower = "euro" Then
                sqlQuery = "SELECT     CursEuro.CursEuro * " & utilDB.VirgulaInPunctDec(PretReal) & " AS PretRon" & vbCrLf & _
                                "FROM         CursEuro INNER JOIN" & vbCrLf & _
                                "                          (SELECT     MAX(Data) AS Data" & vbCrLf & _
                                "                            FROM          CursEuro AS CursEuro_1) AS qMaxCursEuro ON CursEuro.Data = qMaxCursEuro.Data"

                PretReal = utilDB.executeScalar(sqlQuery, cnx, T)
            End If

            ' Pret449 is the lei price divided by the product of the CAEN factors at the edited
            ' index. The one-row derived table joins to IndiceCAEN where PrefixData equals that
            ' index. Here the first three columns aren't divided by 100 and Valoare is divided by
            ' 100000000, which equals the four divisions by 100 in factorUpdate. So for index 50
            ' with a factor product of 0.8, a price of 200 gives 250, and rebuilding index 50
            ' gives 250 × 0.8 = 200 again.
            sqlQuery = "SELECT     qPretMaterialTehnologic.Pret / (CAEN.[90-92] * CAEN.[92-97] * CAEN.[97-2000] * " & _
                                             "                                          (CASE WHEN " & indexReferinta.ToString & "<21 THEN 1 ELSE (CAEN.[00-05] / 100) END) * " & _
                                             "                                          (CASE WHEN " & indexReferinta.ToString & "<70 THEN 1 ELSE (CAEN.[05-10] / 100) END) * " & _
                                             "                                          (CASE WHEN " & indexReferinta.ToString & "<130 THEN 1 ELSE (CAEN.[10-15] / 100) END) *  " & _
                                             "                                           IndiceCAEN.Valoare / 100000000) AS Pret449" & vbCrLf & _
                            "FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
                            "                      Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
                            "                      IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
                            "                      CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
                            "                          (SELECT     " & codMaterialTehnologic & " AS codMaterial, " & vbCrLf & _
                            "					" & utilDB.VirgulaInPunctDec(PretReal) & " AS Pret, " & vbCrLf & _
                            "					'" & Moneda.Replace("'", "''") & "' AS Moneda, " & vbCrLf & _
                            "					" & indexReferinta & " AS IndexPretReferinta) AS qPretMaterialTehnologic ON " & vbCrLf & _
                            "                      MaterialTehnologic.codMaterial = qPretMaterialTehnologic.codMaterial AND IndiceCAEN.PrefixData = qPretMaterialTehnologic.IndexPretReferinta" & vbCrLf & _
                            "WHERE     (qPretMaterialTehnologic.codMaterial = " & codMaterialTehnologic & ") AND " & _
                            "(qPretMaterialTehnologic.IndexPretReferinta = " & indexReferinta & ")"


            Pret449 = CDec(utilDB.executeScalar(sqlQuery, cnx, T))

            ' Pret449 and Pret449New both receive the same value.
            sqlQuery = "UPDATE    MaterialTehnologic" & vbCrLf & _
                       "SET              Pret449 = " + utilDB.VirgulaInPunctDec(Pret449) & ", " & vbCrLf & _
                       "			Pret449New = " + utilDB.VirgulaInPunctDec(Pret449) & vbCrLf & _
                       "WHERE     (codMaterial = " & codMaterialTehnologic & ")"

            utilDB.executeNonQuery(sqlQuery, cnx, T)

            ' Index 0 rows survive; the edited index row is deleted too and comes back only
            ' through the insert below.
            sqlQuery = "DELETE FROM PretMaterialTehnologic" & vbCrLf & _
                       "WHERE     (codMaterial = " & codMaterialTehnologic & ") AND (IndexPretReferinta <> 0)"

            utilDB.executeNonQuery(sqlQuery, cnx, T)

            ' The CASE thresholds test each row's PrefixData, so every rebuilt period gets the
            ' period columns and rounding for its own index, and IndiceCAEN.Valoare varies per
            ' row.
            factorUpdate = "( (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbCrLf & _
                                    " (CASE WHEN IndiceCAEN.PrefixData<21 THEN 1 ELSE (CAEN.[00-05] / 100) END) * " & _
                                    " (CASE WHEN IndiceCAEN.PrefixData<70 THEN 1 ELSE (CAEN.[05-10] / 100) END) * " & _
                                    " (CASE WHEN IndiceCAEN.PrefixData<130 THEN 1 ELSE (CAEN.[10-15] / 100) END) * " & _
                                    " (IndiceCAEN.Valoare / 100))"

            ' One row is inserted for each IndiceCAEN.PrefixData of the material's CAEN that also
            ' exists in IndexReferinta. Every row is stored as lei, even when the user entered
            ' euro. Prices for indexes below 70 are left unrounded, and the others are rounded to
            ' 2 decimals.
            sqlQuery = "INSERT INTO PretMaterialTehnologic" & vbCrLf & _
                      "                      (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
                      "SELECT     MaterialTehnologic.codMaterial, " & vbCrLf & _
                      "		IndiceCAEN.PrefixData, " & vbCrLf & _
                      "		'lei' AS Moneda, " & vbCrLf & _
                      "       (CASE WHEN IndiceCAEN.PrefixData<70 " & _
                      "             THEN MaterialTehnologic.Pret449 *" & factorUpdate & _
                      "             ELSE ROUND(MaterialTehnologic.Pret449 *" & factorUpdate & ", 2)" & _
                      "         END) As Pret" & _
                      " FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
                      "                      Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
                      "                      IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
                      "                      CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
                      "                      IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
                      "WHERE     (MaterialTehnologic.codMaterial = " & codMaterialTehnologic & ")"

            utilDB.executeNonQuery(sqlQuery, cnx, T)


            T.Commit()

        Catch ex As Exception
            ' Rollback undoes the Pret449 update and the delete together; the connection is closed
            ' below in both outcomes, because the exception doesn't leave the method.
            T.Rollback()
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        cnx.Close()

    End Sub


    ''' <summary>
    ''' Loading on Shown rather than in the constructor means the queries run once the form and its
    ''' controls exist.
    ''' </summary>
    Private Sub frmModificaPret_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.MySetup()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.ok()
    End Sub
End Class
