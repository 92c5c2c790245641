' Loads a reporting dossier into this form and fills its grids and tree. The private constructor
' reads the dossier's parent structure code, filter flags and date range, and GetInstance keeps
' one form for each window type and dossier code. On Shown, MySetup builds the list of structure
' codes in scope and, for one window type, refreshes decont flags in a transaction. It then fills
' the dossier grid, possible reports, investment tree and file grid from that list.
' _codStructuraInvestitie must already be set before the list is built. Option Compare Text makes
' VB "=" string comparisons case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.frmMain
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.Utilitare.UtilInv 'constantele...
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare.dsDosarRaportare
Imports GarneTo.ReportTools
Imports CarlosAg.ExcelXmlWriter
Imports System.ComponentModel

Partial Public Class frmDosarRaportare1
    Inherits System.Windows.Forms.Form

#Region "Declaratii"
    ''' <summary>
    ''' Shared cache searched by GetInstance; a disposed form is dropped and replaced only when
    ''' GetInstance is next asked for the same window type and dossier code.
    ''' </summary>
    Private Shared _mInstances As New List(Of frmDosarRaportare1)
    ''' <summary>
    ''' Rows shown in dgvDosarRaportare; cleared and refilled by fillDosarRaportare and bound
    ''' through dvwDosarRaportare.
    ''' </summary>
    Private WithEvents _dtDosarRaportare As New dtDosarRaportareDataTable
    Private WithEvents _dtRapoartePosibile As New DSDate.TreeViewSourceDataTable
    Dim _dvwRapoartePosibile As DataView
    Dim _dtTree As New DSDate.TreeViewSourceDataTable
    Dim _dtFisiere As New DataTable("Fisier")
    ''' <summary>
    ''' Parent structure code of the dossier's Structura row, read in the constructor; at
    ''' DosarRaportare level getCoduriSubStructuri overwrites it from its query.
    ''' </summary>
    Dim _codStructuraInvestitie As Long = 0
    Dim _codDosarRaportare As Long = 0
    Dim _dataBaseConnectionString As String = utilDB.dataBaseConnectionString
    Dim paginaStart As Long = 1
    Dim _incarcatDinCod As Boolean = False
    ''' <summary>
    ''' True only while the constructor copies saved filter flags into the checkboxes; the Finally
    ''' block resets it even if reading fails.
    ''' </summary>
    Dim _setandCheckurile As Boolean = False
#End Region

