' Declares the import form's shared enums and small holder classes, and handles its buttons, menu
' items and tree events. A two-stage background import starts from the tree of estimates. First
' the rows of every checked estimate are counted and bwPrelucrareFisDocLib runs populeazaDevize.
' When that worker completes, the articles are counted again and bwImportOferteDocLib is started,
' with the form disabled while each stage runs. Tree nodes find their dataset in arrDevize through
' a 1-based index stored in Tag. Option Compare Text makes string comparisons such as the ">>"
' check case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare.UtilsCls
Imports GarneTo.Utilitare.ExportExcel
Imports system.io
Imports excel = Microsoft.Office.Interop.Excel
Imports GarneTo.Utilitare
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports Diagnoza.Troubleshoot
Imports GarneTo.ManipResurse
Imports ICSharpCode.SharpZipLib.Zip

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region "Declaratii"

    ''' <summary>
    ''' Ways of setting prices on import, numbered from 1 so no member has the default value 0.
    ''' </summary>
    Public Enum tipSetarePret
        pretReferintaISDP = 1
        pretDoclibSporPret = 2
        pretDoclibSporConsum = 3
    End Enum
    Public Enum tipSipPlata
        realizari = 1
        NCS = 2
    End Enum
    ''' <summary>
    ''' Four variants of an o60 file, formed by with or without a recipe, and with or without
    ''' prices.
    ''' </summary>
    Public Enum tipFisierO60
        cuReteta = 1
        faraReteta = 2
        cuRetetaFaraPreturi = 3
        faraRetetaFaraPreturi = 4
    End Enum
    Public Enum tipValoareResursaDinLista
        inclusInValArticol = 0
        exclusDinValArticol = 1
    End Enum

    ''' <summary>
    ''' Holds a start index and a length; both are set by the constructor and can be changed later
    ''' through the properties.
    ''' </summary>
    Public Class PozitieElement
        Private _indexInceput As Integer
        Private _lungime As Integer

        Public Property IndexInceput() As Integer
            Get
                Return _indexInceput
            End Get
            Set(ByVal value As Integer)
                _indexInceput = value
            End Set
        End Property

        Public Property Lungime() As Integer
            Get
                Return _lungime
            End Get
            Set(ByVal value As Integer)
                _lungime = value
            End Set
        End Property

        Public Sub New(ByVal incep As Integer, ByVal lung As Integer)
            _indexInceput = incep
            _lungime = lung
        End Sub
    End Class

    ''' <summary>
    ''' Links a source resource code to a resource type and a symbol.
    ''' </summary>
    Private Class cls_CodSursa_CodEx
        Public codResursaSursa As Long
        Public TipResursa As String
        Public Simbol As String
    End Class

    ''' <summary>
    ''' Running totals per resource kind plus an overall total in Toate; every field starts at zero,
    ''' so a new instance can be added to at once.
    ''' </summary>
    Private Class ValoareTipResursa
        Public Material As Decimal = 0
        Public Manopera As Decimal = 0
        Public Utilaj As Decimal = 0
        Public Transport As Decimal = 0
        Public Toate As Decimal = 0
    End Class

#End Region

#Region " Functii Comune "

    ''************************************************************************************
    Private Sub AnulareTransferSitPlata()
        ' Undoes every pending transfer: rows marked ">>" go back to "<<", regaining the original
        ' name with twelve spaces of indent, an empty ISDP name and an ISDP code of -1.
        For Each rowSit As dsStructuraImportDocLib.SituatiiPlataDoclibRow In DsStructImport.SituatiiPlataDoclib.Rows
            If rowSit.Item("Operatie").ToString = ">>" Then
                rowSit.Item("DenumireDoclib") = "            " & rowSit.Item("DenumireDoclibOrig").ToString
                rowSit.Item("DenumireISDP") = ""
                rowSit.Item("codStructuraISDP") = -1
                rowSit.Item("Operatie") = "<<"
            End If
        Next

        ' After the undo, clears the error text that the ISDP name column shows on each bound grid
        ' row.
        For Each row As DataGridViewRow In dgvOferteSituatiiPlata.Rows
            Dim rowSitPlata As DataRow = CType(row.DataBoundItem, DataRowView).Row
            row.Cells(colDenumireISDP.Name).ErrorText = ""
        Next
    End Sub

#End Region

