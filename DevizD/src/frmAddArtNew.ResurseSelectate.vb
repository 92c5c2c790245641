' Backs the add-articles form's result grid, together with small holder classes for an SQL text
' and its sort column, a three-position line record, and a chosen resource. The grid handlers
' check typed quantities and search the grid in either direction. The context menu is gated on
' whether the current row is a list header, meaning codListaResurse is nonzero and
' codResursaDinLista is zero. One handler turns a typed total into per-unit quantities on the
' selected component rows, using their parent rows in the same CautareResurse table. The buffer
' option is written to the registry and decides whether the lower panel shows.
Option Compare Text
Option Strict On

Imports GarneTo.Utilitare
Imports DevizD.clsDeviz
Imports System.ComponentModel

Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds a fixed pair of values, set only in the constructor: the SQL text and the column the
    ''' results are to be ordered by.
    ''' </summary>
    Private Class SQLStringFill
        Public Sub New(ByVal SQLString As String, ByVal coloanaOrdonare As String)
            _SQLString = SQLString
            _coloanaOrdonare = coloanaOrdonare
        End Sub
        Public ReadOnly Property SQLString() As String
            Get
                Return _SQLString
            End Get
        End Property
        ''' <summary>
        ''' returneaza coloana dupa care trebuie sa se faca ordonarea
        ''' </summary>
        Public ReadOnly Property coloanaOrdonare() As String
            Get
                Return _coloanaOrdonare
            End Get
        End Property
        Private _SQLString As String
        Private _coloanaOrdonare As String
    End Class

    ''' <summary>
    ''' Every position starts as an empty string and Selectat as False, so a new instance never
    ''' holds Nothing in its fields.
    ''' </summary>
    Private Class LiniiSelectate

        Public Sub New()
            Pozitie_0_Inainte = ""
            Pozitie_1_Curenta = ""
            Pozitie_2_Dupa = ""
            Selectat = False
        End Sub
        Public Pozitie_0_Inainte As String
        Public Pozitie_1_Curenta As String
        Public Pozitie_2_Dupa As String
        Public Selectat As Boolean
    End Class

    ''' <summary>
    ''' Describes one chosen resource and the grid row it came from. The Protected Friend
    ''' constructor fixes every value except pozitieAdaugare, pozitie and codGrupResursaAdaugare,
    ''' which callers may set later.
    ''' </summary>
    Public Class ResurseSelectate

        ''' <summary>
        ''' constructor intern pentru clasa 
        ''' </summary>
        Protected Friend Sub New(ByVal dataRow As dsDeviz.CautareResurseRow, _
                                ByVal codresursa As Int64, ByVal tipresursa As enum_TipResursaSelectat, ByVal codlistaresurse As Int64, ByVal codresursadinlista As Int64, _
                                ByVal tipresursadinlista As enum_TipResursaSelectat, ByVal pozitie As String, ByVal cantitate As Decimal, ByVal simbol As String, ByVal denumire As String, ByVal UM As String)
            _dataRow = dataRow
            _codResursa = codresursa
            _tipResursa = tipresursa
            _codListaResurse = codlistaresurse
            _codResursaDinLista = codresursadinlista
            _cantitate = cantitate
            _TipResursaDinLista = tipresursadinlista
            _pozitie = pozitie
            _simbol = simbol
            _denumire = denumire
            _UM = UM
        End Sub
        Public ReadOnly Property codResursa() As Int64
            Get
                Return _codResursa
            End Get
        End Property
        Public ReadOnly Property tipResursa() As enum_TipResursaSelectat
            Get
                Return _tipResursa
            End Get
        End Property
        Public ReadOnly Property codResursaDinLista() As Int64
            Get
                Return _codResursaDinLista
            End Get
        End Property
        Public ReadOnly Property codListaResurse() As Int64
            Get
                Return _codListaResurse
            End Get
        End Property
        Public ReadOnly Property Cantitate() As Decimal
            Get
                Return _cantitate
            End Get
        End Property
        Public ReadOnly Property TipResursaDinLista() As enum_TipResursaSelectat
            Get
                Return _TipResursaDinLista
            End Get
        End Property
        Public ReadOnly Property Simbol() As String
            Get
                Return _simbol
            End Get
        End Property
        Public ReadOnly Property Denumire() As String
            Get
                Return _denumire
            End Get
        End Property
        Public ReadOnly Property UM() As String
            Get
                Return _UM
            End Get
        End Property
        Public ReadOnly Property dataRow() As dsDeviz.CautareResurseRow
            Get
                Return _dataRow
            End Get
        End Property
        Public Property pozitieAdaugare() As Int64
            Get
                Return _pozitieAdaugare
            End Get
            Set(ByVal value As Int64)
                _pozitieAdaugare = value
            End Set
        End Property
        Public Property pozitie() As String
            Get
                Return _pozitie
            End Get
            Set(ByVal value As String)
                _pozitie = value
            End Set
        End Property
        Private _codResursa As Int64
        Private _tipResursa As enum_TipResursaSelectat
        Private _codResursaDinLista As Int64
        Private _codListaResurse As Int64
        Private _cantitate As Decimal
        Private _TipResursaDinLista As enum_TipResursaSelectat
        ''' <summary>
        ''' These empty defaults are overwritten by the constructor, so they hold only the values
        ''' passed in, which may be Nothing.
        ''' </summary>
        Private _simbol As String = ""
        Private _denumire As String = ""
        Private _UM As String = ""
        Private _dataRow As dsDeviz.CautareResurseRow
        Private _pozitieAdaugare As Int64
        Private _pozitie As String
        Public Property codGrupResursaAdaugare() As Int64
            Get
                Return _codGrupResursaAdaugare
            End Get
            Set(ByVal value As Int64)
                _codGrupResursaAdaugare = value
            End Set
        End Property
        Private _codGrupResursaAdaugare As Int64
    End Class

    Private Sub dtgvRezultatAdaugare_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dtgvRezultatAdaugare.CellValidating

        ' All three tests must pass for the warning to show. Blank text is accepted, and only the
        ' quantity column is checked: typing "abc" as a quantity warns, while an empty quantity
        ' does not.
        If e.FormattedValue.ToString.Trim.Length > 0 AndAlso Not IsNumeric(e.FormattedValue) AndAlso e.ColumnIndex = dg_RezultatAdaugare_ColumnCantitate.Index Then
            ' Retry sets e.Cancel, which keeps focus in the cell so the value can be corrected.
            ' Any other answer calls CancelEdit, which puts back the cell's previous value.
            If GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.ValoareNumericaGresita.bifat, _
                                                                 SetAplVolatile.ValoareNumericaGresita.rezultat, _
                                                                 "NU ma mai avertiza in aceasta privinta", "Introducet o valoare numerica!", "Valoare nenumerica", _
                                                                 MessageBoxButtons.RetryCancel) = Windows.Forms.DialogResult.Retry Then
                e.Cancel = True
            Else
                dtgvRezultatAdaugare.CancelEdit()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Because a handler is attached, the DataGridView does not show its default dialog for data
    ''' errors, and since the body is empty such errors are silently ignored.
    ''' </summary>
    Private Sub dtgvRezultatAdaugare_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dtgvRezultatAdaugare.DataError

    End Sub

    Private Sub btnCautaInGridInaopi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCautaInGridInaopi.Click
        ' Searches the grid for the text in txtCautaInGrid with direction inainte. The three
        ' settings passed in hold the messages for an empty criterion, for reaching the end
        ' without a match, and for finding nothing.
        clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, dtgvRezultatAdaugare, enum_tipIncrenentare.inainte, txtCautaInGrid.Text)
    End Sub

    Private Sub btnCautaInGridInainte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCautaInGridInainte.Click
        ' Same search as the other button, but with direction inapoi.
        clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, dtgvRezultatAdaugare, enum_tipIncrenentare.inapoi, txtCautaInGrid.Text)
    End Sub

    Private Sub cmsGridBottom_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsGridBottom.Opening

        ' With no current row there is nothing to take over, so the menu item is disabled.
        If IsNothing(dtgvRezultatAdaugare.CurrentRow) Then
            tsmiPreiaArticoleSelectate.Enabled = False
        Else
            Dim dataRow As dsDeviz.CautareResurseRow = DirectCast(DirectCast(dtgvRezultatAdaugare.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.CautareResurseRow)
            ' Enabled only on a list header. For example, codListaResurse=5 with
            ' codResursaDinLista=0 enables it, while a component row with codResursaDinLista=12
            ' disables it.
            tsmiPreiaArticoleSelectate.Enabled = If(dataRow.codListaResurse <> 0 AndAlso dataRow.codResursaDinLista = 0, True, False)
        End If
    End Sub

    Private Sub tsmiPreiaArticoleSelectate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreiaArticoleSelectate.EnabledChanged
        ' Mirrors the take-over item, so both menu entries follow the same list-header rule.
        tsmiAdaugareResurseSelectateLaLista.Enabled = tsmiPreiaArticoleSelectate.Enabled
    End Sub

    Private Sub tsmiSetareCantitateTotala_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSetareCantitateTotala.Click
        Dim msgSetCantitate As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Cantitate", "Introduceti valoarea noua pentru cantitate", "UM")

        If msgSetCantitate.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim lstAdaugare As New List(Of dsDeviz.CautareResurseRow)

            ' Only selected cells in the quantity column count, and only when their row is a list
            ' component (codResursaDinLista nonzero). Headers and standalone resources are
            ' ignored.
            For Each c As DataGridViewCell In getCeluleSelectate(dtgvRezultatAdaugare)
                If c.OwningColumn.DataPropertyName = _dsSursaAdaugare.CautareResurse.CantitateColumn.ColumnName Then
                    Dim drv As dsDeviz.CautareResurseRow = DirectCast(DirectCast(c.OwningRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.CautareResurseRow)
                    If drv.codResursaDinLista <> 0 Then
                        lstAdaugare.Add(drv)
                    End If
                End If
            Next

            If lstAdaugare.Count = 0 Then
                GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.addArtSetareCantitateListaFaraReseurseSelectate.bifat, _
                                                                  SetAplVolatile.addArtSetareCantitateListaFaraReseurseSelectate.rezultat, _
                                                                  "NU ma mai avertiza in aceasta privinta", "Selectati cel putin o resursa din lista pentu a seta cantitatea totala", "Atentie", MessageBoxButtons.OK)
            Else
                For Each r As dsDeviz.CautareResurseRow In lstAdaugare
                    ' Finds the component's parent: the row with the same codResursa,
                    ' codListaResurse=0, and a Pozitie equal to the component's Pozitie prefix.
                    ' The prefix is one character longer than the digit count of
                    ' _NrMaximLiniiTabel, so a value of 500 gives a 4-character prefix. Pozitie
                    ' must be at least that long, and a parent row must exist, because the first
                    ' match is read directly.
                    Dim strFiltru As String = "codResursa=" & r.codResursa & " AND codListaResurse=0 AND Pozitie='" & r.Pozitie.Substring(0, _NrMaximLiniiTabel.ToString.Length + 1) & "'"
                    Dim qtyFromDb As Decimal = Optim.getDecimalValue(_dsSursaAdaugare.CautareResurse.Select(strFiltru)(0).Item(_dsSursaAdaugare.CautareResurse.CantitateColumn.ColumnName))
                    If qtyFromDb <> 0 Then
                        ' The typed total is divided by the parent's quantity. A total of 100 over
                        ' a parent quantity of 4 sets the component to 25. A zero parent quantity
                        ' skips the row and leaves its quantity unchanged.
                        r.Cantitate = msgSetCantitate.Suma / qtyFromDb
                    End If

                Next
            End If
        End If
    End Sub

    Private Sub tsmiGasireInGridBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGasireInGridBottom.Click
        ' Points componentaSelectata at the grid search box.
        componentaSelectata = txtCautaInGrid
    End Sub

    Private Sub rdbBuffer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbBuffer.CheckedChanged
        SetariFormatare.AddArt_BufferPermanent = rdbBuffer.Checked
        ' The setting is saved first and then reloaded from the registry, so the values held in
        ' memory match what was just stored.
        SetariFormatare.SalveazaSetariFormatareInRegistri()
        SetariFormatare.IncarcaSetariFormatareDinRegistri()
        If rdbBuffer.Checked Then
            ' In buffer mode the lower panel is always shown. Otherwise it is collapsed whenever
            ' CautareResurse has no rows.
            SplitContainer1.Panel2Collapsed = False
        Else
            'trebuie sa vad daca am cautari de pus in buffer
            SplitContainer1.Panel2Collapsed = If(_dsSursaAdaugare.CautareResurse.Count > 0, False, True)
        End If
    End Sub

End Class
