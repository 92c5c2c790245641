' Handles closing the estimate editor: the user may first delete unused generic articles, then
' save or discard changes. The form then records the chosen paste mode, closes its helper windows,
' clears a clipboard copied from this estimate, and leaves the instance list. StergEditat runs on
' every path that lets the close go ahead. When the editor worked on a copy, it archives the edit
' lock and deletes the working copy, and it trims old history copies through
' stergereEfectivaDeviz. Any Cancel sets e.Cancel and returns before the later steps, so the form
' and its instance entry stay.
Option Compare Text

Imports System.Data.SqlClient
Imports Garneto.ClipboardValues

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    Private Sub frmDeviz_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closes the list window attached to this editor, if one is open.
        Dim ob As frmLista_2012 = frmLista_2012.getInstanceIfExistsEditorDeviz(Me)

        If Not IsNothing(ob) Then
            ob.Close()
        End If


        ' Matches generic rows (Sursa='G') whose Simbol, DenumireAlternativa and UM are null or
        ' empty and whose cntDB is null or zero; the same filter is reused below to pick the rows
        ' to delete.
        Dim filter As String = "Sursa='G' AND (Simbol IS NULL OR Simbol='') AND (DenumireAlternativa IS NULL OR DenumireAlternativa='') AND (UM IS NULL OR UM='') AND (cntDB IS NULL OR cntDB=0)"

        Dim cntArticoleGenericeNefolosite = Me._dtCorpDeviz.Select(filter).Length

        ' A decont never gets this prompt; only antemasuratoare and deviz editors are asked.
        If cntArticoleGenericeNefolosite > 0 AndAlso (Me._tipEditor = enum_TipEditor.Antemasuratoare Or tipEditor = enum_TipEditor.Deviz) Then
            Dim noValue As Boolean = False
            Dim noValueCu As DialogResult = DialogResult.Cancel

            ' Maps the saved preference to the dialog's "don't ask again" state and preset answer:
            ' Da skips asking and answers Yes, DaMaiIntreaba asks with Yes preset, Nu skips asking
            ' and answers No.
            Select Case SetariFormatare.StergereArticoleGenericeDinDeviz
                Case SetariFormatare.tip_StergereArticoleGenericeDinDeviz.Da : noValue = True : noValueCu = DialogResult.Yes
                Case SetariFormatare.tip_StergereArticoleGenericeDinDeviz.DaMaiIntreaba : noValue = False : noValueCu = DialogResult.Yes
                Case SetariFormatare.tip_StergereArticoleGenericeDinDeviz.Nu : noValue = True : noValueCu = DialogResult.No
            End Select

            GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(noValue, noValueCu, "Nu ma mai intreba", "In acest deviz aveti " & cntArticoleGenericeNefolosite & " articole generice nefolosite." & vbNewLine & _
                                                                                                       "Acestea apar in rapoarte ca si linii goale. " & vbNewLine & vbNewLine & _
                                                                                                       "Doriti stergerea acestora din deviz?", _
                                                                                                       "Articole generice nefolosite", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            ' noValueCu holds the user's answer after the dialog: Yes deletes, No keeps the rows,
            ' Cancel aborts the close.
            Select Case noValueCu
                Case Windows.Forms.DialogResult.Yes
                    ' The connection is passed as created; opening and closing it is left to
                    ' utilDB.executeNonQuery.
                    Dim cn As New SqlConnection(Me._EdDevizDataBaseConnectionString)

                    Dim sql As String

                    ' For each matching row, both link tables are cleared for that codDeviz,
                    ' position and resource group before the GrupResursa row itself is deleted.
                    For Each corpDev As dsDeviz.corpDevizRow In Me._dtCorpDeviz.Select(filter)
                        Dim r

                        sql = "DELETE FROM Link_Deviz_GrupResursa WHERE codDeviz=" & corpDev.codDeviz & " AND PozitieInDeviz=" & corpDev.Poz_0 & " AND codGrupResursa=" & corpDev.Item("codGrupResursa").ToString
                        r = utilDB.executeNonQuery(sql, cn)

                        sql = "DELETE FROM Link_GrupResursa_Resursa WHERE codDeviz=" & corpDev.codDeviz & " AND PozitieInDeviz=" & corpDev.Poz_0 & " AND codGrupResursa=" & corpDev.Item("codGrupResursa").ToString
                        r = utilDB.executeNonQuery(sql, cn)

                        sql = "DELETE FROM GrupResursa WHERE codDeviz=" & corpDev.codDeviz & " AND PozitieInDeviz=" & corpDev.Poz_0 & " AND codGrupResursa=" & corpDev.Item("codGrupResursa").ToString
                        r = utilDB.executeNonQuery(sql, cn)
                    Next
                    ' After the database deletes, an undo point is added and the grid is reloaded.
                    ' SetSaveRequired then makes the save prompt below appear.
                    addUndoPoint("Stergere articole generice neutilizate")

                    Me.fillCorpDeviz(False, "")

                    Me.SetSaveRequired = True

                    ' noValue true means "don't ask again" was ticked. The registry settings are
                    ' reloaded first, so only this option changes when they are written back.
                    If noValue Then
                        Global.GarneTo.Utilitare.SetariFormatare.IncarcaSetariFormatareDinRegistri()
                        Global.GarneTo.Utilitare.SetariFormatare.StergereArticoleGenericeDinDeviz = SetariFormatare.tip_StergereArticoleGenericeDinDeviz.Da
                        Global.GarneTo.Utilitare.SetariFormatare.SalveazaSetariFormatareInRegistri()
                    End If

                Case Windows.Forms.DialogResult.No
                    If noValue Then
                        Global.GarneTo.Utilitare.SetariFormatare.IncarcaSetariFormatareDinRegistri()
                        Global.GarneTo.Utilitare.SetariFormatare.StergereArticoleGenericeDinDeviz = SetariFormatare.tip_StergereArticoleGenericeDinDeviz.Nu
                        Global.GarneTo.Utilitare.SetariFormatare.SalveazaSetariFormatareInRegistri()
                    End If
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                    Return
            End Select
        End If
        ' Asks about saving only when there are pending changes and editing is permitted for this
        ' editor type.
        If Me.GetSaveRequired AndAlso PermitEditareDeviz(Me.tipEditor) Then
            Dim tipe As String = ""
            ' tipe is the noun used in the messages. A feminine noun ending in "a" switches the
            ' agreement endings, e.g. "antemasuratoarea" gives "salvata … deschisa … sa o lasam
            ' deschisa", while "devizul" gives "salvat … deschis … sa il lasam deschis".
            Select Case _tipEditor
                Case enum_TipEditor.Antemasuratoare
                    tipe = "antemasuratoarea"
                Case enum_TipEditor.Deviz
                    tipe = "devizul"
                Case enum_TipEditor.Decont
                    tipe = "decontul"
            End Select

            ' When SaveEnabled is false, the document is open read-only, so the user can only keep
            ' the form open to save a copy, or discard.
            If Me.SaveEnabled Then
                Select Case MessageBox.Show("Salvati " & tipe & "?", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    Case Windows.Forms.DialogResult.Yes
                        ' Saves first, then removes the editing copy and its lock.
                        Salvare()
                        Me.StergEditat()
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                        Return
                    Case Windows.Forms.DialogResult.No
                        Me.StergEditat()
                End Select
            Else
                ' A read-only decont is discarded without asking.
                If Me._tipEditor <> enum_TipEditor.Decont Then
                    If MessageBox.Show(MajusculaInitiala(tipe) & " nu poate fi salvat" & IIF(tipe.EndsWith("a"), "a", "") & " deoarece este deschis" & IIF(tipe.EndsWith("a"), "a", "") & " doar in citire. Doriti sa " & IIF(tipe.EndsWith("a"), "o", "il") & " lasam deschis" & IIF(tipe.EndsWith("a"), "a", "") & " pentru a salva o copie?", _
                                       "Atentie", _
                                       MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        ' Returns at once, so the steps after the save block do not run.
                        e.Cancel = True
                        Return
                    Else
                        Me.StergEditat()
                    End If
                Else
                    Me.StergEditat()
                End If
            End If


        Else
            ' With no pending changes, the editing copy is still cleaned up.
            Me.StergEditat()


        End If
        ' Stores the paste mode in the registry. The checks are exclusive, so only the first
        ' checked option is written.
        If Me.tsmiPasteDeasupraPozitiei.Checked Then
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Optiune Paste") = "Deasupra"
        ElseIf Me.tsmiPasteUltimaPozitie.Checked Then
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Optiune Paste") = "UltimaPozitie"
            Me.cmsDeviz.Close()
        ElseIf Me.tsmiPasteSubPozitie.Checked Then
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Optiune Paste") = "SubPozitie"
            Me.cmsDeviz.Close()
        ElseIf Me.tsmiPasteInlocuire.Checked Then
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Optiune Paste") = "Inlocuire"
        End If

        ' Closes the resource-adding window tied to this editor's code, if it exists.
        If frmAddArtNew.IsInstanced(Me.tipAdaugareResursa, Me._cod, False) Then
            frmAddArtNew.getInstance(Me.tipAdaugareResursa, Me._cod, False, False).Close()
        End If

        ' The first clipboard item decides the source. The clipboard is emptied only when the
        ' items were copied from this same estimate, because they would point at data being
        ' closed; the Activated handler is rerun afterwards.
        Dim cbp As ClipboardComponents = ClipboardComponents.getClipboard
        If cbp.items.Count > 0 Then
            Dim cn As New SqlConnection(Me._EdDevizDataBaseConnectionString)
            Select Case cbp.SursaCopiere
                Case ConstanteClipboardValues.SursaResursaCopiata.Deviz
                    Dim codDevizCopiat = DirectCast(cbp.Item(0), ArticolDevizClipboardItem).codDeviz

                    If Me._codDeviz = codDevizCopiat Then
                        cbp.clearClipboard()
                        clsCopyPaste.disableAllPaste()
                        frmDeviz_Activated(New Object, New System.EventArgs)
                    End If
            End Select


        End If


        ' The form leaves the instance list only when the close goes ahead; every cancel path
        ' returns before this.
        _mInstances.Remove(Me)
    End Sub

    ''' <summary>
    ''' Both estimate types use SalvareCaDeviz; for a decont nothing happens.
    ''' </summary>
    Public Sub SalvareCa()
        Select Case Me._tipEditor
            Case enum_TipEditor.Antemasuratoare
                Me.SalvareCaDeviz()
            Case enum_TipEditor.Deviz
                Me.SalvareCaDeviz()
            Case enum_TipEditor.Decont
        End Select
    End Sub

    Private Sub mnuSalvareDeviz_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Salvare()
    End Sub

    ''' <summary>
    ''' Runs only when the editor holds a copy (the code differs from its source code); otherwise
    ''' nothing is touched. For estimates it moves the lock row to history and trims the history;
    ''' for a decont it deletes the copy.
    ''' </summary>
    Private Sub StergEditat()


        Dim cn As New SqlConnection(Me._EdDevizDataBaseConnectionString)


        Dim cmd As String = ""
        Dim da As SqlDataAdapter
        Dim cmmEDNew As SqlCommand
        Dim dt As DataTable
        Dim r As Integer

        Select Case Me._tipEditor
            Case enum_TipEditor.Antemasuratoare, enum_TipEditor.Deviz
                If Me._codDeviz <> Me._codDevizSursa Then

                    ' Any earlier history row for this copy is removed first, so the insert below
                    ' does not add a second one.
                    cmd = "DELETE FROM IstoricEditariDevize WHERE codDevizEditare=" & Me._codDeviz
                    r = utilDB.executeNonQuery(cmd, cn)

                    ' Copies the lock row into history, with getdate() as its closing time.
                    cmd = "   INSERT INTO IstoricEditariDevize " & vbNewLine & _
                    "       (codDeviz, codDevizEditare, dataBlocare, dataInchidere, numeCalculator, numeUtilizator)" & vbNewLine & _
                    "   SELECT codDeviz, codDevizEditare, dataBlocare, getdate(), numeCalculator, numeUtilizator " & vbNewLine & _
                    "   FROM EditariDevize" & vbNewLine & _
                    "   WHERE codDevizEditare=" & Me._codDeviz

                    r = utilDB.executeNonQuery(cmd, cn)


                    cmd = "DELETE FROM EditariDevize WHERE codDevizEditare=" & Me._codDeviz
                    r = utilDB.executeNonQuery(cmd, cn)



                    ' Loads every history row for the source estimate, to count how many copies
                    ' are kept.
                    cmd = "   SELECT * " & vbNewLine & _
                    "   FROM IstoricEditariDevize" & vbNewLine & _
                    "   WHERE codDeviz=" & Me._codDevizSursa

                    da = New SqlDataAdapter(cmd, Me._EdDevizDataBaseConnectionString)
                    dt = New DataTable

                    da.Fill(dt)

                    cmmEDNew = New SqlCommand("", cn)
                    cmmEDNew.CommandTimeout = cn.ConnectionTimeout

                    ' A value of zero or less turns trimming off. Otherwise the limit is the
                    ' setting plus one, because the current edit row is kept. Each pass deletes
                    ' the copy in the first row sorted by dataInchidere and re-reads the table
                    ' before checking the count again.
                    If Global.GarneTo.Utilitare.SetariFormatare.NrCopiiDevizPastrateInIstoric > 0 Then
                        While dt.Select.Length > Global.GarneTo.Utilitare.SetariFormatare.NrCopiiDevizPastrateInIstoric + 1
                            ' deoarece cel curent existent nu-l stergem chiar daca DataInchidere=Nothing
                            Dim rowEd As DataRow = dt.Select("", "dataInchidere ASC")(0)
                            Dim ed As Long = getLongValue(rowEd("codDevizEditare"))
                            ' stergereEfectivaDeviz runs its commands through cmmEDNew, so the
                            ' connection is opened here and closed in Finally, even if a delete
                            ' throws.
                            cn.Open()
                            Try
                                stergereEfectivaDeviz(ed, cmmEDNew)
                            Finally
                                cn.Close()
                            End Try
                            dt.Clear()
                            da.Fill(dt)
                        End While
                    End If

                End If
            Case enum_TipEditor.Decont
                If Me._codDecont <> Me._codDecontSursa Then

                    ' Child rows are deleted first. Structura is deleted before Decont because its
                    ' subquery reads codStructura from the Decont row.
                    cmd = "DELETE FROM ResursaDecont WHERE codDecont=" & Me._codDecont & vbNewLine
                    r = utilDB.executeNonQuery(cmd, cn)

                    cmd = "DELETE FROM GrupResursaDecont WHERE codDecont=" & Me._codDecont & vbNewLine
                    r = utilDB.executeNonQuery(cmd, cn)

                    cmd = "DELETE FROM Structura WHERE codStructura=(SELECT codStructura FROM Decont WHERE codDecont=" & Me._codDecont & ")" & vbNewLine
                    r = utilDB.executeNonQuery(cmd, cn)

                    cmd = "DELETE FROM Decont WHERE codDecont=" & Me._codDecont
                    r = utilDB.executeNonQuery(cmd, cn)
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Deletes an estimate completely: link tables, group parents, resources and groups first, then
    ''' Structura and Deviz last, because the Structura subquery reads Deviz.codStructura. cmm must
    ''' already have an open connection, as StergEditat provides.
    ''' </summary>
    Public Shared Sub stergereEfectivaDeviz(ByVal codDeviz As Long, ByVal cmm As SqlCommand)
        Dim cmd As String = "DELETE FROM Link_GrupResursa_Resursa WHERE codDeviz=" & codDeviz
        Dim r As Integer = utilDB.executeNonQuery(cmd, cmm)

        cmd = "DELETE FROM GrupResursaParinti WHERE codDeviz=" & codDeviz
        r = utilDB.executeNonQuery(cmd, cmm)

        cmd = "DELETE FROM Link_Deviz_GrupResursa WHERE codDeviz=" & codDeviz

        r = utilDB.executeNonQuery(cmd, cmm)


        cmd = "DELETE FROM Resursa WHERE codDeviz=" & codDeviz

        r = utilDB.executeNonQuery(cmd, cmm)

        cmd = "DELETE FROM GrupResursa WHERE codDeviz=" & codDeviz
        r = utilDB.executeNonQuery(cmd, cmm)

        cmd = "DELETE FROM Structura WHERE codStructura=(SELECT codStructura FROM Deviz WHERE codDeviz=" & codDeviz & ")"
        r = utilDB.executeNonQuery(cmd, cmm)

        cmd = "DELETE FROM Deviz WHERE codDeviz=" & codDeviz
        r = utilDB.executeNonQuery(cmd, cmm)

    End Sub

End Class
