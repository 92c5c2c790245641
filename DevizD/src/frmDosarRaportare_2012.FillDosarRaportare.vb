' Builds the report-dossier window. GetInstance hands out one form per window type and dossier
' code. The constructor reads the dossier's parent structure and its stored payment-situation
' selection, and loading waits for the first Shown event. MySetup first turns the dossier level
' into a comma-separated list of structure codes. For decont windows it then refreshes a flag on
' the deconts under those structures inside one transaction, and finally fills the dossier grid,
' the possible-reports table, the investment tree, the file grid and the payment-situation combo
' from that list. Option Compare Text makes string = comparisons here case-insensitive, such as
' the column-name test in getCoduriSubStructuri.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents

Partial Public Class frmDosarRaportare_2012
    Inherits System.Windows.Forms.Form

#Region " variabile "

#Region " diverse obiecte "

    Private _dtTree As New TreeViewSourceDataTable
    Private _dtFisiere As New DataTable("Fisier")

    ''' <summary>
    ''' Link rows for this dossier, refilled by fillDosarRaportare and shown through
    ''' dvwDosarRaportare sorted by Pozitia.
    ''' </summary>
    Private WithEvents _dtDosarRaportare As New GarneTo.Utilitare.dsDosarRaportare.dtDosarRaportareDataTable
    ''' <summary>
    ''' Candidate reports under the dossier's structures; Selected is 1 where the file/structure
    ''' pair is already linked to this dossier.
    ''' </summary>
    Private WithEvents _dtRapoartePosibile As New TreeViewSourceDataTable
#End Region

#Region " parametri pentru formular "
    ''' <summary>
    ''' Taken from the dossier structure's parent in the constructor; at dossier level
    ''' getCoduriSubStructuri overwrites it with the investment found along the structure chain.
    ''' </summary>
    Private _codInvestitie As Long = 0
    ''' <summary>
    ''' Set equal to _codInvestitie in the constructor and not updated when getCoduriSubStructuri
    ''' later changes that field.
    ''' </summary>
    Private _codStructuraParinte As Long = 0
    ''' <summary>
    ''' Together with _tipFereastra, the key under which GetInstance reuses an open window; every
    ''' dossier query here filters on it.
    ''' </summary>
    Private _codDosarRaportare As Long = 0
    Private _dataBaseConnectionString As String = utilDB.dataBaseConnectionString

    Private paginaStart As Long = 1
#End Region

#Region " tip fereastra "
#End Region

#Region " nivel "
    Private _incarcatDinCod As Boolean = False

#End Region

    Private listaTipuriRapoarte As New List(Of String)
    Private listaTipuriCumulate As New List(Of String)
    Private listaCategoriiRapoarte As New List(Of String)
    Private listaModule As New List(Of String)
    Private listaButoaneApasate As New List(Of String)
    Private primaRulare As Boolean = True

    Private _setandCheckurile As Boolean = False

#End Region

#Region " proprietati "

#End Region

