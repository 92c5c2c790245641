''' <summary>
''' Calculator for quantity and parameter formulas ("2*3", "(2.5+1)*3", "sqrt(16)"). It computes
''' with Garneto.ExprParser.RPNParser in Double. After a call, IsValid tells whether the text was a
''' well formed expression; a badly formed one gives 0 and IsValid False. A character or a name
''' the parser does not know (a "[L]" left in the text, for instance) makes evaluate throw.
''' </summary>
Public Class mcCalc

    Private _isValid As Boolean

    ''' <summary>The names of the functions a formula may use, in lower case.</summary>
    Public Shared ReadOnly Property FunctiiDisponibileCalcul() As String()
        Get
            Return Garneto.ExprParser.RPNParser.FunctiiDisponibile
        End Get
    End Property

    ''' <summary>Whether the last expression evaluated was well formed.</summary>
    Public ReadOnly Property IsValid() As Boolean
        Get
            Return _isValid
        End Get
    End Property

    Public Function evaluate(ByVal expresie As String) As Double
        _isValid = False
        Dim parser As New Garneto.ExprParser.RPNParser
        Try
            Dim postfix As ArrayList = parser.GetPostFixNotation(expresie, GetType(Double), False)
            Dim rezultat As Double = CDbl(parser.EvaluateRPN(postfix, GetType(Double), Nothing))
            _isValid = True
            Return rezultat
        Catch ex As FormatException
            Return 0
        Catch ex As ArithmeticException
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Like evaluate, but an expression that can't be computed is told to the user in a message
    ''' and gives 0 instead of throwing.
    ''' </summary>
    Public Function evaluateMessageboxError(ByVal expresie As String) As Double
        Dim rezultat As Double = 0
        Dim mesaj As String = "Expresia '" & expresie & "' nu este corecta."
        Try
            rezultat = evaluate(expresie)
        Catch ex As ArgumentException
            _isValid = False
            mesaj = ex.Message
        End Try
        If Not _isValid Then
            MessageBox.Show(mesaj, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return rezultat
    End Function

End Class
