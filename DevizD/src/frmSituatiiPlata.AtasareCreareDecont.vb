' Creates payment-situation deconts for devize and equipment lists, reloads one deviz position
' into the grid, builds lists of decont codes, keeps the grid column layout and styles deviz rows
' as they paint. The two menu handlers collect structures that have no decont yet and pass them to
' background workers. The shared Atasare functions do all their writes through the caller's
' connection and transaction and leave the commit to the caller. FillPartialGridDevize refreshes
' rows in _dtGridDeviz, and RowPrePaint then colours those rows. Option Compare Text makes string
' comparisons in this file case-insensitive, so a Sursa of "nc" still matches the "NC" case in
' deseneazaLinie.
Option Compare Text

#Region " Imports "

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.UserInterface
Imports GarneTo.Databinding
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents

Imports System.Data.SqlClient

Imports DevizD.utilDevize
Imports GarneTo.Diagnoza
Imports GarneTo.Utilitare.utilCalculDecontDeviz
#End Region

Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Variabile "
#Region " Date Deviz "
#End Region
#End Region

#Region " Preluare Date "
#Region " Deviz "

    ''' <summary>
    ''' Recalculates one decont and reloads into _dtGridDeviz only the rows of one position of one
    ''' deviz, so the whole grid does not have to be reloaded.
    ''' </summary>
    Private Sub FillPartialGridDevize(ByVal codDecont As Long, ByVal codDeviz As Long, ByVal pozitieInDeviz As Long)
        Dim da As SqlDataAdapter
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim listaCantitati As List(Of tipCantitateCalculDecont)
        Dim sqlCorpDeviz As String
        ' The recalculation runs and commits before the grid query so that the query reads the
        ' computed values.
        Dim tran As SqlTransaction = cnn.BeginTransaction
        Try
            utilCalculDecontDeviz.CalculareDeconturi(cnn, tran, codDecont.ToString, tipPreturiCalculDecont.PreturiDeviz, True)
            tran.Commit()
        Finally
            Try
                tran.Rollback()
            Catch ex As Exception
            End Try
            cnn.Close()
        End Try

        ' Expressions are cleared before Fill and set again after it, so the table's expressions
        ' are rebuilt around the newly loaded rows.
        utilEdDev.resetExpressionsTabel(_dtGridDeviz)
        sqlCorpDeviz = utilEdDev.getSQLSCorpDeviz(codDeviz.ToString, codDecont.ToString, "NULL", "")
        ' The adapter starts with an empty command, and the text is set below. Fill opens and
        ' closes its own connection from the string, apart from the transaction used above.
        da = New SqlDataAdapter("", utilDB.dataBaseConnectionString)
        With da.SelectCommand
            Dim rp As dsDeviz.corpDevizRow
            ' Wraps the deviz body query and joins Structura three times: the deviz's own
            ' structure, its parent and its grandparent. This gives the PozDev, PozOb and PozInv
            ' positions. Inner joins drop any row whose structure lacks one of these ancestor
            ' levels.
            .CommandText = _
            vbTab & "SELECT SI.Pozitie AS PozInv, SO.Pozitie AS PozOb, SD.Pozitie AS PozDev, CD.*" & vbCrLf & _
            vbTab & "FROM (" & sqlCorpDeviz & ") AS CD" & vbCrLf & _
            vbTab & vbTab & "INNER JOIN Deviz AS D " & vbCrLf & _
            vbTab & vbTab & vbTab & " ON CD.codDeviz = D.codDeviz" & vbCrLf & _
            vbTab & vbTab & "INNER JOIN Structura AS SD" & vbCrLf & _
            "    " & vbTab & vbTab & " ON D.codStructura = SD.codStructura" & vbCrLf & _
            vbTab & vbTab & "INNER JOIN Structura AS SO" & vbCrLf & _
            vbTab & vbTab & vbTab & " ON SD.codParinte = SO.codStructura" & vbCrLf & _
            vbTab & vbTab & "INNER JOIN Structura AS SI" & vbCrLf & _
            vbTab & vbTab & vbTab & " ON SO.codParinte = SI.codStructura" & vbCrLf & _
            vbTab & "WHERE CD.codDeviz=" & codDeviz & vbCrLf & _
            vbTab & "    AND CD.codDecont=" & codDecont & vbCrLf & _
            vbTab & "    AND CD.pozitieInDeviz=" & pozitieInDeviz
            ' Fill adds to the existing table. When the table has a primary key, rows already
            ' present are refreshed instead of being duplicated.
            da.Fill(_dtGridDeviz)

            ' Only the Realizat quantity is requested for the expression setup. The remaining
            ' arguments are passed through as literal settings.
            listaCantitati = New List(Of tipCantitateCalculDecont)
            listaCantitati.Add(tipCantitateCalculDecont.Realizat)
            utilEdDev.SetExpressionsCorpDeviz(True, _dtGridDeviz, "lei", 1D, "NULL", False, False, True, listaCantitati, False, False, True, 0, 0, 0)
            _dtGridDeviz.AcceptChanges()

            ' Assigning Denumire to itself raises the column-change events for each row of this
            ' position after AcceptChanges, limited by the same three keys as the query.
            For Each rp In _dtGridDeviz.Select("codDeviz=" & codDeviz & " AND codDecont=" & codDecont & " AND pozitieInDeviz=" & pozitieInDeviz)
                rp.Denumire = rp.Denumire
            Next
        End With
    End Sub

