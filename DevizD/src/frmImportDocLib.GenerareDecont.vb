' Creates payment-settlement records (Decont) while importing documents, and runs the two
' background imports of this wizard step. generareDecont and creezSituatiePlata run every
' statement on the connection and transaction the caller passes in, so the caller decides whether
' the changes are committed. ImportaDevizeSelectate and ImportaSituatiiPlataSelectate check the
' checked tree nodes for errors. If none are found they disable the form and start a
' BackgroundWorker, whose ProgressChanged and RunWorkerCompleted handlers drive the wizard form
' stored in _frmImpExp. That reference must be set before the worker starts. The grid and menu
' handlers move payment-situation rows between the source side (Doclib) and the target side
' (ISDP).
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates a Decont under the structure node codStructuraDeviz, copies its header fields into
    ''' Decont and its Structura row, links estimates when none are linked, and sets their VAT.
    ''' codDecont and codDevizFisier are outputs; codDevizDocLib is only read, to find the VAT row
    ''' in DsStructImport. Each step reads keys written by the step before it, so the order must
    ''' stay as it is.
    ''' </summary>
    Private Sub generareDecont(ByRef codDecont As Long, ByRef codDevizFisier As Long, ByRef codDevizDocLib As Long, denumireDecont As String, _
                               dataDecont As Date, codStructuraDeviz As Long, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        ' 1. Adaug decontul
        Dim dsSTreeSource As New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
        dsSTreeSource.Clear()
        Dim adapSTreeSource As New SqlClient.SqlDataAdapter()
        Dim cmdSTreeSource As New SqlClient.SqlCommand
        cmdSTreeSource.Connection = cnn
        cmdSTreeSource.Transaction = tran
        ' Fills the tree source that the settlement window uses, so the node for codStructuraDeviz
        ' can be looked up by its key.
        cmdSTreeSource.CommandText = utilInv.getSQLSFillInvestitii(False, True, enum_TipFereastraInvestitii.investitii_Decont, _
                                                                   False, False, "", False, False)
        adapSTreeSource.SelectCommand = cmdSTreeSource
        adapSTreeSource.Fill(dsSTreeSource)
        Dim NodCrt As DSDate.TreeViewSourceRow
        ' If codStructuraDeviz is not among the filled nodes, NodCrt is Nothing and the next line
        ' throws, ending the caller's work inside its transaction.
        NodCrt = dsSTreeSource.FindBycodNod(codStructuraDeviz)
        ' The returned value is used as the codStructura of the new Decont row, and the next query
        ' maps it to the row's codDecont.
        Dim codDeviz As Long = utilInv.addDecontNou(NodCrt.codNod, cnn, tran, False, 0)
        Dim _strsql As String = "SELECT codDecont FROM Decont WHERE codStructura = " & codDeviz
        codDecont = Optim.getLongValue(utilDB.executeScalar(_strsql, cnn, tran))
        ' The structure code is passed as text; the scalar result becomes codDevizFisier, which
        ' AtasareDevizeLaDecont later uses when no estimate is linked yet.
        codDevizFisier = Optim.getLongValue(UtilInv.getCoduriDeviz(codStructuraDeviz.ToString, cnn, tran))

        ' Modific datele decontului
        _strsql = "SELECT Decont.codDecont as codDeviz, Decont.*, 'decont' AS TipLinie, ISNULL(Link_Decont_Deviz.TVA, Structura.TVA) As TVA" & vbCrLf & _
                    "FROM Structura INNER JOIN Decont ON Structura.codStructura = Decont.codStructura LEFT JOIN Link_Decont_Deviz ON Decont.codDecont = Link_Decont_Deviz.codDecont " & vbCrLf & _
                    "WHERE Decont.codDecont=" & codDecont
        ' The LEFT JOIN returns one row for each linked estimate, or a single row with the
        ' Structura TVA when there are none. Every row carries the same Decont values, so extra
        ' rows only repeat identical updates. If no row is returned, nothing is updated.
        Dim dtb As New dsDeviz.DevizeAtasateDataTable
        Dim adap As New SqlClient.SqlDataAdapter
        Dim myCmd As New SqlClient.SqlCommand
        myCmd.Connection = cnn
        myCmd.Transaction = tran
        myCmd.CommandText = _strsql
        adap.SelectCommand = myCmd
        adap.Fill(dtb)

        For Each row As DataRow In dtb.Select()
            Dim retVal As Object
            Dim _strsql_update_Deviz As String
            Dim _strsql_update_Structura As String
            _strsql_update_Deviz = ""
            ' Both statements are templates: <Decont_Deviz> stands for the table name and
            ' <conditie_codDecont_codDeviz> for the WHERE condition, and both are replaced just
            ' before execution.
            _strsql_update_Deviz = _strsql_update_Deviz & "    UPDATE <Decont_Deviz> SET " & vbCrLf
            ' Single quotes are doubled so that the trimmed name stays inside one SQL string
            ' literal.
            _strsql_update_Deviz = _strsql_update_Deviz & "        <Decont_Deviz>.Denumire='" & _
                Trim(denumireDecont).Replace("'", "''") & "' " & vbCrLf
            _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.TipDecont=" & _
                enum_TipDecontValori.Decont_Inventar & vbCrLf
            _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.Data=" & _
                Optim.DataInString(dataDecont) & vbCrLf
            ' The date and its value are kept as a pair: if either one is NULL in the row just
            ' read, both are written as NULL. For example, a DataCurs with a NULL CursEuro clears
            ' both. The same rule holds for the salary, energy and fuel pairs below.
            If IsDBNull(row("DataCurs")) Or IsDBNull(row("CursEuro")) Then
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.dataCurs=NULL" & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.cursEuro=NULL" & vbCrLf
            Else
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.dataCurs=" & _
                    Optim.DataInString(row("DataCurs")) & vbCrLf
                ' Numeric values go through utilDB.VirgulaInPunctDec before they are embedded as
                ' literals in the SQL text.
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.cursEuro=" & _
                    utilDB.VirgulaInPunctDec(row("CursEuro")) & vbCrLf
            End If

            If IsDBNull(row("DataSalariuMediu")) Or IsDBNull(row("SalariuMediu")) Then
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.DataSalariuMediu=NULL" & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.SalariuMediu=NULL" & vbCrLf
            Else
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.DataSalariuMediu=" & _
                    Optim.DataInString(row("DataSalariuMediu")) & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.SalariuMediu=" & _
                    utilDB.VirgulaInPunctDec(row("SalariuMediu")) & vbCrLf
            End If

            If IsDBNull(row("DataEnergie")) Or IsDBNull(row("PretEnergie")) Then
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.DataEnergie=NULL" & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.PretEnergie=NULL" & vbCrLf
            Else
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.DataEnergie=" & _
                    Optim.DataInString(row("DataEnergie")) & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.PretEnergie=" & _
                    utilDB.VirgulaInPunctDec(row("PretEnergie")) & vbCrLf
            End If

            If IsDBNull(row("DataPretCarburant")) Or IsDBNull(row("PretCarburant")) Then
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.DataPretCarburant=NULL" & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.PretCarburant=NULL" & vbCrLf
            Else
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.DataPretCarburant=" & _
                    Optim.DataInString(row("DataPretCarburant")) & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.PretCarburant=" & _
                    utilDB.VirgulaInPunctDec(row("PretCarburant")) & vbCrLf
            End If

            ' These four fields form one group: a NULL in any of them writes NULL to all four, and
            ' only a fully filled group is copied.
            If IsDBNull(row("DataIndiceTotal")) Or _
                IsDBNull(row("ValoareIndiceTotal")) Or _
                IsDBNull(row("ValoareIndiceTotalEnergie")) Or _
                IsDBNull(row("ValoareIndiceTotalCarburant")) _
                Then
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.DataIndiceTotal=NULL" & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.ValoareIndiceTotal=NULL" & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.ValoareIndiceTotalEnergie=NULL" & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.ValoareIndiceTotalCarburant=NULL" & vbCrLf
            Else
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.DataIndiceTotal=" & _
                    Optim.DataInString(row("DataIndiceTotal")) & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.ValoareIndiceTotal=" & _
                    utilDB.VirgulaInPunctDec(row("ValoareIndiceTotal")) & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.ValoareIndiceTotalEnergie=" & _
                    utilDB.VirgulaInPunctDec(row("ValoareIndiceTotalEnergie")) & vbCrLf
                _strsql_update_Deviz = _strsql_update_Deviz & "      , <Decont_Deviz>.ValoareIndiceTotalCarburant=" & _
                    utilDB.VirgulaInPunctDec(row("ValoareIndiceTotalCarburant")) & vbCrLf
            End If
            _strsql_update_Deviz = _strsql_update_Deviz & "   WHERE <conditie_codDecont_codDeviz>"

            ' The Structura update reads its values from the Decont row, so it has to run after
            ' the Decont update to pick up the new name, date and indices.
            _strsql_update_Structura = ""
            _strsql_update_Structura = _strsql_update_Structura & "    UPDATE Structura SET " & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "        Structura.Denumire = <Decont_Deviz>.Denumire" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.Data = <Decont_Deviz>.Data" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.dataCurs = <Decont_Deviz>.dataCurs" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.cursEuro = <Decont_Deviz>.cursEuro" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.DataSalariuMediu = <Decont_Deviz>.DataSalariuMediu" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.SalariuMediu = <Decont_Deviz>.SalariuMediu" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.DataEnergie = <Decont_Deviz>.DataEnergie" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.PretEnergie = <Decont_Deviz>.PretEnergie" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.DataPretCarburant = <Decont_Deviz>.DataPretCarburant" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.PretCarburant = <Decont_Deviz>.PretCarburant" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.DataIndiceTotal = <Decont_Deviz>.DataIndiceTotal" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.ValoareIndiceTotal = <Decont_Deviz>.ValoareIndiceTotal" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.ValoareIndiceTotalEnergie = <Decont_Deviz>.ValoareIndiceTotalEnergie" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "      , Structura.ValoareIndiceTotalCarburant = <Decont_Deviz>.ValoareIndiceTotalCarburant" & vbCrLf

            ' The UPDATE ... FROM join limits the change to the Structura row that owns this
            ' Decont, chosen through the same codDecont condition.
            _strsql_update_Structura = _strsql_update_Structura & _
                "   FROM Structura INNER JOIN <Decont_Deviz> ON <Decont_Deviz>.codStructura=Structura.codStructura" & vbCrLf
            _strsql_update_Structura = _strsql_update_Structura & "   WHERE <conditie_codDecont_codDeviz>"

            ' For codDecont 123 the template becomes "UPDATE Decont SET ... WHERE codDecont=123".
            _strsql = _strsql_update_Deviz.Replace("<Decont_Deviz>", "Decont").Replace("<conditie_codDecont_codDeviz>", "codDecont=" & codDecont)
            retVal = (utilDB.executeNonQuery(_strsql, cnn, tran))

            _strsql = _strsql_update_Structura.Replace("<Decont_Deviz>", "Decont").Replace("<conditie_codDecont_codDeviz>", "codDecont=" & codDecont)
            retVal = (utilDB.executeNonQuery(_strsql, cnn, tran))
        Next

        ' Estimates are attached only when the settlement has no links yet, so repeated runs do
        ' not add duplicate links. myCmd still carries cnn and tran from the SELECT above.
        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM Link_Decont_Deviz WHERE codDecont=" & codDecont, cnn, tran)) = 0 Then
            utilEdDev.AtasareDevizeLaDecont(myCmd, codDecont, codDevizFisier.ToString, True)
        End If

        Dim _Tva As Decimal
        ' Takes the VAT of the imported estimate whose codDeviz equals codDevizDocLib. If no such
        ' row exists, indexing the empty Select result throws.
        _Tva = Optim.getDecimalValue(DsStructImport.Devize.Select("codDeviz=" & codDevizDocLib.ToString)(0)("TVA"))

        ' Writes that VAT to every link row of this settlement, replacing the value the earlier
        ' SELECT obtained through ISNULL.
        _strsql = "UPDATE Link_Decont_Deviz SET TVA = " & utilDB.VirgulaInPunctDec(_Tva) & " WHERE codDecont = " & codDecont
        Dim retval1 As Object = utilDB.executeNonQuery(_strsql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Adds a payment-situation structure under _codStructura for the date dataSP, unless one
    ''' already exists at level DecontInvestitie. The date is compared through YEAR, MONTH and DAY,
    ''' so the time of day is ignored and at most one is created per calendar day. The new
    ''' structure's name contains the date in dd/MM/yyyy form.
    ''' </summary>
    Private Sub creezSituatiePlata(dataSP As Date, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim _strsql As String
        _strsql = "SELECT count(codStructura) as sp FROM Structura WHERE codParinte=" & _codStructura & _
            " AND Nivel=" & enum_NivelStructuri.DecontInvestitie & _
            " AND YEAR(Data) = " & dataSP.Year & _
            " AND MONTH(Data)=" & dataSP.Month & _
            " AND DAY(Data)=" & dataSP.Day
        Dim nr As Integer = Optim.getIntegerValue(utilDB.executeScalar(_strsql, cnn, tran))
        If nr = 0 Then
            utilInv.AddStructuraNoua(_codStructura, 1011L, _
                                     "Situatie de plata - " & Format(dataSP, "dd/MM/yyyy").ToString, False, cnn, tran, 0, True, dataSP)
        End If
    End Sub
    ''' <summary>
    ''' Stores the wizard form first, because the worker's progress and completion handlers update
    ''' its bars and buttons. Only third-level nodes (root, row, estimate) are checked. Each such
    ''' node's Tag holds a 1-based index into arrDevize, so a Tag of "3" reads arrDevize(2).
    ''' </summary>
    Public Sub ImportaDevizeSelectate(ByVal _frmImpExp As frmImportExportNew2)
        Me._frmImpExp = _frmImpExp
        Dim eroriImport As New ArrayList
        For Each _Nod As Windows.Forms.TreeNode In Me.trvDevize.Nodes
            For Each nodRand As Windows.Forms.TreeNode In _Nod.Nodes
                For Each nodDeviz As Windows.Forms.TreeNode In nodRand.Nodes
                    If nodDeviz.Checked Then
                        Dim dsImport As dsImportDocLib = arrDevize(CInt(nodDeviz.Tag.ToString) - 1)
                        If dsImport.HasErrors Then eroriImport.Add(dsImport)
                    End If
                Next
            Next
        Next

        ' If any selected estimate has errors, nothing is imported. The user may view the errors,
        ' then _raspunsErrImportDocLib is set and the form is disposed.
        If eroriImport.Count > 0 Then
            If MessageBox.Show("Devizele selectate contin erori!" & vbCrLf & "Doriti sa vedeti erorile?", "Erori", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim _frmTestImp As New frmTestImport(eroriImport, Me.DsStructImport, frmImportExportNew2.tipuriImpExp.ImportDoclib)
                _frmTestImp.ShowDialog()
            End If
            MessageBox.Show("Importul se va inchide, cauza: erorile" & vbCrLf & "Corectati, reincercati importul")
            _raspunsErrImportDocLib = True
            Me.Dispose()
            Exit Sub
        Else
            ' The form stays disabled until RunWorkerCompleted enables it again. RunWorkerAsync
            ' throws if the worker is still busy.
            Me.Enabled = False
            bwImportOferteDocLib.RunWorkerAsync()
        End If
    End Sub
    Private Sub bwImportOferteDocLib_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwImportOferteDocLib.DoWork
        ' Runs on the worker thread. An exception thrown here is not raised here but arrives as
        ' e.Error in RunWorkerCompleted.
        importaDocLib()
    End Sub

    ''' <summary>
    ''' ProgressPercentage is used as a selector, not a percentage: 1 updates the overall bar and
    ''' label, 2 updates the per-item bar and label, and any other value only appends to the text.
    ''' UserState must be a Class_Param_Progress, or the casts throw. Maximum is set before Value so
    ''' that the new value falls inside the new range.
    ''' </summary>
    Private Sub bwImportOferteDocLib_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwImportOferteDocLib.ProgressChanged
        Me.txtExplicatii.Text &= vbCrLf & e.UserState.ToString
        Dim tip As Integer = e.ProgressPercentage
        Dim mesaj As String = CType(e.UserState, Class_Param_Progress).mesaj
        Dim valMax As Integer = CType(e.UserState, Class_Param_Progress).valMax
        Dim valPas As Integer = CType(e.UserState, Class_Param_Progress).valPas

        Select Case tip
            Case 1
                Me._frmImpExp.prbTransferAll.Maximum = valMax
                Me._frmImpExp.prbTransferAll.Value = valPas
                Me._frmImpExp.lblProgresAll.Text = mesaj
            Case 2
                Me._frmImpExp.prbTransferIndividual.Maximum = valMax
                Me._frmImpExp.prbTransferIndividual.Value = valPas
                Me._frmImpExp.lblProgresIndividual.Text = mesaj
        End Select
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. On error, btnNext stays disabled, so the wizard can only go back or
    ''' exit. On success, the wizard's next step is enabled as well.
    ''' </summary>
    Private Sub bwImportOferteDocLib_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwImportOferteDocLib.RunWorkerCompleted
        Me.Enabled = True
        If e.Error IsNot Nothing Then
            MessageBox.Show("Importul nu s-a realizat: " & e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.ProgressBar1.Visible = False
            Me._frmImpExp.Enabled = True
            Me._frmImpExp.btnPrev.Enabled = True
            Me._frmImpExp.btnCancel.Text = "Iesire"
            Exit Sub
        End If
        MessageBox.Show("Importul s-a realizat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.ProgressBar1.Visible = False
        Me._frmImpExp.Enabled = True
        Me._frmImpExp.btnNext.Enabled = True
        Me._frmImpExp.btnPrev.Enabled = True
        Me._frmImpExp.lblProgresAll.Text = "Realizat"
        Me._frmImpExp.lblProgresIndividual.Text = "Realizat"
        Me._frmImpExp.btnCancel.Text = "Iesire"
        ' The investments window the wizard works for shows the imported investments, when it is open.
        If Not frmInvestitii_2011.isInstanced(Me._frmImpExp.TipFereastra) Then Return
        Dim frmInv As frmInvestitii_2011 = frmInvestitii_2011.getInstance(Me._frmImpExp.TipFereastra)
        ' Each value in htblInvImportate is a structure code, and each one is added to the open
        ' investments tree.
        For Each codStr As Long In htblInvImportate.Values
            frmInv.AddStructuraNouaTree(codStr, True)
        Next
    End Sub
    ''' <summary>
    ''' Uses the same error check and the same worker pattern as ImportaDevizeSelectate, but passes
    ''' the payment-situation import type to frmTestImport and starts bwImportSitPlataDocLib.
    ''' </summary>
    Public Sub ImportaSituatiiPlataSelectate(ByVal _frmImpExp As frmImportExportNew2)
        Me._frmImpExp = _frmImpExp
        Dim eroriImport As New ArrayList
        For Each _Nod As Windows.Forms.TreeNode In Me.trvDevize.Nodes
            For Each nodRand As Windows.Forms.TreeNode In _Nod.Nodes
                For Each nodDeviz As Windows.Forms.TreeNode In nodRand.Nodes
                    If nodDeviz.Checked Then
                        Dim dsImport As dsImportDocLib = arrDevize(CInt(nodDeviz.Tag.ToString) - 1)
                        If dsImport.HasErrors Then eroriImport.Add(dsImport)
                    End If
                Next
            Next
        Next

        If eroriImport.Count > 0 Then
            If MessageBox.Show("Devizele selectate contin erori!" & vbCrLf & "Doriti sa vedeti erorile?", "Erori", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim _frmTestImp As New frmTestImport(eroriImport, Me.DsStructImport, frmImportExportNew2.tipuriImpExp.ImportSituatiiPlataDoclib)
                _frmTestImp.ShowDialog()
            End If
            MessageBox.Show("Importul se va inchide, cauza: erorile" & vbCrLf & "Corectati, reincercati importul")
            _raspunsErrImportDocLib = True
            Me.Dispose()
            Exit Sub
        Else
            Me.Enabled = False
            bwImportSitPlataDocLib.RunWorkerAsync()
        End If
    End Sub

    Private Sub bwImportSitPlataDocLib_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwImportSitPlataDocLib.DoWork
        importaSituatiiPlataDocLib()
    End Sub
    ''' <summary>
    ''' Same routing as the estimate import: a progress value of 1 drives the overall bar and 2
    ''' drives the per-item bar.
    ''' </summary>
    Private Sub bwImportSitPlataDocLib_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwImportSitPlataDocLib.ProgressChanged
        Me.txtExplicatii.Text &= vbCrLf & e.UserState.ToString
        Dim tip As Integer = e.ProgressPercentage
        Dim mesaj As String = CType(e.UserState, Class_Param_Progress).mesaj
        Dim valMax As Integer = CType(e.UserState, Class_Param_Progress).valMax
        Dim valPas As Integer = CType(e.UserState, Class_Param_Progress).valPas

        Select Case tip
            Case 1
                Me._frmImpExp.prbTransferAll.Maximum = valMax
                Me._frmImpExp.prbTransferAll.Value = valPas
                Me._frmImpExp.lblProgresAll.Text = mesaj
            Case 2
                Me._frmImpExp.prbTransferIndividual.Maximum = valMax
                Me._frmImpExp.prbTransferIndividual.Value = valPas
                Me._frmImpExp.lblProgresIndividual.Text = mesaj
        End Select
    End Sub
    ''' <summary>
    ''' Unlike the estimate import, the error path leaves btnCancel's text unchanged. On success,
    ''' only _codStructura is added to the tree of the payment-settlement investments window.
    ''' </summary>
    Private Sub bwImportSitPlataDocLib_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwImportSitPlataDocLib.RunWorkerCompleted
        Me.Enabled = True
        If e.Error IsNot Nothing Then
            MessageBox.Show("Importul nu s-a realizat: " & e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.ProgressBar1.Visible = False
            Me._frmImpExp.Enabled = True
            Me._frmImpExp.btnPrev.Enabled = True
            Exit Sub
        End If
        MessageBox.Show("Importul s-a realizat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.ProgressBar1.Visible = False
        Me._frmImpExp.Enabled = True
        Me._frmImpExp.btnNext.Enabled = True
        Me._frmImpExp.btnPrev.Enabled = True

        Me._frmImpExp.lblProgresAll.Text = "Realizat"
        Me._frmImpExp.lblProgresIndividual.Text = "Realizat"

        Dim frmInv As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.investitii_Decont)
        frmInv.AddStructuraNouaTree(_codStructura, True)
    End Sub
    ''' <summary>
    ''' A button cell toggles one row between sides. "&lt;&lt;" moves it to the target: it builds an
    ''' indented name, adds the "NCS - " prefix unless TipSituatiePlata is "1", appends the picker's
    ''' date as [dd.MM.yyyy], and copies codStructuraDoclib. For a type 2 row named X this gives
    ''' "NCS - X [dd.MM.yyyy]". "&gt;&gt;" restores the source name, clears the target name, sets
    ''' codStructuraISDP to -1 and clears the cell's error text.
    ''' </summary>
    Private Sub dgvOferteSituatiiPlata_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOferteSituatiiPlata.CellContentClick
        ' Header clicks report negative indices, and so does the row-header column; these are
        ' ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        Dim dgvrCRT As DataGridViewRow = dgvOferteSituatiiPlata.Rows(e.RowIndex)
        Dim drCRT As DataRow = CType(dgvrCRT.DataBoundItem, DataRowView).Row

        If TypeOf dgvOferteSituatiiPlata.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewButtonCell Then
            Dim cell As DataGridViewButtonCell = DirectCast(dgvOferteSituatiiPlata.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewButtonCell)

            If IsDBNull(cell.Value) Then Exit Sub
            If CType(cell.Value, String) = "<<" Then
                drCRT.Item("DenumireISDP") = "            " & IIf(drCRT.Item("TipSituatiePlata").ToString = "1", "", "NCS - ") & drCRT.Item("DenumireDoclibOrig").ToString & " [" & Format(Me.dtpDataSitPlata.Value, "dd.MM.yyyy") & "]"
                drCRT.Item("DenumireDoclib") = ""
                drCRT.Item("codStructuraISDP") = CType(drCRT.Item("codStructuraDoclib"), Long)
                cell.Value = ">>"
            ElseIf CType(cell.Value, String) = ">>" Then
                drCRT.Item("DenumireDoclib") = "            " & drCRT.Item("DenumireDoclibOrig").ToString
                drCRT.Item("DenumireISDP") = ""
                drCRT.Item("codStructuraISDP") = -1
                dgvrCRT.Cells(Me.colDenumireISDP.Name).ErrorText = ""
                cell.Value = "<<"
            End If
            ' Ends the edit so that the changed values are committed to the bound row.
            drCRT.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Applies the same move as the "&lt;&lt;" button to every row whose Operatie is "&lt;&lt;",
    ''' using the same name format. Rows already at "&gt;&gt;" are left unchanged. Afterwards the
    ''' error text of the target-name cell is cleared on every grid row.
    ''' </summary>
    Private Sub TransferToateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferToateToolStripMenuItem.Click
        For Each dr As dsStructuraImportDocLib.SituatiiPlataDoclibRow In Me.DsStructImport.SituatiiPlataDoclib.Rows
            If dr("Operatie").ToString = "<<" Then
                dr("DenumireISDP") = "            " & IIf(dr("TipSituatiePlata").ToString = "1", "", "NCS - ") & dr("DenumireDoclibOrig").ToString & " [" & Format(Me.dtpDataSitPlata.Value, "dd.MM.yyyy") & "]"
                dr("DenumireDoclib") = ""
                dr("codStructuraISDP") = CType(dr("codStructuraDoclib"), Long)
                dr("Operatie") = ">>"
            End If
        Next
        For Each dgvr As DataGridViewRow In Me.dgvOferteSituatiiPlata.Rows
            Dim drCRT As DataRow = CType(dgvr.DataBoundItem, DataRowView).Row
            dgvr.Cells(Me.colDenumireISDP.Name).ErrorText = ""
        Next
    End Sub
    Private Sub AnulareTransferToateSituatiileDePlataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnulareTransferToateSituatiileDePlataToolStripMenuItem.Click
        AnulareTransferSitPlata()
    End Sub
    ''' <summary>
    ''' Target names built at transfer time contain the picker's date and would be out of date after
    ''' a change. So a new date calls the same routine as the cancel-all menu item.
    ''' </summary>
    Private Sub dtpDataSitPlata_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataSitPlata.ValueChanged
        AnulareTransferSitPlata()
    End Sub
End Class
