' Small numeric and path helpers. They convert number text whose decimal mark may be a comma or a
' dot, read the decimal separator of the current thread's culture, and map a package code from
' clsFormatareTree to a configuration file path.
Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class clsFormatareGrupBox

    ''' <summary>
    ''' Swaps the first decimal mark before converting: 12,5 becomes 12.5 and 12.5 becomes 12,5.
    ''' Convert.ToDecimal then parses the result with the current culture, so the value depends on
    ''' that culture. Only the first comma (or, when there is none, the first dot) is swapped; text
    ''' with neither mark is parsed as it is.
    ''' </summary>
    Public Shared Function ModificareSeparatorZecimal(ByVal nr As String) As Double

        Dim nrParteIntreaga As String
        Dim nrParteFractional As String

        If nr.IndexOf(",") > -1 Then
            nrParteIntreaga = nr.Substring(0, nr.IndexOf(","))
            nrParteFractional = nr.Substring(nr.IndexOf(",") + 1, nr.Length - nr.IndexOf(",") - 1)
            Return Convert.ToDouble(Convert.ToDecimal(nrParteIntreaga + "." + nrParteFractional))
        ElseIf nr.IndexOf(".") > -1 Then
            nrParteIntreaga = nr.Substring(0, nr.IndexOf("."))
            nrParteFractional = nr.Substring(nr.IndexOf(".") + 1, nr.Length - nr.IndexOf(".") - 1)
            Return Convert.ToDouble(Convert.ToDecimal(nrParteIntreaga + "," + nrParteFractional))

        Else
            Return Convert.ToDouble(Convert.ToDecimal(nr))
        End If

    End Function

    Public Shared Function SeparatorZecimal() As String
        Dim ncf As System.Globalization.NumberFormatInfo
        ncf = System.Threading.Thread.CurrentThread.CurrentCulture. _
            NumberFormat
        Return ncf.NumberDecimalSeparator
    End Function

    ''' <summary>
    ''' Only package code 12 yields a path, a file one folder above Application.StartupPath.
    ''' </summary>
    Public Shared Function getStringCaleIni(ByVal codAplicatieApelanta As Integer) As String
        Dim app As New clsFormatareTree(codAplicatieApelanta)
        Select Case app._CodPachet
            Case 12
                Return Application.StartupPath + "\..\ConfigISDP2009.is"
            Case Else
                Return 0
        End Select
  
    End Function


End Class
