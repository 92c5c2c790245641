' Renumbers, inside one SQL transaction, a recapitulation and the collection, indices and index
' categories tied to it. Codes below 17000000000 are replaced with increasing values, starting
' from a code read when the object is built. The constructor calls executaUpdate, which opens the
' connection and transaction. It then runs a chain (UpdateColectie, UpdateRecapitulatie,
' UpdateIndici, UpdateCategoriiIndici) in which each step passes the next base code to the
' following one. The last step writes the final code back through gUseri.
Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Updateaza codurile recapitulatiei vechi bazat pe un cod primit ca parametru.
''' </summary>
Public Class clsUpdateCoduriRecapitulatii


#Region "declaratii"

    ''' <summary>
    ''' Shared instance from GetInstance: getCodMAX supplies the starting code in the constructor
    ''' and setCodMAX receives the final code in UpdateCategoriiIndici.
    ''' </summary>
    Private gUseri As GarneTo.FormatareControale.clsFormatareCelulaGrid = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance
    ''' <summary>
    ''' One connection per instance, opened and closed only inside executaUpdate; all four update
    ''' steps run on it under tran.
    ''' </summary>
    Private cnn As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
    Private tran As SqlTransaction
    ''' <summary>
    ''' Threshold: collection, recapitulation, index and category codes below it are renumbered;
    ''' codes at or above it are left as they are.
    ''' </summary>
    Private cod17 As ULong = 17000000000UL

#End Region

#Region "constructori"

    ''' <summary>
    ''' Creeaza un obiect de tip clsUpdateCoduriRecapitulatii pe baza unui cod de recapitulatie .
    ''' </summary>
    Public Sub New(ByVal codRecapitulatie As Long)
        ' Starting base for the renumbering; each later step adds the number of rows it changed to
        ' get the base it passes on.
        Dim codHasp As ULong = gUseri.getCodMAX(New Byte() {}, True)
        Dim codRecap As Long = codRecapitulatie
        executaUpdate(codHasp, codRecap)
    End Sub

#End Region