#Region "Constructor"
    Private Sub New(ByVal codDosarRaportare As Long, ByVal nivel As enum_NivelStructuri, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal demo As Boolean, ByVal doarInCitire As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Both grids get the shared export formatting before any data is bound.
        SetariFormatare.FormateazaDataGridViewExport(dgvDosarRaportare)
        SetariFormatare.FormateazaDataGridViewExport(dgvFisiere)
        ToolStrip1.BackColor = CuloareFundalFereastraAplicatie
        treeBara.BackColor = CuloareFundalFereastraAplicatie
        Splitter1.BackColor = CuloareFundalFereastraAplicatie
        Splitter2.BackColor = CuloareFundalFereastraAplicatie

        flpGeneral.BackColor = CuloareFundalFereastraAplicatie
        flpStructuri.BackColor = CuloareFundalFereastraAplicatie
        flpInterval.BackColor = CuloareFundalFereastraAplicatie

        ' vbCrLf splits each tool strip caption so the buttons show stacked, multi-line labels.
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

        _demo = demo

        _nivel = nivel
        dgvDosarRaportare.AutoGenerateColumns = False

        _codDosarRaportare = codDosarRaportare

        ' Returns the parent of the dossier's Structura row plus the saved filter flags and dates;
        ' the code is a Long, so the concatenation inserts only digits.
        Dim sqlDosarRaportare As String = "SELECT     Structura.codParinte, DosarRaportare.FiltrareDeviz, DosarRaportare.FiltrareListeEchipamente, DosarRaportare.FiltrareDeconturi, " & vbCrLf & _
                                          "                      DosarRaportare.FiltrareExtraseResurseSP, DosarRaportare.FiltrareOfertari, DosarRaportare.FiltrareInterval, DosarRaportare.DataInceputFiltrare, " & vbCrLf & _
                                          "                      DosarRaportare.DataSfarsitFiltrare" & vbCrLf & "FROM         Structura INNER JOIN" & vbCrLf & "                      DosarRaportare ON Structura.codStructura = DosarRaportare.codStructura" & vbCrLf & _
                                          "WHERE     (DosarRaportare.codDosarRaportare = " & codDosarRaportare & ")"
        Dim cmdtmp As New SqlClient.SqlCommand(sqlDosarRaportare, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
        ' The command waits as long as the connection's own timeout.
        cmdtmp.CommandTimeout = cmdtmp.Connection.ConnectionTimeout
        cmdtmp.Connection.Open()
        Try
            Dim drDosarRaportare As SqlDataReader = cmdtmp.ExecuteReader()
            drDosarRaportare.Read()
            _setandCheckurile = True
            _codStructuraInvestitie = Optim.getLongValue(drDosarRaportare("codParinte"))
            ' The second argument differs per flag: True for devize, liste echipamente and
            ' deconturi, False for extrase resurse SP, ofertari and interval.
            cbDevize.Checked = Optim.getBoolValue(drDosarRaportare("FiltrareDeviz"), True)
            cbListeEchipamente.Checked = Optim.getBoolValue(drDosarRaportare("FiltrareListeEchipamente"), True)
            cbDeconturi.Checked = Optim.getBoolValue(drDosarRaportare("FiltrareDeconturi"), True)
            cbExtraseResurseSP.Checked = Optim.getBoolValue(drDosarRaportare("FiltrareExtraseResurseSP"), False)
            cbOfertari.Checked = Optim.getBoolValue(drDosarRaportare("FiltrareOfertari"), False)
            cbInterval.Checked = Optim.getBoolValue(drDosarRaportare("FiltrareInterval"), False)

            ' Runs the interval checkbox handler directly, with no sender or arguments, after
            ' every checkbox holds its loaded value.
            cbInterval_CheckedChanged(Nothing, Nothing)
            ' The saved start date is preferred, else the earliest Data among Obiect-level
            ' children of the investment; VB evaluates the fallback query before the call, so it
            ' runs even when a saved date exists.
            dtpDataInceput.Value = Optim.getDateValue(drDosarRaportare("DataInceputFiltrare"), Optim.getDateValue(utilDB.executeScalar( _
                                                "SELECT MIN(Data) FROM Structura WHERE codParinte = " & _codStructuraInvestitie & " AND Nivel = " & enum_NivelStructuri.Obiect)))
            ' Same rule for the end date, using the latest Obiect-level Data as fallback.
            dtpDataSfarsit.Value = Optim.getDateValue(drDosarRaportare("DataSfarsitFiltrare"), Optim.getDateValue(utilDB.executeScalar( _
                                                "SELECT MAX(Data) FROM Structura WHERE codParinte = " & _codStructuraInvestitie & " AND Nivel = " & enum_NivelStructuri.Obiect)))
            drDosarRaportare.Close()
        Finally
            ' Close is wrapped so an error while closing cannot replace an exception already
            ' raised in the Try block.
            Try
                cmdtmp.Connection.Close()
            Catch
            End Try
            _setandCheckurile = False
        End Try

        ' Read-only mode disables both Save and Save As; the value comes from GetInstance's
        ' optional parameter, default False.
        _doarInCitire = doarInCitire
        SalvareEnabled = Not _doarInCitire
        btnSalvareCa.Enabled = Not _doarInCitire

        FixedToolStripBar1.Visible = True
        SetariFormatare.FormateazaToolStrip(Me.FixedToolStripBar1)

        _tipFereastra = tipFereastra
        ' Runs last, once _tipFereastra, _nivel and _doarInCitire are all assigned.
        configurareVizibilitate()
    End Sub
#End Region

#Region "Singleton Design Pattern"
    ''' <summary>
    ''' Reuses a live form when both window type and dossier code match; nivel, demo and
    ''' doarInCitire are then ignored. For example, asking twice for dossier 7 in the same window
    ''' type returns the same form, while a different window type makes a second one.
    ''' </summary>
    Public Shared Function GetInstance(ByVal codDosarRaportare As Long, ByVal nivel As enum_NivelStructuri, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal demo As Boolean, Optional ByVal doarInCitire As Boolean = False) As frmDosarRaportare1
        Dim newInstance As frmDosarRaportare1 = Nothing
        For Each tmp As frmDosarRaportare1 In _mInstances
            If tmp._tipFereastra = tipFereastra And tmp._codDosarRaportare = codDosarRaportare Then
                newInstance = tmp
                Exit For
            End If
        Next
        If newInstance Is Nothing Then
            newInstance = New frmDosarRaportare1(codDosarRaportare, nivel, tipFereastra, demo, doarInCitire)          ' Create a new instance and cache it in _mInstances
            _mInstances.Add(newInstance)
        Else
            ' A cached form that was closed is disposed and cannot be shown again, so it is
            ' swapped for a fresh one at the same key.
            If newInstance.IsDisposed Then
                _mInstances.Remove(newInstance)
                newInstance = New frmDosarRaportare1(codDosarRaportare, nivel, tipFereastra, demo, doarInCitire)
                _mInstances.Add(newInstance)
            End If
        End If
        Return newInstance
    End Function

    ''' <summary>
    ''' Data loading waits until the form is first displayed instead of running in the constructor.
    ''' </summary>
    Private Sub frmDosarRaportare1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        MySetup()
    End Sub

    Private Sub MySetup()
        ' Computed once and shared by the decont step and three of the fills, so every part works
        ' on the same scope.
        Dim coduriStructuri As String = getCoduriSubStructuri()
        ' Only the DefinireCantitatiSituatiiPlata window collects the deconturi under the scope
        ' and passes them, with the same command and transaction, to the flag routine.
        If _tipFereastra = enum_TipFereastraInvestitii.DefinireCantitatiSituatiiPlata Then
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            Try
                cmd.Connection.Open()
                cmd.Transaction = cmd.Connection.BeginTransaction()
                cmd.CommandText = "SELECT     codDecont" & vbCrLf & "FROM         Decont" & vbCrLf & "WHERE     (codStructura IN (" & coduriStructuri & "))"
                ' Seeding with "-1" keeps the IN list non-empty; deconturi 5 and 9 give "-1, 5,
                ' 9".
                Dim CoduriDeconturi As String = "-1"
                Dim tmpReader As SqlDataReader = cmd.ExecuteReader
                Do While tmpReader.Read
                    CoduriDeconturi &= ", " & tmpReader.Item(0).ToString
                Loop
                ' The reader must be closed before the shared command runs further statements on
                ' the same connection.
                tmpReader.Close()
                utilCalculDecontDeviz.SeteazaFlagDecont_PrezentaCantitatiDecontate(cmd, CoduriDeconturi)
                cmd.Transaction.Commit()
            Finally
                ' Rollback in Finally undoes the work when anything failed before Commit; after a
                ' successful Commit it throws, and the empty Catch swallows that.
                Try
                    cmd.Transaction.Rollback()
                Catch
                End Try
                Try
                    cmd.Connection.Close()
                Catch
                End Try
            End Try
        End If

        ' The dossier grid needs only _codDosarRaportare; the next two fills take the scope list,
        ' and the files grid comes last.
        fillDosarRaportare()
        fillRapoartePosibile(coduriStructuri)
        fillTreeInvestitii(coduriStructuri)
        fillGridFisiere()

        btnNo.Checked = True
        ' The CSP button is shown only for the window type that ran the decont step above.
        btnCSP.Visible = _tipFereastra = enum_TipFereastraInvestitii.DefinireCantitatiSituatiiPlata
    End Sub

    Private Function getCoduriSubStructuri() As String
        Dim coduriStructura As String = ""
        Dim sqlCmd As SqlDataAdapter
        Dim dtTmp As DataTable
        Dim sql As String
        Dim dRow As DataRow
        Dim col As DataColumn
        ' Levels other than the two handled return an empty string.
        Select Case _nivel
            Case enum_NivelStructuri.LucrareExecutata
                ' The investment code goes first and any sub-structure codes follow. Investment 10
                ' with sub-structures "11, 12" gives "10, 11, 12", and with none just "10".
                coduriStructura = UtilInv.getCoduriSubStructuri(_codStructuraInvestitie.ToString, False, False, "")
                If coduriStructura.Length > 0 Then coduriStructura = ", " & coduriStructura
                coduriStructura = _codStructuraInvestitie.ToString & coduriStructura
            Case enum_NivelStructuri.DosarRaportare
                ' Walks from the dossier up to its payment situation and investment, then down
                ' through objects, devize or ofertari, deconturi or inginerie and their reports.
                ' The Link_SituatiiPlata_Decont join keeps only deconturi tied to that payment
                ' situation.
                sql = "	SELECT S_Dec.codStructura AS codStructuraDecont" & vbCrLf & _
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
                                "	WHERE   (S_Sit.Nivel=" & enum_NivelStructuri.Obiect & ")" & vbCrLf & _
                                "		AND (S_RSP.Nivel=" & enum_NivelStructuri.CumulatSituatiiPlata & ")" & vbCrLf & _
                                "		AND (S_Inv.Nivel=" & enum_NivelStructuri.Investitie & ")" & vbCrLf & _
                                "		AND (S_Dev.Nivel=" & enum_NivelStructuri.Deviz & " OR S_Dev.Nivel=" & enum_NivelStructuri.Ofertare & ")" & vbCrLf & _
                                "		AND (S_Dec.Nivel=" & enum_NivelStructuri.DecontDeviz & " OR S_Dec.Nivel=" & enum_NivelStructuri.Inginerie & ")" & vbCrLf & _
                                "		AND (S_Dos.Nivel=" & enum_NivelStructuri.DosarRaportare & ")" & vbCrLf & _
                                "		AND (DR.codDosarRaportare=" & _codDosarRaportare & ")"
                dtTmp = New DataTable
                sqlCmd = New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                sqlCmd.Fill(dtTmp)
                ' Each row adds all nine codStructura columns, so codes such as the investment
                ' repeat once per row; repeats do no harm in an IN list.
                For Each dRow In dtTmp.Select
                    For Each col In dtTmp.Columns
                        ' String.Contains is an ordinal .NET call that Option Compare Text does
                        ' not affect; every selected column except codDosarRaportare matches.
                        If col.ColumnName.Contains("codStructura") Then coduriStructura &= ", " & dRow.Item(col.ColumnName).ToString
                        ' This "=" is case-insensitive under Option Compare Text; every row sets
                        ' the same investment code, taken from S_Inv.
                        If col.ColumnName = "codStructuraInvestitie" Then _codStructuraInvestitie = Optim.getLongValue(dRow.Item(col.ColumnName))
                    Next
                Next
                ' Drops the leading ", " added before the first code; with no rows the result
                ' stays empty.
                If coduriStructura.Length > 0 Then coduriStructura = coduriStructura.Substring(2)
        End Select
        Return coduriStructura
    End Function

    Private Sub fillDosarRaportare()
        ' SQL CASE turning a structure's Nivel into an icon value; DecontDeviz and Inginerie share
        ' the Decont icon. Unlisted levels below Investitie get nespecificat and the rest get
        ' StructuraFolder.
        Dim iconul As String = "(CASE Nivel " & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.Investitie & " THEN " & enuDRIcons.Investitie & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.Deviz & " THEN " & enuDRIcons.Deviz & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.Simulare & " THEN " & enuDRIcons.Simulare & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontDeviz & " THEN " & enuDRIcons.Decont & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.Inginerie & " THEN " & enuDRIcons.Decont & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.ListaEchipamente & " THEN " & enuDRIcons.ListaEchipamente & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie & " THEN " & enuDRIcons.SituatiePlata & vbCrLf & _
                                        "                   ELSE (CASE WHEN Nivel<" & enum_NivelStructuri.Investitie & " THEN " & enuDRIcons.nespecificat & " ELSE " & enuDRIcons.StructuraFolder & " END)" & vbCrLf & _
                                        "               END" & vbCrLf & _
                                        "               )"
        ' Rows whose codFisier is at least the Pasi value get nespecificat, the rest use the Nivel
        ' mapping. A null codFisier becomes 10000 before the comparison, so rows without a file
        ' follow how 10000 compares with Pasi.
        Dim iconulCumulant As String = "(CASE WHEN ISNULL(F.codFisier,10000) >= " & enum_NivelStructuri.Pasi & vbCrLf & _
                                       "                   THEN  " & enuDRIcons.nespecificat & vbCrLf & _
                                       "                   ELSE " & iconul & vbCrLf & _
                                       "               END" & vbCrLf & _
                                       "               )"
        ' The LEFT JOINs keep every link row of the dossier even without a matching file or
        ' structure; SimbolRap then becomes '' and DenRaportConcatenat is always returned as ''.
        Dim sql As String = "   SELECT L.*, " & vbCrLf & _
                            "           " & iconulCumulant & " AS Icon, " & vbCrLf & _
                            "           ISNULL(F.Denumire, '') as SimbolRap, S.Simbol as SimbolStruct, " & vbCrLf & _
                            "           S.Pozitie as PozitieStruct, S.WBS as WBS, " & vbCrLf & _
                            "           '' AS DenRaportConcatenat" & vbCrLf & _
                            "   FROM Link_DosarRaportare_Structura AS L LEFT JOIN Fisier AS F on L.codFisier = F.codFisier LEFT JOIN Structura as S on " & vbCrLf & _
                            "       S.codStructura = L.codStructura WHERE L.codDosarRaportare=" & _codDosarRaportare

        ' Clearing first stops repeated calls from piling up rows in the shared table.
        _dtDosarRaportare.Clear()
        utilDB.FillDataTable(sql, _dtDosarRaportare)
        dvwDosarRaportare.Table = _dtDosarRaportare
        ' Sorting on Pozitia sets the row order in the grid.
        dvwDosarRaportare.Sort = "Pozitia"
        ' Set anew: Mono links the grid's columns to the view's fields only as its DataSource is set.
        dgvDosarRaportare.DataSource = Nothing
        dgvDosarRaportare.DataSource = dvwDosarRaportare

    End Sub

#End Region


End Class