#Region " Populare devize in Devize Profesional "

    Public Enum tipImportDoclib
        oferte = 1
        situatiiplata = 2
    End Enum
    ''' <summary>
    ''' Resource lines are 1 to 5 and surcharge lines are 100 plus ten times their resource, so
    ''' Material 1 pairs with SporMat 110. The RecapL values run 210 to 260 and TVA is 300.
    ''' Neimportabil is -1, outside every group.
    ''' </summary>
    Private Enum tipLinie
        Neimportabil = -1
        Material = 1
        Manopera = 2
        Utilaj = 3
        Transport = 4
        Lista = 5
        NormaCompusa = 20
        Articol = 30
        Directa = 40
        SporMat = 110
        SporMan = 120
        SporUti = 130
        SporTra = 140
        RecapL1 = 210
        RecapL2 = 220
        RecapL3 = 230
        RecapL4 = 240
        RecapL5 = 250
        RecapL6 = 260
        TVA = 300
    End Enum

    'Popularea devizelor. Din DsImportDocLib din Array -> in dsImportDevizGeneral
    Private Sub btnPopuleazaDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopuleazaDevize.Click
        ' Sums the Fisier row counts of the checked estimates, so the progress bar has one step
        ' per line; for example, 120 and 80 rows give a Maximum of 200.
        Dim nrRows As Integer = 0
        Dim bAreDeviz As Boolean = False

        'Daca exista linii in Fisier din ds currente
        For Each nodObiect As TreeNode In trvDevize.Nodes
            For Each nodFolder As TreeNode In nodObiect.Nodes
                For Each nodDeviz As TreeNode In nodFolder.Nodes
                    If nodDeviz.Checked Then
                        bAreDeviz = True
                        ' Tag holds a 1-based position, so Tag "3" reads arrDevize item 2.
                        Dim dsImportDLDeTest As dsImportDocLib = CType(arrDevize.Item(CInt(nodDeviz.Tag.ToString) - 1), dsImportDocLib)
                        nrRows += dsImportDLDeTest.Fisier.Rows.Count
                    End If
                Next
            Next
        Next
        ' With nothing checked, no worker is started and the form stays enabled.
        If bAreDeviz = False Then : Exit Sub : End If

        ' The form stays disabled until RunWorkerCompleted, which also keeps the worker from being
        ' started twice while it is busy.
        Me.Enabled = False
        ProgressBar1.Maximum = nrRows
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        bwPrelucrareFisDocLib.RunWorkerAsync()

    End Sub


    Private Sub btnVizualizeaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVizualizeaza.Click
        Dim numeColoana As Object

        ' Each list item's text must match a column name in dgvDocLib, because it is used as the
        ' key to show or hide that column.
        For Each numeColoana In chklstColoane.Items
            Dim State As CheckState
            State = chklstColoane.GetItemCheckState(chklstColoane.Items.IndexOf(numeColoana))

            If State = CheckState.Checked Then
                dgvDocLib.Columns.Item(numeColoana.ToString()).Visible = True
            Else
                dgvDocLib.Columns.Item(numeColoana.ToString()).Visible = False

            End If
        Next
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New frmTestImport(dsImportDL)
        frm.Show()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        Dim cod As Integer = 0
        ' Numeric text is taken directly as a codLinie. Any other text finds the next line whose
        ' Linie contains it and whose codLinie is above the current row's; from row 40, "beton"
        ' jumps to the first match after 40.
        If IsNumeric(TextBox1.Text) Then
            cod = CInt(TextBox1.Text)
        Else
            Dim currentRow As Integer = 0
            If Me.dgvDocLib.CurrentRow IsNot Nothing Then
                currentRow = CInt(dgvDocLib.CurrentRow.Cells("codLinie").Value)
            End If
            ' Apostrophes are doubled so that the typed text cannot end the quoted literal in the
            ' filter expression.
            If Me.dsImportDL.Fisier.Select("Linie LIKE '%" & TextBox1.Text.Replace("'", "''") & "%' AND codLinie > " & currentRow).GetUpperBound(0) > -1 Then
                cod = CInt(dsImportDL.Fisier.Select("Linie LIKE '%" & TextBox1.Text.Replace("'", "''") & "%'AND codLinie > " & currentRow)(0).Item("codLinie"))
            Else
                MessageBox.Show("Nu au fost gasite randuri cu aceasta valoare!")
                Exit Sub
            End If

        End If

        ' Moves to the matching grid row by setting CurrentCell to its first visible column; a
        ' cell in a hidden column cannot be made current.
        For Each row As DataGridViewRow In dgvDocLib.Rows
            If row.Cells("codLinie").Value.ToString = cod.ToString Then
                For Each cella As DataGridViewColumn In dgvDocLib.Columns
                    If cella.Visible Then
                        dgvDocLib.CurrentCell = row.Cells(cella.Name)
                        dgvDocLib.CurrentRow.Selected = True
                        Exit For
                    End If
                Next
                Exit For
            End If
        Next

    End Sub

    Private Sub BifeazaToateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BifeazaToateToolStripMenuItem.Click
        For i As Integer = 0 To chklstColoane.Items.Count - 1
            chklstColoane.SetItemChecked(i, True)
        Next

    End Sub

    Private Sub DebifeazaToateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebifeazaToateToolStripMenuItem.Click
        For i As Integer = 0 To chklstColoane.Items.Count - 1
            chklstColoane.SetItemChecked(i, False)
        Next

    End Sub

    ''' <summary>
    ''' Runs populeazaDevize off the UI thread; any exception it throws arrives as e.Error in
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub bwPrelucrareFisDocLib_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwPrelucrareFisDocLib.DoWork
        populeazaDevize()

    End Sub


    Private Sub bwPrelucrareFisDocLib_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwPrelucrareFisDocLib.ProgressChanged
        ' Each report adds one step whatever percentage it carries, capped at Maximum so extra
        ' reports cannot push Value out of range.
        ProgressBar1.Value = CInt(IIf(ProgressBar1.Value < ProgressBar1.Maximum, ProgressBar1.Value + 1, ProgressBar1.Value))
    End Sub

    Private Sub bwPrelucrareFisDocLib_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwPrelucrareFisDocLib.RunWorkerCompleted
        Me.Enabled = True
        ' On error the chain stops here, with no second stage.
        If e.Error IsNot Nothing Then
            ProgressBar1.Visible = False
            MessageBox.Show(e.Error.Message)
            Exit Sub
        End If
        MessageBox.Show("Populare devize terminata")
        ProgressBar1.Visible = False
        ' The second-stage bar starts at 1 and adds articles divided by four, using integer
        ' division. For example, 10 and 3 articles give 1 + 2 + 0 = 3.
        Dim nrRows As Integer = 1

        For Each nodObiect As TreeNode In trvDevize.Nodes
            For Each nodFolder As TreeNode In nodObiect.Nodes
                For Each nodDeviz As TreeNode In nodFolder.Nodes
                    If nodDeviz.Checked Then
                        Dim dsImportDLDeTest As dsImportDocLib = CType(arrDevize.Item(CInt(nodDeviz.Tag.ToString) - 1), dsImportDocLib)
                        nrRows += (dsImportDLDeTest.Fisier.Select("Tip='Articol'").GetUpperBound(0) + 1) \ 4
                    End If
                Next
            Next
        Next
        ' A sum still at 1 means there is no checked estimate, or each one has fewer than four
        ' articles; then bwImportOferteDocLib is not started.
        If nrRows = 1 Then : Exit Sub : End If
        ProgressBar1.Maximum = nrRows
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        Me.Enabled = False
        bwImportOferteDocLib.RunWorkerAsync()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComboBox1.SelectedIndex > -1 Then
            ' Shows only the rows whose Tip equals the chosen item; Button5 clears the filter.
            dsImportDL.Fisier.DefaultView.RowFilter = "Tip='" & ComboBox1.SelectedItem.ToString.Trim & "'"
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        dsImportDL.Fisier.DefaultView.RowFilter = ""

    End Sub

    ''' <summary>
    ''' Starts the second import stage directly, skipping populeazaDevize, and sizes the bar the
    ''' same way as RunWorkerCompleted.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim nrRows As Integer = 1

        For Each nodObiect As TreeNode In trvDevize.Nodes
            For Each nodFolder As TreeNode In nodObiect.Nodes
                For Each nodDeviz As TreeNode In nodFolder.Nodes
                    If nodDeviz.Checked Then
                        Dim dsImportDLDeTest As dsImportDocLib = CType(arrDevize.Item(CInt(nodDeviz.Tag.ToString) - 1), dsImportDocLib)
                        nrRows += (dsImportDLDeTest.Fisier.Select("Tip='Articol'").GetUpperBound(0) + 1) \ 4
                    End If
                Next
            Next
        Next
        If nrRows = 1 Then : Exit Sub : End If
        ProgressBar1.Maximum = nrRows
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        Me.Enabled = False
        bwImportOferteDocLib.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Checks only the third-level estimate nodes. Each assignment raises AfterCheck, but those
    ''' nodes have no children, so nothing cascades further.
    ''' </summary>
    Private Sub BifeazaTotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BifeazaTotToolStripMenuItem.Click

        For Each nodObiect As TreeNode In trvDevize.Nodes
            For Each nodFolder As TreeNode In nodObiect.Nodes
                For Each nodDeviz As TreeNode In nodFolder.Nodes
                    nodDeviz.Checked = True
                Next
            Next
        Next

    End Sub

    ''************************************************************************************
