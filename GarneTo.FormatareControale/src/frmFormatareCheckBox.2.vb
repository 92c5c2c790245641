' Builds and shows the licence grid for the module package. The constructor joins the command-line
' arguments into _parametrii. fillLicente rebuilds _dtLicente: for package code 12 it copies each
' module's expiry date and active flag from the clsFormatareCelulaGrid singleton into AppDisp. It
' then reads registry versions and install information and adds one row per module code 11 to 17
' through addLicenta. The table is wrapped in the sorted view _dwLicente, and
' initializareGridLicente rebuilds and binds the grid columns. fillIconiteGridLicente runs last,
' because it sets icons on grid rows that exist only after binding.
#Region "Imports"

Imports Microsoft.Win32
Imports System.Xml
Imports System.Net.Sockets
Imports System.Management
Imports System.Security.Cryptography
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.Drawing.Font
Imports System.Collections.Hashtable
Imports MySql.Data.MySqlClient
Imports System.Security
Imports GarneTo.FormatareControale.System_Main
Imports GarneTo.System_Main.HASP
#End Region

Partial Public Class frmFormatareCheckBox
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Declaratii. Constante. Functii regiatry, xml folder virtual, etc"
    ''' <summary>
    ''' Creates the designer controls first, then joins every command-line argument after index 0
    ''' with spaces. For example, args {"app.exe","/a","x"} build "/a x " and trimming gives "/a x".
    ''' With no extra arguments the loop body never runs, and _parametrii keeps its initial empty
    ''' value.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Luam parametrii din linia de comanda
        Dim args() As String = Environment.GetCommandLineArgs()
        Dim argument As String
        ' Index 0 is skipped because Environment.GetCommandLineArgs puts the program's own path
        ' first.
        For iLocal As Integer = 1 To args.Length - 1
            argument = args(iLocal)
            _parametrii = _parametrii + argument + " "
        Next iLocal
        ' Trim removes the space that was appended after the last argument.
        _parametrii = _parametrii.Trim()
    End Sub
#Region " registry"
    ''' <summary>
    ''' Visual Basic strings have no escape sequences, so each "\\" stays two backslash characters
    ''' in these key paths.
    ''' </summary>
    Public sRegVersiuneDD As String = "Software\\GarneTo\\ISDP\\Uninstall"
    Public sDenRadacinaRegDD As String = "Software\\GarneTo\\ISDP\\Uninstall"
    Public sRegVersiuneISCM As String = "Software\\GarneTo\\ISCM_3.9\\Uninstall"
    Public sDenRadacinaRegISCM As String = "Software\\GarneTo\\ISCM_3.9\\Uninstall"
    Public sRegVersiuneCM As String = "Software\\GarneTo\\CM\\Uninstall"
    Public sDenRadacinaRegCM As String = "Software\\GarneTo\\CM\\Uninstall"
    Public sDenRadacinaGarneto As String = "Software\\GarneTo"
    Public sNumeRegistruIni As String = "ConfigCM"

#End Region


    Private _dsFisierCheieLocala As dsCheieHasp = New dsCheieHasp
    Private _dsFisierCheieActivare As dsCheieHasp = New dsCheieHasp


    Private invalidUser As Integer = 0
    Dim cheieActivare As String = ""


    Dim cnnMySQL As New MySqlConnection
    Dim myCommand As New MySqlCommand

    Dim myAdapter As New MySqlDataAdapter

#Region "UNDO semnul"
    ''' <summary>
    ''' Stiva de undo-uri
    ''' </summary>
    ''' <remarks></remarks>
    Dim undo As New ArrayList

    ''' <summary>
    ''' Daca true, salveaza pagina curenta cu date in stiva de undo-uri
    ''' </summary>
    ''' <remarks></remarks>
    Dim UndoPag As Boolean = False
#End Region

#Region "Data Incompleta"
#End Region

#End Region

#Region "Proprietati"

    Private controlActiv As String = ""

    Private _dateIncomplete As Boolean = False

    Private _creareCont As Boolean = False

    Private _nrMinAsteptate As Integer = 0

    Private _nrCrtSolicitat As Integer = 0


#Region "Proprietati pentru trecere parametri serializati la alta forma"
#End Region

#End Region

#Region "dosar client ISDP_prg_altii"

#End Region

#Region "Form Load si Form Close"




#End Region

#Region "Exit Aplication"
    Private emailInitial As String = ""
    Private userInitial As String = ""
    Private passInitial As String = ""
    ''' <summary>
    ''' Daca true, se termina executia aplicatiei FormatareControale.exe
    ''' </summary>
    ''' <remarks></remarks>
    Private _exitApp As Boolean = False

#End Region

#Region "CheckBox"
#End Region


#Region "top Comenzi"

#End Region


#Region "Status licente"
    ''' <summary>
    ''' Filled only by the constructor, from the command line.
    ''' </summary>
    Private _parametrii As String = ""
