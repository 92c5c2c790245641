' Manages the search history and the construction of the resource-adding form. History keys are
' read from the IstoricCautare table into a local DataTable bound to the criterion combo box. New
' nonblank keys are written back to the database and appended to that same table. Three private
' constructors each build the designer controls, run the shared initialisation, fix the search
' mode and then title the window from that mode. TipCautare must therefore be assigned before
' InitNumeFereastra runs.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports DataSourceComponents
Imports CommonControls.frmMdiChild
Imports Utilitare
Imports System.ComponentModel
Imports GarneTo

Partial Public Class frmAddArtNew
    Inherits Form

    ''' <summary>
    ''' Shared, so one list serves every instance of the form.
    ''' </summary>
    Public Shared aaa As New List(Of frmAddArtNew)

    Dim _avansareInitialaNextButton As Boolean = True

#Region "Cautare Evoluata"

    Dim WithEvents _dsSursaCautare As New dsDeviz
    Dim WithEvents _dsSursaAdaugare As New dsDeviz
    Dim WithEvents _dtSursaCautare As dsDeviz.CautareResurseDataTable = _dsSursaCautare.CautareResurse
    Dim WithEvents _dtSursaAdagare As dsDeviz.CautareResurseDataTable = _dsSursaAdaugare.CautareResurse

    Dim _InaltimeMaiMulteRezultate As Integer = 350

#End Region

    ' cod lista resurse
    Dim _codListaResurse As Long = 0

    ' nr maxim linii in tabel
    Dim _NrMaximLiniiTabel As Long = 1000

    ' stil celula editabila
    Dim _dgvCSEditableCantitate As New DataGridViewCellStyle()

    Dim _isStillOpen As Boolean = True

#Region "Istoric cautare"

    ''' <summary>
    ''' Local history rows bound to cmbCriteriuCautare; IncarcaIstoricCautare refills it and
    ''' updateIstoric appends to it.
    ''' </summary>
    Dim _IstoricCautare As New dsCautare.IstoricCautareDataTable
    ''' <summary>
    ''' Value matched against the Tabela column, so only this form's keys are loaded from the shared
    ''' history table.
    ''' </summary>
    Dim _DenumireTabelaIstoricCautare As String = "Adaugare Articole"

    Private Sub IncarcaIstoricCautare()

        ' 1. incarca istoric introduceri

        Dim sqlStr As String = "SELECT * FROM IstoricCautare WHERE Tabela=@Tabela ORDER BY Cheie"

        Dim sqlDaIstoric As SqlDataAdapter

        ' The key filter is passed as a parameter, and Fill opens and closes the connection
        ' itself.
        sqlDaIstoric = New SqlDataAdapter(sqlStr, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        sqlDaIstoric.SelectCommand.Parameters.AddWithValue("@Tabela", _DenumireTabelaIstoricCautare)

        ' Cleared first so that a repeated load replaces the earlier rows instead of keeping them
        ' beside the new ones.
        _IstoricCautare.Clear()
        sqlDaIstoric.Fill(_IstoricCautare)

        ' seteaza lista item source
        cmbCriteriuCautare.DataSource = _IstoricCautare
        cmbCriteriuCautare.DisplayMember = _IstoricCautare.CheieColumn.ColumnName
        cmbCriteriuCautare.ValueMember = _IstoricCautare.CheieColumn.ColumnName
        ' A bound combo selects its first row by default; -1 leaves it empty until the user picks
        ' a key.
        cmbCriteriuCautare.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Expects cheie not to be Nothing, since Trim is called on it directly; keys that are empty or
    ''' only whitespace are ignored.
    ''' </summary>
    Private Sub updateIstoric(ByVal tabela As String, ByVal cheie As String)

        ' 1. insereaza in istoric cautare

        If cheie.Trim.Length > 0 Then
            ' The local table grows only when this call returns True, so a key the call reports as
            ' already stored is not listed twice.
            If GarneTo.Utilitare.IstoricCheiCautare.insertIfNotExists(tabela, cheie) Then
                ' nu exista - adauga-o in datatable
                Dim currentText As String = Me.cmbCriteriuCautare.Text
                ' The row takes the tabela argument and today's date; a later reload still filters
                ' on _DenumireTabelaIstoricCautare.
                _IstoricCautare.AddIstoricCautareRow(tabela, cheie, Today)
                Me.cmbCriteriuCautare.Text = currentText
            End If
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Takes the estimate code from EditorDeviz.cod rather than from a separate argument.
    ''' </summary>
    Private Sub New(ByRef EditorDeviz As frmDeviz, ByVal tipCautare As enum_TipAdaugareResursa, ByVal permiteCantitateNULL As Boolean, ByVal afiseazaColoanaPreturi As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The editor is stored before InitComunConstructori, which runs with it already set.
        _EditorDevizAdaugare = EditorDeviz

        'Add any initialization after the InitializeComponent() call.
        InitComunConstructori()

        Me.TipCautare = tipCautare

        InitNumeFereastra()

        _cod = EditorDeviz.cod
        Me.permiteCantitateNULL = permiteCantitateNULL

        AfiseazaColoanaPreturi = afiseazaColoanaPreturi


    End Sub

    ''' <summary>
    ''' Product-list search: the mode is fixed here instead of being passed in by the caller.
    ''' </summary>
    Private Sub New(ByVal codListaResurse As Long, ByVal textSuplimentar As String, ByVal afiseazaColoanaPreturi As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Both this text and _codListaResurse are assigned before the shared initialisation runs.
        _textSuplimentar = textSuplimentar

        'Add any initialization after the InitializeComponent() call.

        _codListaResurse = codListaResurse
        InitComunConstructori()
        TipCautare = enum_TipAdaugareResursa.cauta_produs_in_listaproduse
        AfiseazaColoanaPreturi = afiseazaColoanaPreturi

        InitNumeFereastra()

    End Sub

    ''' <summary>
    ''' Same sequence as the editor constructor, but the code comes straight from the caller.
    ''' </summary>
    Private Sub New(ByVal tipCautare As enum_TipAdaugareResursa, ByVal cod As Long, ByVal permiteCantitateNULL As Boolean, ByVal afiseazaColoanaPreturi As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        'Add any initialization after the InitializeComponent() call.
        InitComunConstructori()
        Me.TipCautare = tipCautare

        InitNumeFereastra()

        _cod = cod
        Me.permiteCantitateNULL = permiteCantitateNULL

        AfiseazaColoanaPreturi = afiseazaColoanaPreturi

    End Sub

    ''' <summary>
    ''' Titles the window from TipCautare. _None, cauta_produs_in_listaproduse and any value not
    ''' listed leave the existing title unchanged.
    ''' </summary>
    Private Sub InitNumeFereastra()

        Select Case TipCautare

            Case enum_TipAdaugareResursa._None

            Case enum_TipAdaugareResursa.Add_ArticolBP
                Me.Text = "Adaugare resursa in Baza de Pret"

            Case enum_TipAdaugareResursa.Add_ArticolDictionar
                Me.Text = "Adaugare resursa in Dictionar"

            Case enum_TipAdaugareResursa.Add_NormaCompusa_Resursa
                Me.Text = "Adaugare resursa in Norma Compusa"

            Case enum_TipAdaugareResursa.Add_Reteta_Resursa
                Me.Text = "Adaugare resursa in Reteta"

            Case enum_TipAdaugareResursa.Add_Reteta_Resursa_DraguInloc
                Me.Text = "Inlocuire resursa in Reteta"

            Case enum_TipAdaugareResursa.cauta_produs_in_listaproduse

            Case enum_TipAdaugareResursa.INCADRARE_ARTICOL_GENERIC_din_DicGenMat
                Me.Text = "Incadrare articol generic"

            Case enum_TipAdaugareResursa.Replace_Deviz_Resursa
                Me.Text = "Inlocuire resursa in Deviz"

            Case enum_TipAdaugareResursa.Replace_NormaCompusa_Resursa
                Me.Text = "Inlocuire resursa in Norma Compusa"

            Case enum_TipAdaugareResursa.Replace_ResursaManoperaListaPreturi
                Me.Text = "Inlocuire manopera in Lista Preturi"

            Case enum_TipAdaugareResursa.Replace_ResursaMaterialListaPreturi
                Me.Text = "Inlocuire material in Lista Preturi"

            Case enum_TipAdaugareResursa.Replace_ResursaTransportListaPreturi
                Me.Text = "Inlocuire transport in Lista Preturi"

            Case enum_TipAdaugareResursa.Replace_ResursaUtilajListaPreturi
                Me.Text = "Inlocuire utilaj in Lista Preturi"

            Case enum_TipAdaugareResursa.Inserare_in_NormaCompusa

                Me.Text = "Inserare resursa in Norma Compusa"

            Case enum_TipAdaugareResursa.Replace_Articol_RezumatInvestitie
                Me.Text = "Inlocuire articole in devizele din investitie"

        End Select

    End Sub

    ''' <summary>
    ''' Stays empty unless the product-list constructor supplies a value.
    ''' </summary>
    Dim _textSuplimentar As String = ""
    Dim _pozitieImplicit As Long = 0


End Class
