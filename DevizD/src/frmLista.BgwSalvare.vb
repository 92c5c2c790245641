' Drives the resource-list form's price menus and its background save. Clicking a reference or
' favourite price item is handled twice: a shared handler leaves only that item checked in its
' drop-down and calls setareTipPretAutomat, and a dedicated handler applies the matching price
' routine, chosen by the selected resource tab, to all rows. Saving runs salvareModificari on
' bgwSalvare, whose progress reports with stage codes "1", "2" and "3" show, advance and hide the
' progress bar while toggling the form's controls. A save that ends without error runs
' ExecPostSalvare on a new connection and transaction when getCoduriDeviz returns any codes.
' Option Compare Text makes the string comparisons below case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Partial Public Class frmLista

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Scope of a price update; every call in this file passes Tot.
    ''' </summary>
    Private Enum tipAplicarePret
        Selectie = 0
        Tot = 1
    End Enum

    Private Enum tipIndexarePret
        Procentual = 0
        Calculat = 1
    End Enum

    ''' <summary>
    ''' SQL aggregate used by the price routines: the Maxim menu items pass MAX, Mediu passes AVG
    ''' and Minim passes MIN.
    ''' </summary>
    Private Enum tipFunctieSQLPretAutomat
        AVG = 0
        MIN = 1
        MAX = 2
    End Enum

    ''' <summary>
    ''' Which price set a routine targets; here only Referinta is passed, and only to
    ''' PretFrahtActual.
    ''' </summary>
    Private Enum tipPretSelectat
        Referinta = 0
        Favorit = 1
    End Enum

    ''' <summary>
    ''' Items are matched by Text, so under Option Compare Text any item whose text differs only in
    ''' case is also checked; separators and other non-menu items are skipped.
    ''' </summary>
    Public Sub tsmiPretReferintaResursa_Items_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretActualReferintaResursa.Click, tsmiPretMaximReferintaResursa.Click, tsmiPretMediuReferintaResursa.Click, tsmiPretMinimReferintaResursa.Click
        Dim smiActual As ToolStripItem
        For Each smiActual In tsbPreturiReferintaResursa.DropDownItems
            If TypeOf smiActual Is ToolStripMenuItem Then
                If smiActual.Text = CType(sender, ToolStripMenuItem).Text Then
                    CType(smiActual, ToolStripMenuItem).Checked = True
                Else
                    CType(smiActual, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        setareTipPretAutomat() ' trebuie cheamat DOAR o data la aceasta formula
    End Sub

    ''' <summary>
    ''' Same checking rule as the reference handler, applied to the favourite drop-down.
    ''' </summary>
    Public Sub tsmiPretFavoriteResursa_Items_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretActualFavoriteResursa.Click, tsmiPretMaximFavoriteResursa.Click, tsmiPretMediuFavoriteResursa.Click, tsmiPretMinimFavoriteResursa.Click
        Dim smiActual As ToolStripItem
        For Each smiActual In tsbPreturiFavoriteResursa.DropDownItems
            If TypeOf smiActual Is ToolStripMenuItem Then
                If smiActual.Text = CType(sender, ToolStripMenuItem).Text Then
                    CType(smiActual, ToolStripMenuItem).Checked = True
                Else
                    CType(smiActual, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        setareTipPretAutomat() ' trebuie cheamat DOAR o data la aceasta formula
    End Sub

    ''' <summary>
    ''' Assumes a tab is selected, since SelectedTab.Name is read directly; a tab not listed falls
    ''' through and nothing happens.
    ''' </summary>
    Public Sub tsmiPretActualReferintaResursa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretActualReferintaResursa.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case Me.tabMateriale.Name
                pretReferintaMaterialActual(tipAplicarePret.Tot)
            Case Me.tabManopera.Name
                PretManoperaActual(True, tipAplicarePret.Tot) ' ia pret referinta
            Case Me.tabUtilaj.Name
                pretReferintaUtilajActual(tipAplicarePret.Tot)
            Case Me.tabTransport.Name
                PretTransportActual(True, tipAplicarePret.Tot) ' ia pret referinta
            Case Me.tabFraht.Name
                PretFrahtActual(tipPretSelectat.Referinta)
        End Select
    End Sub

    ''' <summary>
    ''' Materials have a dedicated maximum routine, while manopera, utilaj and transport share the
    ''' aggregate routines with MAX passed in.
    ''' </summary>
    Public Sub tsmiPretMaximReferintaResursa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretMaximReferintaResursa.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case Me.tabMateriale.Name
                pretReferintaMaterialMaxim(tipAplicarePret.Tot)
            Case Me.tabManopera.Name
                pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.MAX, True, tipAplicarePret.Tot) ' inseamna ca e pret referinta
            Case Me.tabUtilaj.Name
                pretReferintaUtilaj(tipFunctieSQLPretAutomat.MAX, tipAplicarePret.Tot)
            Case Me.tabTransport.Name
                pretTransportFunctieSQL(tipFunctieSQLPretAutomat.MAX, True, tipAplicarePret.Tot) ' inseamna ca e pret referinta
            Case Me.tabFraht.Name
                ' The fraht tab has no aggregate variant, so maximum, average and minimum all fall
                ' back to its current reference price.
                PretFrahtActual(tipPretSelectat.Referinta)
        End Select
    End Sub

    Public Sub tsmiPretMediuReferintaResursa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretMediuReferintaResursa.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case Me.tabMateriale.Name
                pretReferintaMaterialMediu(tipAplicarePret.Tot)
            Case Me.tabManopera.Name
                pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.AVG, True, tipAplicarePret.Tot)
            Case Me.tabUtilaj.Name
                pretReferintaUtilaj(tipFunctieSQLPretAutomat.AVG, tipAplicarePret.Tot)
            Case Me.tabTransport.Name
                pretTransportFunctieSQL(tipFunctieSQLPretAutomat.AVG, True, tipAplicarePret.Tot)
            Case Me.tabFraht.Name
                PretFrahtActual(tipPretSelectat.Referinta)
        End Select
    End Sub

    Public Sub tsmiPretMinimReferintaResursa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretMinimReferintaResursa.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case Me.tabMateriale.Name
                pretReferintaMaterialMinim(tipAplicarePret.Tot)
            Case Me.tabManopera.Name
                pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.MIN, True, tipAplicarePret.Tot)
            Case Me.tabUtilaj.Name
                pretReferintaUtilaj(tipFunctieSQLPretAutomat.MIN, tipAplicarePret.Tot)
            Case Me.tabTransport.Name
                pretTransportFunctieSQL(tipFunctieSQLPretAutomat.MIN, True, tipAplicarePret.Tot)
            Case Me.tabFraht.Name
                PretFrahtActual(tipPretSelectat.Referinta)
        End Select
    End Sub

    ''' <summary>
    ''' For favourite prices the fraht tab does nothing, unlike the reference handlers, which always
    ''' load its reference price.
    ''' </summary>
    Public Sub tsmiPretActualFavoriteResursa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretActualFavoriteResursa.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case Me.tabMateriale.Name
                pretFavoritMaterialActual(tipAplicarePret.Tot)
            Case Me.tabManopera.Name
                PretManoperaActual(False, tipAplicarePret.Tot) ' ia pret favorit
            Case Me.tabUtilaj.Name
                pretFavoritUtilajActual(tipAplicarePret.Tot)
            Case Me.tabTransport.Name
                PretTransportActual(False, tipAplicarePret.Tot) ' ia pret favorit
            Case Me.tabFraht.Name
                'Nimic
        End Select
    End Sub

    Public Sub tsmiPretMaximFavoriteResursa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretMaximFavoriteResursa.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case Me.tabMateriale.Name
                ' Favourite material maximum and minimum go through the shared aggregate routine,
                ' while the average uses its own routine pretFavoritMaterialMediu.
                pretFavoritMaterial(tipFunctieSQLPretAutomat.MAX, tipAplicarePret.Tot)
            Case Me.tabManopera.Name
                pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.MAX, False, tipAplicarePret.Tot) ' inseamna ca e pret favorit
            Case Me.tabUtilaj.Name
                pretFavoritUtilaj(tipFunctieSQLPretAutomat.MAX, tipAplicarePret.Tot)
            Case Me.tabTransport.Name
                pretTransportFunctieSQL(tipFunctieSQLPretAutomat.MAX, False, tipAplicarePret.Tot) ' inseamna ca e pret favorit
            Case Me.tabFraht.Name
                'Nimic
        End Select
    End Sub

    Public Sub tsmiPretMediuFavoriteResursa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretMediuFavoriteResursa.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case Me.tabMateriale.Name
                pretFavoritMaterialMediu(tipAplicarePret.Tot)
            Case Me.tabManopera.Name
                pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.AVG, False, tipAplicarePret.Tot)
            Case Me.tabUtilaj.Name
                pretFavoritUtilaj(tipFunctieSQLPretAutomat.AVG, tipAplicarePret.Tot)
            Case Me.tabTransport.Name
                pretTransportFunctieSQL(tipFunctieSQLPretAutomat.AVG, False, tipAplicarePret.Tot)
            Case Me.tabFraht.Name
                'nimic
        End Select
    End Sub

    Public Sub tsmiPretMinimFavoriteResursa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretMinimFavoriteResursa.Click
        Select Case tcListaResurse.SelectedTab.Name
            Case Me.tabMateriale.Name
                pretFavoritMaterial(tipFunctieSQLPretAutomat.MIN, tipAplicarePret.Tot)
            Case Me.tabManopera.Name
                pretManoperaFunctieSQL(tipFunctieSQLPretAutomat.MIN, False, tipAplicarePret.Tot)
            Case Me.tabUtilaj.Name
                pretFavoritUtilaj(tipFunctieSQLPretAutomat.MIN, tipAplicarePret.Tot)
            Case Me.tabTransport.Name
                pretTransportFunctieSQL(tipFunctieSQLPretAutomat.MIN, False, tipAplicarePret.Tot)
            Case Me.tabFraht.Name
                'nimic
        End Select
    End Sub


    ''' <summary>
    ''' Runs on a worker thread. CBool requires the RunWorkerAsync argument to be convertible to
    ''' Boolean, and the worker itself is passed so salvareModificari can report progress. An
    ''' exception thrown here reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgwSalvare_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSalvare.DoWork
        e.Result = salvareModificari(CBool(e.Argument), bgwSalvare)
    End Sub


    Private Sub bgwSalvare_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwSalvare.ProgressChanged
        ' Raised on the thread that owns the worker, so the controls can be updated directly.
        ' UserState carries the stage code, and ProgressPercentage holds either the bar maximum or
        ' the current value, not a percentage.
        SeteazaProgressBar(e.UserState.ToString, e.ProgressPercentage)
    End Sub

    Private Sub bgwSalvare_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSalvare.RunWorkerCompleted
        ' Hidden in both outcomes. On success the controls are not re-enabled here, so that relies
        ' on the worker having reported stage "3".
        ProgressBar1.Visible = False
        If Not e.Error Is Nothing Then
            SetEnabled(True)
            Dim msg As New msgErr(e.Error.ToString, "eroare salvare baza de pret")
            msg.ShowDialog()
        Else
            ' An empty string means there are no estimate codes, and the post-save step is
            ' skipped.
            Dim coduriDeviz As String = getCoduriDeviz()
            If coduriDeviz.Length > 0 Then
                ' The connection is opened and a transaction begun here; both are handed open to
                ' ExecPostSalvare together with the save result, read through getBoolValue.
                Dim cnActiv As New SqlClient.SqlConnection(_frmListaConnectionString)
                cnActiv.Open()
                Dim strActiv As SqlClient.SqlTransaction = cnActiv.BeginTransaction
                ExecPostSalvare(cnActiv, strActiv, coduriDeviz, getBoolValue(e.Result))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the form's top-level controls are iterated; a disabled container also makes its child
    ''' controls unusable, so they need no separate pass.
    ''' </summary>
    Private Sub SetEnabled(ByVal activ As Boolean)
        Dim ctrl As Control
        For Each ctrl In Me.Controls
            ctrl.Enabled = activ
        Next
    End Sub

    ''' <summary>
    ''' Example: a report of 500 with stage "1" disables the form and sets Maximum to 500, then 120
    ''' with stage "2" moves the bar to 120 of 500. A Value above Maximum makes ProgressBar throw,
    ''' so stage "1" must come first with a large enough maximum. Any other stage code is ignored.
    ''' </summary>
    Private Sub SeteazaProgressBar(ByVal index As String, ByVal valoare As Integer)
        Select Case index
            Case "1"
                SetEnabled(False)
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = valoare
            Case "2"
                ProgressBar1.Value = valoare
                ' Forces an immediate repaint so the bar visibly advances during a long save.
                Refresh()
            Case "3"
                ProgressBar1.Visible = False
                SetEnabled(True)
        End Select

    End Sub


    Private Sub tsmiEliminaFiltruColoanaMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminaFiltruColoanaMat.Click
    End Sub

    Private Sub tsmiEliminaFiltruColMan_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminaFiltruColMan.Click

    End Sub


End Class