#End Region

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Two dialogs run in sequence, first for the o60 offer file and then for the MAT materials
        ' file. The second is shown even when the first is cancelled.
        dlgFisier.Filter = "Fisiere o60|*.o60"
        If dlgFisier.ShowDialog = Windows.Forms.DialogResult.OK Then
            citesteFisierOferte(dlgFisier.FileName)
        End If
        dlgFisier.Filter = "Fisiere MAT|*.mat"

        If dlgFisier.ShowDialog = Windows.Forms.DialogResult.OK Then
            citesteFisierMateriale(dlgFisier.FileName)

        End If

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim frm As New frmTestImport(arrDevize)
        frm.Show()

    End Sub

    Private Sub btnIncarcaFisiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncarcaFisiere.Click
        dlgFisier.Filter = "Fisiere o60|*.o60"
        If dlgFisier.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The wait cursor covers only the synchronous read and is reset once the read returns.
            Me.Cursor = Cursors.WaitCursor
            citesteFisierOferte(dlgFisier.FileName)
            Me.Cursor = Cursors.Default
        End If
        dlgFisier.Filter = "Fisiere MAT|*.mat"

        If dlgFisier.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            citesteFisierMateriale(dlgFisier.FileName)
            Me.Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Does the same counting and first-stage start as btnPopuleazaDevize_Click.
    ''' </summary>
    Private Sub btnPopuleazaDevizeSelectate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopuleazaDevizeSelectate.Click
        Dim nrRows As Integer = 0
        Dim bAreDeviz As Boolean = False

        'Daca exista linii in Fisier din ds currente
        For Each nodObiect As TreeNode In trvDevize.Nodes
            For Each nodFolder As TreeNode In nodObiect.Nodes
                For Each nodDeviz As TreeNode In nodFolder.Nodes
                    If nodDeviz.Checked Then
                        bAreDeviz = True
                        Dim dsImportDLDeTest As dsImportDocLib = CType(arrDevize.Item(CInt(nodDeviz.Tag.ToString) - 1), dsImportDocLib)
                        nrRows += dsImportDLDeTest.Fisier.Rows.Count
                    End If
                Next
            Next
        Next
        If bAreDeviz = False Then : Exit Sub : End If

        Me.Enabled = False
        ProgressBar1.Maximum = nrRows
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        bwPrelucrareFisDocLib.RunWorkerAsync()

    End Sub

    Private Sub btnImportaDevizeSelectate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportaDevizeSelectate.Click
    End Sub

    ''' <summary>
    ''' Copies a node's checked state to its children. Setting each child raises AfterCheck again,
    ''' so the change reaches every level below.
    ''' </summary>
    Private Sub trvDevize_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDevize.AfterCheck
        If e.Node.Nodes.Count > 0 Then
            For Each fils As TreeNode In e.Node.Nodes
                fils.Checked = e.Node.Checked
            Next

        End If

    End Sub

#Region " Oferte Situatii Plata MTCP  "

    Private Sub txtExplicatii_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExplicatii.TextChanged
        ' Keeps the caret at the end of the text so that newly added text scrolls into view.
        txtExplicatii.SelectionStart = txtExplicatii.Text.Length
        txtExplicatii.ScrollToCaret()
    End Sub


#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only the payment-situation import closes the dialog; for offers, OK does nothing. The
        ' date check runs before the check that some situations are selected, and either failure
        ' keeps the form open.
        If _tipImport = tipImportDoclib.situatiiplata Then
            If Not validareDataSitPlata() Then
                MessageBox.Show("Exista deconturi la data selectat! Schimbati data !")
                Exit Sub
            End If
            If Not validareImportSitPlata() Then
                MessageBox.Show("Nu exista Situatii de plata selectate care sa le transferati in Deviz Profesional")
                Exit Sub
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult before Close lets a caller using ShowDialog tell cancel from OK.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
