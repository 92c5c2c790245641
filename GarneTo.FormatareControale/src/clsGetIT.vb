' Loads the table of encrypted values behind getId from formatari.xml in the application folder.
' That file is a password-protected zip whose first entry is XML with an inline schema. getId
' fills the shared clsFormatareCelulaGrid instance on first use and afterwards answers lookups
' from it. IaDatasetIt builds the dataset along a chain: ExtMem decompresses into memory,
' XmlDocument parses the result, and dsIt.ReadXml loads it. Failures come back as Nothing inside
' the loader and as the string "err" from getId; getId's own checks show a message box first.
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports System.Globalization
Imports ICSharpCode.SharpZipLib.Zip


Public Class clsGetIt
    Private Const _sufixFisXML As String = "_________dvzexpis"
    ''' <summary>
    ''' Returns Nothing on a wrong password, on low free memory or on any exception, leaving getId
    ''' to answer "err".
    ''' </summary>
    Private Function IaDatasetIt(ByVal calearhiva As String) As dsIt

        Dim formatareIt As dsIt
        Dim arh As New clsArhP
        Dim parola As String = arh.arhivaXmlOf
        Try
            Dim caleDinumeArhiva As String = calearhiva
            Dim readerMem = ExtMem(caleDinumeArhiva, parola)
            If IsNothing(readerMem) Then
                Return Nothing
            End If
            Dim readerIt As BinaryReader = New BinaryReader(readerMem)

            ' ExtMem leaves the stream positioned after the last byte written; without this
            ' rewind, Load would find no data and throw.
            readerMem.Seek(0, SeekOrigin.Begin)

            Dim xmlDocIt As XmlDocument = New XmlDocument()
            ' With no resolver, external DTDs or entities referenced by the XML are not fetched.
            xmlDocIt.XmlResolver = Nothing
            Dim memAlocataDisponibila As Double
            Dim memTotalDisponibilaFizica As ULong
            memTotalDisponibilaFizica = My.Computer.Info.AvailablePhysicalMemory    'This is the Free Physical Memory
            ' AvailablePhysicalMemory is in bytes, and dividing twice by 1024 gives megabytes:
            ' 8,388,608 bytes gives 8 MB, which is under the 10 MB limit and stops the load.
            memAlocataDisponibila = (memTotalDisponibilaFizica / 1024) / 1024
            If memAlocataDisponibila < 10 Then
                MessageBox.Show("Memorie RAM libera insuficienta pentru incarcare formatarilor. " & vbCrLf & _
                            "Memoria disponibila necesara tebuie sa fie de minim 10 MB." & vbCrLf & _
                            "Va rugam sa Inchideti celelalte aplicatii sau restartati calculatorul," & vbCrLf & _
                            "dupa care redeschideti aplicatia", "Atentie! " & vbCrLf & " Memorie disp:" & memAlocataDisponibila.ToString _
                            , MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End If
            xmlDocIt.Load(readerMem)
            ' The XML now lives in xmlDocIt, so the decompressed buffer is released before the
            ' dataset copy is built.
            readerMem.Flush()
            readerMem.Dispose()
            GC.Collect()


            Dim stringReaderIt As StringReader
            stringReaderIt = New StringReader(xmlDocIt.InnerXml)


            formatareIt = New dsIt
            ' ReadSchema takes the table layout from the schema inside the XML before loading its
            ' rows.
            formatareIt.ReadXml(stringReaderIt, XmlReadMode.ReadSchema)
            stringReaderIt = Nothing
            GC.Collect()

            readerIt.Close()

            Return formatareIt


        Catch ex As Exception
            ' Cultures in this list get advice to change regional format settings instead of the
            ' generic incompatible-file text; the match is on the exact English display name.
            Select Case CultureInfo.CurrentCulture.EnglishName
                Case "Romanian (Moldova)", "Amharic (Ethiopia)", "Armenian (Armenia)", "Assamese (India)", "Bangla (Bangladesh)" _
                    , "Bangla (India)", "Burmese (Myanmar)", "Central Atlas Tamazight (Tifinagh) (Morocco)", "Cherokee (United States)" _
                    , "Divehi (Maldives)", "English (Hong Kong)", "French (Cameroon)", "French (Congo [DRC])", "French (Haiti)", "French (Ivory Coast)" _
                    , "French (Mali)", "French (Morocco)", "French (Réunion)", "French (Senegal)", "Georgian (Georgia)", "Gujarati (India)", "Hindi (India)" _
                    , "Inuktitut (Syllabics) (Canada)", "Kannada (India)", "Khmer (Cambodia)", "Konkani (India)", "Lao (Lao PDR)", "Malayalam (India)" _
                    , "Maltese (Malta)", "Maori (New Zealand)", "Marathi (India)", "Mongolian (Traditional Mongolian) (China)" _
                    , "Mongolian (Traditional Mongolian) (Mongolia)", "Nepali (India)", "Nepali (Nepal)", "Odia (India)", "Oromo (Ethiopia)" _
                    , "Pashto (Afghanistan)", "Punjabi (India)", "Sanskrit (India)", "Sinhala (Sri Lanka)", "Somali (Somalia)" _
                    , "Southern Sotho (South Africa)", "Spanish (Latin America)", "Syriac (Syria)", "Tamil (India)", "Tamil (Sri Lanka)" _
                    , "Telugu (India)", "Tibetan (China)", "Tigrinya (Eritrea)", "Tigrinya (Ethiopia)", "Tsonga (South Africa)", "Urdu (India)", _
                    "Yi (China)"

                    MessageBox.Show("Setarile de formatare curente sunt pe '" & CultureInfo.CurrentCulture.EnglishName & _
                                            "', ceea ce poate crea probleme la deschiderea aplicatiei." & vbCrLf & _
                                            "Va recomandam sa modificati setarile de formatare pe " & _
                                            "Romania (Romania)", "Eroare citire arhiva", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Case Else
                    MessageBox.Show("Fisierul " & calearhiva & " incompatibil!" & vbCrLf & _
                                    "Reinstalati Aplicatia sau contactati serviciul tehnic GarneTo!" & vbCrLf & _
                                    ex.Message, "Atentie", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Decompresses only the first entry of the zip at caleArhiva into a new MemoryStream and
    ''' returns that stream positioned at its end. An archive with no entries gives an empty stream,
    ''' which makes XmlDocument.Load throw inside IaDatasetIt's Try.
    ''' </summary>
    Private Function ExtMem(ByVal caleArhiva As String, Optional ByVal parola As String = "bunelu") As MemoryStream
        Dim arh As New clsArhP
        parola = arh.arhivaXmlOf
        Dim msOut As New MemoryStream()
        Dim binWriter As New BinaryWriter(msOut)
        ' The read-only open with FileShare.Read lets other readers hold the file at the same
        ' time. Both Using blocks close their streams on every exit, including the early Return.
        Using fsInp As New FileStream(caleArhiva, FileMode.Open, FileAccess.Read, FileShare.Read)
        Using inpStr As New ZipInputStream(fsInp)
        Dim numeSimpluArhiva As String = Path.GetFileNameWithoutExtension(caleArhiva)
        Dim caleRepertoriuArhiva As String = Path.GetDirectoryName(caleArhiva)
        Dim caleDestinatieExtragereArhiva As String = caleRepertoriuArhiva + "\" + numeSimpluArhiva + _sufixFisXML
        inpStr.Password = parola
        Dim fis As ZipEntry = inpStr.GetNextEntry
        If Not fis Is Nothing Then

            While File.Exists(caleDestinatieExtragereArhiva + ".xml")
                caleDestinatieExtragereArhiva += "1"
            End While

            caleDestinatieExtragereArhiva += ".xml"
            Dim size As Integer
            ' VB array bounds are inclusive, so this buffer holds 2049 bytes.
            Dim data(2048) As Byte
            Do
                Try
                    size = inpStr.Read(data, 0, data.Length)
                Catch ex As Exception
                    ' A wrong password is recognised only by this exact message text and returns
                    ' Nothing without a message box; any other read error is rethrown to
                    ' IaDatasetIt's Catch.
                    If ex.Message = ("Invalid password") Then
                        Return Nothing

                    End If
                    Throw
                End Try

                ' Read returns 0 at the end of the entry, which ends the loop.
                If size > 0 Then
                    binWriter.Write(data, 0, size)
                Else
                    Exit Do
                End If
            Loop
        End If
        End Using
        End Using
        Return msOut

    End Function
    ''' <summary>
    ''' Returns the decrypted valoare of row id, or "err". The dataset is loaded only while the
    ''' shared it table has no rows, so a file with zero rows is read again on every call.
    ''' </summary>
    Public Function getId(ByVal id As Long) As String
        Dim instantaDatasetIt As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
        Dim sir As String = ""
        If instantaDatasetIt.dataIt.it.Rows.Count = 0 Then
            ' Expected next to the executable; despite the .xml extension, ExtMem reads it as a
            ' zip archive.
            Dim caleFisFormatari As String = Application.StartupPath & "\" & "formatari.xml"
            Dim inafoFisFormatari As New FileInfo(caleFisFormatari)
            If inafoFisFormatari.Exists = False Then
                Dim mesajEroareArh As String = "    Lipseste fisierul " & Application.StartupPath & "\formatari.xml ,fisier necesar functionarii aplicatiei. Reinstalati aplicatia sau contactati serviciul tehnic GarneTo "
                MessageBox.Show(mesajEroareArh)
                sir = "err"
                Return sir
            End If
            Dim dateItIncarcate As dsIt = IaDatasetIt(caleFisFormatari)
            If IsNothing(dateItIncarcate) Then
                sir = "err"
                Return sir
            End If
            ' Stored before the row check, so later calls reuse this dataset even when the
            ' requested id is missing.
            instantaDatasetIt.dataIt = dateItIncarcate
            If Not IsNothing(instantaDatasetIt.dataIt.it.FindByid(id)) Then
                ' FindByid searches on the table's primary key and returns Nothing when no row
                ' matches.
                Dim itnoua As dsIt.itRow = instantaDatasetIt.dataIt.it.FindByid(id)
                Dim arh As New clsArhP
                ' Decryption takes the value of clsArhP.bCr as its second argument, the same call
                ' the cached branch below makes.
                sir = instantaDatasetIt.decriptareInf(CStr(itnoua.valoare.ToString), arh.bCr)
            Else
                Dim mesajEroareArh As String = "    Fisierul " & Application.StartupPath & "\formatari.xml nu este compatibil cu versiunea aplicatiei." & vbCrLf & _
                "Reinstalati aplicatia sau contactati serviciul tehnic GarneTo"
                MessageBox.Show(mesajEroareArh)
                sir = "err"
                Return sir
            End If
        Else
            ' Same lookup against the dataset already loaded; no file is read on this path.
            If Not IsNothing(instantaDatasetIt.dataIt.it.FindByid(id)) Then
                Dim itnoua As dsIt.itRow = instantaDatasetIt.dataIt.it.FindByid(id)
                Dim arh As New clsArhP
                sir = instantaDatasetIt.decriptareInf(itnoua.valoare.ToString, arh.bCr)
            Else
                Dim mesajEroareArh As String = "    Fisierul " & Application.StartupPath & "\formatari.xml nu este compatibil cu versiunea aplicatiei." & vbCrLf & _
                "Reinstalati aplicatia sau contactati serviciul tehnic GarneTo"
                MessageBox.Show(mesajEroareArh)
                sir = "err"
                Return sir
            End If
        End If
        Return sir
    End Function

End Class
