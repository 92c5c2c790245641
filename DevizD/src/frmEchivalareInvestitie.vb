' Builds a grid that pairs nodes of a destination tree table with entries of a source structure
' table that have the same code, so the user can choose for each row whether to overwrite it,
' create it new, or ignore it. When the form is shown, incarcaTabel fills the action combo from
' enum_Actiune and finds the starting nodes. getCopiiEchivalenti then walks down recursively from
' each one into _tabelPrincipal. Edits to the Actiune column pass through
' _tabelPrincipal_ColumnChanged, which pushes matching choices to parent and child rows. Rezultat
' hands the caller each chosen action, keyed by node code.
Option Compare Text
Option Strict Off

Imports GarneTo.Utilitare

Public Class frmEchivalareInvestitie

#Region "Declarari"

    ''' <summary>
    ''' Looked up by codStructura to check that a destination node has an equivalent and to take its
    ''' Denumire.
    ''' </summary>
    Private _tabelSursa As dsExportDeviz.StructuraDataTable
    ''' <summary>
    ''' Supplies the hierarchy through codNod, codParinte, Nivel and Pozitie.
    ''' </summary>
    Private _tabelDestinatie As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Declared WithEvents so that every cell change, including changes made inside the handler
    ''' itself, raises ColumnChanged. That is how a change cascades.
    ''' </summary>
    Private WithEvents _tabelPrincipal As DataTable

    ''' <summary>
    ''' Used as column names. The filters in ColumnChanged and at the parent check also spell out
    ''' "codStructura" literally, so renaming this constant means changing those strings too.
    ''' </summary>
    Private Const _codStructura = "codStructura"
    Private Const _codParinte = "codParinte"
    Private Const _Sursa = "Sursa"
    Private Const _Destinatie = "Destinatie"
    Private Const _nivel = "Nivel"
    Private Const _Actiune = "Actiune"

    Private Const _CuloareFont = "CuloareFont"

#End Region

#Region "Enumerari"
    ''' <summary>
    ''' incarcaTabel builds the combo list by counting from 0, so the members must keep consecutive
    ''' values starting at 0.
    ''' </summary>
    Friend Enum enum_Actiune
        Suprascriere
        Nou
        Ignorare
    End Enum

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Both tables come from the caller. _tabelPrincipal stays without columns or rows until the
    ''' form is shown.
    ''' </summary>
    Public Sub New(ByVal tabelSursa As dsExportDeviz.StructuraDataTable, ByVal tabelDestinatie As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable)
        InitializeComponent()
        Me._tabelSursa = tabelSursa
        Me._tabelDestinatie = tabelDestinatie
        Me._tabelPrincipal = New DataTable
    End Sub

#End Region

#Region "Form"

    Private Sub frmEchivalareInvestitie_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call incarcaTabel()
    End Sub

#End Region

#Region "Proprietati"
    ''' <summary>
    ''' Builds a fresh dictionary from the current rows on each read and keeps only rows with Nivel
    ''' of 100 or more. Dictionary.Add throws if a code appears twice.
    ''' </summary>
    Friend ReadOnly Property Rezultat() As Dictionary(Of Long, enum_Actiune)
        Get
            Dim toret As New Dictionary(Of Long, enum_Actiune)
            For Each rand As DataRow In Me._tabelPrincipal.Rows
                If getLongValue(rand.Item(_nivel)) >= 100 Then
                    toret.Add(CType(rand.Item(_codStructura), Long), CType(rand.Item(_Actiune), enum_Actiune))
                End If
            Next

            Dim codStr As Long

            For Each val As KeyValuePair(Of Long, enum_Actiune) In toret
                codStr = val.Key

            Next

            Return toret

        End Get
    End Property
#End Region

#Region "Tabela de lucru"

    Private Sub incarcaTabel()

        Dim TbAux As New DataTable
        TbAux.Columns.Add("Denumire", Type.GetType("System.String"))
        TbAux.Columns.Add("Valoare", Type.GetType("System.Int32"))

        ' Stops at the first value whose enum name is numeric, meaning it is not a named member.
        ' With three members, 0, 1 and 2 become rows, and 3 gives "3" and exits.
        For i As Integer = 0 To Integer.MaxValue
            If IsNumeric(CType(i, enum_Actiune).ToString) Then
                Exit For
            Else
                Dim rand As DataRow = TbAux.NewRow
                rand.Item("Denumire") = CType(i, enum_Actiune).ToString
                rand.Item("Valoare") = i
                TbAux.Rows.Add(rand)
            End If
        Next

        ' Valoare is Int32 so that it matches the Int32 Actiune column the combo edits.
        Me.dgcolActiune.DataSource = TbAux
        Me.dgcolActiune.DisplayMember = "Denumire"
        Me.dgcolActiune.ValueMember = "Valoare"

        Me._tabelPrincipal.Columns.Add(_codStructura, Type.GetType("System.Int64"))
        Me._tabelPrincipal.Columns.Add(_codParinte, Type.GetType("System.Int64"))
        Me._tabelPrincipal.Columns.Add(_nivel, Type.GetType("System.Int64"))

        Me._tabelPrincipal.Columns.Add(_Sursa, Type.GetType("System.String"))
        Me._tabelPrincipal.Columns.Add(_Destinatie, Type.GetType("System.String"))
        Me._tabelPrincipal.Columns.Add(_CuloareFont, Type.GetType("System.String"))
        Me._tabelPrincipal.Columns.Add(_Actiune, Type.GetType("System.Int32"))


        ' A starting node is a row whose parent code is not -666 and is not found in the table.
        ' Only its descendants enter the grid, not the node itself.
        Dim listParinti As New List(Of Long)
        Dim codStructura As Long
        For Each rand As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow In Me._tabelDestinatie.Select()
            If rand.codParinte <> -666 Then
                If IsNothing(Me._tabelDestinatie.FindBycodNod(rand.codParinte)) Then
                    listParinti.Add(rand.codNod)
                End If
            End If
        Next

        For Each codStructura In listParinti
            Call getCopiiEchivalenti(codStructura)
        Next


        ' If no node had a source equivalent, the form closes on its own and Rezultat stays empty.
        If Me._tabelPrincipal.Rows.Count = 0 Then
            Me.Close()
        Else
            ' Only the columns defined on the grid are displayed. The code and parent columns
            ' remain in the table for the filters.
            Me.dgvInvestitii.AutoGenerateColumns = False
            Me.dgvInvestitii.DataSource = Me._tabelPrincipal
        End If

    End Sub

    ''' <summary>
    ''' Depth-first walk. Children are taken in Nivel, then Pozitie, order, and each added row is
    ''' followed at once by its own descendants, so the grid reads as the tree in order.
    ''' </summary>
    Private Sub getCopiiEchivalenti(ByVal codParinte As Long)

        Dim randuri() As DataRow = _
                Me._tabelDestinatie.Select(Me._tabelDestinatie.codParinteColumn.ColumnName & " = " & codParinte, _
                                                  Me._tabelDestinatie.NivelColumn.ColumnName & ", " & Me._tabelDestinatie.PozitieColumn.ColumnName)

        Dim rand As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow
        Dim nivel As enum_NivelStructuri

        Dim randSursa() As DataRow
        Dim randNou As DataRow

        Dim spatii As String
        For Each rand In randuri
            nivel = CType(rand.Nivel, enum_NivelStructuri)
            ' Only the first matching source row supplies the name.
            randSursa = Me._tabelSursa.Select(Me._tabelSursa.codStructuraColumn.ColumnName & " = " & rand.codNod)
            If randSursa.Length > 0 Then
                ' A node is added only if its parent is already in the grid or its level is 100.
                ' Under a starting node, whose own row is never added, only level-100 children
                ' qualify. A skipped node's subtree is never visited, because the recursion runs
                ' only after an add.
                If Me._tabelPrincipal.Select("codStructura = " & rand.codParinte).Length > 0 OrElse rand.Nivel = 100 Then

                    randNou = Me._tabelPrincipal.NewRow
                    spatii = String.Empty
                    ' The same indent is put before both names to show depth. Levels from 101 to
                    ' 1000 get three spaces, and unmatched levels get none.
                    Select Case nivel
                        Case enum_NivelStructuri.DEVIZ
                            spatii = String.Empty
                        Case enum_NivelStructuri.CHELTUIELI, enum_NivelStructuri.BORDEROU, enum_NivelStructuri.POST
                            spatii = "      "
                        Case enum_NivelStructuri.ANEXA_ANEXA
                            spatii = "         "
                        Case enum_NivelStructuri.LINIE, enum_NivelStructuri.FURNIZORI, enum_NivelStructuri.POST_DE_ANGAJAT, enum_NivelStructuri.FACTURA, 101 To 1000
                            spatii = "   "
                        Case Else
                    End Select

                    randNou.Item(_Sursa) = spatii & randSursa(0).Item("Denumire").ToString
                    randNou.Item(_Destinatie) = spatii & rand.Denumire
                    randNou.Item(_codStructura) = rand.codNod
                    randNou.Item(_codParinte) = rand.codParinte
                    randNou.Item(_nivel) = rand.Nivel
                    randNou.Item(_CuloareFont) = rand.CuloareFont
                    ' Every row starts as Suprascriere. The user changes it through the combo
                    ' column.
                    randNou.Item(_Actiune) = enum_Actiune.Suprascriere

                    Me._tabelPrincipal.Rows.Add(randNou)

                    Call getCopiiEchivalenti(rand.codNod)

                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Rules: Suprascriere turns a parent that is Nou or Ignorare into Suprascriere. Nou turns an
    ''' Ignorare parent into Suprascriere and sets every child to Nou. Ignorare sets every child to
    ''' Ignorare. Each assignment fires this handler again, so for example Ignorare on a node
    ''' reaches its whole subtree, and Suprascriere climbs through the ancestors.
    ''' </summary>
    Private Sub _tabelPrincipal_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _tabelPrincipal.ColumnChanged
        Select Case e.Column.ColumnName
            Case _Actiune
                Select Case CType(e.ProposedValue, enum_Actiune)
                    Case enum_Actiune.Suprascriere
                        ' ProposedValue is read before the change is committed. Top rows have no
                        ' parent row in the grid, so this select returns nothing for them.
                        Dim randuriParinte() As DataRow = Me._tabelPrincipal.Select("codStructura = " & e.Row.Item(_codParinte).ToString)
                        Dim RandParinte As DataRow
                        For Each RandParinte In randuriParinte
                            Select Case CType(RandParinte.Item(_Actiune), enum_Actiune)
                                Case enum_Actiune.Nou, enum_Actiune.Ignorare
                                    RandParinte.Item(_Actiune) = enum_Actiune.Suprascriere
                            End Select
                        Next
                    Case enum_Actiune.Nou
                        Dim randuriParinte() As DataRow = Me._tabelPrincipal.Select("codStructura = " & e.Row.Item(_codParinte).ToString)
                        Dim RandParinte As DataRow
                        For Each RandParinte In randuriParinte
                            Select Case CType(RandParinte.Item(_Actiune), enum_Actiune)
                                Case enum_Actiune.Ignorare
                                    RandParinte.Item(_Actiune) = enum_Actiune.Suprascriere
                            End Select
                        Next

                        Dim randuriCopii() As DataRow = Me._tabelPrincipal.Select(_codParinte & " = " & e.Row.Item(_codStructura).ToString)
                        Dim RandCopil As DataRow
                        For Each RandCopil In randuriCopii
                            Select Case CType(RandCopil.Item(_Actiune), enum_Actiune)
                                Case Else
                                    RandCopil.Item(_Actiune) = enum_Actiune.Nou
                            End Select
                        Next


                    Case enum_Actiune.Ignorare

                        Dim randuriCopii() As DataRow = Me._tabelPrincipal.Select(_codParinte & " = " & e.Row.Item(_codStructura).ToString)
                        Dim RandCopil As DataRow
                        For Each RandCopil In randuriCopii
                            Select Case CType(RandCopil.Item(_Actiune), enum_Actiune)
                                Case Else
                                    RandCopil.Item(_Actiune) = enum_Actiune.Ignorare
                            End Select
                        Next


                    Case Else
                        MessageBox.Show("Nu putem sa nu remarcam faptul ca ati atins o valoare la care noi nu ne-am gandit: " & CType(e.ProposedValue, enum_Actiune).ToString, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Select

        End Select
    End Sub

#End Region



    Private Sub dgvInvestitii_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvInvestitii.MouseDown
        Call utilControale.DataGridViewClicDreapta(sender, e)
    End Sub

    ''' <summary>
    ''' The color name comes from the CuloareFont of the destination row, so each row is drawn in
    ''' its node's own color.
    ''' </summary>
    Private Sub dgvInvestitii_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvInvestitii.RowPrePaint
        Dim dgv As DataGridView = sender
        Dim row As DataGridViewRow = dgv.Rows(e.RowIndex)
        Dim rand As DataRow = CType(row.DataBoundItem, DataRowView).Row
        Dim nivel As Integer = getIntegerValue(rand.Item(_nivel))
        Dim stil As String = rand.Item(_CuloareFont).ToString
        row.DefaultCellStyle.ForeColor = Color.FromName(stil)

    End Sub
End Class
