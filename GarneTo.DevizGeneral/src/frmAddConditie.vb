' Builds a conditional expression of the form "(condition;yes;no)" from a column symbol and two
' numeric values, and passes it to the open frmAddModifCampuriDG form. The column list is loaded
' from the database on Load for the template code given to the constructor. The same table also
' serves as the lookup for validating the condition on OK. A shared field tracks the open dialog
' from construction until it closes.
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class frmAddConditie

    ''' <summary>
    ''' Filled by Mysetup on Load, so verificaConditie depends on Load having run before OK is
    ''' pressed.
    ''' </summary>
    Private _sursalst As DataTable
    Private _codSablonDG As Long

    Public ReadOnly Property Functie() As String
        Get
            ' No validation happens here, so btnOK_Click checks all three boxes first; e.g.
            ' "[A1]", "5", "0" give "([A1];5;0)".
            Return "(" + txtConditie.Text + ";" + txtValoareDa.Text + ";" + txtValoareNu.Text + ")"
        End Get
    End Property

    ''' <summary>
    ''' Set in New and cleared in FormClosed, so it refers to the most recently constructed dialog
    ''' that is still open.
    ''' </summary>
    Shared m_Instance As frmAddConditie
    Public Shared Function IsInstanced() As Boolean
        Return Not (m_Instance Is Nothing)
    End Function

    ''' <summary>
    ''' Returns Nothing when no dialog is open, the same as returning the field directly.
    ''' </summary>
    Public Shared Function GetCurrentInstance() As frmAddConditie
        If (Not m_Instance Is Nothing) Then
            Return m_Instance
        End If
        Return Nothing
    End Function

    Public Sub New(ByVal codSablon As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _codSablonDG = codSablon
        m_Instance = Me
    End Sub

    ''' <summary>
    ''' Lists only fields of type 2 whose name is not 'Sumar' for this template; GROUP BY removes
    ''' duplicates produced by the join.
    ''' </summary>
    Private Sub Mysetup()
        'Deschid un SqlDataAdapter care contine intrarile din tabela care vor fi filtrate in lista
        Dim strSelect As String

        'Elimin elementele goale de tip Sumar din lista de coloane existente
        strSelect = "SELECT CDG.Denumire+'['+Simbol+']' AS Denumire, Simbol FROM CampuriDG CDG " + Chr(13) + Chr(10) + _
                    " INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " + Chr(13) + Chr(10) + _
                    "WHERE SSDG.codSablonDevizGeneral = " + CStr(_codSablonDG) + Chr(13) + Chr(10) + _
                    "   AND CDG.Denumire <> 'Sumar' AND Tip =  " + CStr(2) + Chr(13) + Chr(10) + _
                    "GROUP BY CDG.Denumire, CDG.Simbol"
        _sursalst = New DataTable()

        Dim adapter As SqlDataAdapter = New SqlDataAdapter(strSelect, utilDB.dataBaseConnectionString)

        adapter.Fill(_sursalst)

        lstColoane.DataSource = _sursalst
        ' Shows "Denumire[Simbol]" but yields the bare Simbol as the value inserted on
        ' double-click.
        lstColoane.DisplayMember = "Denumire"
        lstColoane.ValueMember = "Simbol"
    End Sub

    Private Sub frmAddConditie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Mysetup()
    End Sub

    ''' <summary>
    ''' Setting Text resets the caret, so it is restored after the inserted text; e.g. "AB" with
    ''' caret 1 and "[X]" becomes "A[X]B" with caret 4.
    ''' </summary>
    Private Sub introduSirInFormula(ByVal sir As String)
        Dim pozCursor As Integer

        pozCursor = txtConditie.SelectionStart

        txtConditie.Text = txtConditie.Text.Insert(pozCursor, sir)
        txtConditie.SelectionStart = pozCursor + sir.Length
    End Sub

    Private Sub lstColoane_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstColoane.DoubleClick
        If lstColoane.SelectedValue Is Nothing Then
            Return
        End If

        'inlocueste in caseta campul selectat
        introduSirInFormula("[" + lstColoane.SelectedValue.ToString() + "]")

    End Sub

    Private Function verificaConditie() As Boolean
        Dim lista() As DataRow

        'Verific daca este goala conditia
        If txtConditie.Text = "" Then
            err.SetError(txtConditie, "Trebuie sa introduceti o coloana!")
            Return False
        End If

        'Verific daca simbolul exista in lista
        _sursalst.CaseSensitive = True
        ' Removes every bracket and doubles quotes for the filter literal, so the whole box must
        ' equal a single listed symbol exactly, case-sensitive; e.g. "[A1]" matches "A1" but
        ' "[A1]>2" does not.
        lista = _sursalst.Select("Simbol='" + txtConditie.Text.Replace("[", "").Replace("]", "").Replace("'", "''") + "'")

        If lista.Length = 0 Then
            err.SetError(txtConditie, "Trebuie sa introduceti simbolul unei coloane aflata in lista din partea stanga!")
            Return False
        End If

        ' An empty message clears the error icon left by an earlier failed attempt.
        err.SetError(txtConditie, "")
        Return True
    End Function

    Private Function verificaValoareDa() As Boolean
        'Verific daca este goala valoarea
        If txtValoareDa.Text = "" Then
            err.SetError(txtValoareDa, "Trebuie sa introduceti o valoare!")
            Return False
        End If

        'Verific daca este numerica
        If Not IsNumeric(txtValoareDa.Text) Then
            err.SetError(txtValoareDa, "Trebuie sa introduceti o valoare!")
            Return False
        End If

        err.SetError(txtValoareDa, "")
        Return True
    End Function

    Private Function verificaValoareNu() As Boolean
        'Verific daca este goala valoarea
        If txtValoareNu.Text = "" Then
            err.SetError(txtValoareNu, "Trebuie sa introduceti o valoare!")
            Return False
        End If

        'Verific daca este numerica
        If Not IsNumeric(txtValoareNu.Text) Then
            err.SetError(txtValoareNu, "Trebuie sa introduceti o valoare!")
            Return False
        End If

        err.SetError(txtValoareNu, "")
        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Stops at the first failing check, so later boxes keep whatever error mark they had from
        ' a previous click.
        If Not verificaConditie() Then
            Return
        End If

        If Not verificaValoareDa() Then
            Return
        End If

        If Not verificaValoareNu() Then
            Return
        End If
        'Trec sirul sursa in formular si inchid formularul curent
        frmAddModifCampuriDG.getCurrentInstance().introduSirInFormula(Functie)

        ' Closing triggers FormClosed, which clears the shared instance.
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub frmAddConditie_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' After this, IsInstanced returns False and GetCurrentInstance returns Nothing.
        m_Instance = Nothing
    End Sub
End Class
