' Copies an existing deviz position into a new position within one SQL transaction, and tidies
' quantity columns of the in-memory corpDeviz table as they change.
' AdaugareNotaAdaugareDinRealizat computes the next PozitieInDeviz, duplicates the rows of the
' source position Poz_0 in three tables, attaches the resource group to the deviz and copies its
' spor and index values, then returns the new position. The ColumnChanged handler zeroes realised
' or abandoned amounts on rows that have no Ofertat value and turns zero quantities into DBNull,
' setting _modificareDinColumnChanged while it writes. Option Compare Text makes string
' comparisons in this file case-insensitive.
Option Compare Text

Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare.dsDeviz.corpDevizRow
Imports Microsoft.Office.Interop.Word


Imports GarneTo.Utilitare

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Variabile Membru"

#End Region

#Region "Fucntii Generale"
    ''' <summary>
    ''' Every statement runs through cmd and its transaction, so the inserts and updates are
    ''' committed together or rolled back together. A Tip other than 0 writes nothing, but the
    ''' transaction is still committed and the computed position is still returned.
    ''' </summary>
    Public Shared Function AdaugareNotaAdaugareDinRealizat(ByVal _ConnectionString As String, ByVal linieCd As GarneTo.Utilitare.dsDeviz.corpDevizRow, ByVal cantitate As Decimal) As Long
        Dim cn As New SqlClient.SqlConnection(_ConnectionString)
        cn.Open()
        Dim sTran As SqlClient.SqlTransaction = cn.BeginTransaction
        Dim cmd = New SqlClient.SqlCommand("", cn, sTran)
        ' The command timeout reuses the connection timeout, in seconds.
        cmd.CommandTimeout = cn.ConnectionTimeout
        Dim s As String
        Dim _maxPoz1 As Long
        Try
            ' This finds the next free position for this decont and deviz pair; a maximum of 7
            ' gives 8.
            s = "SELECT MAX(PozitieInDeviz) FROM Link_Decont_GrupResursaDecont WHERE codDecont=" & linieCd.codDecont & " AND codDeviz=" & linieCd.codDeviz
            _maxPoz1 = Optim.getLongValue(utilDB.executeScalar(s, cmd)) + 1
            Select Case linieCd.Tip
                Case 0 'punere la dispozitie 
                    Dim numeTbl As String
                    Dim lstTbl As New List(Of String)
                    ' The three tables are copied in this order, each from its rows at position
                    ' Poz_0.
                    lstTbl.Add("grupresursadecont") : lstTbl.Add("grupresursaparintidecont") : lstTbl.Add("link_grupresursadecont_resursadecont")
                    Dim lstColDecont, lstValuesDeviz As String
                    For Each numeTbl In lstTbl
                        lstColDecont = "" : lstValuesDeviz = ""
                        ' The column lists are built from the cached information schema. Every
                        ' column of the table is copied unless one of the cases below handles it.
                        For Each row As System.Data.DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name='" & numeTbl & "'")
                            Select Case row("column_name").ToString.ToLower
                                Case "pozitieindeviz".ToLower
                                    lstColDecont &= ", " & row("column_name").ToString
                                    lstValuesDeviz &= ", " & _maxPoz1.ToString
                                Case "adaugat".ToLower
                                    lstColDecont &= ", " & row("column_name").ToString
                                    ' The new row's Adaugat takes the source row's Ofertat value,
                                    ' because the unquoted column name is read by the SELECT.
                                    lstValuesDeviz &= ", Ofertat"
                                ' These empty branches leave Ofertat, RenuntatAnterior,
                                ' RealizatAnterior, Renuntat and Realizat out of both lists, so
                                ' their values are not copied.
                                Case "ofertat".ToLower
                                Case "renuntatanterior".ToLower
                                Case "realizatanterior".ToLower
                                Case "renuntat".ToLower
                                Case "realizat".ToLower
                                Case "provenientaarticol".ToLower
                                    lstColDecont &= ", " & row("column_name").ToString
                                    ' The enum member's name is written as a quoted string
                                    ' literal.
                                    lstValuesDeviz &= ", '" & utilEdDev.tipProvenientaArticol.DinExterior.ToString & "'"
                                Case Else
                                    ' Any other column is copied unchanged, because it is named in
                                    ' both the INSERT list and the SELECT list.
                                    lstValuesDeviz &= ", " & row("column_name").ToString
                                    lstColDecont &= ", " & row("column_name").ToString
                            End Select
                        Next

                        'insert into decont
                        s = "   INSERT INTO " & numeTbl & " (" & lstColDecont.Substring(2) & ")" & vbCrLf & _
                            "   SELECT " & lstValuesDeviz.Substring(2) & vbCrLf & _
                            "   FROM " & numeTbl & vbCrLf & _
                            "   WHERE   codDecont=" & linieCd.codDecont & vbCrLf & _
                            "       AND codDeviz=" & linieCd.codDeviz & vbCrLf & _
                            "       AND PozitieInDeviz=" & linieCd.Poz_0.ToString
                        ' Substring(2) strips the leading ", " from each list. Each source row at
                        ' Poz_0 for this decont and deviz produces one row at _maxPoz1.
                        utilDB.executeScalar(s, cmd)
                    Next

                    'insert deviz
                    Dim _codGrupResDeviz As Long = Optim.getLongValue(linieCd("CR_" & (linieCd.Nivel - 1)))
                    ' The group code is read from the CR_ column one level above the line's own
                    ' level; for example, Nivel 3 reads CR_2.
                    utilEdDev.atasareGrupResursaLaDeviz(cmd, linieCd.codDecont, linieCd.codDeviz, _maxPoz1, _codGrupResDeviz, cantitate)

                    'update indecsi si spor
                    s = "   UPDATE Link_Decont_GrupResursaDecont" & vbCrLf & _
                        "   SET" & vbCrLf & _
                        "             SporMaterial   = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieCd("SporDB1"))) & vbCrLf & _
                        "           , SporManopera   = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieCd("SporDB2"))) & vbCrLf & _
                        "           , SporUtilaj     = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieCd("SporDB3"))) & vbCrLf & _
                        "           , SporTransport  = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieCd("SporDB4"))) & vbCrLf & _
                        "           , IndexMaterial  = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieCd("IdxDB1"))) & vbCrLf & _
                        "           , IndexManopera  = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieCd("IdxDB2"))) & vbCrLf & _
                        "           , IndexUtilaj    = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieCd("IdxDB3"))) & vbCrLf & _
                        "           , IndexTransport = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieCd("IdxDB4"))) & vbCrLf & _
                        "   WHERE   codDecont=" & linieCd.codDecont & vbCrLf & _
                        "       AND codDeviz=" & linieCd.codDeviz & vbCrLf & _
                        "       AND PozitieInDeviz=" & _maxPoz1 & vbCrLf & _
                        "       AND codGrupResursa=" & _codGrupResDeviz
                    ' Each decimal passes through VirgulaInPunctDec before it is spliced into the
                    ' SQL. Only the link row just created for the new position and group is
                    ' updated.
                    utilDB.executeScalar(s, cmd)
            End Select
            sTran.Commit()
        Finally
            ' After a successful commit, Rollback throws and the error is swallowed. After an
            ' exception, Rollback undoes the work and the exception still propagates. The
            ' connection is closed in both cases.
            Try
                sTran.Rollback()
            Catch
            End Try
            cn.Close()
        End Try
        ' The value returned is the new position, whether or not any rows were written.
        Return _maxPoz1
    End Function
#End Region

#Region "Evenimente"

#Region "Deviz"
#Region "_dtCorpDeviz"
    Private Sub _dtCorpDeviz_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtCorpDeviz.ColumnChanged
        Select Case e.Column.ColumnName
            ' This branch covers the realised and abandoned columns, both current and previous.
            Case _dtCorpDeviz.RtAntDBColumn.ColumnName, _dtCorpDeviz.RtDBColumn.ColumnName, _dtCorpDeviz.RzAntDBColumn.ColumnName, _dtCorpDeviz.RzDBColumn.ColumnName
                If e.Column.ColumnName <> _dtCorpDeviz.AdDBColumn.ColumnName Then
                    ' A non-zero realised or abandoned amount on a row with no Ofertat value is
                    ' forced to 0. Assigning the value inside ColumnChanged raises this event
                    ' again for the same column.
                    If IsDBNull(e.Row("Ofertat")) And Not IsDBNull(e.ProposedValue) And Optim.getDecimalValue(e.ProposedValue) <> 0 Then
                        e.Row.Item(e.Column.ColumnName) = 0
                    End If
                End If
        End Select

        ' The flag stays set while the writes below run.
        _modificareDinColumnChanged = True
        ' Dropping the last two characters and lowercasing gives the base name; "RzAntDB" becomes
        ' "rzant" and "RzDB" becomes "rz".
        Select Case e.Column.ColumnName.Substring(0, e.Column.ColumnName.Length - 2).ToLower
            Case "Cnt".ToLower, "Ofe".ToLower, "RtAnt".ToLower, "Rt".ToLower, "RzAnt".ToLower, "Rz".ToLower, "Ad".ToLower
                If Not IsDBNull(e.ProposedValue) Then
                    ' The stored value is tested, not the proposed one. A 0 becomes DBNull, so
                    ' entering 0 in CntDB leaves the cell empty.
                    If Optim.getDecimalValue(e.Row.Item(e.Column.ColumnName)) = 0 Then
                        e.Row.Item(e.Column.ColumnName) = Convert.DBNull
                    End If
                End If
        End Select
        _modificareDinColumnChanged = False
    End Sub
#End Region
#End Region

#End Region

End Class
