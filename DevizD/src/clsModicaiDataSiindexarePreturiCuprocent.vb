' Copies all prices of one partner from a source date to a new date, optionally raised by a
' percentage, and gives each copy a new key. The new date, the percentage and the source choice
' come from frmModificaDataSiPretDC. The source date is either the one picked there or the
' partner's latest price date. New keys continue after the counter kept by clsFormatareCelulaGrid,
' and that counter moves forward only after the transaction commits. Nothing runs when the dialog
' is not closed with OK.
Imports GarneTo
Imports GarneTo.Utilitare

''' <summary>
''' The constructor shows the dialog. On OK it copies the partner's prices to the new date inside
''' one transaction, raised by the percentage entered.
''' </summary>
Public Class clsModicaiDataSiindexarePreturiCuprocent
    Dim dataseta As New DataSet
    ''' <summary>
    ''' The connection is created with the object but opened only after the dialog returns OK, and
    ''' tran is begun on it for that run.
    ''' </summary>
    Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
    Dim tran As SqlClient.SqlTransaction


    Public Sub New(ByVal codPartener As ULong)
        ExecutaModificari(codPartener)
    End Sub

    Private Sub ExecutaModificari(ByVal codPartener As ULong)

        Dim strSQL As String = ""
        Dim codperiod As ULong = codPartener
        Dim dataNow As Date

        Dim frmModifDC As New frmModificaDataSiPretDC(codPartener)

        Dim ValoareProcent As Double
        Dim dataLaCareSeSelecteazaPreturileInitial As Date
        Dim SelectData As Boolean

        If frmModifDC.ShowDialog = DialogResult.OK Then

            dataNow = Optim.getDateValue(frmModifDC.DataEx.Date)
            ValoareProcent = Optim.getDoubleValue(frmModifDC.ValoareProcent)
            dataLaCareSeSelecteazaPreturileInitial = Optim.getDateValue(frmModifDC.PretLaData.Date)
            SelectData = Optim.getBoolValue(frmModifDC.SelectCuDataSpecifica)


            cnn.Open()
            tran = cnn.BeginTransaction()

            Try

                Dim clsFrmt As FormatareControale.clsFormatareCelulaGrid = FormatareControale.clsFormatareCelulaGrid.GetInstance()
                ' The inserted rows take keys base+1, base+2 and so on from ROW_NUMBER, so with a
                ' base of 500 and three source rows they get 501, 502 and 503.
                Dim codMaxPretMaterialCurent As ULong = clsFrmt.getCodMAX(New Byte() {}, True)
                Dim prefixDataIndice As Long = Optim.getLongValue(utilDB.executeScalar("SELECT dbo.getPrefixDataIndiceCAEN(" & Optim.DataInString(dataNow.Date) & ")"))
                Dim NrInregistrariAdaugate As Long
                Dim dataLaCareSeSelecteazaPreturileIntial As Date

                'Select date 
                strSQL =
                        "   SELECT MAX(Data) FROM PretMaterialOferta PO " & vbCrLf & _
                        "   INNER JOIN MaterialOferta M ON M.codMaterialOferta=PO.codMaterialOferta " & vbCrLf & _
                        "   WHERE codPartener=" & codPartener


                If SelectData Then
                    dataLaCareSeSelecteazaPreturileIntial = dataLaCareSeSelecteazaPreturileInitial
                Else
                    ' The partner's latest price date is read inside the same transaction as the
                    ' insert.
                    dataLaCareSeSelecteazaPreturileIntial = Optim.getDateValue(utilDB.executeScalar(strSQL, cnn, tran))
                End If

                ' Moneda is copied unchanged and Pret is raised by the percentage; for example 200
                ' with 10 becomes 220, and 0 keeps it. The date and the index prefix are new.
                strSQL = "INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, IndexPretReferinta, Moneda, Pret) " & vbCrLf & _
                        "               SELECT Sub.codMaterialOferta, " & codMaxPretMaterialCurent & "+ Sub.Nr, " & _
                            Optim.DataInString(dataNow) & ", " & prefixDataIndice & ", Sub.Moneda, Sub.Pret * (1 + @ValoareProcent / 100) " & vbCrLf & _
                         "                       FROM (SELECT PO.codMaterialOferta, ROW_NUMBER() OVER(ORDER By PO.codMaterialOferta ASC) AS Nr " & vbCrLf & _
                         "                      ,PO.Moneda, PO.Pret FROM PretMaterialOferta PO INNER JOIN MaterialOferta M ON M.codMaterialOferta=PO.codMaterialOferta " & vbCrLf & _
                            "               WHERE M.codPartener=" & codPartener & vbCrLf & _
                            "               AND PO.Data=" & Optim.DataInString(dataLaCareSeSelecteazaPreturileIntial) & ")Sub"

                ' Only the percentage goes in as a parameter, and the other values are joined into
                ' the SQL text. The command shares the open connection and transaction, and its
                ' timeout is set to the connection's timeout.
                Dim cmm As New SqlClient.SqlCommand("", cnn, tran) With {.CommandTimeout = cnn.ConnectionTimeout}
                cmm.Parameters.AddWithValue("@ValoareProcent", ValoareProcent)
                ' The returned row count advances the key counter, so three inserted rows on a
                ' base of 500 store 503 below.
                NrInregistrariAdaugate = Optim.getLongValue(utilDB.executeNonQuery(strSQL, cmm))

                ' Committing before setCodMAX means the counter does not move when the insert
                ' fails.
                tran.Commit()

                clsFrmt.setCodMAX(Optim.getULongValue(codMaxPretMaterialCurent + NrInregistrariAdaugate, 0UL))

                MessageBox.Show("Preturi Adaugate OK!")

            Catch ex As Exception
                Try
                    ' The rollback removes the inserted rows. The rethrow of ex is caught by the
                    ' inner Catch, so the error does not leave the method after the message is
                    ' shown.
                    tran.Rollback()
                    MessageBox.Show("Eroare la dublicare preturi")
                    Throw ex
                Catch exsecond As Exception

                End Try

            Finally
                ' The connection is closed whether the copy succeeded or failed.
                cnn.Close()
            End Try

        End If
    End Sub
End Class
