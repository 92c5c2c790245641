Imports System.Data.SqlClient
Imports System.Globalization
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

''' <summary>
''' The formula engine behind the general estimate (DG) grid, and the SQL that loads, copies and
''' attaches general-estimate templates.
''' A formula is arithmetic (+ - * / and parentheses, decimals with "." or ",") over references in
''' brackets: [Simbol] is another field of the same row or a parameter of the estimate (curs,
''' datacurs, TVA ...), [1.2] is the same field of the chapter at that position (StrPozitie), and
''' ([Bifa];a;b) is a condition on a yes/no field: a when it is ticked ("Da"), b otherwise. [CM] is
''' the C+M total, filled in after the rows are computed (frmEditareDevizGeneral).
''' </summary>
Public Class UtilDG

    Private Const codParinteInvizibil As Long = -99
    Private Const denumireCapitolInvizibil As String = "Sablon (invizibil)"
    Private Const simbolCM As String = "CM"
    Private Const simbolCurs As String = "curs"

    ''' <summary>
    ''' Keeps the first error met while a formula is read or computed; the formula's check returns its
    ''' text.
    ''' </summary>
    Public Class ErrorHandler

        Private _mesaj As String = String.Empty

        Public ReadOnly Property AreEroare() As Boolean
            Get
                Return _mesaj.Length > 0
            End Get
        End Property

        Public ReadOnly Property Mesaj() As String
            Get
                Return _mesaj
            End Get
        End Property

        Public Sub Eroare(ByVal mesaj As String)
            If _mesaj.Length = 0 Then _mesaj = mesaj
        End Sub

    End Class

    ''' <summary>
    ''' Thrown by the evaluator; its message is the ErrorHandler's text.
    ''' </summary>
    Private Class EroareFormula
        Inherits Exception
        Public Sub New(ByVal mesaj As String)
            MyBase.New(mesaj)
        End Sub
    End Class

#Region "evaluarea formulelor"

    ''' <summary>
    ''' Reads a formula and computes it. The resolver gives the value of a reference: a Decimal, a
    ''' Boolean for a yes/no field, or Nothing when the name is unknown. In a check (doarVerificare)
    ''' a division by zero is not an error, since the values are stand-ins.
    ''' </summary>
    Private Class Evaluator

        Private _text As String
        Private _poz As Integer
        Private _rezolva As Func(Of String, Object)
        Private _doarVerificare As Boolean
        Private _erori As ErrorHandler

        Public Sub New(ByVal rezolva As Func(Of String, Object), ByVal doarVerificare As Boolean, ByVal erori As ErrorHandler)
            _rezolva = rezolva
            _doarVerificare = doarVerificare
            _erori = erori
        End Sub

        Public Function Calculeaza(ByVal formula As String) As Object
            _text = formula
            _poz = 0
            Dim rezultat As Object = expresie()
            sariSpatii()
            If _poz < _text.Length Then eroare("Caracter neasteptat '" & _text(_poz) & "' la pozitia " & (_poz + 1) & ".")
            Return rezultat
        End Function

        Private Sub eroare(ByVal mesaj As String)
            _erori.Eroare(mesaj)
            Throw New EroareFormula(_erori.Mesaj)
        End Sub

        Private Sub sariSpatii()
            While _poz < _text.Length AndAlso Char.IsWhiteSpace(_text(_poz))
                _poz += 1
            End While
        End Sub

        Private Function urmatorul() As Char
            sariSpatii()
            If _poz < _text.Length Then Return _text(_poz)
            Return ControlChars.NullChar
        End Function

        Private Function expresie() As Object
            Dim valoare As Object = termen()
            Do
                Dim c As Char = urmatorul()
                If c <> "+"c AndAlso c <> "-"c Then Return valoare
                _poz += 1
                Dim dreapta As Object = termen()
                If c = "+"c Then
                    valoare = numar(valoare) + numar(dreapta)
                Else
                    valoare = numar(valoare) - numar(dreapta)
                End If
            Loop
        End Function

        Private Function termen() As Object
            Dim valoare As Object = factor()
            Do
                Dim c As Char = urmatorul()
                If c <> "*"c AndAlso c <> "/"c Then Return valoare
                _poz += 1
                Dim dreapta As Object = factor()
                If c = "*"c Then
                    valoare = numar(valoare) * numar(dreapta)
                ElseIf numar(dreapta) = 0D Then
                    If Not _doarVerificare Then eroare("Impartire la zero.")
                    valoare = 0D
                Else
                    valoare = numar(valoare) / numar(dreapta)
                End If
            Loop
        End Function

        Private Function factor() As Object
            Dim c As Char = urmatorul()
            Select Case c
                Case "-"c
                    _poz += 1
                    Return -numar(factor())
                Case "+"c
                    _poz += 1
                    Return numar(factor())
                Case "["c
                    Return referinta()
                Case "("c
                    _poz += 1
                    Dim valoare As Object = expresie()
                    If urmatorul() = ";"c Then
                        ' ([Bifa];a;b): both branches are read, the condition picks one.
                        If Not TypeOf valoare Is Boolean Then eroare("Conditia dintr-o functie (conditie;da;nu) trebuie sa fie un camp de tip Da/Nu.")
                        _poz += 1
                        Dim valoareDa As Object = expresie()
                        If urmatorul() <> ";"c Then eroare("Functia (conditie;da;nu) trebuie sa aiba trei parti separate prin ';'.")
                        _poz += 1
                        Dim valoareNu As Object = expresie()
                        inchide()
                        Return If(CBool(valoare), numar(valoareDa), numar(valoareNu))
                    End If
                    inchide()
                    Return valoare
                Case Else
                    If Char.IsDigit(c) OrElse c = "."c OrElse c = ","c Then Return constanta()
                    If c = ControlChars.NullChar Then eroare("Formula este incompleta.")
                    eroare("Caracter neasteptat '" & c & "' la pozitia " & (_poz + 1) & ".")
                    Return Nothing
            End Select
        End Function

        Private Sub inchide()
            If urmatorul() <> ")"c Then eroare("Lipseste o paranteza inchisa.")
            _poz += 1
        End Sub

        Private Function constanta() As Object
            Dim start As Integer = _poz
            Dim areVirgula As Boolean = False
            While _poz < _text.Length AndAlso (Char.IsDigit(_text(_poz)) OrElse _text(_poz) = "."c OrElse _text(_poz) = ","c)
                If Not Char.IsDigit(_text(_poz)) Then
                    If areVirgula Then eroare("Numarul de la pozitia " & (start + 1) & " nu este valid.")
                    areVirgula = True
                End If
                _poz += 1
            End While
            Dim valoare As Decimal
            If Not Decimal.TryParse(_text.Substring(start, _poz - start).Replace(","c, "."c), NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, valoare) Then
                eroare("Numarul de la pozitia " & (start + 1) & " nu este valid.")
            End If
            Return valoare
        End Function

        Private Function referinta() As Object
            Dim start As Integer = _poz
            Dim sfarsit As Integer = _text.IndexOf("]"c, _poz)
            If sfarsit < 0 Then eroare("Lipseste ']' pentru referinta de la pozitia " & (start + 1) & ".")
            Dim nume As String = _text.Substring(start + 1, sfarsit - start - 1).Trim
            If nume.Length = 0 Then eroare("Referinta goala '[]' la pozitia " & (start + 1) & ".")
            _poz = sfarsit + 1
            Dim valoare As Object = _rezolva(nume)
            If valoare Is Nothing Then eroare("Simbolul [" & nume & "] nu exista!")
            Return valoare
        End Function

        Private Function numar(ByVal valoare As Object) As Decimal
            If TypeOf valoare Is Boolean Then eroare("Un camp de tip Da/Nu poate fi folosit doar ca o conditie (conditie;da;nu).")
            Return CDec(valoare)
        End Function

    End Class

    ''' <summary>
    ''' The value of a content: "Da"/"Nu" (or True/False, as a grid cell gives it) is a yes/no
    ''' value, empty is 0, anything else is a formula. References go through rezolva.
    ''' </summary>
    Private Shared Function valoareContinut(ByVal continut As String, ByVal rezolva As Func(Of String, Object), ByVal erori As ErrorHandler) As Object
        Dim text As String = If(continut, String.Empty).Trim
        Select Case text.ToLower
            Case ""
                Return 0D
            Case "da", "true"
                Return True
            Case "nu", "false"
                Return False
        End Select
        ' A plain number is taken as it is: "1.5" or "1,5", or as the grid shows it in the current
        ' culture with thousands ("1,234.50" in English).
        Dim numar As Decimal
        If System.Text.RegularExpressions.Regex.IsMatch(text, "^-?\d+([.,]\d+)?$") Then
            Return Decimal.Parse(text.Replace(","c, "."c), NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture)
        ElseIf Decimal.TryParse(text, NumberStyles.Number, CultureInfo.CurrentCulture, numar) Then
            Return numar
        End If
        Return New Evaluator(rezolva, False, erori).Calculeaza(text)
    End Function

    ''' <summary>
    ''' The resolver of one row, for the content of field simbolCamp: a symbol is looked up among the
    ''' row's fields and parameters (simboluri/valori, the same order), and its content is computed
    ''' in turn; a reference back to a symbol that is being computed is circular. curs falls back to
    ''' cursEuro and [CM] to 0 when they are not among the symbols; any other name goes to
    ''' altaReferinta (chapters), with the field whose content is being read.
    ''' </summary>
    Private Shared Function rezolvaRand(ByVal simboluri As IList(Of String), ByVal valori As IList(Of String), _
                                        ByVal cursEuro As Decimal, ByVal inCalcul As HashSet(Of String), ByVal simbolCamp As String, _
                                        ByVal altaReferinta As Func(Of String, String, Object), ByVal erori As ErrorHandler) As Func(Of String, Object)
        Return Function(nume As String) As Object
                   Dim index As Integer = simboluri.IndexOf(nume)
                   If index >= 0 AndAlso index < valori.Count Then
                       If inCalcul.Contains(nume) Then
                           erori.Eroare("Referinta circulara la [" & nume & "]!")
                           Throw New EroareFormula(erori.Mesaj)
                       End If
                       inCalcul.Add(nume)
                       Try
                           Return valoareContinut(valori(index), rezolvaRand(simboluri, valori, cursEuro, inCalcul, nume, altaReferinta, erori), erori)
                       Finally
                           inCalcul.Remove(nume)
                       End Try
                   End If
                   If nume = simbolCurs Then Return cursEuro
                   If nume = simbolCM Then Return 0D
                   If altaReferinta IsNot Nothing Then Return altaReferinta(nume, simbolCamp)
                   Return Nothing
               End Function
    End Function

    Private Shared Function rezultatNumeric(ByVal valoare As Object, ByVal erori As ErrorHandler) As Decimal
        If TypeOf valoare Is Boolean Then
            erori.Eroare("Formula da o valoare Da/Nu, nu un numar.")
            Throw New EroareFormula(erori.Mesaj)
        End If
        Return CDec(valoare)
    End Function

