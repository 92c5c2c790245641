Imports GarneTo.ExprParser

''' <summary>
''' Norm formulas as frmValoriParametriiNorma hands them to RPNParser once the parameters are
''' replaced by their values: GetPostFixNotation then EvaluateRPN, in Decimal.
''' </summary>
Public Class RPNParserTests

    Private Shared Function Calculeaza(ByVal formula As String) As Decimal
        Dim parser As New RPNParser
        Dim postfix As ArrayList = parser.GetPostFixNotation(formula, Type.GetType("System.Decimal"), False)
        Return CDec(parser.EvaluateRPN(postfix, Type.GetType("System.Decimal"), Nothing))
    End Function

    <Theory>
    <InlineData("2*3", "6")>
    <InlineData("2.5 *4 + 0.1+0.2", "10.3")>
    <InlineData("2,5*4", "10")>
    <InlineData("(2+3)*(4-1)/5", "3")>
    <InlineData("10-4-3", "3")>
    <InlineData("2+3*4^2", "50")>
    <InlineData("2^3^2", "512")>
    <InlineData("-2^2+3!", "2")>
    <InlineData("2*-3", "-6")>
    <InlineData("sqrt(16)+max(2;5)-round(2.346;2)", "6.65")>
    Public Sub NormFormulaGivesItsValue(ByVal formula As String, ByVal asteptat As String)
        Assert.Equal(Decimal.Parse(asteptat, Globalization.CultureInfo.InvariantCulture), Calculeaza(formula))
    End Sub

    <Fact>
    Public Sub BadFormulasThrowForTheCallersCatch()
        ' A parameter left unreplaced, a broken expression, and a division by zero.
        Assert.Throws(Of ArgumentException)(Function() Calculeaza("[L]*2"))
        Assert.Throws(Of FormatException)(Function() Calculeaza("2*(3+"))
        Assert.Throws(Of FormatException)(Function() Calculeaza("2 3"))
        Assert.Throws(Of FormatException)(Function() Calculeaza("2*)3("))
        Assert.Throws(Of FormatException)(Function() Calculeaza(""))
        Assert.Throws(Of DivideByZeroException)(Function() Calculeaza("2/(1-1)"))
    End Sub

End Class
