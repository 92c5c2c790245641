' Exports one investment's estimates from the SQL Server database into six dBase tables over OLE
' DB, so that Primavera can import them. All the work starts in the constructor. The user confirms
' the export conditions, the investment must have structures two levels below it, then fillDataSet
' loads and adjusts typed tables EP1 to EP6. After that, addInPrimavera builds insert commands,
' replaces the dBase tables and writes every row. The dataset and the six adapters are the shared
' state between these steps, and progress goes to the given BackgroundWorker as steps 1 to 12 of
' 12. Option Compare Text makes the string "=" tests in this file case-insensitive.
Option Compare Text
Imports System.Data.OleDb
Imports GarneTo.Utilitare
Public Class ExportPrimavera
#Region "textForButtons"
    'toate ajutatoare la mesageBox
    Private ReadOnly Property textBtn_Exporta() As String
        Get
            Return "Exporta"
        End Get
    End Property
    Private ReadOnly Property textBtn_OK() As String
        Get
            Return "OK"
        End Get
    End Property

#End Region

    Private cInv As Long
    Private bgw As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Each adapter serves the dataset table with the same number and only ever receives an
    ''' InsertCommand, set in setupCnnString; it is used solely to push rows into dBase.
    ''' </summary>
    Private adp1 As OleDbDataAdapter = New OleDbDataAdapter
    Private adp2 As OleDbDataAdapter = New OleDbDataAdapter
    Private adp3 As OleDbDataAdapter = New OleDbDataAdapter
    Private adp4 As OleDbDataAdapter = New OleDbDataAdapter
    Private adp5 As OleDbDataAdapter = New OleDbDataAdapter
    Private adp6 As OleDbDataAdapter = New OleDbDataAdapter
    ''' <summary>
    ''' Filled from SQL Server by fillDataSet and then read by adp1 to adp6 in insertInPrimavera, so
    ''' the same instance must live through both phases.
    ''' </summary>
    Private dsExportPrimav As dsExportPrimavera = New dsExportPrimavera
    ''' <summary>
    ''' The constructor runs the whole export. Cancel on the conditions dialog, or a zero count of
    ''' estimates, ends it before anything is read or written.
    ''' </summary>
    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, _
                   ByVal codInv As Long, _
                   ByVal cale As String)
        Me.bgw = bgw
        If afisareConditii() = DialogResult.Cancel Then
            Exit Sub
        Else
            ' countDevize counts structures two levels below the investment; with none there is
            ' nothing to export.
            If Me.countDevize(codInv) = 0 Then
                Exit Sub
            End If
            ' Rows must be loaded before addInPrimavera, because pregPtAdd marks them as added and
            ' insertInPrimavera writes them.
            Call Me.fillDataSet(codInv)

            Me.addInPrimavera(codInv, cale)
        End If

    End Sub

    ''' <summary>
    ''' Returns False for an empty path or when stergTabeleExistente fails; in both cases no table
    ''' is created and no row is written.
    ''' </summary>
    Private Function addInPrimavera(ByVal codInv As Long, ByVal cale As String) As Boolean
        If setupCnnString(codInv, cale) Then

            ' Tables are only created after the existing ones are removed, since creareBDPrimavera
            ' uses fixed names derived from the investment code.
            If (ExportInPrimavera.stergTabeleExistente(cale, codInv)) Then
                creareBDPrimavera(codInv, cale)
                pregPtAdd()
                insertInPrimavera(codInv)
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Writes the tables in order EP1 to EP6, reporting steps 7 to 12 after each table; each Update
    ''' runs the InsertCommand once per row in the Added state.
    ''' </summary>
    Private Sub insertInPrimavera(ByVal codInvestitie As Long)
        'adaugarea pe rand a TablApdater-elor
        adp1.Update(dsExportPrimav.EP1)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 7, "Adaugat in EP1..."))
        adp2.Update(dsExportPrimav.EP2)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 8, "Adaugat in EP2..."))
        adp3.Update(dsExportPrimav.EP3)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 9, "Adaugat in EP3..."))
        adp4.Update(dsExportPrimav.EP4)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 10, "Adaugat in EP4..."))
        adp5.Update(dsExportPrimav.EP5)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 11, "Adaugat in EP5..."))
        adp6.Update(dsExportPrimav.EP6)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 12, "Adaugat in EP6..."))
    End Sub
    ''' <summary>
    ''' Fill and the edits in fillDataSet leave rows Unchanged or Modified, and the adapters have no
    ''' UpdateCommand. AcceptChanges first makes every row Unchanged, which SetAdded requires, so
    ''' that Update sends all rows through InsertCommand.
    ''' </summary>
    Private Sub pregPtAdd()

        Me.dsExportPrimav.AcceptChanges()
        Dim tabela As DataTable
        Dim r As DataRow
        For Each tabela In dsExportPrimav.Tables
            For Each r In tabela.Rows
                r.SetAdded()
            Next
        Next
    End Sub

    ''' <summary>
    ''' Creates the six dBase tables in the folder given by cale. Character widths here match the
    ''' parameter sizes in setupCnnString, and numeric columns receive Double parameters.
    ''' </summary>
    Private Sub creareBDPrimavera(ByVal cInv As Long, ByVal cale As String)
        ' Table suffix is the last four characters of the code, e.g. 2015000123 gives "0123" and
        ' tables EP1_0123 to EP6_0123. A code shorter than four characters makes Substring throw.
        Dim s As String = cInv.ToString.Substring(cInv.ToString.Length - 4, 4)
        Dim cnn As OleDbConnection = New OleDbConnection(GarneTo.Utilitare.utilDB.dBaseConnectionStringOLEDB(cale))
        Dim sqlToExec As String = "CREATE TABLE EP1_" + s + " (CODIN char(10),DENIN char(100),VALC numeric,DATOF DateTime,BENEF char(100))"
        GarneTo.Utilitare.utilDB.dBaseExecuteNonQuery(sqlToExec, cnn)
        sqlToExec = "CREATE TABLE EP2_" + s + " (CODOB char(10),DENOB char(100),VALC numeric)"
        GarneTo.Utilitare.utilDB.dBaseExecuteNonQuery(sqlToExec, cnn)
        sqlToExec = "CREATE TABLE EP3_" + s + " (CODOB char(10),NRDEV char(10),DENOB char(100),VALC numeric,P_CH_IND numeric,P_PROFIT numeric)"
        GarneTo.Utilitare.utilDB.dBaseExecuteNonQuery(sqlToExec, cnn)
        sqlToExec = "CREATE TABLE EP4_" + s + " (CODOB char(10),NRDEV char(10),ID numeric,CODART char(15),DENART1 char(254),DENART2 char(200),CANT numeric,UM char(10),CANTEX numeric,COST_DIR numeric,COST_TOT numeric)"
        GarneTo.Utilitare.utilDB.dBaseExecuteNonQuery(sqlToExec, cnn)
        sqlToExec = "CREATE TABLE EP5_" + s + " (CODOB char(10),NRDEV char(10),ID numeric,CODART char(15),TIPRE char(1),CODRE char(20),NORMA numeric,UM char(10),PRET numeric)"
        GarneTo.Utilitare.utilDB.dBaseExecuteNonQuery(sqlToExec, cnn)
        sqlToExec = "CREATE TABLE EP6_" + s + " (TIPRE char(1),CODRE char(20),DESCR char(60),UM char(10),PRET numeric)"
        GarneTo.Utilitare.utilDB.dBaseExecuteNonQuery(sqlToExec, cnn)
    End Sub
    ''' <summary>
    ''' Returns False only for an empty path. Otherwise it wires an insert command to each adapter;
    ''' the connection is not opened here, and each adapter's Update handles it.
    ''' </summary>
    Private Function setupCnnString(ByVal codInvestitie As Long, ByVal _calePrimavera As String) As Boolean

        If _calePrimavera = "" Then
            Return False
        End If

        Dim connString As String = utilDB.dBaseConnectionStringOLEDB(_calePrimavera)

        Dim dBaseCnn As OleDbConnection = New OleDbConnection(connString)

        Dim s As String
        Dim oleDbInsertCommand As OleDbCommand
        ' Must give the same suffix as creareBDPrimavera so the inserts reach the tables just
        ' created.
        s = codInvestitie.ToString.Substring(codInvestitie.ToString.Length - 4, 4)

        ' OLE DB parameters bind by position, so the order of these Add calls has to follow the
        ' column order in the text returned by sqsAddCommand. The last argument maps each
        ' parameter to a dataset column, from which Update reads each row's value.
        oleDbInsertCommand = New OleDbCommand(ExportInPrimavera.EP1.sqsAddCommand(s), dBaseCnn)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP1.CODINColumn.ColumnName, OleDbType.Char, 10, Me.dsExportPrimav.EP1.CODINColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP1.DENINColumn.ColumnName, OleDbType.Char, 100, Me.dsExportPrimav.EP1.DENINColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP1.VALCColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP1.VALCColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP1.DATAOFColumn.ColumnName, OleDbType.Date, 8, Me.dsExportPrimav.EP1.DATAOFColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP1.BENEFColumn.ColumnName, OleDbType.Char, 100, Me.dsExportPrimav.EP1.BENEFColumn.ColumnName)
        adp1.InsertCommand = oleDbInsertCommand

        'addComm2
        oleDbInsertCommand = New OleDbCommand(ExportInPrimavera.EP2.sqsAddCommand(s), dBaseCnn)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP2.CODOBColumn.ColumnName, OleDbType.Char, 10, Me.dsExportPrimav.EP2.CODOBColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP2.DENOBColumn.ColumnName, OleDbType.Char, 100, Me.dsExportPrimav.EP2.DENOBColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP2.VALCColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP2.VALCColumn.ColumnName)
        adp2.InsertCommand = oleDbInsertCommand
        'addComm3
        oleDbInsertCommand = New OleDbCommand(ExportInPrimavera.EP3.sqsAddCommand(s), dBaseCnn)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP3.CODOBColumn.ColumnName, OleDbType.Char, 10, Me.dsExportPrimav.EP3.CODOBColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP3.NRDEVColumn.ColumnName, OleDbType.Char, 10, Me.dsExportPrimav.EP3.NRDEVColumn.ColumnName)

        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP3.DENOBColumn.ColumnName, OleDbType.Char, 100, Me.dsExportPrimav.EP3.DENOBColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP3.VALCColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP3.VALCColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP3.P_CH_INDColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP3.P_CH_INDColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP3.P_PROFITColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP3.P_PROFITColumn.ColumnName)
        adp3.InsertCommand = oleDbInsertCommand
        'addComm4
        oleDbInsertCommand = New OleDbCommand(ExportInPrimavera.EP4.sqsAddCommand(s), dBaseCnn)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.CODOBColumn.ColumnName, OleDbType.Char, 10, Me.dsExportPrimav.EP4.CODOBColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.NRDEVColumn.ColumnName, OleDbType.Char, 10, Me.dsExportPrimav.EP4.NRDEVColumn.ColumnName)

        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.IDColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP4.IDColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.CODARTColumn.ColumnName, OleDbType.Char, 15, Me.dsExportPrimav.EP4.CODARTColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.DENART1Column.ColumnName, OleDbType.Char, 254, Me.dsExportPrimav.EP4.DENART1Column.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.DENART2Column.ColumnName, OleDbType.Char, 200, Me.dsExportPrimav.EP4.DENART2Column.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.CANTColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP4.CANTColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.UMColumn.ColumnName, OleDbType.Char, 8, Me.dsExportPrimav.EP4.UMColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.CANTEXColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP4.CANTEXColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.COST_DIRColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP4.COST_DIRColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP4.COST_TOTColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP4.COST_TOTColumn.ColumnName)
        adp4.InsertCommand = oleDbInsertCommand
        'addComm5
        oleDbInsertCommand = New OleDbCommand(ExportInPrimavera.EP5.sqsAddCommand(s), dBaseCnn)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.CODOBColumn.ColumnName, OleDbType.Char, 10, Me.dsExportPrimav.EP5.CODOBColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.NRDEVColumn.ColumnName, OleDbType.Char, 10, Me.dsExportPrimav.EP5.NRDEVColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.IDColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP5.IDColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.CODARTColumn.ColumnName, OleDbType.Char, 15, Me.dsExportPrimav.EP5.CODARTColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.TIPREColumn.ColumnName, OleDbType.Char, 1, Me.dsExportPrimav.EP5.TIPREColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.CODREColumn.ColumnName, OleDbType.Char, 20, Me.dsExportPrimav.EP5.CODREColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.NORMAColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP5.NORMAColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.UMColumn.ColumnName, OleDbType.Char, 8, Me.dsExportPrimav.EP5.UMColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP5.PRETColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP5.PRETColumn.ColumnName)

        adp5.InsertCommand = oleDbInsertCommand


        'addComm6
        oleDbInsertCommand = New OleDbCommand(ExportInPrimavera.EP6.sqsAddCommand(s), dBaseCnn)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP6.TIPREColumn.ColumnName, OleDbType.Char, 1, Me.dsExportPrimav.EP6.TIPREColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP6.CODREColumn.ColumnName, OleDbType.Char, 20, Me.dsExportPrimav.EP6.CODREColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP6.DESCRColumn.ColumnName, OleDbType.Char, 60, Me.dsExportPrimav.EP6.DESCRColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP6.UMColumn.ColumnName, OleDbType.Char, 8, Me.dsExportPrimav.EP6.UMColumn.ColumnName)
        oleDbInsertCommand.Parameters.Add(Me.dsExportPrimav.EP6.PRETColumn.ColumnName, OleDbType.Double, 255, Me.dsExportPrimav.EP6.PRETColumn.ColumnName)
        adp6.InsertCommand = oleDbInsertCommand
        Return True

    End Function
    ''' <summary>
    ''' Loads EP1 to EP6 for the investment, reporting steps 1 to 6. It also shapes EP4 and EP5 to
    ''' the target format: long names are cut, article codes are copied and percentage prices are
    ''' computed.
    ''' </summary>
    Private Sub fillDataSet(ByVal codInvestitie As Long)

        ' One adapter is reused for every table, with only CommandText changed before each Fill.
        Dim sdaEpX As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter("", utilDB.dataBaseConnectionString)
        sdaEpX.SelectCommand.CommandText = ExportInPrimavera.EP1.sqsSelectFill(codInvestitie)
        sdaEpX.Fill(dsExportPrimav.EP1)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 1, "EP1..."))

        sdaEpX.SelectCommand.CommandText = ExportInPrimavera.EP2.sqsSelectFill(codInvestitie)
        sdaEpX.Fill(dsExportPrimav.EP2)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 2, "EP2..."))

        sdaEpX.SelectCommand.CommandText = ExportInPrimavera.EP3.sqsSelectFill(codInvestitie)
        sdaEpX.Fill(dsExportPrimav.EP3)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 3, "EP3..."))

        ' The user's answer picks one of two EP4 queries; the question is asked in the middle of
        ' filling.
        If System.Windows.Forms.MessageBox.Show("Se distribuie spor deviz pe articol (in EP4 si EP5)?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            sdaEpX.SelectCommand.CommandText = ExportInPrimavera.EP4.sqsSelectFill(codInvestitie, True)
        Else
            sdaEpX.SelectCommand.CommandText = ExportInPrimavera.EP4.sqsSelectFill(codInvestitie, False)
        End If      '' True-> daca doresc spor la valoare fara denumiri
        sdaEpX.Fill(dsExportPrimav.EP4)
        ' DENART1 is cut to 254 characters to fit the char(254) column and the 254-size parameter.
        For Each c As dsExportPrimavera.EP4Row In dsExportPrimav.EP4.Select
            If Not c.IsDENART1Null Then
                If c.DENART1.Length > 254 Then
                    c.DENART1 = c.DENART1.Substring(0, 254)
                End If
            End If

        Next

        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 4, "EP4..."))

        sdaEpX.SelectCommand.CommandText = ExportInPrimavera.EP5.sqsSelectFill(codInvestitie)
        sdaEpX.Fill(dsExportPrimav.EP5)

        ' Copies each EP4 article code onto the EP5 rows with the same CODOB, NRDEV and ID. This
        ' must precede the percentage loop below, whose filter matches on CODART.
        For Each r_4 As DataRow In dsExportPrimav.EP4.Rows
            For Each r_5 As DataRow In dsExportPrimav.EP5.Select("CODOB='" + r_4("CODOB").ToString + "' AND NRDEV='" + r_4("NRDEV").ToString + "' AND ID=" + r_4("ID").ToString)
                r_5("CODART") = r_4("CODART")
            Next

        Next
        ' An EP5 row with TIPRE "m" and UM "%" is priced as a percentage of the other materials of
        ' the same article. Because of Option Compare Text, "M" also matches here.
        For Each r_5 As DataRow In dsExportPrimav.EP5.Rows
            If GarneTo.Utilitare.Optim.getStringValue(r_5("TIPRE")) = "m" AndAlso GarneTo.Utilitare.Optim.getStringValue(r_5("UM")) = "%" Then
                ''pentru articol preiau valoare din EP4
                Dim norma As Decimal = GarneTo.Utilitare.Optim.getDecimalValue(r_5("NORMA"))
                ''verificare suplimentara
                If norma = 0 Then
                    ' A zero norm would give a price of zero; such rows keep the PRET they were
                    ' loaded with.
                    Continue For
                End If

                Dim sum As Decimal = 0


                ' Sums PRET times NORMA over the materials of the same article, excluding "%"
                ' rows. Because of that exclusion, percentage rows never feed each other and their
                ' order does not matter.
                For Each r_52 As DataRow In dsExportPrimav.EP5.Select("CODOB='" + r_5("CODOB").ToString + "' AND NRDEV='" + r_5("NRDEV").ToString + "' AND ID=" + r_5("ID").ToString + " AND CODART='" + r_5("CODART").ToString + "' AND TIPRE='m' AND UM<>'%'")

                    sum += GarneTo.Utilitare.Optim.getDecimalValue(r_52("PRET")) * GarneTo.Utilitare.Optim.getDecimalValue(r_52("NORMA"))

                Next
                ' Example: materials at PRET 10 with NORMA 2 and at PRET 5 with NORMA 4 give a sum
                ' of 40, and a norm of 5 then gives a PRET of 40 * 5 / 100 = 2.
                r_5("PRET") = (sum * norma) / 100

            End If
        Next

        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 5, "EP5..."))
        sdaEpX.SelectCommand.CommandText = ExportInPrimavera.EP6.sqsSelectFill(codInvestitie)
        ' Constraint checking is turned off before EP6 is filled, so rows that break the typed
        ' dataset's keys or relations do not make Fill throw a constraint exception.
        Me.dsExportPrimav.EnforceConstraints = False
        sdaEpX.Fill(dsExportPrimav.EP6)
        bgw.ReportProgress(1, New GarneTo.Utilitare.Class_Param_Progress(12, 6, "EP6..."))
    End Sub
    ''' <summary>
    ''' Shows the list of conditions the data must meet and returns the dialog's result. The
    ''' constructor stops only on Cancel; any other result continues the export.
    ''' </summary>
    Private Function afisareConditii() As DialogResult

        Dim titluFereastra As String = "Devizele pe care doriti sa le exportati intrunesc cerintele de mai jos ?"
        Dim continutFerastra As String = "   Datele care urmeaza a fi exportate, pentru a fi compatibile cu aplicatia" & vbCrLf & _
            "Primavera trebuie sa indeplimeasca urmatoarele conditii:" & vbCrLf & _
            "   1. In Devizele exportate nu trebuie sa aveti resurse adaugate direct," & vbCrLf & _
            "adaugate pe alte pozitii decat cele pe care se afla si articole" & vbCrLf & _
            "   2. Aplicatia Primavera nu permite ca o resursa sa aiba preturi diferite" & vbCrLf & _
            "in devize diferite din aceeasi investitie. Daca aveti astfel de resurse" & vbCrLf & _
            "puteti rezolva aceasta problema prin uniformizarea preturile din modulul" & vbCrLf & _
            "Lista de resurse pe investitie." & vbCrLf & _
            "   3. ALTE CONDITII LEGATE DE STRUCTURA DENORMALIZATA"

        Dim fConditii As DevizD.msgErr = New DevizD.msgErr(continutFerastra, titluFereastra, "DaNu")

        fConditii.ShowDialog()
        Return fConditii.DialogResult
    End Function

    ''' <summary>
    ''' Counts Structura rows whose parent is itself a child of codInv, i.e. rows two levels below
    ''' the investment. The code is a Long and is inserted without quotes.
    ''' </summary>
    Private ReadOnly Property countDevize(ByVal codInv As Long) As Long
        Get
            Dim sqsGetCt As String = "SELECT     COUNT(Structura_1.codStructura) AS Expr1" & System.Environment.NewLine & _
                                     "FROM         Structura INNER JOIN" & System.Environment.NewLine & _
                                     "                      Structura AS Structura_1 ON Structura.codStructura = Structura_1.codParinte" & System.Environment.NewLine & _
                                     "WHERE     (Structura.codParinte = " + codInv.ToString + ")" & System.Environment.NewLine & _
                                     System.Environment.NewLine & _
                                     System.Environment.NewLine & _
                                     System.Environment.NewLine

            ' The scalar is converted with CInt before being returned as Long.
            Return CInt(GarneTo.Utilitare.utilDB.executeScalar(sqsGetCt))
        End Get
    End Property

End Class
