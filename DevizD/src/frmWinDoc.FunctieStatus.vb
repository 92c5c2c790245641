' Main MDI parent window logic: picks a toolbar icon for each kind of child window, classifies the
' active child, arranges the children, and shows an aggregate (sum, max, min, mean or count) of
' the active list in the stpFunctie status panel. Six function menu items act as one exclusive
' group: each handler leaves exactly one of them checked and then calls afiseazaFunctieStatus,
' which reads those Checked flags to decide what to compute for the current child. The eight
' reference-date items store the chosen date through a stored procedure inside a transaction, and
' they update the menu checks and the stpPreturi panel inside the same Try. The window can also
' hide itself to the notification area and log the user out by restarting the application. The
' cpm_ handlers forward toolbar and menu events to princ when it is set.
Imports System.Drawing.Text
Partial Public Class frmWinDoc
  Inherits GarneTo.Utilitare.frmWinDocBase


  ''' <summary>
  ''' Maps a child form to its button bitmap by testing its runtime type in order, and for some
  ''' types by a second switch on the editor or list kind. A Nothing form fails every TypeOf test
  ''' and gets the default first image of ImageList2. A recognised form whose kind matches no case
  ''' shows an error box and returns Nothing instead of the default image, so callers must accept a
  ''' Nothing bitmap.
  ''' </summary>
  Private ReadOnly Property getImagineButon(ByVal fereastra As Form) As Bitmap
    Get
      If TypeOf (fereastra) Is frmDeviz Then
        Select Case DirectCast(fereastra, frmDeviz).tipEditor
          Case GarneTo.Utilitare.enum_TipEditor.deviz
            Return My.Resources.Investitii_Folder_Deviz
          Case GarneTo.Utilitare.enum_TipEditor.decont
            Return My.Resources.Investitii_Folder_Decont
          Case GarneTo.Utilitare.enum_TipEditor.anexaMemorand
            Return My.Resources.Investitii_Folder_AM
        End Select
        ' Reached only when tipEditor is none of the three cases above, for example sabloanDeviz
        ' on a frmDeviz.
        MessageBox.Show("Tip editor fara imagine: " & fereastra.GetType.ToString, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return Nothing
      End If

      If TypeOf (fereastra) Is frmInvestitii_2011 Then
        Return My.Resources.aaaaaa___Investitii
      ElseIf TypeOf (fereastra) Is frmIndicatoare Then
        Return My.Resources.Indicatoare
      ElseIf TypeOf (fereastra) Is frmDosarRaportare1 Then
        Return My.Resources.Investitii_Fisier_DosarRaportare
      ElseIf TypeOf (fereastra) Is frmLista Then
        ' For lists, the colour of the coin icon follows _tipLista: gray for deviz, blue for
        ' decont, yellow for sabloanDeviz.
        Select Case DirectCast(fereastra, frmLista)._tipLista
          Case GarneTo.Utilitare.enum_TipEditor.deviz
            Return My.Resources.Diverse_Coin_Gray
          Case GarneTo.Utilitare.enum_TipEditor.decont
            Return My.Resources.Diverse_Coin_Blue
          Case GarneTo.Utilitare.enum_TipEditor.sabloanDeviz
            Return My.Resources.Diverse_Coin_Yellow
          Case GarneTo.Utilitare.enum_TipEditor.anexaMemorand
            ' anexaMemorand lists get no image on purpose and no error box, unlike the unmatched
            ' kinds that fall through to the message below.
            Return Nothing
        End Select
        MessageBox.Show("Tip fereastra fara imagine: " & fereastra.GetType.ToString, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return Nothing
      ElseIf TypeOf (fereastra) Is frmLista_2012 Then
        ' Same mapping as frmLista, so a new list kind has to be added to both Select blocks to
        ' keep the two list forms consistent.
        Select Case DirectCast(fereastra, frmLista_2012)._tipLista
          Case GarneTo.Utilitare.enum_TipEditor.deviz
            Return My.Resources.Diverse_Coin_Gray
          Case GarneTo.Utilitare.enum_TipEditor.decont
            Return My.Resources.Diverse_Coin_Blue
          Case GarneTo.Utilitare.enum_TipEditor.sabloanDeviz
            Return My.Resources.Diverse_Coin_Yellow
          Case GarneTo.Utilitare.enum_TipEditor.anexaMemorand
            Return Nothing
        End Select
        MessageBox.Show("Tip fereastra fara imagine: " & fereastra.GetType.ToString, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return Nothing
      ElseIf TypeOf (fereastra) Is GarneTo.ConstructPM.frmConfigurareInvestitie2 Then
        Return My.Resources.Investitii_OptiuniRaportare
      ElseIf TypeOf (fereastra) Is frmAtasareEchipamente Then
        Return My.Resources.Investitii_Folder_ListeEchipamente
      ElseIf TypeOf (fereastra) Is frmAddArtNew Then
        Return My.Resources.EditorDeviz_Adaugare_ArticolSurse
      ElseIf TypeOf (fereastra) Is frmWebBrowser Then
        Return My.Resources.Diverse_WebDesign
      End If

      ' Fallback for every other form type; ImageList2 must hold at least one image or this index
      ' throws.
      Return DirectCast(ImageList2.Images(0), Bitmap)
    End Get
  End Property

  Private Sub activareFerestreCopii()
    Dim f As Form = ActiveMdiChild
    Dim tfc As tipuriFerestreCopil = getTipFereastraCopilActiva()

    If tfc = tipuriFerestreCopil.PMActivitati Then
    End If

  End Sub

  ''' <summary>
  ''' Green while the pointer hovers. Invalidate forces an immediate repaint so the new colour shows
  ''' without waiting for another redraw.
  ''' </summary>
  Private Sub tsbtnDevizGeneral_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDevizGeneral.MouseHover
    DirectCast(sender, ToolStripButton).BackColor = Color.Green
    DirectCast(sender, ToolStripButton).Invalidate()
  End Sub


  ''' <summary>
  ''' Orange marks the checked state, and the system Control colour marks the unchecked one.
  ''' MouseLeave applies the same rule, so the hover green never outlasts the hover.
  ''' </summary>
  Private Sub tsbtnDevizGeneral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDevizGeneral.CheckedChanged
    If DirectCast(sender, ToolStripButton).Checked Then
      DirectCast(sender, ToolStripButton).BackColor = Color.Orange
    Else
      DirectCast(sender, ToolStripButton).BackColor = Color.FromKnownColor(KnownColor.Control)
    End If
  End Sub

  Private Sub tsbtnDevizGeneral_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDevizGeneral.MouseLeave
    ' Restores the colour that matches the Checked state.
    If DirectCast(sender, ToolStripButton).Checked Then
      DirectCast(sender, ToolStripButton).BackColor = Color.Orange
    Else
      DirectCast(sender, ToolStripButton).BackColor = Color.FromKnownColor(KnownColor.Control)
    End If
  End Sub


  ''' <summary>Returnează tipul ferestrei copil care este activă.</summary>
  ''' <remarks>Este util la activarea meniurilor și a butoanelor de pe bara de instrumente.</remarks>
  Private Function getTipFereastraCopilActiva() As tipuriFerestreCopil
    ' No active child gives _nimic, which is kept separate from _necunoscut, meaning a child is
    ' open but its type is not in the list below.
    If ActiveMdiChild Is Nothing Then
      Return tipuriFerestreCopil._nimic
    End If

    Dim f As Form = ActiveMdiChild

    ' The first matching TypeOf wins. If a listed form type ever derives from another listed one,
    ' the derived type must be tested before its base, or it will be reported as the base.
    If TypeOf f Is frmInvestitii_2011 Then
      Return tipuriFerestreCopil.Investitii_2011
    End If
    If TypeOf f Is frmDeviz Then
      Return tipuriFerestreCopil.EditorDeviz
    End If
    If TypeOf f Is frmSituatiiPlata Then
      Return tipuriFerestreCopil.SituatieDePlata
    End If
    If TypeOf f Is frmDictionare Then
      Return tipuriFerestreCopil.Dictionare
    End If
    If TypeOf f Is GarneTo.DevizGeneral.frmInvestitiiDevizGeneral Then
      Return tipuriFerestreCopil.InvestitiiDevizGeneral
    End If
    If TypeOf f Is GarneTo.DevizGeneral.frmSabloaneDevizGeneral Then
      Return tipuriFerestreCopil.SabloaneDevizGeneral
    End If
    If TypeOf f Is GarneTo.DevizGeneral.frmEditareDevizGeneral Then
      Return tipuriFerestreCopil.EditareDevizGeneral
    End If
    If TypeOf f Is frmLista Then
      Return tipuriFerestreCopil.Lista
    End If
    If TypeOf f Is frmLista_2012 Then
      Return tipuriFerestreCopil.Lista_2012
    End If
    If TypeOf f Is frmEditareNormaCompusa Then
      Return tipuriFerestreCopil.EditareNormaCompusa
    End If
    If TypeOf f Is frmIndicatoare Then
      Return tipuriFerestreCopil.Indicatoare
    End If
    If TypeOf f Is frmRetetaArticol Then
      Return tipuriFerestreCopil.RetetaArticol
    End If
    If TypeOf f Is frmResurse Then
      Return tipuriFerestreCopil.Resurse
    End If
    If TypeOf f Is frmDosarRaportare1 Then
      Return tipuriFerestreCopil.DosarRaportare1
    End If
    If TypeOf f Is frmAtasareEchipamente Then
      Return tipuriFerestreCopil.Echipamente
    End If
    If TypeOf f Is GarneTo.ConstructPM.frmConfigurareInvestitie2 Then
      Return tipuriFerestreCopil.ParametriiDevize
    End If
    If TypeOf f Is GarneTo.ConstructPM.frmActivitati Then
      Return tipuriFerestreCopil.PMActivitati
    End If
    If TypeOf f Is ComparativInvestitii.frmComparativ Then
      Return tipuriFerestreCopil.ComparativInvestitii
    End If
    If TypeOf f Is frmWebBrowser Then
      Return tipuriFerestreCopil.WebBrowser
    End If


    ' Any open child of a type not tested above.
    Return tipuriFerestreCopil._necunoscut
  End Function

  ''' <summary>
  ''' The three arrangement items map to MdiLayout values: ToolStripMenuItem1 cascades the children,
  ''' ToolStripMenuItem3 tiles them vertically and ToolStripMenuItem4 tiles them horizontally.
  ''' </summary>
  Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
    LayoutMdi(MdiLayout.Cascade)
  End Sub

  Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
    LayoutMdi(MdiLayout.TileVertical)
  End Sub

  Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
    LayoutMdi(MdiLayout.TileHorizontal)
  End Sub


  Private Sub tsmiComparCuSimilar_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmiComparCuSimilar.DropDownItemClicked
    Dim fActiva As Form = ActiveMdiChild
    ' Each drop-down item carries its target form in Tag. A Tag that is not a Form makes
    ' DirectCast throw InvalidCastException, and a Nothing Tag fails on BringToFront.
    Dim frmComp As Form = DirectCast(DirectCast(e.ClickedItem, ToolStripMenuItem).Tag, Form)
    frmComp.BringToFront()
  End Sub

  Private Sub HomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomepageToolStripMenuItem.Click
    Dim site As String = "https://www.producator.example"
    ' Process.Start hands the string to the shell, which opens it with the system's default
    ' handler for web addresses.
    Process.Start(site)
  End Sub

  Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteSubsol.Click
    ' Opens the shared attachments dialog modally on its footnotes page. A form shown with
    ' ShowDialog is not disposed when it closes, so it is disposed explicitly once the dialog
    ' returns.
    Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.NoteSubsol, False)
    f.ShowDialog()
    f.Dispose()
  End Sub

  Private Sub tsmiIstoricCheiCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIstoricCheiCautare.Click
    ' Same dialog as above, opened on the search-key history page instead.
    Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.CheiCautare, False)
    f.ShowDialog()
    f.Dispose()
  End Sub

  Private Sub tsGeneral_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsGeneral.ItemClicked
  End Sub

  Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub

  Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBtnMinimize.Click, AscundeToolStripMenuItem.Click
    ' Hiding the main window also hides its MDI children. The notification icon is made visible so
    ' the user still has a way back through the double-click handler below.
    Me.Hide()

    NotifyIcon1.Visible = True
  End Sub

  Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
    ' Show alone may leave the window behind others, so BringToFront follows it to restore the
    ' window in front.
    Show()
    BringToFront()
  End Sub

  Private Sub mnInd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndicatoare.Click
    openWindow("frmIndicatoare")
  End Sub
  Private Sub mnResurse_Click(sender As Object, e As EventArgs) Handles tsmiResurse.Click
    openWindow("frmResurse")
  End Sub

  Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    openWindow("frmChild")
  End Sub

  Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub

  Private Sub tsmiSuma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSuma.Click
    ' Each of the six function handlers checks its own item and clears the other five, so exactly
    ' one item stays checked. A new function item must be cleared in every handler, or two items
    ' could end up checked, and the If chain in afiseazaFunctieStatus would then pick whichever it
    ' tests first.
    tsmiSuma.Checked = True
    tsmiMedia.Checked = False
    tsmiMax.Checked = False
    tsmiMin.Checked = False
    tsmiCount.Checked = False
    tsmiNimic.Checked = False
    ' Refreshes the status panel straight away, using the active child and the item that is now
    ' checked.
    afiseazaFunctieStatus()

  End Sub

  Private Sub tsmiMedia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMedia.Click
    ' Same exclusive-check pattern, here selecting the mean.
    tsmiMedia.Checked = True
    tsmiSuma.Checked = False
    tsmiMax.Checked = False
    tsmiMin.Checked = False
    tsmiCount.Checked = False
    tsmiNimic.Checked = False
    afiseazaFunctieStatus()

  End Sub

  Private Sub tsmiMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMax.Click
    ' Same pattern, selecting the maximum.
    tsmiMax.Checked = True
    tsmiMedia.Checked = False
    tsmiSuma.Checked = False
    tsmiMin.Checked = False
    tsmiCount.Checked = False
    tsmiNimic.Checked = False
    afiseazaFunctieStatus()

  End Sub

  Private Sub tsmiMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMin.Click
    ' Same pattern, selecting the minimum.
    tsmiMin.Checked = True
    tsmiMedia.Checked = False
    tsmiMax.Checked = False
    tsmiSuma.Checked = False
    tsmiCount.Checked = False
    tsmiNimic.Checked = False
    afiseazaFunctieStatus()

  End Sub

  Private Sub tsmiCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCount.Click
    ' Same pattern, selecting the count, which is shown without number formatting.
    tsmiCount.Checked = True
    tsmiMedia.Checked = False
    tsmiMax.Checked = False
    tsmiSuma.Checked = False
    tsmiMin.Checked = False
    tsmiNimic.Checked = False
    afiseazaFunctieStatus()

  End Sub

  Private Sub tsmiNimic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNimic.Click
    ' Same pattern. Nimic shows only its label and computes nothing.
    tsmiCount.Checked = False
    tsmiMedia.Checked = False
    tsmiMax.Checked = False
    tsmiSuma.Checked = False
    tsmiMin.Checked = False
    tsmiNimic.Checked = True
    afiseazaFunctieStatus()

  End Sub

  ''' <summary>
  ''' One handler serves all eight date items. Each item's Tag holds its date, read through
  ''' getDateValue, and its Text is the label used in the confirmation prompt.
  ''' </summary>
  Private Sub tsmiDataRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDataRef1.Click, tsmiDataRef2.Click, tsmiDataRef3.Click, tsmiDataRef4.Click, tsmiDataRef5.Click, tsmiDataRef6.Click, tsmiDataRef7.Click, tsmiDataRef8.Click
    Dim tsmi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
    ' The database is touched only if the user answers Yes. Answering No leaves the checks and the
    ' status panel as they were.
    If MessageBox.Show("Doriti sa lucrati cu preturile din data " & tsmi.Text & "?" & vbNewLine & _
                       "Altfel spus, vreti ca devizele care le editati de acum incolo sa preia preturile de referinta de la data " & tsmi.Text, _
                       "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
      Dim cn As New Data.SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
      Dim sqlCmd As Data.SqlClient.SqlCommand
      Dim sqlTrans As Data.SqlClient.SqlTransaction
      cn.Open()
      ' The transaction is opened before the Try, so Rollback in the Catch always has an object to
      ' work on.
      sqlTrans = cn.BeginTransaction
      Try
        sqlCmd = cn.CreateCommand
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.CommandText = "scrieDataPrefixPretReferintaInVersiune"
        ' The stored procedure receives the chosen date as its only parameter, @Data, typed as
        ' DateTime.
        sqlCmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = GarneTo.Utilitare.Optim.getDateValue(tsmi.Tag)
        sqlCmd.Transaction = sqlTrans
        sqlCmd.ExecuteNonQuery()
        ' Clears all eight items and then checks the sender, so only the chosen date appears
        ' selected.
        tsmiDataRef1.Checked = False
        tsmiDataRef2.Checked = False
        tsmiDataRef3.Checked = False
        tsmiDataRef4.Checked = False
        tsmiDataRef5.Checked = False
        tsmiDataRef6.Checked = False
        tsmiDataRef7.Checked = False
        tsmiDataRef8.Checked = False
        DirectCast(sender, ToolStripMenuItem).Checked = True
        ' Shows the date as the current culture's abbreviated month name followed by the
        ' four-digit year, on the line after the label.
        stpPreturi.Text = "Data Referinta: " & vbNewLine & Format(GarneTo.Utilitare.Optim.getDateValue(tsmi.Tag), "MMM yyyy")
        ' Commit is the last step inside the Try. An exception anywhere before it, including in
        ' the UI updates above, sends control to the rollback.
        sqlTrans.Commit()

      Catch ex As Exception
        ' Undoes the procedure's writes and reports the exception text. The Finally block closes
        ' the connection on both the success and the failure path.
        sqlTrans.Rollback()
        MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Finally
        cn.Close()
      End Try

    End If
  End Sub

  ''' <summary>
  ''' Public so that other code can refresh the panel after the active child or its selection
  ''' changes. It exits when no child is open, leaving the previous text in place. For frmLista and
  ''' frmLista_2012 it calls their calculeaza* methods, and for frmInvestitii_2011 the *Selectie
  ''' variants. For frmIndicatoare it shows TextTotalLinii whatever function is checked, and for any
  ''' other child stpFunctie is left unchanged.
  ''' </summary>
  Public Sub afiseazaFunctieStatus()
    If ActiveMdiChild Is Nothing Then Exit Sub
    If TypeOf ActiveMdiChild Is frmLista Then
      Dim f As frmLista = DirectCast(ActiveMdiChild, frmLista)
      ' Decimal places come from the total-price format setting. With 2 and a culture using comma
      ' grouping, a sum of 1234.5 gives the format string "N2" and displays as 1,234.50.
      Dim decimaleColoane As Integer = GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal
      If tsmiSuma.Checked Then
        ' getDecimalValue turns the list's result into a Decimal before formatting, so the
        ' ToString("N"...) overload for Decimal is the one used.
        stpFunctie.Text = "Suma:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaSuma()).ToString("N" & decimaleColoane)
      ElseIf tsmiMax.Checked Then
        stpFunctie.Text = "Max:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMax).ToString("N" & decimaleColoane)
      ElseIf tsmiMin.Checked Then
        stpFunctie.Text = "Min:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMin).ToString("N" & decimaleColoane)
      ElseIf tsmiMedia.Checked Then
        stpFunctie.Text = "Media:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMedie).ToString("N" & decimaleColoane)
      ElseIf tsmiCount.Checked Then
        ' The count is concatenated as it is, with no decimal formatting.
        stpFunctie.Text = "Count:" & vbNewLine & f.calculeazaCount
      ElseIf tsmiNimic.Checked Then
        ' If no function item is checked, none of these branches runs and the panel keeps its old
        ' text.
        stpFunctie.Text = "Nimic:"
      End If
    ElseIf TypeOf ActiveMdiChild Is frmLista_2012 Then
      Dim f As frmLista_2012 = DirectCast(ActiveMdiChild, frmLista_2012)
      Dim decimaleColoane As Integer = GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal
      If tsmiSuma.Checked Then
        ' Same branch logic as frmLista. The two list forms expose methods with the same names.
        stpFunctie.Text = "Suma:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaSuma()).ToString("N" & decimaleColoane)
      ElseIf tsmiMax.Checked Then
        stpFunctie.Text = "Max:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMax).ToString("N" & decimaleColoane)
      ElseIf tsmiMin.Checked Then
        stpFunctie.Text = "Min:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMin).ToString("N" & decimaleColoane)
      ElseIf tsmiMedia.Checked Then
        stpFunctie.Text = "Media:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMedie).ToString("N" & decimaleColoane)
      ElseIf tsmiCount.Checked Then
        stpFunctie.Text = "Count:" & vbNewLine & f.calculeazaCount
      ElseIf tsmiNimic.Checked Then
        stpFunctie.Text = "Nimic:"
      End If
    ElseIf TypeOf (ActiveMdiChild) Is frmInvestitii_2011 Then
      Dim f As frmInvestitii_2011 = DirectCast(ActiveMdiChild, frmInvestitii_2011)
      Dim decimaleColoane As Integer = GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal
      If tsmiSuma.Checked Then
        ' The investment window aggregates only its current selection, through the *Selectie
        ' methods, and uses the same decimal setting.
        stpFunctie.Text = "Suma:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaSumaSelectie).ToString("N" & decimaleColoane)
      ElseIf tsmiMax.Checked Then
        stpFunctie.Text = "Max:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMaxSelectie).ToString("N" & decimaleColoane)
      ElseIf tsmiMin.Checked Then
        stpFunctie.Text = "Min:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMinSelectie).ToString("N" & decimaleColoane)
      ElseIf tsmiMedia.Checked Then
        stpFunctie.Text = "Media:" & vbNewLine & GarneTo.Utilitare.Optim.getDecimalValue(f.calculeazaMedieSelectie).ToString("N" & decimaleColoane)
      ElseIf tsmiCount.Checked Then
        stpFunctie.Text = "Count:" & vbNewLine & f.calculeazaCountSelectie
      ElseIf tsmiNimic.Checked Then
        stpFunctie.Text = "Nimic:"
      End If
    ElseIf TypeOf (ActiveMdiChild) Is frmIndicatoare Then
      Dim f As frmIndicatoare = DirectCast(ActiveMdiChild, frmIndicatoare)
      ' The indicator window supplies its own ready-made text, and the function menu is ignored
      ' for it.
      stpFunctie.Text = f.TextTotalLinii
    End If

  End Sub

  Private Sub tsmiLogOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLogOut.Click, IesireContToolStripMenuItem.Click
    ' Blanks the stored User and Parola values through the registry helper, so the restarted
    ' application does not reuse the previous login.
    GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "User") = String.Empty
    GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "Parola") = String.Empty

    ' Puts back the principal saved in Utilizatori.OriginalPrincipal before the session is torn
    ' down.
    SecurityPrincipal.RestaurarePrincipal(Utilizatori.OriginalPrincipal)
    ' Must run before InfoUser is set to Nothing on the next line, because it reads the user name
    ' from InfoUser("User").
    Utilizatori.setLogout(GarneTo.Utilitare.Optim.getStringValue(Utilizatori.InfoUser("User")), False)
    Utilizatori.InfoUser = Nothing
    ' Restarts the process, so every open window and all in-memory state are discarded.
    Application.Restart()
  End Sub

  Private Sub tsmiAdminConturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdminConturi.Click, AdministrareUtilizatoriToolStripMenuItem.Click
    ' Opens account administration modally. Both the toolbar item and the menu item lead here.
    Dim f As New frmAdminConturi
    f.ShowDialog()
  End Sub

