' Holds the backup schedule enums and shared helpers for SQL Server database backups. The helpers
' find the next selected weekday, build timestamped backup names, run BACKUP DATABASE to a .bak
' file, zip it into a .isbak file and restore a .bak as a new database. ExecutareBackupBazaDate_V1
' runs name building, backup and compression in that order. DuplicareBazaDate backs up to a
' GUID-named .bak file, and AdaugareBazaNouaDinBak restores it under a new name with moved files,
' then deletes it. Every SQL statement runs through the caller's SqlCommand, whose CommandText and
' CommandTimeout are overwritten.
Imports System.Windows.Forms

''' <summary>
''' Numbered 1 to 7 starting on Monday, unlike DayOfWeek where Sunday is 0, so a set of days can be
''' stored as a string of these digits.
''' </summary>
Public Enum zileSaptamana
    [Luni] = 1
    [Marti] = 2
    [Miercuri] = 3
    [Joi] = 4
    [Vineri] = 5
    [Sambata] = 6
    [Duminica] = 7
End Enum
''' <summary>
''' The aliases share values with the main members, so a value such as -2 has two names, and
''' Enum.ToString may return either one.
''' </summary>
Public Enum tipSalvare As Long
    [LaDataSiOraSpecificata] = -1
    [RegulatZilnic] = -2
    [RegulatZilnic_SelectieLuniPanaDuminica] = -3
    [SaptamanalFixEl1ZiSptSpecificata] = -4
    [Lunar] = -5
    [LaIntervaleRegulateDePoma] = -6
    [LaFiecareSchimbareDeFisier] = -7
    [RegulatZilnic_SelectieOPerioadaDinZi] = -8
    [ManualPornestePrinButonulDeMaiJos] = -9
    ' The names under which the configuration grid lists the types above.
    [ZilnicFixLaOraSpecificata] = RegulatZilnic
    [SaptamanalFixLaOraSpecificataInFiecare] = RegulatZilnic_SelectieLuniPanaDuminica
    [LaFiecareOra] = LaIntervaleRegulateDePoma
    [ZilnicDupaPornireagSoftWare] = LaFiecareSchimbareDeFisier
End Enum
Public Enum tipPastrareSalvari
    [PastreazaSalvariAdaugateInUltimele]
    [PastreazaSalvariPeUltimele]
    [PastreazaUltimeleSalvariEfectuate]
End Enum

