' Decides whether a chosen SQL Server database may be opened by checking records whose codes fall
' in the reserved range 17000000000 to 20020000000 against the USB key and a certificate file of
' licensed series. validareDataConstructLaConectare is the entry point. It loads the
' import-package dataset (dsDataConstruct1) and the certificate dataset (dsCertificat1), scans the
' seven code tables once, then runs the checks in a fixed order and stops at the first failure.
' The last two checks get one retry: if they fail, actualizareCertificat downloads the certificate
' over FTP or copies it from a package, reloads dsCertificat1, and the check runs again with its
' messages turned on. The key state and ID come from the shared clsFormatareCelulaGrid instance
' throughout.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports System.IO
Imports System.Data.SqlClient
Imports System.Net

Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

#Region " Validare valabilitate Daca DataBase poate fi deschisa "
    ''' <summary>
    ''' Functie de validare a datelor din baza de date selectata fata de licenta USB si certificatul Data Construct.
    ''' </summary> 
    ''' <returns>True - daca baza de date poate fi deschisa
    ''' False - blocata , nu se poate lucra in ea!
    ''' </returns>
    Public Function validareDataConstructLaConectare(ByVal cnnDBstring As String) As Boolean
        ' Both datasets must load before anything else runs, because the later checks read
        ' dsDataConstruct1.PacheteImportare and dsCertificat1.Serii; if either load fails, the
        ' database is refused with no further checks.
        If fillDataConstruct(cnnDBstring) = False Then
            Return False
        Else
            If fillCertificat() = False Then
                Return False
            End If
        End If

        With clsFormatareCelulaGrid.GetInstance
            ' OrElse short-circuits, so getID_HASP is only called when a key is present. With no
            ' key, or with a key whose ID string equals the literal, the database is accepted and
            ' every check below is skipped.
            If ._HASPprezent = False OrElse (._HASPprezent = True AndAlso .getID_HASP(Type.GetType("System.Int64")).ToString = "934504003") Then
                Return True
            End If
        End With

        ' One flag per table: parteneri, material oferta, pret material oferta, indicatoare,
        ' capitole, articole, variante. They must start False because verificExistentaCoduriMAX
        ' only ever sets them to True.
        Dim existaCodMaxPart As Boolean = False
        Dim existaCodMaxMatOfe As Boolean = False
        Dim existaCodMaxPretMatOfe As Boolean = False
        Dim existaCodMaxInd As Boolean = False
        Dim existaCodMaxCap As Boolean = False
        Dim existaCodMaxArt As Boolean = False
        Dim existaCodMaxVar As Boolean = False

        ' The tables are scanned once here, and the same flags feed the next three checks. Each of
        ' those checks returns True at once when all seven flags are False.
        verificExistentaCoduriMAX(cnnDBstring, existaCodMaxPart, existaCodMaxMatOfe, existaCodMaxPretMatOfe, existaCodMaxInd, existaCodMaxCap, existaCodMaxArt, existaCodMaxVar)

        ' The checks run in this order: key presence, certificate file on disk, then recorded
        ' import packages. Any False ends the connection attempt.
        If validareLicentaUSBprezenta_codMaxDB(cnnDBstring, existaCodMaxPart, existaCodMaxMatOfe, existaCodMaxPretMatOfe, existaCodMaxInd, existaCodMaxCap, existaCodMaxArt, existaCodMaxVar) = False Then
            Return False
        End If

        If validareExistentaCertificat_codMaxDB(cnnDBstring, existaCodMaxPart, existaCodMaxMatOfe, existaCodMaxPretMatOfe, existaCodMaxInd, existaCodMaxCap, existaCodMaxArt, existaCodMaxVar) = False Then
            Return False
        End If

        If validareSeriiPacheteImportate_codMaxDB(cnnDBstring, existaCodMaxPart, existaCodMaxMatOfe, existaCodMaxPretMatOfe, existaCodMaxInd, existaCodMaxCap, existaCodMaxArt, existaCodMaxVar) = False Then
            Return False
        End If

        ' The first call passes False so no message is shown and a failure leads to the update
        ' prompt instead. After a successful update, the second call passes True so a remaining
        ' gap is reported through afiseazaPacheteLipsa.
        If validareSeriiPacheteImportate_cu_Certificatul(cnnDBstring, False) = False Then
            If actualizareCertificat(cnnDBstring) = False Then
                Return False
            End If
            If validareSeriiPacheteImportate_cu_Certificatul(cnnDBstring, True) = False Then
                Return False
            End If
        End If

        ' This uses the same silent-then-verbose retry as above. If both checks fail, the user can
        ' be asked to update the certificate twice in one attempt.
        If validareCodMaxCertificat_codMaxDB(cnnDBstring, False) = False Then
            If actualizareCertificat(cnnDBstring) = False Then
                Return False
            End If
            If validareCodMaxCertificat_codMaxDB(cnnDBstring, True) = False Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Functie de verificare existenta coduri maxime care ar fi provenit din importuri din DataConstruct.
    ''' </summary>
    Private Sub verificExistentaCoduriMAX(ByVal cnnDBstring As String, ByRef existaCodMaxPart As Boolean, ByRef existaCodMaxMatOfe As Boolean, ByRef existaCodMaxPretMatOfe As Boolean, ByRef existaCodMaxInd As Boolean, ByRef existaCodMaxCap As Boolean, ByRef existaCodMaxArt As Boolean, ByRef existaCodMaxVar As Boolean)
        ' The connection is created here and passed to utilDB.executeScalar for each query. This
        ' method never opens or disposes it itself.
        Dim cnn As New SqlClient.SqlConnection(cnnDBstring)
        Dim sqlComm As String = ""

        ' Both bounds are inclusive: codes 17000000000 and 20020000000 count, but 16999999999 and
        ' 20020000001 do not. Any count above zero raises the flag. The same pattern repeats for
        ' the other six tables.
        sqlComm = "SELECT COUNT(codPartener) FROM Parteneri WHERE codPartener>=17000000000 AND codPartener<=20020000000"
        If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
            existaCodMaxPart = True
        End If

        sqlComm = "SELECT COUNT(codMaterialOferta) FROM MaterialOferta WHERE codMaterialOferta>=17000000000 AND codMaterialOferta<=20020000000"
        If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
            existaCodMaxMatOfe = True
        End If

        sqlComm = "SELECT COUNT(codPretMaterialOferta) FROM PretMaterialOferta WHERE codPretMaterialOferta>=17000000000 AND codPretMaterialOferta<=20020000000"
        If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
            existaCodMaxPretMatOfe = True
        End If

        sqlComm = "SELECT COUNT(codIndicator) FROM Indicatoare WHERE codIndicator>=17000000000 AND codIndicator<=20020000000"
        If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
            existaCodMaxInd = True
        End If

        sqlComm = "SELECT COUNT(codCapitol) FROM Capitole WHERE codCapitol>=17000000000 AND codCapitol<=20020000000"
        If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
            existaCodMaxCap = True
        End If

        sqlComm = "SELECT COUNT(codArticol) FROM Articole WHERE codArticol>=17000000000 AND codArticol<=20020000000"
        If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
            existaCodMaxArt = True
        End If

        sqlComm = "SELECT COUNT(codVarianta) FROM Variante WHERE codVarianta>=17000000000 AND codVarianta<=20020000000"
        If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
            existaCodMaxVar = True
        End If

    End Sub

    ''' <summary>
    ''' Validare existenta licenta USB pentru baza de date selectata.
    ''' True - daca licenta exista sau baza de date nu contine resurse transferate
    ''' False - daca baza de date contine resurse transferate din Data Construct si licenta USB lipseste!
    ''' </summary>
    Private Function validareLicentaUSBprezenta_codMaxDB(ByVal cnnDBstring As String, ByVal existaCodMaxPart As Boolean, ByVal existaCodMaxMatOfe As Boolean, ByVal existaCodMaxPretMatOfe As Boolean, ByVal existaCodMaxInd As Boolean, ByVal existaCodMaxCap As Boolean, ByVal existaCodMaxArt As Boolean, ByVal existaCodMaxVar As Boolean) As Boolean
        Dim cnn As New SqlClient.SqlConnection(cnnDBstring)
        Dim sqlComm As String = ""

        With clsFormatareCelulaGrid.GetInstance

            ' The empty first branch means a database with no reserved codes falls through to
            ' True. Only when some reserved code exists and no key is present is the warning shown
            ' and False returned. With a key present, this check always passes.
            If existaCodMaxPart = False AndAlso existaCodMaxMatOfe = False AndAlso existaCodMaxPretMatOfe = False AndAlso existaCodMaxInd = False AndAlso existaCodMaxCap = False AndAlso existaCodMaxArt = False AndAlso existaCodMaxVar = False Then
            ElseIf ._HASPprezent = False Then
                MessageBox.Show("Baza de date la care doriti sa va conectati contine resurse transferate din Data Construct," & vbNewLine & _
                                "resurse care nu pot fi accesate cu versiunea GRATUITA a aplicatiei ISDP !" & vbNewLine & _
                                "Contactati departamentul Marketing GarneTo la tel. 0200 555.010 pentru a afla cum puteti intra in posesia acestui pachet de date!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End With

        Return True
    End Function


    ''' <summary>
    ''' Validare existenta certificat Data Construct pentru baza de date selectata.
    ''' True - daca certificatul exista, a fost incarcat sau baza de date nu contine resurse transferate
    ''' False - daca certificatul lipseste si nu a putut fi incarcat!
    ''' </summary>
    Private Function validareExistentaCertificat_codMaxDB(ByVal cnnDBstring As String, ByVal existaCodMaxPart As Boolean, ByVal existaCodMaxMatOfe As Boolean, ByVal existaCodMaxPretMatOfe As Boolean, ByVal existaCodMaxInd As Boolean, ByVal existaCodMaxCap As Boolean, ByVal existaCodMaxArt As Boolean, ByVal existaCodMaxVar As Boolean) As Boolean
        Dim cnn As New SqlClient.SqlConnection(cnnDBstring)
        Dim sqlComm As String = ""

        With clsFormatareCelulaGrid.GetInstance

            ' This check passes when there are no reserved codes, or when either the key-specific
            ' file Certificat<ID>.dc or CertificatDemoma.dc exists in the Certificate folder under
            ' the startup path.
            If existaCodMaxPart = False AndAlso existaCodMaxMatOfe = False AndAlso existaCodMaxPretMatOfe = False AndAlso existaCodMaxInd = False AndAlso existaCodMaxCap = False AndAlso existaCodMaxArt = False AndAlso existaCodMaxVar = False Then
            ElseIf File.Exists(Application.StartupPath & "\Certificate\Certificat" & .getID_HASP(Type.GetType("System.Int64")).ToString & ".dc") = False AndAlso File.Exists(Application.StartupPath & "\Certificate\CertificatDemoma.dc") = False Then
                ' If the CertificatLipsa.dc marker file is present, no recovery is offered: the
                ' user is warned and the database is refused.
                If File.Exists(Application.StartupPath & "\Certificate\CertificatLipsa.dc") = True Then
                    MessageBox.Show("Lipseste certificatul Data Construct !" & vbNewLine & "Contactati departamentul MK GarneTo la tel. 0200 555.010 pentru a va remedia problema in cel mai scurt timp!", "Certificat lipsa", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Else
                    ' Yes starts a download, No lets the user pick a package file, and Cancel or
                    ' closing the box refuses the database.
                    Dim rez As System.Windows.Forms.DialogResult = MessageBox.Show("Lipseste certificatul din locatia : " & Application.StartupPath & "\Certificate\Certificat" & .getID_HASP(Type.GetType("System.Int64")).ToString & ".dc" & vbNewLine & _
                                                                                   "Apasati <YES> pentru descarcarea automata a certificatului de pe www.furnizor-software.example (daca aveti conexiune la internet) " & vbNewLine & _
                                                                                   "sau <No> daca pachetul cu certificatul il aveti in alta locatie pe calculator sau pe stick USB", "Incarca certificat", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                    If rez = Windows.Forms.DialogResult.Yes Then
                        ' AndAlso means the download is only tried when getStareHasp reports
                        ' licentaActiva. Any other key state returns False without touching the
                        ' network.
                        If clsDrepturiAplicatie.getStareHasp = clsDrepturiAplicatie.tipStareHasp.licentaActiva AndAlso certificatDescarcatAutomat() Then
                            ' The new file is loaded only when Serii is still empty. If
                            ' certificate rows are already loaded, False is returned and the file
                            ' just downloaded is not read here.
                            If dsCertificat1.Serii.Rows.Count = 0 Then
                                If fillCertificat() = False Then Return False
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    ElseIf rez = Windows.Forms.DialogResult.No Then
                        Dim ofd As New OpenFileDialog
                        ofd.Title = "Selectati Pachetul cu certificatul"
                        ofd.Filter = "Garneto DataConstruct |*.isdc;*.zip"
                        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Dim frmMyFrm As New frmImportExportNewMain
                            Dim caleFileZip As String = ofd.FileName
                            ' The text after the last backslash becomes the file name. For
                            ' example, C:\pachete\cert.zip gives cert.zip.
                            Dim numeFileZip As String = ofd.FileName.Substring(ofd.FileName.LastIndexOf("\"c) + 1)
                            ' verificaFisiere runs first, and copiazaCertificat then receives the
                            ' form's lista. The certificate is then read back through
                            ' fillCertificat below.
                            frmMyFrm.verificaFisiere(caleFileZip, numeFileZip)
                            frmMyFrm.copiazaCertificat(frmMyFrm.lista)

                            ' As with the download path, the reload needs an active licence and an
                            ' empty Serii table. Otherwise the copied package is not loaded and
                            ' the database is refused.
                            If clsDrepturiAplicatie.getStareHasp = clsDrepturiAplicatie.tipStareHasp.licentaActiva AndAlso dsCertificat1.Serii.Rows.Count = 0 Then
                                If fillCertificat() = False Then Return False
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If
            End If


        End With

        Return True
    End Function

    ''' <summary>
    ''' Functie de validare a pachetelor importate cand baza de date contine resurse transferate din Data Construct.
    ''' True - pachetele importate sunt inregistrate sau cheia HASP este acceptata
    ''' False - exista resurse transferate care nu au fost inregistrate ca fiind transferate!
    ''' </summary>
    Private Function validareSeriiPacheteImportate_codMaxDB(ByVal cnnDBstring As String, ByVal existaCodMaxPart As Boolean, ByVal existaCodMaxMatOfe As Boolean, ByVal existaCodMaxPretMatOfe As Boolean, ByVal existaCodMaxInd As Boolean, ByVal existaCodMaxCap As Boolean, ByVal existaCodMaxArt As Boolean, ByVal existaCodMaxVar As Boolean) As Boolean
        Dim cnn As New SqlClient.SqlConnection(cnnDBstring)
        Dim sqlComm As String = ""

        ' An empty import-package table is reloaded first. A failed reload refuses the database
        ' before the code flags are even looked at.
        If dsDataConstruct1.PacheteImportare.Rows.Count = 0 Then
            If fillDataConstruct(cnnDBstring) = False Then Return False
        End If

        With clsFormatareCelulaGrid.GetInstance

            ' The key-ID list only matters when reserved codes exist but no import packages are
            ' recorded, even after the reload above.
            If existaCodMaxPart = False AndAlso existaCodMaxMatOfe = False AndAlso existaCodMaxPretMatOfe = False AndAlso existaCodMaxInd = False AndAlso existaCodMaxCap = False AndAlso existaCodMaxArt = False AndAlso existaCodMaxVar = False Then
            ElseIf dsDataConstruct1.PacheteImportare.Rows.Count = 0 Then
                reconstructieDsDataConstruct(cnnDBstring, existaCodMaxPart, existaCodMaxMatOfe, existaCodMaxPretMatOfe, existaCodMaxInd, existaCodMaxCap, existaCodMaxArt, existaCodMaxVar)
                ' The accepted key IDs are held as strings and compared with getID_HASP converted
                ' by ToString. The comparison is exact, so a formatting difference fails.
                Dim listaCodSalva As New List(Of String)

                listaCodSalva.Add("1107554876")
                listaCodSalva.Add("1128167469")
                listaCodSalva.Add("1184529965")
                listaCodSalva.Add("1365604605")
                listaCodSalva.Add("197279959")
                listaCodSalva.Add("286195129")
                listaCodSalva.Add("384660699")
                listaCodSalva.Add("762136543")
                listaCodSalva.Add("731141312")
                listaCodSalva.Add("266597191")
                listaCodSalva.Add("218019701")

                ' No key present, or a key whose ID is among the eleven listed values, passes. Any
                ' other key gets the warning and False.
                If ._HASPprezent = False OrElse (._HASPprezent = True AndAlso listaCodSalva.Contains(.getID_HASP(Type.GetType("System.Int64")).ToString)) Then
                    Return True
                Else
                    MessageBox.Show("Baza de date la care doriti sa va conectati contine resurse transferate din Data Construct," & vbNewLine & _
                                    "resurse care nu au fost inregistrate ca fiind transferate!" & vbNewLine & _
                                    "Contactati departamentul IT GarneTo la tel. 0200 555.010 pentru remedierea problemei!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
        End With

        Return True
    End Function

    ''' <summary>
    ''' Verifica daca fiecare pachet de indicatori importat are in certificat o serie activa cu versiune cel putin egala.
    ''' True - daca toate pachetele verificate sunt acoperite de certificat
    ''' False - daca exista pachete care nu sunt acoperite de certificat!
    ''' </summary>
    ''' <param name="cnnDBstring">String de conectare al DataBase-ului</param>
    Private Function validareSeriiPacheteImportate_cu_Certificatul(ByVal cnnDBstring As String, ByVal afisareMesajPacheteLipsa As Boolean) As Boolean
        ' Both datasets are reloaded if empty, so this method can be called on its own. A failed
        ' load counts as a failed check.
        If dsDataConstruct1.PacheteImportare.Rows.Count = 0 Then
            If fillDataConstruct(cnnDBstring) = False Then Return False
        End If
        If dsCertificat1.Serii.Rows.Count = 0 Then
            If fillCertificat() = False Then Return False
        End If

        '******************************************************
        '** Verificare certificat in baza de date
        '******************************************************

        For Each drPachet As DataRow In dsDataConstruct1.PacheteImportare.Rows
            Dim seriePchDC As String = drPachet("SeriePachetDC").ToString
            ' ToLower with IndexOf = 0 is a case-insensitive starts-with test. Series starting
            ' with "of" or "div" pass without any check here; only "ind" series are matched
            ' against the certificate.
            If seriePchDC.ToLower.IndexOf("of") = 0 Then
                '** Pentru serii pachete ofertare
            ElseIf seriePchDC.ToLower.IndexOf("ind") = 0 Then
                '** Pentru serii indicatoare
                If dsCertificat1.Serii.Select("SerieLicenta LIKE '" & seriePchDC.Substring(0, seriePchDC.LastIndexOf("_")) & "%' AND Activ=True AND Versiune>=" & Optim.getLongValue(drPachet("Versiune"))).Length = 0 Then
                    If afisareMesajPacheteLipsa = True Then
                        ' The first uncovered package ends the loop. The missing-package list is
                        ' shown only on the verbose second run.
                        afiseazaPacheteLipsa()
                    End If
                    Return False
                End If
            ElseIf seriePchDC.ToLower.IndexOf("div") = 0 Then
                '** Pentru serii active diverse
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Validare faptul ca resursele transferate din baza de date sunt acoperite de seriile din Certificat
    ''' True - toate resursele transferate din baza de date sunt acoperite de certificat
    ''' False - exista resurse transferate in baza de date care nu figureaza in certificat!!!
    ''' </summary>
    Private Function validareCodMaxCertificat_codMaxDB(ByVal cnnDBstring As String, ByVal afisareMesajPacheteLipsa As Boolean) As Boolean
        Dim cnn As New SqlClient.SqlConnection(cnnDBstring)
        Dim sqlComm As String = ""
        Dim existaCodMaxPart As Boolean = False
        Dim existaCodMaxMatOfe As Boolean = False
        Dim existaCodMaxPretMatOfe As Boolean = False
        Dim existaCodMaxInd As Boolean = False
        Dim existaCodMaxCap As Boolean = False
        Dim existaCodMaxArt As Boolean = False
        Dim existaCodMaxVar As Boolean = False

        ' When the certificate has series, the database is checked against them. With no series at
        ' all, any reserved code in any table is enough to fail.
        If dsCertificat1.Serii.Rows.Count > 0 Then

            For Each drCert As DataRow In dsCertificat1.Serii.Rows
                ' codMaxPachet goes through getLongValue and ToString, so the number is placed in
                ' the SQL text as plain digits.
                Dim codMaxPachet As String = Optim.getLongValue(drCert("codMaxPachet")).ToString
                Dim seriePachetActiv As Boolean = CBool(drCert("Activ"))
                Dim serieCertificat As String = drCert("SerieLicenta").ToString
                Dim VersiuneCertificat As Int64 = Optim.getLongValue(drCert("Versiune"))

                '** Daca seria din certificat este inactiva si contine resursele de ofertare, verific existenta resurselor cu codMaxPachet
                If seriePachetActiv = False AndAlso serieCertificat.ToLower.IndexOf("of") = 0 Then
                    ' The flags are reset for each series, so a hit from an earlier series cannot
                    ' carry over.
                    existaCodMaxPart = False
                    existaCodMaxMatOfe = False
                    existaCodMaxPretMatOfe = False

                    '** Verificare existenta resurse adaugate pentru certificatul Expirat
                    sqlComm = "SELECT COUNT(codPartener) FROM Parteneri WHERE codPartener=" & codMaxPachet
                    If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
                        existaCodMaxPart = True
                    End If

                    sqlComm = "SELECT COUNT(codMaterialOferta) FROM MaterialOferta WHERE codMaterialOferta=" & codMaxPachet
                    If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
                        existaCodMaxMatOfe = True
                    End If

                    sqlComm = "SELECT COUNT(codPretMaterialOferta) FROM PretMaterialOferta WHERE codPretMaterialOferta=" & codMaxPachet
                    If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
                        existaCodMaxPretMatOfe = True
                    End If

                    If existaCodMaxPart = True OrElse existaCodMaxMatOfe = True OrElse existaCodMaxPretMatOfe = True Then
                        If afisareMesajPacheteLipsa = True Then
                            MessageBox.Show("Baza de date la care doriti sa va conectati contine resurse transferate din Data Construct," & vbNewLine & _
                                            "resurse care nu figureaza si in Certificatul aferent licentei USB")
                        End If
                        Return False
                    End If
                    '** Daca seria din certificat este inactiva si contine resursele pentru indicatori, verific existenta resurselor cu codMaxPachet
                ElseIf seriePachetActiv = False AndAlso serieCertificat.ToLower.IndexOf("ind") = 0 Then
                    existaCodMaxInd = False
                    existaCodMaxCap = False
                    existaCodMaxArt = False
                    existaCodMaxVar = False
                    '** Verificare existenta resurse adaugate pentru certificatul Expirat
                    sqlComm = "SELECT COUNT(codIndicator) FROM Indicatoare WHERE codIndicator=" & codMaxPachet
                    If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
                        existaCodMaxInd = True
                    End If

                    sqlComm = "SELECT COUNT(codCapitol) FROM Capitole WHERE codCapitol=" & codMaxPachet
                    If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
                        existaCodMaxCap = True
                    End If

                    sqlComm = "SELECT COUNT(codArticol) FROM Articole WHERE codArticol=" & codMaxPachet
                    If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
                        existaCodMaxArt = True
                    End If

                    sqlComm = "SELECT COUNT(codVarianta) FROM Variante WHERE codVarianta=" & codMaxPachet
                    If Optim.getIntegerValue(utilDB.executeScalar(sqlComm, cnn)) > 0 Then
                        existaCodMaxVar = True
                    End If

                    If existaCodMaxInd = True OrElse existaCodMaxCap = True OrElse existaCodMaxArt = True OrElse existaCodMaxVar = True Then
                        If afisareMesajPacheteLipsa = True Then
                            MessageBox.Show("Baza de date la care doriti sa va conectati contine norme transferate din Data Construct," & vbNewLine & _
                                            "resurse care nu figureaza si in Certificatul aferent licentei USB")
                        End If
                        Return False
                    End If
                End If
            Next

            '***************************************************************************
            '** Verificare inregistrari in tabelele de ofertare sa fie mai mici codMax certificat
            '***************************************************************************

            existaCodMaxPart = False
            existaCodMaxMatOfe = False
            existaCodMaxPretMatOfe = False

            Dim codMaxCertificat As Long = 0
            Dim codMaxDB As Long = 0

            ' The sort puts the largest codMaxPachet of the active "of" series first, and that row
            ' supplies the ceiling. With no active "of" series, the ceiling stays 0, so any
            ' reserved offer code fails.
            If dsCertificat1.Serii.Select("SerieLicenta LIKE 'of%' AND Activ=True ", "codMaxPachet DESC").Length > 0 Then
                codMaxCertificat = Optim.getLongValue(dsCertificat1.Serii.Select("SerieLicenta LIKE 'of%' AND Activ=True ", "codMaxPachet DESC")(0).Item("codMaxPachet"))
            End If

            '**Verificare Partener
            sqlComm = "SELECT MAX(codPartener) FROM Parteneri WHERE codPartener>=17000000000 AND codPartener<=20020000000"
            codMaxDB = Optim.getLongValue(utilDB.executeScalar(sqlComm, cnn))
            ' For example, a ceiling of 17000001000 with a highest Parteneri code of 17000001200
            ' sets the flag, and the database is refused.
            If codMaxDB > codMaxCertificat Then
                existaCodMaxPart = True
            End If

            '**Verificare MaterialOferta
            sqlComm = "SELECT MAX(codMaterialOferta) FROM MaterialOferta WHERE codMaterialOferta>=17000000000 AND codMaterialOferta<=20020000000"
            codMaxDB = Optim.getLongValue(utilDB.executeScalar(sqlComm, cnn))
            If codMaxDB > codMaxCertificat Then
                existaCodMaxMatOfe = True
            End If

            '**Verificare PretMaterialOferta
            sqlComm = "SELECT MAX(codPretMaterialOferta) FROM PretMaterialOferta WHERE codPretMaterialOferta>=17000000000 AND codPretMaterialOferta<=20020000000"
            codMaxDB = Optim.getLongValue(utilDB.executeScalar(sqlComm, cnn))
            If codMaxDB > codMaxCertificat Then
                existaCodMaxPretMatOfe = True
            End If

            If existaCodMaxPart = True OrElse existaCodMaxMatOfe = True OrElse existaCodMaxPretMatOfe = True Then
                If afisareMesajPacheteLipsa = True Then
                    MessageBox.Show("Baza de date la care doriti sa va conectati contine resurse transferate din Data Construct," & vbNewLine & _
                                    "resurse care nu figureaza si in Certificatul aferent licentei USB")
                End If
                Return False
            End If

            '***************************************************************************
            '** Verificare inregistrari in tabelele de indicatori sa fie mai mici codMax certificat
            '***************************************************************************
            existaCodMaxInd = False
            existaCodMaxCap = False
            existaCodMaxArt = False
            existaCodMaxVar = False
            ' The ceiling is rebuilt from the active "ind" series, so offer and norm tables are
            ' each compared against their own series.
            codMaxCertificat = 0
            codMaxDB = 0

            If dsCertificat1.Serii.Select("SerieLicenta LIKE 'ind%' AND Activ=True ", "codMaxPachet DESC").Length > 0 Then
                codMaxCertificat = Optim.getLongValue(dsCertificat1.Serii.Select("SerieLicenta LIKE 'ind%' AND Activ=True ", "codMaxPachet DESC")(0).Item("codMaxPachet"))
            End If

            '**Verificare Indicatori
            sqlComm = "SELECT MAX(codIndicator) FROM Indicatoare WHERE codIndicator>=17000000000 AND codIndicator<=20020000000"
            codMaxDB = Optim.getLongValue(utilDB.executeScalar(sqlComm, cnn))
            If codMaxDB > codMaxCertificat Then
                existaCodMaxInd = True
            End If

            '**Verificare Capitole
            sqlComm = "SELECT MAX(codCapitol) FROM Capitole WHERE codCapitol>=17000000000 AND codCapitol<=20020000000"
            codMaxDB = Optim.getLongValue(utilDB.executeScalar(sqlComm, cnn))
            If codMaxDB > codMaxCertificat Then
                existaCodMaxCap = True
            End If

            '**Verificare Articole
            sqlComm = "SELECT MAX(codArticol) FROM Articole WHERE codArticol>=17000000000 AND codArticol<=20020000000"
            codMaxDB = Optim.getLongValue(utilDB.executeScalar(sqlComm, cnn))
            If codMaxDB > codMaxCertificat Then
                existaCodMaxArt = True
            End If

            '**Verificare Variante
            sqlComm = "SELECT MAX(codVarianta) FROM Variante WHERE codVarianta>=17000000000 AND codVarianta<=20020000000"
            codMaxDB = Optim.getLongValue(utilDB.executeScalar(sqlComm, cnn))
            If codMaxDB > codMaxCertificat Then
                existaCodMaxVar = True
            End If

            If existaCodMaxInd = True OrElse existaCodMaxCap = True OrElse existaCodMaxArt = True OrElse existaCodMaxVar = True Then
                If afisareMesajPacheteLipsa = True Then
                    MessageBox.Show("Baza de date la care doriti sa va conectati contine norme transferate din Data Construct," & vbNewLine & _
                                    "resurse care nu figureaza si in Certificatul aferent licentei USB")
                End If
                Return False
            End If
        Else
            ' Here the flags are still False from their declarations. This path therefore reduces
            ' to whether any reserved code exists anywhere.
            verificExistentaCoduriMAX(cnnDBstring, existaCodMaxPart, existaCodMaxMatOfe, existaCodMaxPretMatOfe, existaCodMaxInd, existaCodMaxCap, existaCodMaxArt, existaCodMaxVar)

            If existaCodMaxPart = True OrElse existaCodMaxMatOfe = True OrElse existaCodMaxPretMatOfe = True OrElse existaCodMaxInd = True OrElse existaCodMaxCap = True OrElse existaCodMaxArt = True OrElse existaCodMaxVar = True Then
                If afisareMesajPacheteLipsa = True Then
                    MessageBox.Show("Baza de date la care doriti sa va conectati contine resurse transferate din Data Construct," & vbNewLine & _
                                    "resurse care nu figureaza si in Certificatul aferent licentei USB")
                End If
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub reconstructieDsDataConstruct(ByVal cnnDBstring As String, ByVal existaCodMaxPart As Boolean, ByVal existaCodMaxMatOfe As Boolean, ByVal existaCodMaxPretMatOfe As Boolean, ByVal existaCodMaxInd As Boolean, ByVal existaCodMaxCap As Boolean, ByVal existaCodMaxArt As Boolean, ByVal existaCodMaxVar As Boolean)

    End Sub

#End Region

#Region "Descarcare"

    ''' <summary>
    ''' The key-specific certificate is downloaded over FTP into
    ''' Certificate\Certificat&lt;ID&gt;.dc, the same path validareExistentaCertificat looks for.
    ''' Any exception shows msgErr with the error text and returns False.
    ''' </summary>
    Private Function certificatDescarcatAutomat() As Boolean
        Dim s As clsGetIt
        Dim strPathSource As String = Application.StartupPath
        Dim userFTP As String
        Dim passwordFTP As String

        s = New clsGetIt
        With clsFormatareCelulaGrid.GetInstance

            Try
                ' Creare director Certificate daca nu exista
                If Not Directory.Exists(Application.StartupPath & "\Certificate") Then
                    Dim dirExp As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath & "\Certificate")
                End If

                ' The FTP path, user and password all come from clsGetIt.getId rather than from
                ' this form.
                Dim FTPpath As String = s.getId(10)
                userFTP = s.getId(13)
                passwordFTP = s.getId(14)

                Const tipPachet As String = "Certificat"

                Dim StrHasp As String = .getID_HASP(Type.GetType("System.Int64")).ToString

                Dim finishDownload As Boolean = True

                '*********************************************************************************
                '** Descarcare certificat

                Dim connectFTP As FtpWebRequest
                ' The remote name mirrors the local file name, for example
                ' <FTPpath>/Certificat<ID>.dc.
                connectFTP = DirectCast(WebRequest.Create(FTPpath & "/" & tipPachet & "" & StrHasp & ".dc"), FtpWebRequest)
                connectFTP.Credentials = New NetworkCredential(userFTP, passwordFTP)
                ' KeepAlive False closes the control connection after this single request.
                ' UseBinary keeps the bytes unchanged.
                connectFTP.KeepAlive = False
                connectFTP.UseBinary = True
                connectFTP.Method = System.Net.WebRequestMethods.Ftp.DownloadFile

                Using response As FtpWebResponse = DirectCast(connectFTP.GetResponse, FtpWebResponse)


                    Using responseStream As Stream = response.GetResponseStream()


                        ' Daca nu exista fisier, sa fie creat fisier nou in destinatia respectiva
                        Using fs As New FileStream(Application.StartupPath & "\Certificate\" & tipPachet & "" & StrHasp & ".dc", System.IO.FileMode.Create)


                            ' Data is copied in 2048-byte chunks until Read returns 0. The final
                            ' pass writes zero bytes, which has no effect.
                            Dim bytesBuffer As Byte() = New Byte(2047) {}
                            Dim bytesRead As Integer = 0

                            Do
                                'Read Data
                                bytesRead = responseStream.Read(bytesBuffer, 0, bytesBuffer.Length)
                                'write data
                                fs.Write(bytesBuffer, 0, bytesRead)

                            Loop While bytesRead <> 0

                            responseStream.Close()
                            fs.Flush()
                            fs.Close()

                        End Using

                        responseStream.Close()
                    End Using
                    response.Close()
                End Using
                ' True is reached only after the whole response has been copied to disk. The file
                ' contents are not checked here; fillCertificat does that later.
                Return True
            Catch ex As Exception
                Dim msgErrorNuExistaPachetePchehactDescarcat As New msgErr("Contactati serviciul tehnic GarneTo la 0200 555.010 si transmiteti mesajul de mai jos: " & vbNewLine & ex.Message, "Descarcarea certificatului automat a esuat")
                msgErrorNuExistaPachetePchehactDescarcat.ShowDialog()
                Return False
            End Try
        End With
    End Function

    ''' <summary>
    ''' The user is asked to refresh the certificate: Yes downloads it, No copies it from a chosen
    ''' package, and Cancel returns False. Either success path ends by reloading dsCertificat1
    ''' through fillCertificat, and its result becomes the return value.
    ''' </summary>
    Private Function actualizareCertificat(ByVal cnnDBstring As String) As Boolean
        Dim cnn As New SqlClient.SqlConnection(cnnDBstring)
        Dim sqlComm As String = ""
        Dim rezultatIntrebareConfirmare As Windows.Forms.DialogResult

        '*******************************************************************************
        '** incarcare certificat nou
        '*******************************************************************************
        rezultatIntrebareConfirmare = MessageBox.Show("Pentru a va conecta la aceasta baza de date trebuie sa actualizati Certificatul Data Construct " & vbNewLine & _
                                                      "Apasati <YES> pentru actualizarea automata a certificatului de pe www.furnizor-software.example (daca aveti conexiune la internet) " & vbNewLine & _
                                                      "sau <No> daca o versiune noua a certificatului il aveti in alta locatie pe calculator sau pe stick USB", _
                                                      "Actualizare certificat", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If rezultatIntrebareConfirmare = Windows.Forms.DialogResult.Yes Then
            ' Unlike validareExistentaCertificat, this path does not check the licence state or
            ' require an empty Serii table before reloading.
            If certificatDescarcatAutomat() = True Then
                If fillCertificat() = False Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        ElseIf rezultatIntrebareConfirmare = Windows.Forms.DialogResult.No Then
            Dim ofd As New OpenFileDialog
            ofd.Title = "Selectati Pachetul cu certificatul"
            ofd.Filter = "Garneto DataConstruct |*.isdc;*.zip"
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim frmMyFrm As New frmImportExportNewMain
                Dim caleFileZip As String = ofd.FileName
                ' The file name is taken after the last backslash, as in the missing-certificate
                ' path, before the package is checked and its certificate copied.
                Dim numeFileZip As String = ofd.FileName.Substring(ofd.FileName.LastIndexOf("\"c) + 1)
                frmMyFrm.verificaFisiere(caleFileZip, numeFileZip)
                frmMyFrm.copiazaCertificat(frmMyFrm.lista)

                If fillCertificat() = False Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function
#End Region

End Class
