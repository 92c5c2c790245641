' Fills the lei, euro and VAT values of each row in the report property table and splits them into
' up to three subcontractor columns. It first reads the exchange rate and its date for the
' centralizer, then stores them and their display strings in the report options row. Rows at
' levels 1001 and 1008 whose subcontractor appears in a comma-separated list get their lei value
' placed in the column for that slot, and the value is added to their parent row. getParteneri
' builds that list, getPartener reads one name back by position, and the two getPozitie functions
' map a structure to its 1-based slot. Option Compare Text makes the = and <> string tests in
' these methods case-insensitive.
Option Compare Text

Imports Kennedy.ManagedHooks
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.UtilCorespondenta
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare.Export
Imports Microsoft.Office.Interop
Imports System.Diagnostics.Process

Imports Word = Microsoft.Office.Interop.Word
Imports System.Drawing
Imports GarneTo.PMClase


Partial Public Class utilsRapoarte

#Region "Functii rapoarte agregate pe PM"

    ''' <summary>
    ''' Reads the rate, publishes it in the options row, then makes one pass over dtProprietati in
    ''' row order, filling value columns and accumulating subcontractor amounts into parent rows.
    ''' </summary>
    Private Sub completareValoriDtProprietati_C3(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long, ByRef dtTree As DSDate.TreeViewSourceDataTable, ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long, ByVal coduriSubcontractanti As String)
        Dim curs As Decimal = -1
        Dim dataCurs As Long = Fix(Today.ToOADate)
        ' Takes the first OptiuniRaportare row, so that table must hold at least one row.
        Dim orOptiuniRapoarte As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)

        Dim cnn As New SqlClient.SqlConnection(dataBaseConnectionString)
        cnn.Open()
        Dim trnOperatii As SqlClient.SqlTransaction = cnn.BeginTransaction()
        Try
            Dim inCentralizator As Boolean = False
            ' The rate and its date are read through one connection and transaction; if either
            ' read throws, the method ends with that exception after the Finally block.
            curs = GarneTo.DevizGeneral.UtilDG.GetValoare("curs", inCentralizator, codCentralizator, _
                                   , cnn, trnOperatii)
            dataCurs = CLng(GarneTo.DevizGeneral.UtilDG.GetValoare("datacurs", inCentralizator, codCentralizator, _
                                            , cnn, trnOperatii))
            trnOperatii.Commit()
        Finally
            ' After a successful Commit, Rollback throws InvalidOperationException, which is
            ' swallowed here; if a read failed, it undoes the open transaction before the
            ' connection closes.
            Try
                trnOperatii.Rollback()
            Catch

            End Try
            cnn.Close()
        End Try

        orOptiuniRapoarte.CursEuro = curs
        orOptiuniRapoarte.DataCurs = Date.FromOADate(dataCurs)

        Dim formatString As String = ""
        ' Builds one zero per displayed decimal, e.g. 4 decimals give "#,###.0000", so a rate of
        ' 4.9731 shows as "4.9731" with the current culture's separators.
        For k As Long = 1 To orOptiuniRapoarte.Numar_zecimale_afisat_Curs_euro
            formatString &= "0"
        Next
        orOptiuniRapoarte.CursEuroString = Format(orOptiuniRapoarte.CursEuro, "#,###." & formatString)
        ' "d" is the short date pattern of the current culture.
        orOptiuniRapoarte.DataCursString = Format(orOptiuniRapoarte.DataCurs, "d")
        For Each dr As DataRow In dtProprietati.Rows
            Select Case tipCentralizator
                ' For this type, euro is derived from lei and VAT is the with-VAT total minus the
                ' net, e.g. 1000 lei at rate 4 gives 250 euro, and 1190 with VAT gives 190 VAT; a
                ' rate of 0 raises DivideByZeroException.
                Case utilsRapoarte.TipCentralizator.Tip2002
                    'corect ce trebuie afisat
                    dr.Item("ValoareLei") = getDecimalValue(dr.Item("Valoare_Calculat"))
                    dr.Item("ValoareEuro") = getDecimalValue(dr.Item("Valoare_Calculat")) / curs
                    dr.Item("ValoareTVA") = getDecimalValue(dr.Item("ValLeiTVA_Calculat")) _
                        - getDecimalValue(dr.Item("Valoare_Calculat"))
                ' These types carry euro and VAT already computed in their own columns, so the
                ' rate is not used for the rows.
                Case utilsRapoarte.TipCentralizator.Tip2008, utilsRapoarte.TipCentralizator.Tip2016
                    '********corect ce trebuie afisat
                    dr.Item("ValoareLei") = getDecimalValue(dr.Item("Valoare_Calculat"))
                    dr.Item("ValoareEuro") = getDecimalValue(dr.Item("ValEuro_Calculat"))
                    dr.Item("ValoareTVA") = getDecimalValue(dr.Item("ValTVA_Calculat"))
            End Select


            'cand sunt filtrati doar subcontractantii sa nu se mai genereze rezultate cu valori 0, este cazul cand nu exista niciun
            'subcontractant
            If CLng(dr.Item("Nivel")) = 1001 Then
                'required: se salveaza ca avem subcontractant -> numarul de indice este intre 1 si 3
                Dim pozitie As Integer = getPozitiePartener(getLongValue(dr.Item("codStructura")), coduriSubcontractanti)
                ' Exactly one of the three columns receives the lei value and the other two get 0,
                ' e.g. slot 2 with 500 lei gives 0, 500, 0.
                If pozitie >= 1 AndAlso pozitie <= 3 Then
                    dr.Item("ValoareSubcontr1") = IIf(pozitie = 1, dr.Item("ValoareLei"), 0)
                    dr.Item("ValoareSubcontr2") = IIf(pozitie = 2, dr.Item("ValoareLei"), 0)
                    dr.Item("ValoareSubcontr3") = IIf(pozitie = 3, dr.Item("ValoareLei"), 0)

                    'parintele
                    Dim drparintevaloriSubcontract As DataRow = _
                        dtProprietati.Select("codDevizGeneral=" & CLng(dr.Item("codParinte")))(0)
                    ' The parent is the first row whose codDevizGeneral equals this row's
                    ' codParinte, and it must exist. Adding instead of assigning lets several
                    ' children build up the parent totals.
                    drparintevaloriSubcontract.Item("ValoareSubcontr1") = getDecimalValue(drparintevaloriSubcontract.Item("ValoareSubcontr1")) + CDec(dr.Item("ValoareSubcontr1"))
                    drparintevaloriSubcontract.Item("ValoareSubcontr2") = getDecimalValue(drparintevaloriSubcontract.Item("ValoareSubcontr2")) + CDec(dr.Item("ValoareSubcontr2"))
                    drparintevaloriSubcontract.Item("ValoareSubcontr3") = getDecimalValue(drparintevaloriSubcontract.Item("ValoareSubcontr3")) + CDec(dr.Item("ValoareSubcontr3"))
                End If

            ElseIf CLng(dr.Item("Nivel")) = 1008 Then

                ' Level 1008 rows take their subcontractor from their parent structure in
                ' Structura, not from their own codStructura.
                Dim comandaSelect As String = _
                    " SELECT S.codParinte  " & vbCrLf & _
                    " FROM Structura S " & vbCrLf & _
                    " WHERE S.codStructura=" & dr.Item("codStructura").ToString
                Dim codObiectParinte As Long = CLng(GarneTo.Utilitare.utilDB.executeScalar(comandaSelect, cnn))
                Dim pozitie As Integer = getPozitiePartenerObiect(codObiectParinte, coduriSubcontractanti)
                If pozitie >= 1 AndAlso pozitie <= 3 Then
                    dr.Item("ValoareSubcontr1") = IIf(pozitie = 1, dr.Item("ValoareLei"), 0)
                    dr.Item("ValoareSubcontr2") = IIf(pozitie = 2, dr.Item("ValoareLei"), 0)
                    dr.Item("ValoareSubcontr3") = IIf(pozitie = 3, dr.Item("ValoareLei"), 0)

                    'parintele
                    Dim drparintevaloriSubcontract As DataRow = _
                        dtProprietati.Select("codDevizGeneral=" & CLng(dr.Item("codParinte")))(0)
                    drparintevaloriSubcontract.Item("ValoareSubcontr1") = getDecimalValue(drparintevaloriSubcontract.Item("ValoareSubcontr1")) + CDec(dr.Item("ValoareSubcontr1"))
                    drparintevaloriSubcontract.Item("ValoareSubcontr2") = getDecimalValue(drparintevaloriSubcontract.Item("ValoareSubcontr2")) + CDec(dr.Item("ValoareSubcontr2"))
                    drparintevaloriSubcontract.Item("ValoareSubcontr3") = getDecimalValue(drparintevaloriSubcontract.Item("ValoareSubcontr3")) + CDec(dr.Item("ValoareSubcontr3"))
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Returns up to three distinct subcontractor names, comma-separated, for the structures of the
    ''' calling level, in the order the structures are listed.
    ''' </summary>
    Private Function getParteneri(ByVal codStructura As Long, ByVal nivelStructuraApelant As Long)
        Dim comanda As String = ""
        Dim cn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim parteneri As New ArrayList
        Dim codStructuri() As String

        Dim obiect As String = "", structuri As String = ""
        ' Both level ranges read the list from the class field _codStructura. For any other level
        ' the list stays empty.
        If nivelStructuraApelant = 100 Then
            structuri = GarneTo.Utilitare.UtilInv.getCoduriStructuriDeviz(_codStructura.ToString)
        ElseIf nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000 Then
            structuri = GarneTo.Utilitare.UtilInv.getCoduriStructuriDeviz(_codStructura.ToString)
        End If
        ' An empty list becomes "0", so one query runs for structure code 0.
        If structuri = "" Then structuri = "0"
        codStructuri = structuri.Replace(" ", "").Split(",")


        Select Case nivelStructuraApelant
            Case 100
                ' Each string code is converted to Long implicitly by the For Each.
                For Each codStructuraNiv1 As Long In codStructuri
                    comanda = "SELECT Subcontractant FROM Structura WHERE " _
                    & "codStructura=" & codStructuraNiv1 & _
                    " AND NOT Subcontractant Is Null AND Subcontractant<>''"

                    Dim subc As String = getStringValue(executeScalar(comanda, cn))
                    ' ArrayList.Contains compares with Equals, so duplicates are dropped
                    ' case-sensitively. After three names, any further names are ignored.
                    If subc <> "" AndAlso (Not parteneri.Contains(subc)) AndAlso parteneri.Count < 3 Then
                        parteneri.Add(subc)
                        obiect &= subc.ToString & ","
                    End If
                Next
                ' Drops the trailing comma, e.g. "X,Y,Z," becomes "X,Y,Z"; with no names the
                ' result is "".
                If obiect.Length > 0 Then
                    obiect = obiect.Substring(0, obiect.Length - 1)
                End If
                Return obiect
            Case Else
                For Each codStructuraNiv1 As Long In codStructuri
                    comanda = "SELECT Subcontractant FROM Structura WHERE " _
                    & "codStructura=" & codStructuraNiv1 & _
                    " AND NOT Subcontractant Is Null AND Subcontractant<>''"

                    Dim subc As String = getStringValue(executeScalar(comanda, cn))
                    If subc <> "" AndAlso Not (parteneri.Contains(subc)) AndAlso parteneri.Count < 3 Then
                        parteneri.Add(subc)
                        obiect &= subc.ToString & ","
                    End If
                Next
                If obiect.Length > 0 Then
                    obiect = obiect.Substring(0, obiect.Length - 1)
                End If
                Return obiect
        End Select
    End Function

    ''' <summary>
    ''' Returns the name at 1-based position pozitie from the comma-separated list, only for tip
    ''' "string" and calling levels 100 to 1000 inclusive.
    ''' </summary>
    Private Function getPartener(ByVal pozitie As Integer, ByVal nivelStructuraApelant As Long, ByVal denumiriSubcontractanti As String, ByVal tip As String)
        Dim comanda As String = ""
        Dim cn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim parteneri As New ArrayList
        Dim codStructuri() As String

        Dim obiect As String = ""

        If denumiriSubcontractanti.Trim = "" Then
            Return ""
        End If
        ' All spaces are removed before splitting, so a returned name contains no spaces.
        codStructuri = denumiriSubcontractanti.Replace(" ", "").Split(",")

        If nivelStructuraApelant = 100 OrElse (nivelStructuraApelant > 100 AndAlso nivelStructuraApelant <= 1000) Then
            Select Case pozitie
                Case 1
                    Select Case tip
                        Case "string"
                            If codStructuri.Length < 1 OrElse codStructuri(0) = "" Then
                                Return ""
                            Else
                                Return codStructuri(0)
                            End If
                    End Select
                Case 2
                    Select Case tip
                        Case "string"
                            ' An empty first entry yields "" for every position, e.g. ",B" with
                            ' position 2 returns "". With "A,B", position 2 returns "B" and
                            ' position 3 returns "".
                            If codStructuri.Length < 2 OrElse codStructuri(0) = "" Then
                                Return ""
                            Else
                                Return codStructuri(1)
                            End If
                    End Select
                Case 3
                    Select Case tip
                        Case "string"
                            If codStructuri.Length < 3 OrElse codStructuri(0) = "" Then
                                Return ""
                            Else
                                Return codStructuri(2)
                            End If
                    End Select
            End Select
        End If
        ' Any other tip, position or level falls through to "".
        Return ""
    End Function

    ''' <summary>
    ''' Returns the 1-based position of the structure's subcontractor in the comma-separated list,
    ''' or -1 when the list is blank or the name is not in it.
    ''' </summary>
    Private Function getPozitiePartener(ByVal codStructuraDeviz As Long, ByVal DenSubcontractanti As String) As Integer
        Dim cn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim DenSubcontractanti1() As String

        If DenSubcontractanti.Trim = "" Then
            Return -1
        End If

        Dim comanda As String = "SELECT Subcontractant FROM Structura WHERE " _
                & "codStructura=" & codStructuraDeviz & _
                " AND NOT Subcontractant Is Null AND Subcontractant<>''"
        Dim subc As String = getStringValue(executeScalar(comanda, cn))
        ' Splits without removing spaces, so it matches entries exactly as getParteneri joins
        ' them.
        DenSubcontractanti1 = DenSubcontractanti.Split(",")
        If DenSubcontractanti1.Length = 0 Then
            Return -1
        End If
        ' Array.IndexOf uses Equals, so this match is case-sensitive despite Option Compare Text;
        ' e.g. subc "Y" in "X,Y,Z" has index 1 and returns 2.
        If Array.IndexOf(DenSubcontractanti1, subc.ToString) > -1 Then
            Return Array.IndexOf(DenSubcontractanti1, subc.ToString) + 1
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Same lookup as getPozitiePartener, called for level 1008 rows with the parent object code
    ''' read from Structura.
    ''' </summary>
    Private Function getPozitiePartenerObiect(ByVal codStructuraObiect As Long, ByVal DenSubcontractanti As String) As Integer
        Dim cn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim DenSubcontractanti1() As String

        If DenSubcontractanti.Trim = "" Then
            Return -1
        End If

        Dim comanda As String = "SELECT Subcontractant FROM Structura WHERE " _
                & "codStructura=" & codStructuraObiect & _
                " AND NOT Subcontractant Is Null AND Subcontractant<>''"
        Dim subc As String = getStringValue(executeScalar(comanda, cn))
        DenSubcontractanti1 = DenSubcontractanti.Split(",")
        If DenSubcontractanti1.Length = 0 Then
            Return -1
        End If
        If Array.IndexOf(DenSubcontractanti1, subc.ToString) > -1 Then
            Return Array.IndexOf(DenSubcontractanti1, subc.ToString) + 1
        End If
        Return -1
    End Function
#End Region

End Class
