' Builds a grid that pairs the local structure under _codStructura with the imported investments,
' objects and estimates in DsStructImport, and adds payment-situation rows that can be imported.
' incarcaGridInvestitieContractata_SitPlataDoclib fills SituatiiPlataDoclib, and it must run
' before either validation function, since both read only that table. It matches rows by exact
' name, and each match sets AreCorespondent on the imported row. Imported objects and estimates
' that found no local counterpart are then appended as new rows. The other methods check that an
' import target exists, check for settlements already recorded on the chosen date, colour the
' grid, filter the imported file, and locate column offsets in a materials file header.
Option Compare Text

Imports DevizeDLL.Utilitare
Imports System.Data.SqlClient
Imports System.Drawing.Font
Imports DevizeDLL.FormatareControale

Imports DevizeDLL
Imports GarneTo.Utilitare
Imports System.Data.OleDb
Imports GarneTo.Utilitare.UtilInv

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start and length pairs for the columns of a materials text file. They are set only by
    ''' procesareHeaderFisierMateriale and stay Nothing when no header row is found.
    ''' </summary>
    Dim _indexFisMat, _simbolFisMat, _denumireFisMat, _consumFisMat, _puFisMat, _greutateFisMat As PozitieElement


    ''' <summary>
    ''' Shows every local node from level 100 to 1001 on the left and its imported counterpart on
    ''' the right. Under each matched estimate it adds a payment-situation row, then appends the
    ''' imported objects and estimates that have no local match.
    ''' </summary>
    Private Sub incarcaGridInvestitieContractata_SitPlataDoclib()
        Dim dad As SqlDataAdapter
        Dim cn As SqlConnection
        Dim codDeviz As Long
        Dim sql As String
        Dim dataView As DataView

        Dim areSitPlata As Boolean

        Dim rSit As dsStructuraImportDocLib.SituatiiPlataDoclibRow

        Dim sqlInvestitii As String = getSQLSFillInvestitii(False, True, enum_TipFereastraInvestitii.InvestitiiContractateDV00, False, False, "", False, False)

        ' Builds a comma-separated code list for the IN clause, with the root code prepended so
        ' the root itself is included. For example, root 5 with substructure codes "7, 9" gives
        ' "5, 7, 9".
        sql = getCoduriSubStructuri(_codStructura.ToString, False, True, "Structura.Nivel>=" & 100 & " AND Structura.Nivel<=" & 1001)
        sql = _codStructura.ToString & ", " & sql

        cn = New SqlConnection(utilDB.dataBaseConnectionString)
        dad = New SqlDataAdapter("", cn)
        ' Cleared first so that repeated calls do not append query rows to earlier results.
        _dtStructuraDecontare.Clear()
        dad.SelectCommand.CommandText = _
            "   SELECT * " & vbCrLf & _
            "   FROM (" & sqlInvestitii & ") AS InvContractata " & vbCrLf & _
            "   WHERE codNod IN(" & sql & ")"
        dad.Fill(_dtStructuraDecontare)

        areSitPlata = False
        codDeviz = -1
        ' Both flags are reset for each row, so only a matched estimate row triggers the extra
        ' payment row below.
        For Each r As DataRow In _dtStructuraDecontare.Rows
            areSitPlata = False
            codDeviz = -1
            rSit = Me.DsStructImport.SituatiiPlataDoclib.NewSituatiiPlataDoclibRow
            rSit("codParinteISDP") = r("codParinte")
            rSit("codStructuraISDP") = r("codNod")
            rSit("PozitieISDP") = r("Pozitie")
            rSit("Culoare") = r("CuloareFont")
            rSit("NivelISDP") = r("Nivel")
            'AC.018 inceput
            If CInt(r("Nivel")) = 100 Then
                If Me.DsStructImport.Investitii.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "'").Length = 1 Then
                    rSit("DenumireDoclib") = r("Denumire")
                    rSit("codParinteDoclib") = 0
                    rSit("codStructuraDoclib") = Me.DsStructImport.Investitii.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "'")(0)("codInvestitie")
                    ' Marking the imported row keeps it out of the "not matched" block after the
                    ' loop.
                    Me.DsStructImport.Investitii.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "'")(0)("AreCorespondent") = True
                End If
            ElseIf CInt(r("Nivel")) > 100 AndAlso CInt(r("Nivel")) < 1001 Then

                ' Levels strictly between 100 and 1001 are treated as objects and matched the same
                ' way, with a 4-space indent.
                If Me.DsStructImport.Obiecte.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "'").Length = 1 Then
                    rSit("DenumireDoclib") = "    " & r("Denumire").ToString
                    rSit("codParinteDoclib") = 0
                    rSit("codStructuraDoclib") = Me.DsStructImport.Obiecte.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "'")(0)("codObiect")
                    Me.DsStructImport.Obiecte.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "'")(0)("AreCorespondent") = True
                End If
            ElseIf CInt(r("Nivel")) = enum_NivelStructuri.Deviz Then
                ' An estimate's imported object is read from the mapping row already added for its
                ' parent node. This works only if the query returns the parent before its
                ' children. When the parent is unmatched, codObiect stays -1, and only imported
                ' estimates with codObiect -1 can match.
                Dim codObiect As Long
                codObiect = -1
                If Me.DsStructImport.SituatiiPlataDoclib.Select("NivelISDP>" & 100 & " AND NivelISDP<" & 1001 & " AND codStructuraISDP=" & r("codParinte").ToString).Length > 0 Then
                    codObiect = Optim.getLongValue(Me.DsStructImport.SituatiiPlataDoclib.Select("NivelISDP>" & 100 & " AND NivelISDP<" & 1001 & " AND codStructuraISDP=" & r("codParinte").ToString)(0)("codStructuraDoclib"), -1)
                End If
                If Me.DsStructImport.Devize.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "' AND codObiect=" & codObiect).Length = 1 Then
                    rSit("DenumireDoclib") = "        " & r("Denumire").ToString
                    rSit("codParinteDoclib") = codObiect
                    rSit("codStructuraDoclib") = Me.DsStructImport.Devize.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "' AND codObiect=" & codObiect)(0)("codDeviz")
                    Me.DsStructImport.Devize.Select("Denumire='" & r("Denumire").ToString.Replace("'", "''") & "' AND codObiect=" & codObiect)(0)("AreCorespondent") = True
                    areSitPlata = True
                    ' Remembered so that the payment row added after this row points at the
                    ' matched imported estimate.
                    codDeviz = CLng(rSit("codStructuraDoclib"))
                End If
            End If
            ' The left-hand label is indented by level: no spaces for an investment, 4 for an
            ' object and 8 for an estimate. The position shown in brackets comes first, for
            ' example "    [ 2 ] - Hala".
            If CInt(r("Nivel")) = 100 Then
                rSit("DenumireISDP") = "[ " & r("Pozitie").ToString & " ] - " & r("Denumire").ToString
            ElseIf CInt(r("Nivel")) > 100 AndAlso CInt(r("Nivel")) < 1001 Then
                rSit("DenumireISDP") = "    [ " & r("Pozitie").ToString & " ] - " & r("Denumire").ToString
            ElseIf CInt(r("Nivel")) = enum_NivelStructuri.Deviz Then
                rSit("DenumireISDP") = "        [ " & r("Pozitie").ToString & " ] - " & r("Denumire").ToString
            End If
            Me.DsStructImport.SituatiiPlataDoclib.AddSituatiiPlataDoclibRow(rSit)
            'AC.018 sfarsit
            If areSitPlata Then
                ' The payment row sits at level 1002 under the local estimate node. It uses type 1
                ' and operation "<<", and its codStructuraISDP starts at -1.
                rSit = Me.DsStructImport.SituatiiPlataDoclib.NewSituatiiPlataDoclibRow
                rSit("codParinteISDP") = r("codNod")
                rSit("codStructuraISDP") = -1
                rSit("DenumireISDP") = ""
                rSit("NivelISDP") = CStr(1002)
                rSit("Culoare") = "Green"
                rSit("Operatie") = "<<"
                rSit("DenumireDoclib") = "            " & _numeSitPlata
                rSit("DenumireDoclibOrig") = _numeSitPlata
                rSit("codParinteDoclib") = codDeviz
                rSit("codStructuraDoclib") = codDeviz
                rSit("TipSituatiePlata") = 1
                Me.DsStructImport.SituatiiPlataDoclib.AddSituatiiPlataDoclibRow(rSit)
            End If

        Next
        'AC.018 inceput
        If Me.DsStructImport.Devize.Select("AreCorespondent=True").Length > 0 OrElse Me.DsStructImport.Investitii.Select("AreCorespondent=True").Length > 0 Then
            'AC.018 sfarsit
            For Each r As DataRow In Me.DsStructImport.Obiecte.Select("AreCorespondent<>True")
                ' This block runs only when at least one imported estimate or investment matched.
                ' Each unmatched imported object becomes a red level-1000 row with no local node
                ' (-1) and the suffix " NOU".
                rSit = Me.DsStructImport.SituatiiPlataDoclib.NewSituatiiPlataDoclibRow
                rSit("codParinteISDP") = -1
                rSit("codStructuraISDP") = -1
                rSit("DenumireISDP") = "    " & r("Denumire").ToString & " NOU"
                rSit("NivelISDP") = CStr(1000)
                rSit("Culoare") = "Red"
                rSit("DenumireDoclib") = "    " & r("Denumire").ToString
                rSit("codParinteDoclib") = r("codInvestitie")
                rSit("codStructuraDoclib") = r("codObiect")
                Me.DsStructImport.SituatiiPlataDoclib.AddSituatiiPlataDoclibRow(rSit)

                ' Only the unmatched estimates of an unmatched object are listed here, each
                ' followed by a type 2 payment row whose label ends in " NCS".
                For Each rDv As DataRow In Me.DsStructImport.Devize.Select("AreCorespondent<>True AND codObiect=" & r("codObiect").ToString)
                    rSit = Me.DsStructImport.SituatiiPlataDoclib.NewSituatiiPlataDoclibRow
                    rSit("codParinteISDP") = -1
                    rSit("codStructuraISDP") = -1
                    rSit("DenumireISDP") = "        " & rDv("Denumire").ToString & " NOU"
                    rSit("NivelISDP") = CStr(1001)
                    rSit("Culoare") = "DarkGoldenRod"
                    rSit("DenumireDoclib") = "        " & rDv("Denumire").ToString
                    rSit("codParinteDoclib") = rDv("codObiect")
                    rSit("codStructuraDoclib") = rDv("codDeviz")
                    Me.DsStructImport.SituatiiPlataDoclib.AddSituatiiPlataDoclibRow(rSit)

                    rSit = Me.DsStructImport.SituatiiPlataDoclib.NewSituatiiPlataDoclibRow
                    rSit("codParinteISDP") = -1
                    rSit("codStructuraISDP") = -1
                    rSit("DenumireISDP") = ""
                    rSit("NivelISDP") = CStr(1002)
                    rSit("Culoare") = "Green"
                    rSit("Operatie") = "<<"
                    rSit("DenumireDoclib") = "           " & _numeSitPlata & " NCS"
                    rSit("DenumireDoclibOrig") = _numeSitPlata
                    rSit("codParinteDoclib") = rDv("codDeviz")
                    rSit("codStructuraDoclib") = rDv("codDeviz")
                    rSit("TipSituatiePlata") = 2
                    Me.DsStructImport.SituatiiPlataDoclib.AddSituatiiPlataDoclibRow(rSit)
                Next
            Next
        End If

        ' A fresh DataView is bound each time, so the grid shows every row of the table without a
        ' carried-over filter.
        dataView = New DataView
        dataView.Table = Me.DsStructImport.SituatiiPlataDoclib
        Me.dgvOferteSituatiiPlata.DataSource = dataView
        dgvOferteSituatiiPlata.Refresh()
    End Sub

    ''' <summary>
    ''' Passes only when at least one level-1002 row has a codStructuraISDP of 0 or more. Rows built
    ''' by the loader start at -1.
    ''' </summary>
    Private Function validareImportSitPlata() As Boolean
        If Me.DsStructImport.SituatiiPlataDoclib.Select("NivelISDP=" & 1002 & " AND codStructuraISDP>-1").Length = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Flags each type 1 payment row whose estimate already has a settlement on the date in
    ''' dtpDataSitPlata. It copies the flags into the grid's error icons and returns True only when
    ''' no row is flagged.
    ''' </summary>
    Private Function validareDataSitPlata() As Boolean
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim codDeviz, codStructura As Long
        Dim sql As String

        ' All level-1002 rows are cleared first, so type 2 rows and rows without a target can
        ' never stay flagged.
        For Each r_SitPlata As DataRow In Me.DsStructImport.SituatiiPlataDoclib.Select("NivelISDP=" & 1002)
            r_SitPlata("EroareData") = False
        Next

        For Each r_SitPlata As DataRow In Me.DsStructImport.SituatiiPlataDoclib.Select("NivelISDP=" & 1002 & " AND codStructuraISDP>-1 AND TipSituatiePlata=1")
            ' Finds the level-1001 row mapped to the same imported estimate and takes its local
            ' structure code. At least one such row must exist, because index 0 is read directly.
            codStructura = Optim.getLongValue(Me.DsStructImport.SituatiiPlataDoclib.Select("NivelISDP=" & 1001 & " AND codStructuraDoclib=" & r_SitPlata("codStructuraDoclib").ToString)(0)("codStructuraISDP"), -1)
            sql = "SELECT codDeviz FROM Deviz WHERE codStructura=" & codStructura
            codDeviz = Optim.getLongValue(utilDB.executeScalar(sql, cn))

            ' Settlements whose structure has parent -666 are excluded from the count. The date
            ' literal comes from Optim.DataInString.
            sql = "SELECT COUNT(L.codDeviz) " & _
                "FROM Link_Decont_Deviz L " & _
                "INNER JOIN Decont D ON L.codDecont=D.codDecont " & _
                " INNER JOIN Structura S ON D.codStructura=S.codStructura " & _
                " WHERE L.codDeviz=" & codDeviz & " AND S.codParinte<>-666 AND D.Data=" & Optim.DataInString(dtpDataSitPlata.Value)

            If Optim.getIntegerValue(utilDB.executeScalar(sql, cn)) > 0 Then
                r_SitPlata("EroareData") = True
            Else
                r_SitPlata("EroareData") = False
            End If

        Next

        ' Every grid row's error text is reset, and only level-1002 rows can receive the message.
        ' Rows are read through DataBoundItem, so the grid must be bound to a DataView.
        For Each row As DataGridViewRow In dgvOferteSituatiiPlata.Rows
            Dim r As DataRow = CType(row.DataBoundItem, DataRowView).Row

            row.Cells(colDenumireISDP.Name).ErrorText = ""
            If CInt(r("NivelISDP")) = 1002 Then
                If CBool(r("EroareData")) Then
                    row.Cells(colDenumireISDP.Name).ErrorText = "Exista un decont la aceasta data !"
                Else
                    row.Cells(colDenumireISDP.Name).ErrorText = ""
                End If
            End If
        Next

        ' Scans the whole table, so a flag set on any row makes the function return False.
        If Me.DsStructImport.SituatiiPlataDoclib.Select("EroareData=True").Length = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets each row's colour from Culoare, using black when it is empty. Rows are bold when they
    ''' are type 2 or their left label contains "NOU" or "NCS"; IndexOf is case-sensitive here
    ''' regardless of Option Compare Text.
    ''' </summary>
    Private Sub dgvOferteSituatiiPlata_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvOferteSituatiiPlata.RowPrePaint
        Dim row As DataGridViewRow = dgvOferteSituatiiPlata.Rows(e.RowIndex)
        Dim r As DataRow
        Dim dataBoundItem As DataRowView = CType(row.DataBoundItem, DataRowView)
        r = dataBoundItem.Row

        row.DefaultCellStyle.ForeColor = Color.FromName(IIf(r("Culoare").ToString = "", "Black", r("Culoare").ToString).ToString)
        If r("TipSituatiePlata").ToString = CStr(2) OrElse r("DenumireISDP").ToString.IndexOf("NOU") > -1 OrElse r("DenumireISDP").ToString.IndexOf("NCS") > -1 Then
            ' A new Font is created only when the weight has to change, which avoids allocating
            ' one on every repaint.
            If row.DefaultCellStyle.Font Is Nothing OrElse Not row.DefaultCellStyle.Font.Bold Then
                row.DefaultCellStyle.Font = New Font(dgvOferteSituatiiPlata.DefaultCellStyle.Font.SystemFontName, dgvOferteSituatiiPlata.DefaultCellStyle.Font.Size, FontStyle.Bold)
            End If
        Else
            If row.DefaultCellStyle.Font Is Nothing OrElse row.DefaultCellStyle.Font.Bold Then
                row.DefaultCellStyle.Font = New Font(dgvOferteSituatiiPlata.DefaultCellStyle.Font.SystemFontName, dgvOferteSituatiiPlata.DefaultCellStyle.Font.Size, FontStyle.Regular)
            End If
        End If
    End Sub

    Private Sub frmImportDocLib_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnAfiseazaErori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAfiseazaErori.Click
        ' Changes the shared DefaultView, so every control bound to that view shows only rows with
        ' Eroare set to True.
        Me.dsImportDL.Fisier.DefaultView.RowFilter = "Eroare=True"
    End Sub


    Private Sub btnAfiseazaTot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAfiseazaTot.Click
        ' An empty filter restores all rows.
        Me.dsImportDL.Fisier.DefaultView.RowFilter = ""
    End Sub


    ''' <summary>
    ''' Identifies the file by marker lines, checking "Obs:" first, then "Devize:", then "Deviz:".
    ''' All three branches read the same offsets from the first line containing "|Nr. |". When none
    ''' of the markers is found, the fields keep their previous values.
    ''' </summary>
    Private Sub procesareHeaderFisierMateriale()
        Dim rFisMat As dsStructuraImportDocLib.FisierMatRow

        If DsStructImport.FisierMat.Select("Linie LIKE '%Obs:%'").GetUpperBound(0) > -1 Then
            If DsStructImport.FisierMat.Select("Linie LIKE '%|Nr. |%'").GetUpperBound(0) > -1 Then
                rFisMat = DsStructImport.FisierMat.Select("Linie LIKE '%|Nr. |%'")(0)
                ' IndexOf returns the first occurrence, so "Nr" is taken from the "|Nr. |" header
                ' cell. A missing label yields -1 as the start position.
                _indexFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Nr"), 4)
                _simbolFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Denumire"), 7)
                ' The name column starts 8 characters after "Denumire", the shared label for the
                ' symbol and name columns. For example, if "Denumire" is at 20, the symbol spans
                ' 20 to 26 and the name starts at 28 with length 33.
                _denumireFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Denumire") + 8, 33)
                _consumFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Consumuri"), 9)
                ' The unit-price column starts 2 characters before its label. A label at 90 gives
                ' start 88 and width 14.
                _puFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Pret unitar") - 2, 14)
                _greutateFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Greutate"), 8)

            End If

        ElseIf DsStructImport.FisierMat.Select("Linie LIKE '%Devize:%'").GetUpperBound(0) > -1 Then
            If DsStructImport.FisierMat.Select("Linie LIKE '%|Nr. |%'").GetUpperBound(0) > -1 Then
                rFisMat = DsStructImport.FisierMat.Select("Linie LIKE '%|Nr. |%'")(0)
                _indexFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Nr"), 4)
                _simbolFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Denumire"), 7)
                _denumireFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Denumire") + 8, 33)
                _consumFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Consumuri"), 9)
                _puFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Pret unitar") - 2, 14)
                _greutateFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Greutate"), 8)

            End If
        ElseIf DsStructImport.FisierMat.Select("Linie LIKE '%Deviz:%'").GetUpperBound(0) > -1 Then
            If DsStructImport.FisierMat.Select("Linie LIKE '%|Nr. |%'").GetUpperBound(0) > -1 Then
                rFisMat = DsStructImport.FisierMat.Select("Linie LIKE '%|Nr. |%'")(0)
                _indexFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Nr"), 4)
                _simbolFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Denumire"), 7)
                _denumireFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Denumire") + 8, 33)
                _consumFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Consumuri"), 9)
                _puFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Pret unitar") - 2, 14)
                _greutateFisMat = New PozitieElement(rFisMat.Linie.IndexOf("Greutate"), 8)

            End If
        End If

    End Sub

End Class
