' Shows how one resource is used across the estimates under a structure node, and in beneficiary
' mode lets the user set and save each article's beneficiary-supplied quantity. After the form
' loads, a timer tick runs mySetup. It loads the structure tree into _dtTree, loads the resource
' rows into _dtMatBen through FillGrid, binds the tree and bolds the nodes that contain the
' resource. Selecting a tree node filters the grid view to that node's estimates. Edits to rows or
' to the total box pass through the ColumnChanging and ValoareModificata handlers, which keep the
' totals and the _cantitateMaximMaterialBeneficiar limit in step, and salvareMaterialBeneficiar
' writes the quantities back in one transaction. The shared _editing flag stops these handlers
' from running while totals are being written.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare.dsListaPreturi
Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilEdDev
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale

Public Class frmResursaBeneficiar
    ''' <summary>
    ''' Root structure node; it and all of its substructures set the scope of both the tree and the
    ''' resource rows.
    ''' </summary>
    Private _codStructura As Long = 0
    Private _codResursa As Long = 0
    Private _dtTree As New TreeViewSourceDataTable
    ''' <summary>
    ''' Holds one row per occurrence of _codResursa in an article. Its computed CantitateTotal and
    ''' CantitateTotalBeneficiar columns feed every total on the form, and WithEvents lets the
    ''' ColumnChanging and ColumnChanged handlers check each edit.
    ''' </summary>
    Private WithEvents _dtMatBen As New MaterialBeneficiarDataTable
    Private _databaseConnectionString As String = GarneTo.Utilitare.utilDB.dataBaseConnectionString
    ''' <summary>
    ''' Starts True so the guarded handlers stay idle until mySetup finishes loading. setTotaluri,
    ''' and the Procentual branch around its grid focus, also raise it for a short time.
    ''' </summary>
    Private _editing As Boolean = True
    ''' <summary>
    ''' Upper limit that beneficiary totals are checked against. setTotaluri(True) sets it to the
    ''' grand total of the resource, and the Complet distribution raises it to the typed total.
    ''' </summary>
    Private _cantitateMaximMaterialBeneficiar As Decimal
    Private _motivDeschidere As enum_MotivDeschidere

    Public Enum enum_MotivDeschidere
        ResursaBeneficiar
        UtilizareResursa
    End Enum

    ''' <summary>
    ''' Registry subkey under which the column choices for the usage view are read and saved.
    ''' </summary>
    Private _Utilizare_Resursa_Registri As String = "\Utilizare Resursa"

    ''' <summary>
    ''' Restores the column checkboxes of the usage view from the registry, passing True to
    ''' getBoolValue as the fallback. Each assignment to Checked can raise a CheckedChanged handler,
    ''' which shows or hides the matching grid column.
    ''' </summary>
    Private Sub IncarcaSetariColoaneUtilizare()
        tsmiColoaneUtilizare_Pozitie.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Pozitie"), True)
        tsmiColoaneUtilizare_Simbol.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Simbol"), True)
        tsmiColoaneUtilizare_Denumire.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Denumire"), True)
        tsmiColoaneUtilizare_UM.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "UM"), True)
        tsmiColoaneUtilizare_Consum.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Consum"), True)
        tsmiColoaneUtilizare_CantiateArticol.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Cantitate articol"), True)
        tsmiColoaneUtilizare_TotalResursa.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Cantitate totala"), True)
    End Sub


    Public Sub New(ByVal codStructura As Long, ByVal codResursa As Long, ByVal motivDeschidere As enum_MotivDeschidere)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        FormateazaDataGridViewExport(Me.dgvArticole)

        ' The codes are stored here but nothing is queried yet; loading waits for the timer tick
        ' after Load.
        _codStructura = codStructura
        _codResursa = codResursa
        _motivDeschidere = motivDeschidere

        ' The columns are defined in the designer and bound by DataPropertyName, so automatic
        ' generation is turned off to avoid duplicate columns.
        Me.dgvArticole.AutoGenerateColumns = False
        FormatGridd()

        '*** modificare titlu form, butoane, meniuri, X-uri
        If _motivDeschidere = frmResursaBeneficiar.enum_MotivDeschidere.UtilizareResursa Then
            ' Usage mode is a read-only view. It hides the beneficiary totals, the distribution
            ' menu items and the OK, Apply and Cancel buttons, lets the grid panel fill the form,
            ' and replaces the row context menu with the column chooser.
            Me.Text = "Utilizare resursa"
            btnApply.Enabled = False

            Label1.Visible = False
            txtCantitateMaterialBeneficiar.Visible = False
            txtCantitateTotal.Visible = False
            txtValoareMaterialBeneficiar.Visible = False
            txtValoareTotal.Visible = False
            Label2.Visible = False
            btnCancel.Enabled = False

            CompletToolStripMenuItem.Visible = False
            ProcentualToolStripMenuItem.Visible = False
            DelocToolStripMenuItem.Visible = False
            ToolStripMenuItem1.Visible = False
            lblInformatiiFisier.Visible = False

            btnApply.Visible = False
            btnCancel.Visible = False
            btnOK.Visible = False

            Panel1.Dock = DockStyle.Fill

            dgvArticole.ContextMenuStrip = Nothing
            ' In this mode the combined PozitieInInvestitie column, controlled by the Pozitie
            ' checkbox, stands in for these two position columns.
            dgvtbc_PozitieDeviz.Visible = False
            dgvtbc_PozitieArticol.Visible = False

            IncarcaSetariColoaneUtilizare()

            dgvArticole.ContextMenuStrip = cmsColoaneUtilizare
        Else
            ' Beneficiary mode keeps the context menu with the Complet, Procentual, Deloc and
            ' Partial distribution commands.
            dgvArticole.ContextMenuStrip = ContextMenuStrip1
        End If
    End Sub

    ''' <summary>
    ''' Runs once from the first timer tick. It loads the tree and the grid, binds the tree, sets
    ''' the totals and the limit, and finally clears the dirty state that loading may have set.
    ''' </summary>
    Private Sub mySetup()
        trvDevize.AfiseazaWBS = SetariFormatare.Afiseaza_WBS

        Dim mCodStructura As String

        Dim dataAdapter As SqlDataAdapter

        Dim codSubStr As String
        Dim strSQLFill As String

        codSubStr = getCoduriSubStructuri(_codStructura.ToString, False, False, "")
        ' Builds the IN list of structure codes. For example, root 12 with substructures "15, 18"
        ' gives "12, 15, 18", and a root with no substructures gives just "12".
        mCodStructura = _codStructura & IIf(codSubStr.Length > 0, ", ", "").ToString & codSubStr

        strSQLFill = getSQLSFillInvestitii(False, False, 1, True, False, "", True, False)
        ' Wraps the investment tree query so that only nodes inside this structure's list are
        ' kept, together with the Nivel bound of 1004.
        strSQLFill = "SELECT * FROM (" & strSQLFill & ") FillInv WHERE codNod IN(" & _
                mCodStructura & ") AND Nivel <" & 1004L

        dataAdapter = New SqlDataAdapter("", _databaseConnectionString)
        dataAdapter.SelectCommand.CommandText = strSQLFill

        _dtTree.Clear()
        dataAdapter.Fill(_dtTree)

        ' FillGrid runs before the tree receives its data source. This way _dtMatBen and the grid
        ' view already hold rows when node selection filters them and when
        ' evidentiazaNoduriCuResursa queries them.
        FillGrid()

        'se incarca treeview-ul
        trvDevize.codParinteTop = _dtTree.FindBycodNod(_codStructura).codParinte
        trvDevize.DataSource = _dtTree

        trvDevize.selectNod(_codStructura, False)

        'se expandeaza treeview pentru a se vedea toate componentele
        trvDevize.ExpandAll()

        ' Passing True also sets the limit to the grand total, so at the start any beneficiary
        ' total up to the full resource quantity is accepted.
        setTotaluri(True)
        ' Loading is finished, so the guarded handlers may now react to edits, and the Apply
        ' button starts out disabled as the "no unsaved changes" state.
        _editing = False
        btnApply.Enabled = False

        evidentiazaNoduriCuResursa(trvDevize.Nodes(0))
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first and bolds every node whose subtree contains an estimate with at
    ''' least one row in _dtMatBen. Because each node's subtree is checked on its own, a parent is
    ''' bold whenever any of its descendants is.
    ''' </summary>
    Private Sub evidentiazaNoduriCuResursa(ByVal nod As DataSourceTreeNode)
        Dim codSubStr As String

        Dim strCoduriDeviz As String
        Dim mCodStructura As String

        codSubStr = getCoduriSubStructuri(nod.DataSource.codNod.ToString, False, False, "")
        mCodStructura = nod.codNod & IIf(codSubStr.Length > 0, ", ", "").ToString & codSubStr
        strCoduriDeviz = getCoduriDeviz(mCodStructura)

        ' An empty estimate list would make "IN ()" invalid filter syntax, so such nodes are
        ' skipped and stay in the normal font.
        If strCoduriDeviz <> "" Then
            If _dtMatBen.Select("codDeviz IN (" & strCoduriDeviz & ")").GetUpperBound(0) > -1 Then
                nod.NodeFont = New Font(trvDevize.Font.FontFamily, trvDevize.Font.Size, FontStyle.Bold)
            End If
        End If

        For Each n As DataSourceTreeNode In nod.Nodes
            evidentiazaNoduriCuResursa(n)
        Next
    End Sub

    ''' <summary>
    ''' Writes CantitateBeneficiar for every row of _dtMatBen back to Link_GrupResursa_Resursa
    ''' inside one transaction. Either all updates are committed or none are. The five key columns
    ''' in the WHERE clause pick out one resource link within one article position of one estimate.
    ''' </summary>
    Private Sub salvareMaterialBeneficiar()
        Dim mySQLstring As String = ""
        Dim oConn As New SqlConnection(_databaseConnectionString)
        oConn.Open()
        Dim oSqlTrans As Data.SqlClient.SqlTransaction = oConn.BeginTransaction
        Try
            Dim dr As MaterialBeneficiarRow
            For Each dr In _dtMatBen.Select
                mySQLstring = "UPDATE Link_GrupResursa_Resursa SET CantitateBeneficiar="
                ' A zero beneficiary quantity is stored as NULL, which matches the handler that
                ' turns a proposed zero into DBNull.
                If getDecimalValue(dr("CantitateBeneficiar")) = 0 Then
                    mySQLstring &= "NULL"
                Else
                    ' Non-zero quantities are formatted through VirgulaInPunctDec before being put
                    ' into the SQL text.
                    mySQLstring &= VirgulaInPunctDec(dr.CantitateBeneficiar)
                End If
                mySQLstring &= vbCrLf & _
                    "WHERE " & vbCrLf & _
                    "                codDeviz = " & dr.codDeviz & vbCrLf & _
                    "   AND    PozitieInDeviz = " & dr.PozitieInDeviz & vbCrLf & _
                    "   AND    codGrupResursa = " & dr.codGrupResursa & vbCrLf & _
                    "   AND  PozitieInArticol = " & dr.PozitieInArticol & vbCrLf & _
                    "   AND        codResursa = " & dr.codResursa
                executeNonQuery(mySQLstring, oConn, oSqlTrans)
            Next
            oSqlTrans.Commit()
            ' The Apply button doubles as the dirty flag, so it is disabled only after a
            ' successful commit. If an update fails, it stays enabled.
            btnApply.Enabled = False
        Finally
            Try
                ' When an update has failed, this rolls the transaction back before the exception
                ' moves on. After a successful commit the call raises an exception, which the
                ' empty Catch discards.
                oSqlTrans.Rollback()
            Catch
            End Try
            oConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads into _dtMatBen every occurrence of _codResursa in the estimates under the root
    ''' structure, together with article quantities and existing beneficiary quantities. It then
    ''' hands the table to the grid view with a filter that matches nothing, so rows appear only
    ''' after a tree node is selected.
    ''' </summary>
    Private Sub FillGrid()
        Dim mCodStructura As String
        Dim codSubStr As String
        Dim strCoduriDeviz As String

        Dim dataAdapter As SqlDataAdapter
        Dim strResursa As String
        Dim strSQLFill As String

        codSubStr = getCoduriSubStructuri(_codStructura.ToString, False, False, "")
        mCodStructura = _codStructura & IIf(codSubStr.Length > 0, ", ", "").ToString & codSubStr
        strCoduriDeviz = getCoduriDeviz(mCodStructura)

        ' The body of the estimates is built by getSQLSCorpDeviz and used below as derived table
        ' CD, joined to the resource links and to two levels of structure for the position labels.
        strResursa = getSQLSCorpDeviz(strCoduriDeviz, "", "NULL", "")

        ' PozitieDeviz joins the parent and child structure positions, each padded by getPozitie,
        ' so that text order matches numeric order.
        strSQLFill = _
            "   SELECT CD.codDeviz" & vbCrLf & _
            "       , " & getPozitie("SP.Pozitie") & " +'.'+" & _
                    getPozitie("S.Pozitie") & " AS PozitieDeviz" & vbCrLf & _
            "       , CAST(CD.Poz_SF AS varchar) AS PozitieArticol" & vbCrLf & _
            "       , S.Pozitie AS PozInObiect, CD.PozitieInDeviz, CD.codGrupResursa, LGRR.PozitieInArticol, R.codResursa " & vbCrLf & _
            "       , CD.Simbol, CD.Denumire, CD.UM, CD.Pret, CD.Moneda" & vbCrLf & _
            "       , CD.Cantitate AS CantitateArticol, LGRR.Cantitate AS CantitateInArticol" & vbCrLf & _
            "       , LGRR.CantitateBeneficiar, LGRR.TipBeneficiar" & vbCrLf & _
            "   FROM (" & strResursa & ") CD " & vbCrLf & _
            "       INNER JOIN Link_GrupResursa_Resursa LGRR" & vbCrLf & _
            "            ON CD.codDeviz=LGRR.codDeviz" & vbCrLf & _
            "           AND CD.codGrupResursa=LGRR.codGrupResursa" & vbCrLf & _
            "           AND CD.PozitieInDeviz=LGRR.PozitieInDeviz " & vbCrLf & _
            "       INNER JOIN Resursa R" & vbCrLf & _
            "           ON LGRR.codDeviz=R.codDeviz" & vbCrLf & _
            "          AND LGRR.codResursa=R.codResursa" & vbCrLf & _
            "       LEFT JOIN Deviz D1 ON CD.codDeviz = D1.codDeviz LEFT JOIN " & vbCrLf & _
            "       Structura S ON D1.codStructura = S.codStructura LEFT JOIN  " & vbCrLf & _
            "       Structura SP ON S.codParinte = SP.codStructura " & vbCrLf & _
            "   WHERE LGRR.codResursa=" & _codResursa & " AND CD.Tip=0" & vbCrLf & _
            "   ORDER BY SP.Pozitie, S.Pozitie, CD.PozitieInDeviz"

        dataAdapter = New SqlDataAdapter("", _databaseConnectionString)
        dataAdapter.SelectCommand.CommandText = strSQLFill

        _dtMatBen.Clear()
        ' The expressions are cleared before Fill and set again afterwards, so the computed
        ' columns are not in effect while the adapter loads rows.
        _dtMatBen.CantitateTotalColumn.Expression = ""
        _dtMatBen.CantitateTotalBeneficiarColumn.Expression = ""

        dataAdapter.Fill(_dtMatBen)
        ' Null counts as zero. For example, CantitateArticol 10 and CantitateInArticol 2.5 give a
        ' CantitateTotal of 25, and the beneficiary total uses CantitateBeneficiar in the same
        ' way.
        _dtMatBen.CantitateTotalColumn.Expression = "IIF(CantitateArticol IS NULL,0,CantitateArticol)*IIF(CantitateInArticol IS NULL,0,CantitateInArticol)"
        _dtMatBen.CantitateTotalBeneficiarColumn.Expression = "IIF(CantitateArticol IS NULL,0,CantitateArticol)*IIF(CantitateBeneficiar IS NULL,0,CantitateBeneficiar)"
        ' This condition can never be true, so the view starts empty until trvDevize_AfterSelect
        ' sets a real filter.
        dvwMaterialBeneficiar.RowFilter = "codDeviz>0 AND codDeviz<0"

        ' Builds a label such as "  1.  3 >> 7" from the estimate and article positions, and
        ' treats a missing part as empty text.
        _dtMatBen.PozitieInInvestitieColumn.Expression = "ISNULL(PozitieDeviz, '') + ' >> ' + ISNULL(PozitieArticol, '')"

        dvwMaterialBeneficiar.Table = _dtMatBen
    End Sub

    ''' <summary>
    ''' Returns a SQL expression that pads a numeric column on the left to at least four characters.
    ''' There is one space for each of the limits 10, 100 and 1000 that the value falls below, so 7
    ''' becomes "   7", 42 becomes "  42" and 1234 stays "1234".
    ''' </summary>
    Private Function getPozitie(ByVal Coloana As String) As String
        Dim pozMax As Integer = 1
        getPozitie = "''"
        For n As Integer = 1 To 3
            pozMax *= 10
            getPozitie &= "+CASE WHEN " & Coloana & " < " & pozMax & " THEN ' ' ELSE '' END"
        Next
        getPozitie &= "+CAST(" & Coloana & " AS VARCHAR)"
    End Function

    ''' <summary>
    ''' Sets colours, number formats and the default column visibility. The price and beneficiary
    ''' columns start hidden, and beneficiary quantity cells get the editable red style.
    ''' </summary>
    Private Sub FormatGridd()
        Dim dgvcsAlcCant As DataGridViewCellStyle
        Dim dgvcsDefautCant As DataGridViewCellStyle
        Dim dgvcsAlcPret As DataGridViewCellStyle
        Dim dgvcsAlcPretTotal As DataGridViewCellStyle

        Dim formatNumarCantitate As String = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        Dim formatNumarPretUnitar As String = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        Dim formatNumarPretTotal As String = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)

        FormateazaDataGridViewExport(Me.dgvArticole)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        txtCantitateTotal.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtCantitateMaterialBeneficiar.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtValoareMaterialBeneficiar.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtValoareTotal.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        txtCantitateMaterialBeneficiar.NumberFormat = formatNumarCantitate
        txtCantitateTotal.NumberFormat = formatNumarCantitate

        dgvcsAlcCant = New DataGridViewCellStyle
        dgvcsAlcCant.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvcsAlcCant.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgvcsAlcCant.ForeColor = Color.Red
        dgvcsAlcCant.SelectionBackColor = Color.Wheat
        dgvcsAlcCant.SelectionForeColor = Color.Maroon
        dgvcsAlcCant.Format = formatNumarCantitate

        dgvcsDefautCant = New DataGridViewCellStyle
        dgvcsDefautCant.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvcsDefautCant.Format = formatNumarCantitate

        dgvcsAlcPret = New DataGridViewCellStyle
        dgvcsAlcPret.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvcsAlcPret.Format = formatNumarPretUnitar

        dgvcsAlcPretTotal = New DataGridViewCellStyle
        dgvcsAlcPretTotal.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvcsAlcPretTotal.Format = formatNumarPretTotal


        dgvtbc_AutoNr.Visible = False
        dgvtbc_codDeviz.Visible = False
        dgvtbc_PozitieDeviz.Visible = True
        dgvtbc_codGrupResursa.Visible = False
        dgvtbc_PozitieArticol.Visible = True
        dgvtbc_codResursa.Visible = False

        dgvtbc_Simbol.Visible = True
        dgvtbc_Denumire.Visible = True
        dgvtbc_UM.Visible = True
        dgvtbc_Pret.Visible = False
        dgvtbc_Pret.DefaultCellStyle = dgvcsAlcPret
        dgvtbc_Moneda.Visible = False

        dgvtbc_CantitateArticol.Visible = True
        dgvtbc_CantitateArticol.DefaultCellStyle = dgvcsDefautCant
        dgvtbc_CantitateInArticol.Visible = True
        dgvtbc_CantitateInArticol.DefaultCellStyle = dgvcsDefautCant
        dgvtbc_CantitateTotal.Visible = True
        dgvtbc_CantitateTotal.DefaultCellStyle = dgvcsDefautCant

        dgvtbc_PretTotal.Visible = False
        dgvtbc_PretTotal.DefaultCellStyle = dgvcsAlcPretTotal

        dgvtbc_CantitateBeneficiar.Visible = False
        dgvtbc_CantitateBeneficiar.DefaultCellStyle = dgvcsAlcCant
        dgvtbc_TotalBeneficiar.Visible = False
        dgvtbc_TotalBeneficiar.DefaultCellStyle = dgvcsDefautCant
        dgvtbc_PretBeneficiar.Visible = False
        dgvtbc_PretBeneficiar.DefaultCellStyle = dgvcsAlcPretTotal
    End Sub

    ''' <summary>
    ''' Loading is deferred to the timer tick rather than done here.
    ''' </summary>
    Private Sub frmMaterialBeneficiar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer is disabled first so mySetup runs only once. Because it runs on the first tick, it
    ''' runs after the Load handler has returned.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        mySetup()
    End Sub

    ''' <summary>
    ''' Accepts the pending row changes and writes the grand total and beneficiary total into the
    ''' text boxes. With True it also resets the limit to the grand total. _editing is raised for
    ''' the duration so that the handlers guarded by it do nothing while the totals are written.
    ''' </summary>
    Private Sub setTotaluri(ByVal setCantitateTotalaBeneficiar As Boolean)
        _editing = True
        _dtMatBen.AcceptChanges()
        txtCantitateTotal.Valoare = getTotalGeneral()
        If setCantitateTotalaBeneficiar Then
            _cantitateMaximMaterialBeneficiar = getTotalGeneral()
        End If
        txtCantitateMaterialBeneficiar.Valoare = getTotalMaterialBeneficiar()
        _editing = False
    End Sub

    ''' <summary>
    ''' Sums the computed beneficiary totals over the rows that match conditieCalcul; an empty
    ''' condition sums all rows.
    ''' </summary>
    Private Function getTotalMaterialBeneficiar(Optional ByVal conditieCalcul As String = "") As Decimal
        getTotalMaterialBeneficiar = getDecimalValue(_dtMatBen.Compute("SUM(" & _
                        _dtMatBen.CantitateTotalBeneficiarColumn.ColumnName & ")", conditieCalcul))
    End Function

    ''' <summary>
    ''' Sums CantitateTotal, the article quantity times the consumption per article, over the rows
    ''' that match conditieCalcul.
    ''' </summary>
    Private Function getTotalGeneral(Optional ByVal conditieCalcul As String = "") As Decimal
        getTotalGeneral = getDecimalValue(_dtMatBen.Compute("SUM(" & _
                        _dtMatBen.CantitateTotalColumn.ColumnName & ")", conditieCalcul))
    End Function

    ''' <summary>
    ''' Restricts the grid to the estimates under the selected node and its substructures. When
    ''' there are none it uses the filter that matches nothing, since an empty IN list is not valid.
    ''' </summary>
    Private Sub trvDevize_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDevize.AfterSelect
        Dim mCodStructura As String
        Dim codSubStr As String
        Dim strCoduriDeviz As String
        codSubStr = getCoduriSubStructuri(trvDevize.SelectedDataSourceNode.codNod.ToString, False, False, "")
        mCodStructura = trvDevize.SelectedDataSourceNode.codNod.ToString & IIf(codSubStr.Length > 0, ", ", "").ToString & codSubStr

        strCoduriDeviz = getCoduriDeviz(mCodStructura)
        If strCoduriDeviz.Length > 0 Then
            dvwMaterialBeneficiar.RowFilter = "codDeviz IN (" & strCoduriDeviz & ")"
        Else
            dvwMaterialBeneficiar.RowFilter = "codDeviz>0 AND codDeviz<0"
        End If
    End Sub


    ''' <summary>
    ''' Any typing in the beneficiary total marks the form as having unsaved changes.
    ''' </summary>
    Private Sub txtCantitateMaterialBeneficiar_ValoareInModificare(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantitateMaterialBeneficiar.ValoareInModificare
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs when the user commits a new beneficiary total. It first checks the value against the
    ''' limit, then spreads the difference over the rows, repeating the distribution dialog until
    ''' the rows add up to the typed total or the dialog is left with anything but OK.
    ''' </summary>
    Private Sub txtCantitateMaterialBeneficiar_ValoareModoficata(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantitateMaterialBeneficiar.ValoareModificata
        If txtCantitateMaterialBeneficiar.Valoare > _cantitateMaximMaterialBeneficiar Then
            ' Of the answers, only No calls setTotaluri(True), which puts the box back to the
            ' table's actual beneficiary total and resets the limit. Yes and Cancel fall through
            ' to the distribution below with the typed value.
            Select Case MessageBox.Show("Cantitatea beneficiar depaseste cantitatea resursei! Doriti sa continuati ignorand aceasta depasire?", "Depasire", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                Case Windows.Forms.DialogResult.Cancel
                Case Windows.Forms.DialogResult.Abort
                Case Windows.Forms.DialogResult.Retry
                Case Windows.Forms.DialogResult.Ignore
                Case Windows.Forms.DialogResult.Yes
                Case Windows.Forms.DialogResult.No
                    setTotaluri(True)
            End Select
        End If


        ' While totals are being written internally this handler does nothing, so setTotaluri
        ' cannot start a new distribution.
        If Not _editing Then
            Dim autoNrSel As String
            ' Selected rows are captured before any edits so they can be restored and used as the
            ' "selected only" filter.
            autoNrSel = getAutoNrLiniiSelectate()
            Dim cantitateTotalaDistribuita As Decimal
            cantitateTotalaDistribuita = txtCantitateMaterialBeneficiar.Valoare
            ' Each pass offers the amount still missing (or excess, if negative). For example,
            ' with 60 typed and 45 already distributed, the dialog receives 15.
            Do While cantitateTotalaDistribuita - getTotalMaterialBeneficiar() <> 0
                Dim cantitateDejaDistirbuita As Decimal
                cantitateDejaDistirbuita = getTotalMaterialBeneficiar()
                Dim frm As New frmDistribuieCantitateBeneficiar(cantitateTotalaDistribuita - cantitateDejaDistirbuita)
                If frm.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                    Exit Do
                End If
                Dim order As String = ""
                Dim filter As String = ""
                Select Case frm.tipDistribuire
                    Case enum_TipDistributieMaterialBeneficiar.Complet
                        ' Complet only raises the limit to the typed total and leaves the rows
                        ' unchanged.
                        _cantitateMaximMaterialBeneficiar = cantitateTotalaDistribuita
                        Exit Do
                    Case enum_TipDistributieMaterialBeneficiar.Procentual
                        ' Focus moves to the grid while _editing is raised, so the guarded
                        ' handlers skip any change this triggers.
                        _editing = True
                        dgvArticole.Select()
                        _editing = False

                        Select Case frm.coloanasortare
                            Case enum_ColoanaOrdonare.Pozitie
                                order = dgvtbc_PozitieDeviz.DataPropertyName
                            Case enum_ColoanaOrdonare.Denumire
                                order = dgvtbc_Denumire.DataPropertyName
                            Case enum_ColoanaOrdonare.Simbol
                                order = dgvtbc_Simbol.DataPropertyName
                            Case enum_ColoanaOrdonare.Cantitate_Articol
                                order = dgvtbc_CantitateArticol.DataPropertyName
                            Case enum_ColoanaOrdonare.Cant_In_Articol
                                order = dgvtbc_CantitateInArticol.DataPropertyName
                            Case enum_ColoanaOrdonare.Cantitate_Totala
                                order = dgvtbc_CantitateTotal.DataPropertyName
                            Case enum_ColoanaOrdonare.Unitate_Masura
                                order = dgvtbc_UM.DataPropertyName
                            Case Else
                                Throw New Exception("Coloana Necunoscuta: " & frm.coloanasortare.ToString)
                        End Select
                        Select Case frm.tipSortare
                            Case enum_ColoanaOrdonare.Crescator
                                order = order & " ASC"
                            Case enum_ColoanaOrdonare.Descrescator
                                order = order & " DESC"
                            Case Else
                                Throw New Exception("Tip Necunoscut: " & frm.tipSortare.ToString)
                        End Select
                        If frm.AplicaDoarLaSelectate Then
                            filter = "AutoNr IN(" & autoNrSel & ")"
                        End If

                        Dim dr As MaterialBeneficiarRow
                        ' The target rows are cleared first, so the filling pass below starts from
                        ' zero in the chosen order.
                        For Each dr In _dtMatBen.Select(filter, order)
                            dr.CantitateBeneficiar = 0
                        Next

                        Dim dr2 As MaterialBeneficiarRow
                        ' Fills rows one at a time in the chosen order with their full consumption
                        ' per article, recomputing the totals after each. As soon as the total
                        ' reaches the typed value, Exit Do ends the whole distribution; the last
                        ' row may take the total above the target.
                        For Each dr2 In _dtMatBen.Select(filter, order)
                            dr2.CantitateBeneficiar = dr2.CantitateInArticol
                            setTotaluri(False)
                            If txtCantitateMaterialBeneficiar.Valoare >= cantitateTotalaDistribuita Then
                                Exit Do
                            End If
                        Next
                    ' Deloc changes nothing in this pass, so if the totals still differ the loop
                    ' shows the dialog again.
                    Case enum_TipDistributieMaterialBeneficiar.Deloc
                    Case enum_TipDistributieMaterialBeneficiar.Partial
                        Dim mFiltruSelectie As String
                        If frm.AplicaDoarLaSelectate Then
                            mFiltruSelectie = "AutoNr IN(" & autoNrSel & ")"
                        Else
                            ' "TRUE" makes the rows outside the target set an empty set, so the
                            ' subtractions below remove nothing.
                            mFiltruSelectie = "TRUE"
                        End If

                        Dim canitateTotalaDeDistribuitInLiniiSelectate As Decimal
                        ' The amount left for the target rows is the typed total minus the
                        ' beneficiary quantity held by the other rows.
                        canitateTotalaDeDistribuitInLiniiSelectate = cantitateTotalaDistribuita - getTotalMaterialBeneficiar("NOT(" & mFiltruSelectie & ")")

                        Dim prmTotalGeneral As Decimal
                        prmTotalGeneral = txtCantitateTotal.Valoare - getTotalGeneral("NOT(" & mFiltruSelectie & ")")

                        ' Scales every target row by the same factor. For example, 50 left to
                        ' distribute over target rows whose grand total is 80 gives 0.625, and
                        ' since each row's beneficiary total is CantitateArticol ×
                        ' CantitateInArticol × 0.625, the rows add up to exactly 50.
                        Dim multiplicator As Decimal = canitateTotalaDeDistribuitInLiniiSelectate / prmTotalGeneral
                        Dim drr As MaterialBeneficiarRow
                        For Each drr In _dtMatBen.Select(mFiltruSelectie)
                            drr.CantitateBeneficiar = drr.CantitateInArticol * multiplicator
                        Next
                End Select
            Loop
            ' Editing rows can change the grid's selection, so the rows captured at the start are
            ' selected again.
            selectareLiniiByAutoNr(autoNrSel)
        End If
    End Sub

    ''' <summary>
    ''' Checks every proposed cell change against the limit before it is stored. The prospective
    ''' total is the current beneficiary total plus CantitateArticol times the change. For example,
    ''' article quantity 10 with the value going from 2 to 5 adds 30.
    ''' </summary>
    Private Sub _dtMatBen_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _
        _dtMatBen.ColumnChanging
        Dim cantitateTotalaBeneficiar As Decimal = getTotalMaterialBeneficiar()
        cantitateTotalaBeneficiar += getDecimalValue(e.Row("cantitateArticol")) * (getDecimalValue(e.ProposedValue) - _
                                getDecimalValue(e.Row(e.Column)))
        If cantitateTotalaBeneficiar > _cantitateMaximMaterialBeneficiar Then
            Select Case MessageBox.Show("Cantitatea beneficiar depaseste cantitatea resursei! Doriti sa continuati ignorand aceasta depasire?", "Depasire", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                ' No rejects the value and resets the totals and limit; Cancel only rejects the
                ' value; Yes keeps it and resets the totals and limit.
                Case Windows.Forms.DialogResult.No
                    e.ProposedValue = getDecimalValue(e.Row(e.Column))
                    setTotaluri(True)
                Case Windows.Forms.DialogResult.Cancel
                    e.ProposedValue = getDecimalValue(e.Row(e.Column))
                Case Windows.Forms.DialogResult.Yes
                    setTotaluri(True)
            End Select
        End If
        ' A proposed zero for the changing column is stored as DBNull, so "no beneficiary
        ' quantity" is kept as null rather than 0.
        If getDecimalValue(e.ProposedValue) = 0 Then
            e.ProposedValue = DBNull.Value
        End If
    End Sub

    ''' <summary>
    ''' Once a change is stored, the totals are refreshed unless an internal update is running.
    ''' </summary>
    Private Sub _dtMatBen_ColumnChanged(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _
        _dtMatBen.ColumnChanged
        If Not _editing Then
            setTotaluri(False)
        End If
    End Sub

    ''' <summary>
    ''' Returns a list of the selected rows' AutoNr values, read from each row's first cell, such as
    ''' "-1, 5, 9". The leading -1 keeps "AutoNr IN(...)" valid when nothing is selected; in that
    ''' case it matches no rows.
    ''' </summary>
    Private Function getAutoNrLiniiSelectate() As String
        getAutoNrLiniiSelectate = "-1"
        Dim dgr As DataGridViewRow
        For Each dgr In dgvArticole.SelectedRows
            getAutoNrLiniiSelectate &= ", " & dgr.Cells.Item(0).Value.ToString
        Next dgr
    End Function

    ''' <summary>
    ''' Selects exactly the grid rows whose first-cell AutoNr is in autoNrSel, which restores a
    ''' selection captured before edits.
    ''' </summary>
    Private Sub selectareLiniiByAutoNr(ByVal autoNrSel As String)
        Dim dgr As DataGridViewRow
        For Each dgr In dgvArticole.Rows
            dgr.Selected = _dtMatBen.Select("AutoNr=" & dgr.Cells.Item(0).Value.ToString & _
                " AND AutoNr IN(" & autoNrSel & ")").Length > 0
        Next dgr
    End Sub

    ''' <summary>
    ''' Gives each selected row its full consumption per article as the beneficiary quantity. Every
    ''' assignment goes through the limit check in ColumnChanging.
    ''' </summary>
    Private Sub CompletToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        CompletToolStripMenuItem.Click
        Dim autoNrSel As String = getAutoNrLiniiSelectate()
        Dim dr As MaterialBeneficiarRow
        For Each dr In _dtMatBen.Select("AutoNr IN(" & autoNrSel & ")")
            dr.CantitateBeneficiar = dr.CantitateInArticol
        Next
        selectareLiniiByAutoNr(autoNrSel)
    End Sub

    Private Sub ProcentualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ProcentualToolStripMenuItem.Click
        Dim autoNrSel As String = getAutoNrLiniiSelectate()
        ' Asks for a percentage and sets each selected row to that share of its consumption; for
        ' example, 40% of 2.5 gives 1.0. If the dialog is cancelled, only the selection is
        ' restored.
        Dim frm As New frmCantitate("Procent", "Introduceti procentuala pentru materialul beneficiar", "%", 0D)
        If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim dr As MaterialBeneficiarRow
            For Each dr In _dtMatBen.Select("AutoNr IN(" & autoNrSel & ")")
                dr.CantitateBeneficiar = dr.CantitateInArticol * frm.Valoare / 100
            Next
        End If
        selectareLiniiByAutoNr(autoNrSel)
    End Sub

    Private Sub DelocToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        DelocToolStripMenuItem.Click
        Dim autoNrSel As String = getAutoNrLiniiSelectate()
        Dim dr As MaterialBeneficiarRow
        ' Clears the selected rows; ColumnChanging stores each zero as null.
        For Each dr In _dtMatBen.Select("AutoNr IN(" & autoNrSel & ")")
            dr.CantitateBeneficiar = 0
        Next
        selectareLiniiByAutoNr(autoNrSel)
    End Sub

    ''' <summary>
    ''' In beneficiary mode, an enabled Apply button means there are unsaved changes. Yes saves and
    ''' closes, No discards and closes, and Cancel leaves the form open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If _motivDeschidere = enum_MotivDeschidere.ResursaBeneficiar Then
            If btnApply.Enabled Then
                Select Case MessageBox.Show("Salvati modificarile?", "Salvare...", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    Case Windows.Forms.DialogResult.Yes
                        btnApply_Click(sender, e)
                        Me.Close()
                    Case Windows.Forms.DialogResult.No
                        btnApply.Enabled = False
                        Me.Close()
                End Select
            Else
                Me.Close()
            End If
        ElseIf _motivDeschidere = enum_MotivDeschidere.UtilizareResursa Then
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Disabling Apply here closes the form without saving the pending changes.
        btnApply.Enabled = False
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        salvareMaterialBeneficiar()
    End Sub

    ''' <summary>
    ''' Spreads a typed total over the selected rows in the grid's current sort column, or AutoNr if
    ''' the grid is not sorted. Each row gets its full consumption until the remainder is smaller
    ''' than that row's total, and that row gets the remainder divided by its article quantity.
    ''' </summary>
    Private Sub tsmiDistribuireCantBenefPartial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDistribuireCantBenefPartial.Click
        Dim autoNrSel As String = getAutoNrLiniiSelectate()
        Dim coloanaSortare As String = "AutoNr"
        If Me.dgvArticole.SortedColumn IsNot Nothing Then
            coloanaSortare = Me.dgvArticole.SortedColumn.DataPropertyName
        End If
        Dim frm As New frmCantitate("Partial", "Introduceti cantitatea totala", "", 0D)
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The typed amount must not be more than the grand total of the selected rows,
            ' otherwise the rows could not absorb it.
            If frm.Valoare > getTotalGeneral("AutoNr IN(" & autoNrSel & ")") Then
                MessageBox.Show("Cantitatea introdusa este mai mare decat cantitatea totala a resursei in articolele selectate!" & vbCrLf & _
                                "Nu se poate continua!")
                Exit Sub
            End If

            Dim cantitateRamasaDeDistribuit As Decimal = frm.Valoare

            Dim dr As MaterialBeneficiarRow
            For Each dr In _dtMatBen.Select("AutoNr IN(" & autoNrSel & ")", coloanaSortare)
                ' For example, 30 to distribute: a row with total 25 (10 × 2.5) takes its full
                ' 2.5, leaving 5. The next row, with article quantity 4 and total 8, takes 5 / 4 =
                ' 1.25, the remainder drops to -3 and the loop stops.
                If cantitateRamasaDeDistribuit > dr.CantitateTotal Then
                    dr.CantitateBeneficiar = dr.CantitateInArticol
                Else
                    dr.CantitateBeneficiar = cantitateRamasaDeDistribuit / dr.CantitateArticol
                End If
                cantitateRamasaDeDistribuit -= dr.CantitateTotal
                If cantitateRamasaDeDistribuit <= 0 Then
                    Exit For
                End If
            Next
        End If
        selectareLiniiByAutoNr(autoNrSel)
    End Sub

    Private Sub tsmiColoaneUtilizare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_Pozitie.Click, tsmiColoaneUtilizare_Simbol.Click, _
        tsmiColoaneUtilizare_Denumire.Click, tsmiColoaneUtilizare_UM.Click, _
        tsmiColoaneUtilizare_Consum.Click, _
        tsmiColoaneUtilizare_CantiateArticol.Click, tsmiColoaneUtilizare_TotalResursa.Click

        ' Each click flips the checkbox itself, and the CheckedChanged handlers below apply the
        ' new state to the columns.
        Dim tsmi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        tsmi.Checked = Not tsmi.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_Pozitie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_Pozitie.CheckedChanged
        ' Pozitie controls the combined PozitieInInvestitie column, not the separate position
        ' columns hidden in usage mode.
        dgvtbc_PozitieInInvestitie.Visible = tsmiColoaneUtilizare_Pozitie.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_Simbol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_Simbol.CheckedChanged
        dgvtbc_Simbol.Visible = tsmiColoaneUtilizare_Simbol.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_Denumire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_Denumire.CheckedChanged
        dgvtbc_Denumire.Visible = tsmiColoaneUtilizare_Denumire.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_UM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_UM.CheckedChanged
        dgvtbc_UM.Visible = tsmiColoaneUtilizare_UM.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_Consum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_Consum.CheckedChanged
        dgvtbc_CantitateInArticol.Visible = tsmiColoaneUtilizare_Consum.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_CantiateArticol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_CantiateArticol.CheckedChanged
        dgvtbc_CantitateArticol.Visible = tsmiColoaneUtilizare_CantiateArticol.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_TotalResursa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_TotalResursa.CheckedChanged
        dgvtbc_CantitateTotal.Visible = tsmiColoaneUtilizare_TotalResursa.Checked
    End Sub

    ''' <summary>
    ''' Saves the current column choices under the same registry values that
    ''' IncarcaSetariColoaneUtilizare reads, so they are used the next time the usage view opens.
    ''' </summary>
    Private Sub tsmiColoaneUtilizare_SalvareSetari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiColoaneUtilizare_SalvareSetari.Click
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Pozitie") = tsmiColoaneUtilizare_Pozitie.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Simbol") = tsmiColoaneUtilizare_Simbol.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Denumire") = tsmiColoaneUtilizare_Denumire.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "UM") = tsmiColoaneUtilizare_UM.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Consum") = tsmiColoaneUtilizare_Consum.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Cantitate articol") = tsmiColoaneUtilizare_CantiateArticol.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Cantitate totala") = tsmiColoaneUtilizare_TotalResursa.Checked
    End Sub

    ''' <summary>
    ''' Keeps the column chooser open after an item is clicked, so several columns can be toggled in
    ''' one visit; any other way of closing still closes it.
    ''' </summary>
    Private Sub cmsColoaneUtilizare_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsColoaneUtilizare.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub
End Class
