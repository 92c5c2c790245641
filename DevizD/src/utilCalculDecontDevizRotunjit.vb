' Recomputes the rounded total of each deviz in a comma-separated list, optionally limited to
' given deconturi, and stores it in the database. The method loads report options into the shared
' dataset and reads the deviz body into tmpCorpDeviz, setting its computed expressions. It then
' loads the Deviz or Link_Decont_Deviz rows and the recapitulation indices. For each deviz code it
' adds the four direct cost sums to the recapitulation values, rounds to the configured total
' decimals, and writes the result to Deviz and to the linked Structura row. It uses the caller's
' connection and transaction when one is passed; otherwise it opens and closes the connection
' itself.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.Math

Public Class utilCalculDecontDevizRotunjit

    ''' <summary>
    ''' One dataset serves every call on this instance, so each table is cleared before it is filled
    ''' to keep rows from accumulating.
    ''' </summary>
    Private _DSRap As New DSRapoarte

    ''' <summary>
    ''' coduriDeviz and coduriDecont are inserted directly into IN(...) clauses. An empty
    ''' coduriDecont switches to working on Deviz instead of Link_Decont_Deviz.
    ''' </summary>
    Public Sub CalculareDeconturiDevizeRotunjit(ByVal codStructuraInvestitie As Long, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim cmd As SqlClient.SqlCommand
        Dim uistate As Boolean

        Dim utilJRap As New utilsRapoarte(codStructuraInvestitie, codStructuraInvestitie, EcranRaport.DevizeRotunjit)
        Optiuni.FillParametriRapoarte(True, codStructuraInvestitie, EcranRaport.DevizeRotunjit, _DSRap)

        ' Takes the first options row. This throws if FillParametriRapoarte left OptiuniRaportare
        ' empty.
        Dim _OptRap As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)

        Dim NrZecCant As Object = Nothing

        uistate = Not IsNothing(tran)

        ' With a transaction, the connection must already be open and the command must be enlisted
        ' in it. Without one, the connection is opened here and closed in Finally.
        If IsNothing(tran) = False Then
            cmd = New SqlClient.SqlCommand("", cnn, tran)
            cmd.CommandTimeout = cnn.ConnectionTimeout
        Else
            cnn.Open()
            cmd = New SqlClient.SqlCommand("", cnn)
            cmd.CommandTimeout = cnn.ConnectionTimeout
        End If

        Dim sqls As String = ""
        Try
            Dim da As New SqlClient.SqlDataAdapter(cmd)

            da.SelectCommand.CommandText = utilEdDev.getSQLSCorpDeviz(coduriDeviz, coduriDecont, "0", "") & vbCrLf & _
                                      "   ORDER BY " & utilEdDev.getCorpDevizOrderByColumns("CDNF.", EcranRaport.Deviz)

            '    Preluare Continut Deviz pentru fiecare deviz in parte
            _DSRap.tmpCorpDeviz.Clear()
            da.Fill(_DSRap.tmpCorpDeviz)

            Dim pretDeDecont As Boolean = False
            Dim valDeDecont As Boolean = False
            Dim cantDeDecont As Boolean = False
            Dim numeMoneda As String = "lei"
            ' The scalar reads run through the same command, so they see uncommitted changes
            ' inside the caller's transaction.
            Dim cursValutar As Decimal = Optim.GetDecimalValue(utilDB.executeScalar("SELECT cursEuro FROM Structura WHERE codStructura=" + CStr(codStructuraInvestitie), cmd))
            Dim calculRotunjitNC As Boolean = Optim.GetBoolValue(utilDB.executeScalar("SELECT CalculRotunjitNC FROM Structura WHERE codStructura=" + CStr(codStructuraInvestitie), cmd))
            ' Copies the flag into the options row, so the later helpers that receive _OptRap use
            ' this structure's setting.
            _OptRap.CalculRotunjitNC = calculRotunjitNC
            utilEdDev.SetExpressionsCorpDeviz(coduriDecont <> "", _DSRap.tmpCorpDeviz, numeMoneda, cursValutar, "0", pretDeDecont, valDeDecont, cantDeDecont, _
                                              utilsRapoarte.getColoaneCantitati(cnn, tran, _OptRap, codStructuraInvestitie), True, calculRotunjitNC, True, _
                                              _OptRap.Numar_zecimale_afisat_Cantitate, _OptRap.Numar_zecimale_afisat_Pret_unitar, _OptRap.Numar_zecimale_afisat_Pret_total)
            ' Sursa='L' rows are gated by the Material_explicitat_Afisare option, and other rows
            ' by TRUE. When the option is False, every 'L' row's expression becomes False AND ...,
            ' so those rows never count as expanded.
            _DSRap.tmpCorpDeviz.ExpandatColumn.Expression = "IIF(Sursa='L', " & _OptRap.Material_explicitat_Afisare & ", TRUE) AND " & _DSRap.tmpCorpDeviz.ExpandatColumn.Expression

            'JOIN CU REPARTITII PER RECAPITULATII
            utilJRap.setExpression_tmpCorpDeviz(_DSRap, False, True, False)
            'END JOIN CU REPARTITII PER RECAPITULATII

            'ZONA RECAPITULATIE
            Dim nomTmpLinkTable As String = "Deviz"
            Dim nomSP_Recapitulatie As String = "Recapitulatie"
            ' In the Deviz case a constant codDecont of 0 is selected, so the Deviz table gets
            ' that column in both modes. Link_Decont_Deviz rows already carry it.
            Dim campSelDecont As String = "0 AS codDecont, "
            If coduriDecont <> "" Then
                nomTmpLinkTable = "Link_Decont_Deviz"
                nomSP_Recapitulatie = "RecapitulatieDecont"
                campSelDecont = ""
            End If

            ' The codDevizOriginal alias gives the later Compute filters one column name in either
            ' mode. The joins climb from the deviz's structure to its parent and grandparent for
            ' ordering.
            sqls = "   SELECT " & campSelDecont & nomTmpLinkTable & ".*, " & nomTmpLinkTable & ".codDeviz As codDevizOriginal, " & _
                            "StrOb.WBS As WBSObiect, StrOb.Denumire AS DenumireObiect, StrInv.Pozitie AS PozInv, StrOb.Pozitie AS PozOb, StrDev.Pozitie AS PozDev" + vbCrLf + _
                    "   FROM  " & nomTmpLinkTable + vbCrLf + _
                            "       LEFT JOIN Deviz AS D" + vbCrLf + _
                            "            ON    " & nomTmpLinkTable & ".codDeviz=D.codDeviz" + vbCrLf + _
                            "       LEFT JOIN Structura AS StrDev" + vbCrLf + _
                            "            ON    D.codStructura=StrDev.codStructura" + vbCrLf + _
                            "       LEFT JOIN Structura AS StrOb" + vbCrLf + _
                            "            ON StrDev.codParinte=StrOb.codStructura" + vbCrLf + _
                            "       LEFT JOIN Structura AS StrInv" + vbCrLf + _
                            "            ON  StrOb.codParinte=StrInv.codStructura" + vbCrLf + _
                    "   WHERE " & nomTmpLinkTable & ".codDeviz IN(" & coduriDeviz & ")" & IIf(coduriDecont <> "", " AND " & nomTmpLinkTable & ".codDecont IN(" & coduriDecont & ")", "").ToString + vbCrLf + _
                    "   ORDER BY StrInv.Pozitie, StrOb.Pozitie, StrDev.Pozitie"


            da.SelectCommand.CommandText = sqls
            _DSRap.Deviz.Clear()
            da.Fill(_DSRap.Deviz)

            Dim nrZecValImport As Boolean = Optim.GetBoolValue(utilDB.executeScalar("SELECT P91 FROM Structura WHERE codStructura=" + CStr(codStructuraInvestitie), cmd))

            sqls = utilsRapoarte.getSQLS_FillIndiciRecapitulatii(coduriDeviz, coduriDecont)

            da.SelectCommand.CommandText = sqls
            _DSRap.tmpJoinLinkRecapitulatiiIndici.Clear()
            da.Fill(_DSRap.tmpJoinLinkRecapitulatiiIndici)

            ' Runs after tmpCorpDeviz is filled and its expressions are set, because it works on
            ' those rows.
            utilsRapoarte.seteazaValoriArticolResListaRotunjit(_DSRap.tmpCorpDeviz, _OptRap, True)

            utilsRapoarte.setExpression_IndiciRecapitulatie(_DSRap, _DSRap.tmpJoinLinkRecapitulatiiIndici, _OptRap.Moneda_Tip, cursValutar, nrZecValImport, True, _OptRap)

            'rotunjeste total devize
            Dim totalDeviz As Decimal = 0
            ' Example: "12,15" gives two passes, each computing and storing the total of one
            ' deviz.
            For Each codDeviz As String In coduriDeviz.Split(",")
                Dim valDevizMat As Decimal = Optim.GetDecimalValue(_DSRap.Deviz.Compute("SUM(CheltDirMaterial)", "codDevizOriginal=" + codDeviz))
                Dim valDevizMan As Decimal = Optim.GetDecimalValue(_DSRap.Deviz.Compute("SUM(CheltDirManopera)", "codDevizOriginal=" + codDeviz))
                Dim valDevizUtilaj As Decimal = Optim.GetDecimalValue(_DSRap.Deviz.Compute("SUM(CheltDirUtilaj)", "codDevizOriginal=" + codDeviz))
                Dim valDevizTransp As Decimal = Optim.GetDecimalValue(_DSRap.Deviz.Compute("SUM(CheltDirTransport)", "codDevizOriginal=" + codDeviz))
                ' The deviz's recapitulation values are added to its four direct cost sums, all
                ' filtered on the same codDevizOriginal.
                totalDeviz = valDevizMat + valDevizMan + valDevizUtilaj + valDevizTransp + Optim.GetDecimalValue(_DSRap.tmpJoinLinkRecapitulatiiIndici.Compute("SUM(ValoareRecap)", "codDevizOriginal=" + codDeviz))
                ' AwayFromZero rounds 1234.565 to two decimals as 1234.57. The default banker's
                ' rounding would give 1234.56.
                totalDeviz = Round(totalDeviz, Optim.GetIntegerValue(_OptRap.Numar_zecimale_afisat_Pret_total), MidpointRounding.AwayFromZero)

                ' The CLng round-trip leaves only a number in the UPDATE text. A non-numeric code
                ' throws here and is handled by Catch.
                Dim codDevizNumeric As String = CStr(CLng(codDeviz))
                utilDB.executeNonQuery(" UPDATE Deviz  SET Valoare=" + utilDB.VirgulaInPunctDec(totalDeviz) + " WHERE codDeviz=" + codDevizNumeric, cmd)
                ' Writes the same rounded total to the Structura row of the deviz, so the two
                ' stored values agree.
                utilDB.executeNonQuery(" UPDATE StrDev SET Valoare=" + utilDB.VirgulaInPunctDec(totalDeviz) + " FROM Structura StrDev  INNER JOIN Deviz Dev ON StrDev.codStructura=Dev.codStructura  WHERE Dev.codDeviz=" + codDevizNumeric, cmd)
            Next

        Catch ex As Exception
            ' Errors are shown in a message box. On the caller's transaction they are rethrown, so
            ' the caller rolls back the updates already run for earlier codes instead of committing.
            MsgBox(ex.ToString)
            If Not IsNothing(tran) Then Throw
        Finally
            ' Only a connection opened by this method is closed. With a caller's transaction, the
            ' connection stays open for the commit or rollback.
            If IsNothing(tran) Then
                cnn.Close()
            End If
        End Try
    End Sub

End Class
