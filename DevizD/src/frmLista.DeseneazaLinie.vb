' Sets how one row of a resource grid looks and which of its price cells the user may edit.
' Outside the offers editor, it first colours the row's text by the price source stored in the
' bound data row. Then, for material, labour, equipment or transport rows, it derives an
' editability flag from the row's supplementary quantity, quantity and price. It applies that flag
' to a group of price cells picked by the form's start mode, setting ReadOnly and background
' colour together. It reads the form fields _tipLista and _pornireInitialaListeResurse and the
' form's column objects, and it changes only the cells of the one row. Option Compare Text makes
' every string comparison here case-insensitive.
Option Compare Text
Imports System.Windows.Forms
Imports ICSharpCode.SharpZipLib.Zip
Imports DevizGeneral
Imports GarneTo.Utilitare
Imports SpreadsheetGear
Imports GarneTo.DataSourceComponents
Imports GarneTo.ConstruDataSet
Imports System.Math
Imports Aplicatie_Devize_Dll.Utilitare
Imports System.Resources

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sender is the grid, rowIndex picks the row and tip picks which family of columns is read
    ''' and changed. The grid must contain every column named for that tip, because looking up a
    ''' cell by a column name the grid lacks throws ArgumentException. The method can be called
    ''' again for the same row after its values change, since each handled case sets both states
    ''' explicitly.
    ''' </summary>
    Private Sub deseneazaLinie(ByVal sender As Object, ByVal rowIndex As Integer, ByVal tip As enum_TipResursaSelectat)
        ' The implicit conversion from Object means a sender that is not a DataGridView fails here
        ' with an InvalidCastException, before any styling is done.
        Dim vDgv As DataGridView = sender
        ' Every .Cells and .DefaultCellStyle below refers to this single row, so the method never
        ' touches other rows of the grid.
        With vDgv.Rows(rowIndex)
            ' In the offers editor the text colour is left as it is, and the bound item is never
            ' read, so that grid needs neither a DataRowView binding nor a SursaPret column.
            If _tipLista <> enum_TipEditor.Oferte Then
                ' The row must be bound through a DataRowView, for example a grid bound to a
                ' DataTable or DataView. Any other kind of bound item makes this cast throw.
                Dim vDr As DataRow = CType(.DataBoundItem, DataRowView).Row
                ' The stored value is turned into text and compared below with the member names of
                ' utilListePreturi.SursaPret, so the column must hold those names as text.
                Dim vSursaPret As String = vDr.Item("SursaPret").ToString
                ' Because of Option Compare Text these tests ignore case, so stored text such as
                ' "pretbaza" still matches PretBaza. The order of the tests does not matter, since
                ' the four names differ.
                If vSursaPret = utilListePreturi.SursaPret.PretBaza.ToString Then
                    ' The colour goes on the row's DefaultCellStyle, so it applies to every cell
                    ' of the row that does not set its own ForeColor. The per-cell settings below
                    ' change only BackColor, so they leave this text colour in place.
                    .DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretBazaPret
                ElseIf vSursaPret = utilListePreturi.SursaPret.PretReferinta.ToString Then
                    .DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretReferinta
                ElseIf vSursaPret = utilListePreturi.SursaPret.PretOferta.ToString Then
                    .DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretOferta
                ElseIf vSursaPret = utilListePreturi.SursaPret.Manual.ToString Then
                    .DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretManual
                Else
                    ' Any text that matches none of the four names, including a value this code
                    ' does not know, falls through to this colour rather than keeping a colour
                    ' from an earlier call.
                    .DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretNou
                End If
            End If
            ' Only the four listed resource types change cell editability. For any other tip
            ' value, only the text colour above is applied and every cell keeps its earlier
            ' ReadOnly and BackColor.
            Select Case tip
                Case enum_TipResursaSelectat.Material
                    ' The flag starts as True so that the two AndAlso steps act only as filters.
                    ' The rule works out to (supplementary quantity is not zero and quantity is
                    ' zero) or price is zero.
                    Dim randEditabil As Boolean = True
                    ' Example: supplementary 5, quantity 0, price 12 gives True, True, then False
                    ' on the price test, so the row is editable. Supplementary 0 fails this step
                    ' at once.
                    randEditabil = (randEditabil AndAlso (Optim.getDecimalValue(.Cells(Me.dgvtbcMaterial_CantitateSuplimentara.Name).Value, 0) <> 0))
                    ' Example: supplementary 5, quantity 3, price 12 gives False here, and the
                    ' nonzero price keeps it False, so the cells are locked.
                    randEditabil = (randEditabil AndAlso (Optim.getDecimalValue(.Cells(Me.dgvtbcMaterial_Cantitate.Name).Value, 0) = 0))
                    ' The OrElse is applied last, so a zero price makes the row editable whatever
                    ' the quantities are. Example: supplementary 0, quantity 0, price 0 is False
                    ' after the first two steps, then True here.
                    randEditabil = (randEditabil OrElse (Optim.getDecimalValue(.Cells(Me.dgvtbcMaterial_Pret.Name).Value, 0) = 0))

                    ' The start mode decides which cell group the flag controls. A mode not listed
                    ' in this Select leaves every cell of the row with its earlier ReadOnly and
                    ' BackColor.
                    Select Case _pornireInitialaListeResurse
                        ' Both offer-related modes act on the settlement group of price, currency,
                        ' supplier and date. The base price columns stay as they were.
                        Case enum_pornireInitialaListeResurse.Breviar_DescarcaOferte, enum_pornireInitialaListeResurse.Oferta
                            ' Each branch sets both ReadOnly and BackColor on the same cells, so
                            ' the colour always shows whether the cell is editable. A row whose
                            ' flag changes between calls is fully switched over.
                            If randEditabil Then
                                ' Cells are looked up through the designer column objects' Name,
                                ' so renaming a column's Name in the designer keeps this code
                                ' pointing at the same column.
                                .Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcMaterial_MonedaDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcMaterial_FurnizorDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_FurnizorDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcMaterial_dataDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_dataDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                ' Locked cells get the read-only background, so the user can tell
                                ' them apart from editable ones without trying to type into them.
                                .Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcMaterial_MonedaDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcMaterial_FurnizorDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_FurnizorDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcMaterial_dataDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_dataDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If

                        ' Breviar works on the base price columns, not the settlement ones, and
                        ' adds the partner name. The Pret cell both feeds the flag and is toggled
                        ' by it.
                        Case enum_pornireInitialaListeResurse.Breviar
                            ' Because Pret is one of the flag's inputs, typing a nonzero price
                            ' when the quantity test fails makes this cell read-only the next time
                            ' the row is handled. A price of zero keeps it editable.
                            If randEditabil Then
                                .Cells(Me.dgvtbcMaterial_Pret.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_Pret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcMaterial_Moneda.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_Moneda.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcMaterial_DataPret.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_DataPret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcMaterial_DenumirePartener.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_DenumirePartener.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                ' Currency, price date and partner name are locked along with the
                                ' price, so none of these can be changed on their own for a locked
                                ' row.
                                .Cells(Me.dgvtbcMaterial_Pret.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_Pret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcMaterial_Moneda.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_Moneda.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcMaterial_DataPret.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_DataPret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcMaterial_DenumirePartener.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_DenumirePartener.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If
                        ' Contract uses the same settlement price, currency and date cells as the
                        ' offer modes. The supplier cell is handled in a separate block after this
                        ' one.
                        Case enum_pornireInitialaListeResurse.Contract
                            If randEditabil Then
                                .Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcMaterial_MonedaDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcMaterial_dataDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_dataDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                ' In this mode the supplier is set by the block below. Locking
                                ' these three cells here does not change the supplier cell by
                                ' itself.
                                .Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcMaterial_MonedaDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcMaterial_dataDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_dataDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If

                            ' The supplier uses the same randEditabil as the block above, so it is always
                            ' in the same state as the other settlement cells.
                            If randEditabil Then
                                ' Together with the block above, this gives Contract the same four
                                ' settlement cells and the same result as the offer modes for
                                ' materials.
                                .Cells(Me.dgvtbcMaterial_FurnizorDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcMaterial_FurnizorDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcMaterial_FurnizorDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcMaterial_FurnizorDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If
                    End Select

                ' Labour follows the same randEditabil rule as materials. It switches price, currency and
                ' date only, with no supplier or partner cell in any mode.
                Case enum_TipResursaSelectat.ManoperaSpecifica
                    ' The flag is built again from the labour columns only, using the same three
                    ' steps and the same worked examples as for materials.
                    Dim randEditabil As Boolean = True
                    ' Example: supplementary 2, quantity 0 keeps the flag True through this step
                    ' and the next, whatever the price.
                    randEditabil = (randEditabil AndAlso (Optim.getDecimalValue(.Cells(Me.dgvtbcManopera_CantitateSuplimentara.Name).Value, 0) <> 0))
                    randEditabil = (randEditabil AndAlso (Optim.getDecimalValue(.Cells(Me.dgvtbcManopera_Cantitate.Name).Value, 0) = 0))
                    ' As for materials, a zero labour price alone is enough to unlock the row's
                    ' price cells.
                    randEditabil = (randEditabil OrElse (Optim.getDecimalValue(.Cells(Me.dgvtbcManopera_Pret.Name).Value, 0) = 0))

                    ' Labour's settlement price column is PretDecontare, not PretUnitarDecontare
                    ' as for materials, so the names differ between resource types.
                    Select Case _pornireInitialaListeResurse
                        Case enum_pornireInitialaListeResurse.Breviar_DescarcaOferte, enum_pornireInitialaListeResurse.Oferta
                            ' Labour settlement price, currency and date share one flag, so all
                            ' three are always editable together or locked together.
                            If randEditabil Then
                                .Cells(Me.dgvtbcManopera_PretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcManopera_MonedaDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcManopera_DataDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_DataDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcManopera_PretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcManopera_MonedaDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcManopera_DataDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_DataDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If

                        ' In Breviar the labour Pret cell is both an input to the flag and a cell
                        ' it toggles, so a nonzero price can lock itself once the quantity test
                        ' fails.
                        Case enum_pornireInitialaListeResurse.Breviar
                            If randEditabil Then
                                .Cells(Me.dgvtbcManopera_Pret.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_Pret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcManopera_Moneda.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_Moneda.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcManopera_DataPret.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_DataPret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                ' Labour has no partner cell here, so only price, currency and
                                ' price date are locked.
                                .Cells(Me.dgvtbcManopera_Pret.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_Pret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcManopera_Moneda.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_Moneda.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcManopera_DataPret.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_DataPret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If

                        ' For labour, Contract changes exactly the same three cells as the offer
                        ' modes, so the two branches give the same result for any flag value.
                        Case enum_pornireInitialaListeResurse.Contract
                            If randEditabil Then
                                .Cells(Me.dgvtbcManopera_PretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcManopera_MonedaDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcManopera_DataDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcManopera_DataDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcManopera_PretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcManopera_MonedaDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcManopera_DataDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcManopera_DataDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If
                    End Select


                ' Equipment uses the same randEditabil rule. Its settlement date column is
                ' DataPretDecontare.
                Case enum_TipResursaSelectat.Utilaj
                    ' The flag is built again from the equipment columns, so an equipment row's
                    ' state never depends on the material or labour columns.
                    Dim randEditabil As Boolean = True
                    randEditabil = (randEditabil AndAlso (Optim.getDecimalValue(.Cells(Me.dgvtbcUtilaj_CantitateSuplimentara.Name).Value, 0) <> 0))
                    randEditabil = (randEditabil AndAlso (Optim.getDecimalValue(.Cells(Me.dgvtbcUtilaj_Cantitate.Name).Value, 0) = 0))
                    ' Example: supplementary 0, quantity 4, price 0 is False after the first two
                    ' steps, but the zero price makes it True, so the cells unlock.
                    randEditabil = (randEditabil OrElse (Optim.getDecimalValue(.Cells(Me.dgvtbcUtilaj_Pret.Name).Value, 0) = 0))

                    ' As for the other types, a start mode not listed here leaves the equipment
                    ' cells unchanged.
                    Select Case _pornireInitialaListeResurse
                        Case enum_pornireInitialaListeResurse.Breviar_DescarcaOferte, enum_pornireInitialaListeResurse.Oferta
                            ' The equipment settlement date sits in DataPretDecontare, so a column
                            ' rename must be matched here and in the Contract branch.
                            If randEditabil Then
                                .Cells(Me.dgvtbcUtilaj_PretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcUtilaj_MonedaDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcUtilaj_DataPretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_DataPretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcUtilaj_PretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcUtilaj_MonedaDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcUtilaj_DataPretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_DataPretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If

                        ' Equipment is the only type besides materials whose partner name follows
                        ' randEditabil in Breviar.
                        Case enum_pornireInitialaListeResurse.Breviar
                            ' The partner name is switched with the base price cells, so the user
                            ' can edit the partner only when the price itself is editable.
                            If randEditabil Then
                                .Cells(Me.dgvtbcUtilaj_Pret.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_Pret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcUtilaj_Moneda.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_Moneda.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcUtilaj_DataPret.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_DataPret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcUtilaj_DenumirePartener.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_DenumirePartener.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcUtilaj_Pret.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_Pret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcUtilaj_Moneda.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_Moneda.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcUtilaj_DataPret.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_DataPret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcUtilaj_DenumirePartener.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_DenumirePartener.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If

                        ' Unlike materials, equipment has no supplier cell in Contract, so this
                        ' branch changes the same three cells as the offer modes.
                        Case enum_pornireInitialaListeResurse.Contract
                            If randEditabil Then
                                .Cells(Me.dgvtbcUtilaj_PretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcUtilaj_MonedaDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcUtilaj_DataPretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcUtilaj_DataPretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcUtilaj_PretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcUtilaj_MonedaDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcUtilaj_DataPretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcUtilaj_DataPretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If
                    End Select


                ' Transport uses the same randEditabil rule. It switches price, currency and date only,
                ' with no supplier or partner cell in any mode.
                Case enum_TipResursaSelectat.Transport
                    ' The flag is built again from the transport columns with the same three-step
                    ' rule, so the worked examples for materials also hold here.
                    Dim randEditabil As Boolean = True
                    randEditabil = (randEditabil AndAlso (Optim.getDecimalValue(.Cells(Me.dgvtbcTransport_CantitateSuplimentara.Name).Value, 0) <> 0))
                    randEditabil = (randEditabil AndAlso (Optim.getDecimalValue(.Cells(Me.dgvtbcTransport_Cantitate.Name).Value, 0) = 0))
                    randEditabil = (randEditabil OrElse (Optim.getDecimalValue(.Cells(Me.dgvtbcTransport_Pret.Name).Value, 0) = 0))

                    ' Transport, like equipment, stores its settlement date in DataPretDecontare.
                    ' The offer modes and Contract change the same three cells.
                    Select Case _pornireInitialaListeResurse
                        Case enum_pornireInitialaListeResurse.Breviar_DescarcaOferte, enum_pornireInitialaListeResurse.Oferta
                            If randEditabil Then
                                .Cells(Me.dgvtbcTransport_PretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcTransport_MonedaDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcTransport_DataPretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_DataPretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcTransport_PretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcTransport_MonedaDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcTransport_DataPretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_DataPretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If

                        ' In Breviar the transport Pret cell feeds the flag and is also toggled by
                        ' it, so a zero price always leaves it editable.
                        Case enum_pornireInitialaListeResurse.Breviar
                            If randEditabil Then
                                .Cells(Me.dgvtbcTransport_Pret.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_Pret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcTransport_Moneda.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_Moneda.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcTransport_DataPret.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_DataPret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcTransport_Pret.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_Pret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcTransport_Moneda.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_Moneda.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcTransport_DataPret.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_DataPret.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If

                        ' This branch matches the offer-mode branch cell for cell, so for
                        ' transport the two modes differ only in which Case selects them.
                        Case enum_pornireInitialaListeResurse.Contract
                            If randEditabil Then
                                .Cells(Me.dgvtbcTransport_PretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcTransport_MonedaDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                .Cells(Me.dgvtbcTransport_DataPretDecontare.Name).ReadOnly = False
                                .Cells(Me.dgvtbcTransport_DataPretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                            Else
                                .Cells(Me.dgvtbcTransport_PretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_PretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcTransport_MonedaDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_MonedaDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                                .Cells(Me.dgvtbcTransport_DataPretDecontare.Name).ReadOnly = True
                                .Cells(Me.dgvtbcTransport_DataPretDecontare.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                            End If
                    End Select


            End Select
        End With
    End Sub


End Class
