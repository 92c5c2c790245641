' ListaInReteta extends Lista with the settings a list has inside one variant: the resource
' filter, the unit filter and the default position. It reads them in one join of
' Link_Variante_ListaResurse with ListaResurse, keyed on both the list code and the variant code.
' Its constructor does not call the loading base constructor, because the implicit call goes to
' Lista's empty New, so every field comes from this query.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB

Public Class ListaInReteta
    Inherits Lista

    Public Property codVarianta As Long
    Public Property FiltruResurse As String
    Public Property FiltruUM As String
    Public Property PozitieImplicit As Long

    Public Sub New(ByVal codList As Long, ByVal codVar As Long)
        Dim strCmd As String
        strCmd = "SELECT     ListaResurse.Tip, ListaResurse.codEx, ListaResurse.Denumire" & vbNewLine & _
            ", Link_Variante_ListaResurse.FiltruResurse, Link_Variante_ListaResurse.FiltruUM, Link_Variante_ListaResurse.PozitieImplicit" & vbNewLine & _
            "FROM         Link_Variante_ListaResurse INNER JOIN" & vbNewLine & _
            "                      ListaResurse ON Link_Variante_ListaResurse.codListaResurse = ListaResurse.codListaResurse" & vbNewLine & _
            "WHERE     (Link_Variante_ListaResurse.codVarianta = " & codVar & ")" & vbNewLine & _
            " AND (Link_Variante_ListaResurse.codListaResurse = " & codList & ")"
        Dim cmd As New SqlDataAdapter(strCmd, dataBaseConnectionString)
        Dim dt As New DataTable
        cmd.Fill(dt)
        cmd.Dispose()

        ' If the list is not linked to the variant, nothing is set. Unlike Lista, there is no NULL
        ' check, so a NULL in any selected column fails its cast.
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                Me.codLista = codList
                Me.TipLista = CLng(.Item("Tip"))
                Me.Simbol = CStr(.Item("codEx"))
                Me.Denumire = CStr(.Item("Denumire"))
                Me.codVarianta = codVar
                Me.FiltruResurse = CStr(.Item("FiltruResurse"))
                Me.FiltruUM = CStr(.Item("FiltruUM"))
                Me.PozitieImplicit = CLng(.Item("PozitieImplicit"))
            End With
        End If
    End Sub
End Class
