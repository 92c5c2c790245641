' For one resource, picked by type, symbol, alternative name and unit of measure, this form edits
' how much of it the beneficiary supplies on each article line of the estimates under a structure
' node. In UtilizareResursa mode it only lists where that resource is used. Loading waits for a
' timer tick: mySetup fills the structure tree, FillGrid loads the matching article lines into
' _dtMatBen, nodes whose estimates hold such lines are shown bold, and the totals are set. Picking
' a tree node only filters the view. Every change to a row passes the ColumnChanging cap check and
' refreshes the totals, while _editing blocks re-entry. Apply writes all loaded rows back in one
' transaction, and btnApply.Enabled serves as the unsaved-changes flag.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsListaPreturi
Imports GarneTo.FormatareControale

Public Class frmMaterialBeneficiar_2012
    ''' <summary>
    ''' Settings subkey under which the usage-mode column visibility choices are read and written
    ''' through clsFormatareCheckBox.regKey_DevizD_Value, one value per column.
    ''' </summary>
    Private _Utilizare_Resursa_Registri As String = "\Utilizare Resursa"

    Public Enum enum_MotivDeschidere
        ResursaBeneficiar
        UtilizareResursa
    End Enum

    Private _codStructura As Long = 0
    Private _simbol As String
    Private _denumire As String
    Private _um As String
    Private _tipresursa As enum_TipResursaSelectat
    ''' <summary>
    ''' Rows of the structure tree, filled in mySetup and bound to trvDevize.
    ''' </summary>
    Private _dtTree As New DataSourceComponents.DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Declared WithEvents so the ColumnChanging and ColumnChanged handlers below run on every cell
    ''' change, whether it comes from the grid, a context menu or a distribution.
    ''' </summary>
    Private WithEvents _dtMatBen As New dsListaPreturi.MaterialBeneficiarDataTable
    Private _databaseConnectionString As String = utilDB.dataBaseConnectionString
    ''' <summary>
    ''' Guard flag: while True, ColumnChanged and the text box change handler skip their totals and
    ''' distribution logic. It starts True, so changes raised before mySetup ends are ignored.
    ''' </summary>
    Private _editing As Boolean = True
    ''' <summary>
    ''' Upper limit that ColumnChanging and the text box handler check the beneficiary total
    ''' against. setTotaluri(True) sets it to the general total; the Sensitive distribution sets it
    ''' to the typed value.
    ''' </summary>
    Private _cantitateMaximMaterialBeneficiar As Decimal
    Private _motivDeschidere As enum_MotivDeschidere
    ''' <summary>
    ''' Settings path under which IncarcaSetariColoaneGrid and SalvareSetariColoaneGrid keep column
    ''' widths, one subkey per grid name.
    ''' </summary>
    Private _locatieRegistriSetari As String


    Public Sub New(ByVal codStructura As Long, ByVal simbol As String, ByVal denumire As String, ByVal um As String, ByVal tipresursa As enum_TipResursaSelectat, ByVal motivDeschidere As enum_MotivDeschidere, ByVal locatieRegistriSetari As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetariFormatare.FormateazaDataGridViewExport(Me.dgv_ArticoleProvenienta)
        _codStructura = codStructura
        _simbol = simbol
        _denumire = denumire
        _um = um
        _tipresursa = tipresursa
        _motivDeschidere = motivDeschidere
        _locatieRegistriSetari = locatieRegistriSetari

        ' Columns come from the designer; auto-generation is off so binding dvwMaterialBeneficiar
        ' adds no extra columns for the table's fields.
        dgv_ArticoleProvenienta.AutoGenerateColumns = False
        Me.FormatGridd()

        ' Usage mode is read-only: totals, edit menus, buttons and the info label are hidden, and
        ' the panel fills the form. The context menu becomes the column chooser, whose saved
        ' checks are loaded here.
        If _motivDeschidere = enum_MotivDeschidere.UtilizareResursa Then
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
            Me.DelocToolStripMenuItem.Visible = False
            ToolStripMenuItem1.Visible = False

            lblInformatiiFisier.Visible = False

            btnApply.Visible = False
            btnCancel.Visible = False
            btnOK.Visible = False

            Panel1.Dock = DockStyle.Fill

            dgv_ArticoleProvenienta.ContextMenuStrip = Nothing

            ' The two separate position columns are hidden in usage mode; the combined
            ' PozitieInInvestitie column, toggled by the Pozitie menu item, takes their place.
            dgcol_ArticoleProvenienta_PozitieDeviz.Visible = False
            dgcol_ArticoleProvenienta_PozitieArticol.Visible = False

            IncarcaSetariColoaneUtilizare()

            dgv_ArticoleProvenienta.ContextMenuStrip = cmsColoaneUtilizare
        Else
            dgv_ArticoleProvenienta.ContextMenuStrip = ContextMenuStrip1
        End If

    End Sub

    Private Sub IncarcaSetariColoaneUtilizare()
        ' Each check defaults to True when no value is saved. Setting Checked fires the matching
        ' CheckedChanged handler, which shows or hides the column at once.
        tsmiColoaneUtilizare_Pozitie.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Pozitie"), True)
        tsmiColoaneUtilizare_Simbol.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Simbol"), True)
        tsmiColoaneUtilizare_Denumire.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Denumire"), True)
        tsmiColoaneUtilizare_UM.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "UM"), True)
        tsmiColoaneUtilizare_Consum.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Consum"), True)
        tsmiColoaneUtilizare_CantiateArticol.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Cantitate articol"), True)
        tsmiColoaneUtilizare_TotalResursa.Checked = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Cantitate totala"), True)
    End Sub

    ''' <summary>
    ''' Runs once from the timer tick. It gathers the node's code plus all sub-structure codes as a
    ''' comma list, loads those tree rows, fills the grid, then binds and expands the tree.
    ''' </summary>
    Private Sub mySetup()
        trvDevize.AfiseazaWBS = SetariFormatare.Afiseaza_WBS

        Dim codProdus As String = _codStructura.ToString
        Dim InclusivSters As Boolean = False
        Dim SubstituentSters As Boolean = False
        Dim sbWBS As String = ""
        Dim CoduriSubStructuri As String = utilInv.getCoduriSubStructuri(codProdus, InclusivSters, SubstituentSters, sbWBS)
        Dim codProduse As String = _codStructura & IIf(CoduriSubStructuri.Length > 0, ", ", "").ToString & CoduriSubStructuri

        Dim strSQL As String
        strSQL = utilInv.getSQLSFillInvestitii(False, False, 1, True, False, "", True, False)
        ' The tree query is wrapped as a derived table and limited to the gathered node codes and
        ' to rows whose Nivel is below the bound written here.
        strSQL = "SELECT * FROM (" & strSQL & ") FillInv WHERE codNod IN(" & codProduse & ") AND Nivel <" & 1004L

        Dim daTree As New SqlClient.SqlDataAdapter("", _databaseConnectionString)
        daTree.SelectCommand.CommandText = strSQL
        _dtTree.Clear()
        daTree.Fill(_dtTree)

        Me.FillGrid()

        ' The root's parent code becomes codParinteTop, so the tree shows the form's own structure
        ' node at the top.
        trvDevize.codParinteTop = _dtTree.FindBycodNod(_codStructura).codParinte
        trvDevize.DataSource = _dtTree
        trvDevize.selectNod(_codStructura, False)
        trvDevize.ExpandAll()

        ' The cap is set from the freshly loaded general total. _editing and btnApply are reset
        ' after it, so the form opens with no pending changes.
        Me.setTotaluri(True)
        _editing = False
        btnApply.Enabled = False

        ' Walks the tree from its first root node, so every node of the loaded tree is checked.
        evidentiazaNoduriCuResursa(trvDevize.Nodes(0))
    End Sub

    ''' <summary>
    ''' A node is bold when any loaded row belongs to an estimate of that node or of any of its
    ''' sub-structures. GetUpperBound(0) &gt; -1 means Select returned at least one row. The method
    ''' then recurses into each child.
    ''' </summary>
    Private Sub evidentiazaNoduriCuResursa(ByVal nod As DataSourceComponents.DataSourceTreeNode)
        Dim codProdus As String = nod.DataSource.codNod.ToString
        Dim InclusivSters As Boolean = False
        Dim SubstituentSters As Boolean = False
        Dim sbWBS As String = ""
        Dim CoduriSubStructuri As String = utilInv.getCoduriSubStructuri(codProdus, InclusivSters, SubstituentSters, sbWBS)
        Dim codProduse As String = nod.codNod.ToString & IIf(CoduriSubStructuri.Length > 0, ", ", "").ToString & CoduriSubStructuri
        Dim codDeviz As String = utilInv.getCoduriDeviz(codProduse)

        ' When no estimates lie under the node, the filter is skipped, since "IN ()" would not be
        ' a valid expression.
        If codDeviz <> "" Then
            If _dtMatBen.Select("codDeviz IN (" & codDeviz & ")").GetUpperBound(0) > -1 Then
                nod.NodeFont = New Font(trvDevize.Font.FontFamily, trvDevize.Font.Size, FontStyle.Bold)
            End If
        End If

        For Each nodCopil As DataSourceComponents.DataSourceTreeNode In nod.Nodes
            evidentiazaNoduriCuResursa(nodCopil)
        Next
    End Sub

    ''' <summary>
    ''' Builds one UPDATE per row of _dtMatBen, keyed on codDeviz, PozitieInDeviz, codGrupResursa,
    ''' PozitieInArticol and codResursa. All of them run on one connection and transaction.
    ''' </summary>
    Private Sub salvareMaterialBeneficiar()
        Dim err As String = ""

        Dim cn As New SqlClient.SqlConnection(_databaseConnectionString)
        cn.Open()
        Dim tn As SqlClient.SqlTransaction = cn.BeginTransaction
        Try
            For Each matBenef As dsListaPreturi.MaterialBeneficiarRow In _dtMatBen.Select
                err = "UPDATE Link_GrupResursa_Resursa SET CantitateBeneficiar="

                ' Zero, and DBNull read through getDecimalValue, are written as NULL; this matches
                ' ColumnChanging, which stores zero as DBNull.
                If Optim.getDecimalValue(matBenef("CantitateBeneficiar")) = 0 Then
                    err += "NULL"
                Else
                    ' The decimal is formatted by utilDB.VirgulaInPunctDec before being put into
                    ' the SQL text.
                    err += utilDB.VirgulaInPunctDec(matBenef.CantitateBeneficiar)
                End If
                err += vbCrLf & "WHERE " & vbCrLf & "                codDeviz = " & matBenef.codDeviz & _
                    vbCrLf & "   AND    PozitieInDeviz = " & matBenef.PozitieInDeviz & _
                    vbCrLf & "   AND    codGrupResursa = " & matBenef.codGrupResursa & _
                    vbCrLf & "   AND  PozitieInArticol = " & matBenef.PozitieInArticol & _
                    vbCrLf & "   AND        codResursa = " & matBenef.codResursa

                utilDB.executeNonQuery(err, cn, tn)
            Next

            ' All UPDATEs are committed together; btnApply is disabled only when every one of them
            ' ran.
            tn.Commit()

            btnApply.Enabled = False
        Finally
            Try
                ' After a successful Commit, Rollback raises and the empty Catch ignores it. When
                ' an UPDATE fails, the rollback undoes the earlier UPDATEs of this pass and the
                ' exception still reaches the caller.
                tn.Rollback()
            Catch
            End Try
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads every article line, in the estimates under the form's structure and its
    ''' sub-structures, that uses a resource matching the form's type, symbol, alternative name and
    ''' unit. For each line it keeps article and resource quantities, the beneficiary quantity and
    ''' display positions.
    ''' </summary>
    Private Sub FillGrid()
        Dim codProduse As String
        Dim codDeviz As String
        Dim codProdus As String = _codStructura.ToString
        Dim InclusivSters As Boolean = False
        Dim SubstituentSters As Boolean = False
        Dim sbWBS As String = ""
        Dim CoduriSubStructuri As String = utilInv.getCoduriSubStructuri(codProdus, InclusivSters, SubstituentSters, sbWBS)

        codProduse = _codStructura & IIf(CoduriSubStructuri.Length > 0, ", ", "").ToString & CoduriSubStructuri
        codDeviz = utilInv.getCoduriDeviz(codProduse)

        Dim strSQL As String
        Dim strSQLBase As String = ""

        strSQLBase = utilEdDev.getSQLSCorpDeviz(codDeviz, "", "NULL", "")
        ' PozitieDeviz joins the parent and own structure positions, each padded by getPozitie.
        ' For example, parent 2 and structure 15 give "   2.  15". Only CD.Tip=0 lines are kept,
        ' and rows are ordered by those positions and then by position in the estimate.
        strSQL = _
"   SELECT CD.codDeviz" & vbCrLf & _
"       , " & Me.getPozitie("SP.Pozitie") & " +'.'+" & Me.getPozitie("S.Pozitie") & " AS PozitieDeviz" & vbCrLf & _
"       , CAST(CD.Poz_SF AS varchar) AS PozitieArticol" & vbCrLf & _
"       , S.Pozitie AS PozInObiect, CD.PozitieInDeviz, CD.codGrupResursa, LGRR.PozitieInArticol, R.codResursa " & vbCrLf & _
"       , CD.Simbol, CD.Denumire, CD.UM, CD.Pret, CD.Moneda" & vbCrLf & _
"       , CD.Cantitate AS CantitateArticol, LGRR.Cantitate AS CantitateInArticol" & vbCrLf & _
"       , LGRR.CantitateBeneficiar, LGRR.TipBeneficiar" & vbCrLf & _
"   FROM (" & strSQLBase & ") CD " & vbCrLf & _
"       INNER JOIN Link_GrupResursa_Resursa LGRR" & vbCrLf & _
"            ON CD.codDeviz=LGRR.codDeviz" & vbCrLf & _
"           AND CD.codGrupResursa=LGRR.codGrupResursa" & vbCrLf & _
"           AND CD.PozitieInDeviz=LGRR.PozitieInDeviz " & vbCrLf & _
"       INNER JOIN Resursa R" & vbCrLf & _
"           ON LGRR.codDeviz=R.codDeviz" & vbCrLf & _
"          AND LGRR.codResursa=R.codResursa" & vbCrLf & _
"       LEFT JOIN Deviz D1" & vbCrLf & _
"            ON CD.codDeviz = D1.codDeviz " & vbCrLf & _
"       LEFT JOIN Structura S" & vbCrLf & _
"            ON D1.codStructura = S.codStructura " & vbCrLf & _
"       LEFT JOIN Structura SP" & vbCrLf & _
"            ON S.codParinte = SP.codStructura " & vbCrLf & _
"   WHERE R.Tip=" & _tipresursa & vbCrLf & _
"           AND (" & IIf(_simbol.Trim = "", "  R.Simbol              IS NULL OR ", "").ToString & "R.Simbol             =@Simbol  )" & vbCrLf & _
"           AND (" & IIf(_denumire.Trim = "", "R.DenumireAlternativa IS NULL OR ", "").ToString & "R.DenumireAlternativa=@Denumire)" & vbCrLf & _
"           AND (" & IIf(_um.Trim = "", "      R.UM                  IS NULL OR ", "").ToString & "R.UM                 =@UM      )" & vbCrLf & _
"           AND CD.Tip=0" & vbCrLf & _
"   ORDER BY SP.Pozitie, S.Pozitie, CD.PozitieInDeviz"

        ' Symbol, name and unit go in as parameters. When one of them is blank, the IIf clauses
        ' built above also accept rows where that column is NULL.
        Dim daMB As New SqlClient.SqlDataAdapter("", _databaseConnectionString)
        daMB.SelectCommand.CommandText = strSQL
        daMB.SelectCommand.Parameters.AddWithValue("@Simbol", _simbol)
        daMB.SelectCommand.Parameters.AddWithValue("@Denumire", _denumire)
        daMB.SelectCommand.Parameters.AddWithValue("@UM", _um)
        _dtMatBen.Clear()
        _dtMatBen.CantitateTotalColumn.Expression = ""
        _dtMatBen.CantitateTotalBeneficiarColumn.Expression = ""
        daMB.Fill(_dtMatBen)
        ' Null counts as zero in both products. For example, CantitateArticol 10 with
        ' CantitateInArticol 2.5 gives CantitateTotal 25; a NULL CantitateBeneficiar gives
        ' CantitateTotalBeneficiar 0.
        _dtMatBen.CantitateTotalColumn.Expression = "IIF(CantitateArticol IS NULL,0,CantitateArticol)*IIF(CantitateInArticol IS NULL,0,CantitateInArticol)"
        _dtMatBen.CantitateTotalBeneficiarColumn.Expression = "IIF(CantitateArticol IS NULL,0,CantitateArticol)*IIF(CantitateBeneficiar IS NULL,0,CantitateBeneficiar)"
        ' A filter no row can satisfy, so the grid shows nothing until trvDevize_AfterSelect sets
        ' one for the selected node.
        dvwMaterialBeneficiar.RowFilter = "codDeviz>0 AND codDeviz<0"

        ' Combined label used in usage mode, for example "   2.  15 >> 7"; a missing part becomes
        ' an empty string.
        _dtMatBen.PozitieInInvestitieColumn.Expression = "IIF(PozitieDeviz IS NULL, '', PozitieDeviz) + ' >> ' + IIF(PozitieArticol IS NULL, '', PozitieArticol)"
        dvwMaterialBeneficiar.Table = _dtMatBen
        ' Set anew: Mono links the grid's columns to the view's fields only as its DataSource is set.
        dgv_ArticoleProvenienta.DataSource = Nothing
        dgv_ArticoleProvenienta.DataSource = dvwMaterialBeneficiar
    End Sub

    ''' <summary>
    ''' Returns a SQL expression that left-pads an integer column with one space for each of the
    ''' thresholds 10, 100 and 1000 it stays under. So 5 becomes "   5", 42 becomes "  42" and 1234
    ''' gets no padding, which aligns positions below 10000 to four characters.
    ''' </summary>
    Private Function getPozitie(ByVal Coloana As String) As String
        ' Cheie formatare pozitie
        Dim Putere As Integer = 1
        Dim sFORMAT As String = "''"
        For i As Integer = 1 To 3 ' Pentru fiecare Level de pozitie
            Putere *= 10 ' Se calculeaza numarul de caractere de tip SPACE in campul pozitie
            sFORMAT += "+CASE WHEN " & _
                    Coloana & _
                    " < " & Putere & _
                    " THEN ' ' ELSE '' END"
        Next
        sFORMAT += "+CAST(" & Coloana & " AS VARCHAR)"
        Return sFORMAT
    End Function


    ''' <summary>
    ''' Sets the window and text box colours and the number formats from SetariFormatare, and
    ''' decides which columns show in both modes. The beneficiary columns get an editable red style
    ''' but start hidden.
    ''' </summary>
    Private Sub FormatGridd()
        ' formatam grid-ul:
        Dim FormatCantitate As String = Optim.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        Dim FormatPretUnitar As String = Optim.getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        Dim FormatPretTotal As String = Optim.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)

        SetariFormatare.FormateazaDataGridViewExport(Me.dgv_ArticoleProvenienta)

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtCantitateTotal.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        Me.txtCantitateMaterialBeneficiar.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtValoareMaterialBeneficiar.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtValoareTotal.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        Me.txtCantitateMaterialBeneficiar.NumberFormat = FormatCantitate
        Me.txtCantitateTotal.NumberFormat = FormatCantitate

        Dim cellstylecantBen As New DataGridViewCellStyle
        cellstylecantBen.Alignment = DataGridViewContentAlignment.MiddleRight
        cellstylecantBen.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        cellstylecantBen.ForeColor = Color.Red
        cellstylecantBen.SelectionBackColor = Color.Wheat
        cellstylecantBen.SelectionForeColor = Color.Maroon
        cellstylecantBen.Format = FormatCantitate

        Dim cellstyleCant As New DataGridViewCellStyle
        cellstyleCant.Alignment = DataGridViewContentAlignment.MiddleRight
        cellstyleCant.Format = FormatCantitate

        Dim cellstylePretUnitar As New DataGridViewCellStyle
        cellstylePretUnitar.Alignment = DataGridViewContentAlignment.MiddleRight
        cellstylePretUnitar.Format = FormatPretUnitar

        Dim cellstylePretTotal As New DataGridViewCellStyle
        cellstylePretTotal.Alignment = DataGridViewContentAlignment.MiddleRight
        cellstylePretTotal.Format = FormatPretTotal

        dgcol_ArticoleProvenienta_AutoNr.Visible = False
        dgcol_ArticoleProvenienta_codDeviz.Visible = False
        dgcol_ArticoleProvenienta_PozitieDeviz.Visible = True
        dgcol_ArticoleProvenienta_codGrupResursa.Visible = False
        dgcol_ArticoleProvenienta_PozitieArticol.Visible = True        
        dgcol_ArticoleProvenienta_codResursa.Visible = False
        dgcol_ArticoleProvenienta_Simbol.Visible = True
        dgcol_ArticoleProvenienta_Denumire.Visible = True
        dgcol_ArticoleProvenienta_UM.Visible = True

        dgcol_ArticoleProvenienta_Pret.Visible = False
        dgcol_ArticoleProvenienta_Pret.DefaultCellStyle = cellstylePretUnitar
        dgcol_ArticoleProvenienta_Moneda.Visible = False

        dgcol_ArticoleProvenienta_CantitateArticol.Visible = True
        dgcol_ArticoleProvenienta_CantitateArticol.DefaultCellStyle = cellstyleCant

        dgcol_ArticoleProvenienta_CantitateInArticol.Visible = True
        dgcol_ArticoleProvenienta_CantitateInArticol.DefaultCellStyle = cellstyleCant

        dgcol_ArticoleProvenienta_CantitateTotal.Visible = True
        dgcol_ArticoleProvenienta_CantitateTotal.DefaultCellStyle = cellstyleCant

        dgcol_ArticoleProvenienta_PretTotal.Visible = False
        dgcol_ArticoleProvenienta_PretTotal.DefaultCellStyle = cellstylePretTotal

        dgcol_ArticoleProvenienta_CantitateBeneficiar.Visible = False
        dgcol_ArticoleProvenienta_CantitateBeneficiar.DefaultCellStyle = cellstylecantBen

        dgcol_ArticoleProvenienta_TotalBeneficiar.Visible = False
        dgcol_ArticoleProvenienta_TotalBeneficiar.DefaultCellStyle = cellstyleCant

        dgcol_ArticoleProvenienta_PretBeneficiar.Visible = False
        dgcol_ArticoleProvenienta_PretBeneficiar.DefaultCellStyle = cellstylePretTotal
    End Sub

    Private Sub frmMaterialBeneficiar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loading is moved to the first timer tick, so mySetup runs after the Load handler
        ' returns.
        Timer1.Enabled = True
    End Sub

    Private Sub frmMaterialBeneficiar_2012_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ' Alternativa de lucru cu setari coloana
    Private Function getGriduriSalvareColoane() As List(Of DataGridView)
        Dim griduri As New List(Of DataGridView)
        griduri.Add(Me.dgv_ArticoleProvenienta)
        Return griduri
    End Function

    ''' <summary>
    ''' Restores each column's saved width, keyed by grid and column name, and keeps the current
    ''' width when nothing is saved.
    ''' </summary>
    Private Sub IncarcaSetariColoaneGrid()
        For Each dgv As DataGridView In getGriduriSalvareColoane()
            For Each dgc As DataGridViewColumn In dgv.Columns
                dgc.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(_locatieRegistriSetari & "\" & dgv.Name, dgc.Name), dgc.Width)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes each column's current width under the same keys that IncarcaSetariColoaneGrid reads.
    ''' </summary>
    Private Sub SalvareSetariColoaneGrid()
        For Each dgv As DataGridView In getGriduriSalvareColoane()
            For Each dgc As DataGridViewColumn In dgv.Columns
                clsFormatareCheckBox.regKey_DevizD_Value(_locatieRegistriSetari & "\" & dgv.Name, dgc.Name) = dgc.Width
            Next
        Next
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped before mySetup so the load runs only once.
        Timer1.Enabled = False

        mySetup()
    End Sub

    ''' <summary>
    ''' Calculeaza totalurile pentru datatable-ul asociat LineItemUrilor totale
    ''' </summary>
    Private Sub setTotaluri(ByVal setCantitateTotalaBeneficiar As Boolean)
        ' _editing is held True so that writing the text boxes, which fires their change events,
        ' starts no new distribution. AcceptChanges marks the in-memory row edits as accepted; it
        ' writes nothing to the database.
        _editing = True
        _dtMatBen.AcceptChanges()
        txtCantitateTotal.Valoare = getTotalGeneral()
        ' Only callers passing True reset the cap to the general total; the per-row edit paths
        ' pass False and keep the cap.
        If setCantitateTotalaBeneficiar Then
            _cantitateMaximMaterialBeneficiar = getTotalGeneral()
        End If
        txtCantitateMaterialBeneficiar.Valoare = getTotalMaterialBeneficiar()

        _editing = False
    End Sub

    ''' <summary>
    ''' Sums over the whole table rather than the filtered view, so totals cover all loaded rows
    ''' whatever tree node is selected. conditieCalcul is a DataTable filter expression; empty means
    ''' every row.
    ''' </summary>
    Private Function getTotalMaterialBeneficiar(Optional ByVal conditieCalcul As String = "") As Decimal
        getTotalMaterialBeneficiar = Optim.getDecimalValue(_dtMatBen.Compute("SUM(" & _dtMatBen.CantitateTotalBeneficiarColumn.ColumnName & ")", conditieCalcul))
    End Function
    Private Function getTotalGeneral(Optional ByVal conditieCalcul As String = "") As Decimal
        getTotalGeneral = Optim.getDecimalValue(_dtMatBen.Compute("SUM(" & _dtMatBen.CantitateTotalColumn.ColumnName & ")", conditieCalcul))
    End Function

    ''' <summary>
    ''' Shows only the rows of estimates under the selected node and its sub-structures; the grid
    ''' stays empty when there are none.
    ''' </summary>
    Private Sub trvDevize_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDevize.AfterSelect
        Dim codProdus As String = trvDevize.SelectedDataSourceNode.codNod.ToString
        Dim InclusivSters As Boolean = False
        Dim SubstituentSters As Boolean = False
        Dim sbWBS As String = ""
        Dim CoduriSubStructuri As String = utilInv.getCoduriSubStructuri(codProdus, InclusivSters, SubstituentSters, sbWBS)
        Dim codProduse As String = trvDevize.SelectedDataSourceNode.codNod & IIf(CoduriSubStructuri.Length > 0, ", ", "").ToString & CoduriSubStructuri
        Dim codDeviz As String = utilInv.getCoduriDeviz(codProduse)

        If codDeviz.Length > 0 Then
            dvwMaterialBeneficiar.RowFilter = "codDeviz IN (" & codDeviz & ")"
        Else
            dvwMaterialBeneficiar.RowFilter = "codDeviz>0 AND codDeviz<0"
        End If
    End Sub

    Private Sub txtCantitateMaterialBeneficiar_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantitateMaterialBeneficiar.ValoareInModificare
        ' Any keystroke in the beneficiary total marks the form as having unsaved changes.
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs when the user commits a new beneficiary total. After the cap check, it keeps asking how
    ''' to spread the difference between the typed value and the current row sum until they match,
    ''' the dialog is cancelled, or a choice ends the loop.
    ''' </summary>
    Private Sub txtCantitateMaterialBeneficiar_ValoareModoficata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantitateMaterialBeneficiar.ValoareModificata

        If Not _editing AndAlso txtCantitateMaterialBeneficiar.Valoare > _cantitateMaximMaterialBeneficiar Then
            Select Case MessageBox.Show("Cantitatea beneficiar depaseste cantitatea resursei! Doriti sa continuati ignorand aceasta depasire?", _
                              "Depasire", _
                              MessageBoxButtons.YesNoCancel, _
                              MessageBoxIcon.Question, _
                              MessageBoxDefaultButton.Button3)
                ' No reverts: setTotaluri(True) writes the current row sum back into the text box,
                ' so cantBenefActual equals that sum and the loop below does not run. Yes and
                ' Cancel both go on with the typed value.
                Case DialogResult.No
                    setTotaluri(True)
            End Select
        End If
        If Not _editing Then
            ' The selected AutoNr list is captured before editing, so the same lines can be
            ' selected again at the end and used as the "selected only" target.
            Dim autoNrSelectat As String = getAutoNrLiniiSelectate()
            Dim cantBenefActual As Decimal = txtCantitateMaterialBeneficiar.Valoare
            While cantBenefActual - getTotalMaterialBeneficiar() <> 0
                Dim cantBenefNoua As Decimal = getTotalMaterialBeneficiar()
                Dim frmSetValoarePartial As New frmDistribuieCantitateBeneficiar(cantBenefActual - cantBenefNoua)
                If frmSetValoarePartial.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Dim sort As String = ""
                    Dim conditieCalcul As String = ""

                    Select Case frmSetValoarePartial.tipDistribuire
                        Case enum_TipDistributieMaterialBeneficiar.SortByColoana
                            _editing = True
                            ' Focus moves to the grid while _editing is set, so handlers reached
                            ' from that focus change skip their work.
                            dgv_ArticoleProvenienta.Select()
                            _editing = False
                            Select Case frmSetValoarePartial.coloanasortare
                                Case enum_ColoanaOrdonare.PozitieInDeviz
                                    sort = dgcol_ArticoleProvenienta_PozitieDeviz.DataPropertyName
                                Case enum_ColoanaOrdonare.Materiale_Denumire
                                    sort = dgcol_ArticoleProvenienta_Denumire.DataPropertyName
                                Case enum_ColoanaOrdonare.Materiale_Simbol
                                    sort = dgcol_ArticoleProvenienta_Simbol.DataPropertyName

                                Case enum_ColoanaOrdonare.Special_CantitateArticol
                                    sort = dgcol_ArticoleProvenienta_CantitateArticol.DataPropertyName
                                Case enum_ColoanaOrdonare.Special_CantitateInArticol
                                    sort = dgcol_ArticoleProvenienta_CantitateInArticol.DataPropertyName
                                Case enum_ColoanaOrdonare.Special_CantitateTotal
                                    sort = dgcol_ArticoleProvenienta_CantitateTotal.DataPropertyName

                                Case enum_ColoanaOrdonare.materiale_UM
                                    sort = dgcol_ArticoleProvenienta_UM.DataPropertyName
                                Case Else
                                    ' Any sort choice not listed here raises an exception instead
                                    ' of sorting on an empty column name.
                                    Throw New Exception("Coloana Necunoscuta: " & frmSetValoarePartial.coloanasortare.ToString)
                            End Select
                            Select Case frmSetValoarePartial.tipSortare
                                Case enum_TipOrdonare.Acending
                                    sort = sort & " ASC"
                                Case enum_TipOrdonare.Desceding
                                    sort = sort & " DESC"
                                Case Else
                                    Throw New Exception("Tip Necunoscut: " & frmSetValoarePartial.tipSortare.ToString)
                            End Select

                            If frmSetValoarePartial.AplicaDoarLaSelectate Then
                                conditieCalcul = "AutoNr IN(" & autoNrSelectat & ")"
                            End If

                            ' Targeted rows are cleared first, then filled one at a time to their
                            ' full CantitateInArticol in the chosen order. The whole loop ends as
                            ' soon as the running total reaches the typed value. If every row is
                            ' filled without reaching it, the dialog opens again with the
                            ' remaining difference.
                            For Each matb As dsListaPreturi.MaterialBeneficiarRow In _dtMatBen.Select(conditieCalcul, sort)
                                matb.CantitateBeneficiar = 0
                            Next
                            For Each matb As dsListaPreturi.MaterialBeneficiarRow In _dtMatBen.Select(conditieCalcul, sort)
                                matb.CantitateBeneficiar = matb.CantitateInArticol
                                Me.setTotaluri(False)
                                If txtCantitateMaterialBeneficiar.Valoare >= cantBenefActual Then
                                    Exit While
                                End If
                            Next

                        Case enum_TipDistributieMaterialBeneficiar.Sensitive
                            ' The typed value becomes the new cap and the loop ends with the rows
                            ' unchanged, so later row edits are checked against that value.
                            Me._cantitateMaximMaterialBeneficiar = cantBenefActual
                            Exit While

                        Case enum_TipDistributieMaterialBeneficiar.Proportional
                            Dim rata As Decimal
                            Dim CantitateDePlatit As Decimal
                            Dim cantitateTotalaNeseletata As Decimal

                            If frmSetValoarePartial.AplicaDoarLaSelectate Then
                                conditieCalcul = "AutoNr IN(" & autoNrSelectat & ")"
                            Else
                                ' "TRUE" targets every row, so the NOT(TRUE) sums below cover no
                                ' rows and the whole typed value is spread.
                                conditieCalcul = "TRUE"
                            End If

                            CantitateDePlatit = cantBenefActual - getTotalMaterialBeneficiar("NOT(" & conditieCalcul & ")")
                            cantitateTotalaNeseletata = txtCantitateTotal.Valoare - getTotalGeneral("NOT(" & conditieCalcul & ")")
                            ' For example, typing 100 when the untargeted rows already hold 20,
                            ' with an overall total of 500 of which 100 is untargeted, gives 80 /
                            ' 400 = 0.2. Each target row then gets CantitateInArticol × 0.2. When
                            ' the target rows have a zero total quantity, nothing is distributed
                            ' and the dialog asks again.
                            If cantitateTotalaNeseletata = 0 Then
                                ' Exit Select leaves only the distribution choice; the While test
                                ' then finds the difference unchanged and shows the dialog again.
                                Exit Select
                            End If
                            rata = CantitateDePlatit / cantitateTotalaNeseletata

                            For Each matb As dsListaPreturi.MaterialBeneficiarRow In _dtMatBen.Select(conditieCalcul)
                                matb.CantitateBeneficiar = matb.CantitateInArticol * rata
                            Next

                    End Select
                Else
                    Exit While
                End If
            End While

            ' Edits made through the table can change which grid rows are selected, so the
            ' captured selection is applied again.
            selectareLiniiByAutoNr(autoNrSelectat)
        End If
    End Sub

    ''' <summary>
    ''' Predicts the beneficiary total after this change as the current sum plus CantitateArticol
    ''' times the change in value. For example, sum 50, CantitateArticol 4, value going from 2 to 5
    ''' gives 50 + 4 × 3 = 62, which is then checked against the cap.
    ''' </summary>
    Private Sub _dtMatBen_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtMatBen.ColumnChanging
        Dim cantBenefNoua As Decimal = getTotalMaterialBeneficiar()
        cantBenefNoua = cantBenefNoua + Optim.getDecimalValue(e.Row("cantitateArticol")) * (Optim.getDecimalValue(e.ProposedValue) - Optim.getDecimalValue(e.Row(e.Column)))

        If cantBenefNoua > _cantitateMaximMaterialBeneficiar Then
            Select Case MessageBox.Show("Cantitatea beneficiar depaseste cantitatea resursei! Doriti sa continuati ignorand aceasta depasire?", _
                              "Depasire", _
                              MessageBoxButtons.YesNoCancel, _
                              MessageBoxIcon.Question, _
                              MessageBoxDefaultButton.Button3)
                ' No and Cancel both keep the old value; No also resets the totals and the cap.
                ' Yes accepts the value and resets the cap to the general total.
                Case DialogResult.No
                    e.ProposedValue = Optim.getDecimalValue(e.Row(e.Column))
                    setTotaluri(True)
                Case DialogResult.Cancel
                    e.ProposedValue = Optim.getDecimalValue(e.Row(e.Column))
                Case DialogResult.Yes
                    setTotaluri(True)
            End Select
        End If

        ' A zero value is stored as DBNull, so a cleared beneficiary quantity is saved as NULL.
        If Optim.getDecimalValue(e.ProposedValue) = 0 Then
            e.ProposedValue = DBNull.Value
        End If
    End Sub

    Private Sub _dtMatBen_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtMatBen.ColumnChanged
        ' Refreshes the text boxes after each cell change, except while setTotaluri or a guarded
        ' step is running.
        If Not _editing Then
            Me.setTotaluri(False)
        End If
    End Sub

    ''' <summary>
    ''' Returns the AutoNr values of the selected grid rows as a list for an IN filter, read from
    ''' the first cell. It starts with -1, so the list is never empty: rows 3 and 7 give "-1, 3, 7",
    ''' and no selection gives "-1".
    ''' </summary>
    Private Function getAutoNrLiniiSelectate() As String
        getAutoNrLiniiSelectate = "-1"
        For Each r As DataGridViewRow In dgv_ArticoleProvenienta.SelectedRows
            getAutoNrLiniiSelectate = getAutoNrLiniiSelectate & ", " & r.Cells(0).Value.ToString
        Next
    End Function

    ''' <summary>
    ''' Selects each grid row whose AutoNr is in the given list and clears the selection of every
    ''' other row.
    ''' </summary>
    Private Sub selectareLiniiByAutoNr(ByVal autoNrSel As String)
        For Each r As DataGridViewRow In dgv_ArticoleProvenienta.Rows
            r.Selected = _dtMatBen.Select("AutoNr=" & r.Cells(0).Value.ToString & " AND AutoNr IN(" & autoNrSel & ")").Length > 0
        Next
    End Sub

    ''' <summary>
    ''' Sets each selected line's beneficiary quantity to its full quantity in the article; each
    ''' assignment goes through the ColumnChanging cap check.
    ''' </summary>
    Private Sub CompletToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompletToolStripMenuItem.Click
        Dim autoNrSelectat As String = getAutoNrLiniiSelectate()

        For Each r As dsListaPreturi.MaterialBeneficiarRow In _dtMatBen.Select("AutoNr IN(" & autoNrSelectat & ")")
            r.CantitateBeneficiar = r.CantitateInArticol
        Next

        selectareLiniiByAutoNr(autoNrSelectat)
    End Sub

    Private Sub ProcentualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcentualToolStripMenuItem.Click
        Dim autoNrSelectat As String = getAutoNrLiniiSelectate()

        ' Each selected line gets the entered percentage of its quantity in the article. For
        ' example, 40% of 2.5 gives 1. Cancelling the dialog changes no rows.
        Dim txtProcentual As New frmCantitate("Procent", "Introduceti procentuala pentru materialul beneficiar", "%", 0.0D)
        If txtProcentual.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each r As dsListaPreturi.MaterialBeneficiarRow In _dtMatBen.Select("AutoNr IN(" & autoNrSelectat & ")")
                r.CantitateBeneficiar = r.CantitateInArticol * txtProcentual.Valoare / 100
            Next
        End If

        selectareLiniiByAutoNr(autoNrSelectat)
    End Sub

    Private Sub DelocToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelocToolStripMenuItem.Click
        Dim autoNrSelectat As String = getAutoNrLiniiSelectate()

        ' Zero is stored as DBNull by ColumnChanging, so the selected lines are written back as
        ' NULL.
        For Each r As dsListaPreturi.MaterialBeneficiarRow In _dtMatBen.Select("AutoNr IN(" & autoNrSelectat & ")")
            r.CantitateBeneficiar = 0
        Next

        selectareLiniiByAutoNr(autoNrSelectat)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' In ResursaBeneficiar mode an enabled Apply button means there are unsaved changes. Yes
        ' saves and closes, No closes without saving, and Cancel keeps the form open.
        If _motivDeschidere = enum_MotivDeschidere.ResursaBeneficiar Then
            If btnApply.Enabled Then
                Select Case MessageBox.Show("Salvati modificarile?", _
                                  "Salvare...", _
                                  MessageBoxButtons.YesNoCancel, _
                                  MessageBoxIcon.Question, _
                                  MessageBoxDefaultButton.Button1)
                    Case DialogResult.Yes
                        btnApply_Click(sender, e)
                        Me.Close()
                        Exit Sub

                    Case DialogResult.No
                        btnApply.Enabled = False
                        Me.Close()
                        Exit Sub

                    Case Else
                        Exit Sub
                End Select
            Else
                Me.Close()
            End If
            Exit Sub
        ElseIf _motivDeschidere = enum_MotivDeschidere.UtilizareResursa Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Edits kept only in _dtMatBen are dropped, since nothing is written to the database
        ' before closing.
        btnApply.Enabled = False
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        salvareMaterialBeneficiar()
    End Sub

    ''' <summary>
    ''' Spreads a typed total over the selected lines, in the grid's current sort column or else in
    ''' AutoNr order. Select sorts ascending whatever direction the grid shows.
    ''' </summary>
    Private Sub tsmiDistribuireCantBenefPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDistribuireCantBenefPartial.Click
        Dim autoNrSelectat As String = getAutoNrLiniiSelectate()
        Dim sortColoane As String = "AutoNr"

        If dgv_ArticoleProvenienta.SortedColumn IsNot Nothing Then
            sortColoane = dgv_ArticoleProvenienta.SortedColumn.DataPropertyName
        End If
        ' This local dialog hides the form's txtCantitateTotal text box for the rest of the
        ' method.
        Dim txtCantitateTotal As New frmCantitate("Partial", "Introduceti cantitatea totala", "", 0)
        If txtCantitateTotal.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' A total larger than the selected lines' combined CantitateTotal is refused before
            ' any row changes.
            If txtCantitateTotal.Valoare > getTotalGeneral("AutoNr IN(" & autoNrSelectat & ")") Then
                MessageBox.Show("Cantitatea introdusa este mai mare decat cantitatea totala a resursei in articolele selectate!" & vbCrLf & "Nu se poate continua!")
                Exit Sub
            End If

            Dim restDeRepartizat As Decimal = txtCantitateTotal.Valoare
            For Each r As dsListaPreturi.MaterialBeneficiarRow In _dtMatBen.Select("AutoNr IN(" & autoNrSelectat & ")", sortColoane)
                If restDeRepartizat > r.CantitateTotal Then
                    r.CantitateBeneficiar = r.CantitateInArticol
                Else
                    r.CantitateBeneficiar = restDeRepartizat / r.CantitateArticol
                End If
                restDeRepartizat = restDeRepartizat - r.CantitateTotal
                If restDeRepartizat <= 0 Then
                    Exit For
                End If
            Next
        End If
        selectareLiniiByAutoNr(autoNrSelectat)
    End Sub

    Private Sub tsmiColoaneUtilizare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_Pozitie.Click, tsmiColoaneUtilizare_Simbol.Click, tsmiColoaneUtilizare_Denumire.Click, tsmiColoaneUtilizare_UM.Click, tsmiColoaneUtilizare_Consum.Click, tsmiColoaneUtilizare_CantiateArticol.Click, tsmiColoaneUtilizare_TotalResursa.Click
        ' The check state is flipped here by hand; the CheckedChanged handlers below then show or
        ' hide the matching column.
        CType(sender, ToolStripMenuItem).Checked = Not CType(sender, ToolStripMenuItem).Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_Pozitie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_Pozitie.CheckedChanged
        ' The Pozitie item controls the combined PozitieInInvestitie column, not the separate
        ' position columns.
        dgcol_ArticoleProvenienta_PozitieInInvestitie.Visible = tsmiColoaneUtilizare_Pozitie.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_Simbol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_Simbol.CheckedChanged
        dgcol_ArticoleProvenienta_Simbol.Visible = tsmiColoaneUtilizare_Simbol.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_Denumire_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_Denumire.CheckedChanged
        dgcol_ArticoleProvenienta_Denumire.Visible = tsmiColoaneUtilizare_Denumire.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_UM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_UM.CheckedChanged
        dgcol_ArticoleProvenienta_UM.Visible = tsmiColoaneUtilizare_UM.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_Consum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_Consum.CheckedChanged
        dgcol_ArticoleProvenienta_CantitateInArticol.Visible = tsmiColoaneUtilizare_Consum.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_CantiateArticol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_CantiateArticol.CheckedChanged
        dgcol_ArticoleProvenienta_CantitateArticol.Visible = tsmiColoaneUtilizare_CantiateArticol.Checked
    End Sub

    Private Sub tsmiColoaneUtilizare_TotalResursa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_TotalResursa.CheckedChanged
        dgcol_ArticoleProvenienta_CantitateTotal.Visible = tsmiColoaneUtilizare_TotalResursa.Checked
    End Sub

    ''' <summary>
    ''' Saves the current checks under the same names that IncarcaSetariColoaneUtilizare reads when
    ''' the form opens in usage mode.
    ''' </summary>
    Private Sub tsmiColoaneUtilizare_SalvareSetari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiColoaneUtilizare_SalvareSetari.Click
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Pozitie") = tsmiColoaneUtilizare_Pozitie.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Simbol") = tsmiColoaneUtilizare_Simbol.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Denumire") = tsmiColoaneUtilizare_Denumire.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "UM") = tsmiColoaneUtilizare_UM.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Consum") = tsmiColoaneUtilizare_Consum.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Cantitate articol") = tsmiColoaneUtilizare_CantiateArticol.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_Utilizare_Resursa_Registri, "Cantitate totala") = tsmiColoaneUtilizare_TotalResursa.Checked
    End Sub

    Private Sub cmsColoaneUtilizare_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsColoaneUtilizare.Closing
        ' Keeps the column menu open after an item is clicked, so several columns can be toggled
        ' in one visit.
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub
End Class
