' Reads password-protected zip archives in three ways: unpacking every entry under a destination
' folder, copying the first entry's bytes into a memory stream, or copying the first entry to a
' new XML file in the temp folder. ReturnDatasetContinutXML uses the memory-stream path, parses
' those bytes as XML and loads them, with their inline schema, into a dsCertificat dataset. Each
' extraction method first stores its password argument in the shared _pass field and then gives it
' to the zip reader. Option Compare Text makes the = comparison of exception text ignore case.
Option Compare Text

Imports ICSharpCode.SharpZipLib.Zip
Imports System.IO
Imports ICSharpCode.SharpZipLib.Core
Imports System.Xml
Public Class clsArhiva
    ''' <summary>
    ''' Goes between the archive's base name and .xml; a 1 is appended before .xml while the name
    ''' exists, so for report.zip the names tried are report_________dvzexpis.xml, then
    ''' report_________dvzexpis1.xml, then report_________dvzexpis11.xml.
    ''' </summary>
    Const _sufixFisXML As String = "_________dvzexpis"

    ''' <summary>
    ''' Shared by all instances, so the password from the latest call stays visible to every other
    ''' instance.
    ''' </summary>
    Private Shared _pass As String = "PAROLA_ARHIVA"

    Public Sub ExtractArchiveDir(ByVal zipFilename As String, _
                Optional ByVal ExtractDir As String = "", Optional ByVal parola As String = "")
        ' Funcția extrage toate fișierele din arhivă în directorul dat, păstrând structura de directoare
        _pass = parola
        Dim folderName As String = ""
        Dim fileStream As FileStream = Nothing
        Dim zipEntry As ZipEntry
        Dim zipInStream As ZipInputStream = Nothing

        Dim rtn As Integer = 1
        Try
        zipInStream = New ZipInputStream(New FileStream(zipFilename, FileMode.Open, FileAccess.Read))
        zipInStream.Password = _pass

        ' The first entry is read before the loop; an empty archive gives Nothing, so the loop
        ' never runs.
        zipEntry = zipInStream.GetNextEntry()

        ' Creare director suport dacă nu exista
        Directory.CreateDirectory(ExtractDir)

        Do Until zipEntry Is Nothing
            ' ExtractDir plus the entry name is resolved to a full path, so a name such as
            ' ..\x.txt that lands outside ExtractDir is neither created nor written.
            If Not EsteInDirector(ExtractDir, ExtractDir & "\" & zipEntry.Name) Then
                ' Intrările care ies din directorul destinație nu se extrag
            ElseIf zipEntry.IsDirectory Then
                ' Creare director în interiorul arhivei
                folderName = ExtractDir & "\" & zipEntry.Name
                Directory.CreateDirectory(folderName)
            Else

                ' Dacă directorul destinație nu exista, îl creez aici
                If Not Directory.Exists(ExtractDir & "\" & _
                                    Path.GetDirectoryName(zipEntry.Name)) Then
                    ' Parent folders are made for file entries as well, because an archive need
                    ' not hold separate directory entries.
                    Directory.CreateDirectory(ExtractDir & "\" & _
                                Path.GetDirectoryName(zipEntry.Name))
                End If

                ' FileMode.Create overwrites any existing file of the same name.
                fileStream = New FileStream(ExtractDir & "\" & _
                            zipEntry.Name, FileMode.Create, _
                                            FileAccess.Write)

                ' Se lucreaza in bytes
                Dim bytesBuffer(4096) As Byte
                ' Se incarca in bytesBuffer datele dezarhivate -> doar un pas

                Dim byteBuffLength As Integer
                ' The array bound 4096 gives 4097 elements, but each Read asks for at most 4096
                ' bytes.
                byteBuffLength = zipInStream.Read(bytesBuffer, 0, 4096)

                ' Cat timp dim(bytesBuffer)>0, se scrie in fisierul final
                ' datele din bytesBuffer
                Do While (byteBuffLength > 0)
                    fileStream.Write(bytesBuffer, 0, byteBuffLength)

                    ' Se preiau urmatorii byte
                    byteBuffLength = zipInStream.Read(bytesBuffer, 0, 4096)
                Loop
                ' Each entry's stream is closed here; the Finally block closes the last stream
                ' again if writing threw, and closing twice has no effect.
                fileStream.Close()

            End If
            ' An exception while moving to the next entry ends the loop quietly, and files already
            ' written stay in place.
            Try
                zipEntry = zipInStream.GetNextEntry
            Catch ex As Exception
                zipEntry = Nothing
            End Try

        Loop
        Finally
        If Not zipInStream Is Nothing Then
            zipInStream.Close()
        End If
        If Not fileStream Is Nothing Then
            fileStream.Close()
        End If
        End Try
    End Sub

    ''' <summary>
    ''' Both paths are made absolute and lose trailing separators, then the target must equal the
    ''' base or start with the base plus a separator, ignoring case. For example, base C:\out
    ''' accepts C:\out\a.txt but rejects C:\outer\a.txt, which the added separator tells apart.
    ''' </summary>
    Private Shared Function EsteInDirector(ByVal baseDir As String, ByVal cale As String) As Boolean
        Dim baza As String = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
        Dim tinta As String = Path.GetFullPath(cale).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
        Return tinta.Equals(baza, StringComparison.OrdinalIgnoreCase) OrElse _
            tinta.StartsWith(baza & Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Only the first entry is read. If a read fails with the message Invalid password, a message
    ''' box is shown and Nothing is returned; other errors propagate. The stream comes back
    ''' positioned at its end.
    ''' </summary>
    Public Function ExtractArchiveInMemorie(ByVal caleArhiva As String, Optional ByVal parola As String = "PAROLA_ARHIVA") As MemoryStream
        ' Funcția extrage conținutul arhivei într-un flux din memorie
        _pass = parola

        Dim newMemStream As New MemoryStream

        ' Closing this writer would also close newMemStream, so it is left open and the stream
        ' stays usable.
        Dim bw As New BinaryWriter(newMemStream)


        Dim fsread = New FileStream(caleArhiva, System.IO.FileMode.Open, FileAccess.Read, FileShare.Read)

        Dim zipstreamread = New ZipInputStream(fsread)
        Try

        Dim fileName = Path.GetFileNameWithoutExtension(caleArhiva)

        Dim Temporarfis = Path.GetDirectoryName(caleArhiva) & "\" & fileName & _sufixFisXML

        zipstreamread.Password = _pass
        Dim ZipEntryRead = zipstreamread.GetNextEntry()
        Dim size As Integer

        ' An archive with no entries yields an empty stream.
        If Not ZipEntryRead Is Nothing Then

            While File.Exists(Temporarfis & ".xml")
                Temporarfis += "1"
            End While
            Temporarfis = Temporarfis & ".xml"

            Dim dataBuffer(2048) As Byte

            While (True)

                Try
                    size = zipstreamread.Read(dataBuffer, 0, dataBuffer.Length)

                Catch ex As Exception
                    If ex.Message = "Invalid password" Then
                        MessageBox.Show("Certificatul nu este in licenta acestui USB stik")
                        Return Nothing
                    End If
                    Throw

                End Try

                If size > 0 Then
                    bw.Write(dataBuffer, 0, size)


                Else
                    Exit While
                End If

            End While


        End If
        Return newMemStream
        Finally
            zipstreamread.Close()
        End Try

    End Function

    ''' <summary>
    ''' Rewinds the extracted stream, loads it with external resolution disabled, then passes
    ''' InnerXml to ReadXml with ReadSchema. If the extractor returns Nothing, constructing the
    ''' BinaryReader throws.
    ''' </summary>
    Public Function ReturnDatasetContinutXML(ByVal calearhiva As String, ByVal parolaArhiva As String) As dsCertificat
        Dim arhivaNoua As New clsArhiva
        Dim streamIesire As MemoryStream = ExtractArchiveInMemorie(calearhiva, parolaArhiva)
        Dim ds As dsCertificat
        Dim brPrimary As New BinaryReader(streamIesire)

        streamIesire.Seek(0, SeekOrigin.Begin)
        Dim doc As New Xml.XmlDocument
        doc.XmlResolver = Nothing
        doc.Load(streamIesire)
        Dim sr As New IO.StringReader(doc.InnerXml)

        ds = New dsCertificat
        ds.ReadXml(sr, XmlReadMode.ReadSchema)
        ' Closing the reader also closes the memory stream.
        brPrimary.Close()
        Return ds

    End Function


    ''' <summary>
    ''' Returns the path of a new temp file holding the first entry's bytes; an empty archive
    ''' creates no file and returns the candidate name without .xml.
    ''' </summary>
    Public Function dezarhiveaza(ByVal FileName As String, Optional ByVal parola As String = "") As String
        _pass = parola
        Dim fsread = New FileStream(FileName, System.IO.FileMode.Open, FileAccess.Read,
                                    FileShare.Read)
        Dim zipstreamread = New ZipInputStream(fsread)
        Try
        Dim filename2 = Path.GetFileNameWithoutExtension(FileName)

        Dim Temporarfis = Path.GetTempPath().ToString & "\" & filename2 & _sufixFisXML
        zipstreamread.Password = _pass
        Dim ZipEntryRead = zipstreamread.GetNextEntry()


        If Not ZipEntryRead Is Nothing Then

            While File.Exists(Temporarfis & ".xml")
                Temporarfis += "1"
            End While
            Temporarfis = Temporarfis & ".xml"

            ' CreateNew throws if the chosen name appeared after the existence check, rather than
            ' overwriting that file.
            Dim fs = New FileStream(Temporarfis, System.IO.FileMode.CreateNew, IO.FileAccess.ReadWrite, FileShare.ReadWrite)
            Try

            Dim dataBuffer(2048) As Byte
            While (True)
                Dim size As Integer = zipstreamread.Read(dataBuffer,
                                                         0,
                                                         dataBuffer.Length)
                If size > 0 Then
                    fs.Write(dataBuffer, 0, size)


                Else
                    Exit While
                End If

            End While

            Finally
            fs.Close()
            End Try

        End If
        Return Temporarfis
        Finally
            zipstreamread.Close()
        End Try

    End Function




End Class
