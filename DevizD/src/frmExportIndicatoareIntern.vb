' Lets the user pick indicators from a tree and export them in the background to a chosen folder.
' The tree is loaded at construction from one SQL query that unions collections, indicators and
' chapters. Each level's code is shifted by its own offset, so node codes never collide. The
' import button checks the folder, version and checked indicators, packs them into a positional
' ArrayList and starts bgwTransfer. DoWork passes that list to one of two export classes, chosen
' by the constructor flag, while ProgressChanged and RunWorkerCompleted update the bar and close
' the form.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports GarneTo.DataSourceComponents.DSDate
Imports System.ComponentModel
Imports GarneTo.DataSourceComponents
Partial Public Class frmExportIndicatoareIntern
    ''' <summary>
    ''' Per-level offsets added to table codes to form unique node codes: collection 7 becomes
    ''' 1000000000000007 and indicator 42 becomes 2000000000000042, so the same number in two tables
    ''' maps to different nodes. Reading a code back means subtracting the same offset.
    ''' </summary>
    Private Shared _IndexCol As Long = 1000000000000000
    Private Shared _IndexInd As Long = 2000000000000000
    Private Shared _IndexCap As Long = 3000000000000000
    Private Shared _IndexVar As Long = 4000000000000000
    Private Shared _IndexNorme As Long = 5000000000000000

    Private WithEvents _dtTree As TreeViewSourceDataTable
    Private WithEvents _dtList As TreeViewSourceDataTable
    Private Shared _dtProgress As ProgressBarSourceDataTable

    Private coduriNorme As New List(Of GarneTo.DataSourceComponents.DataSourceTreeNode)
    ''' <summary>
    ''' Chooses the export path in bgwTransfer_DoWork. It is set only by the constructor that takes
    ''' cuNC and stays False otherwise.
    ''' </summary>
    Private _cuNormeCompuse As Boolean = False

    Public Sub New()
        InitializeComponent()
        SetupExportIndicatoare()
    End Sub

    Public Sub New(cuNC As Boolean)
        _cuNormeCompuse = cuNC
        InitializeComponent()
        SetupExportIndicatoare()
    End Sub

    ''' <summary>
    ''' Loads the tree once, at construction. The tree is unbound while codParinteTop is set and the
    ''' table is filled, then rebound. The value -1 matches the codParinte of the single root row
    ''' the query emits.
    ''' </summary>
    Private Sub SetupExportIndicatoare()
        Dim DAdapter = New SqlClient.SqlDataAdapter(getSQLSStructuraIndicatoare(), utilDB.dataBaseConnectionString)
        _dtTree = New TreeViewSourceDataTable

        Me.dsTreeView.DataSource = Nothing
        Me.dsTreeView.codParinteTop = -1

        _dtTree.Clear()

        ' Fill opens and closes the connection itself when it is not already open.
        DAdapter.Fill(_dtTree)

        Me.dsTreeView.DataSource = _dtTree

        dsTreeView.AutoCheckFii = False
        dsTreeView.CheckBoxes = True
    End Sub

    ''' <summary>
    ''' Builds a four-part UNION ALL with one root row (code 0, parent -1). Collections hang under
    ''' 0, indicators under their collection and chapters under their indicator, each code shifted
    ''' by its level offset.
    ''' </summary>
    Private Function getSQLSStructuraIndicatoare(Optional ByVal _Indicatoare As String = "", Optional ByVal _Capitole As String = "", Optional ByVal _ColectiiIndicatoare As String = "") As String
        Dim _SQLQuery As String = ""
        Dim sqlConditieUserCurent As String
        Dim _sqlCaleIerarhicaNormaDenumire As String
        Dim _sqlCaleIerarhicaNormaCodColSimbol As String
        Dim _sqlCaleIerarhicaDenumire As String
        Dim _sqlCaleIerarhicaColSimbol As String

        Dim _sqlCaleIerarhicaDenumireInd As String = utilDB.getIIF_MSSQL("Simbol IS NULL", "' '", "Simbol")
        ' The same expression with every occurrence of Simbol replaced by Denumire, used for names
        ' and tooltips.
        Dim _SimbolNu As String = _sqlCaleIerarhicaDenumireInd.Replace("Simbol", "Denumire")
        _sqlCaleIerarhicaNormaDenumire = "'' + " & _sqlCaleIerarhicaDenumireInd & " + ' ' + Denumire"
        _sqlCaleIerarhicaDenumire = "'' + " & _sqlCaleIerarhicaDenumireInd & " + ' ' + " & _SimbolNu & ""

        _sqlCaleIerarhicaNormaCodColSimbol = "'' + " & _sqlCaleIerarhicaDenumireInd & " + ' ' + " & _SimbolNu & ""

        _sqlCaleIerarhicaColSimbol = "'' + " & _sqlCaleIerarhicaDenumireInd & " + ' ' + '   ' + " & _SimbolNu & ""

        sqlConditieUserCurent = utilDB.getConditieUserCurent(clsConstante.codUtilizatorConectat, , "'Red'", "'Blue'", "'Black'")

        ' TOP 1 over ColectiiIndicatoare yields the root caption row only when that table has at
        ' least one row. Only chapter rows set BifareParinte to True, and every row but the root
        ' sets BifareRecursiva and DebifareRecursiva to True.
        _SQLQuery = "   SELECT     TOP 1 0 AS codNod, -1 AS codParinte, 'Selectati indicatoarele, respectiv capitolele ce doriti a fi Exportate' As Denumire, " & vbCrLf & _
        "       '' AS ToolTip, 'Black' AS CuloareFont, 0 AS ImageIndex, 1 AS SelectedImageIndex, " & vbCrLf & _
        "       -1 AS Expanded,'false' AS Checked, '' AS Simbol, - 1 AS IsFolder, - 1 AS HasSubFolders, " & vbCrLf & _
        "       'False' As BifareParinte, 'False' As BifareRecursiva, 'False' As DebifareRecursiva " & vbCrLf & _
        "   FROM         ColectiiIndicatoare" & vbCrLf & _
        " UNION ALL" & vbCrLf & _
         "   SELECT     codColectie + " & _IndexCol.ToString & " AS codNod, 0 AS codParinte, " & _SimbolNu & " AS Denumire, " & vbCrLf & _
        "       " & _SimbolNu & " AS ToolTip, 'Black' AS CuloareFont, 0 AS ImageIndex, 1 AS SelectedImageIndex,   " & vbCrLf & _
        "       0 AS Expanded,'false' AS Checked, '' AS Simbol, - 1 AS IsFolder, - 1 AS HasSubFolders, " & vbCrLf & _
        "       'False' As BifareParinte, 'True' As BifareRecursiva, 'True' As DebifareRecursiva " & vbCrLf & _
        "   FROM         ColectiiIndicatoare" & vbCrLf & _
        " UNION ALL" & vbCrLf & _
        "   SELECT     codIndicator + " & _IndexInd.ToString & " AS codNod, codColectie + " & _IndexCol.ToString & " AS codParinte, " & _sqlCaleIerarhicaNormaDenumire & " AS Denumire, " & vbCrLf & _
        "       " & _SimbolNu & " AS ToolTip, " & sqlConditieUserCurent & " AS CuloareFont, 0 AS ImageIndex, 1 AS SelectedImageIndex,   " & vbCrLf & _
        "       0 AS Expanded,'false' AS Checked, Simbol, - 1 AS IsFolder, - 1 AS HasSubFolders, " & vbCrLf & _
        "       'False' As BifareParinte, 'True' As BifareRecursiva, 'True' As DebifareRecursiva  " & vbCrLf & _
        "   FROM         Indicatoare" & vbCrLf & _
        " UNION ALL" & vbCrLf & _
        "   SELECT     codCapitol + " & _IndexCap.ToString & " AS codNod, codIndicator + " & _IndexInd.ToString & " AS codParinte, " & _sqlCaleIerarhicaDenumire & " AS Denumire, " & vbCrLf & _
        "       " & _SimbolNu & " AS ToolTip, " & sqlConditieUserCurent & " AS CuloareFont, 0 AS ImageIndex, 1 AS SelectedImageIndex,   " & vbCrLf & _
        "       0 AS Expanded,'false' AS Checked, Simbol AS Simbol, - 1 AS IsFolder, - 1 AS HasSubFolders, " & vbCrLf & _
        "       'True' As BifareParinte, 'True' As BifareRecursiva, 'True' As DebifareRecursiva " & vbCrLf & _
        "   FROM         Capitole"
        Return _SQLQuery
    End Function

    Private Sub ExportIndicatoare(ByVal bgw As BackgroundWorker, _
                                  ByVal param As Object)
        ' Reads the list built in btnImport_Click by position: 0 is the folder, 2 and 3 are the
        ' two code strings added there, 4 is the version and 5 is the ckbBis flag. Index 1 is not
        ' read. Only the export object's constructor runs here, on the worker thread, and the
        ' instance is not kept.
        Dim versiune As String = CType(param, ArrayList)(4).ToString
        Dim cale As String = CType(param, ArrayList)(0).ToString
        Dim coduriIndicatoare As String = CType(param, ArrayList)(2).ToString
        Dim coduriColectii As String = CType(param, ArrayList)(3).ToString
        Dim expIndicator As New clsExportIndicatoareIntern(bgw, cale, coduriIndicatoare, coduriColectii, versiune, CBool(CType(param, ArrayList)(5)))
    End Sub

    Private Sub ExportIndicatoareCuNormeCompuse(ByVal bgw As BackgroundWorker, _
                                  ByVal param As Object)
        ' Same positional reads as ExportIndicatoare, without index 5, feeding the composite-norm
        ' export class instead.
        Dim versiune As String = CType(param, ArrayList)(4).ToString
        Dim cale As String = CType(param, ArrayList)(0).ToString
        Dim coduriIndicatoare As String = CType(param, ArrayList)(2).ToString
        Dim coduriColectii As String = CType(param, ArrayList)(3).ToString
        Dim expIndicator As New clsExportIndicatoareNC(bgw, cale, coduriIndicatoare, coduriColectii, versiune)
    End Sub

    ''' <summary>
    ''' Returns the collection of the first code in the comma list only: for "42,57" it queries
    ''' WHERE codIndicator= 42. The code is concatenated into the SQL text, so the input must be a
    ''' numeric list such as getIndicatoareBifate returns.
    ''' </summary>
    Private ReadOnly Property getColectiiBifate(ByVal coduriIndicatoare As String) As String
        Get
            Dim sqlQ As String = "SELECT codColectie FROM Indicatoare WHERE codIndicator= " _
                & coduriIndicatoare.Split(","c)(0).ToString
            Return getLongValue(utilDB.executeScalar(sqlQ)).ToString
        End Get
    End Property

    ''' <summary>
    ''' Walks three levels from the top nodes: root, collections, then indicators. Subtracting
    ''' _IndexInd therefore turns 2000000000000042 back into 42, giving a string like "42,57".
    ''' Checked chapter nodes below the indicators are not collected.
    ''' </summary>
    Private ReadOnly Property getIndicatoareBifate() As String
        Get
            Dim indBifate As String = ""
            For Each colectie As DataSourceTreeNode In Me.dsTreeView.Nodes
                For Each capitol As DataSourceTreeNode In colectie.Nodes
                    For Each indicator As DataSourceTreeNode In capitol.Nodes
                        If indicator.Checked Then
                            indBifate += "," & CLng(indicator.codNod - _IndexInd)
                        End If
                    Next
                Next
            Next
            ' Drops the leading comma. Returns "" when no node is checked.
            If indBifate = "" Then Return ""
            Return indBifate.Substring(1)
        End Get
    End Property

    ''' <summary>
    ''' Runs on the worker thread, and e.Argument is the ArrayList from btnImport_Click.
    ''' </summary>
    Private Sub bgwTransfer_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwTransfer.DoWork
        If _cuNormeCompuse Then
            Me.ExportIndicatoareCuNormeCompuse(Me.bgwTransfer, e.Argument)
        Else
            Me.ExportIndicatoare(Me.bgwTransfer, e.Argument)
        End If
    End Sub

    Private Sub bgwTransfer_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwTransfer.ProgressChanged
        Dim val As Integer = e.ProgressPercentage
        ' UserState must be a Class_Param_ProgressIntern, or the cast throws.
        Dim textLabel As String = CType(e.UserState, Class_Param_ProgressIntern).mesaj
        Dim valMaxim As Integer = CType(e.UserState, Class_Param_ProgressIntern).valMax
        Dim valPas As Integer = CType(e.UserState, Class_Param_ProgressIntern).valPas

        Me.lblProgres.Text = textLabel
        ' Maximum is set before Value, so a step above the old maximum is accepted. A valPas
        ' outside the bar's range would still throw here.
        Me.baraProgres.Maximum = valMaxim
        Me.baraProgres.Value = valPas
    End Sub

    ''' <summary>
    ''' The form closes as soon as the worker finishes without an error.
    ''' </summary>
    Private Sub bgwTransfer_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTransfer.RunWorkerCompleted
        ' On error the message is shown and the form stays open, so the user can change the
        ' selection and start again.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' Stops a second run from starting while one is active.
        If Me.bgwTransfer.IsBusy Then
            Exit Sub
        End If

        If txtCauta.Text = "" Then
            MessageBox.Show("Atentie nu ati selectat calea de salvare")
            Exit Sub
        End If

        If txtVersiune.Text = "" Then
            If MessageBox.Show("Sunteti sigur ca nu completati versiunea pachetului?", _
                               "Versiunea pachetului?", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then

                Exit Sub
            End If
        End If

        ' The order of the Add calls fixes the indexes that ExportIndicatoare and
        ' ExportIndicatoareCuNormeCompuse read, so any change here must be mirrored there.
        Dim params As New ArrayList
        params.Add(getCaleZIPselectat)
        params.Add(1)

        Dim indBifate As String = getIndicatoareBifate
        ' With no checked indicator the method returns here, before getColectiiBifate, which needs
        ' at least one code.
        If indBifate = "" Then
            MessageBox.Show("Atentie nu ati selectat niciun indicator")
            Exit Sub
        End If
        Dim colBifate As String = getColectiiBifate(indBifate)

        params.Add(colBifate)
        params.Add(indBifate)
        params.Add(txtVersiune.Text)
        params.Add(ckbBis.Checked)

        Me.bgwTransfer.RunWorkerAsync(params)
    End Sub

    Private ReadOnly Property getCaleZIPselectat() As String
        Get
            Return txtCauta.Text
        End Get
    End Property


    Private Sub btnCauta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCauta.Click
        dialogSalvare = New SaveFileDialog()
        dialogSalvare.DefaultExt = "Fisiere ISAM | *.isind"
        dialogSalvare.Filter = "Fisiere ISAM|*.isind"
        If dialogSalvare.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the folder part of the chosen path is kept, and the typed file name is dropped:
            ' C:\Export\pachet.isind becomes C:\Export.
            txtCauta.Text = _
                dialogSalvare.FileName.ToString.Substring( _
                0, _
                dialogSalvare.FileName.ToString.LastIndexOf("\"))
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the node's check state onto its direct children. Any check change on a leaf marks its
    ''' parent checked.
    ''' </summary>
    Private Sub dsTreeView_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles dsTreeView.AfterCheck
        For Each ch As TreeNode In e.Node.Nodes
            ' The handler is detached around each assignment so the change doesn't re-enter it.
            ' Without that, checking the parent from a leaf would push the check down onto all of
            ' that leaf's siblings.
            RemoveHandler Me.dsTreeView.AfterCheck, AddressOf dsTreeView_AfterCheck
            ch.Checked = e.Node.Checked
            AddHandler Me.dsTreeView.AfterCheck, AddressOf dsTreeView_AfterCheck
        Next

        If e.Node.Nodes.Count = 0 Then
            If Not e.Node.Parent Is Nothing Then
                RemoveHandler Me.dsTreeView.AfterCheck, AddressOf dsTreeView_AfterCheck
                e.Node.Parent.Checked = True
                AddHandler Me.dsTreeView.AfterCheck, AddressOf dsTreeView_AfterCheck

            End If
        End If
    End Sub
End Class
