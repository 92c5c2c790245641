' Event handlers for a wizard form that edits resources such as materials, labour, machinery and
' transport, including supplier-offer variants. Several handlers open a lookup dialog and then
' reload a combo box or table so the new entry can be chosen at once. Code buttons fill an
' external code from the typed name through getCodEx. When a name field loses focus with its code
' empty, the same lookup runs on its own. The handlers share form state: _tblUM, _tblCAEN, the
' CAEN display and sort settings, AdaugatResursa and _codPretResursa.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Interfata
Imports GarneTo.Utilitare.TextBoxMasca
Imports DataSourceComponents
Imports System.Globalization
Imports DevizD.clsCodEx
Imports GarneTo.Utilitare

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    Public Delegate Sub AdaugatMaterialEventHandler()
    Public Delegate Sub AdaugatTransportEventHandler()
    Public Delegate Sub AdaugatUtilajEventHandler()

    Public Enum SortareCAEN
        codCAEN
        cuvantCheie
        Denumire
    End Enum

    Private Enum SortareCOR
        codCOR
        Denumire
    End Enum

    ''' <summary>
    ''' Values are explicit and start at 1, so 0 is not a named member of this enum.
    ''' </summary>
    Public Enum enum_SursaEditorResurse
        Surse = 1
        Investitii = 2
        Devize = 3
    End Enum
    ''' <summary>
    ''' Members have no explicit values, so they are numbered from 0 in declaration order. Inserting
    ''' or reordering a member changes the number of every later one.
    ''' </summary>
    Public Enum enum_Sursa
        addechipament
        addechipamentlistaechipatasata
        modifechipament
        modifechipamentlistaechipatasata
        addpretutilajlista
        addpretutilaj
        addpretutilajlistapreturi
        modifpretutilajlista
        modifpretutilaj
        addpretechipament
        addpretechipamentlistatasata
        modifpretechipament
        addmanopera
        modifmanopera
        addpretmanopera
        addpretmanoperalistapreturi
        modifpretmanopera
        addutilaj
        modifutilaj
        addmijloctransport
        modifmijloctransport
        addpretmijloctransport
        modifpretmijloctransport
        modifpretechipamlistaatasata
        addtransport
        modiftransport
        addprettransport
        modifprettransport
        addmaterial
        modifmaterial
        modifmaterialoferta
        modifutilajoferta
        addmateriallista
        addutilajlista
        addmaterialoferta
        addutilajoferta
    End Enum

#Region "SELECTARE CAEN"

#End Region

#Region "MATERIAL"

#Region "tab oferta"

    ''' <summary>
    ''' Name display stays checked unless CAEN or keyword display is also checked. The chosen modes
    ''' are then joined as digits, so CAEN plus name gives "13". The CAEN combo on the active tab is
    ''' refilled with the current sort order.
    ''' </summary>
    Private Sub tsmiAfisareDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisareDen.Click

        If tsmiAfisareDen.Checked Then
            If tsmiAfisareCAEN.Checked Or tsmiAfisareCheie.Checked Then tsmiAfisareDen.Checked = False
        Else
            tsmiAfisareDen.Checked = True
        End If

        tipAfisareMateriale = String.Empty
        If tsmiAfisareCAEN.Checked Then tipAfisareMateriale = "1"
        If tsmiAfisareCheie.Checked Then tipAfisareMateriale += "2"
        If tsmiAfisareDen.Checked Then tipAfisareMateriale += "3"
        ' With Option Compare Text, this tab-name comparison ignores case.
        If tabResurse.SelectedTab.Name = "tabMatOferta" Then
            FilareCboCAEN(cbCAENMatOferta, tipSortareMateriale)
        Else
            FilareCboCAEN(cboCAEN, tipSortareMateriale)
        End If
    End Sub

    ''' <summary>
    ''' Any result other than Cancel counts as success. Suppliers are reloaded before selecting the
    ''' returned partner code, so the new partner is already in the list when it is selected.
    ''' </summary>
    Private Sub btnFurnNouMatOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFurnNouMatOferta.Click
        Dim frmPreturi As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        If frmPreturi.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            fillFurnizori(cbFurnMatOferta)
            cbFurnMatOferta.SelectedValue = frmPreturi.PartenerSelectat_codPartener
        End If
    End Sub
    ''' <summary>
    ''' The unit list is reloaded whatever the dialog returns. The adapter starts with empty command
    ''' text, and the query is set just before Fill.
    ''' </summary>
    Private Sub btnUmNouMatOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUmNouMatOferta.Click
        Dim frm As frmComponenteAnexe
        frm = New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, False)
        frm.ShowDialog()
        Dim com As String = ""
        Dim da As New SqlDataAdapter(com, utilDB.dataBaseConnectionString)

        Try
            ' Fill appends rows, so clearing first keeps existing units from being listed twice.
            _tblUM.Clear()
            com = "SELECT Simbol FROM UM"
            da.SelectCommand.CommandText = com
            da.Fill(_tblUM)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A result of "0" from getCodEx means no code was found, so the box is left empty rather than
    ''' showing 0.
    ''' </summary>
    Private Sub btnCodExMatOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCodExMatOferta.Click
        Me.Cursor = Cursors.WaitCursor
        If tbDenMatOferta.Text.Length > 0 Then
            tbCodExMatOferta.Text = getCodEx(tbDenMatOferta.Text, "MaterialOferta")
            If tbCodExMatOferta.Text = "0" Then
                tbCodExMatOferta.Clear()
            End If
        Else
            MessageBox.Show("Trebuie scrisa denumirea materialului inainte de alegerea unui cod", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbDenMatOferta.Select()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Unchecking drops the suggestion filter, so the full CAEN list shows again.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            sugereazaCAENOferta()
        Else
            _tblCAEN.DefaultView.RowFilter = ""
        End If
    End Sub
    ''' <summary>
    ''' Filters _tblCAEN to the CAEN codes linked through CPSA to offer materials whose name starts
    ''' with the first word of the typed name. For "Ciment, gri" the search term is "Ciment".
    ''' </summary>
    Private Sub sugereazaCAENOferta()
        Me.Cursor = Cursors.WaitCursor
        If tbDenMatOferta.Text.Trim <> String.Empty Then
            Dim strSql As String
            Dim codCAENuriOferta As String = ""

            Dim cuvCheie() As String

            ' Split with no arguments breaks on whitespace. The text is trimmed and not empty, so
            ' element 0 always exists. If the first word is only commas or periods, it becomes
            ' empty, and the LIKE pattern then matches every material.
            cuvCheie = tbDenMatOferta.Text.Trim.Split
            cuvCheie(0) = cuvCheie(0).Replace(",", "").Replace(".", "")

            strSql = "SELECT CAEN.codCAEN FROM MaterialOferta INNER JOIN ((CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN) INNER JOIN Link_MaterialOferta_CPSA ON (CPSA.codCPSA = Link_MaterialOferta_CPSA.codCPSA) AND (CPSA.codCAEN =  Link_MaterialOferta_CPSA.codCAEN)) ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta WHERE (((MaterialOferta.Denumire) Like @denumire + '%'))" & vbCrLf & " GROUP BY CAEN.codCAEN"
            Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
            da.SelectCommand.Parameters.AddWithValue("@denumire", cuvCheie(0))
            Dim tbl As New DataTable
            da.Fill(tbl)
            da.Dispose()

            For Each rw As DataRow In tbl.Rows
                ' Each code is wrapped in separators so that a code cannot match part of a longer
                ' one. With ", 10, 20" the test string is ", 10, 20,", which contains ", 10," but
                ' not ", 1,".
                If Not (codCAENuriOferta & ",").Contains(", " & rw(0).ToString & ",") Then
                    If codCAENuriOferta = "" Then
                        codCAENuriOferta = ", " & rw(0).ToString
                    Else
                        codCAENuriOferta &= ", " & rw(0).ToString
                    End If
                End If
            Next
            ' With no codes, the filter becomes IN (0), which leaves only rows whose code is 0.
            ' Otherwise the leading ", " is removed, so ", 10, 20" becomes "10, 20".
            If codCAENuriOferta.Length = 0 Then
                codCAENuriOferta = "0"
            Else
                codCAENuriOferta = codCAENuriOferta.Remove(0, 2)
            End If

            _tblCAEN.DefaultView.RowFilter = "codCAEN IN (" & codCAENuriOferta & ")"
        Else
            _tblCAEN.DefaultView.RowFilter = ""
            ' With an empty name, no suggestion is possible, so the filter is cleared and the
            ' combo reset to 0.
            cbCAENMatOferta.SelectedValue = 0
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region


#End Region

#Region "RESURSA"
    ''' <summary>
    ''' Same flow as the material-offer supplier button, applied to the machinery-offer supplier
    ''' combo.
    ''' </summary>
    Private Sub btnFurnUtOferta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFurnUtOferta.Click
        Dim frmPreturi As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        If frmPreturi.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            fillFurnizori(cbFurnUtOferta)
            cbFurnUtOferta.SelectedValue = frmPreturi.PartenerSelectat_codPartener
        End If
    End Sub

    Private Sub txtPretUti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPretUti.TextChanged
    End Sub

    Private Sub cboMonedaUti_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonedaUti.SelectedIndexChanged
    End Sub

    Private Sub txtUMUti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUMUti.TextChanged
    End Sub
#End Region

#Region "Manopera"
    ''' <summary>
    ''' One handler serves the manopera, utilaj and transport events. It flags that a resource was
    ''' added and resets _codPretResursa to -1.
    ''' </summary>
    Private Sub WizAdaugModifResurse_AdaugatManopera() Handles Me.AdaugatManopera, Me.AdaugatUtilaj, Me.AdaugatTransport
        AdaugatResursa = True
        _codPretResursa = -1
    End Sub

#End Region
    ''' <summary>
    ''' The keypad decimal key is swapped for the current culture's decimal separator, so it types a
    ''' comma where the culture uses one. Returning True stops the original key; every other key
    ''' goes to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData

            Case Keys.Decimal

                SendKeys.Send(CultureInfo.CurrentCulture.NumberFormat().NumberDecimalSeparator)
                Return True

        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    ''' <summary>
    ''' The Validated handlers below all follow one pattern. When a name has been typed and its code
    ''' is still empty, the matching code button's handler runs as if clicked.
    ''' </summary>
    Private Sub txtDenMatTeh_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDenMatTeh.Validated
        If (Not String.IsNullOrEmpty(txtDenMatTeh.Text)) AndAlso (String.IsNullOrEmpty(txtCod.Text)) Then
            btnCoduri_Click(sender, e)
        End If
    End Sub

    Private Sub tbDenMatOferta_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDenMatOferta.Validated
        If (Not String.IsNullOrEmpty(tbDenMatOferta.Text)) AndAlso (String.IsNullOrEmpty(tbCodExMatOferta.Text)) Then
            btnCodExMatOferta_Click(sender, e)
        End If
    End Sub

    Private Sub txtDenMan_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDenMan.Validated
        If (Not String.IsNullOrEmpty(txtDenMan.Text)) AndAlso (String.IsNullOrEmpty(txtCodMan.Text)) Then
            btnCoduriMan_Click(sender, e)
        End If
    End Sub

    Private Sub txtDenUti_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDenUti.Validated
        If (Not String.IsNullOrEmpty(txtDenUti.Text)) AndAlso (String.IsNullOrEmpty(txtCodUti.Text)) Then
            btnCoduriUt_Click(sender, e)
        End If
    End Sub

    Private Sub tbDenUtOferta_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDenUtOferta.Validated
        If (Not String.IsNullOrEmpty(tbDenUtOferta.Text)) AndAlso (String.IsNullOrEmpty(tbCodExUtOferta.Text)) Then
        End If
    End Sub


    Private Sub txtDenumireTransport_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDenumireTransport.Validated
        If (Not String.IsNullOrEmpty(txtDenumireTransport.Text)) AndAlso (String.IsNullOrEmpty(txtCodTransport.Text)) Then
            btnCoduriTransp_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Same code lookup as the material-offer button but against "UtilajOferta". It runs without
    ''' checking for an empty name and without changing the cursor.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        tbCodExUtOferta.Text = getCodEx(tbDenUtOferta.Text, "UtilajOferta")
        If tbCodExUtOferta.Text = "0" Then
            tbCodExUtOferta.Clear()
        End If
    End Sub
End Class