#End Region

    ''' <summary>
    ''' Starts as an empty named table so it is never Nothing, and fillLicente replaces it with a
    ''' new instance on every call.
    ''' </summary>
    Private _dtLicente As DataTable = New DataTable("Licente")
    ''' <summary>
    ''' View over _dtLicente that becomes the grid's DataSource; fillLicente recreates it together
    ''' with the table.
    ''' </summary>
    Private _dwLicente As DataView = New DataView

    Private _dwActivareDezactivare As DataView = New DataView

    Private _dtProduseSoftware As DataTable = New DataTable("ProduseSoftware")
    Private _dtLicenteSoftwarePerFirma As DataTable = New DataTable("LicenteSoftware")

    Private _dtDomenii As DataTable = New DataTable("Domenii")
    Private _dwDomenii As DataView = New DataView

    Private _dtPrograme As DataTable = New DataTable("Programe")
    Private _dwPrograme As DataView = New DataView

    Private _pozCalculatorRenuntare As Integer = 0

#Region "Activare Licente Online"
    Private _caleActivareOnline As String = "https://crm.vendor.example/Account/Activare"
    Private _caleInregistrareOnline As String = "https://crm.vendor.example/Account/Register?"
    Private _esuatAnteriorIncarcareSiteCodActivare As Boolean = False
    Private _esuatAnteriorIncarcareSiteInreg As Boolean = False
#End Region

#Region "Comanda Produse SysOnline3.0"
#End Region

