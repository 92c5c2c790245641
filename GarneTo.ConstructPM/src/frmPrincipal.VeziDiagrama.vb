' Routes the main window's menu and toolbar commands to the project form that is the active MDI
' child of main, and builds new project databases and budget reports. Many handlers first check
' that the active child exists and is an frmActivitati. If so they forward the call to it;
' otherwise they show the select-project prompt. VeziDiagrama and ListaResurse swap that child's
' controls between its Gantt layout and a ctrlListaResurse view, and they switch main's menu
' checks, tool strips and Gantt-only buttons to match. ProiectNou copies the template pm.mdb,
' inserts the project row and opens the result in a new child form. generareRaportBugetFluxuri
' fills the dataset's Buget table from the displayed activities, rolls child totals up into
' aggregate rows and passes the report to the shared frmReportViewer.
Imports GarneTo.PMDatasets
Imports System.Data.OleDb
Imports System.Resources
Imports GarneTo.PMClase
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports Garneto.ReportTools
Imports GarneTo.PMImport

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the active project form to its Gantt layout. It acts only when cpm_tmnuGantt is
    ''' already checked at call time; otherwise, including when no project form is active, it shows
    ''' the prompt. The four check states are set so that the Gantt pair and the resource-list pair
    ''' never both appear checked.
    ''' </summary>
    Private Sub VeziDiagrama()
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati AndAlso main.cpm_tmnuGantt.Checked Then
            main.cpm_tmnuListaResursa.CheckState = CheckState.Unchecked
            main.cpm_tmnuGantt.CheckState = CheckState.Checked
            main.cpm_tlsbListaResurse.CheckState = CheckState.Unchecked
            main.cpm_tlsbGantt.CheckState = CheckState.Checked
            main.cpm_mnuActivitati.Enabled = True
            main.cpm_mnuResurse.Enabled = False
            ' Removes every control of the child, including a ctrlListaResurse added by
            ' ListaResurse. The Finally block repeats the clear, and exceptions from either
            ' attempt are swallowed.
            Try
                CType(main.ActiveMdiChild, frmActivitati).Controls.Clear()
            Catch ex As Exception
            Finally
                Try
                    CType(main.ActiveMdiChild, frmActivitati).Controls.Clear()
                Catch ex As Exception
                End Try
            End Try
            ' Re-adds the form's own designer controls. ToolStrip1 is added outside any Try, so a
            ' failure there propagates to the caller. The container and the status strip are added
            ' inside a Try that ignores errors.
            CType(main.ActiveMdiChild, frmActivitati).Controls.Add(CType(main.ActiveMdiChild, frmActivitati).ToolStrip1)
            Try
                CType(main.ActiveMdiChild, frmActivitati).Controls.Add(CType(main.ActiveMdiChild, frmActivitati).ToolStripContainer1)
                CType(main.ActiveMdiChild, frmActivitati).Controls.Add(CType(main.ActiveMdiChild, frmActivitati).StatusStrip1)
            Catch ex As Exception
            End Try
            main.cpm_tlsResurse.Visible = False
            ' The panel is cleared first so the resource strip joined by ListaResurse does not
            ' stay next to the activity strip.
            main.cpm_ToolStripPanel2.Controls.Clear()
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsRapoarte)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsActivitatiResurse)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsProiect)
            ' Shows the chart, zoom, grouping and filtering controls that ListaResurse hides; the
            ' two methods must list the same controls for the views to toggle cleanly.
            main.cpm_tlsbGrafic.Visible = True
            main.cpm_tsbZoomIn.Visible = True
            main.cpm_tsbZoomOut.Visible = True
            main.cpm_ToolStripLabel1.Visible = True
            main.cpm_tscbGrupare.Visible = True
            main.cpm_ToolStripLabel2.Visible = True
            main.cpm_tscbFiltrare.Visible = True
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub tmnuGantt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuGantt.Click
        VeziDiagrama()
    End Sub

    ''' <summary>
    ''' Mirror of VeziDiagrama for the resource list. It is gated on cpm_tmnuListaResursa being
    ''' checked, flips the check states the other way, and enables the resource menu instead of the
    ''' activity menu. It then replaces the child's content with a newly built ctrlListaResurse.
    ''' </summary>
    Private Sub ListaResurse()
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati AndAlso main.cpm_tmnuListaResursa.Checked Then
            main.cpm_tlsbListaResurse.CheckState = CheckState.Checked
            main.cpm_tlsbGantt.CheckState = CheckState.Unchecked
            main.cpm_tmnuGantt.CheckState = CheckState.Unchecked
            main.cpm_mnuActivitati.Enabled = False
            main.cpm_mnuResurse.Enabled = True
            Try
                CType(main.ActiveMdiChild, frmActivitati).Controls.Clear()
            Catch ex As Exception
            Finally
                Try
                    CType(main.ActiveMdiChild, frmActivitati).Controls.Clear()
                Catch ex As Exception
                End Try
            End Try
            ' Controls.Clear removes controls without disposing them and leaves their Parent as
            ' Nothing. A previous list detached by the clear above is therefore disposed here,
            ' while one still parented to another form is only dereferenced.
            If ctrlResurse IsNot Nothing AndAlso ctrlResurse.Parent Is Nothing Then ctrlResurse.Dispose()
            ' A new list is built on every switch, bound to the active form and its PmDataSet. It
            ' fills the whole client area because no other control remains.
            ctrlResurse = New ctrlListaResurse(CType(main.ActiveMdiChild, frmActivitati), CType(main.ActiveMdiChild, frmActivitati).PmDataSet)
            ctrlResurse.Dock = DockStyle.Fill
            CType(main.ActiveMdiChild, frmActivitati).Controls.Add(ctrlResurse)
            main.cpm_tlsResurse.Visible = True
            ' Rebuilds the panel so the resource strip takes the place that the activity strip
            ' holds in VeziDiagrama.
            main.cpm_ToolStripPanel2.Controls.Clear()
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsRapoarte)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsResurse)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsProiect)
            main.cpm_tlsbGrafic.Visible = False
            main.cpm_tsbZoomIn.Visible = False
            main.cpm_tsbZoomOut.Visible = False
            main.cpm_ToolStripLabel1.Visible = False
            main.cpm_tscbGrupare.Visible = False
            main.cpm_ToolStripLabel2.Visible = False
            main.cpm_tscbFiltrare.Visible = False
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Sub tmnuListaResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuListaResursa.Click
        ListaResurse()
    End Sub

    Private Sub tmnuAdaugResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).AdaugResursa()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub GraficGantToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_GraficGantToolStripMenuItem.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).PrinteazaGraficGantt(_setatiImprimanta)
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub AfiseazaDrumCriticToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_AfiseazaDrumCriticToolStripMenuItem.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            ' The form receives the item's checked state from before the click, and the check mark
            ' is inverted only afterwards, so the two always differ by one toggle.
            CType(main.ActiveMdiChild, frmActivitati).AfiseazaDrumCritic(main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked)
            main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked = Not main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub GraficGanttComparativToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_GraficGanttComparativToolStripMenuItem.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            ' Flips the check mark first and pushes the new value into GraficComparativ, then asks
            ' the form to display the chart. If AfiseazaGraficGanttComparativ returns False, both
            ' the check mark and GraficComparativ are flipped back, so the menu and the form stay
            ' consistent.
            main.cpm_GraficGanttComparativToolStripMenuItem.Checked = Not main.cpm_GraficGanttComparativToolStripMenuItem.Checked
            CType(main.ActiveMdiChild, frmActivitati).GraficComparativ = main.cpm_GraficGanttComparativToolStripMenuItem.Checked
            If Not CType(main.ActiveMdiChild, frmActivitati).AfiseazaGraficGanttComparativ Then
                main.cpm_GraficGanttComparativToolStripMenuItem.Checked = Not main.cpm_GraficGanttComparativToolStripMenuItem.Checked
                CType(main.ActiveMdiChild, frmActivitati).GraficComparativ = main.cpm_GraficGanttComparativToolStripMenuItem.Checked
            End If
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub SetariAplicatieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_SetariAplicatieToolStripMenuItem.Click
        ' The dialog works on _setari. The active project form reloads its Gantt options only when
        ' the dialog returns OK, and the dialog is disposed on both paths.
        Dim optiuniForm As New GarneTo.ConstructPM.frmOptiuni(_setari)
        If optiuniForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
                CType(main.ActiveMdiChild, frmActivitati).IncarcaOptiuniInGantt()
            End If
        End If
        optiuniForm.Dispose()
    End Sub

    Private Sub ListaPuncteDeReferintaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).ListaReferinte()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Private Sub SalvarePunctDeReferintaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).SalvareReferinta()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub tmnuProprietati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuProprietati.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).Proprietati(False)
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub tsmiRecalculeaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiRecalculeaza.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).RecalculeazaDurateActivitati()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Private Sub CalendarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_CalendarToolStripMenuItem.Click

    End Sub

    Private Sub GraficIncarcareToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_GraficIncarcareToolStripMenuItem.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).PrintareGraficIncarcare()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    ''' <summary>
    ''' Creates a project. It asks for a name, copies pm.mdb from the startup folder to
    ''' CaleBazaDeDatePM\Main\name.mdb, inserts the Proiect row, records the path in
    ''' frmProiecte._listaProiecte and opens the file in a new frmActivitati child.
    ''' </summary>
    Sub ProiectNou()

        Dim inputForma As New PMClase.InputBox("Proiect nou...", "Denumire proiect", Nothing, "text", 190, False)

        Dim fileName As String
        If inputForma.ShowDialog() = Windows.Forms.DialogResult.OK Then

            fileName = CStr(frmProiecte.CaleBazaDeDatePM & "\Main\" & CStr(inputForma.Value) & ".mdb")
            ' An existing file stops the procedure only when the user answers No. On Yes,
            ' execution continues and copies the template to the same path.
            If System.IO.File.Exists(fileName) AndAlso MsgBox("Exista deja un proiect cu aceasta denumire! Suprascrieti?", MsgBoxStyle.YesNo, "Confirmare...") = MsgBoxResult.No Then
                inputForma.Dispose()
                Exit Sub
            End If
            Fisier.CopiereFisier(Application.StartupPath & "\pm.mdb", fileName, True)
            Dim cmd As OleDbCommand
            ' The connection string is built from the copied file, so the insert lands in the new
            ' database and the template stays untouched.
            Dim cn As New OleDbConnection(DBUtils.ConnectionStringFromFile(fileName))
            cn.Open()
            Dim tmpCmd As String
            ' Only the project name is a parameter; every other column gets a literal default.
            ' now() and date() are evaluated by the database engine when the row is inserted.
            tmpCmd = "INSERT INTO Proiect " _
            & "(denumireProiect, versiune, tip, zileLucratoare, tinContDIDS, dataCalendar, numarOreStandard, dataInceput) " _
            & "Values (" _
            & "?, " _
            & "'268'," _
            & "'PM', " _
            & "'1-8-2-8-3-8-4-8-5-8', " _
            & "'DI', " _
            & "now(), " _
            & "8, " _
            & "date())"
            cmd = New OleDbCommand(tmpCmd, cn)
            ' OleDb binds parameters by position to the single ?, so the name given here serves
            ' only as a label.
            cmd.Parameters.AddWithValue("denumireProiect", CStr(inputForma.Value))
            cmd.ExecuteNonQuery()
            ' The connection is closed before the project form opens the same file through
            ' OpenProject.
            cn.Close()
            ' This path string equals fileName, so the list entry and the form's constructor
            ' argument name the file just created.
            frmProiecte._listaProiecte.Add(frmProiecte.CaleBazaDeDatePM & "\Main\" & CStr(inputForma.Value) & ".mdb")

            Dim proiectForm As New frmActivitati(frmProiecte.CaleBazaDeDatePM & "\Main\" & CStr(inputForma.Value) & ".mdb", Me)
            proiectForm.MdiParent = main
            ' Settings are assigned before OpenProject so the form has them while it loads.
            proiectForm.Setari = Setari
            ' On failure the form is never shown, but the copied database and the list entry added
            ' above remain.
            If Not proiectForm.OpenProject(fileName) Then
                inputForma.Dispose()
                Exit Sub
            End If

            proiectForm.Show()


        End If
        ' Reached on Cancel and after a successful open, so the input dialog is disposed on every
        ' path except the two early exits, which dispose it themselves.
        inputForma.Dispose()


    End Sub

    Public Sub tlsbNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuNou.Click, cpm_tlsbNou.Click
        ProiectNou()
    End Sub

    Public Sub tlsbImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbImporta.Click
    End Sub

    Private Sub tlsbDeschide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbDeschide.Click
        DeschidePM()
    End Sub

    Public Sub tlsbSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbSalvare.Click, cpm_tmnuSave.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).SalvarePM()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub tmnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuSaveAs.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).SalvareCaPM()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Private Sub tlsbAdaugaActivitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tlsbAdaugaResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).AdaugResursa()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub tlsbSalveazaReferinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbSalvRef.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).SalvareReferinta()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub tlsbListaReferinte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbListaRef.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).ListaReferinte()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub tsmiActivitatiBaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiActivitatiDeBaza.Click, cpm_tsmiListaActivitati.Click
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            Dim reptViewer As frmReportViewer
            ' The report is built from the active form's DatasetLocal, filtered by its current
            ' FiltrareActualaRaport. It is added to the single viewer instance returned by
            ' GetInstance.
            Dim gr As New GenerareRapoarte(CType(main.ActiveMdiChild, frmActivitati).DatasetLocal)
            reptViewer = frmReportViewer.GetInstance

            reptViewer.addReport(demo, gr.GenerareRaportListaActivitati(CType(main.ActiveMdiChild, frmActivitati).FiltrareActualaRaport), "Lista activitati", -1, "")
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Private Sub tsmiActivitatiNeincepute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiActivitatiNeincepute.Click, cpm_tsmiActivitatiNeincepute.Click
    End Sub

    Private Sub tsmiActivitatiCareUrmeazaSaInceapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiActivitatiCareUrmeazaSaInceapa.Click, cpm_tsmiActivitatiCareUrmeazaSaInceapa.Click
    End Sub

    Private Sub tsmiActivitatiInDerulare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiActivitatiInDerulare.Click, cpm_tsmiActivitatiInDerulare.Click
    End Sub

    Private Sub tsmiActivitatiTerminate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiActivitatiTerminate.Click, cpm_tsmiActivitatiTerminate.Click
    End Sub

    Private Sub tsmiActivitatiCareArFiTrebuitSaInceapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiActivitatiCareArFiTrebuitSaInceapa.Click, cpm_tsmiActivitatiCareArFiTrebuitSaInceapa.Click
    End Sub

    ''' <summary>
    ''' Splits both symbols on "." and compares them segment by segment. A numeric segment counts as
    ''' its integer value; any other segment counts as the code of its first character. Stops at the
    ''' first segment that differs and returns 1 if the segment of sir2 is greater there, otherwise 0.
    ''' Example: "1.2" and "1.10" give 2 against 10, so the result is 1.
    ''' </summary>
    Private Function Compar(ByVal sir1 As String, ByVal sir2 As String) As Integer
        Dim vect1() As String = sir1.Split(CChar("."))
        Dim vect2() As String = sir2.Split(CChar("."))
        Dim i As Integer
        Dim val1 As Integer = 0
        Dim val2 As Integer = -1

        ' Iterates over sir1's segments and reads sir2 at the same positions, so callers pad both
        ' symbols to an equal segment count first, as SortareDT2 does.
        For i = 0 To vect1.Length - 1
            If IsNumeric(vect1(i)) Then
                val1 = CInt(vect1(i))
            Else
                val1 = AscW(CChar(vect1(i)))
            End If
            If IsNumeric(vect2(i)) Then
                val2 = CInt(vect2(i))
            Else
                val2 = AscW(CChar(vect2(i)))
            End If
            ' Equal segments fall through to the next position. If every segment matches, the
            ' function returns 0, so "1.2" against "1.2" counts as not greater.
            If val2 > val1 Then
                Return 1
            ElseIf val2 < val1 Then
                Return 0
            End If
        Next

        Return 0
    End Function

    ''' <summary>
    ''' Reorders the array in place by simbolActivitate, comparing every pair with i &lt;= j. lung
    ''' is the segment count that each symbol is padded to with ".0" before the comparison.
    ''' </summary>
    Private Sub SortareDT2(ByRef randuri() As DataRow, ByVal lung As Integer)
        Dim culoarea As Integer
        Dim i, j, k, cmp As Integer
        Dim simb1, simb2 As String
        Dim tmpRow As DataRow
        For i = 0 To randuri.Length - 1
            For j = i To randuri.Length - 1
                simb1 = String.Empty
                simb2 = String.Empty
                ' k is the symbol's current segment count. With lung = 3, "4" has k = 1 and
                ' becomes "4.0.0"; symbols with k >= lung are compared unchanged.
                k = randuri(i).Item("simbolActivitate").ToString.Split(CChar(".")).Length
                If k < lung Then
                    simb1 = randuri(i).Item("simbolActivitate").ToString
                    For culoarea = k + 1 To lung
                        simb1 = simb1 & ".0"
                    Next
                Else
                    simb1 = randuri(i).Item("simbolActivitate").ToString
                End If

                k = randuri(j).Item("simbolActivitate").ToString.Split(CChar(".")).Length
                If k < lung Then
                    simb2 = randuri(j).Item("simbolActivitate").ToString
                    For culoarea = k + 1 To lung
                        simb2 = simb2 & ".0"
                    Next
                Else
                    simb2 = randuri(j).Item("simbolActivitate").ToString
                End If
                ' When j = i the padded symbols are identical, Compar returns 0, and the row swaps
                ' with itself, leaving the array unchanged.
                cmp = Compar(simb1, simb2)
                ' The rows at i and j swap when Compar returns 0, that is, when row j's symbol is
                ' not greater than row i's at the first segment where they differ.
                If cmp = 0 Then
                    tmpRow = randuri(j)
                    randuri(j) = randuri(i)
                    randuri(i) = tmpRow
                End If
            Next
        Next


    End Sub

    ''' <summary>
    ''' Selects which report generareRaportBugetFluxuri produces. Both kinds share the same Buget
    ''' fill and roll-up, and differ in how rows are added and which report is generated.
    ''' </summary>
    Public Enum enum_tipRaportBugetFluxuri
        Buget = 0
        Fluxuri = 1
    End Enum

    Public Sub tsmiFluxuri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiFluxuri.Click, cpm_tsmiFluxuri.Click
        generareRaportBugetFluxuri(enum_tipRaportBugetFluxuri.Fluxuri)
    End Sub

    Private Sub CalculCoduri()
    End Sub

    ''' <summary>
    ''' Walks the activity tree depth-first from the parent whose id is codObiect (0 when called
    ''' from generareRaportBugetFluxuri). Each displayed activity with idSalvare = 99 is added, in
    ''' indexInParent order, and its children follow right after it. The recursion stops at
    ''' activities whose Select returns no children.
    ''' </summary>
    Private Sub AdaugaRowBugetActivitati(ByVal codObiect As Long, ByRef ds As pmDataSet, ByVal listaFonturi As ArrayList)
        Dim row As DataRow
        Dim rowArray() As DataRow = ds.Activitate.Select("idSalvare = " & 99 & "  AND afisata = true AND codObiect = " & codObiect.ToString, "indexInParent")
        For Each row In rowArray
            Dim ob As Activitate = Activitate.GetActivitate(CInt(row.Item("idActivitate")), True, ds.Activitate, True, True, 99)
            addRowBugetActivitati(ob, ds, listaFonturi)
            AdaugaRowBugetActivitati(ob.IDActivitate, ds, listaFonturi)
        Next
    End Sub

    Public Sub tsmiBuget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmmiBuget.Click, cpm_tsmiBuget.Click
        generareRaportBugetFluxuri(enum_tipRaportBugetFluxuri.Buget)
    End Sub

    Private Sub generareRaportBugetFluxuri(ByVal tipRaport As enum_tipRaportBugetFluxuri)
        Dim i, mxim As Integer
        Dim itemR As DataRow, itemRActv As Activitate
        Dim activitatiGasiteInFiltru() As DataRow
        Dim wf As DataRow
        If main.ActiveMdiChild IsNot Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            Dim ds As pmDataSet = (CType(main.ActiveMdiChild, frmActivitati).DatasetLocal)


            Dim reptViewer As frmReportViewer
            Dim gr As GenerareRapoarte


            ' Collects the displayed activities once. listaFonturi receives each distinct
            ' codObiect, and mxim becomes the largest segment count of any simbolActivitate, e.g.
            ' "2.3.1" gives 3. With no rows mxim stays -1 and the roll-up loop below does not run.
            activitatiGasiteInFiltru = ds.Activitate.Select("idSalvare = " & 99 & " AND afisata = true")
            mxim = -1
            Dim listaFonturi As New ArrayList
            For Each wf In activitatiGasiteInFiltru
                If Not listaFonturi.Contains(wf.Item("codObiect")) Then listaFonturi.Add(wf.Item("codObiect"))
                If wf.Item("simbolActivitate").ToString.Split(CChar(".")).Length > mxim Then
                    mxim = wf.Item("simbolActivitate").ToString.Split(CChar(".")).Length
                End If
            Next

            ' Emptied so rows from an earlier report do not accumulate.
            ds.Buget.Clear()
            Select Case tipRaport
                ' Budget adds rows in tree order through the recursion from root 0. Cash flow adds
                ' every filtered activity in Select order, without recursion.
                Case enum_tipRaportBugetFluxuri.Buget
                    AdaugaRowBugetActivitati(0, ds, listaFonturi)
                Case enum_tipRaportBugetFluxuri.Fluxuri
                    For Each wf In activitatiGasiteInFiltru
                        itemRActv = Activitate.GetActivitate(CInt(wf.Item("idActivitate")), True, ds.Activitate, True, True, 99)
                        addRowBugetActivitati(itemRActv, ds, listaFonturi)
                    Next
            End Select
            ' Roll-up: each pass replaces an aggregate row's five totals with the sum of the Buget
            ' rows whose codObiect is its id, and totals climb one level per pass. Example: A and
            ' B have Total 0, B is A's child, and leaf C (B's child) holds 100. With rows in order
            ' A, B, C, pass 1 gives A 0 and B 100, and pass 2 gives A 100. mxim + 1 passes cover
            ' the deepest symbol.
            For i = 0 To mxim
                For Each wf In ds.Buget.Rows()
                    itemRActv = Activitate.GetActivitate(CInt(wf.Item("idActivitate")), True, ds.Activitate, True, True, 99)
                    ' Rows whose activity has its own nonzero Total(False) keep the values that
                    ' addRowBugetActivitati wrote. Only zero-total activities with a nonzero id
                    ' act as aggregates.
                    If itemRActv.Total(False) = 0 AndAlso itemRActv.IDActivitate <> 0 Then
                        Dim activitatiGasiteFiltruChild() As DataRow = ds.Buget.Select("codObiect = " & itemRActv.IDActivitate.ToString)
                        Dim nodeChild As Activitate
                        ' Resetting before summing keeps repeated passes from counting the
                        ' children twice.
                        wf.Item("TotalManopera") = 0
                        wf.Item("TotalEchipamente") = 0
                        wf.Item("TotalUtilaje") = 0
                        wf.Item("TotalMateriale") = 0
                        wf.Item("TotalTransport") = 0
                        For Each itemR In activitatiGasiteFiltruChild
                            nodeChild = Activitate.GetActivitate(CInt(itemR.Item("idActivitate")), True, ds.Activitate, True, True, 99)
                            wf.Item("TotalManopera") = CDec(wf.Item("TotalManopera")) + CDec(itemR.Item("TotalManopera"))
                            wf.Item("TotalEchipamente") = CDec(wf.Item("TotalEchipamente")) + CDec(itemR.Item("TotalEchipamente"))
                            wf.Item("TotalUtilaje") = CDec(wf.Item("TotalUtilaje")) + CDec(itemR.Item("TotalUtilaje"))
                            wf.Item("TotalMateriale") = CDec(wf.Item("TotalMateriale")) + CDec(itemR.Item("TotalMateriale"))
                            wf.Item("TotalTransport") = CDec(wf.Item("TotalTransport")) + CDec(itemR.Item("TotalTransport"))
                        Next
                    End If
                Next
            Next
            ' The report is generated from ds after the roll-up, so it reads the aggregated
            ' totals.
            gr = New GenerareRapoarte(ds)
            reptViewer = frmReportViewer.GetInstance
            Select Case tipRaport
                Case enum_tipRaportBugetFluxuri.Fluxuri
                    reptViewer.addReport(demo, gr.GenerareRaportFluxuri(), "Fluxuri de numerar", -1, "")
                Case enum_tipRaportBugetFluxuri.Buget
                    reptViewer.addReport(demo, gr.GenerareRaportBuget(), "Buget", -1, "")
            End Select
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

End Class
