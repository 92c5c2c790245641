' Shows and edits the price, wage, exchange-rate and total-index settings held by one decont and
' by its link to one deviz. After Load, a one-shot timer runs mySetup, which reads the joined
' Decont/Link_Decont_Deviz row into date pickers and numeric boxes and then clears btnApply. Every
' edit, checkbox change or value picked through frmComponenteVariabile re-enables btnApply, so its
' Enabled state doubles as the unsaved-changes flag that btnOK checks. Saving writes the link row,
' then the Decont row, then copies the total indices into ResursaDecont. With apelatDinConfigSP
' set, neither loading nor saving touches the database.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class frmProprietatiDecont
    ''' <summary>
    ''' Together with _codDeviz, selects the single Link_Decont_Deviz row this form reads and
    ''' writes; _codDecont alone selects the Decont row.
    ''' </summary>
    Private _codDecont As Int64
    Private _codDeviz As Int64
    Private _DataBaseConnectionString As String
    ''' <summary>
    ''' When True, the timer skips mySetup and btnApply skips salvareProprietati, so the controls
    ''' keep their designer values and edits are never written.
    ''' </summary>
    Private _apelatDinConfigSP As Boolean = False

    ''' <summary>
    ''' Only stores the keys and the connection string; nothing is read from the database until the
    ''' timer fires after Load.
    ''' </summary>
    Public Sub New(ByVal codDecont As Int64, ByVal codDeviz As Int64, ByVal DataBaseConnectionString As String, ByVal apelatDinConfigSP As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        _codDecont = codDecont
        _codDeviz = codDeviz
        _DataBaseConnectionString = DataBaseConnectionString
        _apelatDinConfigSP = apelatDinConfigSP
    End Sub

    ''' <summary>
    ''' Fills every control from the database, pairing each deviz-side value (taken from the link
    ''' row) with its decont-side counterpart (taken from Decont), and finally marks the form as
    ''' having no pending changes.
    ''' </summary>
    Private Sub mySetup()
        ''citesc proprietatile decontului
        Dim cmdTXT As String = "   SELECT D.TipDecont, LDD.codDeviz, D.codDecont, " & vbCrLf & _
                               "        D.Data              AS DataDecont, " & vbCrLf & _
                               "      LDD.Data              AS DataDeviz, " & vbCrLf & _
                               "      LDD.DataCurs          AS DataCursEuroDeviz,       LDD.CursEuro                    AS CursEuroDeviz,              " & vbCrLf & _
                               "        D.DataCurs          AS DataCursEuroDecont,        D.CursEuro                    AS CursEuroDecont,             " & vbCrLf & _
                               "      LDD.DataSalariuMediu  AS DataSalariuMediuDeviz,   LDD.SalariuMediu                AS SalariuMediuDeviz,          " & vbCrLf & _
                               "        D.DataSalariuMediu  AS DataSalariuMediuDecont,    D.SalariuMediu                AS SalariuMediuDecont,         " & vbCrLf & _
                               "      LDD.DataEnergie       AS DataPretEnergieDeviz,    LDD.PretEnergie                 AS PretEnergieDeviz,           " & vbCrLf & _
                               "        D.DataEnergie       AS DataPretEnergieDecont,     D.PretEnergie                 AS PretEnergieDecont,          " & vbCrLf & _
                               "      LDD.DataPretCarburant AS DataPretCarburantDeviz,  LDD.PretCarburant               AS PretCarburantDeviz,         " & vbCrLf & _
                               "        D.DataPretCarburant AS DataPretCarburantDecont,   D.PretCarburant               AS PretCarburantDecont,        " & vbCrLf & _
                               "      LDD.DataIndiceTotal   AS DataIndiceTotalDeviz,    LDD.ValoareIndiceTotal          AS IndiceTotalDeviz,           " & vbCrLf & _
                               "                                                        LDD.ValoareIndiceTotalEnergie   AS IndiceTotalEnergieDeviz,    " & vbCrLf & _
                               "                                                        LDD.ValoareIndiceTotalCarburant AS IndiceTotalCarburantDeviz,  " & vbCrLf & _
                               "        D.DataIndiceTotal   AS DataIndiceTotalDecont,     D.ValoareIndiceTotal          AS IndiceTotalDecont,          " & vbCrLf & _
                               "                                                          D.ValoareIndiceTotalEnergie   AS IndiceTotalEnergieDecont,   " & vbCrLf & _
                               "                                                          D.ValoareIndiceTotalCarburant AS IndiceTotalCarburantDecont, " & vbCrLf & _
                               "                                                          D.ProcentEnergieElectrica     AS ProcentEnergieElectrica,    " & vbCrLf & _
                               "                                                          D.ProcentTransport            AS ProcentTransport            " & vbCrLf & _
                               "   FROM  Decont AS D INNER JOIN " & vbCrLf & _
                               "      Link_Decont_Deviz AS LDD ON D.codDecont = LDD.codDecont " & vbCrLf & _
                               "   WHERE (LDD.codDeviz = " & _codDeviz & ") AND (D.codDecont = " & _codDecont & ")"
        ' Fill opens the connection itself and closes it again afterwards, because it was handed
        ' only a connection string.
        Dim mySQLAdapter As New SqlDataAdapter(cmdTXT, _DataBaseConnectionString)
        Dim myDataTable As New DataTable()
        mySQLAdapter.Fill(myDataTable)

        ' If no row matches both keys the loop body never runs, the controls keep whatever they
        ' held and only btnApply is cleared; if several rows matched, the last one would overwrite
        ' the others.
        For Each vDataRow As DataRow In myDataTable.Select()
            grbEuro.Enabled = False
            grbPolin.Enabled = False
            grbCAEN.Enabled = False
            ' All three group boxes are disabled first and only the one for the decont type is
            ' re-enabled; a TipDecont outside Euro, Polinomial and Caen leaves all three disabled,
            ' and a null TipDecont makes the cast throw.
            Select Case CType(vDataRow.Item("TipDecont"), enum_tipDecont)
                Case enum_tipDecont.Euro
                    grbEuro.Enabled = True
                Case enum_tipDecont.Polinomial
                    grbPolin.Enabled = True
                Case enum_tipDecont.Caen
                    grbCAEN.Enabled = True
            End Select

            ' Assigning these values raises ValueChanged and ValoareInModificare, whose handlers
            ' enable btnApply; this is why btnApply is cleared again after the loop.
            dtpDeviz.Value = Optim.getDateValue(vDataRow.Item("DataDeviz"))
            dtpDecont.Value = Optim.getDateValue(vDataRow.Item("DataDecont"))

            dtpCursDeviz.Value = Optim.getDateValue(vDataRow.Item("DataCursEuroDeviz"))
            txtCursDeviz.Valoare = Optim.getDecimalValue(vDataRow.Item("CursEuroDeviz"), 1)
            dtpCursDecont.Value = Optim.getDateValue(vDataRow.Item("DataCursEuroDecont"))
            txtCursDecont.Valoare = Optim.getDecimalValue(vDataRow.Item("CursEuroDecont"), 1)

            dtpSalariuDeviz.Value = Optim.getDateValue(vDataRow.Item("DataSalariuMediuDeviz"))
            txtSalariuDeviz.Valoare = Optim.getDecimalValue(vDataRow.Item("SalariuMediuDeviz"), 1)
            dtpSalariuDecont.Value = Optim.getDateValue(vDataRow.Item("DataSalariuMediuDecont"))
            txtSalariuDecont.Valoare = Optim.getDecimalValue(vDataRow.Item("SalariuMediuDecont"), 1)

            dtpPretEnergieDeviz.Value = Optim.getDateValue(vDataRow.Item("DataPretEnergieDeviz"))
            txtPretEnergieDeviz.Valoare = Optim.getDecimalValue(vDataRow.Item("PretEnergieDeviz"), 1)
            dtpPretEnergieDecont.Value = Optim.getDateValue(vDataRow.Item("DataPretEnergieDecont"))
            txtPretEnergieDecont.Valoare = Optim.getDecimalValue(vDataRow.Item("PretEnergieDecont"), 1)

            dtpPretCombustibilDeviz.Value = Optim.getDateValue(vDataRow.Item("DataPretCarburantDeviz"))
            txtPretCombustibilDeviz.Valoare = Optim.getDecimalValue(vDataRow.Item("PretCarburantDeviz"), 1)
            dtpPretCombustibilDecont.Value = Optim.getDateValue(vDataRow.Item("DataPretCarburantDecont"))
            txtPretCombustibilDecont.Valoare = Optim.getDecimalValue(vDataRow.Item("PretCarburantDecont"), 1)

            dtpIndiceTotalOfertare.Value = Optim.getDateValue(vDataRow.Item("DataIndiceTotalDeviz"))
            txtValoareIndiceTotalOfertare.Valoare = Optim.getDecimalValue(vDataRow.Item("IndiceTotalDeviz"), 1)
            txtValoareEnergieIndiceTotalOfertare.Valoare = Optim.getDecimalValue(vDataRow.Item("IndiceTotalEnergieDeviz"), 1)
            txtValoareCarburantIndiceTotalOfertare.Valoare = Optim.getDecimalValue(vDataRow.Item("IndiceTotalCarburantDeviz"), 1)

            dtpIndiceTotalDecontare.Value = Optim.getDateValue(vDataRow.Item("DataIndiceTotalDecont"))
            txtValoareIndiceTotalDecontare.Valoare = Optim.getDecimalValue(vDataRow.Item("IndiceTotalDecont"), 1)
            txtValoareEnergieIndiceTotalDecontare.Valoare = Optim.getDecimalValue(vDataRow.Item("IndiceTotalEnergieDecont"), 1)
            txtValoareCarburantIndiceTotalDecontare.Valoare = Optim.getDecimalValue(vDataRow.Item("IndiceTotalCarburantDecont"), 1)

            ' The percentages are read without the extra argument passed to the other
            ' getDecimalValue calls.
            txtProcentEnergie.Valoare = Optim.getDecimalValue(vDataRow.Item("ProcentEnergieElectrica"))
            ' A stored percentage of zero leaves the box unchecked, for example ProcentTransport 0
            ' gives chkProcentTransport.Checked = False; any non-zero value checks it, and
            ' CheckedChanged then enables or disables the matching text box when the state
            ' actually changes.
            chkProcentEnergie.Checked = (txtProcentEnergie.Valoare <> 0)
            txtProcentTransport.Valoare = Optim.getDecimalValue(vDataRow.Item("ProcentTransport"))
            chkProcentTransport.Checked = (txtProcentTransport.Valoare <> 0)
        Next

        ' Must stay after the loop so that the change events raised while filling the controls do
        ' not count as user edits.
        btnApply.Enabled = False
    End Sub

    ''' <summary>
    ''' Writes the form back in three statements: the deviz-side values into the link row, the
    ''' decont-side values into Decont, then the total indices into ResursaDecont. The order matters
    ''' because the last statement reads what the first two just wrote.
    ''' </summary>
    Private Sub salvareProprietati()
        Dim cmdTXT As String = ""
        ''modific proprietatile decontului
        Dim ConnectionSQL As New SqlConnection(_DataBaseConnectionString)

        ' Dates go through Optim.DataInString and numbers through utilDB.VirgulaInPunctDec before
        ' being spliced into the SQL text; only the row matching both codDeviz and codDecont is
        ' changed.
        cmdTXT = "   UPDATE LDD" & vbCrLf & _
                "   SET " & vbCrLf & _
                "         LDD.Data                        =       " & Optim.DataInString(dtpDeviz.Value) & vbCrLf & _
                "       , LDD.DataCurs                    =       " & Optim.DataInString(dtpCursDeviz.Value) & vbCrLf & _
                "       , LDD.CursEuro                    = " & utilDB.VirgulaInPunctDec(txtCursDeviz.Valoare) & vbCrLf & _
                "       , LDD.DataSalariuMediu            =       " & Optim.DataInString(dtpSalariuDeviz.Value) & vbCrLf & _
                "       , LDD.SalariuMediu                = " & utilDB.VirgulaInPunctDec(txtSalariuDeviz.Valoare) & vbCrLf & _
                "       , LDD.DataEnergie                 =       " & Optim.DataInString(dtpPretEnergieDeviz.Value) & vbCrLf & _
                "       , LDD.PretEnergie                 = " & utilDB.VirgulaInPunctDec(txtPretEnergieDeviz.Valoare) & vbCrLf & _
                "       , LDD.DataPretCarburant           =       " & Optim.DataInString(dtpPretCombustibilDeviz.Value) & vbCrLf & _
                "       , LDD.PretCarburant               = " & utilDB.VirgulaInPunctDec(txtPretCombustibilDeviz.Valoare) & vbCrLf & _
                "       , LDD.DataIndiceTotal             =       " & Optim.DataInString(dtpIndiceTotalOfertare.Value) & vbCrLf & _
                "       , LDD.ValoareIndiceTotal          = " & utilDB.VirgulaInPunctDec(txtValoareIndiceTotalOfertare.Valoare) & vbCrLf & _
                "       , LDD.ValoareIndiceTotalEnergie   = " & utilDB.VirgulaInPunctDec(txtValoareEnergieIndiceTotalOfertare.Valoare) & vbCrLf & _
                "       , LDD.ValoareIndiceTotalCarburant = " & utilDB.VirgulaInPunctDec(txtValoareCarburantIndiceTotalOfertare.Valoare) & vbCrLf & _
                "   FROM  Link_Decont_Deviz AS LDD" & vbCrLf & _
                "   WHERE (LDD.codDeviz = " & _codDeviz & ") AND (LDD.codDecont = " & _codDecont & ")"
        utilDB.executeNonQuery(cmdTXT, ConnectionSQL)

        ' Only the Decont row for _codDecont is updated. An unchecked percentage box is saved as 0
        ' whatever its text shows, e.g. unchecked transport with 5 typed still stores
        ' ProcentTransport = 0, which on reload leaves the box unchecked.
        cmdTXT = "   UPDATE D" & vbCrLf & _
                "   SET " & vbCrLf & _
                "           D.Data                        =       " & Optim.DataInString(dtpDecont.Value) & vbCrLf & _
                "       ,   D.DataCurs                    =       " & Optim.DataInString(dtpCursDecont.Value) & vbCrLf & _
                "       ,   D.CursEuro                    = " & utilDB.VirgulaInPunctDec(txtCursDecont.Valoare) & vbCrLf & _
                "       ,   D.DataSalariuMediu            =       " & Optim.DataInString(dtpSalariuDecont.Value) & vbCrLf & _
                "       ,   D.SalariuMediu                = " & utilDB.VirgulaInPunctDec(txtSalariuDecont.Valoare) & vbCrLf & _
                "       ,   D.DataEnergie                 =       " & Optim.DataInString(dtpPretEnergieDecont.Value) & vbCrLf & _
                "       ,   D.PretEnergie                 = " & utilDB.VirgulaInPunctDec(txtPretEnergieDecont.Valoare) & vbCrLf & _
                "       ,   D.DataPretCarburant           =       " & Optim.DataInString(dtpPretCombustibilDecont.Value) & vbCrLf & _
                "       ,   D.PretCarburant               = " & utilDB.VirgulaInPunctDec(txtPretCombustibilDecont.Valoare) & vbCrLf & _
                "       ,   D.DataIndiceTotal             =       " & Optim.DataInString(dtpIndiceTotalDecontare.Value) & vbCrLf & _
                "       ,   D.ValoareIndiceTotal          = " & utilDB.VirgulaInPunctDec(txtValoareIndiceTotalDecontare.Valoare) & vbCrLf & _
                "       ,   D.ValoareIndiceTotalEnergie   = " & utilDB.VirgulaInPunctDec(txtValoareEnergieIndiceTotalDecontare.Valoare) & vbCrLf & _
                "       ,   D.ValoareIndiceTotalCarburant = " & utilDB.VirgulaInPunctDec(txtValoareCarburantIndiceTotalDecontare.Valoare) & vbCrLf & _
                "       ,   D.ProcentEnergieElectrica     = " & utilDB.VirgulaInPunctDec(CDec(IIf(chkProcentEnergie.Checked, txtProcentEnergie.Valoare, 0))) & vbCrLf & _
                "       ,   D.ProcentTransport            = " & utilDB.VirgulaInPunctDec(CDec(IIf(chkProcentTransport.Checked, txtProcentTransport.Valoare, 0))) & vbCrLf & _
                "   FROM  Decont AS D" & vbCrLf & _
                "   WHERE D.codDecont = " & _codDecont
        utilDB.executeNonQuery(cmdTXT, ConnectionSQL)

        ''actualizez valoarea pretutilor pentru resurse
        cmdTXT = "   UPDATE R " & vbCrLf & _
                "   SET " & vbCrLf & _
                "       IndiceTotalOferta = LDD.ValoareIndiceTotal, " & vbCrLf & _
                "       IndiceTotalDecont =   D.ValoareIndiceTotal" & vbCrLf & _
                "   FROM ResursaDecont R INNER JOIN " & vbCrLf & _
                "           Link_Decont_Deviz LDD ON R.codDecont=LDD.codDecont AND R.codDeviz=LDD.codDeviz INNER JOIN " & vbCrLf & _
                "           Decont D ON R.codDecont=D.codDecont"
        ' This statement has no WHERE clause, so it refreshes IndiceTotalOferta and
        ' IndiceTotalDecont on every ResursaDecont row that joins to a link row and a decont, not
        ' only on this decont's rows.
        utilDB.executeNonQuery(cmdTXT, ConnectionSQL)

        ' Clears the pending-changes flag only after all three statements have run; if one throws,
        ' btnApply stays enabled.
        btnApply.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs the initial load from the message loop after Load has returned, instead of inside the
    ''' Load handler itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled before anything else so the load happens exactly once, even if mySetup is slow
        ' or throws.
        Timer1.Enabled = False
        If Not _apelatDinConfigSP Then
            mySetup()
        End If
    End Sub

    Private Sub frmProprietatiDecont_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Closes the dialog, asking first only when btnApply shows unsaved edits.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If btnApply.Enabled Then
            ' Yes saves and returns OK, No discards the edits and returns Cancel, and Cancel falls
            ' through with no action, leaving the form open with its edits intact.
            Select Case MessageBox.Show("Salvati modificarile efectuate asupra decontului?", "Salvare...", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                Case Windows.Forms.DialogResult.Yes
                    ' Goes through the Apply handler, so with _apelatDinConfigSP set nothing is
                    ' saved, yet the dialog still returns OK.
                    btnApply_Click(sender, e)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case Windows.Forms.DialogResult.No
                    btnApply.Enabled = False
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                Case Windows.Forms.DialogResult.Cancel
            End Select
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving or asking; btnApply is cleared first so no pending-changes state is
    ''' left behind.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        btnApply.Enabled = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The only path to the database write; btnOK reaches it through this handler too.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If Not _apelatDinConfigSP Then
            salvareProprietati()
        End If
    End Sub

    ''' <summary>
    ''' One handler for every numeric box, including the two percentages, so that typing in any of
    ''' them marks the form as changed.
    ''' </summary>
    Private Sub txt_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCursDeviz.ValoareInModificare, txtCursDecont.ValoareInModificare, _
                                     txtSalariuDeviz.ValoareInModificare, txtSalariuDecont.ValoareInModificare, _
                                     txtPretEnergieDeviz.ValoareInModificare, txtPretEnergieDecont.ValoareInModificare, _
                                     txtPretCombustibilDeviz.ValoareInModificare, txtPretCombustibilDecont.ValoareInModificare, _
                                     txtValoareCarburantIndiceTotalDecontare.ValoareInModificare, txtValoareEnergieIndiceTotalDecontare.ValoareInModificare, txtValoareIndiceTotalDecontare.ValoareInModificare, _
                                     txtValoareCarburantIndiceTotalOfertare.ValoareInModificare, txtValoareEnergieIndiceTotalOfertare.ValoareInModificare, txtValoareIndiceTotalOfertare.ValoareInModificare, _
                                     txtProcentEnergie.ValoareInModificare, txtProcentTransport.ValoareInModificare
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Also fires when mySetup or the selection dialogs assign dates, which is why mySetup clears
    ''' btnApply at its end.
    ''' </summary>
    Private Sub dtp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpCursDeviz.ValueChanged, dtpCursDecont.ValueChanged, _
                                    dtpSalariuDeviz.ValueChanged, dtpSalariuDecont.ValueChanged, _
                                    dtpPretEnergieDeviz.ValueChanged, dtpPretEnergieDecont.ValueChanged, _
                                    dtpPretCombustibilDeviz.ValueChanged, dtpPretCombustibilDecont.ValueChanged, _
                                    dtpIndiceTotalDecontare.ValueChanged, dtpIndiceTotalOfertare.ValueChanged, dtpDecont.ValueChanged, dtpDeviz.ValueChanged
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Wired to the eight single-value buttons only; the two total-index buttons use
    ''' btnIndiceTotal_Click because they fill four controls instead of two.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalariuDeviz.Click, btnSalariuDecont.Click, _
                                                                                            btnPretEnergieDeviz.Click, btnPretEnergieDecont.Click, _
                                                                                            btnPretCombustibilDeviz.Click, btnPretCombustibilDecont.Click, _
                                                                                            btnCursDeviz.Click, btnCursDecont.Click

        Dim btnApasat As Button = CType(sender, Button)
        seteazaValoare(btnApasat)
    End Sub

    ''' <summary>
    ''' Opens frmComponenteVariabile on the page matching the pressed button, then copies the chosen
    ''' date and value into the controls whose names derive from the button's name.
    ''' </summary>
    Private Sub seteazaValoare(ByVal btnApasat As Button)
        Dim dataValoare As Date = Today
        Dim valoare As Decimal = 0

        ' The button name is reduced to its value kind, e.g. btnPretEnergieDecont becomes
        ' PretEnergieDecont and then PretEnergie, so the Deviz and Decont buttons of one kind
        ' share a case.
        Select Case btnApasat.Name.Replace("btn", "").Replace("Decont", "").Replace("Deviz", "")
            Case "Salariu"
                Dim frmProprietati As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.SalariuMediu, True)
                ' Only a Retry result counts as a selection; any other result leaves the controls
                ' untouched. Only this case passes the form as the dialog's owner.
                If frmProprietati.ShowDialog(Me) = Windows.Forms.DialogResult.Retry Then
                    valoare = frmProprietati.ValoareSalariuMediu
                    dataValoare = frmProprietati.DataSalariuMediu
                Else
                    Exit Sub
                End If

            Case "PretEnergie"
                Dim frmProprietati As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.PretEnergie, True)
                If frmProprietati.ShowDialog() = Windows.Forms.DialogResult.Retry Then
                    valoare = frmProprietati.ValoarePretEnergie
                    dataValoare = frmProprietati.DataPretEnergie
                Else
                    Exit Sub
                End If

            Case "PretCombustibil"
                Dim frmProprietati As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.PretCarburant, True)
                If frmProprietati.ShowDialog() = Windows.Forms.DialogResult.Retry Then
                    valoare = frmProprietati.ValoarePretCarburant
                    dataValoare = frmProprietati.DataPretCarburant
                Else
                    Exit Sub
                End If

            Case "Curs"
                Dim frmProprietati As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, True)
                If frmProprietati.ShowDialog() = Windows.Forms.DialogResult.Retry Then
                    valoare = frmProprietati.ValoareCursEuro
                    dataValoare = frmProprietati.DataCursEuro
                Else
                    Exit Sub
                End If
        End Select

        ' Keeps the Deviz/Decont part of the name, e.g. btnCursDecont gives CursDecont, so the
        ' loop targets dtpCursDecont and txtCursDecont. A control named otherwise is silently
        ' skipped.
        Dim numeControlMapatDinNumeButon As String = btnApasat.Name.Replace("btn", "")
        ' Only direct children of the button's own container are searched, so the picker and the
        ' text box must sit in the same parent as the button.
        For Each ctrl As Control In btnApasat.Parent.Controls
            ' Under Option Compare Text this Select Case matches control names without regard to
            ' case.
            Select Case ctrl.Name
                Case "dtp" & numeControlMapatDinNumeButon
                    CType(ctrl, DateTimePicker).Value = dataValoare
                Case "txt" & numeControlMapatDinNumeButon
                    ' Assigning the value raises ValoareInModificare and marks the form as
                    ' changed; the cast requires the matched control to be a NumericTextBox.
                    CType(ctrl, NumericTextBox).Valoare = valoare
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Picks a total-index entry from the ITPC page and spreads its date and its three values over
    ''' the four controls whose names end with the button's suffix.
    ''' </summary>
    Private Sub seteazaValoareIndiceTotal(ByVal btnApasat As Button)
        Dim frmIndicatoriTI As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.ITPC, True)
        If frmIndicatoriTI.ShowDialog() <> Windows.Forms.DialogResult.Retry Then
            Exit Sub
        End If

        ' For btnIndiceTotalOfertare the suffix is IndiceTotalOfertare, so the targets are
        ' dtpIndiceTotalOfertare, txtValoareIndiceTotalOfertare,
        ' txtValoareEnergieIndiceTotalOfertare and txtValoareCarburantIndiceTotalOfertare.
        Dim numeControlMapatDinNumeButon As String = btnApasat.Name.Replace("btn", "")
        For Each ctrl As Control In btnApasat.Parent.Controls
            Select Case ctrl.Name
                Case "dtp" & numeControlMapatDinNumeButon
                    CType(ctrl, DateTimePicker).Value = frmIndicatoriTI.DataITPCSelectata
                ' The txtValoare prefix is checked before the Energie and Carburant prefixes, but
                ' each case compares the whole name, so the three boxes cannot collide.
                Case "txtValoare" & numeControlMapatDinNumeButon
                    CType(ctrl, NumericTextBox).Valoare = frmIndicatoriTI.ValoareITPCSelectata
                Case "txtValoareEnergie" & numeControlMapatDinNumeButon
                    CType(ctrl, NumericTextBox).Valoare = frmIndicatoriTI.ValoareITPCEnergieSelectata
                Case "txtValoareCarburant" & numeControlMapatDinNumeButon
                    CType(ctrl, NumericTextBox).Valoare = frmIndicatoriTI.ValoareITPCCarburantSelectata
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Routes both total-index buttons to the same filler; which set of controls is filled depends
    ''' only on the button's name.
    ''' </summary>
    Private Sub btnIndiceTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIndiceTotalDecontare.Click, btnIndiceTotalOfertare.Click
        Dim btnApasat As Button = CType(sender, Button)
        seteazaValoareIndiceTotal(btnApasat)
    End Sub

    ''' <summary>
    ''' Also runs when mySetup checks or unchecks the box as it loads, so the text box and label
    ''' follow the stored value; the extra btnApply change is undone at the end of mySetup.
    ''' </summary>
    Private Sub chkProcentEnergie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkProcentEnergie.CheckedChanged
        txtProcentEnergie.Enabled = chkProcentEnergie.Checked
        lblProcentEnergie.Enabled = chkProcentEnergie.Checked
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirrors the energy checkbox; when it is unchecked, salvareProprietati stores 0 for
    ''' ProcentTransport.
    ''' </summary>
    Private Sub chkProcentTransport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkProcentTransport.CheckedChanged
        txtProcentTransport.Enabled = chkProcentTransport.Checked
        lblProcentTransport.Enabled = chkProcentTransport.Checked
        btnApply.Enabled = True
    End Sub
End Class
