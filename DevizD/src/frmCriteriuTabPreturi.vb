' Implements a dialog that returns a saved filter condition for supplier partners, either chosen
' from the stored criteria or built anew from selected suppliers and date bounds. Load fills three
' DataTables and binds them to list boxes, and the county list narrows the visible suppliers
' through a RowFilter on the partners table's default view. In new-criterion mode, OK validates
' the name and the supplier selection, builds the condition text, and saves it under the
' 'OferteMat' category in one transaction. Callers read Cheie and CodCategorie, and Denumire, once
' the dialog has returned OK.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Public Class frmCriteriuTabPreturi
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtdenumire.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        lstJudete.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        lstFurnizori.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

    End Sub

    ''' <summary>
    ''' Filter condition text built here or read from CriteriiFiltrare.Cheie, for example
    ''' "codPartener IN (3, 7) AND DATEDIFF(...) &gt;=0".
    ''' </summary>
    Private _cheie As String
    Private _codCategorie As Long

    Private _dtJudete As New DataTable
    Private _dtParteneri As New DataTable
    Private _dtCriterii As New DataTable

    Public Property Cheie() As String
        Get
            Return _cheie
        End Get
        Set(ByVal value As String)
            _cheie = value
        End Set
    End Property

    Public Property CodCategorie() As Long
        Get
            Return _codCategorie
        End Get
        Set(ByVal value As Long)
            _codCategorie = value
        End Set
    End Property

    ''' <summary>
    ''' In new mode this is the typed name; otherwise it is the Denumire column of the selected row,
    ''' which is the bare NumeFiltrare without the date suffix; it is "" when no criterion is
    ''' selected.
    ''' </summary>
    Public ReadOnly Property Denumire() As String
        Get
            If Me.rdbtnCriteriuNou.Checked = True Then
                Return Me.txtdenumire.Text
            ElseIf Me.lstCriterii.SelectedIndex > -1 Then
                Dim row As DataRow = DirectCast(Me.lstCriterii.SelectedItem, DataRowView).Row
                Return row("Denumire").ToString
            End If
            Return ""
        End Get
    End Property

    Private Sub frmCriteriuTabPreturi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is never opened here because SqlDataAdapter.Fill opens and closes it
        ' around each fill.
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        ' Only partners whose Atribute contains an F are loaded, so these are the only ones the
        ' supplier list can offer.
        Dim sqlStr As String = "SELECT codPartener, Denumire, Localitate FROM Parteneri WHERE Atribute LIKE '%F%'"
        Dim objDad As New SqlDataAdapter(sqlStr, conn)
        objDad.Fill(_dtParteneri)

        Me.lstFurnizori.DataSource = _dtParteneri
        Me.lstFurnizori.DisplayMember = "Denumire"
        Me.lstFurnizori.ValueMember = "codPartener"

        ' Lists each county name that occurs as some partner's Localitate, once, so the county
        ' list only offers counties that have partners.
        sqlStr = "SELECT DISTINCT Judet FROM Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate"
        ' The same adapter and connection are reused, and only the command text changes between
        ' fills.
        objDad.SelectCommand.CommandText = sqlStr
        objDad.Fill(_dtJudete)

        Me.lstJudete.DataSource = _dtJudete
        Me.lstJudete.DisplayMember = "Judet"
        Me.lstJudete.ValueMember = "Judet"

        ' Applies the filter for whatever county selection the list holds right after binding.
        afiseazaParteneri()

        ' Denumire keeps the plain name for the Denumire property, while NumeFiltrare adds the
        ' date in brackets for display; ORDER BY Data DESC puts the newest criteria first.
        sqlStr = "SELECT Cheie, codCategorie, NumeFiltrare AS Denumire, NumeFiltrare + '( ' + CAST(Data AS varchar) +' )' AS NumeFiltrare FROM CriteriiFiltrare " & vbCrLf & _
            "ORDER BY Data DESC"
        objDad.SelectCommand.CommandText = sqlStr
        objDad.Fill(_dtCriterii)

        Me.lstCriterii.DataSource = _dtCriterii
        Me.lstCriterii.DisplayMember = "NumeFiltrare"
    End Sub

    ''' <summary>
    ''' Rebuilds the supplier filter from the selected counties. With none selected, only partners
    ''' with an empty Localitate stay visible. Selecting Cluj and Alba builds ", 'Cluj', 'Alba'",
    ''' which becomes "Localitate IN ('Cluj', 'Alba')".
    ''' </summary>
    Private Sub afiseazaParteneri()
        If Me.lstJudete.SelectedItems.Count = 0 Then
            _dtParteneri.DefaultView.RowFilter = "Localitate =''"
        Else
            Dim judet As DataRow
            Dim sirJudete As String = ""
            For Each itmjudet As Object In Me.lstJudete.SelectedItems
                judet = DirectCast(itmjudet, DataRowView).Row
                sirJudete &= ", '" & judet("Judet").ToString & "'"
            Next
            ' Strips the leading ", "; the Else branch guarantees at least one county, so the
            ' string is never shorter than two characters.
            sirJudete = sirJudete.Substring(2)
            _dtParteneri.DefaultView.RowFilter = "Localitate IN (" & sirJudete & ")"
        End If
    End Sub

    ''' <summary>
    ''' Passes only when the cleaned name is non-empty and no criterion in the 'OferteMat' category
    ''' already uses it as NumeFiltrare; sets or clears the error icon on the text box accordingly.
    ''' </summary>
    Private Function verificareDenumire() As Boolean
        If Not utilDB.OptimizareStrForSql(txtdenumire.Text, True) = "" Then
            Dim sqlStr As String = "SELECT COUNT(*) FROM CriteriiFiltrare CF INNER JOIN CategoriiCriteriiFiltrare CCF " & vbCrLf & _
                "   ON CF.codCategorie = CCF.codCategorie" & vbCrLf & _
                "WHERE CCF.Denumire='OferteMat' AND NumeFiltrare='" & utilDB.OptimizareStrForSql(txtdenumire.Text, True) & "'"
            Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
            If CInt(utilDB.executeScalar(sqlStr, conn)) > 0 Then
                err.SetError(txtdenumire, "Exista deja un criteriu cu aceasta denumire!")
                Return False
            Else
                err.SetError(txtdenumire, "")
                Return True
            End If
        Else
            err.SetError(txtdenumire, "Trebuie sa introduceti o denumire!")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Requires at least one selected supplier, and clears the error icon once that holds.
    ''' </summary>
    Private Function verificareFurnizori() As Boolean
        If Me.lstFurnizori.SelectedItems.Count = 0 Then
            err.SetError(Me.lstFurnizori, "Trebuie sa selectati unul sau mai multi furnizori!")
            Return False
        Else
            err.SetError(Me.lstFurnizori, "")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Validation runs name first. A failed name check exits before the supplier check, so the
    ''' supplier error icon is not refreshed in that case.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.rdbtnCriteriuNou.Checked = True Then
            If verificareDenumire() = True Then
                If verificareFurnizori() = False Then Exit Sub
                Dim row As DataRow
                Dim sirCodFurnizori As String = ""
                For Each itmFur As Object In Me.lstFurnizori.SelectedItems
                    row = DirectCast(itmFur, DataRowView).Row
                    sirCodFurnizori &= ", " & row("codPartener").ToString
                Next
                sirCodFurnizori = sirCodFurnizori.Substring(2)
                ' Selected codes 3 and 7 give ", 3, 7", then "3, 7", so the key becomes
                ' "codPartener IN (3, 7)".
                _cheie = "codPartener IN (" & sirCodFurnizori & ")"

                ' A checked box turns its own date off (see the CheckedChanged handlers). So with
                ' only Min checked the key bounds Data by the maximum date, and with only Max
                ' checked by the minimum date. With neither box checked both dates bound Data, and
                ' with both checked no date condition is added.
                If chkMin.Checked = True AndAlso Not chkMax.Checked = True Then
                    ' DATEDIFF(day, Data, max) >= 0 keeps rows whose Data falls on or before the
                    ' maximum date.
                    _cheie &= " AND DATEDIFF(day,Data," & Optim.DataInString(dtpDataMaxima.Value) & ") >=0"
                ElseIf Not chkMin.Checked = True AndAlso chkMax.Checked = True Then
                    ' DATEDIFF(day, min, Data) >= 0 keeps rows whose Data falls on or after the
                    ' minimum date.
                    _cheie &= " AND DATEDIFF(day," & Optim.DataInString(dtpDataMinima.Value) & ",Data) >=0"
                ElseIf Not chkMin.Checked = True AndAlso Not chkMax.Checked = True Then
                    _cheie &= " AND DATEDIFF(day," & Optim.DataInString(dtpDataMinima.Value) & ",Data) >=0"
                    _cheie &= " AND DATEDIFF(day,Data," & Optim.DataInString(dtpDataMaxima.Value) & ") >=0"
                End If

                Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
                ' Opened explicitly because the helper calls below share this connection and its
                ' transaction.
                conn.Open()
                Dim trans As SqlTransaction = conn.BeginTransaction
                Try
                    ' Looks up the 'OferteMat' category. If it is absent, a code is taken from
                    ' clsGetCod and the category row is inserted in the same transaction.
                    Dim sqlStr As String = "SELECT codCategorie FROM CategoriiCriteriiFiltrare WHERE Denumire='OferteMat'"
                    Dim iCod As Object = utilDB.executeScalar(sqlStr, conn, trans)
                    If Not iCod Is Nothing AndAlso Not IsDBNull(iCod) Then
                        _codCategorie = CLng(iCod)
                    Else
                        _codCategorie = (New clsGetCod("CategoriiCriteriiFiltrare", "codCategorie", conn, trans)).getCodMax
                        sqlStr = "INSERT INTO CategoriiCriteriiFiltrare (codCategorie, Denumire)" & vbCrLf & _
                            "VALUES (" & CodCategorie.ToString & ", 'OferteMat')"
                        utilDB.executeNonQuery(sqlStr, conn, trans)
                    End If

                    ' Rejects an identical condition already stored in this category. Exit Sub
                    ' still runs Finally, which rolls back any category insert and leaves the
                    ' dialog open.
                    sqlStr = "SELECT COUNT(*) FROM CriteriiFiltrare " & vbCrLf & _
                        "WHERE Cheie='" & utilDB.OptimizareStrForSql(_cheie, True) & "' AND codCategorie=" & _codCategorie
                    If CInt(utilDB.executeScalar(sqlStr, conn, trans)) > 0 Then
                        MessageBox.Show("Exista deja un criteriu cu aceste conditii!")
                        Exit Sub
                    End If

                    sqlStr = "INSERT INTO CriteriiFiltrare (Cheie, codCategorie, Data, NumeFiltrare)" & vbCrLf & _
                        "VALUES ('" & utilDB.OptimizareStrForSql(_cheie, True) & "', " & _
                        _codCategorie & ", GETDATE(), '" & utilDB.OptimizareStrForSql(txtdenumire.Text, True) & "')"
                    utilDB.executeNonQuery(sqlStr, conn, trans)
                    ' After Commit, the Rollback in Finally throws, and the empty Catch absorbs
                    ' it. On an exception before this line, the rollback undoes both inserts and
                    ' the exception still propagates.
                    trans.Commit()

                    ' Setting DialogResult closes the modal dialog with OK.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Finally
                    Try
                        trans.Rollback()
                    Catch
                    End Try
                    conn.Close()
                End Try
            End If
        Else
            ' Existing-criterion mode touches no database. It copies the key and category from the
            ' selected row, or flags the list and keeps the dialog open.
            If Me.lstCriterii.SelectedIndex = -1 Then
                err.SetError(Me.lstCriterii, "Trebuie sa alegeti un criteriu!")
            Else
                'valid
                Dim row As DataRow = DirectCast(Me.lstCriterii.SelectedItem, DataRowView).Row
                _cheie = row("Cheie").ToString
                _codCategorie = CLng(row("codCategorie"))

                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' New mode shows only Panel2 and existing mode only Panel1, so exactly one panel is visible.
    ''' </summary>
    Private Sub rdbtnCriteriuNou_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbtnCriteriuNou.CheckedChanged
        Me.SplitContainer1.Panel1Collapsed = rdbtnCriteriuNou.Checked
        Me.SplitContainer1.Panel2Collapsed = Not rdbtnCriteriuNou.Checked
    End Sub

    ''' <summary>
    ''' Re-filters the suppliers on every change in the county selection.
    ''' </summary>
    Private Sub lstJudete_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstJudete.SelectedIndexChanged
        afiseazaParteneri()
    End Sub

    ''' <summary>
    ''' A disabled picker's value is never read by btnOK, because the branch that runs then omits
    ''' that date.
    ''' </summary>
    Private Sub chkMin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMin.CheckedChanged
        Me.dtpDataMinima.Enabled = Not Me.chkMin.Checked
    End Sub

    Private Sub chkMax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMax.CheckedChanged
        Me.dtpDataMaxima.Enabled = Not Me.chkMax.Checked
    End Sub
End Class