#Region " form authentication "
    ''' <summary>
    ''' Shared by all windows. An entry is removed only when GetInstance finds it disposed, so a
    ''' closed form stays listed until the same window type and dossier are requested again.
    ''' </summary>
    Private Shared _mInstances As New List(Of frmDosarRaportare_2012)

    ''' <summary>
    ''' Returns the listed window for the same window type and dossier code, or a new one when none
    ''' is listed. When an instance is reused, the nivel, demo and doarInCitire arguments are
    ''' ignored and the form keeps the values it was built with.
    ''' </summary>
    Public Shared Function GetInstance(ByVal codDosarRaportare As Long, ByVal nivel As enum_NivelStructuri, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal demo As Boolean, ByVal doarInCitire As Boolean) As frmDosarRaportare_2012
        Dim _instance1 As frmDosarRaportare_2012 = Nothing

        For Each _frm As frmDosarRaportare_2012 In _mInstances
            ' And evaluates both comparisons; a form matches only when window type and dossier
            ' code are both equal.
            If (_frm._tipFereastra = tipFereastra) And (_frm._codDosarRaportare = codDosarRaportare) Then
                _instance1 = _frm
                Exit For
            End If
        Next

        If (_instance1 Is Nothing) Then
            _instance1 = New frmDosarRaportare_2012(codDosarRaportare, nivel, tipFereastra, demo, doarInCitire)
            _mInstances.Add(_instance1)
        Else

            ' A disposed form cannot be shown again, so it is swapped for a fresh instance in the
            ' list.
            If (_instance1.IsDisposed) Then
                _mInstances.Remove(_instance1)
                _instance1 = New frmDosarRaportare_2012(codDosarRaportare, nivel, tipFereastra, demo, doarInCitire)
                _mInstances.Add(_instance1)
            End If
        End If

        Return _instance1
    End Function

    ''' <summary>
    ''' Private, so only code in this class can build the form; GetInstance is the caller here and
    ''' records each new form in _mInstances.
    ''' </summary>
    Private Sub New(ByVal codDosarRaportare As Long, ByVal nivel As enum_NivelStructuri, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal demo As Boolean, ByVal doarInCitire As Boolean)
        ' This call is required by the Windows Form Designer.        
        InitializeComponent()

        'setari deosebite tree
        SetariFormatare.FormateazaDataGridViewExport(dgvDosarRaportare)
        SetariFormatare.FormateazaDataGridViewExport(dgvFisiere)

        ToolStrip1.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tsFiltrare.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        treeBara.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Splitter1.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        lblDenumireStructura.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        ' vbCrLf splits each toolbar caption over several lines, e.g. "Muta" above "Sus".
        tsb___MoveUp.Text = "Muta" & vbCrLf & "Sus"
        tsb___MoveDown.Text = "Muta" & vbCrLf & "Jos"

        tsbtnOptiuniSelectieTree.Text = "Selectie" & vbCrLf & "Multipla"

        tsbtnDeselAll.Text = "Deselecteaza" & vbCrLf & "tot"
        tsbtnSelInv.Text = "Selecteaza" & vbCrLf & "Investitia"
        tsbtnSelOb.Text = "Selecteaza" & vbCrLf & "Obiecte"
        tsbtnSelDev.Text = "Selecteaza" & vbCrLf & "Devize"
        tsbtnSelRapPart.Text = "Selecteaza" & vbCrLf & "Rapoartele" & vbCrLf & "Cumulate" & vbCrLf & "Partial"

        tsbAdaugareSaltPaginaUltimaPozitie.Text = "Adaugare" & vbCrLf & "salt in" & vbCrLf & "pagina"
        tsbAdaugarePaginaAlbaUltimaPoz.Text = "Adaugare" & vbCrLf & "pagina" & vbCrLf & "alba"

        btnOptiuniRaportare.Text = "Configurare" & vbCrLf & "rapoarte"

        btnCalculPagini.Text = "Calcul" & vbCrLf & "pagini"

        btnExport.Text = "Exporta" & vbCrLf & "rapoarte"

        btnSalvareCa.Text = "Salvare" & vbCrLf & "Ca"

        incarcareInformatiiRegistri()

        Me._demo = demo
        Me._nivel = nivel

        ' The grid creates no columns from the bound view's schema and shows only the columns it
        ' already has.
        dgvDosarRaportare.AutoGenerateColumns = False

        Me._codDosarRaportare = codDosarRaportare
        ' Joins the dossier's structure to its parent to get the parent code, the parent's name
        ' for the label and the stored payment-situation selection.
        Dim commandString As String = _
        "SELECT     Structura.codParinte, StructuraParinte.Denumire, DosarRaportare.coduriSituatiiPlataSelectate" & vbCrLf & _
        "FROM         Structura INNER JOIN" & vbCrLf & _
        "                      DosarRaportare ON Structura.codStructura = DosarRaportare.codStructura INNER JOIN" & vbCrLf & _
        "                      Structura AS StructuraParinte ON Structura.codParinte = StructuraParinte.codStructura" & vbCrLf & _
        "WHERE     (DosarRaportare.codDosarRaportare = " & codDosarRaportare & ")"
        Dim Command As New SqlCommand(commandString, New SqlConnection(utilDB.dataBaseConnectionString))
        ' The command timeout is matched to the connection timeout taken from the connection
        ' string.
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        Command.Connection.Open()
        Try
            Dim reader As SqlDataReader = Command.ExecuteReader

            reader.Read()
            ' True only while the dossier row is read; the Finally resets it, so it is False again
            ' even when the read throws.
            Me._setandCheckurile = True
            Me._codInvestitie = Optim.getLongValue(reader("codParinte"))
            ' The dossier structure's parent serves both as the investment code and as the parent
            ' structure code.
            Me._codStructuraParinte = Me._codInvestitie
            Me.lblDenumireStructura.Text = Optim.getStringValue(reader("Denumire"))
            Me._coduriSituatiiPlataSelectate = Optim.getStringValue(reader("coduriSituatiiPlataSelectate"))

            reader.Close()
        Finally
            ' Closing is wrapped so an error here cannot replace an exception thrown by the read.
            Try
                Command.Connection.Close()
            Catch
            End Try
            Me._setandCheckurile = False
        End Try

        Me._doarInCitire = doarInCitire

        ' Read-only windows disable both Save and Save As.
        Me.SalvareEnabled = Not Me._doarInCitire
        Me.btnSalvareCa.Enabled = Not Me._doarInCitire


        Me.FixedToolStripBar1.Visible = True
        SetariFormatare.FormateazaToolStrip(Me.FixedToolStripBar1)

        Me._tipFereastra = tipFereastra
        configurareVizibilitate()

        incarcareListeConstante()

    End Sub

    ''' <summary>
    ''' Shown is raised only on a form's first display, so the data loads once per instance and
    ''' after the window is visible.
    ''' </summary>
    Private Sub frmDosarRaportare1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        MySetup()
    End Sub

    Private Sub MySetup()

        ' Computed before any fill because at dossier level it can also reset _codInvestitie, and
        ' every later query uses this same list.
        Dim coduriSubStructuri As String = getCoduriSubStructuri()

        ' Only decont windows refresh the decont flag; the select and the flag update share one
        ' connection and one transaction through the same SqlCommand.
        If Me._tipFereastra = enum_TipFereastraInvestitii.frmRapoarte_Decont Then
            Dim objCmdSeteazaPrezentaCantDec As New SqlCommand
            objCmdSeteazaPrezentaCantDec.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
            objCmdSeteazaPrezentaCantDec.CommandTimeout = objCmdSeteazaPrezentaCantDec.Connection.ConnectionTimeout
            Try
                objCmdSeteazaPrezentaCantDec.Connection.Open()
                objCmdSeteazaPrezentaCantDec.Transaction = objCmdSeteazaPrezentaCantDec.Connection.BeginTransaction
                objCmdSeteazaPrezentaCantDec.CommandText = _
                "SELECT     codDecont" & vbCrLf & _
                "FROM         Decont" & vbCrLf & _
                "WHERE     (codStructura IN (" & coduriSubStructuri & "))"

                ' Starting from -1 keeps the IN list valid when no decont matches; deconts 12 and
                ' 15 give "-1, 12, 15".
                Dim coduriDeconturi As String = "-1"
                Dim reader As SqlDataReader = objCmdSeteazaPrezentaCantDec.ExecuteReader()

                While reader.Read

                    coduriDeconturi = coduriDeconturi & ", " & reader.Item(0).ToString()

                End While

                reader.Close()

                ' Receives the command itself, so its work runs on the open connection inside the
                ' same transaction.
                utilCalculDecontDeviz.SeteazaFlagDecont_PrezentaCantitatiDecontate(objCmdSeteazaPrezentaCantDec, coduriDeconturi)

                objCmdSeteazaPrezentaCantDec.Transaction.Commit()
            Finally
                Try
                    ' After Commit this Rollback throws and the error is swallowed. If something
                    ' failed before Commit, it undoes the work. If the transaction was never
                    ' started, the resulting null reference is swallowed too. The original
                    ' exception still propagates, since there is no Catch.
                    objCmdSeteazaPrezentaCantDec.Transaction.Rollback()
                Catch
                End Try
                Try
                    objCmdSeteazaPrezentaCantDec.Connection.Close()
                Catch
                End Try
            End Try

        End If

        ' fillRapoartePosibile and fillTreeInvestitii receive the same code list.
        fillDosarRaportare()

        Me.fillRapoartePosibile(coduriSubStructuri)
        fillTreeInvestitii(coduriSubStructuri)

        fillGridFisiere()

        fillCmbSituatiiPlata()


    End Sub

    ''' <summary>
    ''' Returns a comma-separated code list for SQL IN clauses. At investment-dossier level it is
    ''' the investment code followed by its substructures, e.g. 7 with "8, 9" gives "7, 8, 9", or
    ''' just "7" when there are none.
    ''' </summary>
    Private Function getCoduriSubStructuri() As String

        Dim coduriSubStructuri As String = ""
        Select Case Me._nivel
            Case enum_NivelStructuri.InvestitieDevizDosarRaportare
                coduriSubStructuri = UtilInv.getCoduriSubStructuri(Me._codInvestitie.ToString(), False, False, "")
                If coduriSubStructuri.Length > 0 Then
                    coduriSubStructuri = ", " & coduriSubStructuri
                End If
                coduriSubStructuri = Me._codInvestitie.ToString() & coduriSubStructuri
            Case enum_NivelStructuri.DosarRaportare
                ' Walks up from the dossier structure to its payment situation and investment,
                ' then down through objects, devize, deconts and decont reports. Only deconts
                ' linked to that payment situation are kept, plus the payment situation's
                ' cumulative-report children and their children. Each row carries nine
                ' codStructura columns.
                Dim sql As String = _
                    "	SELECT S_Dec.codStructura AS codStructuraDecont" & vbCrLf & _
                    "		 , S_RDc.codStructura AS codStructuraRapoarteDecont" & vbCrLf & _
                    "		 , S_Dev.codStructura AS codStructuraDeviz" & vbCrLf & _
                    "		 , S_Obe.codStructura AS codStructuraObiect" & vbCrLf & _
                    "		 , S_Inv.codStructura AS codStructuraInvestitie" & vbCrLf & _
                    "		 , S_Sit.codStructura AS codStructuraSituatiePlata" & vbCrLf & _
                    "		 , S_RSP.codStructura AS codStructuraCumulatSituatiePlata" & vbCrLf & _
                    "		 , S_RCS.codStructura AS codStructuraRapoarteSituatiePlata" & vbCrLf & _
                    "		 , S_Dos.codStructura AS codStructuraDosarRaportare" & vbCrLf & _
                    "		 , DR.codDosarRaportare" & vbCrLf & _
                    "	FROM DosarRaportare AS DR " & vbCrLf & _
                    "		INNER JOIN Structura AS S_Dos" & vbCrLf & _
                    "			 ON DR.codStructura = S_Dos.codStructura " & vbCrLf & _
                    "		INNER JOIN Structura AS S_Sit" & vbCrLf & _
                    "			 ON S_Dos.codParinte = S_Sit.codStructura " & vbCrLf & _
                    "		INNER JOIN Structura AS S_RSP" & vbCrLf & _
                    "			 ON S_RSP.codParinte = S_Sit.codStructura" & vbCrLf & _
                    "		INNER JOIN Structura AS S_RCS" & vbCrLf & _
                    "			 ON S_RCS.codParinte = S_RSP.codStructura" & vbCrLf & _
                    "		INNER JOIN Structura AS S_Inv" & vbCrLf & _
                    "			 ON S_Sit.codParinte = S_Inv.codStructura" & vbCrLf & _
                    "		INNER JOIN Structura AS S_Obe " & vbCrLf & _
                    "			 ON S_Obe.codParinte = S_Inv.codStructura " & vbCrLf & _
                    "		INNER JOIN Structura AS S_Dev" & vbCrLf & _
                    "			 ON S_Dev.codParinte = S_Obe.codStructura" & vbCrLf & _
                    "		INNER JOIN Structura AS S_Dec" & vbCrLf & _
                    "			 ON S_Dec.codParinte = S_Dev.codStructura" & vbCrLf & _
                    "		INNER JOIN Structura AS S_RDc" & vbCrLf & _
                    "			 ON S_RDc.codParinte = S_Dec.codStructura" & vbCrLf & _
                    "		INNER JOIN Link_SituatiiPlata_Decont " & vbCrLf & _
                    "			 ON Link_SituatiiPlata_Decont.codStructuraSituatiePlata = S_Sit.codStructura" & vbCrLf & _
                    "			AND Link_SituatiiPlata_Decont.codStructuraDecont        = S_Dec.codStructura " & vbCrLf & _
                    "	WHERE   (S_Sit.Nivel=" & enum_NivelStructuri.DecontInvestitie & ")" & vbCrLf & _
                    "		AND (S_RSP.Nivel=" & enum_NivelStructuri.RapoarteSituatiaPlata_2008 & ")" & vbCrLf & _
                    "		AND (S_Inv.Nivel=" & enum_NivelStructuri.Investitie & ")" & vbCrLf & _
                    "		AND (S_Dev.Nivel=" & enum_NivelStructuri.Deviz & " OR S_Dev.Nivel=" & enum_NivelStructuri.DevizAsociat & ")" & vbCrLf & _
                    "		AND (S_Dec.Nivel=" & enum_NivelStructuri.DecontDeviz & " OR S_Dec.Nivel=" & enum_NivelStructuri.DecontAsociat & ")" & vbCrLf & _
                    "		AND (S_Dos.Nivel=" & enum_NivelStructuri.DosarRaportare & ")" & vbCrLf & _
                    "		AND (DR.codDosarRaportare=" & Me._codDosarRaportare & ")"

                Dim dtSubStructuri As New DataTable
                ' The adapter opens and closes its own connection during Fill.
                Dim dajsx As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                dajsx.Fill(dtSubStructuri)
                ' Every column named like codStructura is appended, so codes shared by many rows,
                ' like the dossier or the investment, repeat; duplicates are harmless inside IN.
                ' All rows reach one investment through the dossier's single parent chain, so
                ' _codInvestitie ends with that one value.
                For Each dr As DataRow In dtSubStructuri.Select()
                    For Each col As DataColumn In dtSubStructuri.Columns
                        If col.ColumnName.Contains("codStructura") Then
                            coduriSubStructuri = coduriSubStructuri & ", " & dr(col.ColumnName).ToString()
                        End If
                        If (col.ColumnName = "codStructuraInvestitie") Then Me._codInvestitie = Optim.getLongValue(dr(col.ColumnName))
                    Next
                Next

                If coduriSubStructuri.Length > 0 Then
                    ' Each code was added with a leading ", ", so the first two characters are
                    ' dropped: ", 5, 9" becomes "5, 9". With no rows the string stays empty.
                    coduriSubStructuri = coduriSubStructuri.Substring(2)
                End If

        End Select

        ' Levels not handled above, and dossiers without a complete chain, return "-1" so the
        ' IN lists built from it stay valid.
        If coduriSubStructuri.Length = 0 Then coduriSubStructuri = "-1"
        Return coduriSubStructuri
    End Function

    Private Sub fillDosarRaportare()
        ' Maps a structure level to a tree image index; unlisted levels below Investitie get Nimic
        ' and every other unlisted level gets Obiect.
        Dim _case As String = _
           "(CASE Nivel " & vbCrLf & _
           "                   WHEN " & enum_NivelStructuri.Investitie & " THEN " & enum_TipImageIndexTree.Investitie & vbCrLf & _
           "                   WHEN " & enum_NivelStructuri.Deviz & " THEN " & enum_TipImageIndexTree.Deviz & vbCrLf & _
           "                   WHEN " & enum_NivelStructuri.RapoarteDeviz & " THEN " & enum_TipImageIndexTree.RapoarteDeviz & vbCrLf & _
           "                   WHEN " & enum_NivelStructuri.DecontDeviz & " THEN " & enum_TipImageIndexTree.Decont & vbCrLf & _
           "                   WHEN " & enum_NivelStructuri.DecontAsociat & " THEN " & enum_TipImageIndexTree.Decont & vbCrLf & _
           "                   WHEN " & enum_NivelStructuri.RapoarteDecont_OLD & " THEN " & enum_TipImageIndexTree.RapoarteDecont_OLD & vbCrLf & _
           "                   WHEN " & enum_NivelStructuri.RapoarteDecont_NEW & " THEN " & enum_TipImageIndexTree.RapoarteDecont_NEW & vbCrLf & _
           "                   ELSE (CASE WHEN Nivel<" & enum_NivelStructuri.Investitie & " THEN " & enum_TipImageIndexTree.Nimic & " ELSE " & enum_TipImageIndexTree.Obiect & " END)" & vbCrLf & _
           "               END" & vbCrLf & _
           "               )"

        ' A missing file (NULL codFisier) counts as 10000 here. Rows whose file code reaches
        ' FisierulezArhivaRapoarte get Nimic; the rest take the level icon from _case.
        Dim icon As String = _
           "(CASE WHEN ISNULL(F.codFisier,10000) >= " & enum_NivelStructuri.FisierulezArhivaRapoarte & vbCrLf & _
           "                   THEN  " & enum_TipImageIndexTree.Nimic & vbCrLf & _
           "                   ELSE " & _case & vbCrLf & _
           "               END" & vbCrLf & _
           "               )"


        ' Descriere indents the structure name by level: none for the investment, four spaces
        ' between investment and deviz levels, eight from deviz upward, and NULL below investment
        ' level. Left joins keep link rows whose file or structure is absent. DenRaportConcatenat
        ' is returned empty.
        Dim commandString As String = _
            "SELECT     L.codDosarRaportare, L.codFisier, L.codStructura, L.Denumire, " & vbCrLf & _
            "                      CASE WHEN s.Nivel = " & enum_NivelStructuri.Investitie & " THEN s.denumire WHEN s.Nivel > " & enum_NivelStructuri.Investitie & " AND s.Nivel < " & enum_NivelStructuri.Deviz & " THEN '    ' + s.denumire WHEN s.Nivel >= " & enum_NivelStructuri.Deviz & " THEN '        ' + s.denumire END AS Descriere, " & vbCrLf & _
            "                      L.IncludeInCuprins, L.NrPaginiRaport, L.PaginaStart, L.PaginaStartUrmatorulRaport, L.Pozitia, L.Tipareste, " & vbCrLf & icon & " AS Icon, ISNULL(F.Denumire, '') AS SimbolRap, S.Simbol AS SimbolStruct, " & vbCrLf & _
            "                      S.Pozitie AS PozitieStruct, S.WBS, '' AS DenRaportConcatenat" & vbCrLf & _
            "FROM         Link_DosarRaportare_Structura AS L LEFT OUTER JOIN" & vbCrLf & _
            "                      Fisier AS F ON L.codFisier = F.codFisier LEFT OUTER JOIN" & vbCrLf & _
            "                      Structura AS S ON S.codStructura = L.codStructura" & vbCrLf & _
            "WHERE     (L.codDosarRaportare = " & Me._codDosarRaportare & ")"

        ' Cleared first so repeated calls replace the rows instead of appending to them.
        Me._dtDosarRaportare.Clear()
        utilDB.FillDataTable(commandString, Me._dtDosarRaportare)

        ' The grid is bound to the view rather than the table, so it shows the rows ordered by
        ' Pozitia.
        Me.dvwDosarRaportare.Table = Me._dtDosarRaportare
        Me.dvwDosarRaportare.Sort = "Pozitia"

        Me.dgvDosarRaportare.DataSource = Me.dvwDosarRaportare

    End Sub

    Private Sub fillRapoartePosibile(ByVal coduriSubStructuri As String)

        ' Possible reports come from the shared investment-tree SQL. The left join rebuilds each
        ' linked row's node key as codFisier times 10^17 plus codStructura, so Selected is 1 only
        ' when both parent and node key match a link of this dossier. Results are limited to nodes
        ' under the listed structures at level 4001.
        Dim commandString As String = _
        "   SELECT XXX.*,MMMMM.NivelParinte, CAST((CASE WHEN DR.codNod IS NULL THEN 0 ELSE 1 END) AS Bit) AS Selected" & vbCrLf & _
        "   FROM (" & UtilInv.getSQLSFillInvestitii(True, False, enum_TipFereastraInvestitii.Investitii_Devize_Decont_cerere_contract, True, False, "", True, True) & ") XXX " & vbCrLf & _
        "       LEFT JOIN " & vbCrLf & _
        "           (" & vbCrLf & _
        "               SELECT codStructura AS codParinte, (L_DR_S.codFisier)*" & 100000000000000000 & "+L_DR_S.codStructura AS codNod" & vbCrLf & _
        "               FROM Link_DosarRaportare_Structura L_DR_S" & vbCrLf & _
        "               WHERE codDosarRaportare=" & Me._codDosarRaportare & vbCrLf & _
        "           ) DR ON XXX.codParinte=DR.codparinte AND XXX.codNod=DR.codNod" & vbCrLf & _
        "           " & vbCrLf & _
        "       INNER JOIN " & vbCrLf & _
        "           (" & vbCrLf & _
        "               SELECT Nivel AS NivelParinte, codStructura FROM Structura " & vbCrLf & _
        "           ) MMMMM ON MMMMM.codStructura=XXX.codParinte" & vbCrLf & _
        "   WHERE XXX.codParinte IN (" & coduriSubStructuri & ") AND " & vbCrLf & _
        "       Nivel IN(" & CLng(4001).ToString() & ")"


        ' With an empty Expression the column is an ordinary writable column during Clear and
        ' Fill; the expression is set again once the rows are loaded.
        Me._dtRapoartePosibile.ImageIndexColumn.Expression = ""
        Me._dtRapoartePosibile.Clear()
        utilDB.FillDataTable(commandString, Me._dtRapoartePosibile)
        ' Recovers codFisier from the node key: codFisier 3 and codStructura 125 give codNod
        ' 300000000000000125, and subtracting 125 then dividing by 10^17 yields 3.
        Me._dtRapoartePosibile.ImageIndexColumn.Expression = "((codNod-codparinte)/" & 100000000000000000 & ")"


    End Sub

#End Region
End Class
