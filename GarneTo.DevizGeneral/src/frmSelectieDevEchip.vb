' Lets the user pick estimates or equipment from a tree of structures, to attach to the structure
' given to the constructor. The constructor only stores its inputs. Timer1 then fires once and
' loads the tree through fillGeneral, which dispatches on the selection kind. The checkbox reloads
' the tree with attached items shown or hidden. Each load refills the shared _tblTree and binds it
' to trvSelectie. The attached-code string and list, filled except in report mode, let the check
' handlers lock attached nodes and let TreeSelectie leave them out.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate


Public Class frmSelectieDevEchip

#Region "Variabile formular"

    Private _sursa As enum_SursaAfisare
    Private _tipfereastra As enum_TipFereastraInvestitii
    Private _selectie As enum_Selectie
    Private _codStructura As Long = -1
    Private _codCapitol As Long = -1
    ''' <summary>
    ''' Comma-separated attached codes, spliced into SQL IN clauses. The leading -1 keeps the clause
    ''' valid when nothing is attached; after reading codes 12 and 15 it reads "-1, 12, 15".
    ''' </summary>
    Private _coduriDevizeAtasate As String = "-1"
    ''' <summary>
    ''' Same attached codes as numbers, for lookups in the check handlers.
    ''' </summary>
    Private _lstCoduriDevizeAtasate As New List(Of Long)
    ''' <summary>
    ''' Backing table of the tree, cleared and refilled on every load.
    ''' </summary>
    Private _tblTree As New TreeViewSourceDataTable

#End Region 'Variabile formular

#Region "Proprietatile formularului"
    Public ReadOnly Property TreeSelectie() As TreeViewSourceRow()
        Get
            ' In estimate mode attached nodes arrive with Checked=1, so excluding
            ' _coduriDevizeAtasate keeps only newly checked rows. Checked rows at other levels are
            ' not returned.
            Return DirectCast(_tblTree.Select("Checked=true and (Nivel=" & 1001L & " OR Nivel=" & 1008L & ") AND codNod NOT IN (" & _coduriDevizeAtasate & ")"), TreeViewSourceRow())
        End Get
    End Property
#End Region 'Proprietatile formularului

#Region "Enum-uri"

    Public Enum enum_SursaAfisare
        DevizGeneral
        Raport
    End Enum

    Public Enum enum_Selectie
        Deviz
        Echipament
    End Enum