#Region "Circuit PM"
  ' Permite pornirea formelor din modulul PM in interiorul principal. In acest mod raman
  ' functiona toate optiunile meniurilor si a barei de instrumente.
  ''' <summary>
  ''' Nothing until set. Every forwarding handler below tests for Nothing and silently ignores the
  ''' click in that case.
  ''' </summary>
  Public ReadOnly Property Principal() As GarneTo.ConstructPM.frmPrincipal
    Get
      Return princ
    End Get
  End Property
#End Region

#Region "Executii in frmPrincipal"
#Region "Evenimente bara instrumente"
  ''' <summary>
  ''' Each cpm_ handler passes the same sender and e to the handler of the same name on princ, so
  ''' the PM commands work from this window's toolbar and menus. Both the toolbar button and the
  ''' menu item for New are wired here. The target handlers on frmPrincipal must be callable from
  ''' this class.
  ''' </summary>
  Private Sub cpm_tlsbNou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbNou.Click, cpm_tmnuNou.Click
    If princ IsNot Nothing Then
      princ.tlsbNou_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbDeschide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbDeschide.Click, cpm_tmnuDeschide.Click
    If princ IsNot Nothing Then
      ' Open is the one command routed to a plain method, DeschidePM, instead of a click handler,
      ' so sender and e are not passed on.
      princ.DeschidePM()
    End If
  End Sub

  Private Sub cpm_tlsbSalvare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbSalvare.Click, cpm_tmnuSave.Click
    If princ IsNot Nothing Then
      ' Save from either the toolbar button or the menu item goes to the same handler on princ.
      princ.tlsbSalvare_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbListaResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbListaResurse.Click
    If princ IsNot Nothing Then
      ' The toolbar button and the menu item for the resource list go to two separate handlers on
      ' princ.
      princ.tlsbListaResurse_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tmnuListaResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuListaResursa.Click
    If princ IsNot Nothing Then
      princ.tmnuListaResursa_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tmnuGantt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuGantt.Click
    If princ IsNot Nothing Then
      ' The same split applies to Gantt: the menu item and the toolbar button call tmnuGantt_Click
      ' and tlsbGantt_Click respectively.
      princ.tmnuGantt_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbGantt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbGantt.Click
    If princ IsNot Nothing Then
      princ.tlsbGantt_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbGrafic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbGrafic.Click
    If princ IsNot Nothing Then
      princ.tlsbGrafic_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbImporta.Click
    If princ IsNot Nothing Then
      princ.tlsbImporta_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbZoomIn.Click
  End Sub

  Private Sub cpm_tsbZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbZoomOut.Click
  End Sub

  Private Sub cpm_tsbCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbCautare.Click
    If princ IsNot Nothing Then
      princ.tsbCautare_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbOutdent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbOutdent.Click
    If princ IsNot Nothing Then
      princ.tsbOutdent_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbIndent.Click
    If princ IsNot Nothing Then
      princ.tsbIndent_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbLink.Click
    If princ IsNot Nothing Then
      princ.tsbLink_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbUnlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbUnlink.Click
    If princ IsNot Nothing Then
      princ.tsbUnlink_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbSplit.Click
    If princ IsNot Nothing Then
      princ.tsbSplit_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbMail.Click
    If princ IsNot Nothing Then
      princ.tsbMail_Click(sender, e)
    End If
  End Sub

  ''' <summary>
  ''' Zoom is forwarded as separate press and release calls, so princ receives both halves of each
  ''' click on the zoom buttons.
  ''' </summary>
  Private Sub cpm_tsbZoomIn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cpm_tsbZoomIn.MouseDown
    If princ IsNot Nothing Then
      princ.tsbZoomIn_MouseDown(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbZoomIn_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cpm_tsbZoomIn.MouseUp
    If princ IsNot Nothing Then
      princ.tsbZoomIn_MouseUp(sender, e)
    End If
  End Sub

  ''' <summary>
  ''' The MouseDown and MouseUp pair for zoom out mirrors the zoom in pair above.
  ''' </summary>
  Private Sub cpm_tsbZoomOut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cpm_tsbZoomOut.MouseDown
    If princ IsNot Nothing Then
      princ.tsbZoomOut_MouseDown(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbZoomOut_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cpm_tsbZoomOut.MouseUp
    If princ IsNot Nothing Then
      princ.tsbZoomOut_MouseUp(sender, e)
    End If
  End Sub

  Private Sub cpm_tscbGrupare_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tscbGrupare.SelectedIndexChanged
    If princ IsNot Nothing Then
      ' Forwarded on every selection change, including changes made by code that sets
      ' SelectedIndex.
      princ.tscbGrupare_SelectedIndexChanged(sender, e)
    End If
  End Sub

  Private Sub cpm_tscbFiltrare_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tscbFiltrare.SelectedIndexChanged
    If princ IsNot Nothing Then
      princ.tscbFiltrare_SelectedIndexChanged(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbSalvRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsbSalvRef.Click, cpm_tsmiSalvPR.Click
    If princ IsNot Nothing Then
      ' Both the toolbar button and the menu item for saving a reference go to
      ' tlsbSalveazaReferinta_Click, whose name differs from this handler's.
      princ.tlsbSalveazaReferinta_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbListaRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbListaRef.Click
    If princ IsNot Nothing Then
      princ.tlsbListaReferinte_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbAdRes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbAdRes.Click
    If princ IsNot Nothing Then
      princ.tlsbAdRes_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbModRes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbModRes.Click
    If princ IsNot Nothing Then
      princ.tlsbModRes_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbStRes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbStRes.Click
    If princ IsNot Nothing Then
      princ.tlsbStRes_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tscbGrup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tscbGrup.SelectedIndexChanged
    If princ IsNot Nothing Then
      ' This combo box is forwarded separately from cpm_tscbGrupare and goes to a different
      ' handler on princ.
      princ.tscbGrup_SelectedIndexChanged(sender, e)
    End If
  End Sub

  Private Sub cpm_tltbCaut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tltbCaut.TextChanged
    If princ IsNot Nothing Then
      ' Fires on every change to the search text, so princ is called once for each edit, not once
      ' per completed search.
      princ.tltbCaut_TextChanged(sender, e)
    End If
  End Sub

  Private Sub cpm_tlsbComasare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tlsbComasare.Click
    If princ IsNot Nothing Then
      princ.tlsbComasare_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbComAuto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsbComAuto.Click
    If princ IsNot Nothing Then
      princ.tsbComAuto_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsbComManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsbComManual.Click
    If princ IsNot Nothing Then
      princ.tsbComManual_Click(sender, e)
    End If
  End Sub

#End Region

#Region "Evenimentele meniurilor"
  Private Sub cpm_tmnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tmnuClose.Click
    If princ IsNot Nothing Then
      ' The menu forwarders below follow the same rule: nothing happens while princ is Nothing.
      princ.tmnuClose_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsmiRecover_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiRecover.Click
    If princ IsNot Nothing Then
      princ.tsmiRecover_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tsmiMPP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiMPP.Click
    If princ IsNot Nothing Then
      princ.tsmiMPP_Click(sender, e)
    End If
  End Sub

  Private Sub cpm_tmnuImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuImport.Click
    If princ IsNot Nothing Then
      princ.tmnuImport_Click(sender, e)
    End If
  End Sub

  Private Sub tsmiExportMSPM_Click(sender As Object, e As EventArgs) Handles tsmiExportMSPM.Click
    ' Forwards to tsmiExportInMSPM_Click, whose name differs from this handler's, so renaming
    ' either side must keep the two in step.
    If princ IsNot Nothing Then
      princ.tsmiExportInMSPM_Click(sender, e)
    End If
  End Sub

#End Region
#End Region

End Class
