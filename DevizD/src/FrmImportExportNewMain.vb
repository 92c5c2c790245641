' Imports data packages from a chosen .isdc or .zip archive into the database, but only when a USB
' licence key is present and a matching certificate can be read. The constructor's mysetup call
' reads the key serial and derives the certificate path and password. Picking a file extracts the
' archive to a temp folder, fills lista, copies any .dc certificates and loads the certificate
' into datasetSq. Import then walks lista by extension, type by type. Each package is read into a
' typed DataSet and checked against verificaBazaCompatibila and VerificaSerie, then handed to an
' import class or queued in datasetComanda as refused.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.IO
Imports System.Data.Common
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale
Imports DevizD.frmComponenteVariabile
''' <summary>
''' Formular pentru import de fisierer XML
''' </summary>
''' <remarks>Fisierele reprezinta parti de devize: Capitole Subcapitole si echipe de oferte si manopera, sau chiar o
''' clasificare sau o Obiectiva
''' </remarks>
Partial Public Class frmImportExportNewMain
    ''' <summary>
    ''' Full paths of the files extracted from the chosen archive. AflaAllZipInreg appends to it,
    ''' btnCautaImport sorts it, and only mysetup clears it. Every import loop in btnImporta selects
    ''' its files from it by extension.
    ''' </summary>
    Public lista As New List(Of String)
    ''' <summary>
    ''' Full path of the archive picked in the open dialog.
    ''' </summary>
    Private fisier As String = ""
    ''' <summary>
    ''' Extraction folder recorded by AflaAllZipsInDir; btnCancel deletes its files and the folder
    ''' itself when the window is cancelled rather than closed.
    ''' </summary>
    Private sursaDirectorului As String = ""
    ''' <summary>
    ''' Path.GetTempPath ends with a separator, so plain concatenation works: with temp "C:\T\" and
    ''' archive "pack.isdc", the extraction folder becomes "C:\T\pack\".
    ''' </summary>
    Dim folderTemp As String = Path.GetTempPath
    ''' <summary>
    ''' Certificate contents loaded by IncarcaSeriiAcces; VerificaSerie queries its "Hasp" table for
    ''' the key serial and its "Serii" table for the package codes.
    ''' </summary>
    Dim datasetSq As DataSet
    ''' <summary>
    ''' Certificate file path, Certificate\Certificat&lt;serial&gt;.dc under the startup folder;
    ''' cleared whenever an in-memory extraction returns nothing.
    ''' </summary>
    Dim calesecurity As String = ""
    ''' <summary>
    ''' Key serial as text; stays empty when no key is detected, and VerificaSerie then refuses
    ''' everything.
    ''' </summary>
    Dim serieHasp As String = ""
    Dim haspPrezent As Boolean = False
    ''' <summary>
    ''' Highest package format this build accepts: a package's versiuneXmlCompatibila must not
    ''' exceed it, so a package marked 480 passes and one marked 500 is rejected.
    ''' </summary>
    Dim verificaBazaCompatibila As String = "493"
    ''' <summary>
    ''' Packages the certificate does not cover. Table "Oferte" holds one "name................code"
    ''' line per refused package and "HASP" holds the key serial once; frmComanda receives the whole
    ''' set.
    ''' </summary>
    Dim datasetComanda As New DataSet
    ''' <summary>
    ''' Set as soon as any package is refused; at the end of btnImporta it switches the import
    ''' button into the viewer for refused packages.
    ''' </summary>
    Dim existaObiecteInComanda As Boolean = False
    ''' <summary>
    ''' Archive password. mysetup sets it from the key serial so the certificate can be opened, and
    ''' every Importfisiere* method replaces it before reading a package, so the certificate must be
    ''' read first.
    ''' </summary>
    Dim pass As String = ""
    Dim nuAreLicentaLaUnelefisiere As Boolean = False
    ''' <summary>
    ''' Raised when an archive could not be extracted in memory, together with clearing calesecurity
    ''' and resetting the window.
    ''' </summary>
    Dim setCertificatNull As Boolean = False
    Dim dsOf As dsImportOferteDC
    ''' <summary>
    ''' InitializeComponent must run before mysetup, because mysetup sets the visibility and state
    ''' of the designer's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        datasetSq = New DataSet
        dsOf = New dsImportOferteDC
        ' mysetup may dispose the form when no key is present, so the caller can get back an
        ' already disposed window.
        mysetup()
    End Sub
    ''' <summary>
    ''' Resets the window to the file-selection state and empties lista and both datasets. The
    ''' ReturnDataset* readers also call it when a package cannot be extracted, so it can run in the
    ''' middle of an import.
    ''' </summary>
    Private Sub mysetup()
        ckbIndici.Visible = False
        ckbIndici.Checked = False
        ckbNorme.Checked = False
        ckbNorme.Visible = False
        panSelectareDataConstruct.Visible = True
        panStartImport.Visible = False
        panProgresImport.Visible = False
        ckbOferteConstructii.Visible = False
        ' Both offer checkboxes start hidden but ticked, so any offer package found in the archive
        ' is imported unless the user unticks it after btnCautaImport shows the box.
        ckbOferteConstructii.Checked = True
        ckbOferteInstalatii.Visible = False
        ckbOferteInstalatii.Checked = True
        btnImporta.Visible = False
        btnImporta.Enabled = False
        btnImporta.Text = "Start import"
        txtCautaImport.Text = ""
        ' datasetComanda is recreated before its tables are added, because adding "Oferte" or
        ' "HASP" a second time to the same DataSet would throw on a repeated reset.
        datasetComanda = New DataSet
        datasetSq = New DataSet
        lista.Clear()
        Dim u As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
        ' The key serial is read as a 64-bit integer and kept as text; the certificate file name
        ' and the refused-package list both depend on it.
        If u._HASPprezent = True Then
            serieHasp = u.getID_HASP(System.Type.GetType("System.Int64")).ToString
            haspPrezent = True
        End If
        ' Without a key the window disposes itself and the certificate path, password and
        ' datasetComanda tables are never set up.
        If haspPrezent = False Then
            MessageBox.Show("Importul Data construct este disponibil doar in prezenta Licentei USB")
            Me.Dispose()
            Exit Sub
        End If
        ' With serial 12345 this gives "<startup folder>\Certificate\Certificat12345.dc", the file
        ' copiazaCertificat is expected to have placed there.
        calesecurity = System.Windows.Forms.Application.StartupPath & "\Certificate\Certificat" & serieHasp & ".dc" 'seteaza cale fisier certificat xml
        Dim arhPass As New clsArhiveP
        ' The certificate password depends only on the key serial; ReturnDatasetContinutXML uses
        ' it through the shared field pass.
        pass = arhPass.arhivaCertificatDC(serieHasp)
        datasetComanda.Tables.Add("Oferte")
        datasetComanda.Tables("Oferte").Columns.Add("Denumire", System.Type.GetType("System.String"))
        datasetComanda.Tables.Add("HASP")
        datasetComanda.Tables("HASP").Columns.Add("idHasp", System.Type.GetType("System.String"))
    End Sub
    ''' <summary>
    ''' Deletes a previous extraction of the same archive: the extension is stripped from the given
    ''' path ("C:\T\pack.isdc" becomes "C:\T\pack"), its top-level files are deleted one by one,
    ''' then the folder; each failure is only reported in a message box.
    ''' </summary>
    Private Sub StergeDirectorTemp(ByVal sursaDir As String)
        Dim d As IO.DirectoryInfo
        Dim director As String
        Dim folder As String = ""
        ' Path.GetExtension returns an empty string for a name without extension, so the path is
        ' then kept whole.
        folder = sursaDir.Remove(sursaDir.Length - Path.GetExtension(sursaDir).Length)
        d = New IO.DirectoryInfo(folder)
        director = folder
        If Not director = "" Then
            Dim di As New IO.DirectoryInfo(director)
            ' On the first import of an archive there is nothing to clean, so the method returns
            ' quietly.
            If Not di.Exists Then Exit Sub
            For Each fi As IO.FileInfo In di.GetFiles()
                Try
                    System.IO.File.Delete(fi.FullName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message.ToString)
                End Try
            Next
            ' Directory.Delete without the recursive flag fails when subfolders remain; that error
            ' is shown and the method continues.
            Try
                IO.Directory.Delete(director)
            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Copiaza zip-ul cu certificatul propriu-zis
    ''' in folderul Certificate din root-ul de instalare a aplicatiei in vederea verificarii
    ''' daca cumparaturile corespund cu licenta USB! Input-ul este lista de fisiere Zip
    ''' care contin un fisier XMLCERTIFICAT bine determinat
    ''' </summary>
    ''' <param name="lista"></param>
    ''' <remarks></remarks>
    Public Sub copiazaCertificat(ByVal lista As List(Of String))
        ' Copies every extracted .dc certificate into the Certificate folder under the startup
        ' path, creating that folder when needed, so IncarcaSeriiAcces can then find the one named
        ' after the key serial.
        Dim verificaDirector As Boolean = My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Certificate")
        If verificaDirector = False Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\Certificate")
        End If
        ' The path is rebuilt the same way as in mysetup, so it keeps pointing at the serial's own
        ' certificate whichever .dc files are copied.
        calesecurity = Application.StartupPath & "\Certificate\Certificat" & serieHasp & ".dc"
        For Each s As String In lista
            ' String.EndsWith is case-sensitive and is not affected by Option Compare Text, so a
            ' file ending in ".DC" is not copied.
            If s.EndsWith(".dc") Then
                Dim d As String = New FileInfo(s).Name
                Dim zipFileNameCertificat As String = Application.StartupPath & "\Certificate\" & d
                ' Overwrite is allowed, so a certificate from a newer archive replaces an older
                ' one with the same name.
                My.Computer.FileSystem.CopyFile(s, zipFileNameCertificat, True)
            End If
        Next
    End Sub
    ''' <summary>
    ''' After a successful import the button reads "Inchide" and only closes the window. Otherwise
    ''' the extraction folder is removed first, ignoring any file that cannot be deleted.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If btnCancel.Text = "Inchide" Then
            Me.Close()
            Exit Sub
        End If
        If Not sursaDirectorului = "" Then
            Dim di As New IO.DirectoryInfo(sursaDirectorului)
            For Each fi As IO.FileInfo In di.GetFiles()
                Try
                    System.IO.File.Delete(fi.FullName)
                Catch ex As Exception
                End Try
            Next
            Try
                System.IO.Directory.Delete(sursaDirectorului)
            Catch ex As Exception
            End Try
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks an archive and prepares the import. The order matters: extract and list the files,
    ''' copy certificates, then load the certificate that matches the key. Finally the extensions
    ''' found decide which checkboxes appear and whether the import panel replaces the selection
    ''' panel.
    ''' </summary>
    Private Sub btnCautaImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCautaImport.Click
        Dim [of] As OpenFileDialog = New OpenFileDialog
        With [of]
            .Title = "Import"
            .CheckPathExists = True
            .CheckFileExists = True
            .SupportMultiDottedExtensions = True
            .Multiselect = False
            ' The filter allows only .isdc and .zip, so the extension test below always takes its
            ' first branch for files picked through this dialog.
            .Filter = "Garneto DataConstruct |*.isdc;*.zip"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtCautaImport.Text = [of].FileName
                fisier = txtCautaImport.Text
                If [of].SafeFileName.EndsWith(".isdc") Or [of].SafeFileName.EndsWith(".zip") Then
                    ' Fills lista from the archive; lista is not cleared here, so a second pick
                    ' without a reset adds to the earlier list.
                    Me.verificaFisiere(fisier, [of].SafeFileName)
                    ' Certificates must be copied before IncarcaSeriiAcces looks for the key's
                    ' certificate in the Certificate folder.
                    copiazaCertificat(lista)
                    ' Loads the certificate into datasetSq while pass still holds the certificate
                    ' password from mysetup; it disposes the form when the key's certificate is
                    ' missing.
                    IncarcaSeriiAcces()
                    ' All files come from one folder, so sorting full paths orders them by file
                    ' name; each type loop in btnImporta then meets its files in that order.
                    lista.Sort() 'aranjam alfabetic ca mai apoi cand incepe sa importe incepe cu norme si indici
                    For Each s As String In lista
                        ' Each known package extension enables the import button and swaps the
                        ' panels; offers reveal their own checkbox, while .isind, .isrec and
                        ' .isidc reveal ckbNorme. Other files, such as the .dc certificates,
                        ' change nothing.
                        If s.EndsWith(".isofi") Then
                            ckbOferteInstalatii.Visible = True
                            ckbOferteInstalatii.Enabled = True
                            btnImporta.Enabled = True
                            btnImporta.Visible = True
                            panSelectareDataConstruct.Visible = False
                            panStartImport.Visible = True
                        ElseIf s.EndsWith(".isofc") Then
                            ckbOferteConstructii.Visible = True
                            ckbOferteConstructii.Enabled = True
                            btnImporta.Enabled = True
                            btnImporta.Visible = True
                            panSelectareDataConstruct.Visible = False
                            panStartImport.Visible = True
                        ElseIf s.EndsWith(".isind") Then
                            ckbNorme.Visible = True
                            ckbNorme.Enabled = True
                            btnImporta.Enabled = True
                            btnImporta.Visible = True
                            panSelectareDataConstruct.Visible = False
                            panStartImport.Visible = True
                        ElseIf s.EndsWith(".isrec") Then
                            ckbNorme.Visible = True
                            ckbNorme.Enabled = True
                            btnImporta.Enabled = True
                            btnImporta.Visible = True
                            panSelectareDataConstruct.Visible = False
                            panStartImport.Visible = True
                        ElseIf s.EndsWith(".isidc") Then
                            ckbNorme.Visible = True
                            ckbNorme.Enabled = True
                            btnImporta.Enabled = True
                            btnImporta.Visible = True
                            panSelectareDataConstruct.Visible = False
                            panStartImport.Visible = True
                        ElseIf s.EndsWith(".altceva") Then
                            btnImporta.Enabled = True
                            btnImporta.Visible = True
                            panSelectareDataConstruct.Visible = False
                            panStartImport.Visible = True
                        ElseIf s.EndsWith(".ismt") OrElse s.EndsWith(".ismn") OrElse s.EndsWith(".isut") OrElse s.EndsWith(".istr") OrElse s.EndsWith(".isls") Then 'aici bagi si fisierele cu materiale/transport/manopera/utilaje
                            'import materiale executat inainte de transfer echipe oferte
                            If s.EndsWith(".ismt") Then
                                importatMateriale = True
                            End If

                            btnImporta.Enabled = True
                            btnImporta.Visible = True
                            panSelectareDataConstruct.Visible = False
                            panStartImport.Visible = True
                        End If

                    Next
                    ' An archive with no files hides every import control, leaving only the
                    ' selection panel.
                    If lista.Count = 0 Then
                        ckbOferteInstalatii.Visible = False
                        ckbOferteInstalatii.Enabled = False
                        ckbOferteConstructii.Visible = False
                        ckbOferteConstructii.Enabled = False
                        btnImporta.Enabled = False
                        btnImporta.Visible = False
                        panStartImport.Visible = False
                    End If
                ElseIf [of].SafeFileName.EndsWith(".isofi") Then

                ElseIf [of].SafeFileName.EndsWith(".isofc") Then

                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Reads the certificate archive entirely in memory with the current pass and parses it through
    ''' XmlDocument into an untyped DataSet. It returns Nothing when extraction yields nothing, when
    ''' free memory is under 50 MB, or on any exception, which it reports.
    ''' </summary>
    Private Function ReturnDatasetContinutXML(ByVal calearhiva As String) As DataSet
        'citeste din arhiva XML
        Dim arhiva As New clsArhiva
        Dim datasetXml As DataSet

        Try
            'citire XML
            Dim ins As MemoryStream = arhiva.ExtractArchiveInMemorie(calearhiva, pass)
            ' A failed extraction clears the certificate path and resets the whole window through
            ' mysetup, which also empties lista; Exit Function then returns Nothing.
            If IsNothing(ins) Then
                calesecurity = ""
                setCertificatNull = True
                mysetup()
                Exit Function
            End If
            Dim reader As New System.IO.BinaryReader(ins)

            ' The extracted stream may be positioned at its end, so it is rewound before
            ' XmlDocument reads it.
            ins.Seek(0, SeekOrigin.Begin)
            Dim xmlDoc As Xml.XmlDocument = New System.Xml.XmlDocument
            ' With no resolver, the document cannot pull external entities or DTDs while loading.
            xmlDoc.XmlResolver = Nothing
            ' AvailablePhysicalMemory is in bytes and dividing twice by 1024 gives MB: 52,428,800
            ' bytes is exactly 50 MB and passes, while 40 MB is refused with a message.
            Dim u As ULong = My.Computer.Info.AvailablePhysicalMemory
            Dim realTotalMemory As Double = (u / 1024 / 1024)
            If realTotalMemory < 50 Then
                MessageBox.Show("Memorie RAM libera insuficienta pentru importul Data Construct. " &
                                vbCrLf & "Memoria disponibila necesara tebuie sa fie de minim 50 MB." &
                                vbCrLf & "Va rugam sa Inchideti celelalte aplicatii sau restartati calculatorul," &
                                vbCrLf & "dupa care reluati importul", "Atentie! " & vbCrLf & " Memorie disp:" & realTotalMemory.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return Nothing
            End If
            ' The stream is released and a collection forced right after loading, since the XML
            ' exists in memory as a stream, a document and later a string at the same time.
            xmlDoc.Load(ins)
            ins.Flush()
            ins.Dispose()
            GC.Collect()

            Dim sX As System.IO.StringReader = New System.IO.StringReader(xmlDoc.InnerXml)
            datasetXml = New DataSet
            ' ReadSchema requires the XML to carry its own inline schema; the tables and columns
            ' VerificaSerie queries come from that schema.
            datasetXml.ReadXml(sX, XmlReadMode.ReadSchema)
            sX = Nothing
            GC.Collect()
            reader.Close()
            Return datasetXml

        Catch ex As Exception
            ' Any failure reading or parsing the archive is reported with its path and the method
            ' returns Nothing, which IncarcaSeriiAcces stores in datasetSq.
            MessageBox.Show("Fisierul " & calearhiva & " incompatibil!" _
            & vbCrLf & "Alegeti alt fisier!" _
            & vbCrLf & ex.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Reads an offer package by extracting its XML to a file with pass, loading it into a
    ''' dsImportOferteDC and deleting the extracted file whether loading succeeds or fails.
    ''' </summary>
    Private Function ReturnDatasetContinutXMLIO(ByVal calearhiva As String) As dsImportOferteDC
        'citeste din arhiva XML
        Dim arhiva As New clsArhiva
        Dim datasetXml As DataSet
        Dim caleXmlExtras As String = arhiva.dezarhiveaza(calearhiva, pass)
        Try
            datasetXml = New dsImportOferteDC
            ' With constraints off, rows that break the typed schema's keys or relations are still
            ' loaded instead of making ReadXml fail.
            datasetXml.EnforceConstraints = False
            datasetXml.ReadXml(caleXmlExtras, XmlReadMode.ReadSchema)
            If My.Computer.FileSystem.FileExists(caleXmlExtras) Then
                My.Computer.FileSystem.DeleteFile(caleXmlExtras, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
            End If
            ' The extracted XML file is deleted permanently before returning, so no decrypted copy
            ' stays on disk after a successful read.
            Return datasetXml
        Catch ex As Exception
            MessageBox.Show("Fisierul " & calearhiva & " incompatibil!" _
            & vbCrLf & "Alegeti alt fisier!" _
            & vbCrLf & ex.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If My.Computer.FileSystem.FileExists(caleXmlExtras) Then
                My.Computer.FileSystem.DeleteFile(caleXmlExtras, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Acesta este noul datasource folosit pentru citire Norme noi
    ''' </summary>
    ''' <param name="calearhiva"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ReturnDatasetContinutXMLIN(ByVal calearhiva As String) As dsImportNormeDC
        'citeste din arhiva XML
        Dim arhiva As New clsArhiva
        ' Same file-based route as ReturnDatasetContinutXMLIO, returning a dsImportNormeDC with
        ' constraints off and the extracted file deleted in both the success and failure paths.
        Dim datasetXml As DataSet
        Dim caleXmlExtras As String = arhiva.dezarhiveaza(calearhiva, pass)
        Try
            datasetXml = New dsImportNormeDC
            datasetXml.EnforceConstraints = False
            datasetXml.ReadXml(caleXmlExtras, XmlReadMode.ReadSchema)
            If My.Computer.FileSystem.FileExists(caleXmlExtras) Then
                My.Computer.FileSystem.DeleteFile(caleXmlExtras, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
            Return datasetXml
        Catch ex As Exception
            MessageBox.Show("Fisierul " & calearhiva & " incompatibil!" _
            & vbCrLf & "Alegeti alt fisier!" _
            & vbCrLf & ex.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If My.Computer.FileSystem.FileExists(caleXmlExtras) Then
                My.Computer.FileSystem.DeleteFile(caleXmlExtras, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Reads a recap package in memory with the current pass into a dsImportExportRecapitulatie. It
    ''' needs at least 100 MB of free memory, twice the certificate's floor, and on a failed
    ''' extraction resets the window like ReturnDatasetContinutXML.
    ''' </summary>
    Private Function ReturnDatasetContinutXMLREC(ByVal calearhiva As String) As dsImportExportRecapitulatie
        'citeste din arhiva XML
        Dim arhiva As New clsArhiva
        Dim datasetXml As dsImportExportRecapitulatie
        Try
            'citire XML
            Dim ins As MemoryStream = arhiva.ExtractArchiveInMemorie(calearhiva, pass)
            If IsNothing(ins) Then
                calesecurity = ""
                setCertificatNull = True
                mysetup()
                Exit Function
            End If
            Dim reader As New System.IO.BinaryReader(ins)

            ins.Seek(0, SeekOrigin.Begin)
            Dim xmlDoc As Xml.XmlDocument = New System.Xml.XmlDocument
            Dim u As ULong = My.Computer.Info.AvailablePhysicalMemory
            Dim realTotalMemory As Double = (u / 1024 / 1024)
            If realTotalMemory < 100 Then
                MessageBox.Show("Memorie RAM libera insuficienta pentru importul Data Construct. " &
                                vbCrLf & "Memoria disponibila necesara tebuie sa fie de minim 100 MB." &
                                vbCrLf & "Va rugam sa Inchideti celelalte aplicatii sau restartati calculatorul," &
                                vbCrLf & "dupa care reluati importul", "Atentie! " & vbCrLf & " Memorie disp:" & realTotalMemory.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return Nothing
            End If
            ' The stream is read straight through a StreamReader from its start, skipping the
            ' intermediate XmlDocument copy used for the certificate.
            ins.Position = 0
            Dim StX As System.IO.StreamReader = New System.IO.StreamReader(ins)
            ' Collections are forced and finalizers awaited before and after the load so memory
            ' freed by earlier packages is reclaimed around the largest allocation.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            datasetXml = New dsImportExportRecapitulatie
            datasetXml.EnforceConstraints = False
            ' InferTypedSchema infers column types from the data, and with constraints off rows
            ' are not rejected against the typed dataset's keys.
            datasetXml.ReadXml(StX, XmlReadMode.InferTypedSchema)
            ins.Flush()
            ins.Dispose()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            reader.Close()
            Return datasetXml

        Catch ex As Exception
            MessageBox.Show("Fisierul " & calearhiva & " incompatibil!" _
            & vbCrLf & "Alegeti alt fisier!" _
            & vbCrLf & ex.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same in-memory route, 100 MB floor and failure handling as ReturnDatasetContinutXMLREC,
    ''' filling a dsImportResurse whose XmlCompatibil table ImportFisiereResurse then reads by
    ''' column name.
    ''' </summary>
    Private Function ReturnDatasetContinutXMLRESurse(ByVal calearhiva As String) As dsImportResurse
        'citeste din arhiva XML
        Dim arhiva As New clsArhiva
        Dim datasetXml As dsImportResurse
        Try
            'citire XML
            Dim ins As MemoryStream = arhiva.ExtractArchiveInMemorie(calearhiva, pass)
            If IsNothing(ins) Then
                calesecurity = ""
                setCertificatNull = True
                mysetup()
                Exit Function
            End If
            Dim reader As New System.IO.BinaryReader(ins)

            ins.Seek(0, SeekOrigin.Begin)
            Dim xmlDoc As Xml.XmlDocument = New System.Xml.XmlDocument
            Dim u As ULong = My.Computer.Info.AvailablePhysicalMemory
            Dim realTotalMemory As Double = (u / 1024 / 1024)
            If realTotalMemory < 100 Then
                MessageBox.Show("Memorie RAM libera insuficienta pentru importul Data Construct. " &
                                vbCrLf & "Memoria disponibila necesara tebuie sa fie de minim 100 MB." &
                                vbCrLf & "Va rugam sa Inchideti celelalte aplicatii sau restartati calculatorul," &
                                vbCrLf & "dupa care reluati importul", "Atentie! " & vbCrLf & " Memorie disp:" & realTotalMemory.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)


                Return Nothing
            End If
            ins.Position = 0

            Dim StX As System.IO.StreamReader = New System.IO.StreamReader(ins)
            GC.Collect()
            GC.WaitForPendingFinalizers()
            datasetXml = New dsImportResurse
            datasetXml.EnforceConstraints = False
            datasetXml.ReadXml(StX, XmlReadMode.InferTypedSchema)
            ins.Flush()
            ins.Dispose()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            reader.Close()
            Return datasetXml

        Catch ex As Exception
            MessageBox.Show("Fisierul " & calearhiva & " incompatibil!" _
            & vbCrLf & "Alegeti alt fisier!" _
            & vbCrLf & ex.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same in-memory route, 100 MB floor and failure handling as ReturnDatasetContinutXMLREC,
    ''' filling a dsImportExportIndici for ImportfisiereIndici.
    ''' </summary>
    Private Function ReturnDatasetContinutXMLINDIC(ByVal calearhiva As String) As dsImportExportIndici
        'citeste din arhiva XML
        Dim arhiva As New clsArhiva
        Dim datasetXml As dsImportExportIndici
        Try
            'citire XML
            Dim ins As MemoryStream = arhiva.ExtractArchiveInMemorie(calearhiva, pass)
            If IsNothing(ins) Then
                calesecurity = ""
                setCertificatNull = True
                mysetup()
                Exit Function
            End If
            Dim reader As New System.IO.BinaryReader(ins)

            ins.Seek(0, SeekOrigin.Begin)
            Dim xmlDoc As Xml.XmlDocument = New System.Xml.XmlDocument
            Dim u As ULong = My.Computer.Info.AvailablePhysicalMemory
            Dim realTotalMemory As Double = (u / 1024 / 1024)
            If realTotalMemory < 100 Then
                MessageBox.Show("Memorie RAM libera insuficienta pentru importul Data Construct. " &
                                vbCrLf & "Memoria disponibila necesara tebuie sa fie de minim 100 MB." &
                                vbCrLf & "Va rugam sa Inchideti celelalte aplicatii sau restartati calculatorul," &
                                vbCrLf & "dupa care reluati importul", "Atentie! " & vbCrLf & " Memorie disp:" & realTotalMemory.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)


                Return Nothing
            End If
            ins.Position = 0

            Dim StX As System.IO.StreamReader = New System.IO.StreamReader(ins)
            GC.Collect()
            GC.WaitForPendingFinalizers()
            datasetXml = New dsImportExportIndici
            datasetXml.EnforceConstraints = False
            datasetXml.ReadXml(StX, XmlReadMode.InferTypedSchema)
            ins.Flush()
            ins.Dispose()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            reader.Close()
            Return datasetXml

        Catch ex As Exception
            MessageBox.Show("Fisierul " & calearhiva & " incompatibil!" _
            & vbCrLf & "Alegeti alt fisier!" _
            & vbCrLf & ex.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Verifica fisierele arhiva si sa dezarhiveze acestea formand de asemenea si fisierul Certificat
    ''' pentru controlarea Elmentelor achizitionate cu Licensa USB
    ''' </summary>
    ''' <param name="caleArhiva"></param>
    ''' <param name="denumireFis"></param>
    ''' <remarks></remarks>
    Public Sub verificaFisiere(ByVal caleArhiva As String, ByVal denumireFis As String)
        ' Extracts the chosen archive into a temp folder named after it and lists the extracted
        ' files; an earlier extraction of the same archive is removed first.
        Dim arh As New clsArhiva
        ' For "pack.isdc" this gives "pack\", so extraction goes to "<temp>\pack\".
        Dim folderTempArch As String = denumireFis.Remove(denumireFis.Length - Path.GetExtension(denumireFis).Length) & "\"
        ' StergeDirectorTemp and AflaAllZipsInDir get the archive name with its extension and
        ' strip it themselves, so both reach the same folder the archive was extracted to.
        StergeDirectorTemp(folderTemp & denumireFis)
        arh.ExtractArchiveDir(caleArhiva, folderTemp & folderTempArch, "")
        AflaAllZipsInDir(folderTemp & denumireFis)
    End Sub
    ''' <summary>
    ''' Cauta toate fisierele in director
    ''' </summary>
    ''' <param name="sursaDir"></param>
    ''' <remarks></remarks>
    Private Sub AflaAllZipsInDir(ByVal sursaDir As String)
        ' Strips the extension to get the extraction folder, remembers it for btnCancel's cleanup
        ' and appends that folder's files to lista.
        Dim d As IO.DirectoryInfo
        Dim folder As String = ""
        folder = sursaDir.Remove(sursaDir.Length - Path.GetExtension(sursaDir).Length)
        d = New IO.DirectoryInfo(folder)
        sursaDirectorului = folder
        AflaAllZipInreg(d)
    End Sub
    ''' <summary>
    ''' Cauta toate fisierele din director
    ''' </summary>
    ''' <param name="d1"></param>
    ''' <remarks></remarks>
    Private Sub AflaAllZipInreg(ByVal d1 As IO.DirectoryInfo)
        ' GetFiles without a search option returns only top-level files, so anything inside
        ' subfolders of the archive is never listed or imported.
        For Each fi As IO.FileInfo In d1.GetFiles()
            lista.Add(fi.FullName)
        Next
    End Sub
    ''' <summary>
    ''' Importa oferte in baza de date
    ''' </summary>
    ''' <param name="BackgroundWorkerul">BackGroundWorkerul trimis la clsImportOferte</param>
    ''' <param name="datasetul">datasetul cu oferte </param>
    ''' <param name="tratament">Tratament de suprascriere si modificare date in baza de date dupa
    ''' ce acestea au fost facute in XML</param>
    ''' <remarks></remarks>
    Private Sub importOferte(ByRef BackgroundWorkerul As System.ComponentModel.BackgroundWorker, ByVal datasetul As DataSet, _
                             ByVal tratament As enum_tratareDateImportFisier)
        Dim clsimportOf As New clsImportOferte(BackgroundWorkerul, datasetul, tratament)
    End Sub

    ''' <summary>
    ''' Loads the key's certificate into datasetSq. When the file is missing no package can be
    ''' checked, so the user gets the possible causes and the window is disposed.
    ''' </summary>
    Private Sub IncarcaSeriiAcces()
        Dim fiCertificat As New IO.FileInfo(calesecurity)
        Dim existaCertificat As Boolean = fiCertificat.Exists
        If existaCertificat Then
            datasetSq = ReturnDatasetContinutXML(calesecurity)
        Else
            'daca certificatul nu exista in spatiul folderului Certificate
            'atunci market-place-ul nu a functionat (eroare hardware, retea, autentificare specifica contului, sau nici un produs achizitionat)
            Dim mymessage As String = "Certificatul corespunzator licentei: " & serieHasp & " nu se regaseste printre certificatele descarcate:" &
            vbCrLf & "Unul dintre Motive poate fi:" &
            vbCrLf & "1. Ati descarcat pachetul de resurse utilizand un cont de autentificare Altul decat cel al DVS" &
            vbCrLf & "2. Nu aveti nici un pachet cumparat" &
            vbCrLf & " Contactati departamentul Marketing GarneTo pentru mai multe detalii," &
            vbCrLf & " Tel: 0210000000 email: office@contact.example"
            MessageBox.Show(mymessage)

            Me.Dispose()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Verifica daca fisierul corupt sau nu , trimitem doar numele fisierului 
    ''' </summary>
    ''' <param name="serie">codulSerieCompanie we need to identify if the item is in the current serie of certificate numarLicenta</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function VerificaSerie(ByVal serie As String, ByVal versiune As Long) As Boolean
        ' Returns True when the certificate allows the package. The certificate must hold a "Hasp"
        ' row for the key serial, then an active "Serii" row must match the package code. Codes
        ' starting "of", "rec" or "cae" (any case) need an exact match. "ind" codes match by
        ' prefix up to the last underscore and need Versiune at least the package's. Every other
        ' prefix, "div" included, gives False.
        Dim xmlCorruptExist As Boolean = False
        'aici se incearca validare produs data construc 
        Dim esteHASP As Boolean = False
        If Not serieHasp = "" Then
            ' Single quotes are doubled so a serial containing a quote stays one literal inside
            ' the Select filter.
            For Each dr As DataRow In datasetSq.Tables("Hasp").Select("SerieHasp='" & serieHasp.Replace("'", "''") & "'")
                esteHASP = True
            Next
        End If

        ' With no matching Hasp row the message appears once per package checked, and every
        ' package is refused.
        If esteHASP = False Then
            'aici nu exista fisier de licenta valabil care sa i se potriveasca aplicatiei
            'eroare serverul de update s-a clachezat sau nu ai achizitionat produsul data construct
            MessageBox.Show("NU aveti fisier de licenta valabil contactati GarneTo")
        End If

        If esteHASP = True Then
            If serie.ToLower.StartsWith("of") Then
                'daca este oferta 
                If datasetSq.Tables("Serii").Select("SerieLicenta='" & serie.Replace("'", "''") & "' AND Activ=True").Length > 0 Then
                    xmlCorruptExist = True
                End If
            ElseIf serie.ToLower.StartsWith("ind") Then
                'daca este indicator
                If datasetSq.Tables("Serii").Select("SerieLicenta LIKE '" & serie.Substring(0, serie.LastIndexOf("_")).Replace("'", "''") & "%' AND Activ=True AND Versiune>=" & versiune.ToString).Length > 0 Then
                    xmlCorruptExist = True
                End If
            ElseIf serie.ToLower.StartsWith("rec") Then
                'daca este recapitulatie
                If datasetSq.Tables("Serii").Select("SerieLicenta='" & serie.Replace("'", "''") & "' AND Activ=True").Length > 0 Then
                    xmlCorruptExist = True
                End If
            ElseIf serie.ToLower.StartsWith("cae") Then
                If datasetSq.Tables("Serii").Select("SerieLicenta='" & serie.Replace("'", "''") & "' AND Activ=True").Length > 0 Then
                    xmlCorruptExist = True
                End If
            ElseIf serie.ToLower.StartsWith("div") Then
                'daca este constante (Variabile resurse)
                'aici variabile configurare le lasi mereu 
            End If
        End If
        Return xmlCorruptExist
    End Function
#Region "Variabila globala pentru a controla importarea in import transfer resurse materiale"
    ''' <summary>
    ''' Variabila globala pentru a controla importarea in import transfer resurse materiale
    ''' </summary>
    ''' <remarks></remarks>
    Private importatMateriale As Boolean = False
#End Region

    ''' <summary>
    ''' Imports one offer package. It reads the package with the package password, checks the format
    ''' version and the licence, then either runs clsImportOferte with overwrite or queues the
    ''' package as refused.
    ''' </summary>
    Private Sub ImportfisiereOferta(ByVal cale As String)
        Dim arhivapass As New clsArhiveP
        ' pass must switch to the package password before reading; it stays switched after this
        ' method returns.
        pass = arhivapass.arhivaXmlOf
        DsImportOferteXL = Me.ReturnDatasetContinutXMLIO(cale)
        If IsNothing(DsImportOferteXL) Then Exit Sub
        'aici verifici compatibilitatea intre codCompatibilitateGarneTo din dataseturi cu codCompatibilitateGarneTo din BD
        Dim existaUnScript As String = ""
        Dim compatibilitatebaza As Boolean = False
        Dim denPachet As String = ""
        Dim componentaDinOferta As Boolean = False
        ' Compatibility is true if any XmlCompatibil row passes, but the licence result, code and
        ' name come from the last row only. An empty table leaves compatibility false and closes
        ' the window.
        For Each rr As dsImportOferteDC.XmlCompatibilRow In DsImportOferteXL.XmlCompatibil.Rows
            ' Both sides are converted through Optim and compared as numbers: with
            ' verificaBazaCompatibila "493" a row marked "480" passes and "500" fails.
            If Optim.getDecimalValue(Optim.FormatareNumar(verificaBazaCompatibila)) >= Optim.getDecimalValue(Optim.FormatareNumar(rr.versiuneXmlCompatibila.ToString)) Then
                compatibilitatebaza = True
            End If
            componentaDinOferta = VerificaSerie(rr.codPachet.ToString, Optim.getLongValue(rr("Versiune").ToString))
            existaUnScript = rr.codPachet.ToString
            denPachet = utilDB.OptimizareStrForSql(rr("DenumirePachetOriginala").ToString, True)
        Next
        ' An incompatible package closes the whole window, so any packages after it in
        ' btnImporta's loops are not reached.
        If compatibilitatebaza = False Then
            MessageBox.Show("Versiunea bazei de date nu este compatibila cu fisierul va rugam actualizati aplicatia si baza de date")
            Me.Close()
            Exit Sub
        End If
        If Not componentaDinOferta Then
            existaObiecteInComanda = True
            ' Only codes starting "OF" are queued as refused, and StartsWith is case-sensitive, so
            ' a refused package with another prefix leaves no trace in datasetComanda.
            If existaUnScript.StartsWith("OF") Then
                datasetComanda.Tables("Oferte").Rows.Add(denPachet & "................" & existaUnScript)
                If datasetComanda.Tables("HASP").Rows.Count = 0 Then
                    datasetComanda.Tables("HASP").Rows.Add(serieHasp)
                End If
            ElseIf existaUnScript.StartsWith("balbla") Then
            End If
        Else
            'inceput export
            Dim tratPref As enum_tratareDateImportFisier
            tratPref = enum_tratareDateImportFisier.SuprascrieInBD
            lblProgresCumulat.Text = "Transferul resurselor din : " & denPachet
            lblProgresCumulat.Refresh()
            Me.Refresh()
            ' The import runs through the constructor call and the instance is not used
            ' afterwards; it receives bgw, whose ProgressChanged handler drives prgPachet.
            Dim clsN As clsImportOferte = New clsImportOferte(bgw, DsImportOferteXL, tratPref)
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Same flow as ImportfisiereOferta for norm packages, read with ReturnDatasetContinutXMLIN and
    ''' imported through clsImportIndicatoare with overwrite.
    ''' </summary>
    Private Sub ImportfisiereNorme(ByVal cale As String)
        Dim arhivapass As New clsArhiveP
        pass = arhivapass.arhivaXmlOf
        DsImportnormeXL = Me.ReturnDatasetContinutXMLIN(cale)
        If IsNothing(DsImportnormeXL) Then Exit Sub
        'aici verifici compatibilitatea intre codCompatibilitateGarneTo din dataseturi cu codCompatibilitateGarneTo din BD
        Dim existaCodMaxInXML As String = ""
        Dim compatibilitatebaza As Boolean = False
        Dim denPachet As String = ""
        Dim componentaDinOferta As Boolean = False
        For Each rr As dsImportNormeDC.XmlCompatibilRow In DsImportnormeXL.XmlCompatibil.Rows
            If Optim.getDecimalValue(Optim.FormatareNumar(verificaBazaCompatibila)) >= Optim.getDecimalValue(Optim.FormatareNumar(rr.versiuneXmlCompatibila.ToString)) Then
                compatibilitatebaza = True
            End If
            ' A codMaxPachet below 17000000000 skips the licence check and allows the package;
            ' 16999999999 passes directly, while 17000000000 or more goes through VerificaSerie.
            If Optim.getULongValue(rr.codMaxPachet, 0) < 17000000000 Then
                ' aici sa nu exporte oferta cum era in export Oferte sursa cu coduri autogenerate
                componentaDinOferta = True
            Else
                componentaDinOferta = VerificaSerie(rr.codPachet.ToString, Optim.getLongValue(rr("Versiune").ToString))
            End If
            existaCodMaxInXML = rr.codPachet.ToString
            denPachet = utilDB.OptimizareStrForSql(rr("DenumirePachetOriginala").ToString, True)
        Next
        If compatibilitatebaza = False Then
            MessageBox.Show("Versiunea bazei de date nu este compatibila cu fisierul va rugam actualizati aplicatia si baza de date")
            Me.Close()
            Exit Sub
        End If
        If Not componentaDinOferta Then
            existaObiecteInComanda = True
            ' Only refused packages whose code starts with "IND" are listed for the viewer.
            If existaCodMaxInXML.StartsWith("IND") Then
                datasetComanda.Tables("Oferte").Rows.Add(denPachet & "................" & existaCodMaxInXML)
                If datasetComanda.Tables("HASP").Rows.Count = 0 Then
                    datasetComanda.Tables("HASP").Rows.Add(serieHasp)
                End If
            ElseIf existaCodMaxInXML.StartsWith("balbla") Then
            End If
        Else
            'inceput export
            Dim tratPref As enum_tratareDateImportFisier
            tratPref = enum_tratareDateImportFisier.SuprascrieInBD
            lblProgresCumulat.Text = "Transferul resurselor din : " & denPachet
            lblProgresCumulat.Refresh()
            Me.Refresh()
            Dim clsimportNorme As clsImportIndicatoare = New clsImportIndicatoare(bgw, DsImportnormeXL, tratPref)
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Imports one resource package of type tipres. Unlike the other package types, there is no
    ''' licence check, and suprascrie picks between overwriting existing rows and adding them under
    ''' new codes.
    ''' </summary>
    Private Sub ImportFisiereResurse(ByVal cale As String, ByVal tipres As enum_tipResursaImportata, ByVal suprascrie As Boolean)
        Dim arhivapass As New clsArhiveP
        pass = arhivapass.arhivaXmlOf
        DsImportResurse = Me.ReturnDatasetContinutXMLRESurse(cale)
        If IsNothing(DsImportResurse) Then Exit Sub
        'aici verifici compatibilitatea intre codCompatibilitateGarneTo din dataseturi cu codCompatibilitateGarneTo din BD
        Dim compatibilitatebaza As Boolean = True ' false asta facea ca importul sa verifice versiunea bazei de date ca si cea a XML ului XML-ul trebuie sa fie mai nou decat baza de data
        Dim denPachet As String = ""
        Dim existaUnScript As String = ""
        ' The loop only captures the last row's code and name for the progress label, because
        ' compatibility starts out true and nothing in the loop sets it false.
        For Each rr As DataRow In DsImportResurse.Tables("XmlCompatibil").Rows
            If Optim.getDecimalValue(Optim.FormatareNumar(verificaBazaCompatibila)) >= Optim.getDecimalValue(Optim.FormatareNumar(rr("versiuneXmlCompatibila").ToString)) Then
                compatibilitatebaza = True
            End If
            existaUnScript = rr("codPachet").ToString
            denPachet = utilDB.OptimizareStrForSql(rr("DenumirePachetOriginala").ToString, True)
        Next
        If compatibilitatebaza = False Then
            MessageBox.Show("Versiunea bazei de date nu este compatibila cu fisierul va rugam actualizati aplicatia si baza de date")
            Me.Close()
            Exit Sub
        End If
        lblProgresCumulat.Text = "Transferul resurselor din : " & denPachet
        lblProgresCumulat.Refresh()
        Me.Refresh()
        ' IIf returns Object, which is converted back to enum_tratareDateImportFisier for the
        ' clsImportResurse constructor.
        Dim clsn As clsImportResurse = New clsImportResurse(bgw, DsImportResurse, IIf(suprascrie = True, enum_tratareDateImportFisier.SuprascrieInBD, enum_tratareDateImportFisier.AdaugaCuCodeNoi), tipres)

        GC.Collect()
    End Sub
    ''' <summary>
    ''' Same flow as ImportfisiereNorme for recap packages, using ReturnDatasetContinutXMLREC and
    ''' clsImportRecapitulatii; refused packages are listed only when their code starts "REC".
    ''' </summary>
    Private Sub ImportfisiereRecapitulatii(ByVal cale As String)
        Dim arhivapass As New clsArhiveP
        pass = arhivapass.arhivaXmlOf
        DsImportExportRecapitulatieCL = Me.ReturnDatasetContinutXMLREC(cale)
        If IsNothing(DsImportExportRecapitulatieCL) Then Exit Sub
        'aici verifici compatibilitatea intre codCompatibilitateGarneTo din dataseturi cu codCompatibilitateGarneTo din BD
        Dim existaCodMaxInXML As String = ""
        Dim compatibilitatebaza As Boolean = False
        Dim denPachet As String = ""
        Dim componentaDinOferta As Boolean = False
        For Each rr As dsImportExportRecapitulatie.XmlCompatibilRow In DsImportExportRecapitulatieCL.XmlCompatibil.Rows
            If Optim.getDecimalValue(Optim.FormatareNumar(verificaBazaCompatibila)) >= Optim.getDecimalValue(Optim.FormatareNumar(rr.versiuneXmlCompatibila.ToString)) Then
                compatibilitatebaza = True
            End If
            If Optim.getULongValue(rr.codMaxPachet, 0) < 17000000000 Then
                ' aici sa nu exporte oferta cum era in export Oferte sursa cu coduri autogenerate
                componentaDinOferta = True
            Else
                componentaDinOferta = VerificaSerie(rr.codPachet.ToString, Optim.getLongValue(rr("Versiune").ToString))
            End If
            existaCodMaxInXML = rr.codPachet.ToString
            denPachet = utilDB.OptimizareStrForSql(rr("DenumirePachetOriginala").ToString, True)
        Next
        If compatibilitatebaza = False Then
            MessageBox.Show("Versiunea bazei de date nu este compatibila cu fisierul va rugam actualizati aplicatia si baza de date")
            Me.Close()
            Exit Sub
        End If
        If Not componentaDinOferta Then
            existaObiecteInComanda = True
            If existaCodMaxInXML.StartsWith("REC") Then
                datasetComanda.Tables("Oferte").Rows.Add(denPachet & "................" & existaCodMaxInXML)
                If datasetComanda.Tables("HASP").Rows.Count = 0 Then
                    datasetComanda.Tables("HASP").Rows.Add(serieHasp)
                End If
            ElseIf existaCodMaxInXML.StartsWith("balbla") Then
            End If
        Else
            'inceput export
            Dim tratPref As enum_tratareDateImportFisier
            tratPref = enum_tratareDateImportFisier.SuprascrieInBD
            lblProgresCumulat.Text = "Transferul resurselor din : " & denPachet
            lblProgresCumulat.Refresh()
            Me.Refresh()
            Dim importRecapitulatii As clsImportRecapitulatii _
                                    = New clsImportRecapitulatii(bgw, DsImportExportRecapitulatieCL, tratPref.ToString)
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Same flow as ImportfisiereNorme for index packages, using ReturnDatasetContinutXMLINDIC and
    ''' clsImportIndiciDC. Refused packages are listed only when their code starts "CAE", the prefix
    ''' VerificaSerie checks by exact match.
    ''' </summary>
    Private Sub ImportfisiereIndici(ByVal cale As String)
        Dim arhivapass As New clsArhiveP
        pass = arhivapass.arhivaXmlOf
        DsImportExportIndiciCL = Me.ReturnDatasetContinutXMLINDIC(cale)
        If IsNothing(DsImportExportIndiciCL) Then Exit Sub
        'aici verifici compatibilitatea intre codCompatibilitateGarneTo din dataseturi cu codCompatibilitateGarneTo din BD
        Dim existaCodMaxInXML As String = ""
        Dim compatibilitatebaza As Boolean = False
        Dim denPachet As String = ""
        Dim componentaDinOferta As Boolean = False
        For Each rr As dsImportExportIndici.XmlCompatibilRow In DsImportExportIndiciCL.XmlCompatibil.Rows
            If Optim.getDecimalValue(Optim.FormatareNumar(verificaBazaCompatibila)) >= Optim.getDecimalValue(Optim.FormatareNumar(rr.versiuneXmlCompatibila.ToString)) Then
                compatibilitatebaza = True
            End If
            If Optim.getULongValue(rr.codMaxPachet, 0) < 17000000000 Then
                ' aici sa nu exporte oferta cum era in export Oferte sursa cu coduri autogenerate
                componentaDinOferta = True
            Else
                componentaDinOferta = VerificaSerie(rr.codPachet.ToString, Optim.getLongValue(rr("Versiune").ToString))
            End If
            existaCodMaxInXML = rr.codPachet.ToString
            denPachet = utilDB.OptimizareStrForSql(rr("DenumirePachetOriginala").ToString, True)
        Next
        If compatibilitatebaza = False Then
            MessageBox.Show("Versiunea bazei de date nu este compatibila cu fisierul va rugam actualizati aplicatia si baza de date")
            Me.Close()
            Exit Sub
        End If
        If Not componentaDinOferta Then
            existaObiecteInComanda = True
            If existaCodMaxInXML.StartsWith("CAE") Then
                datasetComanda.Tables("Oferte").Rows.Add(denPachet & "................" & existaCodMaxInXML)
                If datasetComanda.Tables("HASP").Rows.Count = 0 Then
                    datasetComanda.Tables("HASP").Rows.Add(serieHasp)
                End If
            ElseIf existaCodMaxInXML.StartsWith("balbla") Then
            End If
        Else
            'inceput export
            Dim tratPref As enum_tratareDateImportFisier
            tratPref = enum_tratareDateImportFisier.SuprascrieInBD
            lblProgresCumulat.Text = "Transferul resurselor din : " & denPachet
            lblProgresCumulat.Refresh()
            Me.Refresh()
            Dim clsimportIndici As clsImportIndiciDC = New clsImportIndiciDC(bgw, DsImportExportIndiciCL, tratPref.ToString)
            GC.Collect()
        End If
    End Sub

    Private Sub bgw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

    End Sub

    ''' <summary>
    ''' Shows one package's progress: e.UserState must not be Nothing, because ToString is called on
    ''' it, and ProgressPercentage must be 0 to 100, because prgPachet.Maximum is 100.
    ''' </summary>
    Private Sub bgw_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        prgPachet.Visible = True
        lblProgresPerPachet.Text = e.UserState.ToString
        prgPachet.Maximum = 100
        prgPachet.Enabled = True
        prgPachet.Value = e.ProgressPercentage
        prgPachet.Refresh()
        lblProgresPerPachet.Refresh()
        btnCancel.Refresh()
    End Sub

    ''' <summary>
    ''' When the worker finishes, material groups are rebuilt from sources through utilEdDev and
    ''' success is announced.
    ''' </summary>
    Private Sub bgw_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        Dim conect As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New System.Data.SqlClient.SqlCommand("", conect)
        cmd.CommandTimeout = conect.ConnectionTimeout
        utilEdDev.SetareGrupeMaterialeDinSurse(cmd, "")
        MessageBox.Show("Proces terminat cu succes")
    End Sub

    ''' <summary>
    ''' Has two modes chosen by the button text. Normally it imports the listed packages in a fixed
    ''' type order: installation offers, construction offers, norms, recaps, resources, then
    ''' indices. It then runs the price and index follow-ups for the types that were imported. As
    ''' "Vizualizare pachete netransferate" it opens frmComanda with the refused packages instead.
    ''' </summary>
    Private Sub btnImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporta.Click
        Dim cuNorme As Boolean = False
        Dim cuIndici As Boolean = False
        Dim cuOfInst As Boolean = False
        Dim cuOfCon As Boolean = False
        Dim cuResurse As Boolean = False
        Dim importResIst As Boolean
        If Not btnImporta.Text = "Vizualizare pachete netransferate" Then
            If ckbOferteInstalatii.Checked Then
                For Each s As String In lista
                    If s.EndsWith(".isofi") Then
                        panStartImport.Visible = False
                        panProgresImport.Visible = True
                        ImportfisiereOferta(s.ToString)
                        cuOfInst = True
                        ' Only the installation-offer loop resets the package progress bar after
                        ' each file.
                        prgPachet.Value = 0
                    End If
                Next
            End If
            If ckbOferteConstructii.Checked Then
                For Each s As String In lista
                    If s.EndsWith(".isofc") Then
                        panStartImport.Visible = False
                        panProgresImport.Visible = True
                        ImportfisiereOferta(s.ToString)
                        cuOfCon = True
                    End If
                Next
            End If
            ' ckbNorme is ticked here unconditionally, so .isind packages are always imported
            ' whatever the user chose.
            ckbNorme.Checked = True
            If ckbNorme.Checked Then
                For Each s As String In lista
                    If s.EndsWith(".isind") Then
                        panStartImport.Visible = False
                        panProgresImport.Visible = True
                        ImportfisiereNorme(s.ToString)
                        cuNorme = True

                    End If
                Next
            End If
            ' A package that cannot be extracted resets the window through mysetup, which empties
            ' lista; the loops walk a copy and stop there.
            For Each s As String In lista.ToArray()
                If lista.Count = 0 Then Exit For
                If s.EndsWith(".isrec") Then
                    panStartImport.Visible = False
                    panProgresImport.Visible = True
                    ImportfisiereRecapitulatii(s.ToString)
                End If
            Next
            importResIst = False
#Region "Import resurse"
            ' The update question is asked at the first resource file. Yes sets importResIst, so
            ' every later resource file overwrites without asking again. No leaves it false, so
            ' the next resource file asks again.
            Dim msg As String = "Doriti actualizarea resursele existente in baza " & vbCrLf & _
            "(Materialele, Manopera, Utilajele, Transportul si Listele Anexe) ," & vbCrLf & _
            "actualizarea se refera la improspatarea denumirilor, " & vbCrLf & _
            "unitatilor de masura, greutatea materialelor," & vbCrLf & _
            "preturile 449 (preturile de referinta) ?"
            For Each s As String In lista.ToArray()
                If lista.Count = 0 Then Exit For
#Region "Import Materiale "
                If s.EndsWith(".ismt") Then
                    If Not importResIst Then
                        If MessageBox.Show(msg, "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            importResIst = True
                        End If
                    End If

                    panStartImport.Visible = False
                    panProgresImport.Visible = True
                    ImportFisiereResurse(s.ToString, enum_tipResursaImportata.eMateriale, importResIst)
                    cuResurse = True
                    '' Verificare Grupe Materiale la terminarea importului!
                    Dim conect As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                    conect.Open()
                    Dim cmd As New System.Data.SqlClient.SqlCommand("", conect)
                    cmd.CommandTimeout = conect.ConnectionTimeout
                    utilEdDev.SetareGrupeMaterialeDinSurse(cmd, "")
                    conect.Close()
#End Region
#Region "Import Manopera "
                ElseIf s.EndsWith(".ismn") Then
                    If Not importResIst Then
                        If MessageBox.Show(msg, "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            importResIst = True
                        End If
                    End If
                    panStartImport.Visible = False
                    panProgresImport.Visible = True
                    ImportFisiereResurse(s.ToString, enum_tipResursaImportata.eManopera, importResIst)
                    cuResurse = True
#End Region
#Region "Import utilaje "
                ElseIf s.EndsWith(".isut") Then
                    If Not importResIst Then
                        If MessageBox.Show(msg, "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            importResIst = True
                        End If
                    End If
                    panStartImport.Visible = False
                    panProgresImport.Visible = True
                    ImportFisiereResurse(s.ToString, enum_tipResursaImportata.eUtilaje, importResIst)
                    cuResurse = True
#End Region
#Region "Import Transport "
                ElseIf s.EndsWith(".istr") Then
                    If Not importResIst Then
                        If MessageBox.Show(msg, "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            importResIst = True
                        End If
                    End If
                    panStartImport.Visible = False
                    panProgresImport.Visible = True
                    ImportFisiereResurse(s.ToString, enum_tipResursaImportata.eTransport, importResIst)
                    cuResurse = True
#End Region
#Region "Import Liste de salarii - palnificator de echipe"
                ElseIf s.EndsWith(".isls") Then
                    If Not importResIst Then
                        If MessageBox.Show(msg, "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            importResIst = True
                        End If
                    End If
                    panStartImport.Visible = False
                    panProgresImport.Visible = True
                    ImportFisiereResurse(s.ToString, enum_tipResursaImportata.eListeSalarii, importResIst)
                    cuResurse = True
#End Region
                End If
            Next
#End Region
#Region "Import indici"
            For Each s As String In lista.ToArray()
                If lista.Count = 0 Then Exit For
                If s.EndsWith(".isidc") Then
                    panStartImport.Visible = False
                    panProgresImport.Visible = True
                    ImportfisiereIndici(s.ToString)
                    cuIndici = True
                End If
            Next
#End Region
            'codCAEN null convert to 0
            If cuIndici Then
                completareIndiciCAEN()
            End If
            ' Counts packages refused during this run or an earlier one, since datasetComanda is
            ' only reset by mysetup.
            Dim u As Integer = datasetComanda.Tables("Oferte").Rows.Count
            If u > 0 Then
                MessageBox.Show("Unele pachete cu resurse nu au putut fi transferate in aplicatie deoarece Certificatul dvs nu va permite acest lucru. " & vbCrLf & _
                                "Apasati butonul <<Vizualizare pachete netransferate>> !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf panProgresImport.Visible Then
                MessageBox.Show("Transfer resurse terminat cu succes!")
                btnCancel.Text = "Inchide"
            End If
        Else
            ' In viewer mode every cu* flag stays false, so none of the follow-up blocks below
            ' run.
            Dim comanda As New frmComanda(datasetComanda)

            comanda.Show()
        End If
        ' After norms or resources, reference prices are regenerated for every CAEN code, using
        ' the reference prefix and date stored in the Versiune table.
        If cuNorme OrElse cuResurse Then
            Dim DataPretRef As Date = Optim.getDateValue(utilDB.executeScalar("SELECT DataPretRef FROM Versiune"))
            Dim prefixPretRef As Long = Optim.getLongValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))
            Dim listaCAEN As New List(Of Long)
            Dim dataadapter As New Data.SqlClient.SqlDataAdapter
            Dim selectcommand As New Data.SqlClient.SqlCommand
            Dim connectio As New Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            connectio.Open()
            selectcommand.Connection = connectio
            selectcommand.CommandText = "SELECT codCAEN FROM CAEN "
            Dim ds As New Data.DataSet
            ds.Clear()
            dataadapter.SelectCommand = selectcommand
            dataadapter.Fill(ds)
            For Each dr As DataRow In ds.Tables(0).Rows
                listaCAEN.Add(Optim.getLongValue(dr("codCAEN")))
            Next
            connectio.Close()
            frmComponenteVariabile.IndexareCAEN.GenereazaPreturi(prefixPretRef, DataPretRef, listaCAEN, False, True)
        End If
        ' After offers, older-year prices are deleted for materials priced both in the latest year
        ' and in earlier years. With latest year N, a material priced in N and N-2 loses its N-2
        ' row. A material priced only in N-1 and N-2 keeps both, because its newest price is not
        ' in year N.
        If cuOfCon OrElse cuOfInst Then
            'execute automat procedura daca sunt importuri specifice
            'materiele au prioritate in import
            'prin scriptul urmator se vor sterge toate preturile de referinta ale materialelor care au dublura
            'se pastraza doar ultimul pret de referinta
            Dim a As Date = Optim.getDateValue(utilDB.executeScalar("SELECT MAX(Data) FROM PretMaterialOferta"))
            Dim maxYear As Integer = a.Year
            Dim sql As String = " DELETE PretMaterialOferta " & _
                                "FROM PretMaterialOferta P " & _
                                "INNER JOIN " & _
                                " ( " & _
                                "SELECT * " & _
                                "FROM " & _
                                "      (SELECT codMaterialOferta,count(codMaterialOferta) as nr, MAX(Data) as MaxData, MIN(Data) as MinData" & _
                                "        FROM PretMaterialOferta" & _
                                "        GROUP BY codMaterialOferta HAVING count(codMaterialOferta)>1 ) X" & _
                                "        WHERE YEAR(X.MaxData)=" & maxYear & " AND YEAR(X.MinData)<" & maxYear & _
                                ") Y" & _
                                "  ON P.codMaterialOferta=Y.codMaterialOferta " & _
                                "WHERE YEAR(P.Data)<" & maxYear
            utilDB.executeNonQuery(sql)
        End If
        If cuIndici Then
            ' executeScalar returns the first row of the descending order, so Data1 and
            ' PrefixDATA1 belong to the newest index period.
            Dim Data1 As Date = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM IndiceCAEN ORDER BY PrefixData DESC"))
            Dim PrefixDATA1 As Long = Optim.getLongValue(utilDB.executeScalar("SELECT PrefixData FROM IndiceCAEN ORDER BY PrefixData DESC"))
            Dim DataPretRef As Date = Optim.getDateValue(utilDB.executeScalar("SELECT DataPretRef FROM Versiune"))
            Dim prefixPretRef As Long = Optim.getLongValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))
            ' Prices are regenerated only when the imported indices reach a newer period than the
            ' stored reference: prefix 5 against reference 4 regenerates with 5, while equal
            ' prefixes do nothing.
            If PrefixDATA1 > prefixPretRef Then

                Dim listaCAEN As New List(Of Long)
                Dim dataadapter As New Data.SqlClient.SqlDataAdapter
                Dim selectcommand As New Data.SqlClient.SqlCommand
                Dim connectio As New Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                connectio.Open()
                selectcommand.Connection = connectio
                selectcommand.CommandText = "SELECT codCAEN FROM CAEN "
                Dim ds As New Data.DataSet
                ds.Clear()
                dataadapter.SelectCommand = selectcommand
                dataadapter.Fill(ds)
                For Each dr As DataRow In ds.Tables(0).Rows
                    listaCAEN.Add(Optim.getLongValue(dr("codCAEN")))
                Next
                connectio.Close()
                frmComponenteVariabile.IndexareCAEN.GenereazaPreturi(PrefixDATA1, Data1, listaCAEN, True, True)
            End If
        End If
        If cuNorme Then
            Dim ind As New Indicatoare
            ' After norms, their estimated values are recalculated for all norms, since no filter
            ' text is passed.
            ind.CalculareValoareEstimataNorme(String.Empty, True, False)
        End If

        ' When anything was refused, the window goes back to the start panel and the same button
        ' becomes the viewer for the refused packages.
        If existaObiecteInComanda Then
            panProgresImport.Visible = False
            panStartImport.Visible = True
            btnImporta.Text = "Vizualizare pachete netransferate"
        End If
    End Sub
    ''' <summary>
    ''' verifica existanta indcelui 0 !
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Sub completareIndiciCAEN()
        ' Copies each index row stored under CAEN code 0 to every other CAEN code that has no
        ' index yet for that PrefixData. Three code-0 rows and four other codes give at most
        ' twelve new rows. The LEFT JOIN with IS NULL skips existing (codCAEN, PrefixData) pairs,
        ' so a second run adds nothing.
        Dim cls As New clsGetCod("IndiceCAEN", "codIndice")
        Dim iewIDSursa As Long = cls.getCodMax - 1 'caz codIndice iniaila este 1 (vechi) noi avem 0 codIndice null convertit.
        ' New codIndice values run consecutively from the base: if getCodMax returns 101 the
        ' inserted rows get 101, 102, 103 and so on, numbered by ROW_NUMBER over the source
        ' codIndice.
        Dim sql As String = "INSERT INTO IndiceCAEN" & vbNewLine & _
        "                      (codIndice, Data, PrefixData, Valoare, codCAEN)" & vbNewLine & _
        "SELECT     " & iewIDSursa & " + ROW_NUMBER() OVER(ORDER BY IndiceCAEN_Sursa.codIndice) AS codIndice, IndiceCAEN_Sursa.Data, IndiceCAEN_Sursa.PrefixData, IndiceCAEN_Sursa.Valoare, Link.codCAEN" & vbNewLine & _
"FROM         (SELECT     codCAEN, codIndice, Data, PrefixData, Valoare" & vbNewLine & _
"                       FROM          IndiceCAEN AS IndiceCAEN_1" & vbNewLine & _
"                       WHERE      (codCAEN = 0)) AS IndiceCAEN_Sursa INNER JOIN" & vbNewLine & _
"                          (SELECT     0 AS codSursa, codCAEN" & vbNewLine & _
"                            FROM          CAEN" & vbNewLine & _
"                            WHERE      (codCAEN <> 0)) AS Link ON IndiceCAEN_Sursa.codCAEN = Link.codSursa LEFT OUTER JOIN" & vbNewLine & _
"                      IndiceCAEN AS IndiceCAEN_Existenti ON Link.codCAEN = IndiceCAEN_Existenti.codCAEN AND " & vbNewLine & _
"                      IndiceCAEN_Sursa.PrefixData = IndiceCAEN_Existenti.PrefixData" & vbNewLine & _
"WHERE     (IndiceCAEN_Existenti.codIndice IS NULL)"

        utilDB.executeNonQuery(sql)
    End Sub

End Class
