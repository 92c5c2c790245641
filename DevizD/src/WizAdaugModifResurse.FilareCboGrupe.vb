' Edits existing resources. modificaUtilaj validates a machine and writes it in one transaction,
' the two material setup routines load a stored record into their tab pages, and the
' FilareCboGrupe routines bind category combos from group tables and preselect a group.
' _sursaEditor decides where data is read from and written to: Surse uses the catalogue tables,
' while Investitii uses the Resursa and GrupResursa rows of estimate _codDeviz. The material setup
' calls FilareCboGrupeMateriale before reading the record, because it then looks up the record's
' group in that combo's DataSource table. After a successful machine save, Modificare decides
' whether the form closes with OK or stays open and refreshes the parent's grid.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports ConstructPM
Imports PMClase
Imports DevizGeneral.General

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the machine checks in order, and the first one that fails ends the method before any
    ''' connection is opened.
    ''' </summary>
    Private Sub modificaUtilaj()
        frmWinDocBase.frmCronometru_startCronometrare()

        ' In Investitii mode the name and code checks are skipped, because the changes go to the
        ' estimate's Resursa row rather than to Utilaj.
        If _sursaEditor <> enum_SursaEditorResurse.Investitii AndAlso Not verificaDenumireUtilaj() Then
            Return
        End If
        If Not verificaUMUtilaj() Then
            Return
        End If
        If Not verificaTipUtilaj() Then
            Return
        End If
        If Not verificaConsumUtilaj() Then
            Return
        End If
        If _sursaEditor <> enum_SursaEditorResurse.Investitii AndAlso Not verificaCodUtilaj() Then
            Return
        End If
        If Not verificaPretManoperaUtilaj() Then
            Return
        End If
        If Not verificaAlteCheltUtilaj() Then
            Return
        End If
        ' One connection and one transaction cover every statement of whichever branch runs, so
        ' the resource row and its link or group rows change together or not at all.
        Dim dbCon As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        dbCon.Open()
        Dim dbTrans As SqlTransaction
        dbTrans = dbCon.BeginTransaction
        Try
            Dim sqlstr As String
            Dim sqlstr2 As String
            ' An editor source other than Surse or Investitii matches no Case, so the transaction
            ' commits with no statement run and the close-or-refresh step below still happens.
            Select Case _sursaEditor
                Case enum_SursaEditorResurse.Surse
                    ' Name, unit and type are written on every save. The optional columns below
                    ' are appended only when their field is non-empty, so clearing a field leaves
                    ' the stored value unchanged.
                    sqlstr = "UPDATE Utilaj SET " &
                        "Denumire='" & utilDB.OptimizareStrForSql(txtDenUti.Text) & "', " &
                        "UM='" & utilDB.OptimizareStrForSql(txtUMUti.Text) & "', " &
                        "Tip='" & cboTipUtilaj.Text.Replace("'", "''") & "'"
                    If Not txtConsum.Text = "" Then
                        sqlstr = sqlstr & ", " & "ConsumCarburant=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(txtConsum.Text))
                    End If
                    If Not txtCodUti.Text = "" Then
                        sqlstr = sqlstr & ", " & "codEx='" & utilDB.OptimizareStrForSql(txtCodUti.Text, True) & "'"
                    End If
                    If Not txtPretManPeOra.Text = "" Then
                        sqlstr = sqlstr & ", " & "PretManopera=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(txtPretManPeOra.Text))
                    End If
                    If Not txtAlteCheltPeOra.Text = "" Then
                        sqlstr = sqlstr & ", " & "pretAlteChelt=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(txtAlteCheltPeOra.Text))
                    End If
                    ' A currency is written only when an item is selected and its text is not
                    ' empty. SelectedItem is tested for Nothing first, because calling ToString on
                    ' Nothing would throw.
                    If Not cboMonedaUtiCostMan.SelectedItem Is Nothing Then
                        If Not cboMonedaUtiCostMan.SelectedItem.ToString = "" Then
                            sqlstr = sqlstr & ", " & "pretManoperaMoneda='" & cboMonedaUtiCostMan.SelectedItem.ToString & "'"
                        End If
                    End If
                    If Not cboMonedaUtiCostDiv.SelectedItem Is Nothing Then
                        If Not cboMonedaUtiCostDiv.SelectedItem.ToString = "" Then
                            sqlstr = sqlstr & ", " & "pretAlteCheltMoneda='" & cboMonedaUtiCostDiv.SelectedItem.ToString & "'"
                        End If
                    End If

                    ' The WHERE clause limits the update to the machine identified by _codResursa.
                    sqlstr = sqlstr & " WHERE codUtilaj=" & _codResursa
                    utilDB.executeNonQuery(sqlstr, dbCon, dbTrans)

                    ' Moves the machine to the group chosen in cboCateg, whose SelectedValue is
                    ' the codGrupUtilaj bound by FilareCboGrupeUtilaj. A machine with no link row
                    ' is left unchanged.
                    sqlstr = "UPDATE Link_Utilaj_GrupUtilaj " & _
                              "SET codGrupUtilaj = " & cboCateg.SelectedValue & " " & _
                              "WHERE (codUtilaj = " & _codResursa & ") "
                    utilDB.executeNonQuery(sqlstr, dbCon, dbTrans)

                Case enum_SursaEditorResurse.Investitii
                    ' The name goes into DenumireAlternativa and the code into Simbol of the
                    ' estimate's Resursa row. Unlike the Surse branch, Simbol is written even when
                    ' the code box is empty.
                    sqlstr = "UPDATE    Resursa" & vbCrLf & _
                    "SET DenumireAlternativa = '" & utilDB.OptimizareStrForSql(txtDenUti.Text) & "', " & vbCrLf & _
                        "UM='" & utilDB.OptimizareStrForSql(txtUMUti.Text) & "', " & vbCrLf & _
                        "Simbol='" & utilDB.OptimizareStrForSql(txtCodUti.Text) & "', " & vbCrLf & _
                        "TipUtilaj='" & cboTipUtilaj.Text.Replace("'", "''") & "' " & vbCrLf
                    If Not txtConsum.Text = "" Then
                        sqlstr = sqlstr & ",ConsumCarburant=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(txtConsum.Text)) & " " & vbCrLf
                    End If
                    If Not txtPretManPeOra.Text = "" Then
                        sqlstr = sqlstr & ", " & "PretManopera=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(txtPretManPeOra.Text)) & " " & vbCrLf
                    End If
                    If Not txtAlteCheltPeOra.Text = "" Then
                        sqlstr = sqlstr & ",AlteCheltuieli=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(txtAlteCheltPeOra.Text)) & " " & vbCrLf
                    End If
                    If Not cboMonedaUtiCostMan.SelectedItem Is Nothing Then
                        If Not cboMonedaUtiCostMan.SelectedItem.ToString = "" Then
                            sqlstr = sqlstr & ",MonedaPretManopera='" & cboMonedaUtiCostMan.Text & "' " & vbCrLf
                        End If
                    End If
                    If Not cboMonedaUtiCostDiv.SelectedItem Is Nothing Then
                        If Not cboMonedaUtiCostDiv.SelectedItem.ToString = "" Then
                            sqlstr = sqlstr & ",MonedaAlteCheltuieli='" & cboMonedaUtiCostDiv.Text & "' " & vbCrLf
                        End If
                    End If
                    ' sqlstr is kept unchanged, and the WHERE clause is added only in sqlstr2, so
                    ' the update applies to resource _codResursa inside estimate _codDeviz alone.
                    sqlstr2 = sqlstr & "WHERE     (codDeviz = " & _codDeviz & ") AND (codResursa = " & _codResursa & ")"
                    utilDB.executeNonQuery(sqlstr2, dbCon, dbTrans)

                    ' Only GrupResursa rows of type 'D' in the same estimate that are linked to
                    ' this resource through Link_GrupResursa_Resursa get the new name, unit and
                    ' symbol. The join matches on estimate, position in the estimate and group
                    ' code.
                    sqlstr2 = "UPDATE    GrupResursa" & vbCrLf & _
                                "SET              DenumireAlternativa = '" & utilDB.OptimizareStrForSql(txtDenUti.Text) & "', " & vbCrLf & _
                                "UM = '" & utilDB.OptimizareStrForSql(txtUMUti.Text) & "', " & vbCrLf & _
                                "Simbol = '" & utilDB.OptimizareStrForSql(txtCodUti.Text) & "'" & vbCrLf & _
                    "FROM         Link_GrupResursa_Resursa INNER JOIN" & vbCrLf & _
                "                      GrupResursa ON Link_GrupResursa_Resursa.codDeviz = GrupResursa.codDeviz AND Link_GrupResursa_Resursa.PozitieInDeviz = GrupResursa.PozitieInDeviz AND" & vbCrLf & _
                "                       Link_GrupResursa_Resursa.codGrupResursa = GrupResursa.codGrupResursa" & vbCrLf & "" & _
                    "WHERE     (Link_GrupResursa_Resursa.codResursa = " & _codResursa & ") AND (GrupResursa.Tip = 'D') AND (GrupResursa.codDeviz = " & _codDeviz & ")"
                    utilDB.executeNonQuery(sqlstr2, dbCon, dbTrans)
            End Select
            ' Commit is reached only when every statement of the branch has succeeded.
            dbTrans.Commit()
        Catch ex As Exception
            ' Any failure undoes both updates, shows the message with its stack trace and returns
            ' without closing the form or refreshing the parent.
            dbTrans.Rollback()
            MessageBox.Show(ex.Message & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Finally
            ' Runs on both the success path and the failure path, so the connection is released
            ' either way.
            dbCon.Close()
        End Try
        ' When Modificare is true the form closes with OK. Otherwise it stays open, the parent's
        ' machine table is reloaded, and the whole grid is refilled only when it has no rows.
        If Modificare = True Then
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Else
            parinte.filltblUtilaje()
            If parinte.dgvResurse.Rows.Count = 0 Then
                parinte.fillGrid()
            End If
        End If
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Utilaj")
    End Sub
    ''' <summary>
    ''' Shows only the material tab, swaps the wizard buttons for the record navigation buttons,
    ''' hides the reference price fields, and then loads the material's stored values.
    ''' </summary>
    Private Sub configFormModificareMaterial()

        ' CONFIGURARI TAB PAGE MATERIAL
        If Not tabResurse.SelectedTab Is tabMaterial Then
            ' The pages are cleared and re-added only when the material tab is not already
            ' selected, so a repeated call does not rebuild them.
            tabResurse.TabPages.Clear()
            tabResurse.TabPages.Add(tabMaterial)
            tabResurse.SelectedTab = tabMaterial
        End If

        btnBack.Visible = False
        btnNext.Visible = False
        btnPrev.Visible = True
        btnFwd.Visible = True

        'dezactivam ce nu trebuie sa faca userul
        cboMoneda.Enabled = False
        txtPretRef.Enabled = False
        cboMoneda.Visible = False
        txtPretRef.Visible = False
        Label50.Visible = False
        Label40.Visible = False
        Label52.Visible = False
        Label53.Visible = False
        Label41.Visible = False
        cboLista.Enabled = False

        btnAdauga.Visible = False

        ' sub-proc de populare a cboGrupeMateriale
        FilareCboGrupeMateriale()

        ' The adapter starts with an empty command. It is used only after the record read, to fill
        ' the UM table once its CommandText has been set.
        Dim daMat As SqlDataAdapter
        Dim sqlstr As String = ""
        daMat = New SqlDataAdapter(sqlstr, utilDB.dataBaseConnectionString)
        ' sUM stays "buc" unless the record supplies a unit. It is applied to cboUMMatTeh only
        ' after that combo has been bound to the UM table.
        Dim sUM As String = "buc"
        ' Both currency combos start at lei. A returned row then overwrites them with the stored
        ' currencies.
        cboMoneda.SelectedItem = "lei"
        cboMonedaFraht.SelectedItem = "lei"
        Try
            Select Case Me._sursaEditor
                Case enum_SursaEditorResurse.Surse
                    ' The inner joins require a CPSA link and a price row, so a material missing
                    ' either returns no row and the form keeps its defaults. The group link is a
                    ' left join, so a material without a group still loads, with a null
                    ' codGrupaMateriale.
                    sqlstr = "SELECT     MaterialTehnologic.Denumire, MaterialTehnologic.UM, MaterialTehnologic.Greutate, MaterialTehnologic.Fraht, MaterialTehnologic.MonedaFraht, " & vbCrLf & _
                      "                      MaterialTehnologic.codEx, Link_MaterialTehnologic_CPSA.codCAEN, PretMaterialTehnologic.Moneda, PretMaterialTehnologic.Pret, " & vbCrLf & _
                      "                      PretMaterialTehnologic.IndexPretReferinta, Link_MaterialTehnologic_GrupeMateriale.codGrupaMateriale,MaterialTehnologic.Vagonabil" & vbCrLf & _
                      "FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
                      "                      Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
                      "                      PretMaterialTehnologic ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial LEFT OUTER JOIN" & vbCrLf & _
                      "                      Link_MaterialTehnologic_GrupeMateriale ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_GrupeMateriale.codMaterial" & vbCrLf & _
                    "WHERE     (MaterialTehnologic.codMaterial = " & Me._codResursa & ")"

                Case enum_SursaEditorResurse.Investitii
                    ' The aliases match the column names of the Surse query, so the reader code
                    ' below serves both modes. Fraht is computed as PretAuto times Greutate
                    ' divided by 1000, for example 50 × 2000 / 1000 = 100. The FROM and WHERE
                    ' parts are appended from getSqlsFromWhereResursaInvestitii.
                    sqlstr = "SELECT     DenumireAlternativa AS Denumire, " & vbCrLf & _
                        "UM, " & vbCrLf & _
                        "Greutate, " & vbCrLf & _
                        "(PretAuto*Greutate)/1000 AS Fraht, " & vbCrLf & _
                        "MonedaPretAuto AS MonedaFraht, " & vbCrLf & _
                        "Simbol AS codEx, " & vbCrLf & _
                        "codGrup1 AS codCAEN, " & vbCrLf & _
                        "Moneda, " & vbCrLf & _
                        "Pret, " & vbCrLf & _
                        "ResursaTransportataSantier As Vagonabil, " & vbCrLf & _
                        "IndexPretReferinta, " & vbCrLf & _
                        "codGrupaMateriale, " & vbCrLf & _
                        "DenumireTransport, " & vbCrLf & _
                        "DenumireGrupaMateriale AS DenumireGrupa, " & vbCrLf & _
                        "DenumireGrupaMateriale + ' - ' + DenumireTransport AS DenumireGrupaMateriale" & vbCrLf & _
                        Me.getSqlsFromWhereResursaInvestitii

                Case Else
                    ' The exception reaches the outer handler and is shown as a message, and the
                    ' record fields stay at their defaults.
                    Throw New Exception("Caz neprevazut: " & Me._sursaEditor.ToString)

            End Select

            ' The reader gets its own connection, separate from the adapter, and the Finally below
            ' closes it.
            Dim cmdMat As New SqlCommand(sqlstr, New SqlConnection(utilDB.dataBaseConnectionString))
            Try
                cmdMat.Connection.Open()
                Dim drMat As SqlDataReader = cmdMat.ExecuteReader
                Try
                    If drMat.Read Then
                        ' In Surse mode _codCAEN comes from the CPSA link, and in Investitii mode
                        ' from codGrup1 through its alias.
                        _codCAEN = drMat("codCAEN")
                        txtDenMatTeh.Text = drMat("Denumire").ToString
                        ' The loaded name and code are also kept in their own fields, so they
                        ' survive later edits to the text boxes.
                        denumireInitialaMaterialTehnologic = txtDenMatTeh.Text
                        txtCod.Text = drMat("codEx").ToString
                        codExInitialMaterialTehnologic = txtCod.Text
                        txtGreutate.Text = drMat("Greutate").ToString
                        ' A null freight falls back to 1. In Investitii mode Fraht is null
                        ' whenever PretAuto or Greutate is null, because SQL arithmetic with a
                        ' null operand yields null.
                        If (Not IsNothing(drMat("Fraht"))) AndAlso (Not IsDBNull(drMat("Fraht"))) Then
                            txtFraht.Text = drMat("Fraht").ToString
                        Else
                            txtFraht.Text = "1"
                        End If
                        cboMonedaFraht.Text = drMat("MonedaFraht").ToString
                        txtPretRef.Text = drMat("Pret").ToString
                        sUM = drMat("UM").ToString
                        ckbVagonabil.Checked = Optim.getBoolValue(drMat("Vagonabil"))
                        ' _pret and _monedaM keep the stored price and currency even though the
                        ' price controls are hidden.
                        _pret = drMat("Pret").ToString
                        _monedaM = drMat("Moneda").ToString
                        cboMoneda.Text = _monedaM

                        ' This table is the one FilareCboGrupeMateriale bound earlier, so the
                        ' lookup here depends on that call having already run.
                        Dim dt As DataTable = cboGrupeMateriale.DataSource
                        If IsDBNull(drMat("codGrupaMateriale")) Then
                            cboGrupeMateriale.SelectedValue = 12
                        Else
                            ' Looks up the record's group in the bound table, so SelectedValue
                            ' below can match it.
                            Dim drow As DataRow() = dt.Select("codGrupaMateriale = " & drMat("codGrupaMateriale").ToString)
                            ' A group missing from the table is appended as a new row built from
                            ' the reader's group columns, so it becomes selectable.
                            If drow.Length = 0 Then
                                Dim newdr As DataRow = dt.NewRow
                                newdr("codGrupaMateriale") = drMat("codGrupaMateriale")
                                newdr("DenumireTransport") = drMat("DenumireTransport")
                                newdr("DenumireGrupa") = drMat("DenumireGrupa")
                                newdr("DenumireGrupaMateriale") = drMat("DenumireGrupaMateriale")

                                dt.Rows.Add(newdr)
                            Else
                                ' When the group is already there, its display text is replaced
                                ' only if the reader has a DenumireGrupaMateriale column.
                                ' GetSchemaTable lists the reader's columns, and only the
                                ' Investitii query returns that one.
                                If drMat.GetSchemaTable().Select("ColumnName = 'DenumireGrupaMateriale'").Length > 0 Then
                                    drow(0)("DenumireGrupaMateriale") = drMat("DenumireGrupaMateriale").ToString
                                End If
                            End If

                            cboGrupeMateriale.SelectedValue = drMat("codGrupaMateriale")
                        End If
                    End If
                Catch ex As Exception
                    ' Rethrowing sends the error outward only after the Finally blocks have closed
                    ' the reader and the connection.
                    Throw ex
                Finally
                    drMat.Close()
                End Try
            Catch ex As Exception
                Throw ex
            Finally
                cmdMat.Connection.Close()
            End Try

            ' The UM table is loaded after the record read, so setting Text to the stored unit
            ' then selects the matching Simbol.
            _tblUM = New DataTable("UM")
            sqlstr = "SELECT Simbol FROM UM"
            daMat.SelectCommand.CommandText = sqlstr
            daMat.Fill(_tblUM)
            Me.cboUMMatTeh.DataSource = _tblUM
            cboUMMatTeh.DisplayMember = "Simbol"
            cboUMMatTeh.ValueMember = "Simbol"
            cboUMMatTeh.Text = sUM

            FilareCboCAEN(cboCAEN, WizAdaugModifResurse.SortareCAEN.codCAEN)
        Catch ex As Exception
            ' Every error from this setup ends here, including the rethrown reader errors and the
            ' unexpected editor source. The form stays open with whatever had been loaded so far.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the material setup, but always reads the MaterialOferta tables, whatever
    ''' _sursaEditor holds.
    ''' </summary>
    Private Sub configFormModificareMaterialOferta()
        ' CONFIGURARI TAB PAGE MATERIAL OFERTA
        If Not tabResurse.SelectedTab Is tabMatOferta Then
            ' Here the button and label visibility is also set only when the tab was not already
            ' selected, so a repeated call just reloads the data.
            tabResurse.TabPages.Clear()
            tabResurse.TabPages.Add(tabMatOferta)
            tabResurse.SelectedTab = tabMatOferta

            btnBack.Visible = False
            btnNext.Visible = False
            btnPrev.Visible = True
            btnFwd.Visible = True

            cbMonedaMatOferta.Enabled = False
            tbPrRefMatOferta.Enabled = False

            cbMonedaMatOferta.Visible = False
            cbUmMatOferta.Visible = True

            tbPrRefMatOferta.Visible = False

            Label167.Visible = True
            btnUmNouMatOferta.Visible = True
            Label164.Visible = False
            Label163.Visible = False

            Label152.Visible = False
            Label151.Visible = False

            Label154.Visible = True
            btnAdauga.Visible = False

            Label158.Visible = False
            cbFurnMatOferta.Visible = False
            btnFurnNouMatOferta.Visible = False
            dtpDataOferta.Visible = False
            dtpDataMaxOferta.Visible = False
            Label165.Visible = False
            Label153.Visible = False


        End If
        Dim daMatOferta As SqlDataAdapter
        Dim sqlstr As String = ""
        daMatOferta = New SqlDataAdapter(sqlstr, utilDB.dataBaseConnectionString)
        Dim sUM As String = "buc"
        cbMonedaMatOferta.SelectedItem = "lei"

        ' The supplier combo is filled before the read, so that assigning codPartener to
        ' SelectedValue can match an entry, even though the combo is hidden.
        fillFurnizori(cbFurnMatOferta)

        Try

            ' Both joins are inner joins, so an offer material without a CPSA link or a price row
            ' returns no row and the fields keep their defaults.
            sqlstr = "SELECT     MaterialOferta.Denumire, MaterialOferta.UM, MaterialOferta.codEx, " & vbCrLf & _
                      "                      Link_MaterialOferta_CPSA.codCAEN, " & vbCrLf & _
                      vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.Moneda, PretMaterialOferta.Pret, " & vbCrLf & _
                      "                      PretMaterialOferta.IndexPretReferinta, MaterialOferta.codPartener" & vbCrLf & _
                    "FROM         MaterialOferta INNER JOIN" & vbCrLf & _
                      "                      Link_MaterialOferta_CPSA ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta INNER JOIN" & vbCrLf & _
                      "                      PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
                    "WHERE     (MaterialOferta.codMaterialOferta = " & Me._codResursa & ")"

            Dim cmdMat As New SqlCommand(sqlstr, New SqlConnection(utilDB.dataBaseConnectionString))
            Try
                cmdMat.Connection.Open()
                Dim drMat As SqlDataReader = cmdMat.ExecuteReader
                Try
                    If drMat.Read Then
                        _codCAEN = drMat("codCAEN")
                        tbDenMatOferta.Text = drMat("Denumire").ToString
                        tbCodExMatOferta.Text = drMat("codEx").ToString
                        tbPrRefMatOferta.Text = drMat("Pret").ToString
                        sUM = drMat("UM").ToString
                        _pret = drMat("Pret").ToString
                        _monedaM = drMat("Moneda").ToString
                        cbFurnMatOferta.SelectedValue = drMat("codPartener")
                    End If
                Catch ex As Exception
                    Throw ex
                Finally
                    drMat.Close()
                End Try
            Catch ex As Exception
                Throw ex
            Finally
                cmdMat.Connection.Close()
            End Try

            _tblUM = New DataTable("UM")
            sqlstr = "SELECT Simbol FROM UM"
            daMatOferta.SelectCommand.CommandText = sqlstr
            daMatOferta.Fill(_tblUM)
            Me.cbUmMatOferta.DataSource = _tblUM
            cbUmMatOferta.DisplayMember = "Simbol"
            cbUmMatOferta.ValueMember = "Simbol"
            cbUmMatOferta.Text = sUM
            ' When the stored unit is not among the UM symbols, the first symbol is selected
            ' instead. If the UM table is empty this assignment throws, and the handler below
            ' shows the error.
            If cbUmMatOferta.SelectedIndex = -1 Then
                cbUmMatOferta.SelectedIndex = 0
            End If
            FilareCboCAEN(cbCAENMatOferta, WizAdaugModifResurse.SortareCAEN.codCAEN)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Binds cboCateg to all machine groups and picks the initial group from the parent form when
    ''' there is one. Without a parent, the group comes from the machine's link row, and only in
    ''' Surse mode.
    ''' </summary>
    Private Sub FilareCboGrupeUtilaj()
        Dim sqlstr As String = ""
        ' DataSource is cleared first, so a repeated call rebinds from an empty combo.
        cboCateg.DataSource = Nothing
        Dim daGrupUti As New SqlDataAdapter(sqlstr, utilDB.dataBaseConnectionString)
        Try
            sqlstr = "SELECT DISTINCT GrupUtilaj.codGrupUtilaj, GrupUtilaj.Denumire FROM GrupUtilaj"
            _tblCategUtilaje = New DataTable
            daGrupUti.SelectCommand.CommandText = sqlstr
            daGrupUti.Fill(_tblCategUtilaje)
            cboCateg.DataSource = _tblCategUtilaje
            cboCateg.DisplayMember = "Denumire"
            cboCateg.ValueMember = "codGrupUtilaj"

            ' In add mode group 1 is chosen first and then replaced by the parent's
            ' codUtilajGrupaReal when a parent exists. _codGrupUtilaj has just been set to 1, so
            ' the -1 branch cannot run here, and both branches select the same value.
            If _sursa = enum_Sursa.addutilaj Then
                cboCateg.SelectedValue = 1
                _codGrupUtilaj = 1
                If Not parinte Is Nothing Then
                    If Not _codGrupUtilaj = -1 Then
                        cboCateg.SelectedValue = parinte.codUtilajGrupaReal
                    Else
                        _codGrupUtilaj = 0
                        cboCateg.SelectedValue = parinte.codUtilajGrupaReal
                    End If
                End If
            Else
                ' When editing with a parent, the parent's group is selected whatever
                ' _codGrupUtilaj holds. The test only turns -1 into 0.
                If Not IsNothing(parinte) Then
                    If Not parinte Is Nothing Then
                        If Not _codGrupUtilaj = -1 Then
                            cboCateg.SelectedValue = parinte.codUtilajGrupaReal
                        Else
                            _codGrupUtilaj = 0
                            cboCateg.SelectedValue = parinte.codUtilajGrupaReal
                        End If
                    End If
                Else
                    ' Without a parent, only Surse mode reads the group from
                    ' Link_Utilaj_GrupUtilaj, with 1 given to getLongValue as its second argument.
                    ' Other modes preselect nothing.
                    If _sursaEditor = enum_SursaEditorResurse.Surse Then
                        sqlstr = "SELECT     codGrupUtilaj" & vbCrLf & _
                                "FROM         Link_Utilaj_GrupUtilaj" & vbCrLf & _
                                "WHERE     (codUtilaj = " & codResursa & ")"
                        cboCateg.SelectedValue = Optim.getLongValue(utilDB.executeScalar(sqlstr), 1)
                    End If
                End If

            End If
        Catch ex As Exception
            ' The error is shown, and the combo keeps whatever binding had been reached.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboCategTra to all transport groups. In add mode the group is the code of the parent's
    ''' selected tree node minus 710000000, so node 710000003 gives group 3. When editing, the
    ''' parent's codTransportGrupaReal is used.
    ''' </summary>
    Private Sub FilareCboGrupeTransport()
        Dim sqlstr As String = ""
        cboCategTra.DataSource = Nothing
        Dim daGrupTra As New SqlDataAdapter(sqlstr, utilDB.dataBaseConnectionString)
        Try
            sqlstr = "SELECT DISTINCT GrupTransport.codGrupTransport, GrupTransport.Denumire FROM GrupTransport"
            _tblCategTransport = New DataTable
            daGrupTra.SelectCommand.CommandText = sqlstr
            daGrupTra.Fill(_tblCategTransport)
            cboCategTra.DataSource = _tblCategTransport
            cboCategTra.DisplayMember = "Denumire"
            cboCategTra.ValueMember = "codGrupTransport"

            If _sursa = enum_Sursa.addtransport Then
                If Not parinte Is Nothing Then
                    _codGrupTransport = parinte.treeResurse.GetCodNod - 710000000
                End If
                ' When the code is still -1, group 1 is selected and stored instead.
                If _codGrupTransport = -1 Then
                    cboCategTra.SelectedValue = 1
                    _codGrupTransport = 1
                Else
                    cboCategTra.SelectedValue = _codGrupTransport
                End If
            Else
                ' When editing with a parent, both branches select the parent's group, and the
                ' test only resets -1 to 0. Without a parent, nothing is preselected.
                If Not parinte Is Nothing Then
                    If Not _codGrupTransport = -1 Then
                        cboCategTra.SelectedValue = parinte.codTransportGrupaReal
                    Else
                        _codGrupTransport = 0
                        cboCategTra.SelectedValue = parinte.codTransportGrupaReal
                    End If

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboCategEchip to all equipment groups. Adding selects group 1, and editing selects the
    ''' parent's codJudetEchipamentReal when a parent exists.
    ''' </summary>
    Private Sub FilareCboGrupeEchipament()
        Dim sqlstr As String = ""
        cboCategEchip.DataSource = Nothing
        Dim daGrupEchip As New SqlDataAdapter(sqlstr, utilDB.dataBaseConnectionString)
        Try
            sqlstr = "SELECT DISTINCT GrupEchipamente.codGrupEchipamente, GrupEchipamente.Denumire FROM GrupEchipamente"

            _tblCategEchipamente = New DataTable
            daGrupEchip.SelectCommand.CommandText = sqlstr
            daGrupEchip.Fill(_tblCategEchipamente)
            cboCategEchip.DataSource = _tblCategEchipamente
            cboCategEchip.DisplayMember = "Denumire"
            cboCategEchip.ValueMember = "codGrupEchipamente"

            If _sursa = enum_Sursa.addechipament Then
                cboCategEchip.SelectedValue = 1
                _codGrupEchipamente = 1
            Else
                ' Both branches select the same parent value. The only difference is that -1 is
                ' reset to 0.
                If Not _codGrupEchipamente = -1 Then
                    If parinte IsNot Nothing Then cboCategEchip.SelectedValue = parinte.codJudetEchipamentReal
                Else
                    _codGrupEchipamente = 0
                    If parinte IsNot Nothing Then cboCategEchip.SelectedValue = parinte.codJudetEchipamentReal

                End If
            End If
        Catch ex As Exception
            ' The error is shown, and the combo keeps the binding reached before the failure.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
