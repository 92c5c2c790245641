' Lets the user assign a supplier, or set a CAEN index, for materials in the price-list grid, and
' writes the change to the temporary resource table. The write is limited to the estimate codes
' returned by getCoduriDeviz. atasarePretFurnizor takes a partner from the msgCnt dialog and then,
' for each selected row, updates the table rows with the same codResursa, Cod, DenumireAlternativa
' and UM. It then reloads the materials grid. The cell-click handler serves the two CAEN button
' columns: it takes a value from frmComponenteVariabile and stores it both in the bound row and in
' the table. Both paths switch off the characteristics window's always-on-top state before their
' modal dialog and restore it afterwards.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ' contine denumirea tabelei temporare in care se genereaza lista de preturi
    ' tip lista, er, rm, rd, ... -> vezi enumerarea enum_TipEditor

    ''' <summary>
    ''' atasarePretFurnizor() <br/>
    ''' Preia pretul furnizorului de la materialul selectat <br/>
    ''' si il seteaza in devizul selectat. <br/>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub atasarePretFurnizor()
        ' With no selected row, no dialog opens. Otherwise only the first selected row's
        ' codPartener seeds the dialog, and CLng throws if that value is not numeric.
        If dgvListaPreturiMateriale.SelectedRows.Count = 0 Then Return
        ' se deschide mesaj pentru a se selecta furnizorul ce se atribuie resursei dorite
        Dim msg As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.atasarepretfurnizor, CLng(dgvListaPreturiMateriale.SelectedRows(0).Cells(dgvtbcMaterial_codPartener.Name).Value.ToString))
        ' On OK the restore runs here and again at the end of the method. On any other result,
        ' only the final call restores it.
        Dezactivare_AlwaysOnTop_Caracteristici()
        If msg.ShowDialog() = DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            ' atasare patid furnizor selectat
            Dim codPartener As Long = msg.CodPartener
            Dim denumirePartner As String = msg.DenumirePartener
            Dim clauzaWhereDeviz As String = getCoduriDeviz()

            ' pentru resursele selectate
            For Each d As DataGridViewRow In dgvListaPreturiMateriale.SelectedRows
                Dim rowMateriale As dsListaPreturi.MaterialeRow = CType(CType(d.DataBoundItem, System.Data.DataRowView).Row, dsListaPreturi.MaterialeRow)

                ' update in resursa deviz
                Dim materialesuf As String = ""
                ' A settlement summary list writes the Decontare-suffixed columns, and every other
                ' list type writes the plain columns.
                If _tipLista = enum_TipEditor.rezumatDecont Then
                    materialesuf = "Decontare"
                End If
                ' With partner 42 and the Decontare suffix this yields SET
                ' codPartenerDecontare=42, FurnizorDecontare='…', IndexPretReferintaDecontare = 0,
                ' codPretSursaDecontare = 0. The reference index and price source are reset to 0
                ' because a manually chosen supplier replaces them.
                Dim instUpdResursa As String = "UPDATE " & _denumTabelResursaTMP & _
                                               " SET codPartener" & materialesuf & "=" & codPartener & ",Furnizor" & materialesuf & "='" & OptimizareStrForSql(denumirePartner, True) & _
                                               "', IndexPretReferinta" & materialesuf & _
                                               " = 0, codPretSursa" & materialesuf & " = 0 " & vbCrLf & _
                                               "WHERE codResursa=" & rowMateriale.codResursa & _
                                               " AND codDeviz IN (" & clauzaWhereDeviz & ")"

                ' Matching also on Cod, DenumireAlternativa and UM means that only rows of the
                ' same resource variant change in every matched estimate.
                instUpdResursa += " AND Cod='" + OptimizareStrForSql(rowMateriale.Cod, False) + "'" + _
                                               " AND DenumireAlternativa='" & OptimizareStrForSql(rowMateriale.DenumireAlternativa.ToString, False) + "'" + _
                                               " AND UM='" & OptimizareStrForSql(rowMateriale.UM, False) + "'"

                ' A new connection is built for each selected row and handed to executeNonQuery
                ' with its statement.
                Dim cnnUpdate As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(instUpdResursa, cnnUpdate)

            Next

            ' The grid is refilled from the database only after all rows are written, so it shows
            ' the new supplier. EnableBtnSalvare is called only on this OK path.
            fillMateriale()

            EnableBtnSalvare()
        End If

        ' This runs on every path after the dialog, including cancel.
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    Private Sub tsmiAtaseazaPretLaUnFurnizorMateriale_Click(sender As System.Object, e As System.EventArgs)
        atasarePretFurnizor()
    End Sub

    Private Sub dgvListaPreturiMateriale_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaPreturiMateriale.CellContentClick
        ' Clicks on the header row (RowIndex -1) are ignored.
        If e.RowIndex < 0 Then Return
        Dim ColumnName = dgvListaPreturiMateriale.Columns(e.ColumnIndex).Name
        Select Case ColumnName
            ' Clicks in other columns do nothing.
            Case dgvtbcMaterial_btnICPCAENDecontare.Name, dgvtbcMaterial_btnICPCAENOfertare.Name
                Dim cpFrmCompVariabile As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.ICAEN, True)
                Dezactivare_AlwaysOnTop_Caracteristici()
                ' Only a Retry result saves the value. OK, Cancel or closing the dialog discards
                ' it.
                If cpFrmCompVariabile.ShowDialog() = Windows.Forms.DialogResult.Retry Then
                    Reactivare_AlwaysOnTop_Caracteristici()

                    ' salvare icpcaen
                    Dim classRow As dsListaPreturi.MaterialeRow = CType(CType(dgvListaPreturiMateriale.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, dsListaPreturi.MaterialeRow)
                    Dim coduriDeviz_where As String = getCoduriDeviz()

                    Dim updateValueInResursaDeviz As String = ""

                    ' The clicked column decides which field is set: IndiceCAENOferta with
                    ' ICPCAEN, or IndiceCAENDecont with ICPCAENDecontare.
                    Select Case ColumnName
                        Case dgvtbcMaterial_btnICPCAENOfertare.Name
                            classRow.ICPCAEN = cpFrmCompVariabile.ValoareICAEN
                            ' The value goes through VirgulaInPunctDec before it is placed
                            ' unquoted in the SET clause.
                            updateValueInResursaDeviz = "   UPDATE " & _denumTabelResursaTMP &
                            "   SET IndiceCAENOferta = " & VirgulaInPunctDec(classRow.ICPCAEN) &
                            vbCrLf & "   WHERE codResursa=" & classRow.codResursa.ToString &
                            " AND codDeviz IN(" & coduriDeviz_where & ")"

                            'scrie indicele CAEN corespunzator si in restul entitatilor care au aceeasi resursa
                            updateValueInResursaDeviz += "       AND Cod='" & OptimizareStrForSql(classRow.Cod.ToString, False) & "'" &
                                                         "       AND DenumireAlternativa='" & OptimizareStrForSql(classRow.DenumireAlternativa.ToString, False) & "'" & _
                                                         "       AND UM='" & OptimizareStrForSql(classRow.UM.ToString, False) & "'"

                        Case dgvtbcMaterial_btnICPCAENDecontare.Name
                            classRow.ICPCAENDecontare = cpFrmCompVariabile.ValoareICAEN
                            updateValueInResursaDeviz = "   UPDATE " & _denumTabelResursaTMP &
                            "   SET IndiceCAENDecont = " & VirgulaInPunctDec(classRow.ICPCAENDecontare) &
                            vbCrLf & "   WHERE codResursa=" & classRow.codResursa.ToString &
                            " AND codDeviz IN(" & coduriDeviz_where & ")"

                            'scrie indicele CAEN corespunzator si in restul entitatilor care au aceeasi resursa
                            updateValueInResursaDeviz += "       AND Cod='" & OptimizareStrForSql(classRow.Cod.ToString, False) & "'" &
                                                         "       AND DenumireAlternativa='" & OptimizareStrForSql(classRow.DenumireAlternativa.ToString, False) & "'" & _
                                                         "       AND UM='" & OptimizareStrForSql(classRow.UM.ToString, False) & "'"
                    End Select


                    ' The outer Select admits only the two button columns, both of which build a
                    ' statement, so this guard is reached only with non-empty text.
                    If updateValueInResursaDeviz <> "" Then
                        Dim connToUpdate As New SqlConnection(dataBaseConnectionString)
                        executeNonQuery(updateValueInResursaDeviz, connToUpdate)
                    End If

                End If

                ' This restore runs whatever the dialog returned.
                Reactivare_AlwaysOnTop_Caracteristici()
        End Select
    End Sub

End Class
