' Appends error entries to a text log file. Versiune and Cale fill shared fields and must be set
' before Add, which writes an optional timestamp, version, message, error text and optional system
' details from GetSystemInfo, then closes the file. Failures never reach the caller.
Imports Microsoft.VisualBasic
Imports System.Windows.Forms

Public Class LogEroare
    Private Shared _versiune As String
    Private Shared _cale As String

    Public Shared WriteOnly Property Versiune() As String
        Set(ByVal value As String)
            _versiune = value
        End Set
    End Property

    Public Shared WriteOnly Property Cale() As String
        Set(ByVal value As String)
            _cale = value
        End Set
    End Property

    Private Shared Function GetSystemInfo() As String
        Dim rezultat As String = ""
        rezultat &= "SO: " & My.Computer.Info.OSFullName
        ' Service pack text is added only when the OS name contains "Windows XP".
        If My.Computer.Info.OSFullName.IndexOf("Windows XP") >= 0 Then
            Using cheie As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion")
                rezultat &= "   " & CStr(cheie.GetValue("CSDVersion"))
            End Using
        End If
        rezultat &= vbCrLf
        Using cheie As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Hardware\DESCRIPTION\System\CentralProcessor\0")
            rezultat &= CStr(cheie.GetValue("ProcessorNameString")) & vbCrLf
        End Using
        ' Bytes are divided twice by 1024 and rounded, so 4294967296 bytes gives 4096MB.
        rezultat &= "Mem:   " & (Math.Round(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024)).ToString & "MB" & vbCrLf
        rezultat &= "RS: " & My.Computer.Info.InstalledUICulture.DisplayName
        Return rezultat
    End Function

    Public Shared Sub Add(ByVal mesaj As String, ByVal eroare As String, Optional ByVal dataora As Boolean = True, Optional ByVal sysinfo As Boolean = True)
        Dim _log As IO.StreamWriter
        Try
            ' If the path is unset or cannot be opened, the entry is silently dropped.
            _log = IO.File.AppendText(_cale)
        Catch
            Exit Sub
        End Try
        Try
            If dataora = True Then _log.WriteLine(Now.ToShortDateString & "  " & Now.ToShortTimeString & ":  ")
            _log.WriteLine(_versiune)
            _log.WriteLine(mesaj)
            _log.WriteLine("-------------------------------------------------------")
            _log.WriteLine(eroare)
            ' Both colon-joined statements belong to the single-line If, so the separator is also
            ' skipped when sysinfo is False.
            If sysinfo = True Then _log.WriteLine("-------------------------------------------------------") : _log.WriteLine(GetSystemInfo)
            _log.WriteLine("##########################################################")
            _log.Flush()
        Catch e As Exception
        Finally
            ' Close runs even after a swallowed write error, freeing the file for the next Add.
            _log.Close()
        End Try
    End Sub
End Class
