' Part of the recipe editor form: it marks which variants have unsaved edits, copies an edited
' value across a multi-cell selection, and declares nested helper types. Edits raised by the
' _dtReteta and _dtVariante ColumnChanged handlers flow into the VariantaModificata setter. The
' setter colours headers and variant rows and raises AmCeSalva, while the getter reads that colour
' back for the context menu. Grid column names are prefixColoana plus a variant code, and
' getNumeColoana and getCodVarianta convert between the two. Option Compare Text makes this file's
' string comparisons case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB

Partial Public Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The header back colour is the only record of the "modified" state, so the getter compares it
    ''' with culoareEditat. A non-numeric code returns False, while a numeric code without a
    ''' matching column throws.
    ''' </summary>
    Private Property VariantaModificata(ByVal codVarianta As String) As Boolean
        Get
            If GarneTo.Utilitare.Validare.isLong(codVarianta) = GarneTo.Utilitare.Validare.RaspunsNumeric.Corect Then
                If dgvReteta.Columns.Contains(getNumeColoana(codVarianta)) Then
                    Return dgvReteta.Columns(getNumeColoana(codVarianta)).HeaderCell.Style.BackColor = culoareEditat
                Else
                    Throw New Exception("Coloana " + getNumeColoana(codVarianta) + " lipseste")
                End If
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            ' In the Indicatoare source each variant has its own column. An empty code marks or
            ' clears every column and every variant row at once, and any other non-numeric text
            ' only shows an internal-error message. In the Deviz source only the column named
            ' exactly prefixColoana is coloured, whatever the code.
            Select Case SursaEditorReteta
                Case TipSursaEditorReteta.Indicatoare
                    Select Case GarneTo.Utilitare.Validare.isLong(codVarianta)
                        Case GarneTo.Utilitare.Validare.RaspunsNumeric.Corect
                            If value Then
                                dgvReteta.Columns(prefixColoana + codVarianta).HeaderCell.Style.BackColor = culoareEditat
                            Else
                                dgvReteta.Columns(prefixColoana + codVarianta).HeaderCell.Style.BackColor = culoareHeaderNeeditat
                            End If
                            For Each rand As DataGridViewRow In dgvVarianteVizibile.Rows
                                ' Only the first variant row carrying this code is recoloured,
                                ' because the loop exits there.
                                If CLng(rand.Cells(dgvcolcodVarianta.Index).Value) = CLng(codVarianta) Then
                                    If value Then
                                        rand.DefaultCellStyle.ForeColor = culoareEditat
                                    Else
                                        rand.DefaultCellStyle.ForeColor = culoareTextNeeditat
                                    End If
                                    Exit For
                                End If
                            Next
                        Case GarneTo.Utilitare.Validare.RaspunsNumeric.Gol
                            If dgvReteta.RowCount > 0 Then
                                For Each coloana As DataGridViewColumn In dgvReteta.Columns
                                    If value Then
                                        coloana.HeaderCell.Style.BackColor = culoareEditat
                                    Else
                                        coloana.HeaderCell.Style.BackColor = culoareHeaderNeeditat
                                    End If
                                Next
                            End If
                            If dgvVarianteVizibile.ColumnCount > 0 Then
                                For Each rand As DataGridViewRow In dgvVarianteVizibile.Rows
                                    If value Then
                                        rand.DefaultCellStyle.ForeColor = culoareEditat
                                    Else
                                        rand.DefaultCellStyle.ForeColor = culoareTextNeeditat
                                    End If
                                Next
                            End If
                        Case Else
                            MessageBox.Show("S-a primit paramentru pentru codVarianta valoarea '" + codVarianta + "', care nu este numar intreg", "Eroare interna", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Select
                Case TipSursaEditorReteta.Deviz
                    If dgvReteta.Columns.Contains(prefixColoana) Then
                        If value Then
                            dgvReteta.Columns(prefixColoana).HeaderCell.Style.BackColor = culoareEditat
                        Else
                            dgvReteta.Columns(prefixColoana).HeaderCell.Style.BackColor = culoareHeaderNeeditat
                        End If
                    End If
            End Select
            ' Setting False never resets AmCeSalva, so once raised through this property the flag
            ' stays raised.
            If value Then
                AmCeSalva = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' After an edit, the committed value is copied into every other selected, editable cell whose
    ''' column's DataPropertyName starts with prefixColoana. The edited cell itself is skipped
    ''' through Equals.
    ''' </summary>
    Private Sub dgvReteta_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvReteta.CellEndEdit
        Dim gridCell As DataGridViewCell
        For Each gridCell In dgvReteta.SelectedCells
            If Not gridCell.ReadOnly Then
                If Not gridCell.Equals(dgvReteta.Rows(e.RowIndex).Cells(e.ColumnIndex)) Then
                    If gridCell.OwningColumn.DataPropertyName.StartsWith(prefixColoana) Then
                        gridCell.Value = dgvReteta.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                    End If
                End If
            End If
        Next
    End Sub

