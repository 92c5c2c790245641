Imports System.ComponentModel
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

''' <summary>
''' The import/export wizard: the first page chooses the operation, its file and, in the tree of
''' the window's structures, the structure to export or to import under; the second shows the
''' importer that reads the file (DocLib or WinDev estimates and payment situations) with the
''' estimates to import, and the import or export reports its progress on the wizard's bars. It also holds
''' the investment archive (.isam: the structure's tables as a DataSet, through Arhivare), and the
''' Excel importers and exporters that the other windows call (nested classes).
''' </summary>
Public Class frmImportExportNew2

    Public Enum tipuriImpExp
        ImportInvestitii = 1
        ImportDoclib = 2
        ImportSituatiiPlataDoclib = 3
        ImportWinDev = 4
        ImportSituatiiPlataWinDev = 5
        ExportInvestitii = 6
        ExportCPM = 7
        ExportDecontCPM = 8
        ExportPrimavera = 9
        ExportMSPM = 10
    End Enum

    ''' <summary>The archives of investments are kept with the password of the program's XML archives.</summary>
    Private Shared ReadOnly parolaArhiva As String = New clsArhP().arhivaXmlOf

    Private _tipImpExp As tipuriImpExp = tipuriImpExp.ImportDoclib
    Private _tipFereastra As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Oferte
    Private _codStructura As Long = -1
    Private _nivelStructura As Long
    Private _exportAM As Boolean
    Private _dsImport As DataSet
    Private _cmm As SqlCommand
    Private _pagina As Integer
    Private _frmImportDocLib As frmImportDocLib
    Private _frmImportWinDev As frmImportWinDev

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    ''' <summary>The wizard from the main menu, for the module of the active window.</summary>
    Public Sub New(ByVal tipFereastra As enum_TipFereastraInvestitii)
        Me.New()
        _tipFereastra = tipFereastra
        arataPagina(0)
    End Sub

    ''' <summary>An operation chosen by the caller; the codes are the structure it works under (-1: none).</summary>
    Public Sub New(ByVal tipImpExp As tipuriImpExp, ByVal codStructura As Long, ByVal codInvestitie As Long, ByVal codObiect As Long)
        Me.New()
        _tipImpExp = tipImpExp
        _codStructura = codStructura
        selecteazaOperatia(tipImpExp)
        arataPagina(0)
    End Sub

#Region "Proprietati"

    ''' <summary>The kind of investments window the wizard works for; its importers show what they add in it.</summary>
    Friend ReadOnly Property TipFereastra() As enum_TipFereastraInvestitii
        Get
            Return _tipFereastra
        End Get
    End Property

    Public WriteOnly Property setCodStructura() As Long
        Set(ByVal value As Long)
            _codStructura = value
        End Set
    End Property

    ''' <summary>The archive comes from the quantities module (Antemasuratori).</summary>
    Public WriteOnly Property setExportAM() As Boolean
        Set(ByVal value As Boolean)
            _exportAM = value
        End Set
    End Property

#End Region

#Region "Wizard"

    Private Sub selecteazaOperatia(ByVal tip As tipuriImpExp)
        Select Case tip
            Case tipuriImpExp.ImportDoclib : rbImportDoclib.Checked = True
            Case tipuriImpExp.ImportSituatiiPlataDoclib : rbImportSituatiiPlataDoclib.Checked = True
            Case tipuriImpExp.ImportWinDev : rbImportWinDev.Checked = True
            Case tipuriImpExp.ImportSituatiiPlataWinDev : rbImportSituatiiPlataWinDev.Checked = True
            Case tipuriImpExp.ImportInvestitii : rbImportInvestitii.Checked = True
            Case tipuriImpExp.ExportInvestitii : rbExportInvestitii.Checked = True
            Case tipuriImpExp.ExportCPM : rbExportCPM.Checked = True
            Case tipuriImpExp.ExportDecontCPM : rbExportDecontCPM.Checked = True
            Case tipuriImpExp.ExportPrimavera : rbExportPrimavera.Checked = True
            Case tipuriImpExp.ExportMSPM : rbExportMSPM.Checked = True
        End Select
    End Sub

    Private Function operatiaAleasa() As tipuriImpExp
        If rbImportSituatiiPlataDoclib.Checked Then Return tipuriImpExp.ImportSituatiiPlataDoclib
        If rbImportWinDev.Checked Then Return tipuriImpExp.ImportWinDev
        If rbImportSituatiiPlataWinDev.Checked Then Return tipuriImpExp.ImportSituatiiPlataWinDev
        If rbImportInvestitii.Checked Then Return tipuriImpExp.ImportInvestitii
        If rbExportInvestitii.Checked Then Return tipuriImpExp.ExportInvestitii
        If rbExportCPM.Checked Then Return tipuriImpExp.ExportCPM
        If rbExportDecontCPM.Checked Then Return tipuriImpExp.ExportDecontCPM
        If rbExportPrimavera.Checked Then Return tipuriImpExp.ExportPrimavera
        If rbExportMSPM.Checked Then Return tipuriImpExp.ExportMSPM
        Return tipuriImpExp.ImportDoclib
    End Function

    Private Shared Function esteExport(ByVal tip As tipuriImpExp) As Boolean
        Return tip >= tipuriImpExp.ExportInvestitii
    End Function

    ''' <summary>
    ''' The tree of the window's structures, loaded as the investment window loads its own; the
    ''' structure the caller gave is selected.
    ''' </summary>
    Private Sub frmImportExportNew2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim sql As String = "SELECT * FROM (" & UtilInv_2011.getSQLSFillInvestitiiTree_2011(True, _tipFereastra, True, False, "", True, True, True, True) & _
                            ") AS X WHERE X.Nivel <> " & enum_NivelStructuri.DecontEchipament & " AND X.Nivel <> " & enum_NivelStructuri.DecontDeviz
        Dim dtTree As New DSDate.TreeViewSourceDataTable
        Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        da.Fill(dtTree)
        trvStructura.DataSource = dtTree
        If dtTree.FindBycodNod(_codStructura) IsNot Nothing Then trvStructura.selectNod(_codStructura, True)
    End Sub

    Private Sub arataPagina(ByVal pagina As Integer)
        _pagina = pagina
        pnlOperatie.Visible = (pagina = 0)
        pnlImport.Visible = (pagina = 1)
        btnPrev.Enabled = (pagina > 0)
        btnNext.Text = CStr(IIf(pagina = 0, "Inainte >", IIf(esteExport(_tipImpExp), "Export", "Import")))
    End Sub

    Private Sub btnFisier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFisier.Click
        Select Case operatiaAleasa()
            Case tipuriImpExp.ImportInvestitii
                ofdFisier.Filter = "Arhive investitii (*.isam)|*.isam|Toate fisierele (*.*)|*.*"
            Case tipuriImpExp.ExportInvestitii
                sfdFisier.Filter = "Arhive investitii (*.isam)|*.isam"
            Case tipuriImpExp.ExportCPM
                sfdFisier.Filter = "Baze de date CPM (*.mdb)|*.mdb"
            Case tipuriImpExp.ExportDecontCPM
                sfdFisier.Filter = "Deconturi CPM (*.xml)|*.xml"
            Case tipuriImpExp.ExportMSPM
                sfdFisier.Filter = "Fisiere Excel (*.xls)|*.xls"
            Case tipuriImpExp.ExportPrimavera
                ' Primavera's six tables are written into a folder.
                If fbdFolder.ShowDialog = DialogResult.OK Then tbFisier.Text = fbdFolder.SelectedPath
                Return
            Case Else
                ofdFisier.Filter = "Toate fisierele (*.*)|*.*"
        End Select
        If esteExport(operatiaAleasa()) Then
            If sfdFisier.ShowDialog = DialogResult.OK Then tbFisier.Text = sfdFisier.FileName
        ElseIf ofdFisier.ShowDialog = DialogResult.OK Then
            tbFisier.Text = ofdFisier.FileName
        End If
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        inchideImportatorul()
        arataPagina(0)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If _pagina = 0 Then
            _tipImpExp = operatiaAleasa()
            If trvStructura.SelectedDataSourceNode IsNot Nothing Then
                _codStructura = trvStructura.SelectedDataSourceNode.codNod
                _nivelStructura = trvStructura.SelectedDataSourceNode.DataSource.Nivel
            End If
            If _codStructura = -1 Then
                MessageBox.Show("Alegeti structura!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            If esteExport(_tipImpExp) Then
                If tbFisier.Text.Trim = "" Then
                    MessageBox.Show("Alegeti fisierul in care se exporta!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
                inchideImportatorul()
                lblProgresAll.Text = "Export '" & trvStructura.SelectedDataSourceNode.Text & "' in " & tbFisier.Text
            Else
                If Not IO.File.Exists(tbFisier.Text) Then
                    MessageBox.Show("Alegeti fisierul de importat!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
                deschideImportatorul()
            End If
            arataPagina(1)
        Else
            Me.Enabled = False
            btnNext.Enabled = False
            btnPrev.Enabled = False
            Select Case _tipImpExp
                Case tipuriImpExp.ImportDoclib
                    _frmImportDocLib.ImportaDevizeSelectate(Me)
                Case tipuriImpExp.ImportSituatiiPlataDoclib
                    _frmImportDocLib.ImportaSituatiiPlataSelectate(Me)
                Case tipuriImpExp.ImportWinDev, tipuriImpExp.ImportSituatiiPlataWinDev
                    _frmImportWinDev.ImportaDevizeSelectate(Me)
                Case tipuriImpExp.ImportInvestitii
                    bgwImport.RunWorkerAsync()
                Case Else
                    bgwExport.RunWorkerAsync(tbFisier.Text)
            End Select
            ' An import refused for its errors closes, as its message says ("Importul se va inchide");
            ' Mono closes no disabled form.
            If (_frmImportDocLib IsNot Nothing AndAlso _frmImportDocLib.raspunsErrImportDocLib) OrElse (_frmImportWinDev IsNot Nothing AndAlso _frmImportWinDev.raspunsErrImportWinDev) Then
                Me.Enabled = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>The importer reads the file and shows what it holds on the second page.</summary>
    Private Sub deschideImportatorul()
        inchideImportatorul()
        Dim frm As Form = Nothing
        Select Case _tipImpExp
            Case tipuriImpExp.ImportDoclib
                _frmImportDocLib = New frmImportDocLib(_codStructura, frmImportDocLib.tipImportDoclib.oferte)
                _frmImportDocLib.citesteFisierOferte(tbFisier.Text)
                frm = _frmImportDocLib
            Case tipuriImpExp.ImportSituatiiPlataDoclib
                _frmImportDocLib = New frmImportDocLib(_codStructura, frmImportDocLib.tipImportDoclib.situatiiplata)
                _frmImportDocLib.citesteFisierSituatiiPlata(tbFisier.Text)
                frm = _frmImportDocLib
            Case tipuriImpExp.ImportWinDev
                _frmImportWinDev = New frmImportWinDev(_codStructura, frmImportWinDev.tipImportWinDev.oferte)
                _frmImportWinDev.citesteFisierOferte(tbFisier.Text)
                frm = _frmImportWinDev
            Case tipuriImpExp.ImportSituatiiPlataWinDev
                _frmImportWinDev = New frmImportWinDev(_codStructura, frmImportWinDev.tipImportWinDev.situatiiplata)
                _frmImportWinDev.citesteFisierOferte(tbFisier.Text)
                frm = _frmImportWinDev
            Case tipuriImpExp.ImportInvestitii
                SetupImportInvestitii(tbFisier.Text, Nothing)
                lblProgresAll.Text = "Arhiva contine " & _dsImport.Tables.Count & " tabele"
        End Select
        If frm IsNot Nothing Then
            frm.TopLevel = False
            frm.FormBorderStyle = FormBorderStyle.None
            frm.Dock = DockStyle.Fill
            pnlImportator.Controls.Add(frm)
            frm.Show()
        End If
    End Sub

    Private Sub inchideImportatorul()
        For Each ctl As Control In pnlImportator.Controls
            ctl.Dispose()
        Next
        pnlImportator.Controls.Clear()
        _frmImportDocLib = Nothing
        _frmImportWinDev = Nothing
    End Sub

    Private Sub bgwImport_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgwImport.DoWork
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlTransaction = cnn.BeginTransaction
        Try
            I00_ImportInvestitii(bgwImport, e, cnn, tran, True)
            tran.Commit()
        Catch
            tran.Rollback()
            Throw
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The export chosen, for the structure chosen in the tree, into the file (or, for Primavera,
    ''' the folder) given as argument. Each exporter reports its own errors.
    ''' </summary>
    Private Sub bgwExport_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgwExport.DoWork
        Dim cale As String = CStr(e.Argument)
        Select Case _tipImpExp
            Case tipuriImpExp.ExportInvestitii
                ExportStructuraISAM(bgwExport, _tipFereastra, cale, _codStructura.ToString, False)
            Case tipuriImpExp.ExportCPM
                ' 0 the file, 2 the structure, 3 its level, 4 its sub-structures (1 is not read).
                ExportCPM.Export(bgwExport, New ArrayList From {cale, Nothing, _codStructura, _nivelStructura, coduriCopii()})
            Case tipuriImpExp.ExportDecontCPM
                ' 3 the level chooses the project's kind as for CPM, 4 the settlements, 5 the year.
                Dim exp As New ExportDecontCPM(bgwExport, New ArrayList From {cale, Nothing, _codStructura, _nivelStructura, coduriDeconturi(), Today.Year})
            Case tipuriImpExp.ExportPrimavera
                Dim exp As New ExportPrimavera(bgwExport, _codStructura, cale)
            Case tipuriImpExp.ExportMSPM
                Dim exp As New ExportMSPM(bgwExport, ExportCPM.DateExport(bgwExport, _nivelStructura, _codStructura, coduriCopii()), CInt(_codStructura), CInt(_nivelStructura), cale)
        End Select
    End Sub

    ''' <summary>The structures under the chosen one; the structure itself when it has none (the exporters need a list).</summary>
    Private Function coduriCopii() As String
        Dim copii As String = UtilInv.getCoduriSubStructuri(_codStructura.ToString)
        If copii.Trim = "" Then Return _codStructura.ToString
        Return copii
    End Function

    ''' <summary>The settlements under the chosen structure, from the tree (their nodes are 3e15 + codDecont).</summary>
    Private Function coduriDeconturi() As String
        Dim coduri As New List(Of String)
        Dim noduri As New Stack(Of TreeNode)
        noduri.Push(trvStructura.getNod(_codStructura))
        While noduri.Count > 0
            For Each nod As GarneTo.DataSourceComponents.DataSourceTreeNode In noduri.Pop.Nodes
                If nod.codNod >= 3000000000000000L AndAlso nod.codNod < 4000000000000000L Then coduri.Add((nod.codNod - 3000000000000000L).ToString)
                noduri.Push(nod)
            Next
        End While
        Return String.Join(", ", coduri.ToArray)
    End Function

    Private Sub bgwImport_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles bgwImport.ProgressChanged, bgwExport.ProgressChanged
        Dim stare As Class_Param_Progress = TryCast(e.UserState, Class_Param_Progress)
        If stare Is Nothing Then Return
        prbTransferAll.Maximum = stare.valMax
        prbTransferAll.Value = Math.Min(stare.valPas, stare.valMax)
        lblProgresAll.Text = stare.mesaj
    End Sub

    Private Sub bgwImport_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bgwImport.RunWorkerCompleted, bgwExport.RunWorkerCompleted
        Me.Enabled = True
        btnNext.Enabled = True
        btnPrev.Enabled = True
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Import esuat", MessageBoxButtons.OK, MessageBoxIcon.Error)
            lblProgresAll.Text = "Intrerupt"
        Else
            lblProgresAll.Text = "Realizat"
            btnCancel.Text = "Iesire"
        End If
    End Sub

#End Region

#Region "Arhiva investitii (.isam)"

    ''' <summary>Reads the archive's DataSet; cmm, when given, is the command the import runs on.</summary>
    Public Sub SetupImportInvestitii(ByVal caleFisier As String, ByVal cmm As SqlCommand)
        _cmm = cmm
        Dim fisierXml As String = Arhivare.dezarhiveaza(caleFisier, parolaArhiva)
        Try
            _dsImport = New DataSet
            _dsImport.ReadXml(fisierXml, XmlReadMode.ReadSchema)
        Finally
            If IO.File.Exists(fisierXml) Then IO.File.Delete(fisierXml)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the archive's tables into the database, each row into the table of the same name,
    ''' with the columns both have. The archive's structures, estimates and settlements get new
    ''' codes (clsGetCod, as the program's other imports), carried into every column that holds
    ''' them, so an archive imports again beside its own rows; a structure whose parent is not in
    ''' the archive goes under setCodStructura. Structura goes first, so that the rest find their
    ''' structures.
    ''' </summary>
    Public Sub I00_ImportInvestitii(ByVal bgw As BackgroundWorker, ByVal e As DoWorkEventArgs, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction, ByVal cuMesaje As Boolean)
        Dim tabele As New List(Of DataTable)
        For Each dt As DataTable In _dsImport.Tables
            ' The archive's Versiune tells the version it was written by; the database keeps its own.
            If String.Compare(dt.TableName, "Versiune", True) = 0 Then Continue For
            If String.Compare(dt.TableName, "Structura", True) = 0 Then tabele.Insert(0, dt) Else tabele.Add(dt)
        Next

        Dim coduriNoi As New Dictionary(Of String, Dictionary(Of Long, Long))(StringComparer.OrdinalIgnoreCase)
        coduriNoi("codStructura") = coduriNoiTabel("Structura", "codStructura", cnn, tran)
        coduriNoi("codInvestitie") = coduriNoi("codStructura")
        coduriNoi("codObiect") = coduriNoi("codStructura")
        coduriNoi("codDeviz") = coduriNoiTabel("Deviz", "codDeviz", cnn, tran)
        coduriNoi("codDecont") = coduriNoiTabel("Decont", "codDecont", cnn, tran)

        Dim cmd As New SqlCommand("", cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        Dim pas As Integer = 0
        For Each dt As DataTable In tabele
            pas += 1
            If bgw IsNot Nothing Then bgw.ReportProgress(1, New Class_Param_Progress(tabele.Count, pas, "Import tabela " & dt.TableName & "..."))

            Dim coloaneBD As List(Of String) = coloaneTabel(dt.TableName, cmd)
            If coloaneBD.Count = 0 Then Continue For
            Dim coloane As New List(Of String)
            For Each col As DataColumn In dt.Columns
                If coloaneBD.Contains(col.ColumnName.ToLower) Then coloane.Add(col.ColumnName)
            Next
            If coloane.Count = 0 Then Continue For

            Dim sql As New Text.StringBuilder("INSERT INTO [" & dt.TableName & "] (")
            Dim valori As New Text.StringBuilder(") VALUES (")
            For i As Integer = 0 To coloane.Count - 1
                If i > 0 Then sql.Append(", ") : valori.Append(", ")
                sql.Append("[" & coloane(i) & "]")
                valori.Append("@p" & i)
            Next
            cmd.CommandText = sql.ToString & valori.ToString & ")"

            Dim esteStructura As Boolean = String.Compare(dt.TableName, "Structura", True) = 0
            For Each dr As DataRow In dt.Rows
                cmd.Parameters.Clear()
                For i As Integer = 0 To coloane.Count - 1
                    Dim valoare As Object = dr(coloane(i))
                    If esteStructura AndAlso String.Compare(coloane(i), "codParinte", True) = 0 Then
                        If IsDBNull(valoare) OrElse Not coduriNoi("codStructura").ContainsKey(CLng(valoare)) Then
                            valoare = _codStructura
                        Else
                            valoare = coduriNoi("codStructura")(CLng(valoare))
                        End If
                    ElseIf coduriNoi.ContainsKey(coloane(i)) AndAlso Not IsDBNull(valoare) AndAlso coduriNoi(coloane(i)).ContainsKey(CLng(valoare)) Then
                        valoare = coduriNoi(coloane(i))(CLng(valoare))
                    End If
                    cmd.Parameters.AddWithValue("@p" & i, valoare)
                Next
                cmd.ExecuteNonQuery()
            Next
        Next
        If cuMesaje AndAlso bgw IsNot Nothing Then bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Realizat"))
    End Sub

    ''' <summary>The archive's codes of a table's key, each with the new code it takes, from the highest in use.</summary>
    Private Function coduriNoiTabel(ByVal tabel As String, ByVal coloana As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As Dictionary(Of Long, Long)
        Dim coduri As New Dictionary(Of Long, Long)
        If Not _dsImport.Tables.Contains(tabel) OrElse _dsImport.Tables(tabel).Rows.Count = 0 Then Return coduri
        Dim cod As Long = New clsGetCod(tabel, coloana, cnn, tran).getCod - 1
        For Each dr As DataRow In _dsImport.Tables(tabel).Rows
            If IsDBNull(dr(coloana)) OrElse coduri.ContainsKey(CLng(dr(coloana))) Then Continue For
            cod += 1
            coduri.Add(CLng(dr(coloana)), cod)
        Next
        ' The last code taken, as the other imports keep it after a range of codes.
        clsGetCod.SalvareCod(cod)
        Return coduri
    End Function

    Private Shared Function coloaneTabel(ByVal numeTabel As String, ByVal cmd As SqlCommand) As List(Of String)
        Dim coloane As New List(Of String)
        cmd.Parameters.Clear()
        cmd.CommandText = "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = @tabel"
        cmd.Parameters.AddWithValue("@tabel", numeTabel)
        Using rd As SqlDataReader = cmd.ExecuteReader
            While rd.Read
                coloane.Add(rd.GetString(0).ToLower)
            End While
        End Using
        cmd.Parameters.Clear()
        Return coloane
    End Function

    ''' <summary>
    ''' The SQL that copies a table's rows whose codColoana is among coduri: a SELECT of the
    ''' table's columns, or, with a destination database, the INSERT ... SELECT into it.
    ''' conditie, when given, narrows the rows further.
    ''' </summary>
    Public Shared Function getSQL_CopiereBDCurent_BDDat(ByVal cnn As SqlConnection, ByVal tran As SqlTransaction, ByVal numeTabel As String, ByVal codColoana As String, ByVal coduri As String, _
                                                       ByVal conditie As String, ByVal bazaDateDestinatie As String) As String
        Dim cmd As New SqlCommand("", cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        Dim coloane As New List(Of String)
        For Each col As String In coloaneTabel(numeTabel, cmd)
            coloane.Add("[" & col & "]")
        Next
        Dim lista As String = String.Join(", ", coloane.ToArray)
        If String.IsNullOrEmpty(coduri) Then coduri = "NULL"

        Dim sql As String = "SELECT " & lista & vbCrLf & _
                            "FROM [" & numeTabel & "]" & vbCrLf & _
                            "WHERE ([" & codColoana & "] IN (" & coduri & "))"
        If Not String.IsNullOrEmpty(conditie) Then sql &= " AND (" & conditie & ")"
        If Not String.IsNullOrEmpty(bazaDateDestinatie) Then
            sql = "INSERT INTO [" & bazaDateDestinatie & "].dbo.[" & numeTabel & "] (" & lista & ")" & vbCrLf & sql
        End If
        Return sql
    End Function

    ''' <summary>
    ''' Archives the structures (with their sub-structures) into caleFisier: every table with a
    ''' codStructura column, with their rows, every table with a codDeviz column with the rows of
    ''' their estimates, and Versiune; not the editors' sessions (Editari*), whose own keys the
    ''' import does not renumber.
    ''' </summary>
    Public Shared Sub ExportStructuraISAM(ByVal bgw As BackgroundWorker, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal caleFisier As String, ByVal coduriStructuri As String, ByVal doarStructura As Boolean)
        Dim ds As New DataSet("Investitii")
        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction
            Try
                Dim cmd As New SqlCommand("", cnn, tran)
                cmd.CommandTimeout = cnn.ConnectionTimeout
                Dim coduri As String = coduriStructuri & UtilInv.getCoduriSubStructuri(coduriStructuri, cnn, tran, True)
                Dim coduriDeviz As String = UtilInv.getCoduriDeviz(coduri, cnn, tran)

                Dim tabele As New DataTable
                cmd.CommandText = "SELECT TABLE_NAME, COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE COLUMN_NAME IN ('codStructura', 'codDeviz') AND TABLE_NAME NOT IN ('EditariDevize', 'IstoricEditariDevize', 'EditariStructuri', 'EditariStructuriEchivalenteCoduri') ORDER BY TABLE_NAME"
                Dim da As New SqlDataAdapter(cmd)
                da.Fill(tabele)

                Dim pas As Integer = 0
                For Each dr As DataRow In tabele.Rows
                    pas += 1
                    Dim numeTabel As String = dr("TABLE_NAME").ToString
                    Dim coloana As String = dr("COLUMN_NAME").ToString
                    If ds.Tables.Contains(numeTabel) Then Continue For
                    If doarStructura AndAlso String.Compare(numeTabel, "Structura", True) <> 0 Then Continue For
                    If bgw IsNot Nothing Then bgw.ReportProgress(1, New Class_Param_Progress(tabele.Rows.Count + 1, pas, "Export tabela " & numeTabel & "..."))
                    Dim dt As New DataTable(numeTabel)
                    cmd.CommandText = getSQL_CopiereBDCurent_BDDat(cnn, tran, numeTabel, coloana, _
                                                                   CStr(IIf(String.Compare(coloana, "codDeviz", True) = 0, coduriDeviz, coduri)), "", "")
                    da.Fill(dt)
                    ds.Tables.Add(dt)
                Next

                Dim dtVersiune As New DataTable("Versiune")
                cmd.CommandText = "SELECT * FROM Versiune"
                da.Fill(dtVersiune)
                ds.Tables.Add(dtVersiune)
                If bgw IsNot Nothing Then bgw.ReportProgress(1, New Class_Param_Progress(tabele.Rows.Count + 1, tabele.Rows.Count + 1, "Arhivare..."))
            Finally
                tran.Rollback()
            End Try
        End Using
        Arhivare.arhiveaza(caleFisier, ds, False, "", parolaArhiva)
    End Sub

#End Region

End Class
