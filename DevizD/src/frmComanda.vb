' Shows the names from the dataset's "Oferte" table as checkboxes. With the offers tab selected,
' the order button copies the checked names into a new DSComandaDC dataset and opens it as a
' report in the shared report viewer. On the other tabs the button does nothing.
Option Compare Text
Imports GarneTo.FormatareControale
Imports Garneto.ReportTools
Imports CrystalDecisions.Shared
Imports GarneTo.Utilitare
Public Class frmComanda
    Dim datasetul As New DataSet
    Dim dsRaport As DataSet

    ''' <summary>
    ''' The dataset must hold an "Oferte" table with a "Denumire" column. mySetup runs after
    ''' InitializeComponent, because the list control has to exist first.
    ''' </summary>
    Public Sub New(ByVal datasetu As DataSet)
        InitializeComponent()
        datasetul = datasetu
        mySetup()
    End Sub

    Private Sub mySetup()
        ' Each name is added unchecked, in the table's row order.
        For Each rnd As DataRow In datasetul.Tables("Oferte").Rows
            Me.ckbLstOferte.Items.Add(rnd.Item("Denumire").ToString, False)
        Next
    End Sub

   

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnComanda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComanda.Click
        If tab.SelectedTab.Name = tabOferte.Name Then
            If ckbLstOferte.CheckedItems.Count = 0 Then
                MessageBox.Show("Nu ati bifat nici un element din lista") : Exit Sub
            End If
            Dim dsComanda As New DSComandaDC

            For Each rnd As Object In ckbLstOferte.CheckedItems
                ' Each checked item becomes a one-value row, in the order the items appear in the
                ' list.
                dsComanda.Tables("Oferte").Rows.Add(New Object() {rnd.ToString})
            Next

            ' Commits pending changes in the dataset passed to the constructor, not in dsComanda.
            datasetul.AcceptChanges()

            ' openRaport reads the dsRaport field, so it has to be set before the call.
            dsRaport = dsComanda
            openRaport()

        Else

            ' The Norme and Indici branches are empty, so the button has no effect on those tabs.
            If tab.SelectedTab.Name = tabNorme.Name Then

            Else
                If tab.SelectedTab.Name = tabIndici.Name Then

                End If
            End If
        End If
    End Sub
    Private Sub openRaport()
        Dim NumeRaport As String = ""
        Dim rrr As Garneto.ReportTools.frmReportViewer = Garneto.ReportTools.frmReportViewer.GetInstance()
        ' The timer brackets the whole build: it starts before getRaport, marks a point after the
        ' fill, and stops once the report is added to the viewer.
        frmWinDocBase.frmCronometru_startCronometrare()
        Dim r As utilsRapoarte.RezultatRaport = utilsRapoarte.getRaport(1, 999, 0, 0, False, True, False, NumeRaport, -1, False, False)
        frmWinDocBase.frmCronometru_timpIntermediar("Fill Raport:" + NumeRaport)

        r.NumeTab = "Raport Comanda DC"


        r.Raport.SetDataSource(dsRaport)
        r.Raport.PrintOptions.PaperOrientation = PaperOrientation.DefaultPaperOrientation
        r.Raport.SummaryInfo.ReportTitle = "Comanda VelleVia"
        ' The viewer tab label is NumeRaport, then "-", then "Raport Comanda DC".
        rrr.addReport(clsDrepturiAplicatie.drepturiAplicatie.Demo, r.Raport, NumeRaport + "-" + r.NumeTab, -1, NumeRaport + "-" + r.NumeTab)

        frmWinDocBase.frmCronometru_stopCronometrare("Afisare Report:" + NumeRaport)
    End Sub
End Class
