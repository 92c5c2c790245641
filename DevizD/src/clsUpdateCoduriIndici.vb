' Renumbers, inside one transaction, the IndiceCAEN and then the IndiceTotal codes dated within
' the month of the given date, skipping codes at or above cod17. Numbering continues from a
' counter taken from clsFormatareCelulaGrid, and the last code used is stored back there.
' Everything runs from the constructor.
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class clsUpdateCoduriIndici
    Private gUseri As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
    Private cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    Private tran As SqlTransaction
    ''' <summary>
    ''' Only codes below this bound are renumbered, and higher codes are left unchanged.
    ''' </summary>
    Private cod17 As ULong = 17000000000

    Public Sub New(ByVal dataIndice As Date)
        Dim codHasp As ULong = gUseri.getCodMAX(New Byte() {}, True)
        ExecutaUpdateIndici(dataIndice, codHasp)
    End Sub

    Private Sub ExecutaUpdateIndici(ByVal dataInd As Date, ByVal codHasp As ULong)
        ' The connection stays open for both updates, and both run under tran, so the renumbering
        ' either commits as a whole or is rolled back.
        cnn.Open()
        tran = cnn.BeginTransaction()

        Try
            Dim sql As String = ""
            Dim myD As Date = dataInd
            Dim luna As Integer = myD.Month
            Dim an As Integer = myD.Year
            Dim zi As Integer = myD.Day

            ' The day of the date is ignored. The range runs from the first to the last day of its
            ' month, in yyyyMMdd form.
            Dim intervalBrut As String = " BETWEEN '" & an.ToString("0000") & luna.ToString("00") & "01' AND '" & an.ToString("0000") & luna.ToString("00") & DateTime.DaysInMonth(an, luna).ToString("00") & "'"

            Dim result As Long
            Dim nr As Long


            'La indiciUnitari
            sql = "UPDATE IndiceCAEN " & vbCrLf & _
                  "       SET codIndice=" & codHasp & "+ SUB.Nr " & vbCrLf & _
                  "FROM   (SELECT codIndice,  ROW_NUMBER() OVER(ORDER By codIndice ASC) AS Nr FROM IndiceCAEN " & vbCrLf & _
                  "WHERE (data " & intervalBrut & ") AND codIndice< " & cod17 & ") SUB INNER JOIN " & vbCrLf & _
                  "       IndiceCAEN I ON SUB.codIndice=I.codIndice"

            ' nr is taken as the number of renumbered rows, so the total-index numbering continues
            ' after them. For example, codHasp 1000 with 5 rows gives codes 1001 to 1005 and
            ' result 1005.
            nr = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

            result = Optim.getLongValue(codHasp + nr)

            nr = 0
            Dim test As Long = 0

            'La indiciGenerali
            sql = "UPDATE IndiceTotal " & vbCrLf & _
                  "       SET codIndiceTotal=" & result & "+ SUB.Nr " & vbCrLf & _
                  "FROM   (SELECT codIndiceTotal,  ROW_NUMBER() OVER(ORDER By codIndiceTotal ASC) AS Nr FROM IndiceTotal " & vbCrLf & _
                  "WHERE (data " & intervalBrut & ") AND codIndiceTotal< " & cod17 & ") SUB INNER JOIN " & vbCrLf & _
                  "       IndiceTotal I ON SUB.codIndiceTotal=I.codIndiceTotal"

            nr = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

            'S-a rezolvat si cu Codurile Generale

            test = result + nr
            ' Continuing the example, 3 IndiceTotal rows become 1006 to 1008, so 1008 is stored as
            ' the new counter.
            gUseri.setCodMAX(Optim.getULongValue(test, 0UL))

            tran.Commit()
            MessageBox.Show("Coduri Updatate cu succes")
        Catch ex As Exception ' la prima eroare inchidem tot 
            MessageBox.Show(ex.Message)
            ' A failing rollback is ignored so that the original exception is the one rethrown to
            ' the caller.
            Try
                tran.Rollback()
            Catch ex1 As Exception
            End Try
            cnn.Close()
            Throw ex
        Finally
            cnn.Close()
        End Try
    End Sub
End Class
