Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports System.IO
''' <summary>
''' Packs a DataSet into a password-protected zip holding one XML entry, and unpacks the first entry
''' of such a zip back into an XML file.
''' </summary>
Public Class Arhivare
    Const _sufixFisXML As String = "_________dvzexpis"
    ''' <summary>
    ''' Each call to arhiveaza or dezarhiveaza overwrites this shared value with its own parola
    ''' argument.
    ''' </summary>
    Private Shared _pass As String = "PAROLA_ARHIVA" 'parola  utilizata la arhivarea si dezarhivarea fisierelor de urban

    Public Shared Sub arhiveaza(ByVal FileName As String, ByVal dsexport As DataSet, Optional ByVal modDeLucruRemote As Boolean = False, Optional ByVal caleFolderRemote As String = "", Optional ByVal parola As String = "PAROLA_ARHIVA")
        _pass = parola
        'Arhivez continutul cuprins in dataset intr->un fisier xml pe care il salvez pe HDD(calea fisierului F Name)
        Dim temp() As Byte
        Dim fisXML As String
        Dim numeFisCudvzexpis As String = System.IO.Path.GetFileNameWithoutExtension(FileName)
        'Numele temporar al fisierului xml
        fisXML = System.IO.Path.GetDirectoryName(FileName) & "\" & numeFisCudvzexpis _
                 & _sufixFisXML & ".xml"

        Dim FNameSalvare As String = FileName
        ' In remote mode both the temporary XML and the archive are built in caleFolderRemote,
        ' after clearing leftovers with the same names.
        If modDeLucruRemote Then
            fisXML = caleFolderRemote & "\" & numeFisCudvzexpis & _sufixFisXML & ".xml"
            FileName = caleFolderRemote & "\" & System.IO.Path.GetFileName(FileName)
            If System.IO.File.Exists(fisXML) Then System.IO.File.Delete(fisXML)
            If System.IO.File.Exists(FileName) Then System.IO.File.Delete(FileName)
        End If

        'Scriu continutul tabelei-dataset in fisierul xml
        dsexport.WriteXml(fisXML, System.Data.XmlWriteMode.WriteSchema)
        'Creez obiect FileInfo
        Dim fi As New System.IO.FileInfo(fisXML)
        'Deschid fisierul pe HDD pentru a fi arhivat
        Dim sursaXml As System.IO.FileStream = System.IO.File.OpenRead(fisXML)
        Dim stream As System.IO.FileStream = Nothing
        Try
        'Creez fisierul-arhiva.
        stream = System.IO.File.Create(FileName)
        'Creez obiect ZipOutputStream
        Dim compresStream As New ICSharpCode.SharpZipLib.Zip.ZipOutputStream(stream)
        compresStream.Password = _pass
        'Setez nivelul de compresie (0..9).
        compresStream.SetLevel(9)
        Dim entryfis As ZipEntry
        'Creez fisierul arhiva dint-un stream.
        entryfis = New ZipEntry(numeFisCudvzexpis & ".xml")
        ' The entry size is set before PutNextEntry, taken from the XML file as written.
        entryfis.ExternalFileAttributes = fi.Attributes
        entryfis.Size = fi.Length
        'Adaug fisierul la arhiva
        compresStream.PutNextEntry(entryfis)
        ' The 8192-byte buffer is copied until Read returns 0.
        temp = New Byte((8192) - 1) {}
        Dim citit As Integer
        Do
            citit = sursaXml.Read(temp, 0, temp.Length)
            If (citit > 0) Then compresStream.Write(temp, 0, citit)
        Loop Until citit = 0
        'Inchid fisier cu continutul tabelei.
        sursaXml.Close()
        'Inchid fisier arhiva.
        compresStream.Close()
        Finally
            sursaXml.Close()
            If stream IsNot Nothing Then stream.Close()
        End Try
        If modDeLucruRemote Then
            ' The finished archive overwrites any file at the original path, then the remote copy
            ' is removed.
            System.IO.File.Copy(FileName, FNameSalvare, True)
            If System.IO.File.Exists(FileName) Then System.IO.File.Delete(FileName)
        End If
        ' The temporary XML is removed in both modes.
        If System.IO.File.Exists(fisXML) Then System.IO.File.Delete(fisXML)
    End Sub
    'Dezarhiveaza tabela din fisier arhiva.Returnez nume fisier xml rezultat in urma dezarhivarii
    Public Shared Function dezarhiveaza(ByVal FileName As String, Optional ByVal parola As String = "PAROLA_ARHIVA") As String
        _pass = parola
        'Deschid fisier arhiva.
        Dim StreamR As New System.IO.FileStream(FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
        Dim StreamW As System.IO.FileStream = Nothing
        Try
        'Creez obiect ZipInputStream
        Dim zipstream As New ZipInputStream(StreamR)
        'Prin ZipInputStream extrag numele fisierului continut a fi arhivat.
        Dim entryFXml As ZipEntry
        Dim numeFisCudvzexpis As String = System.IO.Path.GetFileNameWithoutExtension(FileName)
        'Extrag numele fisierului xml stocat in fisier-xml
        Dim fisXML As String = System.IO.Path.GetDirectoryName(FileName) & "\" & numeFisCudvzexpis & _sufixFisXML
        zipstream.Password = _pass
        'Preluare pas cu pas intrarile din arhiva
        entryFXml = zipstream.GetNextEntry()
        Do Until entryFXml Is Nothing
            Dim temp() As Byte
            'La numele fisierului pus temporar in arhiva adaug extensie XML
            While System.IO.File.Exists(fisXML & ".xml")
                'Daca exista fisierul atunci concatenez caracter
                fisXML = fisXML & "1"
            End While
            fisXML = fisXML & ".xml"
            StreamW = New System.IO.FileStream(fisXML, System.IO.FileMode.CreateNew, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
            'Creez buffer tampon
            temp = New Byte(2048) {}
            'Citesc tot ce e in arhiva si il scriu in fisierul xml
            Do
                Dim size As Integer = zipstream.Read(temp, 0, temp.Length)
                If (size <= 0) Then Exit Do
                StreamW.Write(temp, 0, size)
            Loop
            StreamW.Close()
            ' Only the first entry is extracted; with no entries, the returned name lacks ".xml"
            ' and no file is written.
            Exit Do
        Loop
        zipstream.Close()
        'fisier-xml-nou
        Return fisXML
        Finally
            If StreamW IsNot Nothing Then StreamW.Close()
            StreamR.Close()
        End Try
    End Function

End Class
