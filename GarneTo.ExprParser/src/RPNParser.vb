' Converts infix text with a shunting-yard pass and then evaluates it on a value stack.
' GetPostFixNotation scans the characters once. It sends numbers, zero-argument functions and
' variables straight to the output, and holds operators, '(' and function names on a stack until
' precedence or a closing parenthesis releases them. EvaluateRPN replays that list, popping
' operands for each operator or function. Both methods share only the NEGARE marker and the
' _functii table. Binary comparison makes symbol and name matching ordinal and case-sensitive,
' which is why names are lowered before lookup.
Option Compare Binary

Imports System.Globalization

''' <summary>
''' Evaluates arithmetic expressions such as norm and quantity formulas ("2*3", "(2,5+1)*3",
''' "sqrt(16)+2^3", "max(2;5)") in two steps: GetPostFixNotation turns the text into a postfix
''' (reverse Polish) list, and EvaluateRPN computes that list.
''' Operators: + - * / ^ (power, right to left), ! (factorial, after its operand), a leading + or -,
''' and parentheses. Function arguments are separated by ';'. A number may use '.' or ',' as its
''' decimal point. Spaces are ignored.
''' A character or a name the parser does not know raises ArgumentException; a badly formed
''' expression raises FormatException.
''' </summary>
Public Class RPNParser

    ''' <summary>
    ''' Marks a leading minus so EvaluateRPN pops only one operand for it; a "~" typed in the input
    ''' never becomes this token, because it raises ArgumentException.
    ''' </summary>
    Private Const NEGARE As String = "~"

    ''' <summary>The function names the parser knows, with the number of arguments of each.</summary>
    Private Shared ReadOnly _functii As New Dictionary(Of String, Integer) From {
        {"sqrt", 1}, {"abs", 1}, {"sin", 1}, {"cos", 1}, {"tg", 1}, {"ln", 1}, {"log", 1},
        {"exp", 1}, {"round", 2}, {"min", 2}, {"max", 2}, {"pi", 0}}

    ''' <summary>The names of the functions an expression may use, in lower case.</summary>
    Public Shared ReadOnly Property FunctiiDisponibile() As String()
        Get
            ' A new array on each call, so changing it leaves _functii untouched.
            Dim lista As New List(Of String)(_functii.Keys)
            Return lista.ToArray
        End Get
    End Property

    ''' <summary>
    ''' Returns the expression in postfix order: numbers as values of tipValori (Decimal or
    ''' Double), operators and function names as strings. With permiteVariabile, names that are
    ''' not functions are kept as variables, to be given values in EvaluateRPN; without it they
    ''' raise ArgumentException.
    ''' </summary>
    Public Function GetPostFixNotation(ByVal expresie As String, ByVal tipValori As Type, ByVal permiteVariabile As Boolean) As ArrayList
        Dim iesire As New ArrayList
        Dim stiva As New Stack(Of String)
        ' True when the next token must be an operand, so a + or - there is a sign.
        Dim asteaptaOperand As Boolean = True
        Dim i As Integer = 0

        ' Nothing is read as empty text, which then ends in "Expresia este incompleta" because no
        ' operand arrives.
        If expresie Is Nothing Then expresie = String.Empty

        While i < expresie.Length
            Dim c As Char = expresie(i)

            If Char.IsWhiteSpace(c) Then
                i += 1

            ElseIf Char.IsDigit(c) OrElse c = "."c OrElse c = ","c Then
                Dim inceput As Integer = i
                ' Digits and separators are taken greedily, so "1,2.3" becomes one token that
                ' fails to parse with FormatException.
                While i < expresie.Length AndAlso (Char.IsDigit(expresie(i)) OrElse expresie(i) = "."c OrElse expresie(i) = ","c)
                    i += 1
                End While
                ' The reported position is 1-based: in "2 3" the second number starts at index 2,
                ' so the message says position 3.
                If Not asteaptaOperand Then Throw New FormatException("Lipseste un operator inainte de pozitia " & (inceput + 1) & ".")
                iesire.Add(CitesteNumar(expresie.Substring(inceput, i - inceput), tipValori))
                asteaptaOperand = False

            ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                Dim inceput As Integer = i
                While i < expresie.Length AndAlso (Char.IsLetterOrDigit(expresie(i)) OrElse expresie(i) = "_"c)
                    i += 1
                End While
                ' Lowering lets "SQRT" match; variables are also kept in lower case, so the keys
                ' in valoriVariabile must be lower case.
                Dim nume As String = expresie.Substring(inceput, i - inceput).ToLowerInvariant
                If Not asteaptaOperand Then Throw New FormatException("Lipseste un operator inainte de '" & nume & "'.")
                If _functii.ContainsKey(nume) Then
                    If _functii(nume) = 0 Then
                        iesire.Add(nume)
                        asteaptaOperand = False
                    Else
                        ' A function that takes arguments waits on the stack until the matching
                        ' ')' releases it.
                        stiva.Push(nume)
                    End If
                ElseIf permiteVariabile Then
                    iesire.Add(nume)
                    asteaptaOperand = False
                Else
                    Throw New ArgumentException("Simbol necunoscut in expresie: '" & nume & "'.")
                End If

            Else
                Select Case c
                    Case "("c
                        If Not asteaptaOperand Then Throw New FormatException("Lipseste un operator inainte de '('.")
                        stiva.Push("(")
                    Case ")"c
                        If asteaptaOperand Then Throw New FormatException("Lipseste un operand inainte de ')'.")
                        DescarcaPanaLaParanteza(stiva, iesire)
                        ' Removes the '(' itself; asteaptaOperand stays False because the
                        ' parenthesised group is a finished operand.
                        stiva.Pop()
                        ' A function written before the parenthesis applies to its content.
                        If stiva.Count > 0 AndAlso _functii.ContainsKey(stiva.Peek) Then iesire.Add(stiva.Pop())
                    Case ";"c
                        If asteaptaOperand Then Throw New FormatException("Lipseste un argument inainte de ';'.")
                        ' Flushes the current argument but keeps the '(' so the next argument
                        ' stays inside the same call: "max(2;5)" becomes 2 5 max.
                        DescarcaPanaLaParanteza(stiva, iesire)
                        asteaptaOperand = True
                    Case "!"c
                        If asteaptaOperand Then Throw New FormatException("Lipseste operandul lui '!'.")
                        ' A postfix operator goes straight to the output and binds tighter than
                        ' anything, so it applies only to the operand just read.
                        iesire.Add("!")
                    Case "+"c, "-"c, "*"c, "/"c, "^"c
                        Dim op As String = c.ToString
                        If asteaptaOperand Then
                            If c = "-"c Then
                                ' Nothing to the left can bind to a sign, so it is pushed without
                                ' popping; a leading '+' is simply dropped.
                                stiva.Push(NEGARE)
                            ElseIf c <> "+"c Then
                                Throw New FormatException("Lipseste un operand inainte de '" & op & "'.")
                            End If
                        Else
                            ' Equal priority pops only for left-associative operators, so ^ groups
                            ' to the right: "2^3^2" becomes 2 3 2 ^ ^, which is 2^9 = 512. With
                            ' "-2*3", the marker (3) outranks * (2) and is popped first: 2 ~ 3 *
                            ' gives -6. The loop stops at '(' or a function name, because neither
                            ' is an operator.
                            While stiva.Count > 0 AndAlso EsteOperator(stiva.Peek) AndAlso
                                  (Prioritate(stiva.Peek) > Prioritate(op) OrElse (Prioritate(stiva.Peek) = Prioritate(op) AndAlso op <> "^"))
                                iesire.Add(stiva.Pop())
                            End While
                            stiva.Push(op)
                            asteaptaOperand = True
                        End If
                    Case Else
                        Throw New ArgumentException("Simbol necunoscut in expresie: '" & c & "'.")
                End Select
                ' One character is consumed for each symbol; the number and name branches have
                ' already advanced i in their own loops.
                i += 1
            End If
        End While

        ' Catches a trailing operator, a lone function name and empty input.
        If asteaptaOperand Then Throw New FormatException("Expresia este incompleta.")
        While stiva.Count > 0
            ' A '(' still on the stack never met its ')'.
            If stiva.Peek = "(" Then Throw New FormatException("Lipseste o paranteza inchisa.")
            iesire.Add(stiva.Pop())
        End While
        Return iesire
    End Function

    ''' <summary>
    ''' Computes a list made by GetPostFixNotation and returns the value, a Decimal or a Double as
    ''' tipValori says. valoriVariabile gives the values of variables; it may be Nothing when the
    ''' list has none.
    ''' </summary>
    Public Function EvaluateRPN(ByVal postfix As ArrayList, ByVal tipValori As Type, ByVal valoriVariabile As Hashtable) As Object
        Dim zecimal As Boolean = EsteZecimal(tipValori)
        Dim stiva As New Stack(Of Object)

        For Each element As Object In postfix
            Dim simbol As String = TryCast(element, String)
            If simbol Is Nothing Then
                ' Converteste also coerces numbers parsed with a different tipValori.
                stiva.Push(Converteste(element, zecimal))
            ElseIf simbol = NEGARE OrElse simbol = "!" Then
                Dim a As Object = Scoate(stiva)
                If simbol = NEGARE Then
                    stiva.Push(If(zecimal, CObj(-CDec(a)), CObj(-CDbl(a))))
                Else
                    ' Computed in Double and then converted; in Decimal mode 171! is infinite as a
                    ' Double and the conversion throws OverflowException.
                    stiva.Push(Converteste(Factorial(CDbl(a)), zecimal))
                End If
            ElseIf EsteOperator(simbol) Then
                ' The right operand is on top: for 7 2 -, b is 2 and a is 7, giving 5.
                Dim b As Object = Scoate(stiva)
                Dim a As Object = Scoate(stiva)
                stiva.Push(Aplica(simbol, a, b, zecimal))
            ElseIf _functii.ContainsKey(simbol) Then
                ' Sized from the table, so pi gets an empty array; filling from the end keeps the
                ' written order, so in max(2;5) x(0) is 2.
                Dim argumente(_functii(simbol) - 1) As Double
                For k As Integer = argumente.Length - 1 To 0 Step -1
                    argumente(k) = CDbl(Scoate(stiva))
                Next
                stiva.Push(Converteste(Functie(simbol, argumente), zecimal))
            Else
                If valoriVariabile Is Nothing OrElse Not valoriVariabile.ContainsKey(simbol) Then
                    Throw New ArgumentException("Variabila '" & simbol & "' nu are valoare.")
                End If
                stiva.Push(Converteste(valoriVariabile(simbol), zecimal))
            End If
        Next

        ' Leftover values mean unused arguments: "min(1;2;3)" becomes 1 2 3 min and leaves 1 and 2
        ' on the stack.
        If stiva.Count <> 1 Then Throw New FormatException("Expresia nu este corecta.")
        Return stiva.Pop()
    End Function

    Private Shared Sub DescarcaPanaLaParanteza(ByVal stiva As Stack(Of String), ByVal iesire As ArrayList)
        ' Stops at '(' without removing it; the caller decides whether to pop it.
        While stiva.Count > 0 AndAlso stiva.Peek <> "("
            iesire.Add(stiva.Pop())
        End While
        If stiva.Count = 0 Then Throw New FormatException("Lipseste o paranteza deschisa.")
    End Sub

    Private Shared Function EsteOperator(ByVal simbol As String) As Boolean
        ' NEGARE counts as an operator so the precedence loop can pop it; EvaluateRPN handles it
        ' before this check, so it never reaches Aplica.
        Return simbol = "+" OrElse simbol = "-" OrElse simbol = "*" OrElse simbol = "/" OrElse simbol = "^" OrElse simbol = NEGARE
    End Function

    ''' <summary>A leading minus binds tighter than * and / but looser than ^: -2^2 is -4.</summary>
    Private Shared Function Prioritate(ByVal simbol As String) As Integer
        Select Case simbol
            Case "+", "-" : Return 1
            Case "*", "/" : Return 2
            Case NEGARE : Return 3
            ' Only ^ reaches this branch, because callers pass operators alone.
            Case Else : Return 4
        End Select
    End Function

    Private Shared Function EsteZecimal(ByVal tipValori As Type) As Boolean
        ' Nothing, or any type other than Decimal, selects Double.
        Return tipValori IsNot Nothing AndAlso tipValori.Equals(GetType(Decimal))
    End Function

    Private Shared Function CitesteNumar(ByVal text As String, ByVal tipValori As Type) As Object
        ' Both separators mean a decimal point, so "2,5" and "2.5" both give 2.5;
        ' AllowDecimalPoint alone rejects signs and thousands separators.
        text = text.Replace(","c, "."c)
        If EsteZecimal(tipValori) Then
            Return Decimal.Parse(text, NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture)
        End If
        Return Double.Parse(text, NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Converteste(ByVal valoare As Object, ByVal zecimal As Boolean) As Object
        If zecimal Then Return Convert.ToDecimal(valoare, CultureInfo.InvariantCulture)
        Return Convert.ToDouble(valoare, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Scoate(ByVal stiva As Stack(Of Object)) As Object
        ' A missing operand becomes FormatException instead of the stack's own exception.
        If stiva.Count = 0 Then Throw New FormatException("Expresia nu este corecta.")
        Return stiva.Pop()
    End Function

    Private Shared Function Aplica(ByVal op As String, ByVal a As Object, ByVal b As Object, ByVal zecimal As Boolean) As Object
        ' Decimal has no power function, so ^ always runs in Double. Decimal division by zero
        ' throws DivideByZeroException, while Double division gives Infinity or NaN.
        If zecimal AndAlso op <> "^" Then
            Dim x As Decimal = CDec(a), y As Decimal = CDec(b)
            Select Case op
                Case "+" : Return x + y
                Case "-" : Return x - y
                Case "*" : Return x * y
                Case Else : Return x / y
            End Select
        End If
        Dim u As Double = CDbl(a), v As Double = CDbl(b)
        Select Case op
            Case "+" : Return u + v
            Case "-" : Return u - v
            Case "*" : Return u * v
            Case "/" : Return u / v
            ' In Decimal mode the Double result is converted back; an infinite or NaN result
            ' throws OverflowException.
            Case Else : Return Converteste(Math.Pow(u, v), zecimal)
        End Select
    End Function

    Private Shared Function Factorial(ByVal n As Double) As Double
        ' Rejects negative and fractional operands such as 2.5; the loop starts at 2, so 0! and 1!
        ' are both 1.
        If n < 0 OrElse n <> Math.Floor(n) Then Throw New FormatException("Factorialul cere un numar natural.")
        Dim rezultat As Double = 1
        For k As Integer = 2 To CInt(n)
            rezultat *= k
        Next
        Return rezultat
    End Function

    Private Shared Function Functie(ByVal nume As String, ByVal x() As Double) As Double
        Select Case nume
            ' All angles are in radians.
            Case "sqrt" : Return Math.Sqrt(x(0))
            Case "abs" : Return Math.Abs(x(0))
            Case "sin" : Return Math.Sin(x(0))
            Case "cos" : Return Math.Cos(x(0))
            Case "tg" : Return Math.Tan(x(0))
            Case "ln" : Return Math.Log(x(0))
            Case "log" : Return Math.Log10(x(0))
            Case "exp" : Return Math.Exp(x(0))
            ' The second argument is the number of decimals. AwayFromZero makes round(2,5;0) give
            ' 3 instead of 2.
            Case "round" : Return Math.Round(x(0), CInt(x(1)), MidpointRounding.AwayFromZero)
            Case "min" : Return Math.Min(x(0), x(1))
            Case "max" : Return Math.Max(x(0), x(1))
            ' Only names from _functii reach this method, so the remaining case is pi.
            Case Else : Return Math.PI
        End Select
    End Function

End Class
