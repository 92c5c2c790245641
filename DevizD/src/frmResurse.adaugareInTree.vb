' Adds resources to the resource tree. adaugareInTree routes the selected node type to one add
' routine. The offer-import paths let the user pick offer materials or equipment in a search
' dialog and turn each pick into a catalogue entry. All picks from one dialog are written inside
' one SQL transaction, which is committed after the loop or rolled back on the first exception,
' and the grid is then refilled. Material picks go through the shared adaugareMaterialOferta
' overloads, which show a prefilled wizard and then call sp_addMaterialOfertaListaAnexe. Equipment
' picks go through adaugareUtilajOferta. The shared functions run on the caller's open connection
' and transaction, so the caller opens both and owns the commit.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop.Excel

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one add routine from the type of the selected tree node. Several node types share a
    ''' routine: for example, Materiale, MaterialeCAEN and MaterialeCPSA all lead to the same
    ''' technological-material add. A node type not listed here does nothing.
    ''' </summary>
    Private Sub adaugareInTree()
        Dim tipNod As TipNodTree = treeResurse.GetTipNod

        If tipNod = TipNodTree.Echipamente OrElse tipNod = TipNodTree.EchipamenteJudet OrElse tipNod = TipNodTree.EchipamenteParteneri Then
            adaugaEchipament()
        ElseIf tipNod = TipNodTree.Materiale OrElse tipNod = TipNodTree.MaterialeCAEN OrElse tipNod = TipNodTree.MaterialeCPSA Then
            adaugaMaterialTehnologicNou_CAEN_CPSA()
        ElseIf tipNod = TipNodTree.MatOferta OrElse tipNod = TipNodTree.MatOfertaJudet OrElse tipNod = TipNodTree.MatOfertaCAEN OrElse tipNod = TipNodTree.MatOfertaCPSA OrElse tipNod = TipNodTree.MatOfertaParteneri Then
            adaugaMaterialOfertaNou_CAEN_CPSA()
        ElseIf tipNod = TipNodTree.UtOferta OrElse tipNod = TipNodTree.UtOfertaJudet OrElse tipNod = TipNodTree.UtOfertaParteneri Then
            adaugaUtilajOfertaNou()
        ElseIf tipNod = TipNodTree.ListaMateriale OrElse tipNod = TipNodTree.ListeAnexeMateriale Then
            adaugaListaAnexe(enum_TipLista.enum_TipLista_Materiale)
        ElseIf tipNod = TipNodTree.ListaUtilaje OrElse tipNod = TipNodTree.ListeAnexeUtilaje Then
            adaugaListaAnexe(enum_TipLista.enum_TipLista_Utilaje)
        ElseIf tipNod = TipNodTree.Manopera OrElse tipNod = TipNodTree.ManoperaCOR OrElse tipNod = TipNodTree.ManoperaCOR2 Then
            adaugaManopera_COR()
        ElseIf tipNod = TipNodTree.UtilajeGrupa OrElse tipNod = TipNodTree.Utilaje Then
            adaugareUtilajNou()
        ElseIf tipNod = TipNodTree.TransportGrupa Then
            adaugareTransport()
        ElseIf tipNod = TipNodTree.FrahtGrupa Then
            adaugareMijlocTransport()
        End If
    End Sub


    ''' <summary>
    ''' Imports offer materials chosen in the search dialog as technological materials. It acts only
    ''' under the three material node types and returns without changes if the dialog is cancelled.
    ''' </summary>
    Private Sub adaugareMaterialeOferta()
        Dim tipNod As TipNodTree = treeResurse.GetTipNod

        If tipNod = TipNodTree.Materiale OrElse tipNod = TipNodTree.MaterialeCAEN OrElse tipNod = TipNodTree.MaterialeCPSA Then
            Dim frmCautare As New frmCautare(Global.DevizD.frmCautare.enum_SursaFindAdd.consultareofertematerialelistaanexe, "", "Consultare oferta materiale", "Introduceti un criteriu de cautare!")
            If frmCautare.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            ' Collects the code returned for each pick so the resulting rows can be selected in
            ' the grid afterwards. A pick whose wizard is cancelled contributes 0.
            Dim codMaterialeOferta As New List(Of Long)

            ' One connection and one transaction span all picks, so the batch is saved together
            ' or, on any exception, not at all.
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction
            Try
                Dim i As Integer

                ' The dialog's parallel lists (offer codes, price codes, names, units) are all
                ' read at the same index i, so they must have equal length and the same order.
                For i = 0 To frmCautare.CoduriMaterialOferta.Count - 1
                    Dim um As String = frmCautare.UMResurse(i)
                    Dim denumire As String = frmCautare.DenumireResurse(i)

                    ' The price details are read on a separately created connection rather than on
                    ' cnn, so this lookup runs outside the batch transaction.
                    Dim cmd As New SqlCommand("SELECT     Link_MaterialOferta_CPSA.codCAEN, Link_MaterialOferta_CPSA.codCPSA, MaterialOferta.codEx, PretMaterialOferta.Moneda, PretMaterialOferta.Pret" & _
                                              vbCrLf & "FROM         PretMaterialOferta INNER JOIN" & _
                                              vbCrLf & "                      MaterialOferta ON PretMaterialOferta.codMaterialOferta = MaterialOferta.codMaterialOferta LEFT OUTER JOIN" & _
                                              vbCrLf & "                      Link_MaterialOferta_CPSA ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta" & _
                                              vbCrLf & "WHERE     (PretMaterialOferta.codPretMaterialOferta = @codPretMaterialOferta)", _
                                              New SqlConnection(utilDB.dataBaseConnectionString))
                    cmd.Parameters.Add("@codPretMaterialOferta", SqlDbType.BigInt).Value = frmCautare.CoduriPretResurseAlese(i)
                    ' Gives the command the same timeout value, in seconds, as the connection's
                    ' connect timeout.
                    cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
                    Try
                        cmd.Connection.Open()

                        Dim drMatOfScop As SqlDataReader = cmd.ExecuteReader
                        ' Only the first returned row is used; if the left join yields several
                        ' CPSA links for the offer material, the others are ignored.
                        drMatOfScop.Read()

                        Dim codCAEN, codCPSA As Long
                        ' Under a MaterialeCAEN node, the form's current CAEN code is used and
                        ' CPSA is cleared to 0. Under the other two node types, both codes come
                        ' from the offer material's link row.
                        If tipNod = TipNodTree.MaterialeCAEN Then
                            codCAEN = Me.codCAENReal
                            codCPSA = 0
                        Else
                            codCAEN = Optim.getLongValue(drMatOfScop.Item("codCAEN"))
                            codCPSA = Optim.getLongValue(drMatOfScop.Item("codCPSA"))
                        End If
                        Dim codEx As String = Optim.getStringValue(drMatOfScop.Item("codEx"))

                        Dim moneda As String = Optim.getStringValue(drMatOfScop.Item("Moneda"))
                        Dim pret As Decimal = Optim.getDecimalValue(drMatOfScop.Item("Pret"))
                        ' The reader and the lookup connection are closed before the wizard opens,
                        ' so no extra connection stays open while the user edits.
                        drMatOfScop.Close()
                        cmd.Connection.Close()

                        ' Hands the looked-up codes and the dialog's name and unit to the shared
                        ' overload. That overload shows the wizard and writes inside the batch
                        ' transaction.
                        Dim codMaterialOferta As Long = adaugareMaterialOferta(frmCautare.CoduriMaterialOferta(i), _
                                                       frmCautare.CoduriPretResurseAlese(i), _
                                                        codCAEN, _
                                                        codCPSA, _
                                                        codEx, _
                                                        frmCautare.DenumireResurse(i), _
                                                        um, _
                                                        pret, _
                                                        moneda, _
                                                        cnn, tran)
                        codMaterialeOferta.Add(codMaterialOferta)
                    Finally
                        ' Disposing in Finally releases the per-pick lookup connection even when
                        ' the lookup or the save throws.
                        cmd.Connection.Dispose()
                    End Try
                Next i
                ' Committed only after every pick has been processed.
                tran.Commit()
            Catch ex As Exception
                ' Any failure undoes every pick of this batch, including picks whose wizard was
                ' already confirmed.
                tran.Rollback()
                MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                cnn.Close()
            End Try


            'materiale
            filltblMaterialeCAEN()
            ' fillGrid runs only if the grid is still empty after the table refresh. The selection
            ' then highlights rows whose codMaterial is in the collected list.
            If dgvResurse.Rows.Count = 0 Then fillGrid()
            utilControale.selectLiniiInGrid(dgvResurse, "codMaterial", codMaterialeOferta)

            ' Stops the timing that adaugareMaterialOferta starts each time a wizard is confirmed.
            frmWinDocBase.frmCronometru_stopCronometrare("Consultare Oferta Lista Anexe")
        End If
    End Sub


    ''' <summary>
    ''' Loads everything the eleven-argument overload needs for one offer price code, then delegates
    ''' to it. The read runs on the caller's connection and transaction, so it sees the batch's own
    ''' earlier writes.
    ''' </summary>
    Friend Shared Function adaugareMaterialOferta(ByVal codPretMaterialOferta As Long, _
                                        ByRef cnn As SqlConnection, _
                                        ByRef tran As SqlTransaction) As Long
        Dim cmd As New SqlCommand("SELECT     PretMaterialOferta.codMaterialOferta, MaterialOferta.Denumire, MaterialOferta.UM, Link_MaterialOferta_CPSA.codCAEN, Link_MaterialOferta_CPSA.codCPSA, " & _
                                  vbCrLf & "                      MaterialOferta.codEx, PretMaterialOferta.Pret, PretMaterialOferta.Moneda" & _
                                  vbCrLf & "FROM         PretMaterialOferta INNER JOIN" & _
                                  vbCrLf & "                      MaterialOferta ON PretMaterialOferta.codMaterialOferta = MaterialOferta.codMaterialOferta LEFT OUTER JOIN" & _
                                  vbCrLf & "                      Link_MaterialOferta_CPSA ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta" & _
                                  vbCrLf & "WHERE     (PretMaterialOferta.codPretMaterialOferta = @codPretMaterialOferta)", _
                                  cnn, tran)
        cmd.Parameters.Add("@codPretMaterialOferta", SqlDbType.BigInt).Value = codPretMaterialOferta
        Dim drMatOfScop As SqlDataReader = cmd.ExecuteReader
        ' Only the first row is read; CAEN and CPSA come from a left join and may be absent for an
        ' offer material with no link row.
        drMatOfScop.Read()

        Dim codMaterialOferta As Long = Optim.getLongValue(drMatOfScop.Item("codMaterialOferta"))
        Dim codCAEN As Long = Optim.getLongValue(drMatOfScop.Item("codCAEN"))
        Dim codCPSA As Long = Optim.getLongValue(drMatOfScop.Item("codCPSA"))
        Dim codEx As String = Optim.getStringValue(drMatOfScop.Item("codEx"))
        Dim denumire As String = Optim.getStringValue(drMatOfScop.Item("Denumire"))
        Dim um As String = Optim.getStringValue(drMatOfScop.Item("UM"))
        Dim pret As Decimal = Optim.getDecimalValue(drMatOfScop.Item("Pret"))
        Dim moneda As String = Optim.getStringValue(drMatOfScop.Item("Moneda"))
        ' The reader must be closed before delegating, because the delegate runs further commands
        ' on the same connection, and a SqlConnection allows one open reader unless multiple
        ' active result sets are enabled.
        drMatOfScop.Close()

        Return adaugareMaterialOferta(codMaterialOferta, codPretMaterialOferta, codCAEN, codCPSA, codEx, denumire, um, pret, moneda, cnn, tran)
    End Function


    ''' <summary>
    ''' Shows the technological-material wizard prefilled from the offer material. If the user
    ''' confirms, it saves whatever the wizard's fields then hold, which may differ from the
    ''' prefilled values. Returns the MaterialTehnologic code, or 0 on cancel, because Nothing
    ''' converts to 0 for Long.
    ''' </summary>
    Friend Shared Function adaugareMaterialOferta( _
                                        ByVal codMaterialOferta As Long, _
                                        ByVal codPretMaterialOferta As Long, _
                                        ByVal codCAEN As Long, _
                                        ByVal codCPSA As Long, _
                                        ByVal codEx As String, _
                                        ByVal Denumire As String, _
                                        ByVal um As String, _
                                        ByVal pret As Decimal, _
                                        ByVal Moneda As String, _
                                        ByRef cnn As SqlConnection, _
                                        ByRef tran As SqlTransaction) As Long
        Dim frmAdaugModifMatTeh As New WizAdaugModifMatTehnologicOferta("addmaterialcaen", codCAEN, codCPSA)
        ' The wizard's add button and offer attachment are switched off here. The save below reads
        ' the wizard's fields after it returns OK.
        frmAdaugModifMatTeh.btnAdauga.Visible = False
        frmAdaugModifMatTeh.btnAdauga.Enabled = False
        frmAdaugModifMatTeh.txtDenMatTeh.Text = Denumire
        frmAdaugModifMatTeh.cboUMMatTeh.Text = um
        ' The Decimal price is converted implicitly to text using the current culture's number
        ' format.
        frmAdaugModifMatTeh.txtPretRef.Text = pret
        frmAdaugModifMatTeh.cboMoneda.Text = Moneda
        frmAdaugModifMatTeh.txtCod.Text = codEx
        ' Weight is prefilled from the unit: kg gives 1 and tona gives 1000. ToLower together with
        ' Option Compare Text makes the match case-insensitive. Any other unit leaves the field as
        ' the wizard set it.
        If um.ToLower = "kg" Then frmAdaugModifMatTeh.txtGreutate.Text = 1
        If um.ToLower = "tona" Then frmAdaugModifMatTeh.txtGreutate.Text = 1000
        frmAdaugModifMatTeh.cboLista.Enabled = True
        frmAdaugModifMatTeh.ckbAtasareOferta.Enabled = False

        ' Timing starts only on OK; adaugareMaterialeOferta stops it once the batch ends.
        If frmAdaugModifMatTeh.ShowDialog = Windows.Forms.DialogResult.OK Then
            frmWinDocBase.frmCronometru_startCronometrare()
            ' CAEN and CPSA are taken from the wizard's combo boxes as Objects and may be null.
            ' Vagonabil is always passed as True on this path.
            Dim retVal As Long = sp_addMaterialOfertaListaAnexe(codMaterialOferta, codPretMaterialOferta, frmAdaugModifMatTeh.cboCAEN.SelectedValue, frmAdaugModifMatTeh.cboCPSA.SelectedValue, frmAdaugModifMatTeh.txtDenMatTeh.Text, frmAdaugModifMatTeh.cboUMMatTeh.Text, _
                                                               Optim.getDecimalValue(frmAdaugModifMatTeh.txtGreutate.Text), _
                                                               Optim.getDecimalValue(frmAdaugModifMatTeh.txtFraht.Text), _
                                                               frmAdaugModifMatTeh.cboMonedaFraht.Text, _
                                                               frmAdaugModifMatTeh.txtCod.Text, _
                                                               Optim.getDecimalValue(frmAdaugModifMatTeh.txtPretRef.Text), _
                                                               frmAdaugModifMatTeh.cboMoneda.Text, _
                                                               True, cnn, tran)
            Return retVal
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Reuses a MaterialTehnologic row with the same name, or creates one through
    ''' addMaterialTehnologicNouLista. It then links that row to the offer material and returns the
    ''' technological material code.
    ''' </summary>
    Private Shared Function sp_addMaterialOfertaListaAnexe(ByVal codMaterialOferta As Long, _
                                       ByVal codPretMaterialOferta As Long, _
                                       ByVal codCAEN As Object, _
                                       ByVal codCPSA As Object, _
                                       ByVal denumMaterialOferta As String, _
                                       ByVal UM As String, _
                                       ByVal greutate As Decimal, _
                                       ByVal fraht As Decimal, _
                                       ByVal MonedaFraht As String, _
                                       ByVal codEx As String, _
                                       ByVal pret As Decimal, _
                                       ByVal moneda As String, _
                                       ByVal vagonabil As Boolean, _
                                       ByRef cnn As SqlConnection, _
                                       ByRef tran As SqlTransaction) As Long
        Dim codMaterial As Object
        ' The name match is built into the SQL text after utilDB.OptimizareStrForSql. Whether it
        ' ignores case depends on the database collation, not on Option Compare Text, which
        ' affects only VB comparisons.
        codMaterial = utilDB.executeScalar("SELECT codMaterial FROM MaterialTehnologic WHERE Denumire = '" & utilDB.OptimizareStrForSql(denumMaterialOferta, True) & "'", cnn, tran)

        ' A missing or null code means no material of that name exists yet, so a new one is
        ' created. An existing match is reused without changing its price or weight.
        If IsNothing(codMaterial) OrElse IsDBNull(codMaterial) Then
            ' When no CAEN code is present, both codes become 0. A missing CPSA alongside a
            ' present CAEN is passed unchanged.
            If IsDBNull(codCAEN) OrElse IsNothing(codCAEN) Then
                codCAEN = 0
                codCPSA = 0
            End If

            Dim cmd As SqlCommand = utilDB.createSProcCommand("addMaterialTehnologicNouLista")
            ' clsGetCod supplies the next codMaterial value on the same transaction. SalvareCod is
            ' called before the procedure runs, and the procedure's scalar result, not the
            ' allocated code, becomes codMaterial.
            Dim clsGetCodMatTeh As New clsGetCod("MaterialTehnologic", "codMaterial", cnn, tran)
            cmd.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = clsGetCodMatTeh.getCod
            cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = denumMaterialOferta
            cmd.Parameters.Add("@Pret", SqlDbType.Decimal).Value = pret
            cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = moneda
            cmd.Parameters.Add("@Greutate", SqlDbType.Decimal).Value = greutate
            cmd.Parameters.Add("@Fraht", SqlDbType.Decimal).Value = fraht
            cmd.Parameters.Add("@MonedaFraht", SqlDbType.VarChar, 255).Value = MonedaFraht
            cmd.Parameters.Add("@codCAEN", SqlDbType.BigInt).Value = codCAEN
            cmd.Parameters.Add("@codCPSA", SqlDbType.BigInt).Value = codCPSA
            cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = codEx
            cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = UM
            ' IIf maps the Boolean to 1 or 0 for the bit parameter.
            cmd.Parameters.Add("@Vagonabil", SqlDbType.Bit).Value = IIf(vagonabil, 1, 0)
            cmd.Connection = cnn
            cmd.Transaction = tran

            clsGetCod.SalvareCod()
            codMaterial = cmd.ExecuteScalar()

        End If

        ' Inserts the link with Raport 1.0 only if the pair is new: the one-row derived table is
        ' right-joined to the existing links and kept only where no match is found. For example,
        ' codMaterial 12 and codMaterialOferta 34 insert (12, 34, 1.0) the first time; on a second
        ' run the match exists, the WHERE filters the row out, and nothing is inserted.
        Dim sql As String = "INSERT INTO Link_MaterialTehnologic_MaterialOferta" & _
                      vbCrLf & "                      (codMaterial, codMaterialOferta, Raport)" & _
                      vbCrLf & "SELECT     derivedtbl_1.codMaterial, derivedtbl_1.codMaterialOferta, derivedtbl_1.Raport" & _
                      vbCrLf & "FROM         Link_MaterialTehnologic_MaterialOferta AS Link_MaterialTehnologic_MaterialOferta_1 RIGHT OUTER JOIN" & _
                      vbCrLf & "                          (SELECT     TOP (1) " & CLng(codMaterial) & " AS codMaterial, " & codMaterialOferta & " AS codMaterialOferta, 1.0 AS Raport" & _
                      vbCrLf & "                          ) AS derivedtbl_1 ON " & _
                      vbCrLf & "                      Link_MaterialTehnologic_MaterialOferta_1.codMaterial = derivedtbl_1.codMaterial AND " & _
                      vbCrLf & "                      Link_MaterialTehnologic_MaterialOferta_1.codMaterialOferta = derivedtbl_1.codMaterialOferta" & _
                      vbCrLf & "WHERE     (Link_MaterialTehnologic_MaterialOferta_1.codMaterial IS NULL)"
        Dim retVal As Long = utilDB.executeNonQuery(sql, cnn, tran)

        ' codMaterial is an Object here and is converted implicitly to Long on return.
        Return codMaterial
    End Function


    ''' <summary>
    ''' Imports offer equipment picked in the search dialog. It acts only when the selected node
    ''' type equals 5 or 51.
    ''' </summary>
    Private Sub adaugareUtilajeOferte()
        If treeResurse.GetTipNod = 5 OrElse treeResurse.GetTipNod = 51 Then
            Dim frmCautare As New frmCautare(Global.DevizD.frmCautare.enum_SursaFindAdd.consultareoferteutilajelistautilaje, "", "Consultare oferta utilaje", "Introduceti un criteriu de cautare!")
            If frmCautare.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ' Timing starts right after the dialog, before any pick is saved.
            frmWinDocBase.frmCronometru_startCronometrare()

            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction
            Try
                Dim i As Integer
                ' The dialog's CoduriMaterialOferta list is used here as the offer equipment
                ' codes, with price codes and names at the same index. No wizard is shown, so
                ' every pick is saved.
                For i = 0 To frmCautare.CoduriMaterialOferta.Count - 1
                    Dim um As String = frmCautare.UMResurse(i)
                    Dim denumire As String = frmCautare.DenumireResurse(i)

                    Call adaugareUtilajOferta( _
                                                   frmCautare.CoduriMaterialOferta(i), _
                                                   frmCautare.CoduriPretResurseAlese(i), _
                                                                      frmCautare.DenumireResurse(i), cnn, tran)
                Next i
                tran.Commit()
            Catch ex As Exception
                ' Rolls back all picks and shows the stack trace along with the message.
                tran.Rollback()
                MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                cnn.Close()
            End Try


            'materiale
            filltblResurseListeAnexe()
            ' fillGrid runs only if the grid is empty after the annex table refresh.
            If dgvResurse.Rows.Count = 0 Then fillGrid()

            frmWinDocBase.frmCronometru_stopCronometrare("Consultare Oferta Lista Anexe")
        End If
    End Sub
    ''' <summary>
    ''' Resolves one equipment price code to its offer equipment code and name on the caller's
    ''' transaction, then delegates. The reader is closed first because the delegate uses the same
    ''' connection.
    ''' </summary>
    Friend Shared Function adaugareUtilajOferta(ByVal codPretUtilajOferta As Long, _
                                   ByRef cnn As SqlConnection, _
                                   ByRef tran As SqlTransaction) As Long
        Dim cmd As New SqlCommand("SELECT     PretUtilajOferta.codUtilajOferta, UtilajOferta.Denumire" & _
                                  vbCrLf & "FROM         PretUtilajOferta INNER JOIN" & _
                                  vbCrLf & "                      UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta" & _
                                  vbCrLf & "WHERE     (PretUtilajOferta.codPretUtilajOferta = @codPretUtilajOferta)", cnn, tran)
        cmd.Parameters.Add("@codPretUtilajOferta", SqlDbType.BigInt).Value = codPretUtilajOferta
        Dim drUtilajOf As SqlDataReader = cmd.ExecuteReader
        drUtilajOf.Read()

        Dim codUtilajOferta As Long = Optim.getLongValue(drUtilajOf.Item("codUtilajOferta"))
        Dim denumire As String = Optim.getStringValue(drUtilajOf.Item("Denumire"))
        drUtilajOf.Close()

        Return adaugareUtilajOferta(codUtilajOferta, codPretUtilajOferta, denumire, cnn, tran)
    End Function
    ''' <summary>
    ''' Allocates a new Utilaj code, then runs addUtilajOfertaListaUtilaje on the caller's
    ''' transaction with an empty codEx. Returns a Long derived from the procedure's scalar result.
    ''' </summary>
    Friend Shared Function adaugareUtilajOferta(ByVal codUtilajOferta As Long, _
                                                ByVal codPretUtilajOferta As Long, _
                                                ByVal Denumire As String, _
                                                ByRef cnn As SqlConnection, _
                                                ByRef tran As SqlTransaction) As Long
        Dim cmd As SqlCommand
        Dim codUtilaj As Long
        Dim clsGetCodUtilaj As New clsGetCod("Utilaj", "codUtilaj", cnn, tran)
        codUtilaj = clsGetCodUtilaj.getCod
        cmd = utilDB.createSProcCommand("addUtilajOfertaListaUtilaje")
        cmd.Parameters.Add("@codUtilaj", SqlDbType.BigInt).Value = codUtilaj
        cmd.Parameters.Add("@codUtilajOferta", SqlDbType.BigInt).Value = codUtilajOferta
        cmd.Parameters.Add("@codPretUtilajOferta", SqlDbType.BigInt).Value = codPretUtilajOferta
        cmd.Parameters.Add("@denumUtilajOferta", SqlDbType.VarChar, 255).Value = Denumire
        cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = ""
        cmd.Connection = cnn
        cmd.Transaction = tran

        ' SalvareCod is called on the class rather than the instance, and before the procedure
        ' executes, in the same order as for MaterialTehnologic codes.
        clsGetCod.SalvareCod()
        ' The procedure's scalar result is converted with the allocated code supplied as the
        ' second argument, so the returned code comes from this conversion rather than directly
        ' from getCod.
        codUtilaj = Optim.getLongValue(cmd.ExecuteScalar, codUtilaj)

        Return codUtilaj
    End Function
End Class