#Region "Deosebiri din copy paste"

    Private Sub _dtVariante_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtVariante.ColumnChanged
        ' Toggling "vizibil" only shows or hides that variant's cantitate column and does not mark
        ' the variant edited. A change to any other column does mark it.
        Select Case e.Column.ColumnName.ToLower
            Case "vizibil"
                Dim codVar As String
                codVar = e.Row("codVarianta").ToString
                dgvReteta.Columns("cantitate" + codVar).Visible = CBool(e.Row("vizibil"))
            Case Else
                VariantaModificata(e.Row("codVarianta")) = True
        End Select
    End Sub

    Private Sub _dtReteta_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtReteta.ColumnChanged
        ' Rows whose Tip equals valoareDefaultGreutateOre never trigger this handler's work. For
        ' other rows, the whole table is recalculated before the variant is marked.
        If e.Column.ColumnName.StartsWith(prefixColoana) AndAlso (CInt(e.Row("Tip")) <> valoareDefaultGreutateOre) Then
            calculareGreutateOreValoare(_dtReteta)
            VariantaModificata(getCodVarianta(e.Column.ColumnName)) = True
        End If
    End Sub

    Private Function getNumeColoana(ByVal codVarianta As String) As String
        Return prefixColoana + codVarianta
    End Function

    Private Function getCodVarianta(ByVal numeColoana As String) As String
        ' Replace strips every occurrence of the prefix, not only a leading one. With prefix P,
        ' the column P12 yields "12".
        Return numeColoana.Replace(prefixColoana, String.Empty)
    End Function

#End Region

