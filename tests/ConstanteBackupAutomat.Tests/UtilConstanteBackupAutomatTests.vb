Imports System.Data.SqlClient
Imports GarneTo.ConstanteBackupAutomat
Imports ICSharpCode.SharpZipLib.Zip

Public Class UtilConstanteBackupAutomatTests
    Implements IClassFixture(Of ServerSqlFixture)

    Private ReadOnly _server As ServerSqlFixture

    Public Sub New(ByVal server As ServerSqlFixture)
        _server = server
    End Sub

    ''' <summary>
    ''' The backup the database selection window makes: the database goes to name.bak, where the
    ''' name carries the date and time in sortable fixed-width parts (the same name
    ''' GetNumeFisierBackup gives), then into the compressed name.isbak, holding the .bak under its
    ''' file name alone, and the .bak is removed.
    ''' </summary>
    <Fact>
    Public Sub ExecutareBackup_NumeleSiArhivaLui()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "bak-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Using cnn As New SqlConnection(_server.SirConectare(_server.NumeBazaDate))
                cnn.Open()
                Dim com As New SqlCommand("CREATE TABLE T (a int); INSERT INTO T (a) VALUES (7)", cnn)
                com.ExecuteNonQuery()

                ' A Windows path, as the program builds it (MONO_IOMAP=all maps it here).
                Dim dataOra As New DateTime(2024, 3, 5, 7, 8, 9)
                Dim nume As String = UtilConstanteBackupAutomat.ExecutareBackupBazaDate_V1(com, folder & "\ISDP", dataOra)

                Assert.Equal(folder & "\ISDP --- 2024.03.05 - 07.08.09", nume)
                Assert.Equal(nume, UtilConstanteBackupAutomat.GetNumeFisierBackup(folder & "\ISDP", dataOra))
                Assert.False(File.Exists(nume & ".bak"))
                Using zf As New ZipFile(nume & ".isbak")
                    Assert.Equal(1L, zf.Count)
                    Dim intrare As ZipEntry = zf(0)
                    Assert.Equal("ISDP --- 2024.03.05 - 07.08.09.bak", intrare.Name)
                    Assert.True(intrare.Size > 0)
                End Using
            End Using
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' The next run falls on the first selected weekday after the given date (1 Monday ... 7
    ''' Sunday), never on the date itself, and a week later when only that weekday is selected.
    ''' </summary>
    <Fact>
    Public Sub UrmatoareaZiDinSaptamana()
        ' 2024-03-06 is a Wednesday.
        Dim miercuri As New DateTime(2024, 3, 6, 22, 30, 0)
        Assert.Equal(New DateTime(2024, 3, 8, 22, 30, 0), UtilConstanteBackupAutomat.getUrmatoareaZiDinSaptamana("135", miercuri))
        Assert.Equal(New DateTime(2024, 3, 13, 22, 30, 0), UtilConstanteBackupAutomat.getUrmatoareaZiDinSaptamana("3", miercuri))
        Assert.Equal(New DateTime(2024, 3, 10, 22, 30, 0), UtilConstanteBackupAutomat.getUrmatoareaZiDinSaptamana("7", miercuri))
        Assert.Equal(New DateTime(2024, 3, 11, 22, 30, 0), UtilConstanteBackupAutomat.getUrmatoareaZiDinSaptamana("1", miercuri))
    End Sub

    ''' <summary>
    ''' When the archive cannot be written (a folder already holds its name), the error reaches the
    ''' backup, which reports it, and the .bak stays, no longer held open.
    ''' </summary>
    <Fact>
    Public Sub ArhivareEsuata_EroareaAjungeLaApelantSiBakRamaneLiber()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "bak-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder & "\ISDP.isbak")
        Try
            File.WriteAllText(folder & "\ISDP.bak", "salvare")
            Assert.ThrowsAny(Of Exception)(Sub() UtilConstanteBackupAutomat.ArhivareCuStergereBak(folder & "\ISDP"))
            Using fs As New FileStream(folder & "\ISDP.bak", FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Assert.Equal(7L, fs.Length)
            End Using
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
