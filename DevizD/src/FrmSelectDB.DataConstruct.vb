' This partial of FrmSelectDB sets up the database selection form and keeps a record of
' transferred data packages. The record lives as one encrypted XML row in the DataConstruct table.
' fillDataConstruct decrypts that row into dsDataConstruct1. addPachetTransferat adds a package to
' it, and salveazaDataConstruct re-encrypts it and writes it back inside the caller's transaction.
' fillCertificat loads dsCertificat1 from an encrypted certificate file, and afiseazaPacheteLipsa
' compares the two datasets, so both loads must run before it.
Option Compare Text
Option Explicit On
Imports System.IO
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale
Imports GarneTo.FormatareControale.clsFormatareCelulaGrid
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports GarneTo.Utilitare
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

    Public Shared denumTabelResursaTMP As String = "ResursaTMP"
    ''' <summary>
    ''' Both template names are computed once, when the class is first used, from Now.ToString() in
    ''' the current culture format, with spaces, slashes, colons and the "AM" marker stripped out.
    ''' </summary>
    Public Shared DenumireTemplateFull_now As String = "ISDP_Full_" & Now.ToString().Replace(" ", "").Replace("/", "").Replace(":", "").Replace("AM", "")
    Public Shared DenumireTemplateGratuit_now As String = "ISDP_Gratuit_" & Now.ToString().Replace(" ", "").Replace("/", "").Replace(":", "").Replace("AM", "")


    ''' <summary>
    ''' Returns True when the application was opened with the "-administrare" parameter. Otherwise
    ''' it returns True only if the current user is not restricted from database administration. A
    ''' NullReferenceException during the check yields False.
    ''' </summary>
    Private Shared ReadOnly Property ArePermisiuniAdministrator() As Boolean
        Get

            Try
                If (frmWinDoc.getParametriiDeschidereAplicatie() = "-administrare") Then
                    Return True
                Else
                    Return Not (Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AdministrareBazeDeDate))
                End If
            Catch ex As NullReferenceException
                Return False

            End Try

        End Get
    End Property
    ''' <summary>
    ''' These three fixed strings name a marker table, its column and the value expected in it.
    ''' </summary>
    Public Shared ReadOnly Property DenumireTabelIdentificatorUnic() As String
        Get
            Return "ISUQID_NOSELXXXDATA"
        End Get
    End Property
    Public Shared ReadOnly Property DenumireCampIdentificatorUnic() As String
        Get
            Return "ISUQCTRLDXK"
        End Get
    End Property
    Public Shared ReadOnly Property ValoareCampIdentificatorUnic() As String
        Get
            Return "ISUQCTRLDXKVALUE0CHK"
        End Get
    End Property

    Dim _locatieGarneToDate As String = String.Empty

    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetariFormatare.FormateazaDataGridViewExport(dgvDB)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaToolStrip(Me.ToolStrip1)
        SetariFormatare.FormateazaToolStrip(Me.ToolStrip2)
        SetariFormatare.FormateazaDataGridViewExport(dgvImportWinDoc)
        ' CR+LF splits each toolbar caption onto two lines so the buttons stay narrow.
        btnSQLServer.Text = "SQL" & (Chr(13) + Chr(10)) & "Server"
        tsbtnUtilizatoriSQL.Text = "Utilizatori" & (Chr(13) + Chr(10)) & "SQL"
        tsbtnOprireServer.Text = "Oprire" & (Chr(13) + Chr(10)) & "server"
        tsbtnSalvare.Text = "Punct" & (Chr(13) + Chr(10)) & "restaurare"
        tsbDezatasare.Text = "Salvare" & (Chr(13) + Chr(10)) & "ca"
        tsbAsistenta.Text = "Asistenta" & (Chr(13) + Chr(10)) & "tehnica"
        tsbtnConfigurareSalvareAutomataSQLServer.Text = "Salvare" & (Chr(13) + Chr(10)) & "Automata"
        tsbtnConfigurareSalvareAutomataServiciu.Text = "Salvare" & (Chr(13) + Chr(10)) & "Automata"
        tsbEroriBackupAutomat.Text = "Log Err" & (Chr(13) + Chr(10)) & "Salvare"
        tsbCompactare.Text = "Compactare" & (Chr(13) + Chr(10)) & "Reparare"
        ToolStrip1.Visible = False

        lblVersiuneActualaDB.Text = "Versiune actuala" & (Chr(13) + Chr(10)) & clsConstante.getVariantaComerciala(clsConstante.VersiuneDB(), False)
        Dim InstClsFormatareCelula = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance()
        ' IIf evaluates both branches, so getID_HASP runs even when the key is invalid. The label
        ' shows the USB licence serial for a valid key and the bracketed key status otherwise.
        lblLicentaUSB.Text = IIf(InstClsFormatareCelula.getStatutCheieHASP(False) = StatutCheieHARD.CheieExistentaSiValida, "Serie licenta USB: " & InstClsFormatareCelula.getID_HASP(Type.GetType("System.Int64")).ToString(), "[ " + InstClsFormatareCelula.getStatutCheieHASP(False).ToString() + " ]").ToString()
        ' The organization is appended only when the registry value is neither the library's
        ' no-value marker nor blank.
        If (clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString().Trim() <> clsFormatareCheckBox.noValueString AndAlso clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString().Trim() <> "") Then
            lblLicentaUSB.Text &= Chr(13) & Chr(10) & "Organizatia: [ " & clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString() & " ]"
        End If

    End Sub
    ''' <summary>
    ''' Resets the import progress grid to six stage rows, each starting at "0%".
    ''' </summary>
    Private Sub InitializareGridImportwinDoc()
        dgvImportWinDoc.Rows.Clear()
        dgvImportWinDoc.Rows.Add(New String() {"Pregatire Import", "0%"})
        dgvImportWinDoc.Rows.Add(New String() {"Conversie Resurse, Indicatoare, Preturi, Echipamente, Clasificari, Indici, etc", "0%"})
        dgvImportWinDoc.Rows.Add(New String() {"Conversie Investitii, Obiecte, Devize, Articole si Resurse utilizate in devize, Echipamente atasate, etc", "0%"})
        dgvImportWinDoc.Rows.Add(New String() {"Incarcare Resurse pe server Microsoft SQLServer", "0%"})
        dgvImportWinDoc.Rows.Add(New String() {"Incarcare Investitii pe server Microsoft SQLServer", "0%"})
        dgvImportWinDoc.Rows.Add(New String() {"Creare proceduri specifice Baza date Garneto", "0%"})
    End Sub

    ''' <summary>
    ''' Reuses the transaction's connection when one is given, otherwise builds a new one. Fill
    ''' opens and closes a closed connection by itself.
    ''' </summary>
    Private Function fillDataConstruct(ByVal serverConnnectionString As String, Optional ByVal tran As SqlTransaction = Nothing) As Boolean

        Dim cnn As SqlConnection = If(tran Is Nothing, New SqlConnection(serverConnnectionString), tran.Connection)
        ' Cleared first so a reload replaces the previous package list instead of merging into it.
        dsDataConstruct1.Clear()
        Dim SelectCommand As String = "SELECT * FROM DataConstruct"
        Dim dataAdapter_DataConstruct As New SqlDataAdapter(SelectCommand, cnn)
        ' A command on a connection with a pending transaction must be enlisted in it, or
        ' execution fails.
        dataAdapter_DataConstruct.SelectCommand.Transaction = tran
        Dim dataTable_DataConstruct As New DataTable()
        ' At connection a failed query leaves the table empty and counts as an empty package list
        ' (a database not yet upgraded has no DataConstruct table). Inside a transaction, where the
        ' list is about to be saved over, it is reported and the load returns False.
        Try
            dataAdapter_DataConstruct.Fill(dataTable_DataConstruct)
        Catch ex As Exception
            If tran IsNot Nothing Then
                MessageBox.Show("Eroare incarcare DataConstruct!" & ex.ToString())
                Return False
            End If
        End Try
        Dim InstClsFormatareCelula = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance()
        Dim ClsCriptareDC As New GarneTo.FormatareControale.clsArhiveP
        Dim serieDC As Integer = 0
        Dim i As Integer = 0
        Dim passCriptDC As String
        ' Only the first row is decoded, because the loop returns after reading it. With no rows
        ' the function falls through and returns True with an empty dataset.
        For Each row As DataRow In dataTable_DataConstruct.Rows
            Try
                passCriptDC = ClsCriptareDC.passCriptareDC
                ' An "err" key returns False without a message.
                If passCriptDC = "err" Then
                    Return False
                End If
                Dim DeCriptat As String = InstClsFormatareCelula.decriptareInf(row.Item("Denumire").ToString(), passCriptDC)
                Dim lectorStringDC As StringReader = New StringReader(DeCriptat)
                ' InferTypedSchema reads the XML, which carries its own schema, into the typed
                ' tables such as PacheteImportare.
                dsDataConstruct1.ReadXml(lectorStringDC, XmlReadMode.InferTypedSchema)
                Return True

            Catch Exp As Exception
                MessageBox.Show("Eroare incarcare DataConstruct!" & Exp.ToString())
                Return False
            End Try
        Next
        Return True

    End Function
    ''' <summary>
    ''' Loads the certificate dataset from the Certificate folder under the startup path. When
    ''' neither file exists, it leaves dsCertificat1 empty and still returns True.
    ''' </summary>
    Private Function fillCertificat() As Boolean
        Dim InstClsFormatareCelula = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance()
        Dim ClsCriptareC As New GarneTo.FormatareControale.clsArhiveP
        Dim ClsArhivaP As New clsArhiva
        Dim SerieLicentaUSB As String = InstClsFormatareCelula.getID_HASP(Type.GetType("System.Int64")).ToString
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Certificate\" & "Certificat" & SerieLicentaUSB & ".dc") Or
            My.Computer.FileSystem.FileExists(Application.StartupPath & "\Certificate\CertificatDemoma.dc") Then
            Try
                Dim serieLicentaDecriptare As String = "Demoma"
                Dim passwordDecriptare As String = "<certificate-password>"
                ' The Demoma file wins when present and uses the fixed password. Otherwise the USB
                ' serial serves as both the file-name suffix and the password.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Certificate\" & "Certificat" & serieLicentaDecriptare & ".dc") Then
                Else
                    serieLicentaDecriptare = SerieLicentaUSB
                    passwordDecriptare = SerieLicentaUSB
                End If
                dsCertificat1.Clear()
                ' The dataset instance is replaced by the one returned, so the Clear above only
                ' affects the old instance.
                dsCertificat1 = ClsArhivaP.ReturnDatasetContinutXML(Application.StartupPath & "\Certificate\" & "Certificat" & serieLicentaDecriptare & ".dc", ClsCriptareC.arhivaCertificatDC(passwordDecriptare))
            Catch Exp As Exception
                MessageBox.Show("Incarcare certificat esuat: " & Exp.ToString())
                Return False
            End Try
        Else
            dsCertificat1.Clear()
        End If

        Return True

    End Function
    ''' <summary>
    ''' Builds a text of "ind" packages that have no active certificate series at or above their
    ''' version, then shows it in a dialog. The dialog appears even when that text is empty.
    ''' </summary>
    Private Sub afiseazaPacheteLipsa()
        Dim PacheteLipsa As String = ""
        For Each dr As DataRow In dsDataConstruct1.PacheteImportare.Rows
            Dim serieDataC As String = dr.Item("SeriePachetDC").ToString()
            ' IndexOf(...) = 0 means the series starts with "ind", in any letter case.
            If serieDataC.ToLower().IndexOf("ind") = 0 Then

                ' The prefix is the series up to its last underscore, and it becomes a LIKE
                ' pattern. For example, a package "IND_A_2" at Versiune 5 matches only rows where
                ' SerieLicenta starts with "IND_A", Activ is True and Versiune is 5 or more.
                Dim dataRowIndicatori As DataRow() = dsCertificat1.Serii.Select("SerieLicenta LIKE '" & serieDataC.Substring(0, serieDataC.LastIndexOf("_")) & "%' AND Activ=True AND Versiune>=" & dr.Item("Versiune").ToString())

                If dataRowIndicatori.Length = 0 Then
                    PacheteLipsa &= "Pachetul cu norme: " & serieDataC & " - " & dr.Item("Denumire").ToString() & " - versiunea: " & dr.Item("Versiune").ToString() & Chr(13) & Chr(10) &
                                    "transferat de: " & dr.Item("Utilizator").ToString() & " cu Licenta USB: " & dr.Item("codLicentaUSB").ToString() & " la data: " & dr.Item("DataTransfer").ToString() & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                End If

            ElseIf serieDataC.ToLower().IndexOf("div") = 0 Then

            End If
        Next
        Dim afisMsgErr As New msgErr(PacheteLipsa, "Baza de date a fost actualizata de Data Construct cu urmatoarele pachete:")
        afisMsgErr.ShowDialog()
    End Sub

    ''' <summary>
    ''' Serializes dsDataConstruct1 with its schema and encrypts the text. It then replaces the
    ''' whole table with a single row, using the caller's connection and transaction. The caller
    ''' decides whether to commit or roll back, so a failure after the DELETE leaves the delete
    ''' uncommitted.
    ''' </summary>
    Private Function salveazaDataConstruct(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Boolean
        Dim InstClsFormatareCelula = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance()
        Dim ClsCriptareC As New GarneTo.FormatareControale.clsArhiveP
        Dim writerCriptareInstalari As New StringWriter()
        dsDataConstruct1.WriteXml(writerCriptareInstalari, XmlWriteMode.WriteSchema)
        Dim CriptareInstalari As String = writerCriptareInstalari.ToString()
        Dim passCriptDC As String

        Try
            passCriptDC = ClsCriptareC.passCriptareDC

            ' An "err" key cancels the save before anything is deleted.
            If passCriptDC = "err" Then
                MessageBox.Show("Transfer Data Construct anulat ")
                Return False
            End If

            Dim criptatInstalari As String = InstClsFormatareCelula.criptareInf(CriptareInstalari, passCriptDC)

            Dim comCmd As String = "DELETE FROM DataConstruct "
            utilDB.executeNonQuery(comCmd, cnn, tran)
            comCmd = "INSERT INTO DataConstruct (Denumire) VALUES (@Denumire)"
            Using cmdInsert As New SqlCommand(comCmd, cnn, tran)
                cmdInsert.Parameters.AddWithValue("@Denumire", criptatInstalari)
                cmdInsert.ExecuteNonQuery()
            End Using

        Catch Exp As Exception
            MessageBox.Show("Transfer Data Construct esuat - inregistrare: " & Exp.ToString())
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Reloads the stored list inside the same transaction, so the addition works on the current
    ''' database contents. It adds the package only when its series is absent, so a duplicate series
    ''' keeps the existing row unchanged. It then saves the list again, even when no row was added.
    ''' </summary>
    Public Function addPachetTransferat(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal seriePachetDC As String, ByVal codMaxPachet As Long,
                                        ByVal DenumirePachet As String, ByVal SerieLicentaUSB As String, DataTransfer As DateTime,
                                        ByVal utilizator As String, ByVal versiune As Long) As Boolean
        Dim ClsCriptareC As New GarneTo.FormatareControale.clsArhiveP
        Dim ClsArhivaP As New clsArhiva
        ' A failed load stops here, before the save can overwrite the table with an incomplete
        ' list.
        If fillDataConstruct(cnn.ConnectionString, tran) = False Then
            Return False
        End If

        If dsDataConstruct1.PacheteImportare.Select("SeriePachetDC='" & seriePachetDC & "'").Length = 0 Then
            Dim dr As DataRow
            dr = dsDataConstruct1.PacheteImportare.NewRow()
            dr.Item("SeriePachetDC") = seriePachetDC
            dr.Item("codMaxPachet") = codMaxPachet
            dr.Item("Denumire") = DenumirePachet
            dr.Item("Versiune") = versiune
            dr.Item("codLicentaUSB") = SerieLicentaUSB
            dr.Item("DataTransfer") = DataTransfer
            dr.Item("Utilizator") = utilizator
            dsDataConstruct1.PacheteImportare.Rows.Add(dr)
        End If
        If salveazaDataConstruct(cnn, tran) = False Then
            Return False
        End If


        Return True
    End Function

End Class