#End Region 'Enum-uri

    Public Sub New(ByVal selectie As enum_Selectie, ByVal codStructura As Long, ByVal codDevizGeneral As Long, ByVal sursa As enum_SursaAfisare)
        InitializeComponent()

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me._selectie = selectie
        _codStructura = codStructura
        ' Stored as _codCapitol and read only by the report-mode query, to filter links by general
        ' estimate.
        _codCapitol = codDevizGeneral
        _sursa = sursa
    End Sub

    Private Sub fillGeneral()
        'preluare date
        Select Case _selectie
            Case enum_Selectie.Deviz
                fillTreeDevize()
            Case enum_Selectie.Echipament
                fillTreeEchipamente()
            Case Else
                ' Reached only if the enum gains a value without a matching loader.
                Throw New Exception("Valoare necunoscuta pentru selectie: " & _selectie.ToString)
        End Select
    End Sub

    Private Sub fillTreeDevize()
        If _sursa = enum_SursaAfisare.DevizGeneral Then
            'Deviz general
            Dim da As SqlDataAdapter
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim coduriStructuraDevize As String

            ' The tree covers the substructures of the current structure's parent, so the parent
            ' code is fetched first.
            Dim SQLS As String = "SELECT codParinte FROM Structura WHERE codStructura = " & _codStructura.ToString
            Dim codStructuraParinte As Long = CLng(utilDB.executeScalar(SQLS, cnn).ToString)

            ' The helper only appends to this string, so it is reset here to avoid duplicating
            ' codes across reloads.
            _coduriDevizeAtasate = "-1"
            getListaCoduriDevizeAtasate(_codStructura, _coduriDevizeAtasate, _lstCoduriDevizeAtasate, cnn)
            coduriStructuraDevize = UtilInv.getCoduriSubStructuri(codStructuraParinte.ToString, False, False, "")
            ' Adds the parent itself. If the substructures are "4, 5" and the parent is 3, the
            ' result is "4, 5, 3". If there are none, it is just "3".
            coduriStructuraDevize = coduriStructuraDevize & IIf(coduriStructuraDevize.Trim <> "", ", ", "").ToString & codStructuraParinte.ToString

            ' Attached nodes come back gray and pre-checked. With the checkbox cleared they are
            ' filtered out entirely.
            SQLS = "select codNod, codParinte, Simbol, Denumire, ToolTip, " & vbCrLf & _
             "   CASE WHEN codNod IN (" & _coduriDevizeAtasate & ") THEN 'Gray' ELSE CuloareFont END AS CuloareFont," & vbCrLf & _
             "   ImageIndex, SelectedImageIndex,-1 AS Expanded, IsFolder, HasSubFolders, Nivel, " & vbCrLf & _
             "   CASE WHEN codNod IN (" & _coduriDevizeAtasate & ") THEN 1 ELSE 0 END AS Checked  " & vbCrLf & _
             "FROM (" & UtilInv.getSQLSFillInvestitii(False, True, enum_TipFereastraInvestitii.Devize, True, False, "", True, False) & " ) Inv " & vbCrLf & _
             "WHERE Inv.codNod IN (" & coduriStructuraDevize & ") AND Inv.Nivel<=" & 1001L & vbCrLf & _
             IIf(chkAfiseazaDevizeAtasate.Checked = True, "", " AND Inv.codNod NOT IN (" & _coduriDevizeAtasate & ")").ToString

            da = New SqlDataAdapter(SQLS, utilDB.dataBaseConnectionString)

            _tblTree.Clear()
            da.Fill(_tblTree)

            'determinare codParinte structura
            SQLS = "SELECT codParinte FROM Structura WHERE codStructura = " & codStructuraParinte.ToString
            ' The grandparent code becomes codParinteTop on trvSelectie.
            trvSelectie.codParinteTop = CLng(utilDB.executeScalar(SQLS, cnn).ToString)

            trvSelectie.DataSource = _tblTree
            trvSelectie.ExpandAll()
        Else
            'Raport
            Dim SQLS As String
            Dim da As SqlDataAdapter
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            ' The attached lists are not loaded here; the query handles attachment itself.
            ' Level-1001 nodes linked to this structure under any general estimate turn gray.
            ' Nodes linked under this _codCapitol are dropped. Only rows with TipColectie 9 or
            ' codParinte -1 are kept.
            SQLS = "SELECT codNod, codParinte, Simbol, Denumire, ToolTip, ImageIndex, SelectedImageIndex, " & vbCrLf & _
            "   -1 AS Expanded, IsFolder, HasSubfolders, Nivel, 0 AS Checked , " & vbCrLf & _
            "   CASE WHEN Nivel<>" & 1001L & " THEN CuloareFont " & vbCrLf & _
            "   ELSE CASE WHEN codNod IN (SELECT codStructura_Deviz FROM Link_DevizGeneralStructura_Structura " & vbCrLf & _
            "           WHERE codStructura = " & _codStructura & ") THEN 'Gray' ELSE Culoarefont END END AS CuloareFont " & vbCrLf & _
            "FROM (" & UtilInv.getSQLSFillInvestitii(False, True, enum_TipFereastraInvestitii.Deviz, True, False, "", True, False) & ") AS Inv WHERE (TipColectie = " & 9 & " OR codParinte = -1)" & vbCrLf & _
            "   AND inv.codNod NOT IN (SELECT codStructura_Deviz FROM Link_DevizGeneralStructura_Structura " & vbCrLf & _
            "           WHERE codStructura = " & _codStructura & " AND codDevizGeneral = " & _codCapitol & ")"
            da = New SqlDataAdapter(SQLS, utilDB.dataBaseConnectionString)

            _tblTree.Clear()
            da.Fill(_tblTree)

            trvSelectie.codParinteTop = -1
            trvSelectie.DataSource = _tblTree
            trvSelectie.ExpandAll()
        End If
    End Sub

    Private Sub fillTreeEchipamente()
        Dim SQLS As String
        Dim da As SqlDataAdapter
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim coduriStructuraEchip As String

        'determinare codParinte structura
        SQLS = "SELECT codParinte FROM Structura WHERE codStructura = " & _codStructura.ToString
        Dim codStructuraParinte As Long = CLng(utilDB.executeScalar(SQLS, cnn).ToString)

        'determinare subcapitole structura (inclusiv structura curenta)
        coduriStructuraEchip = UtilInv.getCoduriSubStructuri(codStructuraParinte.ToString, False, False, "")
        ' Same joining as for estimates: parent code appended after its substructures, without a
        ' comma when there are none.
        coduriStructuraEchip = coduriStructuraEchip & IIf(coduriStructuraEchip.Trim <> "", ", ", "").ToString & codStructuraParinte

        _coduriDevizeAtasate = "-1"
        getListaCoduriDevizeAtasate(_codStructura, _coduriDevizeAtasate, _lstCoduriDevizeAtasate, cnn)

        ' Checked is always 0 here, so attached items are not pre-checked. The extra columns carry
        ' constant placeholder values.
        SQLS = "SELECT  Inv.codNod, codParinte, Simbol, Denumire, ToolTip, CuloareFont," & vbCrLf & _
               "   ImageIndex, SelectedImageIndex, -1 AS Expanded, IsFolder, HasSubFolders, Nivel, 0 AS Checked, 0 AS Echip, -1 AS codEchipament,   " & vbCrLf & _
               "   -1 AS Pret, '' AS Moneda, -1 AS Cantitate, '' AS UM " & vbCrLf & _
               "FROM (" & UtilInv.getSQLSFillInvestitii(False, True, enum_TipFereastraInvestitii.Devize, True, False, "", True, False) & " ) Inv " & vbCrLf & _
               "WHERE Inv.codNod IN (" & coduriStructuraEchip & ") AND " & _
               "(Nivel <= " & 1000L & " OR Nivel=" & 1008L & ")" & vbCrLf & _
               IIf(chkAfiseazaDevizeAtasate.Checked = True, "", " AND Inv.codNod NOT IN (" & _coduriDevizeAtasate & ")").ToString

        da = New SqlDataAdapter(SQLS, utilDB.dataBaseConnectionString)

        _tblTree.Clear()
        da.Fill(_tblTree)

        'determinare codParinte structura
        codStructuraParinte = CType(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura= " & codStructuraParinte, cnn), Long)

        trvSelectie.codParinteTop = codStructuraParinte
        trvSelectie.DataSource = _tblTree
        trvSelectie.ExpandAll()
    End Sub

    ''' <summary>
    ''' Reads the deviz codes linked to codStructura into both outputs. It opens the passed
    ''' connection itself, so the connection must be closed on entry, because SqlConnection.Open
    ''' throws otherwise. The Finally block closes it even if reading fails. The list is cleared but
    ''' the string only grows, so callers seed it first.
    ''' </summary>
    Private Shared Sub getListaCoduriDevizeAtasate(ByVal codStructura As Long, ByRef coduriDevize As String, ByRef listaDevize As List(Of Long), ByVal cnn As SqlConnection)
        Dim SQLS As String = "SELECT     LDGSS.codStructura_Deviz, S.codParinte" & vbCrLf & _
                "FROM         Link_DevizGeneralStructura_Structura AS LDGSS INNER JOIN" & vbCrLf & _
                "                      Structura AS S ON LDGSS.codStructura_Deviz = S.codStructura INNER JOIN" & vbCrLf & _
                "                      Structura AS SP ON LDGSS.codStructura = SP.codStructura" & vbCrLf & _
                "WHERE     (SP.codStructura = " & codStructura & ")"
        Dim cmd As New SqlCommand(SQLS, cnn)

        cnn.Open()
        listaDevize.Clear()
        Try
            Using rdr As SqlDataReader = cmd.ExecuteReader
                While rdr.Read
                    ' Each code is prefixed with ", ", which relies on the caller's "-1" seed to
                    ' form a valid list.
                    coduriDevize &= ", " & rdr("codStructura_Deviz").ToString
                    listaDevize.Add(CType(rdr("codStructura_Deviz").ToString, Long))
                End While
            End Using
        Finally
            cnn.Close()
        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the load runs only once, on the first tick.
        Timer1.Enabled = False
        ' The label is built from the enum name: Deviz gives "Afiseaza devize deja atasate",
        ' Echipament gives "Afiseaza echipamente deja atasate".
        chkAfiseazaDevizeAtasate.Text = "Afiseaza " & _selectie.ToString.ToLower & "e deja atasate"
        fillGeneral()
    End Sub

    Private Sub chkAfiseazaDevizeAtasate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAfiseazaDevizeAtasate.CheckedChanged
        fillGeneral()
    End Sub

    Private Sub trvSelectie_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvSelectie.AfterCheck
        Dim NodFiu As DataSourceTreeNode

        ' Setting a child's Checked raises BeforeCheck and AfterCheck for that child, so the
        ' change cascades through the whole subtree. Skipping attached children leaves them as
        ' they are and avoids the warning from BeforeCheck.
        For Each NodFiu In e.Node.Nodes
            If Not _lstCoduriDevizeAtasate.Contains(NodFiu.codNod) Then
                NodFiu.Checked = e.Node.Checked
            End If
        Next
    End Sub

    Private Sub trvSelectie_BeforeCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvSelectie.BeforeCheck
        Dim NodCurent As DataSourceTreeNode = DirectCast(e.Node, DataSourceTreeNode)

        ' Blocks any check change on an attached node, whether made by the user or by a cascade.
        If _lstCoduriDevizeAtasate.IndexOf(NodCurent.codNod) > -1 Then
            MessageBox.Show("Acest " & _selectie.ToString.ToLower & " este atasat! Starea lui nu se poate modifica din aceasta fereastra!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End If
    End Sub

End Class