#Region "Start/Stop Servicii SysOnline3.0"
#End Region

    ''' <summary>
    ''' These styles are form fields, so every call to initializareGridLicente reconfigures the same
    ''' objects. Styles 1 to 6 belong to the six data columns in order, and style 16 belongs to the
    ''' activation checkbox column.
    ''' </summary>
    Private DataGridViewCellStyle1 As New DataGridViewCellStyle
    Private DataGridViewCellStyle2 As New DataGridViewCellStyle
    Private DataGridViewCellStyle3 As New DataGridViewCellStyle
    Private DataGridViewCellStyle4 As New DataGridViewCellStyle
    Private DataGridViewCellStyle5 As New DataGridViewCellStyle
    Private DataGridViewCellStyle6 As New DataGridViewCellStyle
    Private DataGridViewCellStyle16 As New DataGridViewCellStyle


    ''' <summary>
    ''' Rebuilds the licence table from scratch, binds it to the grid and sets icons.
    ''' afisareColActivare decides whether the activation checkbox column is added to the grid, and
    ''' whether disableCheckBoxActivareDezactivare runs at the end.
    ''' </summary>
    Private Sub fillLicente(ByVal afisareColActivare As Boolean)

        ' A new table on each call keeps rows from an earlier fill from accumulating; the schema
        ' is added again every time.
        _dtLicente = New DataTable("Licente")
        _dtLicente.Columns.Add("Cod", Type.GetType("System.Int32"))
        _dtLicente.Columns.Add("Denumire", Type.GetType("System.String"))
        _dtLicente.Columns.Add("Stare", Type.GetType("System.String"))
        _dtLicente.Columns.Add("Versiune", Type.GetType("System.String"))
        _dtLicente.Columns.Add("Activat", Type.GetType("System.String"))
        _dtLicente.Columns.Add("ExpiraLa", Type.GetType("System.String"))
        _dtLicente.Columns.Add("ActivezDezactivez", Type.GetType("System.Boolean"))

        Dim instance As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance

        ' AppDisp expiry dates and active flags are refreshed only when a current user index
        ' exists (greater than -1). Otherwise they keep whatever values they held before.
        If instance.GetUserCurent > -1 Then

            ' Only package code 12 is handled. For any other code AppDisp is not touched here, and
            ' the table is later bound with its columns but no rows.
            Select Case AppDisp._CodPachet
                Case 12
                    ' Module codes 11 to 17 are each paired with their own expiry date and active
                    ' flag; the date is read through getDataExpirare with the "date" argument.
                    AppDisp.Data_Expirare_Antemasuratoare = Me.getDataExpirare(11, "date")
                    AppDisp.Antemasuratoare_Activ = instance.Antemasuratoare_Activ(instance.GetUserCurent)

                    AppDisp.Data_Expirare_Estimator = Me.getDataExpirare(12, "date")
                    AppDisp.Estimator_Activ = instance.Estimator_Activ(instance.GetUserCurent)

                    AppDisp.Data_Expirare_Decontare = Me.getDataExpirare(13, "date")
                    AppDisp.Decontare_Activ = instance.Decontare_Activ(instance.GetUserCurent)

                    AppDisp.Data_Expirare_Ofertare = Me.getDataExpirare(14, "date")
                    AppDisp.Ofertare_Activ = instance.Ofertare_Activ(instance.GetUserCurent)

                    AppDisp.Data_Expirare_Project_Manager = Me.getDataExpirare(15, "date")
                    AppDisp.Project_Manager_Activ = instance.ProjectManager_Activ(instance.GetUserCurent)

                    AppDisp.Data_Expirare_Comparativ = Me.getDataExpirare(16, "date")
                    AppDisp.Comparativ_Activ = instance.Comparativ_Activ(instance.GetUserCurent)

                    AppDisp.Data_Expirare_Mentenanta = Me.getDataExpirare(17, "date")
                    AppDisp.Mentenanta_Activ = instance.Mentenanta_Activ(instance.GetUserCurent)
            End Select
        End If

        Select Case AppDisp._CodPachet
            Case 12
                ' Versions are read from the registry once per module code before any row is
                ' built.
                Dim versiune11 As Object = GetVersiuneReg(11, True)
                Dim versiune12 As Object = GetVersiuneReg(12, True)
                Dim versiune13 As Object = GetVersiuneReg(13, True)
                Dim versiune14 As Object = GetVersiuneReg(14, True)
                Dim versiune15 As Object = GetVersiuneReg(15, True)
                Dim versiune16 As Object = GetVersiuneReg(16, True)
                Dim versiune17 As Object = GetVersiuneReg(17, True)


                ' Install information is read once and shared by all seven rows. addLicenta checks
                ' each module code against info.Instalari.
                Dim info As InformatiiUninstall = AducInformatiiUninstalExistente()
                ' Each row is created from the table so it carries the schema, filled by
                ' addLicenta, then appended. The licence type passed is the current user's, so
                ' every row gets the same type.
                Dim row As DataRow = _dtLicente.NewRow
                addLicenta(row, 11, AppDisp.aplicatie(11).NumeAplicatie, versiune11, info, instance.TipLicenta(instance.GetUserCurent), AppDisp.Data_Expirare_Antemasuratoare)
                _dtLicente.Rows.Add(row)

                row = _dtLicente.NewRow
                addLicenta(row, 12, AppDisp.aplicatie(12).NumeAplicatie, versiune12, info, instance.TipLicenta(instance.GetUserCurent), AppDisp.Data_Expirare_Estimator)
                _dtLicente.Rows.Add(row)

                row = _dtLicente.NewRow
                addLicenta(row, 13, AppDisp.aplicatie(13).NumeAplicatie, versiune13, info, instance.TipLicenta(instance.GetUserCurent), AppDisp.Data_Expirare_Decontare)
                _dtLicente.Rows.Add(row)

                row = _dtLicente.NewRow
                addLicenta(row, 14, AppDisp.aplicatie(14).NumeAplicatie, versiune14, info, instance.TipLicenta(instance.GetUserCurent), AppDisp.Data_Expirare_Ofertare)
                _dtLicente.Rows.Add(row)

                row = _dtLicente.NewRow
                addLicenta(row, 15, AppDisp.aplicatie(15).NumeAplicatie, versiune15, info, instance.TipLicenta(instance.GetUserCurent), AppDisp.Data_Expirare_Project_Manager)
                _dtLicente.Rows.Add(row)

                row = _dtLicente.NewRow
                addLicenta(row, 16, AppDisp.aplicatie(16).NumeAplicatie, versiune16, info, instance.TipLicenta(instance.GetUserCurent), AppDisp.Data_Expirare_Comparativ)
                _dtLicente.Rows.Add(row)

                row = _dtLicente.NewRow
                addLicenta(row, 17, AppDisp.aplicatie(17).NumeAplicatie, versiune17, info, instance.TipLicenta(instance.GetUserCurent), AppDisp.Data_Expirare_Mentenanta)
                _dtLicente.Rows.Add(row)

        End Select

        ' Sorting the view on Cod lists rows in ascending module code whatever their insertion
        ' order.
        _dwLicente = New DataView
        _dwLicente.Table = _dtLicente
        _dwLicente.Sort = "Cod"
        ' Columns must be bound before icons are set, because fillIconiteGridLicente walks the
        ' grid rows that binding creates.
        initializareGridLicente(afisareColActivare)
        fillIconiteGridLicente()



        ' Disabling runs only when the activation column was actually added to the grid.
        If afisareColActivare = True Then
            disableCheckBoxActivareDezactivare()
        End If
    End Sub

    ''' <summary>
    ''' Fills every column of one licence row. Stare is set first, because Activat, ExpiraLa and
    ''' ActivezDezactivez are all derived from it.
    ''' </summary>
    Private Sub addLicenta(ByRef row As DataRow, ByVal cod As Integer, ByVal denumire As String, ByVal versiune As Object, ByVal info As InformatiiUninstall, ByVal tipLicenta As clsDrepturiAplicatie.tipuriLicenta, ByVal dataExpirare As Date)
        row.Item("Cod") = cod
        row.Item("Denumire") = denumire

        ' A version of "0" is shown as "   -", and any other value is stored as it is. A Nothing
        ' version makes the first test true, so OrElse never applies CStr to it.
        If IsNothing(versiune) = True OrElse CStr(versiune) <> "0" Then
            row.Item("Versiune") = versiune
        Else
            row.Item("Versiune") = "   -"
        End If

        ' Stare is written only for package code 12, as "Instalat" when info.Instalari contains
        ' this module code.
        Select Case AppDisp._CodPachet
            Case 12
                If info.Instalari.Contains(cod) = True Then
                    row.Item("Stare") = "Instalat"
                Else
                    row.Item("Stare") = "Neinstalat"
                End If
        End Select


        ' "Read Only" is the fallback when tipLicenta matches none of the cases. Select Case takes
        ' the first match, so Case 0 catches a zero value only if no named case above already
        ' equals it.
        Dim tipActivare As String = "Read Only"

        Select Case tipLicenta
            Case clsDrepturiAplicatie.tipuriLicenta.doarcitire : tipActivare = "Read Only"
            Case clsDrepturiAplicatie.tipuriLicenta.full : tipActivare = "Full"
            Case clsDrepturiAplicatie.tipuriLicenta.student : tipActivare = "Student"
            Case clsDrepturiAplicatie.tipuriLicenta.trial : tipActivare = "Gratuit"
            Case 0 : tipActivare = "Gratuit"
        End Select
        ' A module that is not installed shows "-" in place of its licence type.
        row.Item("Activat") = IIf(row.Item("Stare") = "Neinstalat", "-", tipActivare)


        ' A date 50 or more years in the past counts as "no expiry" and shows "-", and so does a
        ' module that is not installed. Otherwise the date is shown as two-digit day and month,
        ' then the four-digit year, separated by dots.
        If dataExpirare <= Today.AddYears(-50) OrElse row.Item("Stare") = "Neinstalat" Then
            row.Item("ExpiraLa") = "-"
        Else
            row.Item("ExpiraLa") = Format(dataExpirare, "dd.MM.yyyy")
        End If

        ' Presets the checkbox for each row. Activation mode ticks every installed module, and
        ' deactivation mode ticks only installed modules with a Full licence. In any other mode
        ' the cell is left unset.
        If Me._tipCheieActivare = TipCheieActivare.ActivareLicente Then
            If row.Item("Stare") = "Instalat" Then
                row.Item("ActivezDezactivez") = True
            Else
                row.Item("ActivezDezactivez") = False
            End If
        ElseIf Me._tipCheieActivare = TipCheieActivare.DezactivareLicente Then
            If row.Item("Stare") = "Instalat" AndAlso row.Item("Activat") = "Full" Then
                row.Item("ActivezDezactivez") = True
            Else
                row.Item("ActivezDezactivez") = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates new column objects on every call and links each one to a table column through
    ''' DataPropertyName. The icon column has no data property, so its images are set by
    ''' fillIconiteGridLicente.
    ''' </summary>
    Private Sub initializareGridLicente(ByVal afisareColActivare As Boolean)

        colIconita = New DataGridViewImageColumn
        colDenumire = New DataGridViewTextBoxColumn
        colStare = New DataGridViewTextBoxColumn
        colVersiune = New DataGridViewTextBoxColumn
        colActivat = New DataGridViewTextBoxColumn
        colExpiraLa = New DataGridViewTextBoxColumn
        colActActivezDezactivez = New DataGridViewCheckBoxColumn


        ' 
        ' colIconita
        ' 
        colIconita.DataPropertyName = ""
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.Font = New Font("Verdana", 9.5!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        colIconita.DefaultCellStyle = DataGridViewCellStyle1
        colIconita.HeaderText = ""
        colIconita.Name = "colIconita"
        colIconita.ReadOnly = True
        colIconita.Width = 50
        ' 
        ' colDenumire
        ' 
        colDenumire.DataPropertyName = "Denumire"
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.Font = New Font("Verdana", 9.5!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        colDenumire.DefaultCellStyle = DataGridViewCellStyle2
        colDenumire.HeaderText = "Aplicatia"
        colDenumire.Name = "colDenumire"
        colDenumire.ReadOnly = True
        colDenumire.Width = 280
        ' 
        ' colStare
        ' 
        colStare.DataPropertyName = "Stare"
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle3.Font = New Font("Verdana", 9.5!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        colStare.DefaultCellStyle = DataGridViewCellStyle3
        colStare.HeaderText = "Stare"
        colStare.Name = "colStare"
        colStare.ReadOnly = True
        ' Stare is added to the grid but hidden; its values stay in the table and still drive the
        ' other columns.
        colStare.Visible = False
        colStare.Width = 70
        ' 
        ' colVersiune
        ' 
        colVersiune.DataPropertyName = "Versiune"
        DataGridViewCellStyle4.Alignment = DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.Font = New Font("Verdana", 9.5!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        colVersiune.DefaultCellStyle = DataGridViewCellStyle4
        colVersiune.HeaderText = "Versiune modul"
        colVersiune.Name = "colVersiune"
        colVersiune.ReadOnly = True
        colVersiune.Width = 145
        ' 
        ' colActivat
        ' 
        colActivat.DataPropertyName = "Activat"
        DataGridViewCellStyle5.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle5.Font = New Font("Verdana", 9.5!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        colActivat.DefaultCellStyle = DataGridViewCellStyle5
        colActivat.HeaderText = "Activat"
        colActivat.Name = "colActivat"
        colActivat.ReadOnly = True
        colActivat.Width = 90
        ' 
        ' colExpiraLa
        ' 
        colExpiraLa.DataPropertyName = "ExpiraLa"
        DataGridViewCellStyle6.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle6.Font = New Font("Verdana", 9.5!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        colExpiraLa.DefaultCellStyle = DataGridViewCellStyle6
        colExpiraLa.HeaderText = "Expira la"
        colExpiraLa.Name = "colExpiraLa"
        colExpiraLa.ReadOnly = True
        colExpiraLa.Width = 92
        '
        ' colActActivezDezactivez
        '
        colActActivezDezactivez.DataPropertyName = "ActivezDezactivez"
        DataGridViewCellStyle16.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle16.Font = New Font("Verdana", 9.5!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        colActActivezDezactivez.DefaultCellStyle = DataGridViewCellStyle16
        ' The header reads "Activez" or "Dezactivez" depending on the activation mode, and is
        ' empty in any other mode.
        colActActivezDezactivez.HeaderText = IIf(Me._tipCheieActivare = TipCheieActivare.ActivareLicente, "Activez", IIf(Me._tipCheieActivare = TipCheieActivare.DezactivareLicente, "Dezactivez", ""))
        colActActivezDezactivez.Name = "colActActivezDezactivez"
        colActActivezDezactivez.ReadOnly = True
        ' The checkbox column starts hidden and read-only, and nothing in this method changes
        ' either setting.
        colActActivezDezactivez.Visible = False
        colActActivezDezactivez.Width = 70


        Me.dgvLicente.DataSource = Nothing
        Me.dgvLicente.DataSource = _dwLicente
        Me.dgvLicente.Columns.Clear()
        Me.dgvLicente.AutoGenerateColumns = False
        ' Column order is fixed here. The checkbox column comes last and is added only when
        ' requested.
        If afisareColActivare = True Then
            Me.dgvLicente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colIconita, colDenumire, colStare, colVersiune, colActivat, colExpiraLa, colActActivezDezactivez})
        Else
            Me.dgvLicente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colIconita, colDenumire, colStare, colVersiune, colActivat, colExpiraLa})
        End If

    End Sub


    ''' <summary>
    ''' Sets each row's icon from imgISCM, using the row's module Cod directly as the image index.
    ''' The list must therefore hold an image at each code; for example, Cod 17 needs at least 18
    ''' images.
    ''' </summary>
    Private Sub fillIconiteGridLicente()
        For Each row As DataGridViewRow In Me.dgvLicente.Rows
            ' Reads Cod from the DataRow behind the grid row through DataRowView, so the right
            ' icon is chosen even though the view sorts the rows. The assignment is skipped when
            ' the cell already holds that same image object.
            If row.Cells(Me.colIconita.Name).Value IsNot Me.imgISCM.Images(CType(CType(row.DataBoundItem, DataRowView).Row.Item("Cod"), Int32)) Then
                row.Cells(Me.colIconita.Name).Value = Me.imgISCM.Images(CType(CType(row.DataBoundItem, DataRowView).Row.Item("Cod"), Int32))
            End If
        Next
    End Sub

End Class
