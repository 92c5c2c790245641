' Saves single-field edits to SQL Server, with one shared function for each editable value of a
' resource group or of a recipe resource. Each function chooses its tables from codDecont. Zero
' means the base estimate tables; any other value means the Decont tables plus a codDecont filter.
' The function then builds an UPDATE by string concatenation, runs it through executeNonQuery on
' the caller's SqlCommand and returns the summed results. Some functions repeat the same UPDATE on
' a link table by renaming the table inside the SQL text, so that copy stays in step without a
' refresh, and most setters store a numeric zero or blank text as NULL.
Imports System.Data.SqlClient
Imports GarneTo.WinEditor
Imports GarneTo.PMClase

Imports System.Math
Imports SpreadsheetGear


Partial Public Class utilEdDev


    ''' <summary>
    ''' Sets a quantity column of a resource group placed in the deviz, identified by codDeviz,
    ''' PozitieInDeviz and codGrupResursa, and returns the sum of three executeNonQuery results.
    ''' coloanaCantitate is inserted verbatim as the column name, so it must exist both in the
    ''' parinti table and in its link table.
    ''' </summary>
    Public Shared Function ModificareCantitateGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal cantitate As Decimal, ByVal coloanaCantitate As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim NumeTabelDeviz As String
        Dim nr As Long = 0

        ' codDecont = 0 selects the base tables with no extra filter; any other value, negative
        ' included, selects the Decont tables and appends an AND codDecont condition to every
        ' WHERE below.
        If codDecont = 0 Then
            NumeTabel = "GrupResursaParinti"
            NumeTabelDeviz = "Link_Deviz_GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaParintiDecont"
            NumeTabelDeviz = "Link_Decont_GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        ' IIf evaluates both branches and returns Object, hence the ToString. A zero quantity is
        ' written as NULL and anything else through VirgulaInPunctDec, e.g. cantitate 0 gives "SET
        ' col=NULL" while 2.5 gives "SET col=" followed by the text of VirgulaInPunctDec(2.5).
        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET " & coloanaCantitate & "=" & IIf(cantitate = 0, "NULL", VirgulaInPunctDec(cantitate)).ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula
        ' Each executeNonQuery result is added to nr, so the return value covers every statement
        ' run here. The next statement reuses the same text with only the table name swapped by
        ' Replace, which works because NumeTabel occurs once in it, right after UPDATE.
        nr = nr + executeNonQuery(strSQL, cmm)

        'actualizez totodata in tabela Linkdeviz->pentru a nu mai fi nevoie ca sa dau refresh deviz
        nr = nr + executeNonQuery(strSQL.Replace(NumeTabel, NumeTabelDeviz), cmm)

        'actualizez tot ca formula de calcul
        strSQL = "   UPDATE " & NumeTabel & " " & vbCrLf & _
            "   SET FormulaCantitateNC = CAST(" & coloanaCantitate & " AS Varchar)" & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & " AND codGrupResursa=" & codGrupResursa & DataVirgula
        ' This statement must run after the first one because it copies the column's new value
        ' into FormulaCantitateNC. A NULL quantity gives a NULL formula, and a CAST to Varchar
        ' without a length is limited to 30 characters in SQL Server. The formula is written only
        ' to NumeTabel, not to the link table.
        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Sets a quantity column on one recipe line, keyed additionally by pozitieInArticol and
    ''' codResursa, so only the resource at that position within the group changes. Only one table
    ''' is written: there is no link-table copy and no formula column update, unlike
    ''' ModificareCantitateGrupResursa.
    ''' </summary>
    Public Shared Function ModificareCantitateResursaReteta(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal codResursa As Long, ByVal pozitieInArticol As Long, ByVal cantitate As Decimal, ByVal coloanaCantitate As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "Link_GrupResursa_Resursa"
            DataVirgula = ""
        Else
            NumeTabel = "Link_GrupResursaDecont_ResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        ' Same zero-to-NULL rule as for groups; coloanaCantitate is again concatenated as a column
        ' name and must exist in the chosen link table.
        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET " & coloanaCantitate & "=" & IIf(cantitate = 0, "NULL", VirgulaInPunctDec(cantitate)).ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & _
            "       AND pozitieInArticol=" & pozitieInArticol & " AND codResursa=" & codResursa & DataVirgula
        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Writes a value for one cost category of a resource group into the parinti table and mirrors
    ''' it into its deviz link table. The column name is prefixColoana followed by a category name
    ''' chosen by tip.
    ''' </summary>
    Public Shared Function ModificareSporIndexGrupResursa(ByRef cmm As SqlCommand, ByVal prefixColoana As String, ByVal tip As Long, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal valoare As Decimal) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim NumeTabelDeviz As String
        Dim NumeColoana As String = ""
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursaParinti"
            NumeTabelDeviz = "Link_Deviz_GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaParintiDecont"
            NumeTabelDeviz = "Link_Decont_GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        ' tip maps 1 to Material, 2 to Manopera, 3 to Utilaj and 4 to Transport, so with
        ' prefixColoana "P" and tip 3 the column is PUtilaj. Any other tip leaves NumeColoana
        ' empty, and the column name becomes prefixColoana alone.
        Select Case tip
            Case 1
                NumeColoana = "Material"
            Case 2
                NumeColoana = "Manopera"
            Case 3
                NumeColoana = "Utilaj"
            Case 4
                NumeColoana = "Transport"
        End Select

        ' Unlike the quantity setters, zero is not turned into NULL here: valoare 0 is written as
        ' a number through VirgulaInPunctDec.
        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET " & prefixColoana & NumeColoana & "=" & VirgulaInPunctDec(valoare) & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula
        ' The same statement runs again below with only the table name replaced, so both tables
        ' receive the same value and nr counts both.
        nr = nr + executeNonQuery(strSQL, cmm)

        'actualizez totodata in tabela Linkdeviz->pentru a nu mai fi nevoie ca sa dau refresh deviz
        nr = nr + executeNonQuery(strSQL.Replace(NumeTabel, NumeTabelDeviz), cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Recipe-line counterpart of ModificareSporIndexGrupResursa, with the same tip-to-column
    ''' mapping and the same handling of zero. It updates only the resource link table row matching
    ''' pozitieInArticol and codResursa.
    ''' </summary>
    Public Shared Function ModificareSporIndexResursaReteta(ByRef cmm As SqlCommand, ByVal prefixColoana As String, ByVal tip As Long, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal codResursa As Long, ByVal pozitieInArticol As Long, ByVal valoare As Decimal) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim NumeColoana As String = ""
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "Link_GrupResursa_Resursa"
            DataVirgula = ""
        Else
            NumeTabel = "Link_GrupResursaDecont_ResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        Select Case tip
            Case 1
                NumeColoana = "Material"
            Case 2
                NumeColoana = "Manopera"
            Case 3
                NumeColoana = "Utilaj"
            Case 4
                NumeColoana = "Transport"
        End Select

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET " & prefixColoana & NumeColoana & "=" & VirgulaInPunctDec(valoare) & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & _
            "       AND pozitieInArticol=" & pozitieInArticol & " AND codResursa=" & codResursa & DataVirgula
        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Sets NumarPuncte on the group's own GrupResursa row rather than on the parinti or link
    ''' tables; zero clears it to NULL.
    ''' </summary>
    Public Shared Function ModificareNumarPuncteGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal NumarPuncte As Decimal) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET NumarPuncte=" & IIf(NumarPuncte = 0, "NULL", VirgulaInPunctDec(NumarPuncte)).ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Same pattern for the group's site transport unit price: zero is stored as NULL, and any
    ''' other value goes through VirgulaInPunctDec into PretUnitarTransportSantierGrupResursa.
    ''' </summary>
    Public Shared Function ModificarePretTransportSantierGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal PretUnitarTransportSantierGrupResursa As Decimal) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET PretUnitarTransportSantierGrupResursa=" & _
                    IIf(PretUnitarTransportSantierGrupResursa = 0, "NULL", VirgulaInPunctDec(PretUnitarTransportSantierGrupResursa)).ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula
        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function
    ''' <summary>
    ''' Writes the column IndexSantier, whose name differs from the parameter's; a zero index is
    ''' stored as NULL rather than 0.
    ''' </summary>
    Public Shared Function ModificareIndexTransportSantierGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal IndexSantierGrupResursa As Decimal) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET IndexSantier=" & _
                    IIf(IndexSantierGrupResursa = 0, "NULL", VirgulaInPunctDec(IndexSantierGrupResursa)).ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula
        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Sets ValoarePunct on the group row; like NumarPuncte, zero becomes NULL.
    ''' </summary>
    Public Shared Function ModificareValoarePunctGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal ValoarePunct As Decimal) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET ValoarePunct=" & IIf(ValoarePunct = 0, "NULL", VirgulaInPunctDec(ValoarePunct)).ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Simbol must not be Nothing because Trim is called on it. A blank or whitespace-only value
    ''' becomes NULL; otherwise the trimmed text is passed through OptimizareStrForSql with True and
    ''' wrapped as an N'...' Unicode literal.
    ''' </summary>
    Public Shared Function ModificareSimbolGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal Simbol As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET SImbol=" & IIf(Simbol.Trim.Length() = 0, "NULL", "N'" & OptimizareStrForSql(Simbol.Trim(), True) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Changes a resource's symbol for the whole deviz. The WHERE uses only codDeviz and
    ''' codResursa, so every matching row in Resursa or ResursaDecont is updated, whichever group or
    ''' position the edit came from.
    ''' </summary>
    Public Shared Function ModificareSimbolResursaReteta(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal Simbol As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "Resursa"
            DataVirgula = ""
        Else
            NumeTabel = "ResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET Simbol=" & IIf(Simbol.Trim.Length() = 0, "NULL", "N'" & OptimizareStrForSql(Simbol.Trim(), True) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND codResursa=" & codResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Same blank-to-NULL and N'...' handling as ModificareSimbolGrupResursa, applied to Denumire.
    ''' </summary>
    Public Shared Function ModificareDenumireGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal Denumire As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET Denumire=" & IIf(Denumire.Trim.Length() = 0, "NULL", "N'" & OptimizareStrForSql(Denumire.Trim(), True) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Keyed only by codDeviz and codResursa, so the new name applies to every matching resource
    ''' row in the deviz.
    ''' </summary>
    Public Shared Function ModificareDenumireResursaReteta(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal Denumire As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "Resursa"
            DataVirgula = ""
        Else
            NumeTabel = "ResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET Denumire=" & IIf(Denumire.Trim.Length() = 0, "NULL", "N'" & OptimizareStrForSql(Denumire.Trim(), True) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND codResursa=" & codResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Alternative name of the group; a blank or whitespace-only value clears the column to NULL.
    ''' </summary>
    Public Shared Function ModificareDenumireAlternativaGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal DenumireAlternativa As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET DenumireAlternativa=" & IIf(DenumireAlternativa.Trim.Length() = 0, "NULL", "N'" & OptimizareStrForSql(DenumireAlternativa.Trim(), True) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Resource-level alternative name, keyed like the other ResursaReteta text setters by codDeviz
    ''' and codResursa only.
    ''' </summary>
    Public Shared Function ModificareDenumireAlternativaResursaReteta(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal DenumireAlternativa As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "Resursa"
            DataVirgula = ""
        Else
            NumeTabel = "ResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET DenumireAlternativa=" & IIf(DenumireAlternativa.Trim.Length() = 0, "NULL", "N'" & OptimizareStrForSql(DenumireAlternativa.Trim(), True) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND codResursa=" & codResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' UM is written as a plain '...' literal without the N prefix, unlike the name fields; blank
    ''' text still becomes NULL.
    ''' </summary>
    Public Shared Function ModificareUMGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal UM As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET UM=" & IIf(UM.Trim.Length() = 0, "NULL", "'" & OptimizareStrForSql(UM.Trim(), True) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Resource unit of measure, with the same literal form and blank-to-NULL rule as
    ''' ModificareUMGrupResursa, applied to all rows matching codDeviz and codResursa.
    ''' </summary>
    Public Shared Function ModificareUMResursaReteta(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal UM As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "Resursa"
            DataVirgula = ""
        Else
            NumeTabel = "ResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET UM=" & IIf(UM.Trim.Length() = 0, "NULL", "'" & OptimizareStrForSql(UM.Trim(), True) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND codResursa=" & codResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Sets Poz_SF on a group placement. Blank text is not turned into NULL here: the trimmed value
    ''' is always written as a quoted literal, so a blank Poz_SF stores an empty string.
    ''' </summary>
    Public Shared Function ModificarePoz_SF_GrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal Poz_SF As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim NumeTabelDeviz As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursaParinti"
            NumeTabelDeviz = "Link_Deviz_GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaParintiDecont"
            NumeTabelDeviz = "Link_Decont_GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET Poz_SF='" & OptimizareStrForSql(Poz_SF.Trim, True) & "'" & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula
        ' The SQL is built against NumeTabel but runs only after Replace swaps in NumeTabelDeviz.
        ' So only Link_Deviz_GrupResursa or Link_Decont_GrupResursaDecont receives the value, the
        ' parinti table is left as it was, and nr counts just this one statement.
        nr = nr + executeNonQuery(strSQL.Replace(NumeTabel, NumeTabelDeviz), cmm)

        Return nr

    End Function

    ''' <summary>
    ''' NotaSubsol passes False as the second argument of OptimizareStrForSql, unlike the symbol and
    ''' name setters. Blank text still becomes NULL, and other text becomes an N'...' literal.
    ''' </summary>
    Public Shared Function ModificareNotaSubsolGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal NotaSubsol As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET NotaSubsol=" & IIf(NotaSubsol.Trim.Length() = 0, "NULL", "N'" & OptimizareStrForSql(NotaSubsol.Trim(), False) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Resource-level footnote, keyed by codDeviz and codResursa only, with the same False flag and
    ''' blank-to-NULL rule as the group version.
    ''' </summary>
    Public Shared Function ModificareNotaSubsolResursaReteta(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal NotaSubsol As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "Resursa"
            DataVirgula = ""
        Else
            NumeTabel = "ResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET NotaSubsol=" & IIf(NotaSubsol.Trim.Length() = 0, "NULL", "N'" & OptimizareStrForSql(NotaSubsol.Trim(), False) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND codResursa=" & codResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

    ''' <summary>
    ''' Internal remarks pass False to OptimizareStrForSql like the footnote, but are written as a
    ''' plain '...' literal without the N prefix; blank text becomes NULL.
    ''' </summary>
    Public Shared Function ModificareObservatiiInterneGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal ObservatiiInterne As String) As Long

        Dim strSQL As String
        Dim DataVirgula As String
        Dim NumeTabel As String
        Dim nr As Long = 0

        If codDecont = 0 Then
            NumeTabel = "GrupResursa"
            DataVirgula = ""
        Else
            NumeTabel = "GrupResursaDecont"
            DataVirgula = " AND codDecont=" & codDecont
        End If

        strSQL = "   UPDATE " & NumeTabel & vbCrLf & _
            "   SET ObservatiiInterne=" & IIf(ObservatiiInterne.Trim.Length() = 0, "NULL", "'" & OptimizareStrForSql(ObservatiiInterne.Trim(), False) & "'").ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
            " AND codGrupResursa=" & codGrupResursa & DataVirgula

        nr = nr + executeNonQuery(strSQL, cmm)

        Return nr

    End Function

End Class
