' Links one report row, identified by codRaportPartial, to structure rows through the
' Link_RaportPartial_Structura table. The structure code is read from the RaportPartial table the
' first time it is needed. The add, delete and clear methods run their SQL on the caller's
' connection and transaction, so a batch of link changes commits or rolls back together.
Option Compare Text

Imports System.Data.SqlClient

Public Partial Class RaportPartial
    Inherits Structura

#Region "Proprietati"

    Private _codRaportPartial As Long
    Public Property codRaportPartial() As Long
        Get
            Return _codRaportPartial
        End Get
        Set(ByVal value As Long)
            _codRaportPartial = value
        End Set
    End Property

    Public Property codStructura() As Long
        Get
            ' Zero marks the value as not yet loaded, so if the query returns zero, every later
            ' read runs the query again.
            If _codStructura = 0 Then _codStructura = getCodStructura(codRaportPartial)
            Return _codStructura
        End Get
        Set(ByVal value As Long)
            _codStructura = value
        End Set
    End Property
#End Region

#Region "Constructori"

    ''' <summary>
    ''' Only the report code is set here; the structure code stays unloaded until codStructura is
    ''' first read.
    ''' </summary>
    Sub New(ByVal codRaportPart As Long)
        Me.codRaportPartial = codRaportPart
    End Sub

#End Region

    Private Shared Function getCodStructura(ByVal codRaportPart As Long) As Long
        Dim strSQL As String
        strSQL = "SELECT codStructura FROM RaportPartial WHERE codRaportPartial = " & codRaportPart
        getCodStructura = CLng(GarneTo.Utilitare.utilDB.executeScalar(strSQL))
    End Function

    ''' <summary>
    ''' Inside these methods the codStructura parameter hides the property of the same name, so the
    ''' SQL uses the argument. Counting first keeps each report and structure pair linked at most
    ''' once. The count runs in the same transaction, so it sees rows added earlier in that
    ''' transaction.
    ''' </summary>
    Public Sub addDevizCuCheck(ByVal codStructura As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim n As Integer
        Dim strSQL As String
        strSQL = "SELECT COUNT(codStructura) FROM Link_RaportPartial_Structura WHERE codRaportPartial = " & codRaportPartial & " AND codStructura = " & codStructura
        n = CInt(GarneTo.Utilitare.utilDB.executeScalar(strSQL, cnn, tran))
        If n = 0 Then
            strSQL = "INSERT INTO Link_RaportPartial_Structura (codRaportPartial, codStructura) VALUES (" & codRaportPartial & ", " & codStructura & ")"
            GarneTo.Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
        End If
    End Sub

    Public Sub delDeviz(ByVal codStructura As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim strSQL As String
        strSQL = "DELETE FROM Link_RaportPartial_Structura WHERE codRaportPartial = " & codRaportPartial & " AND codStructura = " & codStructura
        GarneTo.Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
    End Sub

    ''' <summary>
    ''' Inserts with no existence check, so the caller must know the pair is not yet linked.
    ''' </summary>
    Public Sub addDevizInRaportGol(ByVal codStructura As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim strSQL As String
        strSQL = "INSERT INTO Link_RaportPartial_Structura (codRaportPartial, codStructura) VALUES (" & codRaportPartial & ", " & codStructura & ")"
        GarneTo.Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
    End Sub

    Public Sub clearRaport(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim strSQL As String
        ' Removes every link of this report; the RaportPartial row itself stays.
        strSQL = "DELETE FROM Link_RaportPartial_Structura WHERE codRaportPartial = " & codRaportPartial
        GarneTo.Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
    End Sub

End Class
