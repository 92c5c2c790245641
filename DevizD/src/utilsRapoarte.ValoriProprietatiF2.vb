' Fills the display value columns of a property summary table for a centralizer report. It first
' reads the euro exchange rate and its date for the centralizer node inside a short transaction.
' It then stores them, with formatted strings, on the first report-options row. Finally it walks
' every property row and copies the calculated lei and euro amounts, with and without VAT, into
' fixed columns. Which source columns are read, and how VAT is derived, depends on the centralizer
' type.
Option Compare Text
Option Strict Off
Option Explicit On

Imports GarneTo.Utilitare
Imports ToolsRap = ReportTools.RapoartePredefinite.PluginTools
Imports ToolsNum = ReportTools.RapoartePredefinite.NumberTools
Imports GarneTo.DevizGeneral
Imports GarneTo.DataSourceComponents

Partial Public Class utilsRapoarte

#Region "Suport rapoarte rezumativ proprietati centralizatoare"

    Private Sub completareValoriDtProprietati_F2(ByVal tipCentralizator As TipCentralizator, _
                                                 ByVal codCentralizator As Long, _
                                                 ByRef dtTree As DSDate.TreeViewSourceDataTable, _
                                                 ByRef dtProprietati As DataTable, _
                                                 ByVal nivelStructuraApelant As Long)

        ' Start with a rate of 1 and today's date as an OLE Automation day number.
        Dim cursEuro As Decimal = 1
        Dim dataCurs As Long = Fix(Today.ToOADate)
        Dim cnSQL As SqlClient.SqlConnection = New SqlClient.SqlConnection(dataBaseConnectionString)
        cnSQL.Open()
        Dim trSQL As SqlClient.SqlTransaction = cnSQL.BeginTransaction
        Try
            'citesc cursul euro si data/ora cursului pe nodul parinte
            Dim culese As Boolean = False
            cursEuro = UtilDG.GetValoare("curs", culese, codCentralizator, Nothing, cnSQL, trSQL)
            dataCurs = UtilDG.GetValoare("datacurs", culese, codCentralizator, Nothing, cnSQL, trSQL)
            trSQL.Commit()
        Finally
            Try
                trSQL.Rollback()
            Catch
            End Try
            cnSQL.Close()
        End Try

        ' The options table must hold at least one row, or indexing the Select result throws.
        Dim rowOR As DSRapoarte.OptiuniRaportareRow = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
        rowOR.CursEuro = cursEuro
        rowOR.DataCurs = Date.FromOADate(dataCurs)
        Dim tmpStr As String = ""
        Dim i As Long
        ' Builds one "0" per display decimal, so 2 decimals give "#,###.00" and a rate of 4.9765
        ' shows as "4.98".
        For i = 1 To rowOR.Numar_zecimale_afisat_Curs_euro
            tmpStr = tmpStr & "0"
        Next
        rowOR.CursEuroString = Format(rowOR.CursEuro, "#,###." & tmpStr)
        rowOR.DataCursString = Format(rowOR.DataCurs, "d")

        'completez valori in toate liniile : Lei, TVA lei, Euro, TVA euro
        Dim rowPR As DataRow
        ' Rows are filled in place; a type not listed below leaves its rows unchanged.
        For Each rowPR In dtProprietati.Rows
            Select Case tipCentralizator
                Case utilsRapoarte.TipCentralizator.Tip2002
                    rowPR.Item("ValoareLeiFaraTVA") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("Valoare_Calculat"))
                    ' A zero rate yields 0 euro instead of a division error.
                    If cursEuro = 0 Then
                        rowPR.Item("ValoareEuroFaraTVA") = 0
                    Else
                        rowPR.Item("ValoareEuroFaraTVA") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("Valoare_Calculat")) / cursEuro
                    End If
                    rowPR.Item("ValoareLeiCuTVA") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("ValLeiTVA_Calculat"))
                    rowPR.Item("ValoareEuroCuTVA") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("Valoare Euro_Calculat"))

                    ' VAT is the difference between the with-VAT and without-VAT amounts: 1190 lei
                    ' with VAT and 1000 lei without gives 190 lei.
                    rowPR.Item("TVALei") = CDec(rowPR.Item("ValoareLeiCuTVA")) - CDec(rowPR.Item("ValoareLeiFaraTVA"))
                    rowPR.Item("TVAEuro") = CDec(rowPR.Item("ValoareEuroCuTVA")) - CDec(rowPR.Item("ValoareEuroFaraTVA"))

                ' For these types, lei VAT is read directly and euro VAT is that amount divided by
                ' the rate, so 190 lei at a rate of 5 gives 38 euro.
                Case utilsRapoarte.TipCentralizator.Tip2008, utilsRapoarte.TipCentralizator.Tip2016
                    rowPR.Item("ValoareLeiFaraTVA") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("Valoare_Calculat"))
                    rowPR.Item("ValoareEuroFaraTVA") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("ValEuro_Calculat"))


                    rowPR.Item("TVALei") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("ValTVA_Calculat"))
                    If cursEuro = 0 Then
                        rowPR.Item("TVAEuro") = 0
                    Else
                        rowPR.Item("TVAEuro") = CDec(rowPR.Item("TVALei")) / cursEuro
                    End If
                    rowPR.Item("ValoareLeiCuTVA") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("ValInclusivTVA lei_Calculat"))
                    rowPR.Item("ValoareEuroCuTVA") = GarneTo.Utilitare.Optim.getDecimalValue(rowPR.Item("ValInclusivTVA euro_Calculat"))
            End Select
        Next

    End Sub

#End Region

End Class
