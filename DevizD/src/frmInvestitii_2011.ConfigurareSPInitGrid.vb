' Builds every column of the dgvConfigurareSP grid in code, in one pass that other code in the
' form can repeat whenever the layout must be reset. The grid shows Deviz values, Decont values,
' and a block of amounts with their percentages. Each column is held in a form-level
' dgColConfigurareSP_* field, so code elsewhere in the partial class reaches the current columns
' through those fields. Widths pass through
' frmConfigurareSituatiePlata_incarcaVizibilitateColoana, visibility goes through
' SetVizibilitateColoane_ConfigurareSP, and titles come from _dtGrupuriColoaneConfigurareSP. Both
' _dtConfigurareSP_DevizeSP and _dtGrupuriColoaneConfigurareSP must already exist, because the
' method reads each of them without a Nothing check.
Imports GarneTo.Utilitare.Formatari
Imports GarneTo.Utilitare
Imports GarneTo.OferteLib.Utilitare
Imports GarneTo.OferteLib.Class

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Functii modul Configurare Situatii de plata"
    ''' <summary>
    ''' Rebuilds the whole column set of dgvConfigurareSP from scratch, so it can be called again
    ''' without duplicating columns. The order is fixed: create the columns, configure them, add
    ''' them to the grid, apply visibility, then replace titles from _dtGrupuriColoaneConfigurareSP.
    ''' Later steps override earlier ones.
    ''' </summary>
    Private Sub ConfigurareSP_initGrid()

        ' Clearing first matters because the fields below are reassigned to new column objects.
        ' Any reference still held to an earlier column points at one that is no longer in the
        ' grid.
        dgvConfigurareSP.Columns.Clear()

        ' Each call makes new column instances and points the form fields at them. A reference to
        ' a dgColConfigurareSP_* field taken before this call keeps the old object, so callers
        ' should read the fields only after this method has returned.
        dgColConfigurareSP_codStructura = New DataGridViewTextBoxColumn
        ' The second hidden key column. It is set up the same way as codStructura: frozen,
        ' read-only and hidden, with its own binding key.
        dgColConfigurareSP_codStructuraDecont = New DataGridViewTextBoxColumn

        ' These three make up the rest of the frozen group. With the two key columns they are the
        ' five frozen columns at the start of the AddRange list.
        dgColConfigurareSP_NrCrt = New DataGridViewTextBoxColumn
        dgColConfigurareSP_DevizeOfertate = New DataGridViewTextBoxColumn
        ' AtasatDecont is the only check-box column, so its bound value is drawn as a tick rather
        ' than as text. Each of the other 26 columns is a text box column.
        dgColConfigurareSP_AtasatDecont = New DataGridViewCheckBoxColumn

        ' The four Deviz columns, Recapitulatia, TVA, Curs Euro and Data Curs, each have a Decont
        ' counterpart created below. AddRange then interleaves each pair.
        dgColConfigurareSP_RecapitulatiaDeviz = New DataGridViewTextBoxColumn
        dgColConfigurareSP_TVADeviz = New DataGridViewTextBoxColumn
        dgColConfigurareSP_CursEuroDeviz = New DataGridViewTextBoxColumn
        dgColConfigurareSP_DataCursDeviz = New DataGridViewTextBoxColumn

        ' The Decont group mirrors the four Deviz columns and adds TipActualizare and
        ' ParametriiDecont, which have no Deviz counterpart. Those two follow the interleaved
        ' pairs in display order.
        dgColConfigurareSP_RecapitulatiaDecont = New DataGridViewTextBoxColumn
        dgColConfigurareSP_TVADecont = New DataGridViewTextBoxColumn
        dgColConfigurareSP_CursEuroDecont = New DataGridViewTextBoxColumn
        dgColConfigurareSP_DataCursDecont = New DataGridViewTextBoxColumn
        dgColConfigurareSP_TipActualizare = New DataGridViewTextBoxColumn
        dgColConfigurareSP_ParametriiDecont = New DataGridViewTextBoxColumn

        ' The amount and percentage columns are created here in one order but shown in the order
        ' of the AddRange list. In that list ProcentRenuntatAnterior, for example, sits right
        ' after RenuntatAnterior, not after Adaugat.
        dgColConfigurareSP_Ofertat = New DataGridViewTextBoxColumn
        dgColConfigurareSP_RenuntatAnterior = New DataGridViewTextBoxColumn
        dgColConfigurareSP_Renuntat = New DataGridViewTextBoxColumn
        dgColConfigurareSP_RealizatAnterior = New DataGridViewTextBoxColumn
        dgColConfigurareSP_Adaugat = New DataGridViewTextBoxColumn
        dgColConfigurareSP_ProcentRenuntatAnterior = New DataGridViewTextBoxColumn
        dgColConfigurareSP_ProcentRenuntat = New DataGridViewTextBoxColumn
        dgColConfigurareSP_ProcentRealizatAnterior = New DataGridViewTextBoxColumn
        dgColConfigurareSP_Realizat = New DataGridViewTextBoxColumn
        dgColConfigurareSP_Rest = New DataGridViewTextBoxColumn
        dgColConfigurareSP_ProcentRealizat = New DataGridViewTextBoxColumn
        dgColConfigurareSP_ProcentRest = New DataGridViewTextBoxColumn

        ' DataPropertyName must match a column or property name of the bound source exactly. With
        ' a non-matching name the column stays in the grid but its cells show nothing.
        dgColConfigurareSP_codStructura.DataPropertyName = "codStructura"
        ' DarkGoldenrod marks the quoted estimate (Deviz) side and Green marks the settlement
        ' (Decont) side. The amount and percentage columns keep the grid's default colour. Keep
        ' new columns in the matching group colour.
        dgColConfigurareSP_codStructura.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        ' The first five columns in the AddRange list are frozen. A frozen column also freezes
        ' every column to its left, so anything placed ahead of them in that list would be pinned
        ' as well.
        dgColConfigurareSP_codStructura.Frozen = True
        ' This title is only the default. The loop at the end of the method replaces it whenever
        ' _dtGrupuriColoaneConfigurareSP has a row for this column's Name.
        dgColConfigurareSP_codStructura.HeaderText = "codStructura"
        ' Name is the key the final loop compares with Denumire. It is also the name used to find
        ' the column in dgvConfigurareSP.Columns.
        dgColConfigurareSP_codStructura.Name = "dgColConfigurareSP_codStructura"
        ' All 27 columns set ReadOnly to True, so no cell in this grid can be edited through the
        ' grid. Values change only through the bound data.
        dgColConfigurareSP_codStructura.ReadOnly = True
        ' Hidden but still bound through DataPropertyName, so each row's cells keep the
        ' codStructura value even though it is not shown.
        dgColConfigurareSP_codStructura.Visible = False
        ' The number is the width this column is offered. What is actually set is whatever the
        ' call returns. Every column's width goes through the same call.
        dgColConfigurareSP_codStructura.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_codStructura, 50)

        ' It binds to codStructuraDecont, a different key from codStructura, so each row carries
        ' both keys in hidden cells.
        dgColConfigurareSP_codStructuraDecont.DataPropertyName = "codStructuraDecont"
        dgColConfigurareSP_codStructuraDecont.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        dgColConfigurareSP_codStructuraDecont.Frozen = True
        dgColConfigurareSP_codStructuraDecont.HeaderText = "codStructura Decont"
        dgColConfigurareSP_codStructuraDecont.Name = "dgColConfigurareSP_codStructuraDecont"
        dgColConfigurareSP_codStructuraDecont.ReadOnly = True
        ' Like codStructura, it starts hidden. SetVizibilitateColoane_ConfigurareSP runs after
        ' AddRange and may still change that.
        dgColConfigurareSP_codStructuraDecont.Visible = False
        dgColConfigurareSP_codStructuraDecont.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_codStructuraDecont, 50)


        ' NrCrt is shown and frozen. It is also the column the table's default view is sorted on
        ' near the end of this method, so the visible numbering follows the row order.
        dgColConfigurareSP_NrCrt.DataPropertyName = "NrCrt"
        dgColConfigurareSP_NrCrt.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        dgColConfigurareSP_NrCrt.Frozen = True
        dgColConfigurareSP_NrCrt.HeaderText = "NrCrt"
        dgColConfigurareSP_NrCrt.Name = "dgColConfigurareSP_NrCrt"
        dgColConfigurareSP_NrCrt.ReadOnly = True
        ' NrCrt is offered 50, the same width as the two hidden key columns and AtasatDecont.
        dgColConfigurareSP_NrCrt.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_NrCrt, 50)

        ' DevizeOfertate is offered 300, six times the 50 given to the other frozen columns and
        ' the widest offer in the grid.
        dgColConfigurareSP_DevizeOfertate.DataPropertyName = "DevizeOfertate"
        dgColConfigurareSP_DevizeOfertate.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        dgColConfigurareSP_DevizeOfertate.Frozen = True
        dgColConfigurareSP_DevizeOfertate.HeaderText = "Devize Ofertate"
        dgColConfigurareSP_DevizeOfertate.Name = "dgColConfigurareSP_DevizeOfertate"
        dgColConfigurareSP_DevizeOfertate.ReadOnly = True
        dgColConfigurareSP_DevizeOfertate.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_DevizeOfertate, 300)

        ' Worked width: the frozen columns are offered 50 + 50 + 50 + 300 + 50 = 500. The two key
        ' columns are hidden and take no space, so the pinned area shown is offered 50 + 300 + 50
        ' = 400 before any change made by the width call.
        dgColConfigurareSP_AtasatDecont.DataPropertyName = "AtasatDecont"
        dgColConfigurareSP_AtasatDecont.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        dgColConfigurareSP_AtasatDecont.Frozen = True
        dgColConfigurareSP_AtasatDecont.HeaderText = "Atasat Decont"
        dgColConfigurareSP_AtasatDecont.Name = "dgColConfigurareSP_AtasatDecont"
        dgColConfigurareSP_AtasatDecont.ReadOnly = True
        dgColConfigurareSP_AtasatDecont.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_AtasatDecont, 50)

        ' Recapitulatia Deviz is offered 150, the same width as Recapitulatia Decont. In the
        ' AddRange list the two sit side by side.
        dgColConfigurareSP_RecapitulatiaDeviz.DataPropertyName = "RecapitulatiaDeviz"
        dgColConfigurareSP_RecapitulatiaDeviz.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        ' Totals use the total-price decimal count, while the exchange-rate columns use
        ' NumarZecimaleCursEuro. The percentage columns further down also use the total-price
        ' setting, so changing it changes both amounts and percentages.
        dgColConfigurareSP_RecapitulatiaDeviz.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        ' Right alignment lines up the digits of the formatted numbers in this column. The same
        ' Format and MiddleRight pair is repeated on each numeric column that sets a format.
        dgColConfigurareSP_RecapitulatiaDeviz.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_RecapitulatiaDeviz.HeaderText = "Recapitulatia Deviz"
        dgColConfigurareSP_RecapitulatiaDeviz.Name = "dgColConfigurareSP_RecapitulatiaDeviz"
        dgColConfigurareSP_RecapitulatiaDeviz.ReadOnly = True
        dgColConfigurareSP_RecapitulatiaDeviz.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_RecapitulatiaDeviz, 150)

        ' TVA Deviz takes the total-price decimal count, like the Recapitulatia Deviz amount
        ' before it.
        dgColConfigurareSP_TVADeviz.DataPropertyName = "TVADeviz"
        dgColConfigurareSP_TVADeviz.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        dgColConfigurareSP_TVADeviz.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_TVADeviz.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_TVADeviz.HeaderText = "TVA Deviz"
        dgColConfigurareSP_TVADeviz.Name = "dgColConfigurareSP_TVADeviz"
        dgColConfigurareSP_TVADeviz.ReadOnly = True
        dgColConfigurareSP_TVADeviz.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_TVADeviz, 75)

        ' Exchange-rate columns are the only ones formatted with NumarZecimaleCursEuro. Changing
        ' that setting affects CursEuroDeviz and CursEuroDecont only.
        dgColConfigurareSP_CursEuroDeviz.DataPropertyName = "CursEuroDeviz"
        dgColConfigurareSP_CursEuroDeviz.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        dgColConfigurareSP_CursEuroDeviz.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCursEuro)
        dgColConfigurareSP_CursEuroDeviz.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_CursEuroDeviz.HeaderText = "Curs Euro Deviz"
        dgColConfigurareSP_CursEuroDeviz.Name = "dgColConfigurareSP_CursEuroDeviz"
        dgColConfigurareSP_CursEuroDeviz.ReadOnly = True
        dgColConfigurareSP_CursEuroDeviz.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_CursEuroDeviz, 75)

        ' Data Curs Deviz sets no Format or Alignment, so its bound value is shown with the grid's
        ' default cell style.
        dgColConfigurareSP_DataCursDeviz.DataPropertyName = "DataCursDeviz"
        dgColConfigurareSP_DataCursDeviz.DefaultCellStyle.ForeColor = Color.DarkGoldenrod
        dgColConfigurareSP_DataCursDeviz.HeaderText = "Data Curs Deviz"
        dgColConfigurareSP_DataCursDeviz.Name = "dgColConfigurareSP_DataCursDeviz"
        dgColConfigurareSP_DataCursDeviz.ReadOnly = True
        dgColConfigurareSP_DataCursDeviz.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_DataCursDeviz, 75)

        ' Green starts the Decont group. Every Decont column from here down to ParametriiDecont
        ' uses it.
        dgColConfigurareSP_RecapitulatiaDecont.DataPropertyName = "RecapitulatiaDecont"
        dgColConfigurareSP_RecapitulatiaDecont.DefaultCellStyle.ForeColor = Color.Green
        dgColConfigurareSP_RecapitulatiaDecont.HeaderText = "Recapitulatia Decont"
        dgColConfigurareSP_RecapitulatiaDecont.Name = "dgColConfigurareSP_RecapitulatiaDecont"
        dgColConfigurareSP_RecapitulatiaDecont.ReadOnly = True
        dgColConfigurareSP_RecapitulatiaDecont.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_RecapitulatiaDecont, 150)

        ' TVA Decont uses the same total-price format and right alignment as TVA Deviz, so the
        ' adjacent pair reads alike.
        dgColConfigurareSP_TVADecont.DataPropertyName = "TVADecont"
        dgColConfigurareSP_TVADecont.DefaultCellStyle.ForeColor = Color.Green
        dgColConfigurareSP_TVADecont.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_TVADecont.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_TVADecont.HeaderText = "TVA Decont"
        dgColConfigurareSP_TVADecont.Name = "dgColConfigurareSP_TVADecont"
        dgColConfigurareSP_TVADecont.ReadOnly = True
        dgColConfigurareSP_TVADecont.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_TVADecont, 75)

        ' Curs Euro Decont uses the same exchange-rate decimal count as Curs Euro Deviz, its
        ' neighbour in display order.
        dgColConfigurareSP_CursEuroDecont.DataPropertyName = "CursEuroDecont"
        dgColConfigurareSP_CursEuroDecont.DefaultCellStyle.ForeColor = Color.Green
        dgColConfigurareSP_CursEuroDecont.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCursEuro)
        dgColConfigurareSP_CursEuroDecont.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_CursEuroDecont.HeaderText = "Curs Euro Decont"
        dgColConfigurareSP_CursEuroDecont.Name = "dgColConfigurareSP_CursEuroDecont"
        dgColConfigurareSP_CursEuroDecont.ReadOnly = True
        dgColConfigurareSP_CursEuroDecont.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_CursEuroDecont, 75)

        ' Data Curs Decont, like Data Curs Deviz, uses the default cell style.
        dgColConfigurareSP_DataCursDecont.DataPropertyName = "DataCursDecont"
        dgColConfigurareSP_DataCursDecont.DefaultCellStyle.ForeColor = Color.Green
        dgColConfigurareSP_DataCursDecont.HeaderText = "Data Curs Decont"
        dgColConfigurareSP_DataCursDecont.Name = "dgColConfigurareSP_DataCursDecont"
        dgColConfigurareSP_DataCursDecont.ReadOnly = True
        dgColConfigurareSP_DataCursDecont.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_DataCursDecont, 75)

        ' TipActualizare appears only on the Decont side and follows the interleaved pairs in
        ' display order.
        dgColConfigurareSP_TipActualizare.DataPropertyName = "TipActualizare"
        dgColConfigurareSP_TipActualizare.DefaultCellStyle.ForeColor = Color.Green
        dgColConfigurareSP_TipActualizare.HeaderText = "Tip Actualizare"
        dgColConfigurareSP_TipActualizare.Name = "dgColConfigurareSP_TipActualizare"
        dgColConfigurareSP_TipActualizare.ReadOnly = True
        dgColConfigurareSP_TipActualizare.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_TipActualizare, 75)

        ' The binding key is "AltiParametriiDecont", not the field name. The data source must
        ' expose a property or column with exactly this name, or the cells stay empty.
        dgColConfigurareSP_ParametriiDecont.DataPropertyName = "AltiParametriiDecont"
        ' Its Name keeps the field's spelling, dgColConfigurareSP_ParametriiDecont. A title row
        ' for it must use that Name, not the binding key AltiParametriiDecont.
        dgColConfigurareSP_ParametriiDecont.DefaultCellStyle.ForeColor = Color.Green
        dgColConfigurareSP_ParametriiDecont.HeaderText = "Alti parametrii"
        dgColConfigurareSP_ParametriiDecont.Name = "dgColConfigurareSP_ParametriiDecont"
        dgColConfigurareSP_ParametriiDecont.ReadOnly = True
        dgColConfigurareSP_ParametriiDecont.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_ParametriiDecont, 75)

        ' Ofertat starts the amount block. Neither this column nor the ones after it sets
        ' ForeColor, so they take the grid's default text colour.
        dgColConfigurareSP_Ofertat.DataPropertyName = "Ofertat"
        dgColConfigurareSP_Ofertat.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_Ofertat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_Ofertat.HeaderText = "Ofertat"
        dgColConfigurareSP_Ofertat.Name = "dgColConfigurareSP_Ofertat"
        dgColConfigurareSP_Ofertat.ReadOnly = True
        dgColConfigurareSP_Ofertat.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_Ofertat, 75)

        ' RenuntatAnterior is followed in display order by ProcentRenuntatAnterior, then by
        ' Renuntat and ProcentRenuntat.
        dgColConfigurareSP_RenuntatAnterior.DataPropertyName = "RenuntatAnterior"
        dgColConfigurareSP_RenuntatAnterior.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_RenuntatAnterior.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_RenuntatAnterior.HeaderText = "Renuntat Anterior"
        dgColConfigurareSP_RenuntatAnterior.Name = "dgColConfigurareSP_RenuntatAnterior"
        dgColConfigurareSP_RenuntatAnterior.ReadOnly = True
        dgColConfigurareSP_RenuntatAnterior.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_RenuntatAnterior, 75)

        ' Renuntat binds to its own key, Renuntat, unlike Realizat and Rest further down, which
        ' bind to keys ending in Estimat.
        dgColConfigurareSP_Renuntat.DataPropertyName = "Renuntat"
        dgColConfigurareSP_Renuntat.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_Renuntat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_Renuntat.HeaderText = "Renuntat"
        dgColConfigurareSP_Renuntat.Name = "dgColConfigurareSP_Renuntat"
        dgColConfigurareSP_Renuntat.ReadOnly = True
        dgColConfigurareSP_Renuntat.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_Renuntat, 75)

        ' In display order RealizatAnterior comes before ProcentRealizatAnterior, which is
        ' followed by Realizat.
        dgColConfigurareSP_RealizatAnterior.DataPropertyName = "RealizatAnterior"
        dgColConfigurareSP_RealizatAnterior.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_RealizatAnterior.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_RealizatAnterior.HeaderText = "Realizat Anterior"
        dgColConfigurareSP_RealizatAnterior.Name = "dgColConfigurareSP_RealizatAnterior"
        dgColConfigurareSP_RealizatAnterior.ReadOnly = True
        dgColConfigurareSP_RealizatAnterior.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_RealizatAnterior, 75)


        ' Adaugat is created before the percentage columns but placed last in the AddRange list,
        ' after ProcentRest.
        dgColConfigurareSP_Adaugat.DataPropertyName = "Adaugat"
        dgColConfigurareSP_Adaugat.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_Adaugat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_Adaugat.HeaderText = "Adaugat"
        dgColConfigurareSP_Adaugat.Name = "dgColConfigurareSP_Adaugat"
        dgColConfigurareSP_Adaugat.ReadOnly = True
        dgColConfigurareSP_Adaugat.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_Adaugat, 75)

        ' Each percentage column is offered 75, the same as the amount it follows.
        dgColConfigurareSP_ProcentRenuntatAnterior.DataPropertyName = "ProcentRenuntatAnterior"
        dgColConfigurareSP_ProcentRenuntatAnterior.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_ProcentRenuntatAnterior.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_ProcentRenuntatAnterior.HeaderText = "Procent Renuntat Anterior"
        dgColConfigurareSP_ProcentRenuntatAnterior.Name = "dgColConfigurareSP_ProcentRenuntatAnterior"
        dgColConfigurareSP_ProcentRenuntatAnterior.ReadOnly = True
        dgColConfigurareSP_ProcentRenuntatAnterior.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_ProcentRenuntatAnterior, 75)

        ' ProcentRenuntat binds to the key ProcentRenuntat, which matches its Name suffix, unlike
        ' the two Procent columns that bind to keys ending in Estimat.
        dgColConfigurareSP_ProcentRenuntat.DataPropertyName = "ProcentRenuntat"
        dgColConfigurareSP_ProcentRenuntat.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_ProcentRenuntat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_ProcentRenuntat.HeaderText = "Procent Renuntat"
        dgColConfigurareSP_ProcentRenuntat.Name = "dgColConfigurareSP_ProcentRenuntat"
        dgColConfigurareSP_ProcentRenuntat.ReadOnly = True
        dgColConfigurareSP_ProcentRenuntat.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_ProcentRenuntat, 75)

        ' ProcentRealizatAnterior sits between RealizatAnterior and Realizat in display order.
        dgColConfigurareSP_ProcentRealizatAnterior.DataPropertyName = "ProcentRealizatAnterior"
        dgColConfigurareSP_ProcentRealizatAnterior.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_ProcentRealizatAnterior.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_ProcentRealizatAnterior.HeaderText = "Procent Realizat Anterior"
        dgColConfigurareSP_ProcentRealizatAnterior.Name = "dgColConfigurareSP_ProcentRealizatAnterior"
        dgColConfigurareSP_ProcentRealizatAnterior.ReadOnly = True
        dgColConfigurareSP_ProcentRealizatAnterior.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_ProcentRealizatAnterior, 75)

        ' The column is named Realizat but binds to RealizatEstimat. Rest and the two percentage
        ' columns after it follow the same pattern. Name drives the header-title lookup at the
        ' end, and DataPropertyName drives the data.
        dgColConfigurareSP_Realizat.DataPropertyName = "RealizatEstimat"
        ' The format and alignment match the other amount columns. Only the binding key differs
        ' from the column's Name.
        dgColConfigurareSP_Realizat.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_Realizat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_Realizat.HeaderText = "Realizat"
        dgColConfigurareSP_Realizat.Name = "dgColConfigurareSP_Realizat"
        dgColConfigurareSP_Realizat.ReadOnly = True
        dgColConfigurareSP_Realizat.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_Realizat, 75)

        ' Rest binds to RestEstimat. In display order it follows ProcentRealizat and precedes
        ' ProcentRest.
        dgColConfigurareSP_Rest.DataPropertyName = "RestEstimat"
        dgColConfigurareSP_Rest.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_Rest.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_Rest.HeaderText = "Rest"
        dgColConfigurareSP_Rest.Name = "dgColConfigurareSP_Rest"
        dgColConfigurareSP_Rest.ReadOnly = True
        dgColConfigurareSP_Rest.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_Rest, 75)

        ' ProcentRealizat binds to ProcentRealizatEstimat and is shown right after Realizat.
        dgColConfigurareSP_ProcentRealizat.DataPropertyName = "ProcentRealizatEstimat"
        dgColConfigurareSP_ProcentRealizat.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_ProcentRealizat.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_ProcentRealizat.HeaderText = "Procent Realizat"
        dgColConfigurareSP_ProcentRealizat.Name = "dgColConfigurareSP_ProcentRealizat"
        dgColConfigurareSP_ProcentRealizat.ReadOnly = True
        dgColConfigurareSP_ProcentRealizat.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_ProcentRealizat, 75)

        ' ProcentRest binds to ProcentRestEstimat. It is the last percentage column, shown just
        ' before Adaugat.
        dgColConfigurareSP_ProcentRest.DataPropertyName = "ProcentRestEstimat"
        dgColConfigurareSP_ProcentRest.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
        dgColConfigurareSP_ProcentRest.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgColConfigurareSP_ProcentRest.HeaderText = "Procent Rest"
        dgColConfigurareSP_ProcentRest.Name = "dgColConfigurareSP_ProcentRest"
        dgColConfigurareSP_ProcentRest.ReadOnly = True
        dgColConfigurareSP_ProcentRest.Width = frmConfigurareSituatiePlata_incarcaVizibilitateColoana(dgColConfigurareSP_ProcentRest, 75)

        ' Display order comes from this list, not from the creation order above. Estimate and
        ' settlement values alternate (Recapitulatia, TVA, Curs Euro, Data Curs). Each amount is
        ' followed by its percentage, and Adaugat comes last. The frozen columns must stay at the
        ' start of the list.
        dgvConfigurareSP.Columns.AddRange(New DataGridViewColumn() {dgColConfigurareSP_codStructura, _
            dgColConfigurareSP_codStructuraDecont, _
            dgColConfigurareSP_NrCrt, dgColConfigurareSP_DevizeOfertate, _
            dgColConfigurareSP_AtasatDecont, _
            dgColConfigurareSP_RecapitulatiaDeviz, dgColConfigurareSP_RecapitulatiaDecont, dgColConfigurareSP_TVADeviz, dgColConfigurareSP_TVADecont, dgColConfigurareSP_CursEuroDeviz, dgColConfigurareSP_CursEuroDecont, _
            dgColConfigurareSP_DataCursDeviz, dgColConfigurareSP_DataCursDecont, dgColConfigurareSP_TipActualizare, dgColConfigurareSP_ParametriiDecont, _
            dgColConfigurareSP_Ofertat, dgColConfigurareSP_RenuntatAnterior, dgColConfigurareSP_ProcentRenuntatAnterior, dgColConfigurareSP_Renuntat, dgColConfigurareSP_ProcentRenuntat, dgColConfigurareSP_RealizatAnterior, dgColConfigurareSP_ProcentRealizatAnterior, dgColConfigurareSP_Realizat, dgColConfigurareSP_ProcentRealizat, dgColConfigurareSP_Rest, dgColConfigurareSP_ProcentRest, dgColConfigurareSP_Adaugat})

        ' Runs only after every column is in the grid. For any column it changes, its choice
        ' replaces the Visible values set above.
        SetVizibilitateColoane_ConfigurareSP()

        ' Orders the table's default view by NrCrt, ascending because no direction is given. Using
        ' the typed column's ColumnName keeps this tied to the schema rather than to a literal
        ' string.
        _dtConfigurareSP_DevizeSP.DefaultView.Sort = _dtConfigurareSP_DevizeSP.NrCrtColumn.ColumnName

        ' Custom titles are applied last so they override the HeaderText set above. A column is
        ' matched only when a row's Denumire equals the column's Name, not its HeaderText or
        ' DataPropertyName. Columns without a matching row keep the default title. Renaming a
        ' column's Name breaks its match.
        For Each col As DataGridViewColumn In dgvConfigurareSP.Columns
            ' FindByDenumire is the typed table's lookup on its Denumire key. It returns Nothing
            ' when no row has that value, so columns without a row skip the assignment. Hidden
            ' columns are looked up too, so they keep a custom title if they are shown later.
            If Not _dtGrupuriColoaneConfigurareSP.FindByDenumire(col.Name) Is Nothing Then
                ' The lookup runs a second time here, and the row's Text becomes the header. If
                ' two columns had the same Name, both would get the same title.
                col.HeaderText = _dtGrupuriColoaneConfigurareSP.FindByDenumire(col.Name).Text
            End If
        Next
    End Sub

#End Region
End Class