#Region "context menu - variante vizibile"

    ''' <summary>
    ''' Reinitialising and saving a variant require the current variant to be marked modified, and
    ''' saving also needs SalvareEnabled. Save-as and remove only need a current row. The getter
    ''' throws if the variant's column is missing.
    ''' </summary>
    Private Sub cmsVarianteVizibile_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsVarianteVizibile.Opening
        Dim codVariantaSelectata As Boolean
        If Not IsNothing(dgvVarianteVizibile.CurrentRow) Then
            codVariantaSelectata = VariantaModificata(dgvVarianteVizibile.CurrentRow.Cells(dgvcolcodVarianta.Name).Value)
        Else
            codVariantaSelectata = False
        End If
        tsmiReinitializareVar.Enabled = codVariantaSelectata
        tsmiSalvareNormaVar.Enabled = codVariantaSelectata AndAlso SalvareEnabled
        tsmiSalvareNormaCaVar.Enabled = Not IsNothing(dgvVarianteVizibile.CurrentRow)
        tsmiEliminareNormaVar.Enabled = Not IsNothing(dgvVarianteVizibile.CurrentRow)
    End Sub

#End Region

    Private Sub cmsColoane_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsColoane.Closing
        ' Cancelling a close caused by an item click keeps the column menu open, so several items
        ' can be clicked in a row.
        If (e.CloseReason = ToolStripDropDownCloseReason.ItemClicked) Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' The keypad decimal key is swallowed by returning True and replaced by the current culture's
    ''' separator sent as keystrokes, for example ',' under a comma culture.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Decimal
                SendKeys.Send(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' These fields are declared without a type, so they hold Object values.
    ''' </summary>
    Public Class Resursa
        Public Pret, Moneda, Greutate, PretAuto, MonedaPretAuto
        Public codGrup1, codGrup2
        Public TipUtilaj, ConsumCarburant, Vagonabil

        Public Shared ReadOnly Property esteResursaRepublicana(ByVal codResursa As Long) As Boolean
            Get
                ' Both ranges are inclusive. For example, 18000000000 gives True, while 60000000
                ' and 0 give False.
                Return (codResursa >= 1 And codResursa <= 50000000) Or (codResursa >= 17000000000 And codResursa <= 20020000000)
            End Get
        End Property

        Public Shared ReadOnly Property txtGreutateDefault() As String
            Get
                ' Built with the current culture's separator so the text parses back as one tenth,
                ' for example "0,1" under a comma culture.
                Return "0" + System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + "1"
            End Get
        End Property

        Public Shared ReadOnly Property txtFrahtDefault() As String
            Get
                Return "1"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Pairs an editor form with a variant code. Both are fixed at construction and exposed
    ''' read-only.
    ''' </summary>
    Private Class clsReteteEditate
        Private _instantaEditor As frmRetetaArticol
        Private _codVarianta As Long

        Public Sub New(ByRef instantaEditor As frmRetetaArticol, ByVal codVarianta As Long)
            Me._instantaEditor = instantaEditor
            Me._codVarianta = codVarianta
        End Sub

        Public ReadOnly Property instantaEditor() As frmRetetaArticol
            Get
                Return _instantaEditor
            End Get
        End Property

        Public ReadOnly Property codVarianta() As Long
            Get
                Return _codVarianta
            End Get
        End Property
    End Class

    Private Enum PozitieTip As Integer
        Nimic = 0
        ListaMat = 5
        Mat = 10
        Man = 20
        ListaUt = 25
        Ut = 30
        Tra = 40
        GreutateMat = 70
        OreMan = 80
        PretArticol = 90
    End Enum

    Public Enum TipSursaEditorReteta
        Deviz = 0
        Indicatoare = 1
    End Enum

    Public Class RetetaArticolTooStripMenuItem
        Inherits ToolStripMenuItem

        Public Const Prefix As String = "Editor reteta "

        ''' <summary>
        ''' Lists the other Indicatoare editors, skipping the one whose NumeIndex equals
        ''' indexExclus. When DisableIfEmpty is set, the menu is disabled while empty and enabled
        ''' once it holds items.
        ''' </summary>
        Public Sub addItems(ByVal DisableIfEmpty As Boolean, Optional ByVal indexExclus As Long = -1)
            ' The submenu is rebuilt on each call so its items reflect listaEditoareRereta at that
            ' moment. Each item's text is Prefix plus NumeIndex, for example "Editor reteta 3".
            ' When DisableIfEmpty is False, Enabled is left as it was.
            Me.DropDownItems.Clear()

            For Each frm As frmRetetaArticol In frmRetetaArticol.listaEditoareRereta
                If frm.NumeIndex <> indexExclus AndAlso frm.SursaEditorReteta = TipSursaEditorReteta.Indicatoare Then
                    Me.DropDownItems.Add(Prefix + CStr(frm.NumeIndex))
                End If
            Next

            If DisableIfEmpty AndAlso Me.DropDownItems.Count = 0 Then
                Me.Enabled = False
            ElseIf DisableIfEmpty Then
                Me.Enabled = True
            End If
        End Sub
    End Class
End Class