#Region "metode de updateCoduri"

    ''' <summary>
    ''' Commits only if the whole chain finishes. Any exception shows its message, rolls back
    ''' (errors from the rollback itself are swallowed) and is rethrown, so the caller of New sees
    ''' the failure and no partial renumbering is committed.
    ''' </summary>
    Private Sub executaUpdate(ByVal codHasp As ULong, ByVal codRecap As Long)
        cnn.Open()
        tran = cnn.BeginTransaction()
        Try
            UpdateColectie(codHasp, codRecap, cnn, tran)
            tran.Commit()
            MessageBox.Show("Coduri Updatate cu succes")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Try
                tran.Rollback()
            Catch es As Exception
            End Try
            cnn.Close()
            Throw ex
        Finally
            cnn.Close()
        End Try
    End Sub


    Private Sub UpdateColectie(ByVal codHasp As ULong, ByVal codRecapi As Long, ByRef con As SqlConnection, ByRef tranc As SqlTransaction)
        Dim codColectieOLD As ULong
        Dim cmdString As String = ""
        cmdString = "SELECT codColectie FROM Recapitulatii WHERE CodRecapitulatie=" & codRecapi
        codColectieOLD = GarneTo.Utilitare.Optim.getULongValue(GarneTo.Utilitare.utilDB.executeScalar(cmdString, con, tranc), 0)
        ' Only an old collection code is rewritten: every ColectiiRecapitulatii row with it gets
        ' codHasp, and the next base is codHasp plus the rows changed, e.g. base C with one row
        ' gives C+1 for the recapitulation. A code at or above the threshold passes codHasp on
        ' unchanged.
        If codColectieOLD < cod17 Then
            cmdString = "UPDATE ColectiiRecapitulatii SET codColectie=" _
            & codHasp & "       WHERE codColectie=" & codColectieOLD
            Dim codColectieMAX As ULong
            Dim afectate As Long = GarneTo.Utilitare.Optim.getLongValue( _
            GarneTo.Utilitare.utilDB.executeNonQuery(cmdString, con, tranc))
            codColectieMAX = GarneTo.Utilitare.Optim.getULongValue(codHasp + afectate, 0)
            UpdateRecapitulatie(codColectieMAX, codRecapi, con, tranc)
        Else
            UpdateRecapitulatie(codHasp, codRecapi, con, tranc)

        End If
    End Sub


    Private Sub UpdateRecapitulatie(ByVal codHasp As ULong, ByVal codRec As Long, ByRef con As SqlConnection, ByRef tranc As SqlTransaction)
        Dim cmdString As String = ""
        ' The recapitulation row takes codHasp and the next base is codHasp plus the rows changed;
        ' because its key has just changed, UpdateIndici must look it up by codHasp, not by the
        ' old codRec.
        If codRec < cod17 Then
            cmdString = "UPDATE Recapitulatii SET CodRecapitulatie=" _
            & codHasp & "       WHERE CodRecapitulatie=" & codRec
            Dim codRecMAX As ULong
            Dim afectate As Long = GarneTo.Utilitare.Optim.getLongValue( _
            GarneTo.Utilitare.utilDB.executeNonQuery(cmdString, con, tranc))
            codRecMAX = GarneTo.Utilitare.Optim.getULongValue(codHasp + afectate, 0)
            UpdateIndici(codRecMAX, GarneTo.Utilitare.Optim.getLongValue(codHasp), con, tranc)
        Else
            UpdateIndici(codHasp, codRec, con, tranc)

        End If
    End Sub


    Private Sub UpdateIndici(ByVal codHasp As ULong, ByVal codRec As Long, ByRef con As SqlConnection, ByRef tranc As SqlTransaction)
        Dim afectate As Long
        Dim codIndiceSUM As Long
        Dim cmdString As String = ""
        ' ROW_NUMBER numbers this recapitulation's old index codes in ascending order from 1, so
        ' each becomes codHasp + Nr: with base C and three indices they become C+1, C+2, C+3,
        ' keeping their relative order.
        cmdString = "UPDATE    IndiciRecapitulatii " & vbCrLf & _
            "SET              CodIndice = " & codHasp & " + Sub.Nr " & vbCrLf & _
            "FROM        (SELECT IR.CodIndice AS CodIndice, ROW_NUMBER() OVER(ORDER By IR.CodIndice ASC) AS Nr FROM " & _
            "IndiciRecapitulatii IR INNER JOIN" & vbCrLf & _
            "                      Link_Recapitulatii_IndiciRecapitulatii LR" & vbCrLf & _
            vbTab & vbTab & "ON IR.CodIndice = LR.CodIndice " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN" & vbCrLf & _
            "                      Recapitulatii R" & vbCrLf & _
            vbTab & vbTab & "ON LR.CodRecapitulatie = R.CodRecapitulatie" & vbCrLf & _
            "WHERE     (R.CodRecapitulatie = " & codRec & ") " & vbCrLf & _
            vbTab & vbTab & "AND " & vbCrLf & _
            vbTab & "     (IR.CodIndice < " & cod17 & "))Sub INNER JOIN IndiciRecapitulatii I ON Sub.CodIndice=I.CodIndice"

        afectate = GarneTo.Utilitare.Optim.getLongValue( _
             GarneTo.Utilitare.utilDB.executeNonQuery(cmdString, con, tranc))
        ' Base after the last renumbered index, C+3 in that example, handed on to the categories.
        codIndiceSUM = GarneTo.Utilitare.Optim.getLongValue(codHasp + afectate)
        UpdateCategoriiIndici(GarneTo.Utilitare.Optim.getULongValue(codIndiceSUM, 0), codRec, con, tranc)

    End Sub


    Private Sub UpdateCategoriiIndici(ByVal codHasp As ULong, ByVal codRec As Long, ByRef con As SqlConnection, ByRef tranc As SqlTransaction)
        Dim cmdString As String = ""
        Dim codCatSUM As ULong
        Dim afectate As Long
        ' GROUP BY gives each category a single row number even when several of the
        ' recapitulation's indices share it; with base C+3 and two categories they become C+4 and
        ' C+5.
        cmdString = "UPDATE CategoriiIndici SET codCategorie=" & codHasp & "+ SUB.Nr " & vbCrLf & _
        "FROM (SELECT     CA.codCategorie AS codCategorie, ROW_NUMBER() OVER(ORDER BY CA.codCategorie ASC) AS Nr " & vbCrLf & _
        "       FROM         CategoriiIndici CA INNER JOIN" & vbCrLf & _
        "                      IndiciRecapitulatii I ON CA.codCategorie = I.codCategorie INNER JOIN" & vbCrLf & _
        "                      Link_Recapitulatii_IndiciRecapitulatii LR ON I.CodIndice = LR.CodIndice INNER JOIN" & vbCrLf & _
        "                      Recapitulatii R ON LR.CodRecapitulatie = R.CodRecapitulatie" & vbCrLf & _
        "       WHERE     (R.CodRecapitulatie = " & codRec & ") AND (CA.codCategorie<" & cod17 & ") GROUP BY CA.codCategorie) SUB INNER JOIN CategoriiIndici C ON SUB.codCategorie=C.codCategorie"
        afectate = GarneTo.Utilitare.Optim.getLongValue( _
             GarneTo.Utilitare.utilDB.executeNonQuery(cmdString, con, tranc))
        codCatSUM = GarneTo.Utilitare.Optim.getULongValue(codHasp + afectate, 0)
        ' Writes the last code reached back through gUseri, pairing with the getCodMAX call in the
        ' constructor.
        gUseri.setCodMAX(codCatSUM)
    End Sub
#End Region

End Class
