' Exports offer prices for one chosen date, or for that date's whole month, as two packages: one
' for construction offers and one for installation offers. The constructor fills the date list.
' btnExport_Click checks the inputs and stores the filter, name and path in fields, then starts
' the background worker, which reads those fields instead of taking arguments. bgw_DoWork runs
' both category passes on one connection and one transaction, building a DataSet per category from
' snapshot tables it creates and drops. Only when both passes finish does it write each DataSet to
' an .isofc or .isofi file, pass the files to UrcaPeFTP and commit. The form disposes itself once
' the worker completes. Option Compare Text makes every string comparison here case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports GarneTo.Utilitare
Imports System.IO
Imports System.Data

Partial Public Class frmExportOferteIntern
    ''' <summary>
    ''' Holds the distinct price dates; its first table is the data source of cmbDateDeExport.
    ''' </summary>
    Dim datasetul As New DataSet
    ''' <summary>
    ''' The single connection used by the whole export; bgw_DoWork opens it, runs every query inside
    ''' tran, and closes it in its Finally block.
    ''' </summary>
    Dim cnn As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
    Dim cmd As SqlClient.SqlCommand
    Dim tran As SqlTransaction

    ''' <summary>
    ''' Becomes True only after both category passes finish without an exception; it then allows the
    ''' archive and upload step, the success message and the commit.
    ''' </summary>
    Dim succes As Boolean = False

    ''' <summary>
    ''' Copied from txtCale; bgw_DoWork creates it as a directory and builds each package file name
    ''' as cale &amp; "\" &amp; code &amp; extension.
    ''' </summary>
    Dim cale As String = ""
    ''' <summary>
    ''' The selected date as text from Optim.DataInString; it is used in the SQL date filter and,
    ''' with single quotes trimmed, in the package code and manifest.
    ''' </summary>
    Dim datastr As String = ""

    ''' <summary>
    ''' Written as the first column of each package's manifest row.
    ''' </summary>
    Dim versiuneXmlCompatibila As String = "123"
    ''' <summary>
    ''' Rebuilt in each pass as the prefix OFC_ or OFI_ followed by the trimmed date; it names the
    ''' package file.
    ''' </summary>
    Dim codulPachetului As String = ""
    Dim DataPachet As String = ""
    ''' <summary>
    ''' Chooses which DataSet receives each table; its ToString is the Categorie value matched in
    ''' every SQL filter.
    ''' </summary>
    Dim tipCategorie As GarneTo.Utilitare.enum_tipCategorieOferteSauNorme
    Dim tipFisier As GarneTo.Utilitare.enum_tipContinut_fisier_arhiva

    ''' <summary>
    ''' SQL fragment placed right after "P.Data" in every export query: either " = " plus datastr,
    ''' or a BETWEEN range covering the whole month.
    ''' </summary>
    Dim valoareFiltruData As String = ""

    ''' <summary>
    ''' Package name typed by the user; each pass adds "-Constructii" or "-Instalatii".
    ''' </summary>
    Dim denumirePac As String = ""
    ''' <summary>
    ''' Remarks from frmObservatiiIntern, passed to clsMysqlFunctii for each package.
    ''' </summary>
    Dim observatiile As String = ""

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mysetup()
    End Sub 'New

    ''' <summary>
    ''' Loads the distinct price dates, newest first, into a DropDownList combo and selects the
    ''' newest one; with no dates no item is selected.
    ''' </summary>
    Private Sub mysetup()
        Dim sqlstr As String = ""

        sqlstr = "SELECT Distinct(Data) FROM PretMaterialOferta ORDER BY Data DESC"

        Dim sqlAdapter As New SqlDataAdapter(sqlstr, utilDB.dataBaseConnectionString)
        sqlAdapter.SelectCommand.CommandText = sqlstr

        ' Clear comes before Fill so the combo never shows leftover rows.
        datasetul.Clear()
        sqlAdapter.Fill(datasetul)

        Me.cmbDateDeExport.DropDownStyle = ComboBoxStyle.DropDownList

        With Me.cmbDateDeExport
            .DataSource = datasetul.Tables(0)
            .DisplayMember = "Data"
            .ValueMember = "Data"
            If datasetul.Tables(0).Rows.Count <> 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds the date filter, validates the package name and the path, and only then starts the
    ''' worker; a failed check shows a message and returns before any database work.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        datastr = Optim.DataInString(Me.cmbDateDeExport.SelectedValue)

        ' Month and year are used only by the whole-month range in the Else branch.
        Dim luna As Integer = CDate(Me.cmbDateDeExport.SelectedValue).Month
        Dim an As Integer = CDate(Me.cmbDateDeExport.SelectedValue).Year

        ' When checked, only prices dated exactly on the selected date are exported.
        If Me.ckbFiltreazaExact.Checked Then
            valoareFiltruData = " = " & datastr
        Else
            ' Covers the whole month of the selected date. For March 2024 this gives BETWEEN
            ' '20240301' AND '20240331' (yyyyMMdd).
            valoareFiltruData = " BETWEEN '" & an.ToString("0000") & luna.ToString("00") & "01' AND '" & an.ToString("0000") & luna.ToString("00") & System.DateTime.DaysInMonth(an, luna).ToString("00") & "'"
        End If

        denumirePac = Me.txtDenumirePachet.Text.ToString

        ' With Option Compare Text this is an ordinary empty check.
        If denumirePac = "" Then
            MessageBox.Show("Introduceti denumirea pachetului")
            Return
        End If

        cale = Me.txtCale.Text.ToString

        If datastr = "" Then
            MessageBox.Show("Nu ati selectat data ofertelor")
            Return
        End If

        If txtCale.Text = "" Then
            MessageBox.Show("Nu ati selectat calea de export")
            Return
        End If

        ' Rejects the placeholder text, matched case-insensitively under Option Compare Text.
        If txtCale.Text = "Cale de export" Then
            MessageBox.Show("Nu ati selectat calea de export")
            Return
        End If


        ' RunWorkerAsync throws if the worker is already running, so clicks during an export start
        ' nothing new.
        If Not Me.bgw.IsBusy Then
            Me.bgw.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: two passes, one per category, each filling its own DataSet, all
    ''' inside one transaction that ends in commit or rollback below.
    ''' </summary>
    Private Sub bgw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        Dim bw As BackgroundWorker = DirectCast(sender, BackgroundWorker)

        ' The DataSet names OferteC and OferteI separate the two packages; the Finally block
        ' archives each as a whole.
        Dim datasetCompresieConstructii As New DataSet("OferteC")
        Dim datasetCompresieInstalatii As New DataSet("OferteI")


        ' Sets the enum to its default value, whose ToString goes into the manifest's Tipfisier
        ' column.
        tipFisier = Nothing

        Dim numeFisierManifestZipConstructii As String = ""
        Dim numeFisierManifestZipInstalatii As String = ""

        Try
            cnn.Open()
            tran = cnn.BeginTransaction

            Try
                ' Keeps the typed name so each pass adds its suffix to the original, not to the
                ' name the first pass produced.
                Dim denumireBaza As String = denumirePac
                ' Pass 0 handles construction offers and pass 1 installation offers; the progress
                ' values follow this order, about 15 to 50 for the first pass and 65 to 96 for the
                ' second.
                For indCategorie As Integer = 0 To 1
                    ' New tables are made in every pass because a DataTable can belong to only one
                    ' DataSet; the table names are later used to look the tables up again.
                    Dim dtMaterialOferta As New DataTable("MaterialOferta")
                    Dim dtPretMaterialOferta As New DataTable("PretMaterialOferta")
                    Dim dtLinkMaterialCPSA As New DataTable("Link_MaterialOferta_CPSA")
                    Dim dtCaen As New DataTable("CAEN")
                    Dim dtCPSA As New DataTable("CPSA")
                    Dim dtParteneri As New DataTable("Parteneri")
                    Dim dtJudete As New DataTable("Judete")
                    Dim dtXmlCompatibil As New DataTable("XmlCompatibil")

                    denumirePac = denumireBaza

                    If indCategorie = 0 Then
                        tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii
                    ElseIf indCategorie = 1 Then
                        tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii
                    End If

                    Dim sqlStr As String = ""

                    Dim sqlAdapter As SqlDataAdapter = New SqlDataAdapter("", cnn)

                    ' Materials of the category that have at least one price matching the date
                    ' filter; GROUP BY on every selected column folds the repeated rows the join
                    ' gives for a material with several prices.
                    sqlStr = " SELECT M.codEx, M.codMaterialOferta, M.codPartener, M.Denumire, M.UM, M.categorie  FROM MaterialOferta M INNER JOIN PretMaterialOferta P ON  M.codMaterialOferta=P.codMaterialOferta  WHERE (P.Data " & valoareFiltruData & ") AND (M.Categorie='" & tipCategorie.ToString & "')  GROUP BY M.codEx, M.codMaterialOferta, M.codPartener, M.Denumire, M.UM, M.categorie"

                    sqlAdapter = New SqlDataAdapter(sqlStr, cnn)
                    sqlAdapter.SelectCommand.CommandText = sqlStr
                    ' A command on a connection with an open transaction must be given that
                    ' transaction, or SqlClient refuses to run it.
                    sqlAdapter.SelectCommand.Transaction = tran

                    sqlAdapter.Fill(dtMaterialOferta)
                    Threading.Thread.Sleep(200)

                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        datasetCompresieConstructii.Tables.Add(dtMaterialOferta)

                        bgw.ReportProgress(Math.Floor(15))
                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        datasetCompresieInstalatii.Tables.Add(dtMaterialOferta)

                        bgw.ReportProgress(Math.Floor(65))
                    End If

                    ' Finds a free name by probing sys.tables for MaterialOfertaTmp0,
                    ' MaterialOfertaTmp1 and so on; inde starts at -1 so the first probe is 0. For
                    ' example, if only Tmp0 exists, Tmp1 is chosen.
                    Dim nume_tabela As String = "MaterialOfertaTmp"

                    Dim inde As Integer = -1
                    Dim exista As Integer = 1

                    Do While exista <> 0
                        inde += 1
                        sqlStr = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & nume_tabela & inde.ToString & "'"
                        exista = utilDB.executeScalar(sqlStr, cnn, tran)
                    Loop

                    nume_tabela = nume_tabela & inde.ToString

                    ' SELECT INTO creates a real table with the same rows as dtMaterialOferta;
                    ' later queries join against this snapshot instead of repeating the grouping.
                    sqlStr = " SELECT M.codEx AS codEx, M.codMaterialOferta AS codMaterialOferta, M.codPartener AS codPartener, M.Denumire AS Denumire, M.UM AS UM, M.Categorie AS Categorie  INTO " & nume_tabela & " FROM MaterialOferta M INNER JOIN PretMaterialOferta P ON  M.codMaterialOferta=P.codMaterialOferta  WHERE (P.Data " & valoareFiltruData & ") AND (M.Categorie='" & tipCategorie.ToString & "')  GROUP BY M.codEx, M.codMaterialOferta, M.codPartener, M.Denumire, M.UM, M.categorie"
                    utilDB.executeNonQuery(sqlStr, cnn, tran)

                    ' Same free-name search for the price snapshot table.
                    Dim nume_tabell As String = "PretMaterialOfertaTmp"

                    inde = -1
                    exista = 1

                    Do While exista <> 0
                        inde += 1
                        sqlStr = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & nume_tabell & inde.ToString & "'"
                        exista = utilDB.executeScalar(sqlStr, cnn, tran)
                    Loop

                    nume_tabell = nume_tabell & inde.ToString

                    ' Prices of the snapshot materials that match the date filter; the same rows
                    ' are then copied into nume_tabell.
                    sqlStr = "SELECT P.codMaterialOferta, P.codPretMaterialOferta,        P.Data,P.DataMax,P.IndexPretReferinta,       P.Moneda, P.Pret   FROM PretMaterialOferta P INNER JOIN " & _
                nume_tabela & " M ON P.codMaterialOferta=M.codMaterialOferta WHERE (P.Data " & valoareFiltruData & ") AND M.Categorie='" & tipCategorie.ToString & "'"
                    sqlAdapter = New SqlDataAdapter(sqlStr, cnn)
                    sqlAdapter.SelectCommand.CommandText = sqlStr
                    sqlAdapter.SelectCommand.Transaction = tran
                    sqlAdapter.Fill(dtPretMaterialOferta)

                    sqlStr = "SELECT P.codMaterialOferta, P.codPretMaterialOferta,       P.Data, P.DataMax, P.IndexPretReferinta,       P.Moneda, P.Pret   INTO " & nume_tabell & " FROM PretMaterialOferta P        INNER JOIN " & nume_tabela & "       M ON P.codMaterialOferta=M.codMaterialOferta  WHERE (P.Data " & valoareFiltruData & "        )  AND M.Categorie='" & tipCategorie.ToString & "'"
                    utilDB.executeNonQuery(sqlStr, cnn, tran)

                    Threading.Thread.Sleep(200)

                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        datasetCompresieConstructii.Tables.Add(dtPretMaterialOferta)
                        bgw.ReportProgress(Math.Floor(20))
                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        datasetCompresieInstalatii.Tables.Add(dtPretMaterialOferta)
                        bgw.ReportProgress(Math.Floor(75))
                    End If


                    ' Checks the price copy with EXISTS, so each link row appears once even when
                    ' its material has several matching price rows.
                    sqlStr = "SELECT     LMC.*" & vbCrLf & _
                "FROM         Link_MaterialOferta_CPSA  LMC INNER JOIN" & vbCrLf & _
                "                      " & nume_tabela & " M ON LMC.codMaterialOferta" & _
                " = M.codMaterialOferta" & vbCrLf & _
                "WHERE     EXISTS (SELECT 1 FROM " & nume_tabell & " P WHERE M.codMaterialOferta = P.codMaterialOferta AND P.Data  " & valoareFiltruData & ")" & _
                " AND (M.Categorie = '" & tipCategorie.ToString & "')"

                    sqlAdapter = New SqlDataAdapter(sqlStr, cnn)
                    sqlAdapter.SelectCommand.CommandText = sqlStr
                    sqlAdapter.SelectCommand.Transaction = tran

                    sqlAdapter.Fill(dtLinkMaterialCPSA)
                    Threading.Thread.Sleep(200)

                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        datasetCompresieConstructii.Tables.Add(dtLinkMaterialCPSA)
                        bgw.ReportProgress(Math.Floor(25))
                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        datasetCompresieInstalatii.Tables.Add(dtLinkMaterialCPSA)
                        bgw.ReportProgress(Math.Floor(80))
                    End If

                    ' CAEN and CPSA are added with no columns or rows, since nothing fills them,
                    ' so both packages carry them empty.
                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        datasetCompresieConstructii.Tables.Add(dtCaen)
                        bgw.ReportProgress(Math.Floor(28))
                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        datasetCompresieInstalatii.Tables.Add(dtCaen)
                        bgw.ReportProgress(Math.Floor(85))
                    End If

                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        datasetCompresieConstructii.Tables.Add(dtCPSA)
                        bgw.ReportProgress(Math.Floor(30))
                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        datasetCompresieInstalatii.Tables.Add(dtCPSA)
                        bgw.ReportProgress(Math.Floor(90))
                    End If

                    ' Partners that supply a snapshot material with a matching price. The join
                    ' gives one row per price, so GROUP BY codPartener with MAX folds them into
                    ' one row per partner. The bit columns are cast to INT because SQL Server's
                    ' MAX does not accept bit, then cast back to BIT.
                    sqlStr = "SELECT    MAX( Parteneri.Adresa) as Adresa, MAX(Parteneri.Atribute) AS Atribute, MAX(Parteneri.Banca) as Banca, CAST(MAX(CAST(Parteneri.BifaFiltru AS INT))AS BIT) as BifaFiltru, MAX(Parteneri.CNPContact) as CNPContact, MAX(Parteneri.CodCM) as CodCM, MAX(Parteneri.CodFiscal) as CodFiscal, Parteneri.codPartener, " & vbCrLf & _
        "                      MAX(Parteneri.CodPostal) as CodPostal, MAX(Parteneri.Cont) as Cont, MAX(Parteneri.Contact) as Contact, MAX(Parteneri.Denumire) As Denumire, MAX(Parteneri.Email) AS Email, MAX(Parteneri.Fax) as Fax, Max(Parteneri.GrupaCM) as GrupaCM, Max(Parteneri.Localitate) as Localitate, MAX(Parteneri.Mobil) as Mobil, " & vbCrLf & _
        "                      MAX(Parteneri.RegCom) as RegCom, MAX(Parteneri.Telefon) as Telefon, CAST(MAX(CAST(Parteneri.TreeJud AS INT))AS BIT) as TreeJud" & vbCrLf & _
        "FROM         Parteneri INNER JOIN" & vbCrLf & _
        "                      " & nume_tabela & " M ON Parteneri.codPartener = M.codPartener INNER JOIN" & vbCrLf & _
        "                      " & nume_tabell & " P ON M.codMaterialOferta = P.codMaterialOferta" & vbCrLf & _
        "WHERE     (M.Categorie = '" & tipCategorie.ToString & "') AND (P.Data " & valoareFiltruData & ")" & vbCrLf & _
        "GROUP BY Parteneri.codPartener"

                    sqlAdapter = New SqlDataAdapter(sqlStr, cnn)
                    sqlAdapter.SelectCommand.CommandText = sqlStr
                    ' This partner join alone gets 180 seconds; the other commands keep the
                    ' SqlCommand default of 30.
                    sqlAdapter.SelectCommand.CommandTimeout = 180
                    sqlAdapter.SelectCommand.Transaction = tran
                    sqlAdapter.Fill(dtParteneri)
                    Threading.Thread.Sleep(200)

                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        datasetCompresieConstructii.Tables.Add(dtParteneri)
                        bgw.ReportProgress(Math.Floor(34))
                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        datasetCompresieInstalatii.Tables.Add(dtParteneri)
                        bgw.ReportProgress(Math.Floor(94))
                    End If

                    ' All counties, unfiltered, so both packages carry the same Judete table.
                    sqlStr = "SELECT * FROM Judete"
                    sqlAdapter = New SqlDataAdapter(sqlStr, cnn)
                    sqlAdapter.SelectCommand.CommandText = sqlStr
                    sqlAdapter.SelectCommand.Transaction = tran
                    sqlAdapter.Fill(dtJudete)
                    Threading.Thread.Sleep(200)

                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        datasetCompresieConstructii.Tables.Add(dtJudete)
                        bgw.ReportProgress(Math.Floor(42))

                        codulPachetului = "OFC_"
                        denumirePac = denumirePac & "-Constructii"
                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        datasetCompresieInstalatii.Tables.Add(dtJudete)
                        bgw.ReportProgress(Math.Floor(96))

                        codulPachetului = "OFI_"
                        denumirePac = denumirePac & "-Instalatii"
                    End If

                    ' Removes enclosing single quotes from datastr, so a quoted date becomes OFC_
                    ' or OFI_ followed by the bare date text.
                    codulPachetului = codulPachetului & datastr.Trim("'"c)

                    ' Manifest table with untyped columns; it gets exactly one row, whose values
                    ' follow this column order.
                    dtXmlCompatibil.Columns.Add("versiuneXmlCompatibila")
                    dtXmlCompatibil.Columns.Add("codPachet")
                    dtXmlCompatibil.Columns.Add("Data")
                    dtXmlCompatibil.Columns.Add("TipCategorie")
                    dtXmlCompatibil.Columns.Add("Tipfisier")
                    dtXmlCompatibil.Columns.Add("DenumirePachetOriginala")
                    dtXmlCompatibil.Columns.Add("codMaxPachet")

                    ' Both snapshots are dropped inside the same transaction once their rows are
                    ' in DataTables; SQL Server DDL is transactional, so a rollback also undoes
                    ' their creation.
                    sqlStr = "DROP TABLE [dbo].[" & nume_tabela & "]"
                    utilDB.executeNonQuery(sqlStr, cnn, tran)

                    sqlStr = "DROP TABLE [dbo].[" & nume_tabell & "]"
                    utilDB.executeNonQuery(sqlStr, cnn, tran)

                    ' codMaxPachet is the largest id among partners, materials and prices; for
                    ' example, partner 120, material 4500 and price 9800 give 9800. The other two
                    ' values stay 0.
                    Dim codMaxFirme As Long
                    Dim codMaxCategoriePret As Long
                    Dim codMaxMaterialeOferta As Long
                    Dim codMaxPretMaterialeOferta As Long
                    Dim codMaxDevize As Long
                    Dim codMaxPachet As Long

                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        ' The tables are looked up by name in the category's DataSet; they are the
                        ' same objects filled above.
                        codMaxFirme = Optim.getLongValue(datasetCompresieConstructii.Tables(dtParteneri.TableName).Compute("MAX(codPartener)", Nothing))
                        codMaxCategoriePret = 0
                        codMaxMaterialeOferta = Optim.getLongValue(datasetCompresieConstructii.Tables(dtMaterialOferta.TableName).Compute("MAX(codMaterialOferta)", Nothing))
                        codMaxPretMaterialeOferta = Optim.getLongValue(datasetCompresieConstructii.Tables(dtPretMaterialOferta.TableName).Compute("MAX(codPretMaterialOferta)", Nothing))
                        codMaxDevize = 0

                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        codMaxFirme = Optim.getLongValue(datasetCompresieInstalatii.Tables(dtParteneri.TableName).Compute("MAX(codPartener)", Nothing))
                        codMaxCategoriePret = 0
                        codMaxMaterialeOferta = Optim.getLongValue(datasetCompresieInstalatii.Tables(dtMaterialOferta.TableName).Compute("MAX(codMaterialOferta)", Nothing))
                        codMaxPretMaterialeOferta = Optim.getLongValue(datasetCompresieInstalatii.Tables(dtPretMaterialOferta.TableName).Compute("MAX(codPretMaterialOferta)", Nothing))
                        codMaxDevize = 0
                    End If

                    codMaxPachet = Math.Max(codMaxFirme, codMaxMaterialeOferta)
                    codMaxPachet = Math.Max(codMaxPachet, codMaxPretMaterialeOferta)

                    dtXmlCompatibil.Rows.Add(versiuneXmlCompatibila, codulPachetului, datastr.Trim("'"c), tipCategorie.ToString, tipFisier.ToString, denumirePac, codMaxPachet)

                    ' Flat supplier, material and price rows for the category and date filter,
                    ' tagged with the package code as SeriePachetDC. It reads the base tables, not
                    ' the snapshots, which are already dropped.
                    Dim dsEmail As New DataSet

                    sqlStr = "SELECT   '" & codulPachetului & "' AS SeriePachetDC,  Parteneri.codPartener AS codFurnizor, Parteneri.Denumire as DenumireFurnizor, Parteneri.Email As EmailFurnizor, Parteneri.Localitate AS Localitate, MaterialOferta.Denumire AS DenumireMaterialOferta, MaterialOferta.UM as UM, MaterialOferta.Categorie AS Categorie, " & vbCrLf & _
                          "                      PretMaterialOferta.codPretMaterialOferta as codPretMaterialOferta, PretMaterialOferta.Pret AS Pret, PretMaterialOferta.Moneda AS Moneda, PretMaterialOferta.Data As Data" & vbCrLf & _
        "FROM         Parteneri INNER JOIN" & vbCrLf & _
        "                      MaterialOferta ON Parteneri.codPartener = MaterialOferta.codPartener INNER JOIN" & vbCrLf & _
        "                      PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
        "WHERE     (MaterialOferta.Categorie = '" & tipCategorie.ToString & "') AND (PretMaterialOferta.Data  " & valoareFiltruData & ")"

                    sqlAdapter = New SqlDataAdapter(sqlStr, cnn)
                    sqlAdapter.SelectCommand.CommandText = sqlStr
                    sqlAdapter.SelectCommand.Transaction = tran
                    sqlAdapter.Fill(dsEmail)

                    If tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii Then
                        ' The manifest is added last; the file name is the package code with
                        ' extension .isofc under cale.
                        datasetCompresieConstructii.Tables.Add(dtXmlCompatibil)
                        numeFisierManifestZipConstructii = cale & "\" & codulPachetului & ".isofc"
                        Dim mysqlMisc1 As clsMysqlFunctii = New clsMysqlFunctii(denumirePac, codulPachetului, codulPachetului & ".isofc", Optim.getDateValue(datastr.Trim("'"c)), observatiile.ToString, codMaxPachet, 0)
                        GenereazaInformatiiMysqlDetaliiPachet(dsEmail, GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_constructii, codulPachetului)

                        bgw.ReportProgress(Math.Floor(50))
                    ElseIf tipCategorie = GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii Then
                        ' Installation counterpart: manifest added, file named with extension
                        ' .isofi.
                        datasetCompresieInstalatii.Tables.Add(dtXmlCompatibil)
                        numeFisierManifestZipInstalatii = cale & "\" & codulPachetului & ".isofi"
                        Dim mysqlMisc2 As clsMysqlFunctii = New clsMysqlFunctii(denumirePac, codulPachetului, codulPachetului & ".isofi", Optim.getDateValue(datastr.Trim("'"c)), observatiile.ToString, codMaxPachet, 0)
                        GenereazaInformatiiMysqlDetaliiPachet(dsEmail, GarneTo.Utilitare.enum_tipCategorieOferteSauNorme.oferte_instalatii, codulPachetului)
                    End If
                Next

                ' Reached only after both passes, so a failure in either pass leaves succes False
                ' and writes neither file.
                succes = True
            Catch ex As Exception
                ' Resets the progress bar before the error message.
                bgw.ReportProgress(0)
                MessageBox.Show("Export Esuat err" & vbCrLf & ex.Message, "Err", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Files are written and handed to UrcaPeFTP before the transaction is committed;
                ' CreateDirectory does nothing if the folder already exists.
                If succes Then
                My.Computer.FileSystem.CreateDirectory(cale)
                Dim arhiveazaP As New GarneTo.FormatareControale.clsArhiveP()
                Dim arhivaXml As String = arhiveazaP.arhivaXmlOf

                Arhivare.arhiveaza(numeFisierManifestZipConstructii, datasetCompresieConstructii, False, "", arhivaXml)

                Arhivare.arhiveaza(numeFisierManifestZipInstalatii, datasetCompresieInstalatii, False, "", arhivaXml)

                UrcaPeFTP(numeFisierManifestZipConstructii)
                UrcaPeFTP(numeFisierManifestZipInstalatii)
                End If

                ' Runs whether or not the export succeeded.
                bgw.ReportProgress(Math.Floor(100))

                If succes = True Then
                    MessageBox.Show("Operatiunea de export a OFERTELOR s-a incheiat cu succes !" _
                        , "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Try

            ' The inner Catch shows the error and does not rethrow it, so after a failed category
            ' the transaction is rolled back here instead of committed. Only failures opening the
            ' connection, in the archive or upload step, or in the commit itself reach the outer Catch.
            If succes Then
                tran.Commit()
            Else
                tran.Rollback()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Wrapped because tran is Nothing if cnn.Open failed, or may already be finished; any
            ' error from the rollback itself is ignored.
            Try
                tran.Rollback()
            Catch
            End Try
        Finally
            ' Closes the connection on every path, whether the export succeeded or failed.
            cnn.Close()
        End Try
    End Sub

    Private Sub GenereazaInformatiiMysqlDetaliiPachet(ByVal datasetul As DataSet, ByVal tipPachetOferta As GarneTo.Utilitare.enum_tipCategorieOferteSauNorme, ByVal seriaPachetului As String)
    End Sub

    ''' <summary>
    ''' Splits the path into base name and extension with FileInfo; for example, OFC_x.isofc gives
    ''' the name OFC_x and the extension .isofc, which go to clsFtpIntern with the full path.
    ''' </summary>
    Private Sub UrcaPeFTP(ByVal numeFisierManifestZip As String)
        Dim fisier As New FileInfo(numeFisierManifestZip)
        Dim client As New clsFtpIntern(numeFisierManifestZip, fisier.Name.Replace(fisier.Extension, ""), fisier.Extension)
    End Sub

    ''' <summary>
    ''' Turns a fraction into a whole percent through Optim.getIntegerValue; for example, 0.42 gives
    ''' 42, and a score of zero or less gives 0.
    ''' </summary>
    Private Function getProcent(ByVal scor As Single) As Integer
        getProcent = 0

        If scor <= 0 Then
            'exceptie
        Else
            getProcent = Optim.getIntegerValue(scor * 100)
        End If
    End Function

    ''' <summary>
    ''' Runs on the UI thread for every ReportProgress call; the values used stay within 0 to 100.
    ''' </summary>
    Private Sub bgw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        Me.prgExport.Visible = True
        Me.lblProcent.Text = e.ProgressPercentage.ToString() + "%"
        prgExport.Maximum = 100
        prgExport.Enabled = True
        prgExport.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Disposes the form once the worker finishes, whether the export succeeded or failed.
    ''' </summary>
    Private Sub bgw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        Dispose()
    End Sub

    ''' <summary>
    ''' The chosen file name goes into txtCale, and bgw_DoWork later treats that text as a folder.
    ''' </summary>
    Private Sub btnCauta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCauta.Click
        Me.dialogSalvare = New SaveFileDialog

        If Me.dialogSalvare.ShowDialog = DialogResult.OK Then
            Me.txtCale.Text = Me.dialogSalvare.FileName.ToString
        End If
    End Sub

    ''' <summary>
    ''' Wired to MouseClick, so each click in the box clears the typed name.
    ''' </summary>
    Private Sub txtDenumirePachet_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDenumirePachet.MouseClick
        Me.txtDenumirePachet.Text = ""
    End Sub

    Private Sub btnObservatii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservatii.Click
        Dim frm As frmObservatiiIntern
        frm = New frmObservatiiIntern

        ' Remarks change only when the dialog returns OK; cancelling keeps the previous ones.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            observatiile = frm.Obs
        End If
    End Sub
End Class
