''' <summary>
''' Shared helpers that turn dates and decimals into text and check or re-read numeric strings. The
''' number helpers read the decimal separator of the current thread's culture through
''' SeparatorZecimal, so their results depend on the thread calling them.
''' </summary>
Public Class Utils

    ''' <summary>
    ''' Converteste parametrul (Date) data in text
    ''' </summary>
    ''' <param name="data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function DateToString(ByVal data As Date) As String
        Dim MM, DD As String
        If data.Day < 10 Then
            DD = "0" & data.Day
        Else
            DD = data.Day.ToString
        End If
        If data.Month < 10 Then
            MM = "0" & data.Month
        Else
            MM = data.Month.ToString
        End If
        ' Month comes first, with day and month padded to two digits and the year left unpadded,
        ' so day 5 of month 3 gives "03/05/" followed by the year.
        Return MM & "/" & DD & "/" & data.Year
    End Function

    ''' <summary>
    ''' Converteste valoarea Decimal in String
    ''' </summary>
    ''' <param name="dec">Valoarea decimal</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function DecimalToString(ByVal dec As Decimal) As String
        Dim semn As String = ""
        Dim pInt As String = Fix(Math.Abs(dec))
        Dim pDec As Decimal = Math.Abs(dec) - Fix(Math.Abs(dec))
        If dec < 0 Then
            semn = "-"
        End If
        If pDec <> 0 Then
            ' The fraction's text starts with "0" and a separator, which the substring skips, so
            ' 12.25 gives "12" and "25", joined with "." whatever the culture.
            Dim strPDec As String = pDec.ToString.Substring(2, pDec.ToString.Length - 2)
            Return semn & pInt & "." & strPDec
        Else
            Return semn & pInt
        End If
    End Function


    ''' <summary>
    ''' Splits at the first comma, or else at the first dot, rejoins the parts with the current
    ''' separator and parses them as Decimal. For example, "3,5" becomes 3.5, which is then returned
    ''' as text. A string with neither separator is returned unchanged.
    ''' </summary>
    Shared Function ModificareSeparatorZecimal(ByVal nr As String) As String
        Dim ip As String
        Dim dp As String
        If nr.IndexOf(",") > -1 Then
            ip = nr.Substring(0, nr.IndexOf(","))
            dp = nr.Substring(nr.IndexOf(",") + 1, nr.Length - nr.IndexOf(",") - 1)
            Return Convert.ToDecimal(ip & SeparatorZecimal() & dp)
        ElseIf nr.IndexOf(".") > -1 Then
            ip = nr.Substring(0, nr.IndexOf("."))
            dp = nr.Substring(nr.IndexOf(".") + 1, nr.Length - nr.IndexOf(".") - 1)
            Return Convert.ToDecimal(ip & SeparatorZecimal() & dp)
        End If
        Return nr
    End Function

    ''' <summary>
    ''' Returneaza formatul valorii zecimale setat la nivel de OS
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SeparatorZecimal() As String
        Dim nfi As System.Globalization.NumberFormatInfo
        nfi = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat
        Return nfi.NumberDecimalSeparator
    End Function

    ''' <summary>
    ''' Returneaza daca un string reprezinta un intreg
    ''' </summary>
    ''' <param name="valoare">String</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function EsteIntreg(ByVal valoare As String) As Boolean
        If Not IsNumeric(valoare) Then
            Return False
        End If
        Dim nr As Double = CDbl(valoare)
        ' Whole values such as "4.0" pass, while "4.5" does not.
        If nr = Math.Round(nr) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
