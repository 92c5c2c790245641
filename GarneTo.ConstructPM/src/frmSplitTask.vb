' Splits one activity into two parts whose durations add up to the original. The constructor
' proposes names, halves the duration and sizes two bar labels in proportion to the parts, and the
' two up-down handlers keep the parts summing to the total. On OK, the original loses all its
' precedence links and is shrunk and rescheduled as the first part. A new activity is inserted
' right after it in the same object, with its share of the quantity and resources, and then the
' owning activities form is refreshed.
Imports System.ComponentModel
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets
Public Class frmSplitTask
    Private a As Activitate
    Private frm As frmActivitati
    Public Sub New(ByVal act As Activitate, ByRef frm As frmActivitati)

        a = act
        Me.frm = frm
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtDenumireActivitate.Text = a.Denumire

        ' Names already containing '#' only get a digit appended, so "X#1" becomes "X#11" and
        ' "X#12".
        If Not a.Denumire.Contains("#") Then
            tbA1.Text = a.Denumire + "#1"
            tbA2.Text = a.Denumire + "#2"
        Else
            tbA1.Text = a.Denumire + "1"
            tbA2.Text = a.Denumire + "2"
        End If

        nudA1.Maximum = a.Durata
        nudA2.Maximum = a.Durata

        ' An odd duration gives the extra day to the second part, e.g. 7 becomes 3 and 4.
        If a.Durata Mod 2 = 0 Then
            nudA1.Value = a.Durata / 2
            nudA2.Value = a.Durata / 2

        Else
            nudA1.Value = a.Durata \ 2
            nudA2.Value = (a.Durata \ 2) + 1
        End If

        ' Bar widths follow the day split, e.g. lgA width 300 with 3 of 7 days gives 900/7 ≈
        ' 128.57, rounded to 129, leaving 171 for lgA2, which is placed one pixel to the right of
        ' lgA1.
        lgA1.Width = CType((lgA.Width * nudA1.Value) / a.Durata, Integer)

        lgA2.Width = lgA.Width - lgA1.Width
        lgA2.Location = New Point(lgA1.Location.X + lgA1.Width + 1, lgA1.Location.Y)

        lgA.Text = "Activitatea de baza: Durata-> " & a.Durata & " zile"
        lgA1.Text = nudA1.Value.ToString & " zile"
        lgA2.Text = nudA2.Value.ToString & " zile"

    End Sub

    Private Sub nudA1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudA1.ValueChanged
        ' Setting nudA2 raises its handler, which writes back the value nudA1 already holds, so
        ' the pair settles. A value leaving no days for the other part is pulled back to one day
        ' less than the total.
        If a.Durata - nudA1.Value > 0 Then
            nudA2.Value = a.Durata - nudA1.Value
            lgA1.Width = CType((lgA.Width * nudA1.Value) / a.Durata, Integer)

            lgA2.Width = lgA.Width - lgA1.Width
            lgA2.Location = New Point(lgA1.Location.X + lgA1.Width + 1, lgA1.Location.Y)

            lgA1.Text = nudA1.Value.ToString & " zile"
            lgA2.Text = nudA2.Value.ToString & " zile"
        Else
            nudA1.Value = nudA1.Maximum - 1

        End If
    End Sub

    Private Sub nudA2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudA2.ValueChanged
        If a.Durata - nudA2.Value > 0 Then
            nudA1.Value = a.Durata - nudA2.Value
            lgA1.Width = CType((lgA.Width * nudA1.Value) / a.Durata, Integer)

            lgA2.Width = lgA.Width - lgA1.Width
            lgA2.Location = New Point(lgA1.Location.X + lgA1.Width + 1, lgA1.Location.Y)

            lgA1.Text = nudA1.Value.ToString & " zile"
            lgA2.Text = nudA2.Value.ToString & " zile"
        Else
            nudA2.Value = nudA2.Maximum - 1

        End If

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Maximum still equals the original Durata, so these are percentage shares, e.g. 3 of 7
        ' days gives about 42.857.
        Dim a1 As Decimal = (nudA1.Value * 100) / nudA1.Maximum
        Dim a2 As Decimal = (nudA2.Value * 100) / nudA2.Maximum

        Dim anterioara As Boolean

        ' "DI" means forward scheduling: the first part keeps its start and its end is recomputed.
        ' Otherwise it keeps its end and its start is recomputed.
        If frm.PmDataSet.Proiect(0)("tinContDIDS").Equals("DI") Then
            anterioara = True
        Else
            anterioara = False
        End If


        ' Every link where the activity is predecessor or successor is removed, so neither part
        ' inherits any precedence.
        For Each r As pmDataSet.PrecedentaRow In CType(CType(frm.PmDataSet.Precedenta.Select("idPredecesor = " & a.IDActivitate.ToString), DataRow()), System.Data.DataRow())
            CType(frm.PmDataSet.Precedenta, pmDataSet.PrecedentaDataTable).Rows.Remove(r)
        Next

        For Each r As pmDataSet.PrecedentaRow In CType(CType(frm.PmDataSet.Precedenta.Select("idActivitate = " & a.IDActivitate.ToString), DataRow()), System.Data.DataRow())
            CType(frm.PmDataSet.Precedenta, pmDataSet.PrecedentaDataTable).Rows.Remove(r)
        Next

        ' The original quantity is kept here because a.Cantitate is overwritten below and both
        ' shares are computed from it.
        Dim totalCant As Decimal = a.Cantitate

        a.Denumire = tbA1.Text.Trim
        a.Durata = nudA1.Value
        a.DurataOre = a.Durata * frm.PmDataSet.Proiect(0).numarOreStandard
        a.Cantitate = (totalCant * a1) / 100

        If anterioara Then
            a.DataSfarsit = a.SetareDataSfarsit(a.DataInceput,
                        a.Durata * frm.PmDataSet.Proiect(0).numarOreStandard, "+", False)
            a.Salvare(False)
        Else
            a.DataInceput = a.SetareDataSfarsit(a.DataSfarsit,
                        a.Durata * frm.PmDataSet.Proiect(0).numarOreStandard, "-", False)
            a.SalvareInvers(False)
        End If

        ' Later siblings in the same object are shifted down one position to free IndexInParent +
        ' 1 for the new part.
        For Each r As pmDataSet.ActivitateRow In frm.PmDataSet.Activitate.Select("idSalvare=" & 99 & " AND indexInParent > " & _
             a.IndexInParent.ToString & " AND codObiect = " & a.CodObiect.ToString)
            r.indexInParent += 1

        Next
        Dim a2t As Activitate
        a2t = Activitate.NewActivitate(True, frm.PmDataSet.Activitate)
        a2t.Denumire = tbA2.Text.Trim
        a2t.Durata = nudA2.Value
        a2t.DurataOre = a2t.Durata * frm.PmDataSet.Proiect(0).numarOreStandard
        a2t.CodWindoc = Activitate.GetCodWindocDS(frm.PmDataSet.Activitate)
        a2t.IndexInParent = a.IndexInParent + 1
        a2t.CodObiect = a.CodObiect
        a2t.Cantitate = (totalCant * a2) / 100
        a2t.UM = a.UM

        ' Each resource is attached to the new part with its full quantity, and the inner loop
        ' copies the descriptive fields onto that new entry.
        For Each actRes As ActivitateResursa In a.Resurse
            a2t.Resurse.Ataseaza(actRes.IDResursa, actRes.Cantitate)
            For Each act2Res As ActivitateResursa In a2t.Resurse
                If act2Res.IDResursa = actRes.IDResursa Then
                    act2Res.Denumire = actRes.Denumire
                    act2Res.TipResursa = actRes.TipResursa
                    act2Res.Pret = actRes.Pret
                    act2Res.UM = actRes.UM
                    act2Res.CodRes = actRes.CodRes
                    Exit For
                End If
            Next
        Next

        ' This scaling must come after the copy above; scaling first would make the second part
        ' start from reduced amounts.
        For Each actRes As ActivitateResursa In a.Resurse
            actRes.Cantitate = (actRes.Cantitate * a1) / 100
        Next

        ' The first part is saved again so its scaled resource quantities are stored.
        If anterioara Then
            a.Salvare(False)
        Else
            a.SalvareInvers(False)
        End If

        For Each actRes As ActivitateResursa In a2t.Resurse
            actRes.Cantitate = (actRes.Cantitate * a2) / 100
        Next

        ' In forward mode the second part starts on the next working day after the first part
        ' ends. In backward mode it ends on the working day before the first part starts.
        If anterioara Then
            a2t.DataInceput = a2t.UrmatoareaZiLucratoare(a.DataSfarsit)
            a2t.Durata = nudA2.Value
            a2t.DurataOre = a2t.Durata * frm.PmDataSet.Proiect(0).numarOreStandard
            a2t.DataSfarsit = a2t.SetareDataSfarsit(a2t.DataInceput,
                        a2t.Durata * frm.PmDataSet.Proiect(0).numarOreStandard, "+", False)
            a2t.Salvare(False)

        Else
            a2t.DataSfarsit = a2t.AnterioaraZiLucratoare(a.DataInceput)
            a2t.Durata = nudA2.Value
            a2t.DurataOre = a2t.Durata * frm.PmDataSet.Proiect(0).numarOreStandard
            a2t.DataInceput = a2t.SetareDataSfarsit(a2t.DataSfarsit,
                        a2t.Durata * frm.PmDataSet.Proiect(0).numarOreStandard, "-", False)
            a2t.SalvareInvers(False)

        End If


        ' Object totals are recalculated only for a nonzero CodObiect, while the symbol, filter
        ' and critical path are refreshed in every case.
        If a.CodObiect <> 0 Then frm.RecalculeazaDateObiecte1(a.CodObiect)
        frm.RefaceSimbol(a.CodObiect)
        frm.Filtrare(a.CodObiect, frm._filtrare)
        frm.AfiseazaDrumCritic(True)

        ' The main form's critical-path menu check is inverted.
        With frmPrincipal.getUniqueInstance
            .cpm_AfiseazaDrumCriticToolStripMenuItem.Checked = Not _
                 .cpm_AfiseazaDrumCriticToolStripMenuItem.Checked

        End With

        Me.Close()

    End Sub
End Class
