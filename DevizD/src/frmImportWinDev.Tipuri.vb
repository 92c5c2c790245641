' Reads an offer file (.o60) and a materials file (.mat) through a reused frmImportDocLib reader,
' copies each estimate into its own dataset in arrDevize, then processes and checks them. It shows
' all lines in a grid and the investments, objects and estimates in a tree. Estimates ticked in
' the tree go through two background workers in turn: bwPrelucrareFisWinDev runs populeazaDevize,
' and its completion sizes the bar and starts bwImportOferteWinDev, which runs importaWinDev. The
' tree, the error checks and both workers find an estimate in arrDevize by its code minus one, so
' the list order must follow codDeviz.
Option Compare Text

Imports Microsoft.Office.Interop

Imports ClipboardValues.Formatting
Imports System.Data.SqlClient
Imports GarneTo.Utilitare


Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

#Region "Declarari"

    ''' <summary>
    ''' Kind of WinDev import, numbered from 1; nothing in this part reads it.
    ''' </summary>
    Public Enum tipImportWinDev
        oferte = 1
        situatiiplata = 2
    End Enum

    ''' <summary>
    ''' Kind of payment statement, numbered from 1.
    ''' </summary>
    Public Enum tipSipPlata
        realizari = 1
        NCS = 2
    End Enum

    ''' <summary>
    ''' Classifies a source line; codes -1 to 5 for single resources, then tens for compound norms,
    ''' articles and direct lines; surcharges are 100 plus ten times the resource code (Material 1
    ''' gives SporMat 110), recap levels 200 plus ten times the level, VAT 300.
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


    ''' <summary>
    ''' Plain holder pairing a source resource code with its kind and symbol; its fields are public
    ''' and unchecked.
    ''' </summary>
    Private Class cls_CodSursa_CodEx
        Public codResursaSursa As Long
        Public TipResursa As String
        Public Simbol As String
    End Class

    ''' <summary>
    ''' Per-kind decimal totals, each starting at zero; nothing in the class keeps Toate equal to
    ''' the sum of the other four.
    ''' </summary>
    Private Class ValoareTipResursa
        Public Material As Decimal = 0
        Public Manopera As Decimal = 0
        Public Utilaj As Decimal = 0
        Public Transport As Decimal = 0
        Public Toate As Decimal = 0
    End Class

    ''' <summary>
    ''' Start index and length of an element inside a line; the setters and constructor accept any
    ''' integers, negative ones included.
    ''' </summary>
    Public Class PozitieElement

        Private _indexInceput As Integer
        Private _lungime As Integer

        Public Property IndexInceput() As Integer
            Get
                Return Me._indexInceput
            End Get
            Set(ByVal value As Integer)
                Me._indexInceput = value
            End Set
        End Property

        Public Property Lungime() As Integer
            Get
                Return Me._lungime
            End Get
            Set(ByVal value As Integer)
                Me._lungime = value
            End Set
        End Property

        Public Sub New(ByVal incep As Integer, ByVal lung As Integer)
            Me._indexInceput = incep
            Me._lungime = lung
        End Sub

    End Class

#End Region