Public Class UtilConstanteBackupAutomat

    Public Shared ReadOnly Property ValoareDataNeexecutat() As DateTime
        Get
            Return New DateTime(1990, 1, 1, 0, 0, 0)
        End Get
    End Property
    Public Shared ReadOnly Property ValoareDataIncheiat() As DateTime
        Get
            Return New DateTime(2200, 12, 31, 23, 59, 59)
        End Get
    End Property

    ''' <summary>
    ''' Tests days starting with the day after dataInitiala, so the result is always later and keeps
    ''' the time of day. zileSelectate must contain at least one digit from 1 to 7 for the loop to
    ''' end. Each enum member converts to its digit for Contains, so "13" means Monday and Thursday.
    ''' Starting on a Friday with "13", Saturday and Sunday are skipped and Monday is returned.
    ''' </summary>
    Public Shared Function getUrmatoareaZiDinSaptamana(ByVal zileSelectate As String, ByVal dataInitiala As DateTime) As DateTime
        Dim dataCalculata As DateTime = dataInitiala
        Dim dataGasita As Boolean = False
        While Not dataGasita

            dataCalculata = dataCalculata.AddDays(1)

            Select Case dataCalculata.DayOfWeek
                Case DayOfWeek.Monday
                    If zileSelectate.Contains(zileSaptamana.Luni) Then dataGasita = True
                Case DayOfWeek.Tuesday
                    If zileSelectate.Contains(zileSaptamana.Marti) Then dataGasita = True
                Case DayOfWeek.Wednesday
                    If zileSelectate.Contains(zileSaptamana.Miercuri) Then dataGasita = True
                Case DayOfWeek.Thursday
                    If zileSelectate.Contains(zileSaptamana.Joi) Then dataGasita = True
                Case DayOfWeek.Friday
                    If zileSelectate.Contains(zileSaptamana.Vineri) Then dataGasita = True
                Case DayOfWeek.Saturday
                    If zileSelectate.Contains(zileSaptamana.Sambata) Then dataGasita = True
                Case DayOfWeek.Sunday
                    If zileSelectate.Contains(zileSaptamana.Duminica) Then dataGasita = True
            End Select
        End While
        Return dataCalculata
    End Function
    ''' <summary>
    ''' Appends " --- " and the timestamp to the prototype path. ExecutareBackupBazaDate_V1 builds
    ''' the same name.
    ''' </summary>
    Public Shared Function GetNumeFisierBackup(ByVal fileNameProrotype As String, ByVal dataOra As DateTime) As String
        Return fileNameProrotype + " --- " + SuplimentData(dataOra)
    End Function
    ''' <summary>
    ''' Gives "yyyy.MM.dd - HH.mm.ss" in 24-hour time with zero padding. Names therefore sort in
    ''' time order, and they contain no colons, which Windows file names reject.
    ''' </summary>
    Public Shared ReadOnly Property SuplimentData(ByVal data As DateTime) As String
        Get
            Return data.Year.ToString("0000") + "." + data.Month.ToString("00") + "." + data.Day.ToString("00") + " - " + _
                   data.Hour.ToString("00") + "." + data.Minute.ToString("00") + "." + data.Second.ToString("00")
        End Get
    End Property
    ''' <summary>
    ''' Backs up the database named by the command's open connection. Returns the name without an
    ''' extension, to which ".bak" or ".isbak" is added.
    ''' </summary>
    Public Shared Function ExecutareBackupBazaDate_V1(ByRef cmm As SqlClient.SqlCommand, ByVal fileNamePrototype As String, ByVal dataOra As DateTime) As String
        Dim fileNameBackup As String = fileNamePrototype + " --- " + SuplimentData(dataOra)

        'deletion for previous backups
        Dim desiredBackupFileName = fileNameBackup + ".bak"
        ' BACKUP TO DISK appends to an existing file by default, so an older file with the same
        ' name is removed first.
        If IO.File.Exists(desiredBackupFileName) Then IO.File.Delete(desiredBackupFileName)

        ' The server process writes this path, while the existence check and compression open it
        ' from this process, so both must reach it under the same name.
        CreareBakDinBaza(cmm, cmm.Connection.Database, desiredBackupFileName)
        Try
            ArhivareCuStergereBak(fileNameBackup)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return fileNameBackup
    End Function

    Private Shared Sub CreareBakDinBaza(ByRef cmm As SqlClient.SqlCommand, ByVal denumireBaza As String, ByVal denumireBak As String)
        ' The path is escaped by doubling quotes inside the literal, and the database name by
        ' doubling ] inside the brackets.
        cmm.CommandText = "   DECLARE @backupFile NVARCHAR(512); " + vbNewLine + _
                          "   SELECT @backupFile = '" + denumireBak.Replace("'", "''") + "'; " + vbNewLine + _
                          "   BACKUP DATABASE [" + denumireBaza.Replace("]", "]]") + "] TO DISK = @backupFile;"
        cmm.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Writes a zip archive with a single entry, named like the .bak file, to a .isbak file next to
    ''' it, using SharpZipLib level 4 of 0 to 9.
    ''' </summary>
    Public Shared Sub ArhivareCuStergereBak(ByVal fileName As String)
        Dim numeInit As String = fileName + ".bak"
        Dim numeDest As String = fileName + ".isbak"
        ' Every error is passed on to the caller. The .bak is deleted last, so any failure leaves it in place.

            Dim fi As System.IO.FileInfo = New System.IO.FileInfo(numeInit)
            Using fsIn As System.IO.FileStream = IO.File.OpenRead(numeInit)
            Using fsOut As System.IO.FileStream = IO.File.Create(numeDest)
            Using zipStream As New ICSharpCode.SharpZipLib.Zip.ZipOutputStream(fsOut)

            zipStream.SetLevel(4)

            ' The entry name is the text after the last backslash, or the whole path if it has
            ' none, because LastIndexOf then returns -1.
            Dim newEntry As ICSharpCode.SharpZipLib.Zip.ZipEntry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(numeInit.Substring(numeInit.LastIndexOf("\") + 1))
            newEntry.ExternalFileAttributes = CType(fi.Attributes, Int32)
            newEntry.Size = fi.Length
            zipStream.PutNextEntry(newEntry)

            ' The VB upper bound of 2 << 13 (16384) gives a buffer of 16385 bytes.
            Dim readBuffer(2 << 13) As Byte
            Dim bytesRead As Integer

            Do
                bytesRead = fsIn.Read(readBuffer, 0, readBuffer.Length)
                If bytesRead > 0 Then zipStream.Write(readBuffer, 0, bytesRead)
            Loop Until bytesRead = 0

            fsIn.Close()
            ' Closing the zip stream writes the archive's closing records before the .bak file is
            ' deleted.
            zipStream.Close()
            End Using
            End Using
            End Using
            'Delete BAK file.
            IO.File.Delete(numeInit)

    End Sub
    ''' <summary>
    ''' Restores a .bak file as a new database, using a subfolder named after the new database when
    ''' folderPropriuBD is set. The 500-second timeout also replaces any timeout the duplicate
    ''' methods set.
    ''' </summary>
    Public Shared Sub AdaugareBazaNouaDinBak(ByRef cmm As SqlClient.SqlCommand, _
                                         ByVal directorSQLServer As String, ByVal folderPropriuBD As Boolean, _
                                         ByVal denumireBaza As String, ByVal denumireBak As String)
        Dim directorDestinatie As String = directorSQLServer
        If folderPropriuBD Then
            directorDestinatie += "\" + denumireBaza
        End If
        cmm.CommandTimeout = 500
        If Not System.IO.Directory.Exists(directorDestinatie) Then
            System.IO.Directory.CreateDirectory(directorDestinatie)
        End If
        Dim adp As New SqlClient.SqlDataAdapter(cmm)
        adp.SelectCommand.CommandText = "   RESTORE FILELISTONLY " + vbNewLine + _
                                        "   FROM DISK='" + denumireBak.Replace("'", "''") + "'"
        Dim tbl As New DataTable
        ' RESTORE FILELISTONLY returns one row per database file. Type "D" marks data and "L"
        ' marks log, and for each type the last matching row is kept.
        adp.Fill(tbl)

        Dim numeMDF As String = "", numeLDF As String = ""
        Dim rwDest As DataRow
        For Each rwDest In tbl.Select()
            If rwDest.Item("Type").ToString = "D" Then numeMDF = rwDest.Item("LogicalName").ToString
            If rwDest.Item("Type").ToString = "L" Then numeLDF = rwDest.Item("LogicalName").ToString
        Next

        ' If either logical name is missing, the method shows a message and returns before
        ' restoring, so the .bak file is kept.
        If numeMDF.Length = 0 Or numeLDF.Length = 0 Then
            MessageBox.Show("acest fisier nu are formatul standard. Nu se poate crea baza")
            Exit Sub
        End If

        ' For example, folder "D:\Data", a subfolder, and name "X" give "D:\Data\X\X.mdf" and
        ' "D:\Data\X\X_log.ldf".
        Dim newDBLogicalName As String = directorDestinatie + "\" + denumireBaza
        ' MOVE places both files at the new paths so they do not clash with the source database's
        ' files. WITH RECOVERY brings the database online.
        cmm.CommandText = "	RESTORE DATABASE [" + denumireBaza.Replace("]", "]]") + "]" + vbNewLine + _
                          "	FROM DISK='" + denumireBak.Replace("'", "''") + "' " + vbNewLine + _
                          "	WITH RECOVERY," + vbNewLine + _
                          "	MOVE '" + numeMDF.Replace("'", "''") + "' TO '" + newDBLogicalName.Replace("'", "''") + ".mdf', " + vbNewLine + _
                          "	MOVE '" + numeLDF.Replace("'", "''") + "' TO '" + newDBLogicalName.Replace("'", "''") + "_log.ldf'"
        cmm.ExecuteNonQuery()

        ' Reached only if the restore did not throw.
        System.IO.File.Delete(denumireBak)
    End Sub
    Public Shared Sub DuplicareBazaDate(ByRef cmm As SqlClient.SqlCommand, _
                                         ByVal directorSQLServer As String, _
                                         ByVal denumireBazaVeche As String, ByVal denumireBazaNoua As String)

        ' The GUID name avoids clashing with any existing file in the server folder. Because the
        ' restore always gets True for its own subfolder, it goes to "<folder>\<new name>".
        Dim denumireBak As String = directorSQLServer + "\" + Guid.NewGuid().ToString + ".bak"
        cmm.CommandTimeout = 1200
        CreareBakDinBaza(cmm, denumireBazaVeche, denumireBak)
        AdaugareBazaNouaDinBak(cmm, directorSQLServer, True, denumireBazaNoua, denumireBak)
    End Sub
    Public Shared Sub DuplicareBazaDate(ByRef cmm As SqlClient.SqlCommand, _
                                        ByVal fisierMDF As IO.FileInfo, ByVal fisierLDF As IO.FileInfo, _
                                         ByVal denumireBazaVeche As String, ByVal denumireBazaNoua As String)
        ' The folder as the server names it (DirectoryName answers with the system's separator, under Mono "/").
        Dim directorMDF As String = fisierMDF.ToString.Substring(0, fisierMDF.ToString.Length - fisierMDF.Name.Length - 1)
        ' True when the MDF file sits in a folder named after itself, as with "D:\Data\X\X.mdf",
        ' so the new database gets its own subfolder in the same way.
        Dim directorDestinatie As Boolean = directorMDF.EndsWith(fisierMDF.Name.Replace(fisierMDF.Extension, String.Empty))

        Dim denumireBak As String = directorMDF + "\" + Guid.NewGuid().ToString + ".bak"
        cmm.CommandTimeout = 1200
        CreareBakDinBaza(cmm, denumireBazaVeche, denumireBak)

        Dim directorSQLServerSelectat As String = directorMDF
        ' For a folder named after the old database, this moves up to its parent: "D:\Data\X" with
        ' old name "X" becomes "D:\Data". The restore then adds the new name when the subfolder
        ' flag is set.
        If directorSQLServerSelectat.EndsWith(denumireBazaVeche) Then
            directorSQLServerSelectat = directorMDF.Substring(0, directorMDF.Length - denumireBazaVeche.Length - 1)
        End If
        AdaugareBazaNouaDinBak(cmm, directorSQLServerSelectat, directorDestinatie, denumireBazaNoua, denumireBak)
    End Sub
End Class
