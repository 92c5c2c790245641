' Rewrites the stored recapitulation of the current estimate, or of the current settlement
' (Decont), together with its list of indices. The table names are chosen from the editor type.
' The old recapitulation and index rows are deleted, one new recapitulation row is inserted, and
' every in-memory index row is inserted again. Every statement is built as SQL text and run
' through utilDB, using one connection object created at the start. Option Compare Text makes
' string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports System.Drawing
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region " SaveRecap "

    ''' <summary>
    ''' Replaces rather than merges, so after it runs the database holds exactly the in-memory index
    ''' rows of _dtIndiciRecapitulatie, plus one recapitulation row whose totals come either from
    ''' the source estimate or from those index rows.
    ''' </summary>
    Private Sub saveRecap()

        Dim tableNameIndici, tableNameRecap, tableNameLink As String

        ' Estimate, estimate-to-apply and bill-of-quantities editors share the base tables, while
        ' a settlement uses its own tables and is keyed by codDecont as well as codDeviz.
        Select Case Me._tipEditor
            Case enum_TipEditor.Deviz, enum_TipEditor.DevizDeAplicat, enum_TipEditor.Antemasuratoare
                tableNameIndici = "Indici"
                tableNameRecap = "Recapitulatie"
                tableNameLink = "Deviz"
            Case enum_TipEditor.Decont
                tableNameIndici = "IndiciDecont"
                tableNameRecap = "RecapitulatieDecont"
                tableNameLink = "Link_Decont_Deviz"
            Case Else
                tableNameIndici = "???????????????"
                tableNameRecap = "???????????????????"
                tableNameLink = "?????????????????????"
        End Select

        ' The same connection object is handed to each executeNonQuery below, so all deletes and
        ' inserts go through it.
        Dim connToClose As New SqlClient.SqlConnection(Me._EdDevizDataBaseConnectionString)

        Dim sqlStr As String
        ' For a settlement the filter also includes codDecont, so only this settlement's rows are
        ' removed and other settlements of the same estimate keep theirs.
        sqlStr = "   DELETE FROM " & tableNameIndici & vbCrLf & _
                    "   WHERE codDeviz=" & Me._codDeviz & _
                     IIf(Me._tipEditor = enum_TipEditor.Decont, " AND codDecont=" & Me._codDecont, "").ToString

        utilDB.executeNonQuery(sqlStr, connToClose)

        sqlStr = "   DELETE FROM " & tableNameRecap & vbCrLf & _
                  "   WHERE codDeviz=" & Me._codDeviz & _
                   IIf(Me._tipEditor = enum_TipEditor.Decont, " AND codDecont=" & Me._codDecont, "").ToString

        utilDB.executeNonQuery(sqlStr, connToClose)

        'Daca recapitulatia provine din vechea forma (96 indici) => nu ii actualizez datele

        Dim codRecapSelect As Long

        ' Looks up the row in _dtRecapitulatie whose AutoNr equals the combo's selected value and
        ' takes its codRecapitulatie, which decides which of the two insert paths below is used.
        codRecapSelect = Me._dtRecapitulatie.FindByAutoNr(Optim.getLongValue(Me.cmbRecap.SelectedValue)).codRecapitulatie

        ' A negative recapitulation code means the totals are not recomputed here: the row is
        ' copied with INSERT ... SELECT from the source estimate's stored recapitulation.
        If codRecapSelect < 0 Then
            Dim strCampuriIndici As String = ""
            Dim strValoriIndici As String = ""

            Dim i As Long
            ' Builds 36 total columns, six categories for each level 0 to 5. The same names also
            ' serve as SELECT expressions, so those values are copied unchanged from the source
            ' row.
            For i = 0 To 5
                strCampuriIndici += ", TotalIndiciMaterial_" & i
                strCampuriIndici += ", TotalIndiciManopera_" & i
                strCampuriIndici += ", TotalIndiciUtilaj_" & i
                strCampuriIndici += ", TotalIndiciTransport_" & i
                strCampuriIndici += ", TotalIndiciGreutateMaterial_" & i
                strCampuriIndici += ", TotalIndiciOreManopera_" & i
            Next i

            ' In the copy path only codDecont and codDeviz are literals. codRecapitulatie,
            ' Denumire and the totals are column names read from the source row. The column list
            ' at 73 must keep the same order.
            strValoriIndici += IIf(Me._tipEditor = enum_TipEditor.Decont, Me._codDecont & ", ", "").ToString
            strValoriIndici += Me._codDeviz & ", codRecapitulatie, Denumire" & strCampuriIndici

            strCampuriIndici = IIf(Me._tipEditor = enum_TipEditor.Decont, "codDecont, ", "").ToString & _
                               "codDeviz, codRecapitulatie, Denumire" & strCampuriIndici

            ' Counts rows of the link table for the source estimate, and for the source settlement
            ' when editing one, to choose which table the recapitulation is copied from.
            sqlStr = "   SELECT COUNT(codDeviz)" & vbCrLf & _
                     "   FROM " & tableNameLink & vbCrLf & _
                     "   WHERE codDeviz=" & Me._codDevizSursa & vbCrLf & _
                     IIf(Me._tipEditor = enum_TipEditor.Decont, "       AND codDecont=" & Me._codDecontSursa & vbCrLf, "").ToString

            ' With no matching link rows, the source row is read from the base Recapitulatie table
            ' filtered only by codDeviz. Otherwise it is read from this editor's own
            ' recapitulation table with the source keys.
            If Optim.getLongValue(utilDB.executeScalar(sqlStr)) = 0 Then
                sqlStr = "   INSERT INTO " & tableNameRecap & " (" & strCampuriIndici & ") " & vbCrLf & _
                        "   SELECT " & strValoriIndici & vbCrLf & _
                        "   FROM Recapitulatie" & vbCrLf & _
                        "   WHERE codDeviz=" & Me._codDevizSursa
            Else
                sqlStr = "   INSERT INTO " & tableNameRecap & " (" & strCampuriIndici & ") " & vbCrLf & _
                        "   SELECT " & strValoriIndici & vbCrLf & _
                        "   FROM " & tableNameRecap & vbCrLf & _
                        "   WHERE codDeviz=" & Me._codDevizSursa & _
                        IIf(Me._tipEditor = enum_TipEditor.Decont, "       AND codDecont=" & Me._codDecontSursa, "").ToString
            End If
        Else
            ' Computed path: one VALUES row is built, with literal keys and totals summed from the
            ' current index rows.
            Dim strCampuriIndici As String = ""
            Dim strValoriIndici As String = ""

            strCampuriIndici += IIf(Me._tipEditor = enum_TipEditor.Decont, "codDecont, ", "").ToString
            strValoriIndici += IIf(Me._tipEditor = enum_TipEditor.Decont, Me._codDecont & ", ", "").ToString

            strCampuriIndici += "codDeviz, codRecapitulatie, Denumire"
            ' Apostrophes in the recapitulation name typed in the combo are doubled so the name
            ' stays a single SQL string literal.
            strValoriIndici += Me._codDeviz & ", " & codRecapSelect & ", '" & Replace(Me.cmbRecap.Text.Trim, "'", "''") & "'"

            Dim i As Long
            For i = 0 To 5
                strCampuriIndici += ", TotalIndiciMaterial_" & i
                ' Sums Valoare over index rows flagged for this category at this level. For
                ' example, two Nivel=0 rows with AplicatMaterial set and values 2.5 and 1.5 give
                ' TotalIndiciMaterial_0 = 4. The number is passed through utilDB.VirgulaInPunctDec
                ' before it goes into the SQL text.
                strValoriIndici += ", " & _
                            utilDB.VirgulaInPunctDec( _
                                Optim.getDecimalValue( _
                                Me._dtIndiciRecapitulatie.Compute("SUM(Valoare)", _
                                                "AplicatMaterial AND Nivel=" & i) _
                                )) & ""
                strCampuriIndici += ", TotalIndiciManopera_" & i
                strValoriIndici += ", " & _
                            utilDB.VirgulaInPunctDec( _
                                Optim.getDecimalValue( _
                                Me._dtIndiciRecapitulatie.Compute("SUM(Valoare)", _
                                                "AplicatManopera AND Nivel=" & i) _
                                )) & ""
                strCampuriIndici += ", TotalIndiciUtilaj_" & i
                strValoriIndici += ", " & _
                            utilDB.VirgulaInPunctDec( _
                                Optim.getDecimalValue( _
                                Me._dtIndiciRecapitulatie.Compute("SUM(Valoare)", _
                                                "AplicatUtilaj AND Nivel=" & i) _
                                )) & ""
                strCampuriIndici += ", TotalIndiciTransport_" & i
                strValoriIndici += ", " & _
                            utilDB.VirgulaInPunctDec( _
                                Optim.getDecimalValue( _
                                Me._dtIndiciRecapitulatie.Compute("SUM(Valoare)", _
                                                "AplicatTransport AND Nivel=" & i) _
                                )) & ""
                strCampuriIndici += ", TotalIndiciGreutateMaterial_" & i
                strValoriIndici += ", " & _
                            utilDB.VirgulaInPunctDec( _
                                Optim.getDecimalValue( _
                                Me._dtIndiciRecapitulatie.Compute("SUM(Valoare)", _
                                                "AplicatGreutateMaterial AND Nivel=" & i) _
                                )) & ""
                strCampuriIndici += ", TotalIndiciOreManopera_" & i
                strValoriIndici += ", " & _
                            utilDB.VirgulaInPunctDec( _
                                Optim.getDecimalValue( _
                                Me._dtIndiciRecapitulatie.Compute("SUM(Valoare)", _
                                                "AplicatOreManopera AND Nivel=" & i) _
                                )) & ""
            Next i

            ' The column list and the value list grow in step, so each total lands in its own
            ' column.
            sqlStr = "INSERT INTO " & tableNameRecap & " (" & strCampuriIndici & ") VALUES (" & strValoriIndici & ")"

        End If

        ' The recapitulation row is written before any index row is inserted.
        utilDB.executeNonQuery(sqlStr, connToClose)

        ' Commits row states in memory, so rows marked as deleted are dropped for good and
        ' Select() below returns only the rows that remain. These rows match what is saved, since
        ' every stored index row was deleted at 42.
        Me._dtIndiciRecapitulatie.AcceptChanges()

        'Salvam indicii modificati / adaugati / stersi

        For Each rowIndice As dsIndiciRecapitulatii.IndiciCoeficientiRow In Me._dtIndiciRecapitulatie.Select
            ' codDecont is added to both the column list and the values only for a settlement,
            ' keeping the two lists aligned. Text fields get doubled apostrophes, and flags and
            ' codes are written as whole numbers.
            sqlStr = "   INSERT INTO " & tableNameIndici & " (" & vbCrLf & _
                "       AplicatGreutateMaterial, " & vbCrLf & _
                "       AplicatManopera, " & vbCrLf & _
                "       AplicatMaterial, " & vbCrLf & _
                "       AplicatOreManopera, " & vbCrLf & _
                "       AplicatTransport, " & vbCrLf & _
                "       AplicatUtilaj, " & vbCrLf & _
                "       codDeviz, " & vbCrLf & _
                IIf(Me._tipEditor = enum_TipEditor.Decont, "       codDecont, " & vbCrLf, "").ToString & _
                "       codIndice, " & vbCrLf & _
                "       codRecapitulatie, " & vbCrLf & _
                "       Denumire, " & vbCrLf & _
                "       Nivel, " & vbCrLf & _
                "       Pozitie, " & vbCrLf & _
                "       TipValoare, " & vbCrLf & _
                "       Valoare)" & vbCrLf & _
                "   VALUES(" & vbCrLf & _
                "       " & Optim.getLongValue(rowIndice.AplicatGreutateMaterial).ToString & ", " & vbCrLf & _
                "       " & Optim.getLongValue(rowIndice.AplicatManopera).ToString & ", " & vbCrLf & _
                "       " & Optim.getLongValue(rowIndice.AplicatMaterial).ToString & ", " & vbCrLf & _
                "       " & Optim.getLongValue(rowIndice.AplicatOreManopera).ToString & ", " & vbCrLf & _
                "       " & Optim.getLongValue(rowIndice.AplicatTransport).ToString & ", " & vbCrLf & _
                "       " & Optim.getLongValue(rowIndice.AplicatUtilaj).ToString & ", " & vbCrLf & _
                "       " & Me._codDeviz.ToString & ", " & vbCrLf & _
                IIf(Me._tipEditor = enum_TipEditor.Decont, "       " & Me._codDecont.ToString & ", " & vbCrLf, "").ToString & _
                "       " & Optim.getLongValue(rowIndice.CodIndice).ToString & ", " & vbCrLf & _
                "       " & Optim.getLongValue(rowIndice.CodRecapitulatie).ToString & ", " & vbCrLf & _
                "       '" & Replace(rowIndice.Denumire, "'", "''") & "', " & vbCrLf & _
                "       " & Optim.getLongValue(rowIndice.Nivel).ToString & ", " & vbCrLf & _
                "       '" & Replace(rowIndice.Pozitie, "'", "''") & "', " & vbCrLf & _
                "       '" & Replace(rowIndice.TipValoare, "'", "''") & "', " & vbCrLf & _
                "       " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(rowIndice.Valoare)) & _
                ")"

            ' Each index row is inserted with its own statement.
            utilDB.executeNonQuery(sqlStr, connToClose)

        Next

    End Sub

#End Region

End Class
