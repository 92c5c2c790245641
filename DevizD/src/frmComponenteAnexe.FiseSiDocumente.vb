' Backs a form that maintains partners, technical sheets and their collections, external documents
' and their collections, and vehicle categories, through SQL statements or stored procedures
' against the configured database. The PartenerSelectat_ properties read and write cells of the
' partner grid's current row. The add, mod and del methods build statements or procedure calls and
' run them on a new SqlConnection or through utilDB. New keys come from clsGetCod, except in the
' two collection inserts, where the caller passes the code in. When _returnValori is set,
' double-clicking a partner or document row saves pending edits and closes the form with
' DialogResult Retry. Option Compare Text makes the file's string comparisons case-insensitive.
Option Compare Text

Imports System
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data.SqlClient
Imports DevizGeneral
Imports GarneTo.Utilitare
Imports System.IO

Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form


#Region "Windows.Forms.Form"
#End Region

#Region "DataGrid.Columns"
#End Region

#Region "Functions"
    ''' <summary>
    ''' Reads or writes the phone cell of the partner grid's current row. With no current row the
    ''' getter returns Nothing and the setter does nothing. A DBNull cell reads as an empty string,
    ''' because DBNull.ToString returns String.Empty. The seven properties below follow the same
    ''' pattern, each on its own column.
    ''' </summary>
    Property PartenerSelectat_Telefon() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolTelefonPartener.Name).Value.ToString
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            ' Writing the cell changes only the grid; this setter makes no database call.
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolTelefonPartener.Name).Value = value
            End If
        End Set
    End Property

    Property PartenerSelectat_Fax() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolFaxPartener.Name).Value.ToString
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolFaxPartener.Name).Value = value
            End If
        End Set
    End Property

    Property PartenerSelectat_Mobil() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolMobilPartener.Name).Value.ToString
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolMobilPartener.Name).Value = value
            End If
        End Set
    End Property

    Property PartenerSelectat_Contact() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolContactPartener.Name).Value.ToString
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolContactPartener.Name).Value = value
            End If
        End Set
    End Property

    Property PartenerSelectat_Email() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolEmailPartener.Name).Value.ToString
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolEmailPartener.Name).Value = value
            End If
        End Set
    End Property

    Property PartenerSelectat_CNP() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolCNPContactPartener.Name).Value.ToString
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolCNPContactPartener.Name).Value = value
            End If
        End Set
    End Property

    Property PartenerSelectat_Banca() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolBancaPartener.Name).Value.ToString
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolBancaPartener.Name).Value = value
            End If
        End Set
    End Property

    Property PartenerSelectat_Cont() As String
        Get
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                Return dgvParteneri.CurrentRow.Cells(dgcolContPartener.Name).Value.ToString
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If Not IsNothing(dgvParteneri.CurrentRow) Then
                dgvParteneri.CurrentRow.Cells(dgcolContPartener.Name).Value = value
            End If
        End Set
    End Property

    Private Function savePartener(ByVal codPartener As Int64, _
                                  ByVal Denumire As String, _
                                  ByVal Atribute As String, _
                                  ByVal Adresa As String, _
                                  ByVal Banca As String, _
                                  ByVal CNP As String, _
                                  ByVal CodFiscal As String, _
                                  ByVal CodPostal As String, _
                                  ByVal Cont As String, _
                                  ByVal Contact As String, _
                                  ByVal Email As String, _
                                  ByVal Fax As String, _
                                  ByVal Localitate As String, _
                                  ByVal Mobil As String, _
                                  ByVal RegComert As String, _
                                  ByVal Telefon As String) As Int64
        Dim sqlComm As SqlCommand

        Dim sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)

        sqlComm = sqlConn.CreateCommand

        'Procedura stocata pentru adaugare partener
        If codPartener = 0 Then
            sqlComm.CommandText = "AdaugaPartener"
            sqlComm.CommandType = CommandType.StoredProcedure

            With sqlComm.Parameters.Add("@codPartener", SqlDbType.BigInt, 255)
                ' The new key comes from clsGetCod over table Parteneri and column codPartener,
                ' built on this connection before it is opened; clsGetCod.SalvareCod is called
                ' later, after the connection opens.
                .Value = New GarneTo.Utilitare.clsGetCod("Parteneri", "codPartener", sqlConn).getCod
            End With
        Else ' pentru modificare
            sqlComm.CommandText = "ModificaPartener"
            sqlComm.CommandType = CommandType.StoredProcedure
            With sqlComm.Parameters.Add("@CodPartener", SqlDbType.BigInt)
                .Value = codPartener
            End With
        End If

        ' Name and attributes are always sent, even when empty; the optional fields below are sent
        ' only when they are non-empty.
        With sqlComm.Parameters.Add("@denumire", SqlDbType.VarChar, 255)
            .Value = Denumire
        End With

        With sqlComm.Parameters.Add("@Atribute", SqlDbType.VarChar, 255)
            .Value = Atribute
        End With

        ' Under VB string comparison a Nothing argument equals String.Empty, so both Nothing and
        ' "" leave the parameter out entirely instead of sending an empty value. Example: Fax = ""
        ' means the command carries no @Fax parameter at all.
        If Adresa <> String.Empty Then
            With sqlComm.Parameters.Add("@Adresa", SqlDbType.VarChar, 255)
                .Value = Adresa
            End With
        End If

        If Banca <> String.Empty Then
            With sqlComm.Parameters.Add("@Banca", SqlDbType.VarChar, 255)
                .Value = Banca
            End With
        End If

        If CNP <> String.Empty Then
            With sqlComm.Parameters.Add("@CNPContact", SqlDbType.VarChar, 255)
                .Value = CNP
            End With
        End If

        If CodFiscal <> String.Empty Then
            With sqlComm.Parameters.Add("@CodFiscal", SqlDbType.VarChar, 255)
                .Value = CodFiscal
            End With
        End If

        If CodPostal <> String.Empty Then
            With sqlComm.Parameters.Add("@CodPostal", SqlDbType.VarChar, 255)
                .Value = CodPostal
            End With
        End If

        If Cont <> String.Empty Then
            With sqlComm.Parameters.Add("@Cont", SqlDbType.VarChar, 255)
                .Value = Cont
            End With
        End If

        If Contact <> String.Empty Then
            With sqlComm.Parameters.Add("@Contact", SqlDbType.VarChar, 255)
                .Value = Contact
            End With
        End If

        If Email <> String.Empty Then
            With sqlComm.Parameters.Add("@Email", SqlDbType.VarChar, 255)
                .Value = Email
            End With
        End If

        If Fax <> String.Empty Then
            With sqlComm.Parameters.Add("@Fax", SqlDbType.VarChar, 255)
                .Value = Fax
            End With
        End If

        If Localitate <> String.Empty Then
            With sqlComm.Parameters.Add("@Localitate", SqlDbType.VarChar, 255)
                .Value = Localitate
            End With
        End If

        If Mobil <> String.Empty Then
            With sqlComm.Parameters.Add("@Mobil", SqlDbType.VarChar, 255)
                .Value = Mobil
            End With
        End If

        If RegComert <> String.Empty Then
            ' RegComert is sent under the shorter name @RegCom.
            With sqlComm.Parameters.Add("@RegCom", SqlDbType.VarChar, 255)
                .Value = RegComert
            End With
        End If

        If Telefon <> String.Empty Then
            With sqlComm.Parameters.Add("@Telefon", SqlDbType.VarChar, 255)
                .Value = Telefon
            End With
        End If

        Try
            sqlConn.Open()
            ' Runs after the connection opens and before the procedure executes, the same order
            ' that addCategorie uses.
            Call clsGetCod.SalvareCod()
            ' ExecuteScalar returns Object; the assignment converts it implicitly to Int64.
            savePartener = sqlComm.ExecuteScalar

            sqlConn.Close()
        Catch ex As Exception
            ' Any failure, whether at open, at the code save or at execution, is reported in a
            ' generic box without the exception text and yields 0, so callers can test the result
            ' for 0.
            MessageBox.Show("Eroare salvare partener!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            savePartener = 0
        Finally
            sqlConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Deletes one partner row by code. Because codPart is a Long, the concatenated statement holds
    ''' only digits. A failure is shown together with the database message and is not rethrown.
    ''' </summary>
    Private Sub delPartener(ByVal codPart As Long)
        Dim s As String = "DELETE FROM Parteneri WHERE CodPartener =" & codPart

        Try
            utilDB.executeNonQuery(s)

        Catch ex As Exception
            MessageBox.Show("Nu s-a putut sterge partenerul!" & vbNewLine & ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when a row is selected and _returnValori is set. Pending partner edits are saved
    ''' first. DialogResult then becomes Retry, which closes a form shown with ShowDialog and
    ''' reports Retry to its opener.
    ''' </summary>
    Private Sub dgvParteneri_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvParteneri.DoubleClick
        If Not IsNothing(dgvParteneri.CurrentRow) Then
            If _returnValori Then
                Call saveParteneri()
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If
        End If
    End Sub

#Region "Colectii Fise Tehnice"

    ''' <summary>
    ''' The caller supplies the collection code, which is inserted and returned unchanged. The name
    ''' passes through utilDB.OptimizareStrForSql before it is quoted into the statement.
    ''' </summary>
    Private Function addColectieFisa(ByVal codColectie As Long, ByVal Denumire As String) As Long
        Dim sqlcmd As String

        sqlcmd = "INSERT INTO ColectiiFise(codColectie, Denumire) VALUES (" & codColectie & ",'" & utilDB.OptimizareStrForSql(Denumire, True) & "')"
        utilDB.executeNonQuery(sqlcmd)

        Return codColectie
    End Function

    ''' <summary>
    ''' Renames the collection with the given code; only Denumire changes.
    ''' </summary>
    Private Sub modColectieFisa(ByVal codColectie As Long, ByVal Denumire As String)
        Dim sqlcmd As String
        sqlcmd = "UPDATE ColectiiFise SET Denumire = '" & utilDB.OptimizareStrForSql(Denumire, True) & "' WHERE codColectie =  " & codColectie
        utilDB.executeNonQuery(sqlcmd)
    End Sub

    ''' <summary>
    ''' Removes the collection and then every FisaTehnica row that carries its code. The two deletes
    ''' run as separate statements on one connection object, in this order.
    ''' </summary>
    Private Sub delColectieFisa(ByVal codColectie As Long)
        Dim sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlcmd As String

        sqlcmd = "DELETE FROM ColectiiFise WHERE codColectie = " & codColectie
        utilDB.executeNonQuery(sqlcmd, sqlConn)
        sqlcmd = "DELETE FROM FisaTehnica WHERE codColectie = " & codColectie
        utilDB.executeNonQuery(sqlcmd, sqlConn)

    End Sub

#End Region

    ''' <summary>
    ''' Inserts a technical sheet and returns its new codFisaTehnica. The key is drawn inside a
    ''' transaction on the same connection. The parameter order differs from modFisa (here
    ''' Specificatii comes before Parametrii and ConditiiG before ConditiiS), so each caller must
    ''' follow the signature of the method it calls.
    ''' </summary>
    Private Function addFisa(ByVal DenumireFisa As String, _
                             ByVal Specificatii As String, _
                             ByVal Parametrii As String, _
                             ByVal ConditiiG As String, _
                             ByVal ConditiiS As String, _
                             ByVal Alte As String, _
                             ByVal SpecificatiiP As String, _
                             ByVal ParametriiP As String, _
                             ByVal ConditiiGP As String, _
                             ByVal ConditiiSP As String, _
                             ByVal AlteP As String, _
                             ByVal SpecificatiiProducator As String, _
                             ByVal ParametriiProducator As String, _
                             ByVal ConditiiGProducator As String, _
                             ByVal ConditiiSProducator As String, _
                             ByVal AlteProducator As String, _
                             ByVal codColectie As Long) As Long
        Dim sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlComm As New SqlCommand

        With sqlComm
            .CommandText = "INSERT INTO FisaTehnica" & vbCrLf & _
                            "	(" & vbCrLf & _
                            "		Alte, " & vbCrLf & _
                            "		AltePr, " & vbCrLf & _
                            "		codFisaTehnica, " & vbCrLf & _
                            "		ConditiiG, " & vbCrLf & _
                            "		ConditiiGPr, " & vbCrLf & _
                            "		ConditiiS, " & vbCrLf & _
                            "		ConditiiSPr, " & vbCrLf & _
                            "		Denumire, " & vbCrLf & _
                            "		Parametrii, " & vbCrLf & _
                            "		ParametriiPr, " & vbCrLf & _
                            "		Specificatii, " & vbCrLf & _
                            "		SpecificatiiPr, " & vbCrLf & _
                            "		codColectie, " & vbCrLf & _
                            "		ConditiiGProducator, " & vbCrLf & _
                            "		ConditiiSProducator, " & vbCrLf & _
                            "		ParametriiProducator, " & vbCrLf & _
                            "		SpecificatiiProducator, " & vbCrLf & _
                            "		AlteProducator" & vbCrLf & _
                            "	)" & vbCrLf & _
                            "VALUES     " & vbCrLf & _
                            "	(" & vbCrLf & _
                            "		@Alte," & vbCrLf & _
                            "		@AltePr," & vbCrLf & _
                            "		@codFisaTehnica," & vbCrLf & _
                            "		@ConditiiG," & vbCrLf & _
                            "		@ConditiiGPr," & vbCrLf & _
                            "		@ConditiiS," & vbCrLf & _
                            "		@ConditiiSPr," & vbCrLf & _
                            "		@Denumire," & vbCrLf & _
                            "		@Parametrii," & vbCrLf & _
                            "		@ParametriiPr," & vbCrLf & _
                            "		@Specificatii," & vbCrLf & _
                            "		@SpecificatiiPr," & vbCrLf & _
                            "		@codColectie," & vbCrLf & _
                            "		@ConditiiGProducator," & vbCrLf & _
                            "		@ConditiiSProducator," & vbCrLf & _
                            "		@ParametriiProducator," & vbCrLf & _
                            "		@SpecificatiiProducator," & vbCrLf & _
                            "		@AlteProducator" & vbCrLf & _
                            "	)"
            .Connection = sqlConn
            ' Uses the connection's connect timeout, in seconds, as the command timeout as well.
            .CommandTimeout = sqlConn.ConnectionTimeout
            sqlConn.Open()

            Dim transact As SqlTransaction
            Dim sqlGC As clsGetCod


            ' The transaction must exist before clsGetCod is created, because clsGetCod receives
            ' both the connection and the transaction.
            transact = sqlConn.BeginTransaction
            .Transaction = transact
            sqlGC = New clsGetCod("FisaTehnica", "codFisaTehnica", sqlConn, transact)
            ' Assigning to the function name stores the return value now. If the insert later
            ' throws, the exception propagates and this value is never returned.
            addFisa = sqlGC.getCod

            Try
                ' Parameters are matched by name, so their order here need not follow the column
                ' list. Each text argument must be non-Nothing: AddWithValue with a null value
                ' leaves the parameter unsent and the INSERT fails. addDocument avoids this by
                ' substituting String.Empty.
                .Parameters.AddWithValue("@Denumire", DenumireFisa)
                .Parameters.AddWithValue("@Specificatii", Specificatii)
                .Parameters.AddWithValue("@Parametrii", Parametrii)
                .Parameters.AddWithValue("@ConditiiG", ConditiiG)
                .Parameters.AddWithValue("@ConditiiS", ConditiiS)
                .Parameters.AddWithValue("@Alte", Alte)

                .Parameters.AddWithValue("@SpecificatiiPr", SpecificatiiP)
                .Parameters.AddWithValue("@ParametriiPr", ParametriiP)
                .Parameters.AddWithValue("@ConditiiGPr", ConditiiGP)
                .Parameters.AddWithValue("@ConditiiSPr", ConditiiSP)
                .Parameters.AddWithValue("@AltePr", AlteP)

                .Parameters.AddWithValue("@codFisaTehnica", addFisa)
                .Parameters.AddWithValue("@codColectie", codColectie)

                .Parameters.AddWithValue("@ParametriiProducator", ParametriiProducator)
                .Parameters.AddWithValue("@ConditiiGProducator", ConditiiGProducator)
                .Parameters.AddWithValue("@ConditiiSProducator", ConditiiSProducator)
                .Parameters.AddWithValue("@SpecificatiiProducator", SpecificatiiProducator)
                .Parameters.AddWithValue("@AlteProducator", AlteProducator)

                .ExecuteNonQuery()

                ' Commit on clsGetCod is reached only after ExecuteNonQuery returns without
                ' throwing.
                sqlGC.Commit()

            Finally
                ' Rollback is attempted on every exit, and any exception it raises is ignored; the
                ' connection is then closed.
                Try
                    transact.Rollback()
                Catch
                End Try
                sqlConn.Close()
            End Try
        End With
    End Function

    ''' <summary>
    ''' Overwrites every column of one technical sheet, including codColectie, so it can also move a
    ''' sheet to another collection. Text values pass through utilDB.OptimizareStrForSql and are
    ''' written as N'...' Unicode literals; codes are concatenated as numbers.
    ''' </summary>
    Private Sub modFisa(ByVal codFisaTehnica As Long, ByVal codColectie As Long, ByVal DenumireFisa As String, ByVal Parametrii As String, ByVal Specificatii As String, _
                        ByVal ConditiiS As String, ByVal ConditiiG As String, ByVal Alte As String, _
                        ByVal ParametriiP As String, ByVal SpecificatiiP As String, _
                        ByVal ConditiiSP As String, ByVal ConditiiGP As String, ByVal AlteP As String, _
                        ByVal ParametriiProducator As String, ByVal SpecificatiiProducator As String, _
                        ByVal ConditiiSProducator As String, ByVal ConditiiGProducator As String, ByVal AlteProducator As String)
        Dim sqlcmd As String

        sqlcmd = "UPDATE FisaTehnica " & vbCrLf & _
                "SET codColectie = " & codColectie & ", " & vbCrLf & _
                "Denumire=N'" & utilDB.OptimizareStrForSql(DenumireFisa, True) & "', " & vbCrLf & _
                "Parametrii=N'" & utilDB.OptimizareStrForSql(Parametrii, True) & "', " & vbCrLf & _
                "Specificatii=N'" & utilDB.OptimizareStrForSql(Specificatii, True) & "', " & vbCrLf & _
                "ConditiiS=N'" & utilDB.OptimizareStrForSql(ConditiiS, True) & "', " & vbCrLf & _
                "ConditiiG=N'" & utilDB.OptimizareStrForSql(ConditiiG, True) & "', " & vbCrLf & _
                "Alte=N'" & utilDB.OptimizareStrForSql(Alte, True) & "', " & vbCrLf & _
                "ParametriiPr=N'" & utilDB.OptimizareStrForSql(ParametriiP, True) & "', " & vbCrLf & _
                "SpecificatiiPr=N'" & utilDB.OptimizareStrForSql(SpecificatiiP, True) & "', " & vbCrLf & _
                "ConditiiSPr=N'" & utilDB.OptimizareStrForSql(ConditiiSP, True) & "', " & vbCrLf & _
                "ConditiiGPr=N'" & utilDB.OptimizareStrForSql(ConditiiGP, True) & "', " & vbCrLf & _
                "AltePr=N'" & utilDB.OptimizareStrForSql(AlteP, True) & "', " & vbCrLf & _
                "ParametriiProducator=N'" & utilDB.OptimizareStrForSql(ParametriiProducator, True) & "', " & vbCrLf & _
                "SpecificatiiProducator=N'" & utilDB.OptimizareStrForSql(SpecificatiiProducator, True) & "', " & vbCrLf & _
                "ConditiiSProducator=N'" & utilDB.OptimizareStrForSql(ConditiiSProducator, True) & "', " & vbCrLf & _
                "ConditiiGProducator=N'" & utilDB.OptimizareStrForSql(ConditiiGProducator, True) & "', " & vbCrLf & _
                "AlteProducator=N'" & utilDB.OptimizareStrForSql(AlteProducator, True) & "' " & vbCrLf & _
                "WHERE codFisaTehnica=" & codFisaTehnica


        Dim sqlConnMod As New SqlConnection(utilDB.dataBaseConnectionString)
        ' The update runs through utilDB on a new connection object.
        utilDB.executeNonQuery(sqlcmd, sqlConnMod)
    End Sub

    ''' <summary>
    ''' Deletes a technical sheet after counting the equipment links that point to it. With zero
    ''' links it deletes at once; otherwise it asks first. Example: 3 links produce the prompt "Este
    ''' folosita pentru 3 echipamente." and the row is deleted only on Yes. Only the FisaTehnica row
    ''' is removed here.
    ''' </summary>
    Private Sub delFisa(ByVal codFisa As Long)
        Dim sqlConn As SqlConnection
        Dim sqlcmd As String
        Dim nrEchip As Integer

        sqlcmd = "SELECT COUNT(*) FROM Link_Echipamente_FisaTehnica WHERE codFisaTehnica=" & codFisa
        sqlConn = New SqlConnection(utilDB.dataBaseConnectionString)
        ' The COUNT scalar is converted implicitly to Integer.
        nrEchip = utilDB.executeScalar(sqlcmd, sqlConn)

        ' The sqlcmd variable is reused to hold the prompt text.
        sqlcmd = "Stergeti fisa tehnica selectata?" & vbNewLine & "Este folosita pentru " & nrEchip & " echipamente."

        ' OrElse short-circuits, so the question box appears only when nrEchip is not 0.
        If nrEchip = 0 OrElse MessageBox.Show(sqlcmd, "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            sqlcmd = "DELETE FROM fisaTehnica WHERE codFisaTehnica= " & codFisa
            utilDB.executeNonQuery(sqlcmd, sqlConn)
        End If
    End Sub

#Region "Documente externe"
    ''' <summary>
    ''' Wraps the path stored in the current document row as a FileInfo, or returns Nothing when no
    ''' row is current. It does not check that the file exists.
    ''' </summary>
    Private ReadOnly Property FisierSelectat() As System.IO.FileInfo
        Get
            If Not IsNothing(dgvDocumenteExterne.CurrentRow) Then
                Return New FileInfo(dgvDocumenteExterne.CurrentRow.Cells(dgcolCaleDocument.Name).Value.ToString)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as addColectieFisa, for document collections: the caller-supplied code is
    ''' inserted and returned unchanged.
    ''' </summary>
    Private Function addColectieDocumente(ByVal codColectie As Int64, ByVal Denumire As String) As Int64
        Dim sqlcmd As String

        sqlcmd = "INSERT INTO ColectiiDocumente(codColectie, Denumire) VALUES (" & codColectie & ",'" & utilDB.OptimizareStrForSql(Denumire, True) & "')"
        utilDB.executeNonQuery(sqlcmd)

        Return codColectie
    End Function

    Private Sub modColectieDocumente(ByVal codColectie As Long, ByVal Denumire As String)
        Dim sqlcmd As String
        sqlcmd = "UPDATE ColectiiDocumente SET Denumire = '" & utilDB.OptimizareStrForSql(Denumire, True) & "' WHERE codColectie =  " & codColectie
        utilDB.executeNonQuery(sqlcmd)
    End Sub

    ''' <summary>
    ''' Unlike delColectieFisa, this removes only the collection row; Documente rows are not touched
    ''' here.
    ''' </summary>
    Private Sub delColectieDocumente(ByVal codColectie As Long)
        Dim sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlcmd As String

        sqlcmd = "DELETE FROM ColectiiDocumente WHERE codColectie = " & codColectie
        utilDB.executeNonQuery(sqlcmd, sqlConn)
    End Sub

    ''' <summary>
    ''' Inserts a document record and returns its new code, taken from clsGetCod. Codes are
    ''' concatenated as numbers, while title and path are sent as parameters. A Nothing title or
    ''' path becomes String.Empty, so each parameter is always sent.
    ''' </summary>
    Private Function addDocument(ByVal codColectie As Int64, ByVal Titlu As String, ByVal Cale As String) As Int64
        Dim codDocument As Int64 = New clsGetCod("Documente", "codDocument").getCod
        Dim sqlCmd As String = "INSERT INTO Documente" & vbCrLf & _
                                "                      (codDocument, codColectie, Titlu, Cale)" & vbCrLf & _
                                "VALUES     (" & codDocument & "," & codColectie & ",@Titlu,@Cale)"

        ' Using disposes the command and the connection, which closes the connection even when
        ' ExecuteNonQuery throws.
        Using sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
            Using sqlComm As New SqlCommand(sqlCmd, sqlConn)
                sqlComm.Parameters.AddWithValue("@Titlu", If(Titlu, String.Empty))
                sqlComm.Parameters.AddWithValue("@Cale", If(Cale, String.Empty))
                sqlConn.Open()
                sqlComm.ExecuteNonQuery()
            End Using
        End Using

        Return codDocument
    End Function

    ''' <summary>
    ''' Updates the collection, title and path of one document, with the same Nothing-to-empty rule
    ''' as addDocument.
    ''' </summary>
    Private Sub modDocument(ByVal codDocument As Int64, ByVal codColectie As Int64, ByVal Titlu As String, ByVal Cale As String)
        Dim sqlCmd As String

        sqlCmd = "UPDATE    Documente" & vbCrLf & _
                                "SET              codColectie =" & codColectie & ", Titlu =@Titlu, Cale =@Cale" & vbCrLf & _
                                "WHERE     (codDocument = " & codDocument & ")"

        Using sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
            Using sqlComm As New SqlCommand(sqlCmd, sqlConn)
                sqlComm.Parameters.AddWithValue("@Titlu", If(Titlu, String.Empty))
                sqlComm.Parameters.AddWithValue("@Cale", If(Cale, String.Empty))
                sqlConn.Open()
                sqlComm.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Removes only the database row; this code does not touch the file at the stored path.
    ''' </summary>
    Private Sub delDocument(ByVal codDocument As Int64)
        Dim sqlCmd As String

        sqlCmd = "DELETE FROM Documente" & vbCrLf & _
                    "WHERE     (codDocument = " & codDocument & ")"

        utilDB.executeNonQuery(sqlCmd)
    End Sub

    Private Sub dgvDocumenteExterne_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDocumenteExterne.CellContentClick
        ' Ignores clicks on the header row (RowIndex -1) and on any column except the path column.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> dgcolCaleDocument.Index Then Exit Sub
        Dim dgcCale As DataGridViewCell = dgvDocumenteExterne.Rows(e.RowIndex).Cells(dgcolCaleDocument.Index)
        Dim ofd As New OpenFileDialog

        ofd.Filter = filtruOfd
        ' Convert.ToString turns Nothing or DBNull into an empty string, and File.Exists of an
        ' empty string is False. The dialog therefore preselects a file only when the stored path
        ' exists.
        If IO.File.Exists(Convert.ToString(dgcCale.Value)) Then ofd.FileName = Convert.ToString(dgcCale.Value)

        ' Cancelling leaves the cell unchanged. OK writes the chosen full path into the grid only,
        ' not into the database.
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            dgcCale.Value = ofd.FileName
        End If

    End Sub

    Private Sub dgvDocumenteExterne_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDocumenteExterne.DoubleClick
        ' Closes the form with Retry only when returnareDocument reports a returnable row.
        If returnareDocument() Then Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Sub

    ''' <summary>
    ''' Returns True only when a document row is current and _returnValori is set, and saves the
    ''' documents tab first if it is marked modified. With no current row, or with return mode off,
    ''' it returns False without saving.
    ''' </summary>
    Private Function returnareDocument() As Boolean
        If Not IsNothing(dgvDocumenteExterne.CurrentRow) Then
            If _returnValori Then
                If tpDocumenteExterne.Modificat Then
                    saveDocumenteExterne()
                End If
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

#End Region

#Region "Categorie Auto Piese"
    ''' <summary>
    ''' Adds a vehicle category through the addTipAuto stored procedure and returns the value the
    ''' procedure selects, converted by Optim.getLongValue. On failure the exception message is
    ''' shown and the function returns its default of 0, the same failure value that savePartener
    ''' uses.
    ''' </summary>
    Private Function addCategorie(ByVal Denumire As String) As Long
        ' utilDB.createSProcCommand supplies the command together with its connection; this method
        ' opens and closes that connection.
        Dim sqlCmd As SqlCommand = utilDB.createSProcCommand("addTipAuto")

        sqlCmd.Parameters.Add("@codTipAuto", SqlDbType.BigInt).Value = New GarneTo.Utilitare.clsGetCod("TipAuto", "codTipAuto").getCod

        sqlCmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = Denumire

        Try
            sqlCmd.Connection.Open()
            ' As in savePartener, the code save runs after the connection opens and before the
            ' procedure executes.
            Call clsGetCod.SalvareCod()
            addCategorie = Optim.getLongValue(sqlCmd.ExecuteScalar)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Renames one category. The statement runs through utilDB.executeScalar, and its result is
    ''' ignored.
    ''' </summary>
    Private Sub modCategorie(ByVal codTipAuto As Long, ByVal Denumire As String)
        Dim s As String = "UPDATE TipAuto SET Denumire = '" & utilDB.OptimizareStrForSql(Denumire, True) & "' WHERE codTipAuto = " & codTipAuto

        utilDB.executeScalar(s)
    End Sub


#End Region

#End Region

End Class
