' Copies the quantities read from an imported file (the rows of dsImportDL.Fisier) into the decont
' tables, using the connection and transaction the caller supplies. preluareCantitatiArticoleDeviz
' works out each row's type with tipResursa and writes the quantity into the Realizat columns
' through UPDATEs on three tables. preluareCantitatiSuplimentate instead sends each row to
' I1_AdaugaGrupResursa or I1_AdaugaResursa based on the row's stored TipResursa. Both load
' dsImportDL from arrDevize(codDeviz - 1), so codDeviz is 1-based, and both skip rows whose
' codResursa was already handled. getCodResursa finds or creates a code entry in a list kept
' between calls, and Option Compare Text makes its string equality tests case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports ConstanteBackupAutomat
Imports ExprParser
Imports PMClase
Imports GarneTo.Utilitare

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the list entry whose Simbol and TipResursa match, or creates and appends one. If
    ''' several entries match, the last one wins. A blank Simbol never matches, so it always
    ''' produces a new entry. Because the new entry is added to the list, a later call with the same
    ''' symbol and type returns that same entry.
    ''' </summary>
    Private Shared Function getCodResursa(ByRef ListaCoduriSursaCuTip As List(Of cls_CodSursa_CodEx), ByVal codSursa As Long, _
                                           ByVal Simbol As String, ByVal TipResursa As String, ByVal codResursaMinim As Long) As cls_CodSursa_CodEx
        Dim cls As cls_CodSursa_CodEx = Nothing
        Dim maxCod As Long = 0
        ' The loop never stops early because maxCod must be taken over every entry, not just those
        ' before a match.
        For Each x As cls_CodSursa_CodEx In ListaCoduriSursaCuTip
            'cautam codul resursei daca e sa calculam
            If Simbol.Trim.Length > 0 AndAlso x.Simbol = Simbol AndAlso x.TipResursa = TipResursa Then
                cls = x
            End If
            'intotdeauna calculam codul maxim
            If x.codResursaSursa > maxCod Then
                maxCod = x.codResursaSursa
            End If
        Next
        'daca nu am gasit resursa, verificam daca codResursa din fisierul de export este gol.. caz in care trebuie sa calculam un nou cod
        If cls Is Nothing Then
            cls = New cls_CodSursa_CodEx
            ' When the file gives no code (0), a new code is made above both the largest existing
            ' code and the minimum. When the file does give a code, that value is used as is, even
            ' if another entry already has it.
            If codSursa = 0 Then
                ' For example, a largest existing code of 7 with codResursaMinim 100 gives 101,
                ' while a largest code of 150 gives 151.
                If maxCod < codResursaMinim Then
                    maxCod = codResursaMinim
                End If
                cls.codResursaSursa = maxCod + 1
            Else
                cls.codResursaSursa = codSursa
            End If
            cls.TipResursa = TipResursa
            cls.Simbol = Simbol.Trim
            ListaCoduriSursaCuTip.Add(cls)
        End If
        Return cls
    End Function

    ''' <summary>
    ''' Writes the file's quantity into the Realizat columns for each direct resource row of one
    ''' estimate. Rows are visited in codLinie order and only those with codResursa &gt; 0 are
    ''' considered. How the group is looked up and how Realizat is computed depend on the type
    ''' returned by tipResursa.
    ''' </summary>
    Private Sub preluareCantitatiArticoleDeviz(ByVal codDeviz As Integer, ByVal codDecont As Long, ByVal codDevizFisier As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim lstResLucrate As New ArrayList
        'preluare && evaluare 
        dsImportDL = arrDevize(codDeviz - 1)
        Dim cantitate As Decimal
        Dim IndexRand As Integer
        Dim str, Simbol, codGrupSursa As String
        Dim cod, codGrupParinte As Long
        Dim rFisier As dsImportDocLib.FisierRow
        For Each rFisier In dsImportDL.Fisier.Select("codResursa>0", "codLinie")
            ' Each codResursa is processed only once, and rows that eResursaDirecta rejects are
            ' skipped.
            If lstResLucrate.IndexOf(rFisier.codResursa) > -1 OrElse eResursaDirecta(rFisier) = False Then
                Continue For
            End If
            ' The symbol is cut from a fixed column range of the raw line. Substring throws if
            ' Linie is shorter than IndexInceput + Lungime.
            Simbol = rFisier.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
            cantitate = 0
            codGrupSursa = ""
            ' The row four places further on in the table's own row order (not the codLinie order
            ' of the loop) is given to tipResursa as context. For example, the row at index 10
            ' needs at least 15 rows in the table; otherwise str stays empty.
            IndexRand = dsImportDL.Fisier.Rows.IndexOf(rFisier)
            str = ""
            If dsImportDL.Fisier.Rows.Count > (IndexRand + 4) Then
                str = CType(dsImportDL.Fisier.Rows(IndexRand + 4), dsImportDocLib.FisierRow).Linie
            End If
            Dim tipLinie As String = tipResursa(Simbol, str)
            If tipLinie = _tipArticol OrElse tipLinie = _tipMaterial OrElse tipLinie = _tipManopera OrElse _
                tipLinie = _tipUtilaj OrElse tipLinie = _tipTransport Then
                cantitate = rFisier.Cantitate
                codGrupSursa = "SELECT codGrupResursa FROM GrupResursaDecont " & _
                                            " WHERE codDecont=" & codDecont & " AND codDeviz=" & codDevizFisier & " AND Simbol='" & Simbol.Replace("'", "''") & "' AND PozitieInDeviz=" & rFisier.Pozitie

                ' -1 marks "no group found" for this symbol and position.
                cod = Optim.getLongValue(utilDB.executeScalar(codGrupSursa, cnn, tran), -1)
                If cod <> -1 Then
                    'actualizare GrupResursaParintiDecont.Realizat
                    codGrupSursa = " UPDATE GrupResursaParintiDecont" & _
                                    " SET Realizat=" & utilDB.VirgulaInPunctDec(rFisier.Cantitate) & " WHERE codDecont=" & codDecont & " AND codDeviz=" & codDevizFisier & " AND codGrupResursa=" & cod & " AND PozitieInDeviz=" & rFisier.Pozitie
                    utilDB.executeNonQuery(codGrupSursa, cnn, tran)

                    'actualizare Link_Decont_GrupResursaDecont.Realizat
                    codGrupSursa = " UPDATE Link_Decont_GrupResursaDecont" & _
                                    " SET Realizat=" & utilDB.VirgulaInPunctDec(rFisier.Cantitate) & " WHERE codDecont=" & codDecont & " AND codDeviz=" & codDevizFisier & " AND codGrupResursa=" & cod & " AND PozitieInDeviz=" & rFisier.Pozitie
                    utilDB.executeNonQuery(codGrupSursa, cnn, tran)

                    'actualizare Link_GrupResursaDecont_ResursaDecont.Realizat
                    codGrupSursa = " UPDATE Link_GrupResursaDecont_ResursaDecont" & _
                                    " SET Realizat=L.Ofertat * (1 +  ( CASE R.Tip WHEN " & eTipLinieDeviz.Material & "  THEN L.SporMaterial" & _
                                                                               "               WHEN " & eTipLinieDeviz.Manopera & "  THEN L.SporManopera" & _
                                                                               "               WHEN " & eTipLinieDeviz.Utilaj & "    THEN L.SporUtilaj" & _
                                                                               "               WHEN " & eTipLinieDeviz.Transport & " THEN L.SporTransport" & _
                                                                               "               ELSE 0    END ) / 100 ) * " & utilDB.VirgulaInPunctDec(rFisier.Cantitate) & _
                                 " FROM Link_GrupResursaDecont_ResursaDecont L" & _
                                        " INNER JOIN ResursaDecont R ON L.codDecont=R.codDecont AND L.codDeviz=R.codDeviz AND L.codResursa=R.codResursa" & _
                                 " WHERE L.codDecont=" & codDecont & " AND L.codDeviz=" & codDevizFisier & " AND L.codGrupResursa=" & cod & " AND " & _
                                        "       L.PozitieInDeviz=" & rFisier.Pozitie & " AND L.Sursa<>'" & eSursaResursa.L & "'"
                    utilDB.executeNonQuery(codGrupSursa, cnn, tran)

                ElseIf cod = -1 AndAlso rFisier.Sursa = eSursaResursa.L Then
                    'cazul liniilor liberecare unificateau materiale, fie ca faceau parte din ListaMaterialeGrup fie ca aveau cod_resursa
                    'actualizare Link_GrupResursaDecont_ResursaDecont.Realizat
                    codGrupSursa = " UPDATE L" & _
                                    " SET L.Realizat=" & utilDB.VirgulaInPunctDec(rFisier.Cantitate) & _
                                    " FROM Link_GrupResursaDecont_ResursaDecont L" & _
                                        " INNER JOIN ResursaDecont R ON L.codDecont=R.codDecont AND L.codDeviz=R.codDeviz AND L.codResursa=R.codResursa " & _
                                    " WHERE L.codDecont=" & codDecont & " AND L.codDeviz=" & codDevizFisier & " AND        L.PozitieInDeviz=" & rFisier.Pozitie & " AND L.Sursa='" & eSursaResursa.L & "' AND R.Simbol='" & rFisier.Simbol.Replace("'", "''") & "'"
                    utilDB.executeNonQuery(codGrupSursa, cnn, tran)
                End If
                ' The code is marked as handled whether or not any UPDATE ran.
                lstResLucrate.Add(rFisier.codResursa)
            ElseIf tipLinie = _tipNormaCompusa Then
                cantitate = rFisier.Cantitate
                codGrupSursa = "SELECT codGrupResursa FROM GrupResursaParintiDecont " & _
                                            " WHERE codDecont=" & codDecont & " AND codDeviz=" & codDevizFisier & " AND Simbol='" & Simbol.Replace("'", "''") & "' AND PozitieInDeviz=" & rFisier.Pozitie

                codGrupParinte = Optim.getLongValue(utilDB.executeScalar(codGrupSursa, cnn, tran), -1)
                If codGrupParinte <> -1 Then
                    'actualizare GrupResursaParintiDecont.Realizat
                    codGrupSursa = " UPDATE GrupResursaParintiDecont" & _
                                    " SET Realizat=" & utilDB.VirgulaInPunctDec(rFisier.Cantitate) & " WHERE codDecont=" & codDecont & " AND codDeviz=" & codDevizFisier & " AND codGrupResursa=" & codGrupParinte & " AND PozitieInDeviz=" & rFisier.Pozitie
                    utilDB.executeNonQuery(codGrupSursa, cnn, tran)

                    'actualizare Link_Decont_GrupResursaDecont.Realizat
                    codGrupSursa = " UPDATE Link_Decont_GrupResursaDecont" & _
                                    " SET Realizat=Ofertat * " & utilDB.VirgulaInPunctDec(rFisier.Cantitate) & " WHERE codDecont=" & codDecont & " AND codDeviz=" & codDevizFisier & " AND codGrupResursa=" & codGrupParinte & " AND PozitieInDeviz=" & rFisier.Pozitie
                    utilDB.executeNonQuery(codGrupSursa, cnn, tran)

                    'actualizare Link_GrupResursaDecont_ResursaDecont.Realizat
                    codGrupSursa = " UPDATE Link_GrupResursaDecont_ResursaDecont" & _
                                    " SET Realizat=Ofertat * " & utilDB.VirgulaInPunctDec(rFisier.Cantitate) & " WHERE codDecont=" & codDecont & " AND codDeviz=" & codDevizFisier & " AND codGrupResursa=" & codGrupParinte & " AND PozitieInDeviz=" & rFisier.Pozitie
                    utilDB.executeNonQuery(codGrupSursa, cnn, tran)
                End If
                ' The code is marked handled even when no parent group was found.
                lstResLucrate.Add(rFisier.codResursa)
            Else
                ' Any other line type is only recorded, so later rows with the same codResursa are
                ' skipped.
                If lstResLucrate.IndexOf(rFisier.codResursa) = -1 Then
                    lstResLucrate.Add(rFisier.codResursa)
                End If
            End If
        Next
    End Sub

#Region "mail"

    ''' <summary>
    ''' Adds the extra (supplemented) resources of one estimate to the decont, visiting rows in
    ''' Pozitie order. The type comes from the row's own TipResursa column, not from parsing the
    ''' line. Compound norms, articles and direct lines go through I1_AdaugaGrupResursa, materials
    ''' and equipment go through I1_AdaugaResursa, and every other type, including labour and
    ''' transport, is only recorded.
    ''' </summary>
    Private Sub preluareCantitatiSuplimentate(ByVal codDeviz As Integer, ByVal codDecont As Long, ByVal codDevizFisier As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim lstResLucrate As New ArrayList
        'preluare && evaluare 
        dsImportDL = arrDevize(codDeviz - 1)
        Dim rFisier As dsImportDocLib.FisierRow

        For Each rFisier In dsImportDL.Fisier.Select("codResursa>0", "Pozitie")
            If lstResLucrate.IndexOf(rFisier.codResursa) > -1 OrElse eResursaDirecta(rFisier) = False Then
                Continue For
            End If

            ' The stored TipResursa value is converted to tipLinie so that the Select Case can
            ' branch on it.
            Dim tipResursaDecont As tipLinie = rFisier.TipResursa

            Select Case tipResursaDecont
                Case tipLinie.NormaCompusa
                    I1_AdaugaGrupResursa(codDecont, codDevizFisier, cnn, tran, rFisier)
                    lstResLucrate.Add(rFisier.codResursa)
                Case tipLinie.Articol
                    I1_AdaugaGrupResursa(codDecont, codDevizFisier, cnn, tran, rFisier)
                    lstResLucrate.Add(rFisier.codResursa)
                Case tipLinie.Directa
                    I1_AdaugaGrupResursa(codDecont, codDevizFisier, cnn, tran, rFisier)
                    lstResLucrate.Add(rFisier.codResursa)
                Case tipLinie.Material, tipLinie.Utilaj
                    I1_AdaugaResursa(codDecont, codDevizFisier, cnn, tran, rFisier)
                    lstResLucrate.Add(rFisier.codResursa)
                Case Else
                    If lstResLucrate.IndexOf(rFisier.codResursa) = -1 Then
                        lstResLucrate.Add(rFisier.codResursa)
                    End If
            End Select
        Next
    End Sub

#End Region
End Class