#End Region

#Region "calcul"

    ''' <summary>
    ''' Computes the content (formula) of field simbolCamp in row codDevizGeneral of the estimate
    ''' codStructura. simboluri/valori hold the row's fields (their contents) and then the
    ''' parameters. A chapter reference [StrPozitie] takes the same field of that chapter: the sum of
    ''' its children in dtTree, or the chapter's own content read through cmd; computed chapter
    ''' values are kept in valoriCalculateAnterior for the rest of the pass. A bad formula throws
    ''' with the error's text.
    ''' </summary>
    Public Shared Function calculCampDG(ByVal codStructura As Long, _
                                        ByVal codDevizGeneral As Long, _
                                        ByVal simbolCamp As String, _
                                        ByVal simboluri As List(Of String), _
                                        ByVal valori As List(Of String), _
                                        ByVal formula As String, _
                                        ByVal dtTree As DSDate.TreeViewSourceDataTable, _
                                        ByVal cursEuro As Decimal, _
                                        ByVal cmd As SqlCommand, _
                                        ByVal dtCampuri As DataTable, _
                                        ByVal valoriCalculateAnterior As Dictionary(Of Long, Decimal)) As Decimal

        Dim erori As New ErrorHandler
        Dim inCalcul As New HashSet(Of String)
        inCalcul.Add(simbolCamp)

        Dim capitol As Func(Of String, String, Object) = _
            Function(pozitie As String, simbol As String) valoareCapitol(codStructura, pozitie, simbol, simboluri, valori, dtTree, cursEuro, cmd, dtCampuri, valoriCalculateAnterior, erori)

        Try
            Return rezultatNumeric(valoareContinut(formula, rezolvaRand(simboluri, valori, cursEuro, inCalcul, simbolCamp, capitol, erori), erori), erori)
        Catch ex As OverflowException
            Throw New ArgumentException("Valoarea formulei '" & formula & "' este prea mare.", ex)
        Catch ex As EroareFormula
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The value of field simbolCamp at the chapter whose StrPozitie is pozitie, or Nothing when
    ''' the tree has no such chapter.
    ''' </summary>
    Private Shared Function valoareCapitol(ByVal codStructura As Long, ByVal pozitie As String, ByVal simbolCamp As String, _
                                           ByVal simboluri As List(Of String), ByVal valori As List(Of String), _
                                           ByVal dtTree As DSDate.TreeViewSourceDataTable, ByVal cursEuro As Decimal, _
                                           ByVal cmd As SqlCommand, ByVal dtCampuri As DataTable, _
                                           ByVal valoriCalculateAnterior As Dictionary(Of Long, Decimal), ByVal erori As ErrorHandler) As Object

        If dtTree Is Nothing OrElse Not dtTree.Columns.Contains("StrPozitie") Then Return Nothing
        Dim randuri() As DataRow = dtTree.Select("StrPozitie = '" & pozitie.Replace("'", "''") & "'")
        If randuri.Length = 0 Then Return Nothing
        Return valoareNod(codStructura, CType(randuri(0), DSDate.TreeViewSourceRow), simbolCamp, simboluri, valori, dtTree, cursEuro, cmd, dtCampuri, valoriCalculateAnterior, erori, New HashSet(Of Long))

    End Function

    Private Shared Function valoareNod(ByVal codStructura As Long, ByVal nod As DSDate.TreeViewSourceRow, ByVal simbolCamp As String, _
                                       ByVal simboluri As List(Of String), ByVal valori As List(Of String), _
                                       ByVal dtTree As DSDate.TreeViewSourceDataTable, ByVal cursEuro As Decimal, _
                                       ByVal cmd As SqlCommand, ByVal dtCampuri As DataTable, _
                                       ByVal valoriCalculateAnterior As Dictionary(Of Long, Decimal), ByVal erori As ErrorHandler, _
                                       ByVal noduriInCalcul As HashSet(Of Long)) As Decimal

        Dim cheie As Long = cheieCache(nod.codNod, simbolCamp, dtCampuri)
        If valoriCalculateAnterior IsNot Nothing AndAlso valoriCalculateAnterior.ContainsKey(cheie) Then Return valoriCalculateAnterior(cheie)

        If noduriInCalcul.Contains(nod.codNod) Then
            erori.Eroare("Referinta circulara intre capitole!")
            Throw New EroareFormula(erori.Mesaj)
        End If
        noduriInCalcul.Add(nod.codNod)

        Dim valoare As Decimal = 0
        Dim copii() As DataRow = dtTree.Select(dtTree.codParinteColumn.ColumnName & " = " & nod.codNod)

        If copii.Length > 0 Then
            For Each copil As DSDate.TreeViewSourceRow In copii
                valoare += valoareNod(codStructura, copil, simbolCamp, simboluri, valori, dtTree, cursEuro, cmd, dtCampuri, valoriCalculateAnterior, erori, noduriInCalcul)
            Next
        ElseIf dtTree.Columns.Contains("codStructura") AndAlso Not IsDBNull(nod("codStructura")) Then
            ' An estimate attached under a chapter brings its value into the Valoare field only.
            If denumireCamp(simbolCamp, dtCampuri) = "Valoare" AndAlso Not nod.IsValoareNull Then valoare = nod.Valoare
        ElseIf cmd IsNot Nothing Then
            ' A chapter without children: its own contents, with the parameters of the row in hand.
            Dim campuriNod As New List(Of String)
            Dim valoriNod As New List(Of String)
            cmd.Parameters.Clear()
            cmd.CommandText = "SELECT Simbol, ISNULL(Continut, ISNULL(CONVERT(varchar(50), ValoareImplicita), '')) AS Continut " & _
                              "FROM CampuriDGStructura WHERE codStructura = @codStructura AND codDevizGeneral = @codDevizGeneral ORDER BY IndexCamp"
            cmd.Parameters.AddWithValue("@codStructura", codStructura)
            cmd.Parameters.AddWithValue("@codDevizGeneral", nod.codNod)
            Using cititor As SqlDataReader = cmd.ExecuteReader
                While cititor.Read
                    campuriNod.Add(cititor("Simbol").ToString)
                    valoriNod.Add(cititor("Continut").ToString)
                End While
            End Using
            cmd.Parameters.Clear()
            For i As Integer = 0 To Math.Min(simboluri.Count, valori.Count) - 1
                If Not campuriNod.Contains(simboluri(i)) Then
                    campuriNod.Add(simboluri(i))
                    valoriNod.Add(valori(i))
                End If
            Next
            Dim index As Integer = campuriNod.IndexOf(simbolCamp)
            If index >= 0 Then
                Dim inCalcul As New HashSet(Of String)
                inCalcul.Add(simbolCamp)
                Dim capitol As Func(Of String, String, Object) = _
                    Function(pozitie As String, simbol As String) valoareCapitolDin(codStructura, pozitie, simbol, simboluri, valori, dtTree, cursEuro, cmd, dtCampuri, valoriCalculateAnterior, erori, noduriInCalcul)
                valoare = rezultatNumeric(valoareContinut(valoriNod(index), rezolvaRand(campuriNod, valoriNod, cursEuro, inCalcul, simbolCamp, capitol, erori), erori), erori)
            End If
        End If

        noduriInCalcul.Remove(nod.codNod)
        If valoriCalculateAnterior IsNot Nothing Then valoriCalculateAnterior(cheie) = valoare
        Return valoare

    End Function

    Private Shared Function valoareCapitolDin(ByVal codStructura As Long, ByVal pozitie As String, ByVal simbolCamp As String, _
                                              ByVal simboluri As List(Of String), ByVal valori As List(Of String), _
                                              ByVal dtTree As DSDate.TreeViewSourceDataTable, ByVal cursEuro As Decimal, _
                                              ByVal cmd As SqlCommand, ByVal dtCampuri As DataTable, _
                                              ByVal valoriCalculateAnterior As Dictionary(Of Long, Decimal), ByVal erori As ErrorHandler, _
                                              ByVal noduriInCalcul As HashSet(Of Long)) As Object
        Dim randuri() As DataRow = dtTree.Select("StrPozitie = '" & pozitie.Replace("'", "''") & "'")
        If randuri.Length = 0 Then Return Nothing
        Return valoareNod(codStructura, CType(randuri(0), DSDate.TreeViewSourceRow), simbolCamp, simboluri, valori, dtTree, cursEuro, cmd, dtCampuri, valoriCalculateAnterior, erori, noduriInCalcul)
    End Function

    ''' <summary>
    ''' A chapter's computed value is kept per node and field: the node code times 1000 plus the
    ''' field's place in dtCampuri.
    ''' </summary>
    Private Shared Function cheieCache(ByVal codNod As Long, ByVal simbolCamp As String, ByVal dtCampuri As DataTable) As Long
        Dim index As Integer = 0
        If dtCampuri IsNot Nothing AndAlso dtCampuri.Columns.Contains("Simbol") Then
            For i As Integer = 0 To dtCampuri.Rows.Count - 1
                If dtCampuri.Rows(i)("Simbol").ToString = simbolCamp Then
                    index = i
                    Exit For
                End If
            Next
        End If
        Return codNod * 1000 + index
    End Function

    Private Shared Function denumireCamp(ByVal simbolCamp As String, ByVal dtCampuri As DataTable) As String
        If dtCampuri Is Nothing OrElse Not dtCampuri.Columns.Contains("Simbol") Then Return simbolCamp
        For Each rand As DataRow In dtCampuri.Rows
            If rand("Simbol").ToString = simbolCamp Then Return rand("Denumire").ToString
        Next
        Return simbolCamp
    End Function

    ''' <summary>
    ''' The total of a numeric field (its Denumire is numeCamp) over the editable rows: each row's
    ''' content is computed with that row's fields (valoriRanduri, in the order of simboluri, which
    ''' follows IndexCamp) and the estimate's parameters. A chapter reference takes the rows whose
    ''' position is the chapter's or lies under it (pozitiiNivel0).
    ''' </summary>
    Public Shared Function calculCampValoric(ByVal codStructura As Long, _
                                             ByVal numeCamp As String, _
                                             ByVal cmd As SqlCommand, _
                                             ByVal nivel0list As List(Of String), _
                                             ByVal valoriRanduri As Dictionary(Of Long, List(Of String)), _
                                             ByVal simboluri As List(Of String), _
                                             ByVal pozitiiNivel0 As Dictionary(Of Long, String), _
                                             ByVal cursEuro As Decimal, _
                                             ByVal dtCampuri As DataTable, _
                                             ByVal valoriCalculateAnterior As Dictionary(Of Long, Decimal)) As Decimal

        Dim indexCamp As Integer = -1
        Dim campuriOrdonate() As DataRow = dtCampuri.Select(String.Empty, "IndexCamp")
        For i As Integer = 0 To campuriOrdonate.Length - 1
            If campuriOrdonate(i)("Denumire").ToString = numeCamp Then indexCamp = i
        Next
        If indexCamp < 0 OrElse indexCamp >= simboluri.Count Then Return 0
        Dim simbolCamp As String = simboluri(indexCamp)

        Dim simboluriParametri As New List(Of String)
        Dim valoriParametri As New List(Of String)
        If cmd IsNot Nothing Then citesteParametri(codStructura, cmd, simboluriParametri, valoriParametri)

        Dim total As Decimal = 0
        For Each codNod As Long In valoriRanduri.Keys
            total += valoareRand(codNod, simbolCamp, simboluri, valoriRanduri, simboluriParametri, valoriParametri, pozitiiNivel0, cursEuro, New HashSet(Of Long))
        Next
        Return total

    End Function

    Private Shared Function valoareRand(ByVal codNod As Long, ByVal simbolCamp As String, ByVal simboluri As List(Of String), _
                                        ByVal valoriRanduri As Dictionary(Of Long, List(Of String)), _
                                        ByVal simboluriParametri As List(Of String), ByVal valoriParametri As List(Of String), _
                                        ByVal pozitii As Dictionary(Of Long, String), ByVal cursEuro As Decimal, _
                                        ByVal noduriInCalcul As HashSet(Of Long)) As Decimal

        Dim erori As New ErrorHandler
        If noduriInCalcul.Contains(codNod) Then
            erori.Eroare("Referinta circulara intre capitole!")
            Throw New ArgumentException(erori.Mesaj)
        End If
        noduriInCalcul.Add(codNod)
        Try
            Dim simboluriRand As New List(Of String)(simboluri)
            Dim valoriRand As New List(Of String)(valoriRanduri(codNod))
            simboluriRand.AddRange(simboluriParametri)
            valoriRand.AddRange(valoriParametri)
            Dim inCalcul As New HashSet(Of String)
            inCalcul.Add(simbolCamp)
            Dim capitol As Func(Of String, String, Object) = _
                Function(pozitie As String, simbol As String) As Object
                    Dim gasit As Boolean = False
                    Dim suma As Decimal = 0
                    For Each pereche As KeyValuePair(Of Long, String) In pozitii
                        If (pereche.Value = pozitie OrElse pereche.Value.StartsWith(pozitie & ".")) Then
                            gasit = True
                            If valoriRanduri.ContainsKey(pereche.Key) Then
                                suma += valoareRand(pereche.Key, simbol, simboluri, valoriRanduri, simboluriParametri, valoriParametri, pozitii, cursEuro, noduriInCalcul)
                            End If
                        End If
                    Next
                    If gasit Then Return suma
                    Return Nothing
                End Function
            Dim valoare As Object = valoareContinut(valoriRand(simboluri.IndexOf(simbolCamp)), rezolvaRand(simboluriRand, valoriRand, cursEuro, inCalcul, simbolCamp, capitol, erori), erori)
            If TypeOf valoare Is Boolean Then Return 0
            Return CDec(valoare)
        Catch ex As EroareFormula
            Throw New ArgumentException(ex.Message)
        Finally
            noduriInCalcul.Remove(codNod)
        End Try

    End Function

    ''' <summary>
    ''' The total of a yes/no field: the computed Valoare of the editable rows where the field is
    ''' ticked (for CM, the "din care C+M" amount).
    ''' </summary>
    Public Shared Function calculCampBooleanDG(ByVal codStructura As Long, _
                                               ByVal numeCamp As String, _
                                               ByVal cmd As SqlCommand, _
                                               ByVal nivel0list As List(Of String), _
                                               ByVal dtProprietati As DataTable, _
                                               ByVal dtCampuri As DataTable, _
                                               ByVal pozitiiNivel0 As Dictionary(Of Long, String), _
                                               ByVal cursEuro As Decimal, _
                                               ByVal valoriCalculateAnterior As Dictionary(Of Long, Decimal)) As Decimal

        Dim coloanaValoare As String = If(dtProprietati.Columns.Contains("Valoare_Calculat"), "Valoare_Calculat", "Valoare")
        If Not dtProprietati.Columns.Contains(coloanaValoare) OrElse Not dtProprietati.Columns.Contains(numeCamp) Then Return 0

        Dim total As Decimal = 0
        For Each rand As DataRow In dtProprietati.Rows
            If rand.RowState = DataRowState.Deleted Then Continue For
            If dtProprietati.Columns.Contains("ReadOnly") AndAlso Optim.getBoolValue(rand("ReadOnly"), False) Then Continue For
            If Not Optim.getBoolValue(rand(numeCamp), False) Then Continue For
            Dim valoare As Decimal
            If Decimal.TryParse(rand(coloanaValoare).ToString, valoare) Then total += valoare
        Next
        Return total

    End Function

    Private Shared Sub citesteParametri(ByVal codStructura As Long, ByVal cmd As SqlCommand, ByVal simboluri As List(Of String), ByVal valori As List(Of String))
        cmd.Parameters.Clear()
        cmd.CommandText = "SELECT Simbol, Valoare FROM ParametriDevizGeneralStructura WHERE codStructura = @codStructura"
        cmd.Parameters.AddWithValue("@codStructura", codStructura)
        Using cititor As SqlDataReader = cmd.ExecuteReader
            While cititor.Read
                simboluri.Add(cititor("Simbol").ToString)
                valori.Add(If(IsDBNull(cititor("Valoare")), "0", CDec(cititor("Valoare")).ToString(CultureInfo.InvariantCulture)))
            End While
        End Using
        cmd.Parameters.Clear()
    End Sub

