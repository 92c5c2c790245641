''' <summary>
''' Manages one codRaportPartial and its links to Structura rows in Link_RaportPartial_Structura.
''' Its own codStructura hides the base property and is read from the RaportPartial table on first
''' access while the stored value is 0. The link methods run their SQL on the caller's connection
''' and transaction, so the caller decides on commit or rollback. addDevizCuCheck skips a link that
''' already exists, while addDevizInRaportGol inserts without checking.
''' </summary>
Public Class RaportPartial
    Inherits Structura
    Private _codRaportPartial As Int64

    Public Property codRaportPartial() As Int64
        Get
            Return _codRaportPartial
        End Get
        Set(ByVal value As Int64)
            _codRaportPartial = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows, not Overrides: code holding the object as Structura, including Structura's own
    ''' methods, reads the base property and gets the raw field without the lazy load.
    ''' </summary>
    Public Shadows Property codStructura() As Int64
        Get
            ' Zero doubles as the not-yet-loaded marker, so a stored code of 0 is queried again on
            ' every read.
            If _codStructura = 0 Then
                _codStructura = getCodStructura(codRaportPartial)
            End If
            Return _codStructura
        End Get
        Set(ByVal value As Int64)
            _codStructura = value
        End Set
    End Property

    Public Sub New(ByVal codRaportPart As Int64)
        codRaportPartial = codRaportPart
    End Sub

    ''' <summary>
    ''' Uses the executeScalar overload without connection or transaction arguments, unlike the link
    ''' methods below.
    ''' </summary>
    Private Shared Function getCodStructura(ByVal codRaportPart As Int64) As Int64
        Dim sqlQuery As String = "SELECT codStructura FROM RaportPartial WHERE codRaportPartial = " & codRaportPart
        Return CType(utilDB.executeScalar(sqlQuery), Int64)
    End Function

    Public Sub addDevizCuCheck(ByVal codStructura As Int64, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlQuery As String = "SELECT COUNT(codStructura) FROM Link_RaportPartial_Structura WHERE codRaportPartial = " & codRaportPartial _
        & " AND codStructura = " & codStructura
        Dim res As Int32 = CType(utilDB.executeScalar(sqlQuery, cnn, tran), Int32)
        ' A count of 0 means the pair is not linked yet; otherwise nothing is written, so repeated
        ' calls leave a single row.
        If res = 0 Then
            sqlQuery = "INSERT INTO Link_RaportPartial_Structura (codRaportPartial, codStructura) VALUES (" & codRaportPartial & ", " & codStructura & ")"
            utilDB.executeNonQuery(sqlQuery, cnn, tran)
        End If
    End Sub

    Public Sub delDeviz(ByVal codStructura As Int64, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlQuery As String = "DELETE FROM Link_RaportPartial_Structura WHERE codRaportPartial = " & codRaportPartial _
        & " AND codStructura = " & codStructura
        utilDB.executeNonQuery(sqlQuery, cnn, tran)
    End Sub

    Public Sub addDevizInRaportGol(ByVal codStructura As Int64, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlQuery As String = "INSERT INTO Link_RaportPartial_Structura (codRaportPartial, codStructura) VALUES (" & codRaportPartial & ", " & codStructura & ")"
        utilDB.executeNonQuery(sqlQuery, cnn, tran)
    End Sub

    ''' <summary>
    ''' Removes every link of this codRaportPartial inside the caller's transaction; the Structura
    ''' rows themselves are not deleted.
    ''' </summary>
    Public Sub clearRaport(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlQuery As String = "DELETE FROM Link_RaportPartial_Structura WHERE codRaportPartial = " & codRaportPartial
        utilDB.executeNonQuery(sqlQuery, cnn, tran)
    End Sub
End Class
