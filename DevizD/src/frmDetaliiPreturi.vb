' Shows price statistics for one resource type, read from a temporary table whose name comes from
' the caller. Load only starts Timer1, and its single tick averages unit and total prices
' (converting euro rows by the rate given to the constructor) into the two text boxes. The tick
' then checks the radio button matching the type. Changing a radio button updates _tipResursa and
' reruns calculStatistici, which fills the count labels. _tipResursa and the table name are shared
' by every query, so they must be set before any handler runs.
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class frmDetaliiPreturi
    ''' <summary>
    ''' Resource type the statistics are for; set by the constructor and later by the radio buttons.
    ''' </summary>
    Private _tipResursa As enum_TipResursaSelectat
    ''' <summary>
    ''' Table name placed directly into the FROM clause of every query built here.
    ''' </summary>
    Private _denumTabelResursaTMP As String
    ''' <summary>
    ''' Used only to call UtilInv.getCoduriDeviz in the timer tick.
    ''' </summary>
    Private _codStructura As Int64
    ''' <summary>
    ''' Rate that multiplies PretUnitar on rows whose Moneda is 'euro'.
    ''' </summary>
    Private _valCurs As Decimal
    Public Sub New(ByVal tip As enum_TipResursaSelectat, ByVal denumTabelResursaTMP As String, ByVal codStructura As Int64, ByVal valCurs As Decimal)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _tipResursa = tip
        _denumTabelResursaTMP = denumTabelResursaTMP
        _codStructura = codStructura
        _valCurs = valCurs

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    ''' <summary>
    ''' Runs the four statistic groups in a fixed order; each one branches on _tipResursa by itself.
    ''' </summary>
    Private Sub calculStatistici()
        calculStatisticiTotal()
        calculStatisticiData()
        calculStatisticiPretUnitar()
        calculStatisticiPretTotal()
    End Sub
    ''' <summary>
    ''' Each label gets one COUNT(*) on the rows of the current Tip, all sharing the conStatistici
    ''' connection object. Rows with codPartener 11 count in lblTotalTot but in neither lblTotalRef
    ''' nor lblTotalOfe. For example, rows with codPartener 10, 11 and 12 give Tot 3, Ref 1 and Ofe
    ''' 1. A NULL codPartener also fails both conditions, so that row counts only in the total.
    ''' </summary>
    Private Sub calculStatisticiTotal()
        Dim conStatistici As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmdSQL As String
        Select Case _tipResursa
            Case enum_TipResursaSelectat.resursa_Materiale
                cmdSQL = "SELECT COUNT(*) FROM " & _denumTabelResursaTMP & " WHERE Tip = 1"
                lblTotalTot.Text = (utilDB.executeScalar(cmdSQL, conStatistici)).ToString

                cmdSQL = "SELECT COUNT(*) FROM " & _denumTabelResursaTMP & " WHERE Tip = 1 AND codPartener = 10"
                lblTotalRef.Text = (utilDB.executeScalar(cmdSQL, conStatistici)).ToString

                cmdSQL = "SELECT COUNT(*) FROM " & _denumTabelResursaTMP & " WHERE Tip = 1 AND codPartener<>10 AND codPartener <> 11"
                lblTotalOfe.Text = (utilDB.executeScalar(cmdSQL, conStatistici)).ToString

                cmdSQL = "SELECT COUNT(*) FROM " & _denumTabelResursaTMP & " WHERE Tip = 1 AND codSursa = 0"
                lblNealoc.Text = (utilDB.executeScalar(cmdSQL, conStatistici)).ToString
            Case enum_TipResursaSelectat.resursa_Manopera
                cmdSQL = "SELECT COUNT(*) FROM " & _denumTabelResursaTMP & " WHERE Tip = 2"
                lblTotalTot.Text = (utilDB.executeScalar(cmdSQL, conStatistici)).ToString

                cmdSQL = "SELECT COUNT(*) FROM " & _denumTabelResursaTMP & " WHERE Tip = 2 AND codPartener = 10"
                lblTotalRef.Text = (utilDB.executeScalar(cmdSQL, conStatistici)).ToString

                cmdSQL = "SELECT COUNT(*) FROM " & _denumTabelResursaTMP & " WHERE Tip = 2 AND codPartener<>10 AND codPartener <> 11"
                lblTotalOfe.Text = (utilDB.executeScalar(cmdSQL, conStatistici)).ToString

                cmdSQL = "SELECT COUNT(*) FROM " & _denumTabelResursaTMP & " WHERE Tip = 2 AND codSursa = 0"
                lblNealoc.Text = (utilDB.executeScalar(cmdSQL, conStatistici)).ToString
            Case enum_TipResursaSelectat.resursa_Utilaje
            Case enum_TipResursaSelectat.resursa_Transp
        End Select
    End Sub
    Private Sub calculStatisticiData()
        Select Case _tipResursa
            Case enum_TipResursaSelectat.resursa_Materiale
            Case enum_TipResursaSelectat.resursa_Manopera
            Case enum_TipResursaSelectat.resursa_Utilaje
            Case enum_TipResursaSelectat.resursa_Transp
        End Select
    End Sub
    Private Sub calculStatisticiPretUnitar()
        Select Case _tipResursa
            Case enum_TipResursaSelectat.resursa_Materiale
            Case enum_TipResursaSelectat.resursa_Manopera
            Case enum_TipResursaSelectat.resursa_Utilaje
            Case enum_TipResursaSelectat.resursa_Transp
        End Select
    End Sub
    Private Sub calculStatisticiPretTotal()
        Select Case _tipResursa
            Case enum_TipResursaSelectat.resursa_Materiale
            Case enum_TipResursaSelectat.resursa_Manopera
            Case enum_TipResursaSelectat.resursa_Utilaje
            Case enum_TipResursaSelectat.resursa_Transp
        End Select
    End Sub
    ''' <summary>
    ''' Recomputes the date-based statistics whenever the price date changes.
    ''' </summary>
    Private Sub dtpdatapret_valuechanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataPret.ValueChanged
        calculStatisticiData()
    End Sub

    Private Sub rbttipresurse_checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtTransport.CheckedChanged, rbtUtilaj.CheckedChanged, rbtManopera.CheckedChanged, rbtMaterial.CheckedChanged
        ' The type is cleared first so that the button that is checked when the handler runs
        ' decides it.
        _tipResursa = enum_TipResursaSelectat.none
        If rbtMaterial.Checked = True Then
            _tipResursa = enum_TipResursaSelectat.resursa_Materiale
        End If
        If rbtManopera.Checked = True Then
            _tipResursa = enum_TipResursaSelectat.resursa_Manopera
        End If
        If rbtUtilaj.Checked = True Then
            _tipResursa = enum_TipResursaSelectat.resursa_Utilaje
        End If
        If rbtTransport.Checked = True Then
            _tipResursa = enum_TipResursaSelectat.resursa_Transp
        End If
        ' The comparison relies on none ordering below every real type, so the statistics are
        ' skipped while no button is checked.
        If _tipResursa > enum_TipResursaSelectat.none Then
            calculStatistici()
        End If

    End Sub

    Private Sub txtmediepretunitar_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMediePretUnitar.Leave
        Try
            ' The converted value is discarded; the line only checks that the text parses as a
            ' Decimal. Empty or non-numeric text throws and takes the Catch branch.
            Dim tst As Double = Convert.ToDouble(CDec(txtMediePretUnitar.Text))
            calculStatisticiPretUnitar()
            ' Passing an empty string clears any earlier error mark on the box.
            ErrorProvider1.SetError(txtMediePretUnitar, "")
        Catch
            ErrorProvider1.SetError(txtMediePretUnitar, "introduceti un numar")
        End Try
    End Sub

    Private Sub txtmedieprettotal_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMediePretTotal.Leave
        Try
            ' Same parse-only check as the unit-price box: a failed CDec shows the error, and
            ' success clears it.
            Dim tst As Double = Convert.ToDouble(CDec(txtMediePretTotal.Text))
            calculStatisticiPretTotal()
            ErrorProvider1.SetError(txtMediePretTotal, "")
        Catch
            ErrorProvider1.SetError(txtMediePretTotal, "introduceti un numar")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is turned off before any other step, so this body runs once per Load.
        Timer1.Enabled = False
        Dim valPU As Decimal
        Dim valPT As Decimal
        Dim cmdSQL As String
        Dim coduriDev As String
        coduriDev = UtilInv.getCoduriDeviz(_codStructura.ToString)
        Select Case _tipResursa
            Case enum_TipResursaSelectat.resursa_Materiale
                ' Averages the unit price per row after the currency conversion. For example, euro
                ' rows at 2 and 3 with a rate of 5 become 10 and 15 and average 12.5. ISNULL
                ' returns 0 when no row matches. Materials also leave out rows whose UM is '%'.
                cmdSQL = "SELECT ISNULL(AVG(CASE WHEN Moneda='euro' THEN PretUnitar * " & utilDB.VirgulaInPunctDec(_valCurs) & " ELSE PretUnitar END), 0) FROM " & _denumTabelResursaTMP & " WHERE Tip = 1 AND UM<>'%'"
                valPU = CDec(utilDB.executeScalar(cmdSQL, New SqlConnection(utilDB.dataBaseConnectionString)))
                ' Multiplies each converted unit price by its Cantitate and then averages the
                ' products. A row at 10 with a quantity of 3 contributes 30.
                cmdSQL = "SELECT ISNULL(AVG(CASE WHEN Moneda='euro' THEN PretUnitar * " & utilDB.VirgulaInPunctDec(_valCurs) & " ELSE PretUnitar END * Cantitate), 0) FROM " & _denumTabelResursaTMP & " WHERE Tip = 1 AND UM<>'%'"
                valPT = CDec(utilDB.executeScalar(cmdSQL, New SqlConnection(utilDB.dataBaseConnectionString)))
                ' Checking the button raises CheckedChanged, which reruns calculStatistici for
                ' this type. If the button was already checked, no event fires.
                rbtMaterial.Checked = True
            Case enum_TipResursaSelectat.resursa_Manopera
                cmdSQL = "SELECT ISNULL(AVG(CASE WHEN Moneda='euro' THEN PretUnitar * " & utilDB.VirgulaInPunctDec(_valCurs) & " ELSE PretUnitar END), 0) FROM " & _denumTabelResursaTMP & " WHERE Tip = 2"
                valPU = CDec(utilDB.executeScalar(cmdSQL, New SqlConnection(utilDB.dataBaseConnectionString)))
                cmdSQL = "SELECT ISNULL(AVG(CASE WHEN Moneda='euro' THEN PretUnitar * " & utilDB.VirgulaInPunctDec(_valCurs) & " ELSE PretUnitar END * Cantitate), 0) FROM " & _denumTabelResursaTMP & " WHERE Tip = 2"
                valPT = CDec(utilDB.executeScalar(cmdSQL, New SqlConnection(utilDB.dataBaseConnectionString)))
                rbtManopera.Checked = True
            Case enum_TipResursaSelectat.resursa_Utilaje
                cmdSQL = "SELECT ISNULL(AVG(CASE WHEN Moneda='euro' THEN PretUnitar * " & utilDB.VirgulaInPunctDec(_valCurs) & " ELSE PretUnitar END), 0) FROM " & _denumTabelResursaTMP & " WHERE Tip = 3"
                valPU = CDec(utilDB.executeScalar(cmdSQL, New SqlConnection(utilDB.dataBaseConnectionString)))
                cmdSQL = "SELECT ISNULL(AVG(CASE WHEN Moneda='euro' THEN PretUnitar * " & utilDB.VirgulaInPunctDec(_valCurs) & " ELSE PretUnitar END * Cantitate), 0) FROM " & _denumTabelResursaTMP & " WHERE Tip = 3"
                valPT = CDec(utilDB.executeScalar(cmdSQL, New SqlConnection(utilDB.dataBaseConnectionString)))
                rbtUtilaj.Checked = True
            Case enum_TipResursaSelectat.resursa_Transp
                cmdSQL = "SELECT ISNULL(AVG(CASE WHEN Moneda='euro' THEN PretUnitar * " & utilDB.VirgulaInPunctDec(_valCurs) & " ELSE PretUnitar END), 0) FROM " & _denumTabelResursaTMP & " WHERE Tip = 4"
                valPU = CDec(utilDB.executeScalar(cmdSQL, New SqlConnection(utilDB.dataBaseConnectionString)))
                cmdSQL = "SELECT ISNULL(AVG(CASE WHEN Moneda='euro' THEN PretUnitar * " & utilDB.VirgulaInPunctDec(_valCurs) & " ELSE PretUnitar END * Cantitate), 0) FROM " & _denumTabelResursaTMP & " WHERE Tip = 4"
                valPT = CDec(utilDB.executeScalar(cmdSQL, New SqlConnection(utilDB.dataBaseConnectionString)))
                rbtTransport.Checked = True
        End Select
        ' The pattern groups thousands, keeps at least one integer digit and shows up to eleven
        ' decimals. With comma grouping, 1234.5 displays as 1,234.5. If _tipResursa matched no
        ' case, both values stay 0.
        txtMediePretUnitar.Text = Format(valPU, "#,#0.###########")
        txtMediePretTotal.Text = Format(valPT, "#,#0.###########")
    End Sub

    Private Sub frmDetaliiPreturi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enabling the timer moves the database work into its first tick, which is handled only
        ' after Load returns.
        Timer1.Enabled = True
    End Sub
End Class