#End Region

#Region "verificare"

    ''' <summary>
    ''' The names a formula of a template (Sablon, cod = codSablonDevizGeneral) or of an
    ''' investment's estimate (Investitie, cod = its codStructura) may refer to.
    ''' </summary>
    Private Class Simboluri
        ''' <summary>Field symbol and whether it is a yes/no field.</summary>
        Public Campuri As New Dictionary(Of String, Boolean)
        Public Parametri As New List(Of String)
        ''' <summary>Chapter position and its codDevizGeneral.</summary>
        Public Capitole As New Dictionary(Of String, Long)
    End Class

    Private Shared Function citesteSimboluri(ByVal modEditare As moduriEditare, ByVal cod As Long) As Simboluri
        Dim s As New Simboluri
        Dim sqlCampuri, sqlParametri, sqlCapitole As String
        If modEditare = moduriEditare.Sablon Then
            sqlCampuri = "SELECT DISTINCT CDG.Simbol, CDG.Tip FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG " & _
                         "ON CDG.codDevizGeneral = SSDG.codDevizGeneral WHERE SSDG.codSablonDevizGeneral = @cod"
            sqlParametri = "SELECT Simbol FROM ParametriSablonDevizGeneral WHERE codSablonDevizGeneral = @cod"
            sqlCapitole = "SELECT StrPozitie, codDevizGeneral FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = @cod AND codParinte <> " & codParinteInvizibil
        Else
            sqlCampuri = "SELECT DISTINCT Simbol, Tip FROM CampuriDGStructura WHERE codStructura = @cod"
            sqlParametri = "SELECT Simbol FROM ParametriDevizGeneralStructura WHERE codStructura = @cod"
            sqlCapitole = "SELECT StrPozitie, codDevizGeneral FROM DevizGeneralStructura WHERE codStructura = @cod AND codParinte <> " & codParinteInvizibil
        End If

        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New SqlCommand(sqlCampuri, cnn)
        cmd.Parameters.AddWithValue("@cod", cod)
        cnn.Open()
        Try
            Using cititor As SqlDataReader = cmd.ExecuteReader
                While cititor.Read
                    Dim simbol As String = cititor("Simbol").ToString
                    If simbol.Length > 0 AndAlso Not s.Campuri.ContainsKey(simbol) Then s.Campuri.Add(simbol, Optim.getIntegerValue(cititor("Tip"), 0) = enum_TipCampDG.bool)
                End While
            End Using
            cmd.CommandText = sqlParametri
            Using cititor As SqlDataReader = cmd.ExecuteReader
                While cititor.Read
                    s.Parametri.Add(cititor("Simbol").ToString)
                End While
            End Using
            cmd.CommandText = sqlCapitole
            Using cititor As SqlDataReader = cmd.ExecuteReader
                While cititor.Read
                    Dim pozitie As String = cititor("StrPozitie").ToString
                    If pozitie.Length > 0 AndAlso Not s.Capitole.ContainsKey(pozitie) Then s.Capitole.Add(pozitie, Optim.getLongValue(cititor("codDevizGeneral"), -1))
                End While
            End Using
        Finally
            cnn.Close()
        End Try
        Return s
    End Function

    ''' <summary>
    ''' Reads the formula against the known names and returns the first error's text, or "" when it
    ''' is valid. simbolPropriu (a field may not refer to itself), the chapter references (allowed
    ''' or not) and the row (codDevizGeneral, whose own chapter and the chapters above it may not be
    ''' referred to; -1 for none) narrow what is accepted.
    ''' </summary>
    Private Shared Function verifica(ByVal formula As String, ByVal s As Simboluri, ByVal simbolPropriu As String, _
                                     ByVal cuCapitole As Boolean, ByVal codDevizGeneral As Long, ByVal esteCM As Boolean) As String
        Dim erori As New ErrorHandler
        Dim pozitieRand As String = Nothing
        For Each pereche As KeyValuePair(Of String, Long) In s.Capitole
            If pereche.Value = codDevizGeneral Then pozitieRand = pereche.Key
        Next

        Dim rezolva As Func(Of String, Object) = _
            Function(nume As String) As Object
                If simbolPropriu IsNot Nothing AndAlso nume = simbolPropriu Then
                    erori.Eroare("Campul nu se poate referi la el insusi: [" & nume & "]!")
                    Throw New EroareFormula(erori.Mesaj)
                End If
                If s.Campuri.ContainsKey(nume) Then
                    If s.Campuri(nume) Then Return True
                    Return 1D
                End If
                If s.Parametri.Contains(nume) OrElse nume = simbolCurs Then Return 1D
                If nume = simbolCM Then
                    If esteCM Then
                        erori.Eroare("Un rand inclus in C+M nu poate contine totalul [CM] (referinta circulara)!")
                        Throw New EroareFormula(erori.Mesaj)
                    End If
                    Return 1D
                End If
                If cuCapitole AndAlso s.Capitole.ContainsKey(nume) Then
                    If pozitieRand IsNot Nothing AndAlso (nume = pozitieRand OrElse pozitieRand.StartsWith(nume & ".")) Then
                        erori.Eroare("Capitolul [" & nume & "] contine randul curent (referinta circulara)!")
                        Throw New EroareFormula(erori.Mesaj)
                    End If
                    Return 1D
                End If
                Return Nothing
            End Function

        Try
            Dim valoare As Object = New Evaluator(rezolva, True, erori).Calculeaza(formula)
            If TypeOf valoare Is Boolean Then erori.Eroare("Formula da o valoare Da/Nu, nu un numar.")
        Catch ex As EroareFormula
        End Try
        Return erori.Mesaj
    End Function

    ''' <summary>
    ''' Checks the formula typed in a row of a template (Sablon, cod = codSablonDevizGeneral) or of an
    ''' investment's estimate (Investitie, cod = codStructura): it must read, and refer only to
    ''' fields, parameters and other chapters; on a row counted in C+M (esteCM) it may not use [CM].
    ''' Returns the error's text, or "" when the formula is valid.
    ''' </summary>
    Public Shared Function verificaFormula(ByVal modEditare As moduriEditare, _
                                           ByVal cod As Long, _
                                           ByVal codDevizGeneral As Long, _
                                           ByVal formula As String, _
                                           ByVal esteCM As Boolean) As String
        If String.IsNullOrEmpty(formula) OrElse IsNumeric(formula) Then Return String.Empty
        Dim mesaj As String = verifica(formula, New Simboluri, Nothing, True, -1, esteCM)
        ' A formula that does not read needs no look-up; one that reads is checked against the names.
        If mesaj.StartsWith("Simbolul [") Then mesaj = verifica(formula, citesteSimboluri(modEditare, cod), Nothing, True, codDevizGeneral, esteCM)
        Return mesaj
    End Function

    ''' <summary>
    ''' Checks the content given to field simbol of a template: a yes/no field holds Da or Nu;
    ''' otherwise the content is a number or a formula that reads and refers to known names, not to
    ''' the field itself (an editable field may also refer to chapters).
    ''' </summary>
    Public Shared Function verificaContinutCampDG(ByVal codSablon As Long, _
                                                  ByVal simbol As String, _
                                                  ByVal continut As String, _
                                                  ByVal tip As enum_TipCampDG) As Boolean
        Return verificaContinut(moduriEditare.Sablon, codSablon, simbol, continut, tip)
    End Function

    ''' <summary>
    ''' As verificaContinutCampDG, for the estimate of an investment (codStructura).
    ''' </summary>
    Public Shared Function verificaContinutCampDGInvestitie(ByVal codStructura As Long, _
                                                            ByVal simbol As String, _
                                                            ByVal continut As String, _
                                                            ByVal tip As enum_TipCampDG) As Boolean
        Return verificaContinut(moduriEditare.Investitie, codStructura, simbol, continut, tip)
    End Function

    Private Shared Function verificaContinut(ByVal modEditare As moduriEditare, ByVal cod As Long, ByVal simbol As String, _
                                             ByVal continut As String, ByVal tip As enum_TipCampDG) As Boolean
        Dim text As String = If(continut, String.Empty).Trim
        If tip = enum_TipCampDG.bool Then Return text.ToLower = "da" OrElse text.ToLower = "nu" OrElse text.Length = 0
        If text.Length = 0 OrElse IsNumeric(text) Then Return True
        Dim mesaj As String = verifica(text, New Simboluri, simbol, True, -1, False)
        If mesaj.StartsWith("Simbolul [") Then mesaj = verifica(text, citesteSimboluri(modEditare, cod), simbol, tip = enum_TipCampDG.editabil, -1, False)
        Return mesaj.Length = 0
    End Function

#End Region

#Region "parametri"

    ''' <summary>
    ''' The value of parameter simbol for the report of codCentralizator: the parameter of the
    ''' general estimate placed under codCentralizator or under the nearest node above it (or the
    ''' one given in dtParametri, rows with Simbol and Valoare). gasit tells whether it was found;
    ''' when it is not, curs is the node's own exchange rate (1 when it has none), datacurs today's
    ''' day number, TVA 19 and any other parameter 0. Runs on the caller's connection and
    ''' transaction.
    ''' </summary>
    Public Shared Function GetValoare(ByVal simbol As String, _
                                      ByRef gasit As Boolean, _
                                      ByVal codCentralizator As Long, _
                                      Optional ByVal dtParametri As DataTable = Nothing, _
                                      Optional ByVal cnn As SqlConnection = Nothing, _
                                      Optional ByVal tran As SqlTransaction = Nothing) As Decimal

        gasit = False
        If dtParametri IsNot Nothing Then
            For Each rand As DataRow In dtParametri.Rows
                If rand.RowState <> DataRowState.Deleted AndAlso rand("Simbol").ToString = simbol AndAlso Not IsDBNull(rand("Valoare")) Then
                    gasit = True
                    Return CDec(rand("Valoare"))
                End If
            Next
        End If

        Dim conexiuneProprie As Boolean = cnn Is Nothing
        If conexiuneProprie Then
            cnn = New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
        End If
        Try
            Dim cmd As New SqlCommand("", cnn, tran)
            cmd.Parameters.AddWithValue("@simbol", simbol)
            cmd.Parameters.Add("@cod", SqlDbType.BigInt)
            Dim codNod As Long = codCentralizator
            Dim vizitate As New HashSet(Of Long)
            While codNod > 0 AndAlso vizitate.Add(codNod)
                cmd.Parameters("@cod").Value = codNod
                cmd.CommandText = "SELECT TOP 1 P.Valoare FROM ParametriDevizGeneralStructura P INNER JOIN Structura S ON P.codStructura = S.codStructura " & _
                                  "WHERE (S.codStructura = @cod OR S.codParinte = @cod) AND S.Nivel = " & CLng(enum_NivelStructuri.DevizGeneral) & _
                                  " AND P.Simbol = @simbol AND P.Valoare IS NOT NULL ORDER BY S.codStructura"
                Dim valoare As Object = cmd.ExecuteScalar
                If valoare IsNot Nothing AndAlso Not IsDBNull(valoare) Then
                    gasit = True
                    Return CDec(valoare)
                End If
                cmd.CommandText = "SELECT codParinte FROM Structura WHERE codStructura = @cod"
                codNod = Optim.getLongValue(cmd.ExecuteScalar, 0)
            End While

            Select Case simbol.ToLower
                Case simbolCurs
                    cmd.Parameters("@cod").Value = codCentralizator
                    cmd.CommandText = "SELECT CursEuro FROM Structura WHERE codStructura = @cod"
                    Return Optim.getDecimalValue(cmd.ExecuteScalar, 1)
                Case "datacurs"
                    Return CDec(Fix(Today.ToOADate))
                Case "tva"
                    Return 19D
                Case Else
                    Return 0D
            End Select
        Finally
            If conexiuneProprie Then cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' The parameter simbol of the general estimate codStructuraDG: its text (ValoareString) for the
    ''' text parameters, else its Valoare; Nothing when the estimate has no such parameter.
    ''' </summary>
    Public Shared Function GetValoareParametrii(ByVal simbol As String, ByVal codStructuraDG As Long) As Object
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New SqlCommand("SELECT * FROM ParametriDevizGeneralStructura WHERE codStructura = @cod AND Simbol = @simbol", cnn)
        cmd.Parameters.AddWithValue("@cod", codStructuraDG)
        cmd.Parameters.AddWithValue("@simbol", simbol)
        cnn.Open()
        Try
            Using cititor As SqlDataReader = cmd.ExecuteReader
                If Not cititor.Read Then Return Nothing
                For i As Integer = 0 To cititor.FieldCount - 1
                    If cititor.GetName(i).ToLower = "valoarestring" AndAlso Not cititor.IsDBNull(i) Then Return cititor.GetValue(i)
                Next
                Return cititor("Valoare")
            End Using
        Finally
            cnn.Close()
        End Try
    End Function

    ''' <summary>
    ''' After a recalculation: the curs and datacurs parameters of every general estimate under
    ''' codStructura (all of them for 0) take the exchange rate and its date of the investment the
    ''' estimate belongs to.
    ''' </summary>
    Public Shared Sub propagaValoriParametri(ByVal codStructura As Long)
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlTransaction = cnn.BeginTransaction
        Try
            Dim dtDG As New DataTable
            Dim cmd As New SqlCommand("SELECT DG.codStructura, INV.CursEuro, INV.DataCurs FROM Structura DG INNER JOIN Structura INV ON DG.codParinte = INV.codStructura " & _
                                      "WHERE DG.Nivel = " & CLng(enum_NivelStructuri.DevizGeneral) & " AND (@cod = 0 OR DG.codParinte = @cod OR DG.codStructura = @cod)", cnn, tran)
            cmd.Parameters.AddWithValue("@cod", codStructura)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dtDG)

            Dim cmdUpdate As New SqlCommand("UPDATE ParametriDevizGeneralStructura SET Valoare = @valoare WHERE codStructura = @cod AND Simbol = @simbol", cnn, tran)
            cmdUpdate.Parameters.Add("@valoare", SqlDbType.Float)
            cmdUpdate.Parameters.Add("@cod", SqlDbType.BigInt)
            cmdUpdate.Parameters.Add("@simbol", SqlDbType.VarChar, 255)
            For Each rand As DataRow In dtDG.Rows
                cmdUpdate.Parameters("@cod").Value = rand("codStructura")
                If Not IsDBNull(rand("CursEuro")) Then
                    cmdUpdate.Parameters("@valoare").Value = CDbl(rand("CursEuro"))
                    cmdUpdate.Parameters("@simbol").Value = simbolCurs
                    cmdUpdate.ExecuteNonQuery()
                End If
                If Not IsDBNull(rand("DataCurs")) Then
                    cmdUpdate.Parameters("@valoare").Value = CDbl(Fix(CDate(rand("DataCurs")).ToOADate))
                    cmdUpdate.Parameters("@simbol").Value = "datacurs"
                    cmdUpdate.ExecuteNonQuery()
                End If
            Next
            tran.Commit()
        Finally
            Try
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try
    End Sub

#End Region

#Region "sabloane si investitii"

    Private Shared Function coloaneTreeView(ByVal alias_ As String) As String
        Return alias_ & ".codDevizGeneral AS codNod, " & alias_ & ".codParinte, " & alias_ & ".Denumire, " & alias_ & ".Denumire AS ToolTip, " & _
               "'Black' AS CuloareFont, 26 AS ImageIndex, 26 AS SelectedImageIndex, 1 AS Expanded, " & alias_ & ".PozitieInParinte AS Pozitie, " & _
               alias_ & ".StrPozitie AS Simbol, 1 AS IsFolder, " & alias_ & ".Nivel, " & alias_ & ".StrPozitie, " & alias_ & ".StrPozitie AS WBS"
    End Function

    ''' <summary>
    ''' The chapters of a template (Sablon, cod = codSablonDevizGeneral) or of an investment's
    ''' estimate (Investitie, cod = its codStructura), hidden chapter left out, as TreeViewSource rows
    ''' with StrPozitie and codDevizGeneral. The text ends inside its WHERE clause, so a caller may
    ''' add " AND codDevizGeneral ...".
    ''' </summary>
    Public Shared Function getSqlFillTreeSablonDevizGeneral(ByVal modEditare As moduriEditare, ByVal cod As Long) As String
        Dim sursa As String
        If modEditare = moduriEditare.Sablon Then
            sursa = "SELECT " & coloaneTreeView("SSDG") & ", SSDG.codDevizGeneral" & vbCrLf & _
                    "   FROM StructuraSablonDevizGeneral SSDG" & vbCrLf & _
                    "   WHERE SSDG.codSablonDevizGeneral = " & cod.ToString & " AND SSDG.codParinte <> " & codParinteInvizibil
        Else
            sursa = "SELECT " & coloaneTreeView("DGS") & ", DGS.codDevizGeneral" & vbCrLf & _
                    "   FROM DevizGeneralStructura DGS" & vbCrLf & _
                    "   WHERE DGS.codStructura = " & cod.ToString & " AND DGS.codParinte <> " & codParinteInvizibil
        End If
        Return "SELECT * FROM (" & sursa & ") AS Capitole" & vbCrLf & "WHERE 1 = 1"
    End Function

    ''' <summary>
    ''' The tree of the general estimate codStructura of the investment codParinte: its chapters,
    ''' then the estimates attached to them (Link_DevizGeneralStructura_Structura), which carry
    ''' their own codStructura and the value taken over from them. The attached estimates are the
    ''' same for every kind of investment window (tip).
    ''' </summary>
    Public Shared Function getSqlFillTreeDevizGeneralInvestitie(ByVal codStructura As Long, ByVal codParinte As Long, ByVal tip As enum_TipFereastraInvestitii) As String
        Return "SELECT " & coloaneTreeView("DGS") & ", NULL AS codStructura, NULL AS Valoare" & vbCrLf & _
               "FROM DevizGeneralStructura DGS" & vbCrLf & _
               "WHERE DGS.codStructura = " & codStructura.ToString & " AND DGS.codParinte <> " & codParinteInvizibil & vbCrLf & _
               "UNION ALL" & vbCrLf & _
               "SELECT L.codStructura_Deviz AS codNod, L.codDevizGeneral AS codParinte, S.Denumire, S.Denumire AS ToolTip, 'Black' AS CuloareFont, 0 AS ImageIndex, 0 AS SelectedImageIndex, " & _
               "0 AS Expanded, 0 AS Pozitie, S.Simbol, 0 AS IsFolder, CASE WHEN S.Nivel = " & CLng(enum_NivelStructuri.ListaEchipamente) & " THEN " & CLng(enum_NivelStructuri.CapitolVirtual) & " ELSE " & CLng(enum_NivelStructuri.categorieLucrari) & " END AS Nivel, " & _
               "'' AS StrPozitie, NULL AS WBS, L.codStructura_Deviz AS codStructura, L.ValoarePreluataDinDeviz AS Valoare" & vbCrLf & _
               "FROM Link_DevizGeneralStructura_Structura L INNER JOIN Structura S ON S.codStructura = L.codStructura_Deviz" & vbCrLf & _
               "WHERE L.codStructura = " & codStructura.ToString
    End Function

    Private Shared Function coloane(ByVal tabel As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As List(Of String)
        Dim lista As New List(Of String)
        Dim dt As New DataTable
        utilDB.FillDataTable("SELECT TOP 0 * FROM " & tabel, dt, cnn, tran)
        For Each col As DataColumn In dt.Columns
            lista.Add(col.ColumnName)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Copies template codSablon, with its chapters (new codes, the same positions), their fields
    ''' and its parameters, into a new template named denumire in the same collection, inside the
    ''' caller's transaction. Returns the new template's code.
    ''' </summary>
    Public Shared Function cloneazaSablon(ByVal codSablon As Long, ByVal denumire As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As Long

        Dim codSablonNou As Long = New clsGetCod("SablonDevizGeneral", "codSablonDevizGeneral", cnn, tran).getCodMax
        Dim cmd As New SqlCommand("INSERT INTO SablonDevizGeneral (codSablonDevizGeneral, Denumire, codParinte, ReadOnly) " & _
                                  "SELECT @codNou, @denumire, codParinte, 0 FROM SablonDevizGeneral WHERE codSablonDevizGeneral = @cod", cnn, tran)
        cmd.Parameters.AddWithValue("@codNou", codSablonNou)
        cmd.Parameters.AddWithValue("@denumire", denumire)
        cmd.Parameters.AddWithValue("@cod", codSablon)
        cmd.ExecuteNonQuery()

        ' Chapters: each gets a new code, and a parent inside the template its parent's new code.
        Dim dtCapitole As New DataTable
        cmd.CommandText = "SELECT codDevizGeneral FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = @cod ORDER BY codDevizGeneral"
        Dim da As New SqlDataAdapter(cmd)
        da.Fill(dtCapitole)
        Dim coduriNoi As New Dictionary(Of Long, Long)
        Dim codCapitol As Long = New clsGetCod("StructuraSablonDevizGeneral", "codDevizGeneral", cnn, tran).getCodMax
        For Each rand As DataRow In dtCapitole.Rows
            coduriNoi.Add(CLng(rand("codDevizGeneral")), codCapitol)
            codCapitol += 1
        Next

        Dim coloaneCapitol As List(Of String) = coloane("StructuraSablonDevizGeneral", cnn, tran)
        Dim coloaneCamp As List(Of String) = coloane("CampuriDG", cnn, tran)
        Dim codCamp As Long = New clsGetCod("CampuriDG", "codCampDevizGeneral", cnn, tran).getCodMax
        Dim cmdCopie As New SqlCommand("", cnn, tran)
        cmdCopie.Parameters.Add("@codVechi", SqlDbType.BigInt)
        cmdCopie.Parameters.Add("@codNou", SqlDbType.BigInt)
        cmdCopie.Parameters.Add("@codParinteNou", SqlDbType.BigInt)
        cmdCopie.Parameters.Add("@codCampNou", SqlDbType.BigInt)
        cmdCopie.Parameters.Add("@codCampVechi", SqlDbType.BigInt)
        cmdCopie.Parameters.AddWithValue("@codSablonNou", codSablonNou)
        cmdCopie.Parameters.AddWithValue("@codSablon", codSablon)

        Dim selectieCapitol As New List(Of String)
        For Each col As String In coloaneCapitol
            Select Case col.ToLower
                Case "coddevizgeneral" : selectieCapitol.Add("@codNou")
                Case "codsablondevizgeneral" : selectieCapitol.Add("@codSablonNou")
                Case "codparinte" : selectieCapitol.Add("@codParinteNou")
                Case Else : selectieCapitol.Add("[" & col & "]")
            End Select
        Next
        Dim selectieCamp As New List(Of String)
        For Each col As String In coloaneCamp
            Select Case col.ToLower
                Case "codcampdevizgeneral" : selectieCamp.Add("@codCampNou")
                Case "coddevizgeneral" : selectieCamp.Add("@codNou")
                Case Else : selectieCamp.Add("[" & col & "]")
            End Select
        Next
        Dim listaCapitol As String = "[" & String.Join("], [", coloaneCapitol.ToArray) & "]"
        Dim listaCamp As String = "[" & String.Join("], [", coloaneCamp.ToArray) & "]"

        For Each pereche As KeyValuePair(Of Long, Long) In coduriNoi
            cmdCopie.Parameters("@codVechi").Value = pereche.Key
            cmdCopie.Parameters("@codNou").Value = pereche.Value
            cmdCopie.CommandText = "SELECT codParinte FROM StructuraSablonDevizGeneral WHERE codDevizGeneral = @codVechi AND codSablonDevizGeneral = @codSablon"
            Dim codParinte As Long = Optim.getLongValue(cmdCopie.ExecuteScalar, CoduriParintiDevizGeneral.codParinteCapMari)
            If coduriNoi.ContainsKey(codParinte) Then codParinte = coduriNoi(codParinte)
            cmdCopie.Parameters("@codParinteNou").Value = codParinte
            cmdCopie.CommandText = "INSERT INTO StructuraSablonDevizGeneral (" & listaCapitol & ") SELECT " & String.Join(", ", selectieCapitol.ToArray) & _
                                   " FROM StructuraSablonDevizGeneral WHERE codDevizGeneral = @codVechi AND codSablonDevizGeneral = @codSablon"
            cmdCopie.ExecuteNonQuery()

            Dim dtCampuri As New DataTable
            cmdCopie.CommandText = "SELECT codCampDevizGeneral FROM CampuriDG WHERE codDevizGeneral = @codVechi ORDER BY codCampDevizGeneral"
            Dim daCampuri As New SqlDataAdapter(cmdCopie)
            daCampuri.Fill(dtCampuri)
            For Each campVechi As DataRow In dtCampuri.Rows
                cmdCopie.Parameters("@codCampVechi").Value = campVechi("codCampDevizGeneral")
                cmdCopie.Parameters("@codCampNou").Value = codCamp
                codCamp += 1
                cmdCopie.CommandText = "INSERT INTO CampuriDG (" & listaCamp & ") SELECT " & String.Join(", ", selectieCamp.ToArray) & _
                                       " FROM CampuriDG WHERE codDevizGeneral = @codVechi AND codCampDevizGeneral = @codCampVechi"
                cmdCopie.ExecuteNonQuery()
            Next
        Next

        Dim coloaneParametru As List(Of String) = coloane("ParametriSablonDevizGeneral", cnn, tran)
        Dim selectieParametru As New List(Of String)
        For Each col As String In coloaneParametru
            If col.ToLower = "codsablondevizgeneral" Then selectieParametru.Add("@codSablonNou") Else selectieParametru.Add("[" & col & "]")
        Next
        cmdCopie.CommandText = "INSERT INTO ParametriSablonDevizGeneral ([" & String.Join("], [", coloaneParametru.ToArray) & "]) SELECT " & _
                               String.Join(", ", selectieParametru.ToArray) & " FROM ParametriSablonDevizGeneral WHERE codSablonDevizGeneral = @codSablon"
        cmdCopie.ExecuteNonQuery()

        Return codSablonNou

    End Function

    ''' <summary>
    ''' Gives the investment node codParinte the general estimate of template codSablon, named
    ''' denumire: its chapters (DevizGeneralStructura, the hidden one as "Sablon (invizibil)"), their
    ''' fields with their contents (CampuriDGStructura) and the template's parameters. A general
    ''' estimate already under codParinte is replaced, its chapters' links to the attached estimates
    ''' with them; otherwise a new node is added. Returns the estimate's codStructura.
    ''' </summary>
    Public Shared Function ataseazaSablonLaInvestitie(ByVal codParinte As Long, ByVal codSablon As Long, ByVal denumire As String) As Long

        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlTransaction = cnn.BeginTransaction
        Try
            Dim cmd As New SqlCommand("SELECT TOP 1 codStructura FROM Structura WHERE codParinte = @codParinte AND Nivel = " & CLng(enum_NivelStructuri.DevizGeneral) & _
                                      " ORDER BY codStructura", cnn, tran)
            cmd.Parameters.AddWithValue("@codParinte", codParinte)
            cmd.Parameters.AddWithValue("@codSablon", codSablon)
            cmd.Parameters.AddWithValue("@denumire", If(denumire, String.Empty))
            Dim codStructura As Long = Optim.getLongValue(cmd.ExecuteScalar, 0)

            If codStructura = 0 Then
                codStructura = UtilInv.AddStructuraNoua(codParinte, enum_NivelStructuri.DevizGeneral, denumire, False, cnn, tran)
            End If
            cmd.Parameters.AddWithValue("@codStructura", codStructura)

            cmd.CommandText = "UPDATE Structura SET Denumire = @denumire WHERE codStructura = @codStructura"
            cmd.ExecuteNonQuery()
            For Each tabel As String In New String() {"Link_DevizGeneralStructura_Structura", "CampuriDGStructura", "ParametriDevizGeneralStructura", "DevizGeneralStructura"}
                cmd.CommandText = "DELETE FROM " & tabel & " WHERE codStructura = @codStructura"
                cmd.ExecuteNonQuery()
            Next

            cmd.CommandText = "INSERT INTO DevizGeneralStructura (codDevizGeneral, codSablonDevizGeneral, codStructura, Denumire, StrPozitie, codParinte, PozitieInParinte, Nivel)" & vbCrLf & _
                              "SELECT codDevizGeneral, codSablonDevizGeneral, @codStructura, " & _
                              "CASE WHEN codParinte = " & codParinteInvizibil & " THEN '" & denumireCapitolInvizibil & "' ELSE Denumire END, " & _
                              "StrPozitie, codParinte, PozitieInParinte, Nivel" & vbCrLf & _
                              "FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = @codSablon"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "INSERT INTO CampuriDGStructura (codDevizGeneral, codStructura, Continut, denumire, IndexCamp, Simbol, Tip, ValoareImplicita)" & vbCrLf & _
                              "SELECT CDG.codDevizGeneral, @codStructura, CDG.Continut, CDG.Denumire, CDG.IndexCamp, CDG.Simbol, CDG.Tip, CDG.ValoareImplicita" & vbCrLf & _
                              "FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral" & vbCrLf & _
                              "WHERE SSDG.codSablonDevizGeneral = @codSablon"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "INSERT INTO ParametriDevizGeneralStructura (codStructura, Simbol, Denumire, Valoare, ValoareString)" & vbCrLf & _
                              "SELECT @codStructura, Simbol, Denumire, Valoare, ValoareString FROM ParametriSablonDevizGeneral WHERE codSablonDevizGeneral = @codSablon"
            cmd.ExecuteNonQuery()

            tran.Commit()
            Return codStructura
        Finally
            Try
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try

    End Function

#End Region

End Class
