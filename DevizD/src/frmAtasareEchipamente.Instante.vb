' Keeps one window per structure code and window type in a shared list, which getInstance searches
' before building a new maximized form. The private constructor formats the toolbar, grid and
' read-only summary boxes and stores the code, type and read-only flag. It then reads the
' structure level from the database to choose the editor kind and to hide price columns in
' device-estimate mode. fillFurnizori loads supplier partners and adds any partner named on rows
' already in _dtEchipamenteAtasate but absent from that list.
Imports ClipboardValues

Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilData
Imports GarneTo.DataSourceComponents.DSDate

Partial Public Class frmAtasareEchipamente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every instance; nothing shown removes entries, so disposed forms stay here and
    ''' getInstance skips them.
    ''' </summary>
    Private Shared _listaInstante As New List(Of frmAtasareEchipamente)
    Private _tipEditor As enum_TipEditor = enum_TipEditor.Deviz
    Private _dtTree As TreeViewSourceDataTable = New TreeViewSourceDataTable
    Private _codDecont As Long = 0
    ''' <summary>
    ''' Shared, so rows placed here are seen by every open instance of the form.
    ''' </summary>
    Private Shared _randuriCopy As New List(Of dsEchipamente.EchipamenteAtasateRow)
    Private _nrCopy As Integer = 0
    Private _Furnizori As dsEchipamente.FurnizoriDataTable = New dsEchipamente.FurnizoriDataTable
    Private WithEvents _dtEchipamenteAtasate As dsEchipamente.EchipamenteAtasateDataTable = New dsEchipamente.EchipamenteAtasateDataTable
    Private _Echipament As dsEchipamente.EchipamentDataTable = New dsEchipamente.EchipamentDataTable
    Private _listaSingura As Boolean = True


    Private interziceModificareCelula As Boolean = False
    Private _externalCode As Boolean = False
    Private permitSchimbareEnabled As Boolean = False
    ' The button's own state as SalvareEnabled last set it: under Mono a dialog disables and enables
    ' the window, which raises tsbSalvare's EnabledChanged with the button's own state unchanged.
    Private salvareEnabledSetat As Boolean = False

    ''' <summary>
    ''' Private, so instances are built only through getInstance, which also registers them in
    ''' _listaInstante.
    ''' </summary>
    Private Sub New(ByVal codStructura As Long, ByVal tipModul As enum_TipFereastraInvestitii, ByVal doarInCitire As Boolean)
        ' Permitem schimbarea content-ului combo-ului pentru Data requests
        permitSchimbareEnabled = True

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Permitem schimbarea content-ului combo-ului pentru Data requests
        permitSchimbareEnabled = False

        ' Add any initialization after the InitializeComponent() call.
        ToolStrip1.Visible = True
        SetariFormatare.FormateazaToolStrip(ToolStrip1)
        Utilitare.SetariFormatare.FormateazaDataGridViewExport(Me.dgvEchipamenteAtasate)
        pnlSumare.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtValoareLei.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtPieseLei.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtTransportLei.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtPretLei.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtPieseEuro.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtValoareEuro.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtPieseProc.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtTransportEuro.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtTransportProc.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        txtPretEuro.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly

        tsb___MoveUp.Text = "Muta" & vbNewLine & "Sus"
        tsb___MoveDown.Text = "Muta" & vbNewLine & "Jos"
        btnCalculValoriSumare.Text = "Calcul" & vbNewLine & "Sumare"
        _tipFereastra = tipModul
        _codStructura = codStructura
        _doarInCitire = doarInCitire

        ' Determinam nivelul  structurii la care s-a apelat frmAtasare
        Dim nivelStructura As enum_NivelStructuri
        ' In Modificari mode codStructura holds a Decont code, so the structure is looked up from
        ' Decont first and its level read from Structura.
        If _tipFereastra = enum_TipFereastraInvestitii.Modificari Then
            Dim codEvaluare As Long
            codEvaluare = executeScalar("SELECT codStructura FROM Decont WHERE codDecont=" & _codStructura)

            Me.codStructuraDecont = codEvaluare
            nivelStructura = executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codEvaluare)
        ElseIf _tipFereastra = enum_TipFereastraInvestitii.Echipamente_Devize Then
            ' Device-estimate mode hides the summary panel and every price, parts and transport
            ' column, leaving only the equipment list.
            nivelStructura = executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructura)
            Me.pnlSumare.Visible = False
            Me.dgvtbc_Moneda.Visible = False
            Me.dgvtbc_DataPret.Visible = False
            Me.dgvtbc_Pret.Visible = False
            Me.dgvtbc_EchipamentBeneficiar.Visible = False
            Me.dgvtbc_Piese.Visible = False
            Me.dgvtbc_TipValoarePiese.Visible = False
            Me.dgvtbc_Transport.Visible = False
            Me.dgvtbc_TipValoareTransport.Visible = False
            Me.colValoare.Visible = False
        ElseIf _tipFereastra = enum_TipFereastraInvestitii.Echipamente_Investitii Then
            nivelStructura = executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructura)
        End If


        With Me
            ' If no branch above ran, nivelStructura keeps its default value and no case below
            ' matches.
            Select Case nivelStructura
                Case enum_NivelStructuri.DecontDeviz
                    ._tipEditor = enum_TipEditor.Decontare

                    'Nu se mai apeleaza niciodata de la decontari ceva ca decontari nu se mai fac
                    Debug.Assert(False)

                    ._codDecont = getLongValue(executeScalar("SELECT MAX(codDecont) FROM Decont WHERE codStructura=" & ._codStructura))
                    ._codDecont = _codStructura

                Case enum_NivelStructuri.Articol
                    ' _tipEditor starts as Deviz from its field initializer, so only the
                    ' DecontDeviz case actually changes it.
                    If tipModul = enum_TipFereastraInvestitii.Modificari Then
                        ._tipEditor = enum_TipEditor.Deviz
                    End If
            End Select
        End With

        ' Both fonts copy the tree's family and size and differ only in weight, so bold and
        ' regular nodes line up.
        fontNodCuEchipamente = New Font(DSTrvInvObDev.Font.FontFamily, DSTrvInvObDev.Font.Size, FontStyle.Bold)
        fontNodFaraEchipamente = New Font(DSTrvInvObDev.Font.FontFamily, DSTrvInvObDev.Font.Size, FontStyle.Regular)

        ' Afisam listele det atasate doar pentru Investitii / Modificari
        If (_tipEditor <> enum_TipEditor.Decontare) Then
            SplitContainer1.Panel1Collapsed = False
        Else
            SplitContainer1.Panel1Collapsed = True
        End If
    End Sub

    ' Se foloseste o singura instanta a aplicatiei
    Public Shared Function getInstance(ByVal codStructura As Long, ByVal tipModul As enum_TipFereastraInvestitii, ByVal doarInCitire As Boolean) As frmAtasareEchipamente
        ' A match needs both code and window type. doarInCitire is not compared, so a later call
        ' for code 5 in read-only mode returns an existing editable window for code 5.
        For Each instance As frmAtasareEchipamente In _listaInstante
            If (instance._codStructura = codStructura And instance._tipFereastra = tipModul) Then
                If Not instance.IsDisposed Then
                    Return instance
                End If
            End If
        Next

        Dim f As New frmAtasareEchipamente(codStructura, tipModul, doarInCitire)
        ' Only newly built forms are maximized here, and a reused instance keeps its current
        ' window state.
        f.WindowState = FormWindowState.Maximized
        _listaInstante.Add(f)
        Return f
    End Function
    ''' <summary>
    ''' Matching is by reference to the given frmSituatiiPlata. Disposed forms are not filtered out
    ''' here.
    ''' </summary>
    Public Shared Function getInstances(ByVal frmSP As frmSituatiiPlata) As List(Of frmAtasareEchipamente)
        Dim listaFrm As New List(Of frmAtasareEchipamente)

        For Each frmEVideo As frmAtasareEchipamente In _listaInstante
            If frmEVideo.Get_frmSituatiiPlata Is frmSP Then
                listaFrm.Add(frmEVideo)
            End If
        Next
        Return listaFrm
    End Function

    Public WriteOnly Property Set_frmSituatiiPlata() As frmSituatiiPlata
        Set(ByVal value As frmSituatiiPlata)
            _editorSP = value
        End Set
    End Property

    Public ReadOnly Property Get_frmSituatiiPlata() As frmSituatiiPlata
        Get
            Return _editorSP
        End Get
    End Property

    Private Sub fillFurnizori()

        ' LIKE '%F%' accepts any partner whose Atribute contains F anywhere.
        Dim strSelectInit As String = "SELECT codPartener, Denumire FROM Parteneri WHERE Atribute LIKE '%F%'"

        Dim da As New SqlClient.SqlDataAdapter(strSelectInit, utilDB.dataBaseConnectionString)
        da.Fill(Me._Furnizori)

        ' Partners named on attached rows but missing from the supplier query are added, so every
        ' name already in the grid stays in the list.
        For Each dr As DataRow In Me._dtEchipamenteAtasate.Rows
            Dim drArr As DataRow()
            ' Single quotes are doubled for the DataTable filter syntax: a name such as O'Neil
            ' becomes Denumire='O''Neil'.
            drArr = Me._Furnizori.Select("Denumire='" & dr("DenumirePartener").ToString.Replace("'", "''") & "'")
            ' An empty result array has upper bound -1, meaning no supplier with that name exists
            ' yet.
            If drArr.GetUpperBound(0) = -1 Then
                ' The partner code is converted through getLongValue and then stored as text.
                Me._Furnizori.AddFurnizoriRow(getLongValue(dr("codPartener")).ToString, dr("DenumirePartener").ToString)
            End If
        Next
        ' Sorting the default view lists the suppliers alphabetically wherever that view is bound.
        Me._Furnizori.DefaultView.Sort = "Denumire"
    End Sub

End Class
