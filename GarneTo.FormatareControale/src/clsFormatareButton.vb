Imports System.Management

''' <summary>
''' Reads the identity of a physical disk (serial, model, firmware) through WMI.
''' </summary>
Public Class clsFormatareButton

    Public Structure DiskInfo
        Public SerialNumber As String
        Public ModelNumber As String
        Public RevisionNumber As String
    End Structure

    ''' <summary>
    ''' Fills disk for physical drive number drive (0 is the first) and returns 1; returns 0 when
    ''' the drive cannot be read. cheieLicenta is the caller's licence string of the disk reader
    ''' and is not used here.
    ''' </summary>
    Public Shared Function GetIdeDiskInfo(ByVal drive As Short, ByRef disk As DiskInfo, ByVal cheieLicenta As String) As Integer
        Try
            Dim query As String = "SELECT SerialNumber, Model, FirmwareRevision FROM Win32_DiskDrive WHERE Index = " & drive.ToString()
            Using searcher As New ManagementObjectSearcher(query)
                For Each mo As ManagementObject In searcher.Get()
                    disk.SerialNumber = Convert.ToString(mo("SerialNumber")).Trim()
                    disk.ModelNumber = Convert.ToString(mo("Model")).Trim()
                    disk.RevisionNumber = Convert.ToString(mo("FirmwareRevision")).Trim()
                    Return 1
                Next
            End Using
        Catch ex As Exception
        End Try
        Return 0
    End Function

End Class
