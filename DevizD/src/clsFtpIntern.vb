' Uploads a local file over FTP, using an address, user name and password read from settings 5, 6
' and 7 of clsGetIt, and returns quietly when any of them reads "err". The file is opened first,
' then the FTP request stream is obtained, and the file is copied across in chunks. A failure to
' open the file or to get the stream is rethrown, while a failure during the copy only shows a
' message box. Option Compare Text makes the "err" checks ignore case, so "ERR" also stops the
' upload.
Option Compare Text

Imports System.Net
Imports System.IO
Imports GarneTo

Public Class clsFtpIntern


    Public Sub New(ByVal numeFisierManifestZip As String, ByVal denumire As String, ByVal extensie As String)
        UrcaPeFTP(numeFisierManifestZip, denumire, extensie)
    End Sub

    Private Sub UrcaPeFTP(ByVal numeFisierManifestZip As String, ByVal denumire As String, ByVal extensie As String)

        Dim idAdresa As String
        Dim idUsername As String
        Dim idParola As String
        Dim clsgi As New FormatareControale.clsGetIt

        Dim request As Net.FtpWebRequest
        Dim buffer() As Byte

        If clsgi.getId(5) = "err" Then
            Exit Sub
        End If

        If clsgi.getId(6) = "err" Then
            Exit Sub
        End If

        If clsgi.getId(7) = "err" Then
            Exit Sub
        End If

        Dim ffServerInfo As New FileInfo(numeFisierManifestZip)

        idAdresa = clsgi.getId(5)
        idUsername = clsgi.getId(6)
        idParola = clsgi.getId(7)

        Dim fs As System.IO.FileStream = Nothing


        ' The target is the address, a slash, then the name and extension joined with nothing
        ' between them, so "a" with ".zip" gives address/a.zip.
        request = Net.FtpWebRequest.Create(New Uri(idAdresa & "/" & denumire & "" & extensie))
        request.Credentials = New System.Net.NetworkCredential(idUsername, idParola)
        request.UseBinary = True
        request.KeepAlive = False
        ' The declared upload length is read from the file on disk before the file is opened.
        request.ContentLength = ffServerInfo.Length
        request.Method = Net.WebRequestMethods.Ftp.UploadFile

        Dim bufferLength As Int32     ' initialize variables
        bufferLength = 2048
        ReDim buffer(bufferLength)     'we'll put the file in chunks 
        Dim bytesRead As Int32


        ' A file that cannot be opened ends the upload with the error.
        Do
        Try
            fs = ffServerInfo.OpenRead
            Exit Do

                Catch
                    Throw
        End Try
        Loop


        Dim stream As System.IO.Stream = Nothing
        Try
            stream = request.GetRequestStream
        Catch
            ' The request stream could not be obtained, so the file that is already open is closed
            ' before the error is passed on.
            fs.Close()
            Throw
        End Try


        Try
            bytesRead = fs.Read(buffer, 0, bufferLength)

            Do While bytesRead > 0
                stream.Write(buffer, 0, bytesRead)
                bytesRead = fs.Read(buffer, 0, bufferLength)
            Loop


        Catch ex As Exception
            ' Errors during the copy end here and are not rethrown, and the Finally closes both
            ' streams either way.
            MessageBox.Show(ex.Message)

        Finally
            stream.Close()
            If Not fs Is Nothing Then fs.Close()

        End Try

    End Sub

End Class