#Region " Atasari "
    ''' <summary>
    ''' Creates a decont under a deviz structure and links it to the payment situation. It then
    ''' stamps the date and a title, attaches the deviz and returns codDecont, which is not the new
    ''' structure code. It never commits; the caller owns cnn and tran and decides to commit or roll
    ''' back.
    ''' </summary>
    Public Shared Function AtasareCreareDecontDeviz(ByVal codSituatiePlata As Long, ByVal codStructuraDeviz As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal datasp As DateTime) As Long
        Dim cmd As New SqlCommand("", cnn, tran)
        ' Both values are in seconds, so commands through cmd get the same limit as opening the
        ' connection.
        cmd.CommandTimeout = cnn.ConnectionTimeout

        Dim codStructuraDecont As Long = UtilInv.addDecontNou(codStructuraDeviz, cnn, tran, True, 1)
        ' The link row ties the payment-situation structure to the new decont structure. Other
        ' code finds deconts of a payment situation through this table.
        utilDB.executeNonQuery("INSERT INTO Link_SituatiiPlata_Decont (codStructuraSituatiePlata, codStructuraDecont) VALUES (" & codSituatiePlata & ", " & codStructuraDecont & ")", cnn, tran)
        ' The date and the title below are written to both the Structura row and the Decont row
        ' with the same codStructura, so the two copies stay equal.
        utilDB.executeNonQuery("UPDATE Structura SET Data=" & Optim.DataInString(datasp) & " WHERE codStructura=" & codStructuraDecont, cnn, tran)
        utilDB.executeNonQuery("UPDATE    Decont SET Data=" & Optim.DataInString(datasp) & " WHERE codStructura=" & codStructuraDecont, cnn, tran)

        ' Day and month are padded to two digits and the year to four: day 5 and month 3 give
        ' "05.03.", and the year follows. The single quotes make the title a SQL string literal.
        Dim titlu As String = "'Decont [" & Format(datasp.Day, "00") & "." & Format(datasp.Month, "00") & "." & Format(datasp.Year, "0000") & "]'"
        utilDB.executeNonQuery("UPDATE Structura SET Denumire=" & titlu & " WHERE codStructura=" & codStructuraDecont, cnn, tran)
        utilDB.executeNonQuery("UPDATE    Decont SET Denumire=" & titlu & " WHERE codStructura=" & codStructuraDecont, cnn, tran)

        Dim codDecont As Long = getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & codStructuraDecont, cnn, tran))
        ' The deviz is looked up by the structure given by the caller, while the decont is looked
        ' up by the structure just created beneath it.
        Dim codDeviz As Long = getLongValue(utilDB.executeScalar("SELECT codDeviz FROM Deviz WHERE codStructura=" & codStructuraDeviz, cnn, tran))

        ' cmd carries the caller's transaction, so the attachment sees the uncommitted decont and
        ' rolls back together with it.
        utilEdDev.AtasareDevizeLaDecont(cmd, codDecont, codDeviz.ToString, True)
        Return codDecont
    End Function

    ''' <summary>
    ''' Equipment counterpart of AtasareCreareDecontDeviz, with the same link, date and title steps.
    ''' It also sets Nivel to 1009 on the new decont structure. Instead of attaching a deviz, it
    ''' copies the list's equipment rows into EchipamentDecont.
    ''' </summary>
    Public Shared Function AtasareCreareDecontEchipament(ByVal codSituatiePlata As Long, ByVal codStructuraListaEchipament As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal datasp As DateTime) As Long
        Dim cmd As New SqlCommand("", cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout

        Dim codStructuraDecont As Long = UtilInv.addDecontNou(codStructuraListaEchipament, cnn, tran, True, 1)
        utilDB.executeNonQuery("INSERT INTO Link_SituatiiPlata_Decont (codStructuraSituatiePlata, codStructuraDecont) VALUES (" & codSituatiePlata & ", " & codStructuraDecont & ")", cnn, tran)
        utilDB.executeNonQuery("UPDATE Structura SET Nivel=" & 1009L & " WHERE codStructura=" & codStructuraDecont, cnn, tran)

        utilDB.executeNonQuery("UPDATE Structura SET Data=" & Optim.DataInString(datasp) & " WHERE codStructura=" & codStructuraDecont, cnn, tran)
        utilDB.executeNonQuery("UPDATE    Decont SET Data=" & Optim.DataInString(datasp) & " WHERE codStructura=" & codStructuraDecont, cnn, tran)

        Dim titlu As String = "'Decont [" & Format(datasp.Day, "00") & "." & Format(datasp.Month, "00") & "." & Format(datasp.Year, "0000") & "]'"
        utilDB.executeNonQuery("UPDATE Structura SET Denumire=" & titlu & " WHERE codStructura=" & codStructuraDecont, cnn, tran)
        utilDB.executeNonQuery("UPDATE    Decont SET Denumire=" & titlu & " WHERE codStructura=" & codStructuraDecont, cnn, tran)

        Dim codDecont As Long = getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & codStructuraDecont, cnn, tran))

        ' The SELECT list must match the column list position by position; a column added to one
        ' must go into the other at the same place. Each Echipament row of the list yields one
        ' EchipamentDecont row tied to the new codDecont. Ofertat starts as the current Cantitate,
        ' and the Renuntat, Realizat and Adaugat columns, with their prior-value columns, start as
        ' NULL. An empty list inserts nothing.
        Dim stringSqlInsert As String = _
        vbTab & "INSERT INTO  EchipamentDecont " & vbCrLf & _
        vbTab & vbTab & "(" & vbCrLf & _
        vbTab & vbTab & vbTab & "  Alte " & vbCrLf & _
        vbTab & vbTab & vbTab & ", AltePr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", codDecont " & vbCrLf & _
        vbTab & vbTab & vbTab & ", codEchipament " & vbCrLf & _
        vbTab & vbTab & vbTab & ", codStructura " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiG " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiGPr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiS " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiSPr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Denumire " & vbCrLf & _
        vbTab & vbTab & vbTab & ", DenumireFisa " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Parametrii " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ParametriiPr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Specificatii " & vbCrLf & _
        vbTab & vbTab & vbTab & ", SpecificatiiPr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", UM " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Cantitate " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Ofertat " & vbCrLf & _
        vbTab & vbTab & vbTab & ", RenuntatAnterior " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Renuntat " & vbCrLf & _
        vbTab & vbTab & vbTab & ", RealizatAnterior " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Realizat " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Adaugat " & vbCrLf & _
        vbTab & vbTab & vbTab & ", codPartener " & vbCrLf & _
        vbTab & vbTab & vbTab & ", DataPret " & vbCrLf & _
        vbTab & vbTab & vbTab & ", DenumirePartener " & vbCrLf & _
        vbTab & vbTab & vbTab & ", EchipamentBeneficiar " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Moneda " & vbCrLf & _
        vbTab & vbTab & vbTab & ", NotaSubsol " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Piese " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Pozitie " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Pret " & vbCrLf & _
        vbTab & vbTab & vbTab & ", TipValoarePiese " & vbCrLf & _
        vbTab & vbTab & vbTab & ", TipValoareTransport " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Transport " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiGProducator " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiSProducator " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ParametriiProducator " & vbCrLf & _
        vbTab & vbTab & vbTab & ", SpecificatiiProducator " & vbCrLf & _
        vbTab & vbTab & vbTab & ", AlteProducator " & vbCrLf & _
        vbTab & vbTab & ")" & vbCrLf & _
        "   SELECT     Alte " & vbCrLf & _
        vbTab & vbTab & vbTab & ", AltePr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", " & codDecont & " AS codDecont " & vbCrLf & _
        vbTab & vbTab & vbTab & ", codEchipament " & vbCrLf & _
        vbTab & vbTab & vbTab & ", codStructura " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiG " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiGPr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiS " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiSPr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Denumire " & vbCrLf & _
        vbTab & vbTab & vbTab & ", DenumireFisa " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Parametrii " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ParametriiPr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Specificatii " & vbCrLf & _
        vbTab & vbTab & vbTab & ", SpecificatiiPr " & vbCrLf & _
        vbTab & vbTab & vbTab & ", UM " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Cantitate " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Cantitate AS Ofertat " & vbCrLf & _
        vbTab & vbTab & vbTab & ", NULL AS RenuntatAnterior " & vbCrLf & _
        vbTab & vbTab & vbTab & ", NULL AS Renuntat " & vbCrLf & _
        vbTab & vbTab & vbTab & ", NULL AS RealizatAnterior " & vbCrLf & _
        vbTab & vbTab & vbTab & ", NULL AS Realizat " & vbCrLf & _
        vbTab & vbTab & vbTab & ", NULL AS Adaugat " & vbCrLf & _
        vbTab & vbTab & vbTab & ", codPartener " & vbCrLf & _
        vbTab & vbTab & vbTab & ", DataPret " & vbCrLf & _
        vbTab & vbTab & vbTab & ", DenumirePartener " & vbCrLf & _
        vbTab & vbTab & vbTab & ", EchipamentBeneficiar " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Moneda " & vbCrLf & _
        vbTab & vbTab & vbTab & ", NotaSubsol " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Piese " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Pozitie " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Pret " & vbCrLf & _
        vbTab & vbTab & vbTab & ", TipValoarePiese " & vbCrLf & _
        vbTab & vbTab & vbTab & ", TipValoareTransport " & vbCrLf & _
        vbTab & vbTab & vbTab & ", Transport " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiGProducator " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ConditiiSProducator " & vbCrLf & _
        vbTab & vbTab & vbTab & ", ParametriiProducator " & vbCrLf & _
        vbTab & vbTab & vbTab & ", SpecificatiiProducator " & vbCrLf & _
        vbTab & vbTab & vbTab & ", AlteProducator" & vbCrLf & _
        vbTab & "FROM Echipament       " & vbCrLf & _
        vbTab & "WHERE codStructura=" & codStructuraListaEchipament

        utilDB.executeNonQuery(stringSqlInsert, cnn, tran)
        ' Must run after the insert. It works on the new codDecont through cmd, which is in the
        ' same transaction and so sees the rows just copied.
        utilEdDev.SetareCantitatiAnterioareEchipamente(codDecont, cmd)
        Return codDecont
    End Function
#End Region

#Region " Structura Deviz/Decont "
    ''' <summary>
    ''' Builds two parallel comma lists: the decont of each decont structure under codParinte, and
    ''' the deviz of that structure's parent. Both lists start with "0", so they are never empty;
    ''' two structures yield a list such as "0, 12, 34". The k-th entries of the two lists belong
    ''' together.
    ''' </summary>
    Private Sub SeteazaCoduriDecontDeviz(ByVal codParinte As Long, ByRef coduriDecont As String, ByRef coduriDeviz As String)
        coduriDecont = "0"
        coduriDeviz = "0"

        Dim codDecont As Long
        Dim codDeviz As Long
        Dim codStructura As Long
        Dim codParinteStruct As Long

        ' Each structure costs three scalar queries through the default connection, outside any
        ' transaction.
        For Each codStructura In getCoduriStructuriDecontDeviz(codParinte)
            codParinteStruct = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura))
            codDecont = getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & codStructura))
            codDeviz = getLongValue(utilDB.executeScalar("SELECT codDeviz FROM Deviz WHERE codStructura=" & codParinteStruct))
            coduriDecont &= ", " & codDecont
            coduriDeviz &= ", " & codDeviz
        Next
    End Sub

    ''' <summary>
    ''' Like SeteazaCoduriDecontDeviz, but the second list holds the parent structure codes, meaning
    ''' the equipment-list structures, rather than deviz codes.
    ''' </summary>
    Private Sub SeteazaCoduriDecontEchipament(ByVal codParinte As Long, ByRef coduriDecont As String, ByRef coduriStructuri As String)
        coduriDecont = "0"
        coduriStructuri = "0"

        Dim codDecont As Long
        Dim codStructura As Long
        Dim codStructEchipament As Long

        For Each codStructEchipament In getCoduriStructuriDecontEchipament(codParinte)
            codStructura = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructEchipament))
            codDecont = getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & codStructEchipament))
            coduriDecont &= ", " & codDecont
            coduriStructuri &= ", " & codStructura
        Next
    End Sub
#End Region

#End Region
#End Region

#Region " Set Setari Coloane "
    ''' <summary>
    ''' Restores column widths and visibility from saved values keyed by header text plus " latime"
    ''' or " vizibil". When nothing is saved, the current width and visible are the defaults. Each
    ''' column gets a context-menu item whose Tag holds the column; salveazaSetariColoane reads
    ''' settings back through these items, so this method must run first. Renaming a header orphans
    ''' its saved values, and two columns with the same header share them.
    ''' </summary>
    Private Sub incarcaSetariColoane()
        ' Coloane Deviz
        cmsCapTabelCD.Items.Clear()
        Dim col As DataGridViewColumn
        Dim strNumeColoana As String
        Dim ctl As ToolStripMenuItem
        For Each col In Me.dgvCorpDeviz.Columns
            ' Deviz columns with a blank header get no menu item, so they are neither restored nor
            ' saved.
            If col.HeaderText.Trim.Length > 0 Then
                strNumeColoana = col.HeaderText
                col.Width = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\Coloane Deviz", strNumeColoana & " latime"), col.Width)
                ctl = New ToolStripMenuItem(strNumeColoana)
                ctl.Tag = col
                ctl.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\Coloane Deviz", strNumeColoana & " vizibil"), True)
                col.Visible = ctl.Checked
                cmsCapTabelCD.Items.Add(ctl)
            End If
        Next

        ' Coloane Lista Echipamente
        cmsCapTabelEchip.Items.Clear()
        Dim col2 As DataGridViewColumn
        Dim strNumeColoana2 As String
        Dim ctl2 As ToolStripMenuItem
        ' Unlike the deviz grid, every equipment column gets an item, even one with an empty
        ' header.
        For Each col2 In Me.dgvEchipamenteAtasate.Columns
            strNumeColoana2 = col2.HeaderText
            col2.Width = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\Coloane Echipamente", strNumeColoana2 & " latime"), col2.Width)
            ctl2 = New ToolStripMenuItem(strNumeColoana2)
            ctl2.Tag = col2
            ctl2.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\Coloane Echipamente", strNumeColoana2 & " vizibil"), True)
            col2.Visible = ctl2.Checked
            cmsCapTabelEchip.Items.Add(ctl2)
        Next

        ' Sumar
        panTotaluriDeviz.Height = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\", "Inaltime sumare"), panTotaluriDeviz.Height)
        tsbtnAfiseazaSumare.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\", "Vizibilitate sumare"), tsbtnAfiseazaSumare.Checked)
    End Sub

    ''' <summary>
    ''' Saves settings by walking the menu items, not the grid columns. Only columns that got an
    ''' item in incarcaSetariColoane are stored, and each item's Tag must hold its
    ''' DataGridViewColumn.
    ''' </summary>
    Private Sub salveazaSetariColoane()
        Dim col As DataGridViewColumn
        Dim ctl As ToolStripMenuItem

        For Each ctl In cmsCapTabelCD.Items
            col = CType(ctl.Tag, DataGridViewColumn)
            clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\Coloane Deviz", ctl.Text & " latime") = col.Width
            clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\Coloane Deviz", ctl.Text & " vizibil") = ctl.Checked
        Next

        Dim col2 As DataGridViewColumn
        Dim ctl2 As ToolStripMenuItem
        For Each ctl2 In cmsCapTabelEchip.Items
            col2 = CType(ctl2.Tag, DataGridViewColumn)
            clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\Coloane Echipamente", CType(ctl2.Text, String) & " latime") = col2.Width
            clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\Coloane Echipamente", CType(ctl2.Text, String) & " vizibil") = ctl2.Checked
        Next

        clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\", "Inaltime sumare") = panTotaluriDeviz.Height
        clsFormatareCheckBox.regKey_DevizD_Value("\Situatii Plata Investitie\", "Vizibilitate sumare") = tsbtnAfiseazaSumare.Checked
    End Sub

#End Region

#Region " Obiecte Devize "
    Private Sub dgvCorpDeviz_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvCorpDeviz.RowPrePaint
        ' Row style is recomputed on every repaint, so changes to a bound row show without
        ' restyling the grid.
        deseneazaLinie(e.RowIndex)
    End Sub

    ''' <summary>
    ''' The row height comes from the data row. The colour comes from the resource type when Tip is
    ''' inside the range Material to Liste, which relies on those enum members being contiguous.
    ''' Otherwise colour and font come from Sursa, and expanded rows become italic. When Ofertat is
    ''' null, the RtDB and RzDB cells are locked and shaded, and Adaugat is made editable; rows with
    ''' Ofertat set are left as they are.
    ''' </summary>
    Private Sub deseneazaLinie(ByVal indexLinie As Integer)
        Dim ro As DataGridViewRow = dgvCorpDeviz.Rows(indexLinie)
        Dim rp As dsDeviz.corpDevizRow = CType(CType(ro.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

        ro.Height = rp.InaltimeLinie

        Dim tipResursa As enum_TipResursaSelectat = CType(rp.Tip, enum_TipResursaSelectat)
        If tipResursa >= enum_TipResursaSelectat.Material AndAlso tipResursa <= enum_TipResursaSelectat.Liste Then
            Select Case tipResursa
                Case enum_TipResursaSelectat.Material
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.Material

                Case enum_TipResursaSelectat.Manopera
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera

                Case enum_TipResursaSelectat.Utilaj
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj

                Case enum_TipResursaSelectat.Transport
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport

                Case enum_TipResursaSelectat.Liste
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
            End Select
        Else
            Select Case rp.Sursa
                Case "G"
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.ArticolGeneric
                Case "NC"
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                    If rp.Expandat AndAlso rp.XpnDB Then
                        seteazaFontLinie(ro, Drawing.FontStyle.Bold Or Drawing.FontStyle.Italic)
                    Else
                        seteazaFontLinie(ro, Drawing.FontStyle.Bold)
                    End If
                Case "A", "D"
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                    If rp.Expandat AndAlso rp.XpnDB Then
                        seteazaFontLinie(ro, Drawing.FontStyle.Italic)
                    Else
                        seteazaFontLinie(ro, Drawing.FontStyle.Regular)
                    End If
                Case Else
                    ro.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                    If rp.Expandat AndAlso rp.XpnDB Then
                        seteazaFontLinie(ro, Drawing.FontStyle.Italic)
                    Else
                        seteazaFontLinie(ro, Drawing.FontStyle.Regular)
                    End If
            End Select
        End If

        If rp.IsOfertatNull Then
            ro.Cells(dgvCD_col_RtDB.Name).ReadOnly = True
            ro.Cells(dgvCD_col_RtDB.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            ro.Cells(dgvCD_col_RzDB.Name).ReadOnly = True
            ro.Cells(dgvCD_col_RzDB.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            ro.Cells(dgvCD_col_Adaugat.Name).ReadOnly = False
            ro.Cells(dgvCD_col_Adaugat.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        End If
    End Sub

    Private Sub seteazaFontLinie(ByVal ro As DataGridViewRow, ByVal stil As Drawing.FontStyle)
        ' Runs on every row paint, so a new Font is created only when the row's current font
        ' differs from the grid font with the requested style. This avoids allocating a font per
        ' repaint.
        Dim fontBaza As Drawing.Font = dgvCorpDeviz.DefaultCellStyle.Font
        Dim fontVechi As Drawing.Font = ro.DefaultCellStyle.Font
        If fontVechi IsNot Nothing AndAlso fontVechi.Style = stil AndAlso fontVechi.Name = fontBaza.Name AndAlso fontVechi.Size = fontBaza.Size AndAlso fontVechi.Unit = fontBaza.Unit Then Return
        ro.DefaultCellStyle.Font = New Drawing.Font(fontBaza, stil)
        ' The replaced font is disposed unless it is the grid's own default font, which is still
        ' in use.
        If fontVechi IsNot Nothing AndAlso fontVechi IsNot fontBaza Then fontVechi.Dispose()
    End Sub
#End Region

#Region " Meniu Devize "
    Private Sub tsmiAtasareDeviz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAtasareDeviz.Click
        ' Only deviz structures under the selected node that have no decont yet are queued, so
        ' running it twice does not create duplicate deconts. The worker takes the list;
        ' RunWorkerAsync throws while the worker is still busy.
        Dim listaStructuriDeviz As List(Of Long) = getCoduriStructuraDevizFaraDecont(trvInvestitiiDeviz.SelectedDataSourceNode.codNod)
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        bgwDevize.RunWorkerAsync(listaStructuriDeviz)
    End Sub
#End Region

#Region " Meniu Lista Echipamente "
    Private Sub tsmiAtasareListaEchipamente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAtasareListaEchipamente.Click
        ' Same flow as tsmiAtasareDeviz_Click for equipment lists without a decont, run on a
        ' separate worker and sharing the same progress bar.
        Dim listaStructuriListaEchipamente As List(Of Long) = getCoduriStructuraListaEchipamenteFaraDecont(trvInvestitiiEchip.SelectedDataSourceNode.codNod)
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        bgwEchipamente.RunWorkerAsync(listaStructuriListaEchipamente)
    End Sub
#End Region

End Class
