' Copies a structure into a clone and writes an edited clone back over its source.
' DuplicareStructura hands the work to ClonareStructuraInBloc. Salvare_Structura_BazaDePret pairs
' each source code with its clone code through the EditariStructuriEchivalenteCoduri rows for the
' source/clone pair. It swaps the source's resources and links for copies of the clone's, then
' brings the group rows in line with them. Each statement runs on the caller's cmm in a fixed
' order, so a transaction already set on that command covers them all.
Imports Microsoft.VisualBasic.Interaction
Imports System.Data.SqlClient


Partial Public Class utilListePreturi_2012
    ''' <summary>
    ''' Returns whatever Clonare_Structura returns, with codParinteStructuriClonate as the parent of
    ''' the new copy.
    ''' </summary>
    Public Shared Function DuplicareStructura(ByRef cmm As SqlCommand, ByVal codStructura As Long, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal tipBazaPret As enum_TipEditor, ByVal clonare As Boolean, ByVal tipDuplicare As GarneTo.Utilitare.Structura.enum_TipDuplicare, ByVal numeUtilizator As String) As Long
        Return ClonareStructuraInBloc.Clonare_Structura(cmm, codParinteStructuriClonate, codStructura, dtEchivalente, tipBazaPret, clonare, tipDuplicare, numeUtilizator)

    End Function

    ''' <summary>
    ''' The SQL joins only the EditariStructuriEchivalenteCoduri rows whose codStructura is
    ''' codInvestitieSursa and whose codStructuraEditare is codInvestitieClona. dtEchivalente is
    ''' read only to build the IN lists below, so it must hold the same pairs as those rows.
    ''' </summary>
    Public Shared Sub Salvare_Structura_BazaDePret(ByRef cmm As System.Data.SqlClient.SqlCommand, ByVal codInvestitieSursa As Long, ByVal codInvestitieClona As Long, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal tipLista As enum_TipEditor, ByVal clonareSalvare As Boolean)
        ' The leading "0" keeps each IN list valid when no row of that type exists; Deviz rows
        ' with sources 12 and 15 give "0, 12, 15".
        Dim sCodStructura As String = "0"
        Dim sCodDeviz As String = "0"
        Dim sCodDecont As String = "0"
        Dim sCodStructuraSuprascrisa As String = "0"
        Dim sCodDevizSuprascris As String = "0"
        Dim sCodDecontSuprascris As String = "0"
        Dim res As Object
        ' Rows whose Tip is not Structura, Deviz or Decont add nothing to any list.
        For Each dr As dsLista_2012.EchivalenteCoduriRow In dtEchivalente
            Select Case dr.Tip
                Case utilListePreturi_2012.tipCodDuplicat.Structura
                    sCodStructura = sCodStructura & ", " & dr.codSursa
                    sCodStructuraSuprascrisa = sCodStructuraSuprascrisa & ", " & dr.codDestinatie
                Case utilListePreturi_2012.tipCodDuplicat.Deviz
                    sCodDeviz = sCodDeviz & ", " & dr.codSursa
                    sCodDevizSuprascris = sCodDevizSuprascris & ", " & dr.codDestinatie
                Case utilListePreturi_2012.tipCodDuplicat.Decont
                    sCodDecont = sCodDecont & ", " & dr.codSursa
                    sCodDecontSuprascris = sCodDecontSuprascris & ", " & dr.codDestinatie
            End Select
        Next

        Dim NumeTabelGrupResursa As String
        Dim ColoanaCodDeviz As String
        Dim NumeTabelLink_GRR As String
        Dim NumeColoanaCodDeviz As String
        Dim comanda As String
        Dim tipCodDeContat As utilListePreturi_2012.tipCodDuplicat
        ' Every tipLista other than Decont takes the Deviz tables and columns.
        If tipLista = enum_TipEditor.Decont Then
            NumeTabelGrupResursa = "GrupResursaDecont"
            ColoanaCodDeviz = "ResursaDecont"
            NumeTabelLink_GRR = "Link_GrupResursaDecont_ResursaDecont"
            NumeColoanaCodDeviz = "codDecont"
            tipCodDeContat = utilListePreturi_2012.tipCodDuplicat.Decont
        Else
            NumeTabelGrupResursa = "GrupResursa"
            NumeTabelLink_GRR = "Link_GrupResursa_Resursa"
            ColoanaCodDeviz = "Resursa"
            NumeColoanaCodDeviz = "codDeviz"
            tipCodDeContat = utilListePreturi_2012.tipCodDuplicat.Deviz
        End If

        ' Source links are removed before the source resources. This way no link row is left
        ' pointing at a resource that the next statement deletes.
        comanda = "DELETE FROM LGRR" & vbCrLf & _
        "FROM         " & NumeTabelLink_GRR & " AS LGRR INNER JOIN" & vbCrLf & _
        "                      EditariStructuriEchivalenteCoduri ON LGRR." & NumeColoanaCodDeviz & " = EditariStructuriEchivalenteCoduri.codSursa" & vbCrLf & _
        "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.codStructuraEditare = " & codInvestitieClona & ") AND " & vbCrLf & _
        "                      (EditariStructuriEchivalenteCoduri.Tip = " & CInt(tipCodDeContat) & ")"
        res = utilDB.executeNonQuery(comanda, cmm)

        ' Clears every resource row held under a source code, so that the insert below can rebuild
        ' them from the clone without duplicates.
        comanda = "DELETE FROM R" & vbCrLf & _
        "FROM         " & ColoanaCodDeviz & " AS R INNER JOIN" & vbCrLf & _
        "                      EditariStructuriEchivalenteCoduri ON R." & NumeColoanaCodDeviz & " = EditariStructuriEchivalenteCoduri.codSursa" & vbCrLf & _
        "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.codStructuraEditare = " & codInvestitieClona & ") AND " & vbCrLf & _
        "                      (EditariStructuriEchivalenteCoduri.Tip = " & CInt(tipCodDeContat) & ")"
        res = utilDB.executeNonQuery(comanda, cmm)

        Dim ColoanaCodDevizLink_GRR As String = IIf(tipLista = enum_TipEditor.Decont, "codDecont", "codDeviz").ToString
        Dim ColoanaCodDevizNumeTabel As String = IIf(tipLista = enum_TipEditor.Decont, "codDecont", "codDeviz").ToString


        ' The <>Col_1<> placeholder stands for the code column. On the SELECT side it becomes the
        ' mapped codSursa, so each clone resource row is stored again under its source code.
        ' codsursa and tip are qualified with R because the mapping table has columns of the same
        ' names, which would make them ambiguous.
        Dim coloaneInsertColRes As String = ClonareStructuraInBloc.getColoaneInsertStringTabel(ColoanaCodDeviz, ColoanaCodDevizLink_GRR, "", "", "", "", "", "", "")
        comanda = "INSERT INTO " & ColoanaCodDeviz & vbCrLf & _
        "                      (" & coloaneInsertColRes.Replace("<>Col_1<>", ColoanaCodDevizLink_GRR) & ")" & vbCrLf & _
        "SELECT     " & coloaneInsertColRes.Replace("<>Col_1<>", "EditariStructuriEchivalenteCoduri.codSursa AS " & ColoanaCodDevizLink_GRR).Replace(", codsursa, ", ", R.codsursa, ").Replace(", tip, ", ", R.tip, ") & vbCrLf & _
        "FROM         " & ColoanaCodDeviz & " AS R INNER JOIN" & vbCrLf & _
        "                      EditariStructuriEchivalenteCoduri ON R." & NumeColoanaCodDeviz & " = EditariStructuriEchivalenteCoduri.codDestinatie" & vbCrLf & _
        "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.codStructuraEditare = " & codInvestitieClona & ") AND " & vbCrLf & _
        "                      (EditariStructuriEchivalenteCoduri.Tip = " & CInt(tipCodDeContat) & ")"
        res = utilDB.executeNonQuery(comanda, cmm)

        ' The inner query keeps only clone links whose group, with the same codGrupResursa and
        ' PozitieInDeviz, already exists under the source code. The outer join then rewrites the
        ' link's code from the clone code to the source code. Links of groups that the source
        ' lacks are not copied.
        Dim coloaneInsertColLink_GRR As String = ClonareStructuraInBloc.getColoaneInsertStringTabel(IIf(tipLista = enum_TipEditor.Decont, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString, ColoanaCodDevizLink_GRR, "", "", "", "", "", "", "")
        comanda = "INSERT INTO " & NumeTabelLink_GRR & vbCrLf & _
                        "                      (" & coloaneInsertColLink_GRR.Replace("<>Col_1<>", ColoanaCodDevizLink_GRR) & ")" & vbCrLf & _
                        "SELECT     " & coloaneInsertColLink_GRR.Replace("<>Col_1<>", "EditariStructuriEchivalenteCoduri.codSursa AS " & ColoanaCodDevizLink_GRR) & vbCrLf & _
                        "FROM         (SELECT     LGRR.*" & vbCrLf & _
                        "                       FROM          " & NumeTabelLink_GRR & " AS LGRR INNER JOIN" & vbCrLf & _
                        "                                              " & NumeTabelGrupResursa & " AS GR ON LGRR.codGrupResursa = GR.codGrupResursa AND LGRR.PozitieInDeviz = GR.PozitieInDeviz INNER JOIN" & vbCrLf & _
                        "                                              EditariStructuriEchivalenteCoduri ON LGRR." & NumeColoanaCodDeviz & " = EditariStructuriEchivalenteCoduri.codDestinatie And " & vbCrLf & _
                        "                                              GR." & NumeColoanaCodDeviz & " = EditariStructuriEchivalenteCoduri.codSursa" & vbCrLf & _
                        "                       WHERE      (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.codStructuraEditare = " & codInvestitieClona & ") AND " & vbCrLf & _
                        "                                              (EditariStructuriEchivalenteCoduri.Tip = " & CInt(tipCodDeContat) & ")) AS Link INNER JOIN" & vbCrLf & _
                       "                      EditariStructuriEchivalenteCoduri ON Link." & NumeColoanaCodDeviz & " = EditariStructuriEchivalenteCoduri.codDestinatie" & vbCrLf & _
                       "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.codStructuraEditare = " & codInvestitieClona & ") AND " & vbCrLf & _
                       "                      (EditariStructuriEchivalenteCoduri.Tip = " & CInt(tipCodDeContat) & ")" & vbCrLf & _
                      "                                             "
        res = utilDB.executeNonQuery(comanda, cmm)


        ' For source groups of Tip 'D', copies Simbol, Denumire, DenumireAlternativa and UM from
        ' the resource they are now linked to. In decont mode the joins also match on codDecont.
        comanda = _
               "   UPDATE GR " & vbCrLf & _
               "   SET   GR.Simbol             =R.Simbol" & vbCrLf & _
               "       , GR.Denumire           =R.Denumire" & vbCrLf & _
               "       , GR.DenumireAlternativa=R.DenumireAlternativa" & vbCrLf & _
               "       , GR.UM                 =R.UM" & vbCrLf & _
               "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "GrupResursaDecont", "GrupResursa").ToString() & " AS GR " & vbCrLf & _
               "       INNER JOIN " & IIf(tipLista = enum_TipEditor.Decont, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString() & " AS LGRR" & vbCrLf & _
               "            ON GR.codDeviz      =LGRR.codDeviz       " & (IIf((tipLista = enum_TipEditor.Decont), vbCrLf & "           AND GR.codDecont     =LGRR.codDecont      ", "")).ToString & vbCrLf & _
               "           AND GR.PozitieInDeviz=LGRR.PozitieInDeviz " & vbCrLf & _
               "           AND GR.codGrupResursa=LGRR.codGrupResursa " & vbCrLf & _
               "       INNER JOIN " & IIf(tipLista = enum_TipEditor.Decont, "ResursaDecont", "Resursa").ToString() & " AS R" & vbCrLf & _
               "            ON R.codDeviz      =LGRR.codDeviz       " & (IIf((tipLista = enum_TipEditor.Decont), vbCrLf & "           AND R.codDecont     =LGRR.codDecont      ", "")).ToString & vbCrLf & _
               "           AND R.codResursa    =LGRR.codResursa     " & vbCrLf & _
               "   WHERE GR.Tip='D' " & vbCrLf & _
               "       AND GR." & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & sCodDecont & ")", "codDeviz IN(" & sCodDeviz & ")").ToString()

        res = utilDB.executeNonQuery(comanda, cmm)

        ' Deletes source groups of Tip 'D' that have no link row left after the rebuild, e.g. when
        ' their resource was dropped in the clone. The LEFT JOIN with IS NULL picks exactly those
        ' groups.
        comanda = _
            "   DELETE FROM GR " & vbCrLf & _
            "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "GrupResursaDecont", "GrupResursa").ToString() & " AS GR " & vbCrLf & _
            "       LEFT JOIN " & IIf(tipLista = enum_TipEditor.Decont, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString() & " AS LGRR" & vbCrLf & _
            "            ON GR.codDeviz      =LGRR.codDeviz       " & (IIf((tipLista = enum_TipEditor.Decont), vbCrLf & "           AND GR.codDecont     =LGRR.codDecont      ", "")).ToString & vbCrLf & _
            "           AND GR.PozitieInDeviz=LGRR.PozitieInDeviz " & vbCrLf & _
            "           AND GR.codGrupResursa=LGRR.codGrupResursa " & vbCrLf & _
            "   WHERE LGRR.codGrupResursa IS NULL " & vbCrLf & _
            "       AND GR.Tip='D' " & vbCrLf & _
            "       AND GR." & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & sCodDecont & ")", "codDeviz IN(" & sCodDeviz & ")").ToString()

        res = utilDB.executeNonQuery(comanda, cmm)


        ' In Deviz mode, and only when clonareSalvare is set, the clone's codStructuraBP and
        ' DenumireBP are copied back onto the matching source structures and devize.
        If tipLista = enum_TipEditor.Deviz Then
            If clonareSalvare = True Then
                ' E.Tip restricts the mapping rows to structure pairs, so that a deviz code equal
                ' to a structure code cannot match here.
                comanda = "       UPDATE Ss SET Ss.codStructuraBP=Sc.codStructuraBP, Ss.DenumireBP=Sc.DenumireBP" & vbCrLf & _
                          "       FROM Structura Ss INNER JOIN EditariStructuriEchivalenteCoduri E ON Ss.codStructura=E.codSursa " & vbCrLf & _
                          "                         INNER JOIN Structura Sc ON E.codDestinatie=Sc.codStructura " & vbCrLf & _
                          "       WHERE Ss.codStructura IN (" & sCodStructura & ") AND E.Tip=" & tipCodDuplicat.Structura
                res = utilDB.executeNonQuery(comanda, cmm)

                comanda = "       UPDATE Ds SET Ds.codStructuraBP=Dc.codStructuraBP, Ds.DenumireBP=Dc.DenumireBP" & vbCrLf & _
                          "       FROM Deviz Ds INNER JOIN EditariStructuriEchivalenteCoduri E ON Ds.codDeviz=E.codSursa " & vbCrLf & _
                          "                     INNER JOIN Deviz Dc ON E.codDestinatie=Dc.codDeviz " & vbCrLf & _
                          "       WHERE Ds.codDeviz IN (" & sCodDeviz & ") AND E.Tip=" & tipCodDuplicat.Deviz
                res = utilDB.executeNonQuery(comanda, cmm)
            End If
        End If


    End Sub




End Class
