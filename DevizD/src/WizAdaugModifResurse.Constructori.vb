' Holds the codes that identify what the resource wizard edits and builds the form from one of
' eight constructors. Each constructor calls InitializeComponent first, then records the source
' (_sursa) and fills the codes from its arguments or from the parent grid's selected row. It sets
' the title and calls MySetup last, so setup already sees those codes. The read-only Date
' properties read price, currency and date straight from the form's controls each time they are
' called. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

#Region "Imports"
Imports GarneTo.Utilitare.DataView
Imports GarneTo.Utilitare.TextBoxMasca
Imports GarneTo.Utilitare.Optim
Imports GarneTo.ConstructPM
Imports GarneTo.FormatareControale
Imports Microsoft.Office.Interop
#End Region

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

#Region "Proprietatile controlului"

    '->Codul structurii la care se insereaza resursa
    Private _codStructura As Int64 = -1
    ''' <summary>
    ''' -1 means no resource is selected yet; the constructors overwrite it from an argument, from
    ''' the parent grid, or from a new maximum code.
    ''' </summary>
    Private _codResursa As Int64 = -1
    ''' <summary>
    ''' Public access to the resource code; the property type is Int64 and the setter's parameter is
    ''' Long, which is the same type in VB.
    ''' </summary>
    Public Property codResursa() As Int64
        Get
            Return Me._codResursa
        End Get
        Set(ByVal value As Long)
            Me._codResursa = value
        End Set
    End Property
    '->Codul devizului(in cazul devizului de investitii)
    Private _codDeviz As Int64 = -1
    '->Codul pretului resursei
    Private _codPretResursa As Int64 = -1
    '->Codul de oferta la Manopera
    Private _codCOR As Long = 0
    '->Codul de Categorie COR la Utilaj
    Private _codCOR2 As Long = 0
    '->Codul de oferta la Materiale
    Private _codFurnizor As Int64 = -1

    Friend Modificare As Boolean = False
    Private tipAfisareMateriale As String = "123"

    ''' <summary>
    ''' Materials are sorted by CAEN code unless a caller changes this public field.
    ''' </summary>
    Public tipSortareMateriale As SortareCAEN = SortareCAEN.codCAEN

    Public AdaugatResursa As Boolean = False    'pentru a tine evidenta atasarii
    Public _codCAEN As Long = -1  'pentru a tine evidenta codului in resursaCAEN
    Public _codGrupUtilaj As Long = -1
    Public _codGrupTransport As Long = -1
    Public _codGrupEchipamente As Long = -1
    Public _codGrupMijlocTransport As Long = -1
    Public _codLista As Long = -1
    Private denumireInitialaMaterialTehnologic As String = String.Empty
    Private codExInitialMaterialTehnologic As String = String.Empty

#Region "Date Utilaj"
    Public ReadOnly Property PretUtilaj() As Decimal
        Get
            ' Parsed through FormatareNumar on every read, so the value always reflects the text
            ' box's current contents rather than a stored copy.
            Return FormatareNumar(Me.txtPretUti1.Text)
        End Get
    End Property

    Public ReadOnly Property MonedaUtilaj() As String
        Get
            Return Me.cboMonedaUti1.Text
        End Get
    End Property

    Public ReadOnly Property DataUtilaj() As DateTime
        Get
            ' DateTimePicker.Value always holds a date, so this never returns Nothing, even if the
            ' user never touched the picker.
            Return Me.dtpDataUti1.Value
        End Get
    End Property
#End Region

#Region "Date Manopera"
    Public ReadOnly Property PretManopera() As Decimal
        Get
            Return FormatareNumar(Me.txtPretMan1.Text)
        End Get
    End Property

    Public ReadOnly Property MonedaManopera() As String
        Get
            Return Me.cboMonedaMan.Text
        End Get
    End Property

    Public ReadOnly Property DataManopera() As DateTime
        Get
            Return Me.dtpDataMan.Value
        End Get
    End Property

#End Region

#Region "Date Echipament"
    Public ReadOnly Property Cantitate() As Long
        Get
            ' The text is converted to Long implicitly, so an empty or non-numeric entry raises a
            ' conversion error when read.
            Return Me.txtRetetaEchip.Text
        End Get
    End Property

    Public ReadOnly Property PretEchipament() As Decimal
        Get
            Return FormatareNumar(Me.txtPretEchip1.Text)
        End Get
    End Property

    Public ReadOnly Property MonedaEchipament() As String
        Get
            Return cboMonedaEchip1.Text
        End Get
    End Property

    Public ReadOnly Property codPartenerEchipament() As Long
        Get
            ' With no supplier chosen, -1 is returned, the same "no code" sentinel the fields
            ' above use.
            If cboFurnizor1.SelectedValue Is Nothing Then Return -1
            ' SelectedValue is an Object and is converted implicitly to Long here.
            Return cboFurnizor1.SelectedValue
        End Get
    End Property

    Public ReadOnly Property DataPretEchipament() As DateTime
        Get
            Return dtpDataEchip1.Value
        End Get
    End Property

    Private _addEch As Boolean = False
#End Region

#Region "Date Transport"
    Public ReadOnly Property PretTransport() As Decimal
        Get
            Return FormatareNumar(Me.txtPretTransport1.Text)
        End Get
    End Property

    Public ReadOnly Property MonedaTransport() As String
        Get
            Return Me.cmbMonedaTransport1.Text
        End Get
    End Property

    Public ReadOnly Property DataTransport() As DateTime
        Get
            Return Me.dtpDataTransport1.Value
        End Get
    End Property
#End Region

#End Region

#Region "Constructori"

    ''' <summary>
    ''' Blank wizard: no code is passed, so resource and price codes stay at -1 and the caller
    ''' supplies the title.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_Sursa, ByVal titlu As String)
        Me.InitializeComponent()

        Me._sursa = sursa
        Me._sursaEditor = enum_SursaEditorResurse.Surse

        Me._codResursa = -1
        Me._codPretResursa = -1
        Me.Text = titlu

        Me.MySetup()
    End Sub

    ''' <summary>
    ''' One code whose meaning depends on the source: for example, New(addmanopera, t, 15) sets
    ''' _codCOR = 15 and leaves _codResursa at -1, while any other source stores 15 as the resource
    ''' code.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_Sursa, ByVal titlu As String, ByVal cod1 As Long)
        Me.InitializeComponent()

        Me._sursa = sursa
        Me._sursaEditor = enum_SursaEditorResurse.Surse
        If Me._sursa = enum_Sursa.addmanopera Then
            Me._codCOR = cod1
        Else
            Me._codResursa = cod1
        End If
        Me.Text = titlu

        Me.MySetup()
    End Sub

    ''' <summary>
    ''' Like the one-code overload: for addmanopera the two codes become _codCOR and _codCOR2;
    ''' otherwise they become the resource code and its price code.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_Sursa, ByVal titlu As String, ByVal cod1 As Long, ByVal cod2 As Long)
        Me.InitializeComponent()

        Me._sursa = sursa
        Me._sursaEditor = enum_SursaEditorResurse.Surse
        If Me._sursa = enum_Sursa.addmanopera Then
            Me._codCOR = cod1
            Me._codCOR2 = cod2
        Else
            Me._codResursa = cod1
            Me._codPretResursa = cod2
        End If
        Me.Text = titlu

        Me.MySetup()
    End Sub

    ''' <summary>
    ''' Reads the code from the parent form's grid. The row used is the row of the first cell in
    ''' SelectedCells; if nothing is selected, the code stays -1, but the title is still set.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_Sursa, ByRef parinte As frmResurse)
        Me.InitializeComponent()

        Me._sursa = sursa
        Me._sursaEditor = enum_SursaEditorResurse.Surse

        Me.parinte = parinte

        ' A source with no Case here sets neither a code nor a title, so the form keeps its
        ' designer caption.
        Select Case Me._sursa

            Case enum_Sursa.addmaterial
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    ' The column name differs per resource type, so each Case names its own key
                    ' column in dgvResurse.
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codMaterial").Value()
                End If
                Me.Text = "Adaugare material"

            Case enum_Sursa.addmaterialoferta
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codMaterialOferta").Value()
                    ' Offer materials also carry the supplier code from the same selected row.
                    Me._codFurnizor = parinte.dgvResurse.rows(parinte.dgvResurse.selectedcells.item(0).rowindex).cells("codPartener").value
                End If
                Me.Text = "Adaugare material oferta"

            Case enum_Sursa.addutilajoferta
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codUtilajOferta").Value()
                End If
                Me.Text = "Adaugare utilaj oferta"

            Case enum_Sursa.modifmaterial
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codMaterial").Value()
                End If
                Me.Text = "Modificare material"

            Case enum_Sursa.modifmaterialoferta
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codMaterialoferta").Value()
                End If
                Me.Text = "Modificare material oferta"

            Case enum_Sursa.modifutilajoferta
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codUtilajoferta").Value()
                End If
                Me.Text = "Modificare utilaj oferta"

            Case enum_Sursa.addechipament
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    ' Adding equipment does not read the selected row: the code comes from
                    ' clsGetCod's getCodMax over Echipamente.codEchipament. It is still only
                    ' fetched when some cell is selected.
                    Me._codResursa = New GarneTo.Utilitare.clsGetCod("Echipamente", "codEchipament").getCodMax
                End If
                Me.Text = "Adaugare echipament"

            Case enum_Sursa.modifechipament
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codEchipament").Value()
                End If
                Me.Text = "Modificare echipament"

            Case enum_Sursa.addmanopera
                ' Manopera takes both COR codes from the parent's properties, independent of any
                ' grid selection.
                Me._codCOR = parinte.codCORReal
                Me._codCOR2 = parinte.codCOR2Real
                Me.Text = "Adaugare manopera"

            Case enum_Sursa.modifmanopera
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codManopera").Value()
                End If
                Me.Text = "Modificare manopera"

            Case enum_Sursa.modifutilaj
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codUtilaj").Value()
                End If
                Me.Text = "Modificare utilaj"

            Case enum_Sursa.addtransport
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codTransport").Value()
                End If
                Me.Text = "Adaugare transport"

            Case enum_Sursa.modiftransport
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codTransport").Value()
                End If
                Me.Text = "Modificare transport"

            Case enum_Sursa.addmijloctransport
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codAuto").Value()
                End If
                Me.Text = "Adaugare mijloc transport"

            Case enum_Sursa.modifmijloctransport
                If parinte.dgvResurse.SelectedCells.Count > 0 Then
                    Me._codResursa = parinte.dgvResurse.Rows(parinte.dgvResurse.selectedcells.item(0).RowIndex).cells("codAuto").Value()
                End If
                Me.Text = "Modificare mijloc transport"

            Case enum_Sursa.addmateriallista
                ' List additions take only the list code from the parent; _codResursa stays -1.
                Me._codLista = Me.parinte.codListaResurseMaterialReal
                Me.Text = "Adaugare material in lista"

            Case enum_Sursa.addutilajlista
                Me._codLista = Me.parinte.codListaResurseUtilajReal
                Me.Text = "Adaugare utilaj in lista"

        End Select

        Me.MySetup()

    End Sub

    ''' <summary>
    ''' Used when attaching equipment to a structure. It stores the structure code, the equipment
    ''' code, the position and the attached-equipment table for MySetup to use.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_Sursa, ByVal codStructura As Int64, ByVal codechipam As Int64, ByVal poz As Int64, ByVal dsechip As GarneTo.Utilitare.dsEchipamente.EchipamenteAtasateDataTable)
        Me.InitializeComponent()

        Me._sursa = sursa
        Me._sursaEditor = enum_SursaEditorResurse.Surse

        Me._codStructura = codStructura
        Me._codResursa = codechipam
        Me._poz = poz
        Me._dtEchip = dsechip

        Me.MySetup()
    End Sub

    ''' <summary>
    ''' The caller gives the resource code directly; only the title is chosen by source. Sources
    ''' without a Case keep the designer caption.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_Sursa, ByVal codResursa As Int64)
        Me.InitializeComponent()

        Me._sursa = sursa
        Me._sursaEditor = enum_SursaEditorResurse.Surse

        Me._codResursa = codResursa
        Select Case Me._sursa
            Case enum_Sursa.addmaterial
                Me.Text = "Adaugare material"
            Case enum_Sursa.addmaterialoferta
                Me.Text = "Adaugare material oferta"
            Case enum_Sursa.addutilajoferta
                Me.Text = "Adaugare utilaj oferta"
            Case enum_Sursa.modifmaterial
                Me.Text = "Modificare material"
            Case enum_Sursa.modifmaterialoferta
                Me.Text = "Modificare material oferta"
            Case enum_Sursa.modifutilajoferta
                Me.Text = "Modificare utilaj oferta"
            Case enum_Sursa.addechipament
                Me.Text = "Adaugare echipament"
            Case enum_Sursa.modifechipament
                Me.Text = "Modificare echipament"
            Case enum_Sursa.addmanopera
                Me.Text = "Adaugare manopera"
            Case enum_Sursa.modifmanopera
                Me.Text = "Modificare manopera"
            Case enum_Sursa.modifutilaj
                Me.Text = "Modificare utilaj"
            Case enum_Sursa.addtransport
                Me.Text = "Adaugare transport"
            Case enum_Sursa.modiftransport
                Me.Text = "Modificare transport"
            Case enum_Sursa.addmijloctransport
                Me.Text = "Adaugare mijloc transport"
            Case enum_Sursa.modifmijloctransport
                Me.Text = "Modificare mijloc transport"
        End Select

        Me.MySetup()
    End Sub

    Public Sub New(ByVal sursa As enum_Sursa, ByVal codResursa As Int64, ByVal codDeviz As Int64)
        Me.InitializeComponent()

        Me._sursa = sursa
        ' Only this overload marks the editor as Investitii, which together with _codDeviz selects
        ' the investment-deviz variant.
        Me._sursaEditor = enum_SursaEditorResurse.Investitii

        Me._codResursa = codResursa
        Me._codDeviz = codDeviz
        ' Only the four modification sources are accepted here. Any other source throws before
        ' MySetup runs, so no partially set-up form is returned.
        Select Case Me._sursa
            Case enum_Sursa.modifmaterial
                Me.Text = "Modificare material"
            Case enum_Sursa.modifmanopera
                Me.Text = "Modificare manopera"
            Case enum_Sursa.modifutilaj
                Me.Text = "Modificare utilaj"
            Case enum_Sursa.modiftransport
                Me.Text = "Modificare transport"
            Case Else
                Throw New Exception("Caz neprevazut: " & Me._sursa.ToString)
        End Select

        Me.MySetup()
    End Sub

    ''' <summary>
    ''' Unlike the other constructors, this one does not set _sursaEditor.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_Sursa, ByVal titlu As String, ByRef frmEchAt As frmAtasareEchipamente)
        ' All codes stay at their defaults; the attach-equipment form passed in is kept for later
        ' use.
        Me.InitializeComponent()

        Me._sursa = sursa
        Me._frmEchipamenteAtasate = frmEchAt
        Me.Text = titlu

        Me.MySetup()
    End Sub

#End Region

#Region "Coduri Devize"
    ''' <summary>
    ''' Delegates to the two-argument getSqlsFromWhereResursaInvestitii with the deviz and resource
    ''' codes. _codDeviz is -1 unless the investment constructor (codResursa, codDeviz) set it.
    ''' </summary>
    Private ReadOnly Property getSqlsFromWhereResursaInvestitii() As String
        Get
            Return getSqlsFromWhereResursaInvestitii(Me._codDeviz, Me._codResursa)
        End Get
    End Property
#End Region

End Class