#Region "Populare arb fisiere"
    ''' <summary>
    ''' Keeps the wizard form for the progress and completion handlers, then refuses the whole
    ''' import if any ticked estimate has errors; only when none do is the import worker started.
    ''' </summary>
    Public Sub ImportaDevizeSelectate(ByVal _frmImpExp As frmImportExportNew2)
        Me._frmImpExp = _frmImpExp
        Dim contor As Integer = 0
        Dim esteSel As Boolean = False
        Dim arrDevizeCuErori As New ArrayList
        For Each n1 As TreeNode In trvDevize.Nodes
            For Each n2 As TreeNode In n1.Nodes
                For Each n3 As TreeNode In n2.Nodes
                    If n3.Checked Then
                        ' The tag holds the 1-based estimate code, so tag 3 reads arrDevize(2).
                        Dim dsDevize As dsImportWinDev = arrDevize(CInt(n3.Tag.ToString) - 1)
                        If dsDevize.HasErrors = True Then
                            arrDevizeCuErori.Add(dsDevize)
                        End If
                    End If
                Next
            Next
        Next
        If arrDevizeCuErori.Count > 0 Then
            If MessageBox.Show("Devizele selectate contin erori!" & vbCrLf & "Doriti sa vedeti erorile?", "Erori", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The error viewer opens modally, so the closing message below shows only after it
                ' is shut.
                Dim frmTest As New frmTestImport(arrDevizeCuErori, DsStructImport, frmImportExportNew2.tipuriImpExp.ImportWinDev)
                frmTest.ShowDialog()
            End If
            MessageBox.Show("Importul se va inchide, cauza: erorile" & vbCrLf & "Corectati, reincercati importul")
            ' The error flag is set before the form is disposed, and the import worker is never
            ' started on this path.
            _raspunsErrImportWinDev = True
            Me.Dispose()
            Exit Sub
        End If

        ' The form stays disabled until RunWorkerCompleted re-enables it, so a second run cannot
        ' start while the worker is busy.
        Me.Enabled = False
        bwImportOferteWinDev.RunWorkerAsync()
    End Sub

    Private Sub bwImportOferteWinDev_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwImportOferteWinDev.DoWork
        importaWinDev()
    End Sub

    ''' <summary>
    ''' ProgressPercentage is used as a selector here, not a percent: 1 drives the overall bar and 2
    ''' the per-estimate bar; UserState must be a Class_Param_Progress or the casts throw.
    ''' </summary>
    Private Sub bwImportOferteWinDev_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwImportOferteWinDev.ProgressChanged
        ' Each report is appended to the log box, whose TextChanged handler scrolls it to the end.
        Me.txtExplicatii.Text = Me.txtExplicatii.Text & vbCrLf & e.UserState.ToString()
        Dim progres As Integer = e.ProgressPercentage
        Dim mesaj As String = CType(e.UserState, Class_Param_Progress).mesaj
        Dim valMax As Integer = CType(e.UserState, Class_Param_Progress).valMax
        Dim valPas As Integer = CType(e.UserState, Class_Param_Progress).valPas
        Select Case progres
            Case 1
                ' Maximum is set before Value because a ProgressBar rejects a Value above its
                ' current Maximum.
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
    ''' Runs on the UI thread after importaWinDev ends; a failure only restores the controls and
    ''' reports the message, while success also re-enables the wizard's navigation buttons.
    ''' </summary>
    Private Sub bwImportOferteWinDev_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwImportOferteWinDev.RunWorkerCompleted
        Me.Enabled = True
        If e.Error IsNot Nothing Then
            Me.ProgressBar1.Visible = False
            Me._frmImpExp.Enabled = True
            MessageBox.Show("Importul nu s-a realizat!" & vbCrLf & e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("Importul s-a realizat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.ProgressBar1.Visible = False
        Me._frmImpExp.Enabled = True
        Me._frmImpExp.btnNext.Enabled = True
        Me._frmImpExp.btnPrev.Enabled = True
        Me._frmImpExp.lblProgresAll.Text = "Realizat"
        Me._frmImpExp.lblProgresIndividual.Text = "Realizat"

        ' With no investments window open for the wizard's window type there is nothing to
        ' refresh, but the wizard labels above are already set.
        If Not frmInvestitii_2011.isInstanced(Me._frmImpExp.TipFereastra) Then Return
        Dim frmInvest As frmInvestitii_2011 = frmInvestitii_2011.getInstance(Me._frmImpExp.TipFereastra)

        ' Each value is the id of an imported investment; each one gets a new structure node in
        ' the investments window the wizard works for, when it is open.
        For Each idInv As Long In htblInvImportate.Values
            frmInvest.AddStructuraNouaTree(idInv, True)
        Next
    End Sub
#End Region


#Region "Functii Formular"
    ''' <summary>
    ''' The bar maximum is the total line count of the ticked estimates, matching the population
    ''' worker's reports, each of which moves the bar one step; with nothing ticked no work starts.
    ''' </summary>
    Private Sub btnPopuleazaDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopuleazaDevize.Click
        Dim contor As Integer = 0
        Dim esteSel As Boolean = False
        For Each n1 As TreeNode In trvDevize.Nodes
            For Each n2 As TreeNode In n1.Nodes
                For Each n3 As TreeNode In n2.Nodes
                    If n3.Checked Then
                        esteSel = True
                        Dim dsDevize As dsImportWinDev = arrDevize(CInt(n3.Tag.ToString) - 1)
                        contor += dsDevize.Fisier.Rows.Count
                    End If
                Next
            Next
        Next
        If esteSel Then
            Me.Enabled = False
            Me.ProgressBar1.Maximum = contor
            Me.ProgressBar1.Value = 0
            Me.ProgressBar1.Visible = True
            bwPrelucrareFisWinDev.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Each item's text must equal a grid column name; the grid changes only when this button is
    ''' pressed.
    ''' </summary>
    Private Sub btnVizualizeaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVizualizeaza.Click
        For Each col In Me.chklstColoane.Items
            Dim valCheck As CheckState = Me.chklstColoane.GetItemCheckState(Me.chklstColoane.Items.IndexOf(col))
            If valCheck = CheckState.Checked Then
                Me.dgvWinDev.Columns(col.ToString).Visible = True
            Else
                Me.dgvWinDev.Columns(col.ToString).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the test viewer without blocking, on the dataset the grid shows.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frmTest As New frmTestImport(Me.dsImportWD)

        frmTest.Show()
    End Sub

    ''' <summary>
    ''' A numeric entry is taken as a line code; any other text searches for a line containing it
    ''' after the current row's code, so pressing again moves to the next match.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim linieInt As Integer = 0
        If IsNumeric(Me.TextBox1.Text) Then

            linieInt = CInt(Me.TextBox1.Text)
        Else
            Dim index As Integer = 0
            If Me.dgvWinDev.CurrentRow IsNot Nothing Then
                index = CInt(Me.dgvWinDev.CurrentRow.Cells("codLinie").Value)
            End If
            ' Doubling the quotes keeps the filter literal valid, so d'a becomes d''a.
            Dim textCautat As String = Me.TextBox1.Text.Replace("'", "''")
            ' An upper bound of -1 means Select found no row.
            If Me.dsImportWD.Fisier.Select("Linie LIKE '%" & textCautat & "%' AND codLinie > " & index).GetUpperBound(0) > -1 Then
                linieInt = CInt(Me.dsImportWD.Fisier.Select("Linie LIKE '%" & textCautat & "%'AND codLinie > " & index)(0)("codLinie"))
            Else
                MessageBox.Show("Nu au fost gasite randuri cu aceasta valoare!")
                Exit Sub
            End If
        End If
        ' Rows are compared by their code as text; when none matches, nothing is selected and no
        ' message appears.
        For Each row As DataGridViewRow In Me.dgvWinDev.Rows
            If row.Cells("codLinie").Value.ToString = linieInt.ToString Then
                For Each col As DataGridViewColumn In Me.dgvWinDev.Columns
                    ' The current cell is put on the first visible column because the grid does
                    ' not accept a hidden cell as current.
                    If col.Visible = True Then
                        Me.dgvWinDev.CurrentCell = row.Cells(col.Name)
                        Me.dgvWinDev.CurrentRow.Selected = True
                        Exit For
                    End If

                Next
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only ticks the list items; the grid's columns change when btnVizualizeaza is pressed.
    ''' </summary>
    Private Sub BifeazaToateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BifeazaToateToolStripMenuItem.Click
        For i As Integer = 0 To Me.chklstColoane.Items.Count - 1
            Me.chklstColoane.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub DebifeazaToateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebifeazaToateToolStripMenuItem.Click
        For i As Integer = 0 To Me.chklstColoane.Items.Count - 1
            Me.chklstColoane.SetItemChecked(i, False)
        Next
    End Sub

#End Region


    ''' <summary>
    ''' Runs on the worker thread, so populeazaDevize must report through the worker rather than
    ''' touch controls.
    ''' </summary>
    Private Sub bwPrelucrareFisWinDev_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwPrelucrareFisWinDev.DoWork
        populeazaDevize()
    End Sub


    ''' <summary>
    ''' Each report moves the bar one step and stops at Maximum; at value 3 of 3 it stays at 3.
    ''' </summary>
    Private Sub bwPrelucrareFisWinDev_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwPrelucrareFisWinDev.ProgressChanged
        Me.ProgressBar1.Value = IIf(Me.ProgressBar1.Value < Me.ProgressBar1.Maximum, Me.ProgressBar1.Value + 1, Me.ProgressBar1.Value)
    End Sub

    ''' <summary>
    ''' After population succeeds, the same bar is resized for the import and the import worker
    ''' starts at once.
    ''' </summary>
    Private Sub bwPrelucrareFisWinDev_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwPrelucrareFisWinDev.RunWorkerCompleted
        Me.Enabled = True
        If e.Error IsNot Nothing Then
            Me.ProgressBar1.Visible = False
            MessageBox.Show("Popularea devizelor nu s-a realizat!" & vbCrLf & e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("Populare devize terminata")
        Me.ProgressBar1.Visible = False
        Dim contor As Integer = 1
        For Each n1 As TreeNode In trvDevize.Nodes
            For Each n2 As TreeNode In n1.Nodes
                For Each n3 As TreeNode In n2.Nodes
                    If n3.Checked Then
                        Dim dsDevize As dsImportWinDev = arrDevize(CInt(n3.Tag.ToString) - 1)
                        ' Each ticked estimate adds a quarter of its article lines, rounded down:
                        ' 10 articles add 10 \ 4 = 2, so one such estimate gives a maximum of 3.
                        contor += (dsDevize.Fisier.Select("Tip='Articol'").GetUpperBound(0) + 1) \ 4
                    End If
                Next
            Next
        Next

        ' A sum still at 1 means no ticked estimate has four or more articles, and the import is
        ' not started.
        If contor = 1 Then Exit Sub
        Me.ProgressBar1.Maximum = contor
        Me.ProgressBar1.Value = 0
        Me.ProgressBar1.Visible = True
        Me.Enabled = False

        bwImportOferteWinDev.RunWorkerAsync()

    End Sub


#Region "Fct import deviz"

    ''' <summary>
    ''' Filters the grid's view by the chosen line type; the grid follows the default view of the
    ''' table.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Me.ComboBox1.SelectedIndex > -1 Then
            Me.dsImportWD.Fisier.DefaultView.RowFilter = "Tip='" & Me.ComboBox1.SelectedItem.ToString.Trim & "'"
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.dsImportWD.Fisier.DefaultView.RowFilter = ""
    End Sub

    ''' <summary>
    ''' Starts the import directly, sizing the bar as the population completion does, without
    ''' running the population step first.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim contor As Integer = 1
        For Each n1 As TreeNode In trvDevize.Nodes
            For Each n2 As TreeNode In n1.Nodes
                For Each n3 As TreeNode In n2.Nodes
                    If n3.Checked Then
                        Dim dsDevize As dsImportWinDev = arrDevize(CInt(n3.Tag.ToString) - 1)
                        contor += (dsDevize.Fisier.Select("Tip='Articol'").GetUpperBound(0) + 1) \ 4
                    End If
                Next
            Next
        Next

        If contor = 1 Then Exit Sub
        Me.ProgressBar1.Maximum = contor
        Me.ProgressBar1.Value = 0
        Me.ProgressBar1.Visible = True
        Me.Enabled = False

        bwImportOferteWinDev.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Ticks every estimate node; the tree's AfterCheck handler runs for each but finds no children
    ''' below them.
    ''' </summary>
    Private Sub BifeazaTotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BifeazaTotToolStripMenuItem.Click
        For Each n1 As TreeNode In trvDevize.Nodes
            For Each n2 As TreeNode In n1.Nodes
                For Each n3 As TreeNode In n2.Nodes
                    n3.Checked = True
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' The two dialogs open one after the other, so cancelling the offer file still asks for the
    ''' materials file.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dlgfisier.Filter = "Fisiere o60|*.o60"
        If Dlgfisier.ShowDialog() = DialogResult.OK Then
            citesteFisierOferte(Dlgfisier.FileName)
        End If
        Dlgfisier.Filter = "Fisiere MAT|*.mat"
        If Dlgfisier.ShowDialog() = DialogResult.OK Then
            citesteFisierMateriale(Dlgfisier.FileName)
        End If
    End Sub


    ''' <summary>
    ''' Opens the test viewer on every estimate read, ticked or not.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim frmTest As New frmTestImport(arrDevize)
        frmTest.Show()
    End Sub

    ''' <summary>
    ''' The offer (.o60) and materials (.mat) printouts are read by frmImportDocLib's readers, the
    ''' one place that reads them.
    ''' </summary>
    Private _cititorDocLib As frmImportDocLib

    ''' <summary>
    ''' Reuses one reader and makes a new one only when none exists or it was disposed; a reader
    ''' keeps the _codStructura it was built with, so later changes reach it only after it is
    ''' replaced.
    ''' </summary>
    Private Function cititorDocLib() As frmImportDocLib
        If _cititorDocLib Is Nothing OrElse _cititorDocLib.IsDisposed Then
            _cititorDocLib = New frmImportDocLib(_codStructura, frmImportDocLib.tipImportDoclib.oferte)
        End If
        Return _cititorDocLib
    End Function

    ''' <summary>
    ''' The estimates the reader split the file into come over into this window's datasets, which
    ''' then go through this window's own header and offer processing and its checks; the grid
    ''' shows their lines as checked.
    ''' </summary>
    Friend Sub citesteFisierOferte(ByVal caleFisier As String)
        Dim cititor As frmImportDocLib = cititorDocLib()
        cititor.citesteFisierOferte(caleFisier)
        ' Both stores are emptied first, so lines and estimates from an earlier file do not
        ' remain.
        dsImportWD.Fisier.Clear()
        arrDevize.Clear()
        For Each dsDL As dsImportDocLib In cititor.DevizeCitite
            Dim dsWD As New dsImportWinDev
            ' Ignore copies only the columns this dataset's Fisier already has; any other reader
            ' column is dropped.
            dsWD.Merge(dsDL.Fisier, False, MissingSchemaAction.Ignore)
            arrDevize.Add(dsWD)
        Next
        ' Processing and checks run on arrDevize before anything reaches the grid's table.
        proceseazaHeader(arrDevize)
        proceseazaHeaderReteta(arrDevize)
        proceseazaDevizeOfertare()
        verificaDevize()
        ' The grid's table is refilled only after the checks, so it gets the processed lines.
        For Each dsWD As dsImportWinDev In arrDevize
            dsImportWD.Fisier.Merge(dsWD.Fisier, False, MissingSchemaAction.Ignore)
        Next
    End Sub

    ''' <summary>
    ''' Each estimate's content lines checked as frmImportDocLib's verificaDevize checks its own:
    ''' every direct resource (its five lines), and the resource lines of the Extras sections that
    ''' follow an article, up to their TOTAL.
    ''' </summary>
    Private Sub verificaDevize()
        ' Relies on estimate number N being at position N-1 in arrDevize, the same mapping the
        ' tree tags use.
        For Each ds As dsImportWinDev In arrDevize
            Dim inExtras As Boolean = False
            Dim deviz As dsImportWinDev.DevizeRow = DsStructImport.Devize.Select("codDeviz=" & (arrDevize.IndexOf(ds) + 1))(0)
            ' Takes the lines from the content start to the footer start, both ends included,
            ' sorted by line code.
            For Each rand As dsImportWinDev.FisierRow In ds.Fisier.Select("codLinie>=" & deviz.codLinieIncepContinut & " AND codLinie<=" & deviz.codLinieIncepFooter, "codLinie")
                If eResursaDirecta(rand) Then
                    inExtras = False
                    verificaResursaDirecta(rand, New ArrayList)
                ElseIf rand.Linie.IndexOf("Extras") = 5 Then
                    inExtras = True
                ElseIf rand.Linie.IndexOf("TOTAL") > -1 Then
                    inExtras = False
                ElseIf inExtras Then
                    ' The line after it in the table's row order is passed as its companion line.
                    verificaResursaReteta(rand, ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(rand) + 1))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The kind of resource a symbol stands for, by frmImportDocLib's rules; these files carry no
    ''' description line to look at.
    ''' </summary>
    Private Function tipResursa(ByVal simbol As String) As String
        ' An empty description is passed, so only the symbol decides the kind.
        Return frmImportDocLib.tipResursa(simbol, "")
    End Function

    ''' <summary>
    ''' Replaces the structure's materials with those the reader took from the file.
    ''' </summary>
    Private Sub citesteFisierMateriale(ByVal caleFisier As String)
        Dim cititor As frmImportDocLib = cititorDocLib()
        cititor.citesteFisierMateriale(caleFisier)
        DsStructImport.Materiale.Clear()
        DsStructImport.Materiale.Merge(cititor.DsStructImport.Materiale, False, MissingSchemaAction.Ignore)
    End Sub

    ''' <summary>
    ''' The grid shows the lines the reader filled (the error filter works on their view) and the
    ''' tree the investments, objects and estimates it found, each estimate tagged with its code.
    ''' </summary>
    Private Sub frmImportWinDev_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Binding the table makes the RowFilter set by the filter buttons act on the grid.
        Me.dgvWinDev.DataSource = Me.dsImportWD.Fisier
        For Each investRow As dsImportWinDev.InvestitiiRow In Me.DsStructImport.Investitii
            Dim treeNodeInvest As New TreeNode(investRow.Denumire)
            For Each objectRow As dsImportWinDev.ObiecteRow In Me.DsStructImport.Obiecte.Select("codInvestitie=" & investRow.codInvestitie)
                Dim treeNodeObiect As New TreeNode(objectRow.Denumire)
                For Each devizRow As dsImportWinDev.DevizeRow In Me.DsStructImport.Devize.Select("codInvestitie=" & investRow.codInvestitie & " AND codObiect=" & objectRow.codObiect)
                    ' The tag is the estimate code, read back as a 1-based index into arrDevize.
                    treeNodeObiect.Nodes.Add(New TreeNode(devizRow.Denumire) With {.Tag = devizRow.codDeviz})
                Next
                treeNodeInvest.Nodes.Add(treeNodeObiect)
            Next
            Me.trvDevize.Nodes.Add(treeNodeInvest)
        Next
    End Sub

    ''' <summary>
    ''' Shows only the lines the checks marked with an error.
    ''' </summary>
    Private Sub btnAfiseazaErori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAfiseazaErori.Click
        Me.dsImportWD.Fisier.DefaultView.RowFilter = "Eroare=True"
    End Sub

    Private Sub btnAfiseazaTot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAfiseazaTot.Click
        Me.dsImportWD.Fisier.DefaultView.RowFilter = ""
    End Sub

    ''' <summary>
    ''' Same two-dialog sequence as Button7, with a wait cursor while each file is read.
    ''' </summary>
    Private Sub btnIncarcaFisiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncarcaFisiere.Click
        Me.dlgFisier.Filter = "Fisiere o60|*.o60"
        If Me.dlgFisier.ShowDialog() = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            citesteFisierOferte(Me.dlgFisier.FileName)
            Me.Cursor = Cursors.Default
        End If
        Me.dlgFisier.Filter = "Fisiere MAT|*.mat"
        If Me.dlgFisier.ShowDialog() = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            citesteFisierMateriale(Me.dlgFisier.FileName)
            Me.Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Same sizing and start as btnPopuleazaDevize: one bar step for each line of every ticked
    ''' estimate.
    ''' </summary>
    Private Sub btnPopuleazaDevizeSelectate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopuleazaDevizeSelectate.Click
        Dim contor As Integer = 0
        Dim esteSel As Boolean = False
        For Each n1 As TreeNode In trvDevize.Nodes
            For Each n2 As TreeNode In n1.Nodes
                For Each n3 As TreeNode In n2.Nodes
                    If n3.Checked Then
                        esteSel = True
                        Dim dsDevize As dsImportWinDev = arrDevize(CInt(n3.Tag.ToString) - 1)
                        contor += dsDevize.Fisier.Rows.Count
                    End If
                Next
            Next
        Next
        If esteSel Then
            Me.Enabled = False
            Me.ProgressBar1.Maximum = contor
            Me.ProgressBar1.Value = 0
            Me.ProgressBar1.Visible = True
            bwPrelucrareFisWinDev.RunWorkerAsync()
        End If
    End Sub

    Private Sub btnImportaDevizeSelectate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportaDevizeSelectate.Click

    End Sub

    ''' <summary>
    ''' Ticking a node sets all its children the same way; each child's change raises this event
    ''' again, so ticking an investment reaches its objects and their estimates.
    ''' </summary>
    Private Sub trvDevize_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDevize.AfterCheck
        If e.Node.Nodes.Count > 0 Then
            For Each n As TreeNode In e.Node.Nodes
                n.Checked = e.Node.Checked
            Next
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Keeps the caret at the end so the newest progress message stays in view.
    ''' </summary>
    Private Sub txtExplicatii_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExplicatii.TextChanged
        Me.txtExplicatii.SelectionStart = Me.txtExplicatii.Text.Length
        Me.txtExplicatii.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Cancel is set as the dialog result before the form is closed.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
