' Renumbers the key codes of one row in Indicatoare and of the rows reached from it (Capitole,
' Articole, NormaCompusa, Variante, ListaResurse, MaterialTehnologic, Manopera, Utilaj, Transport,
' GrupUtilaj, GrupTransport), all inside one transaction on one connection. The constructor does
' the whole job: it stores the reduced indicator code and the threshold, reads a starting code
' from gUseri, then calls UpdateIndic, which runs either the cuHasp chain or the FaraHASP chain
' and then commits or rolls back. In the cuHasp chain most steps give matching rows consecutive
' codes just above a running maximum and return the new maximum. Shared fields carry the code
' window of the rows just renumbered, so the next step can pick their children by foreign-key
' range. Most FaraHASP steps instead start after the highest existing code below 50000000 and find
' rows by joining back to the indicator, and every step must run after the step that renumbers its
' parent.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare

Public Class clsUpdateCodIndicatorExport
    ''' <summary>
    ''' Shared helper obtained once per object; only getCodMAX and setCodMAX are used on it, to read
    ''' the starting code before the work and to store the final code after a successful commit.
    ''' </summary>
    Private gUseri As GarneTo.FormatareControale.clsFormatareCelulaGrid = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance()

    ''' <summary>
    ''' One connection serves every query in the class; it is opened in UpdateIndic and closed in
    ''' that method's Finally block, so each query helper expects it to be open already.
    ''' </summary>
    Private cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
    ''' <summary>
    ''' Set by UpdateIndic and passed with cnn to every utilDB call, so all renumbering steps are
    ''' committed or undone together.
    ''' </summary>
    Private tran As SqlClient.SqlTransaction
    ''' <summary>
    ''' Code of the indicator being processed. UpdateIndicator and UpdateIndicatoareFaraHASP
    ''' overwrite it with the new code, and later queries that filter on codIndicator read this
    ''' field, so it must be updated before they run.
    ''' </summary>
    Private _codIndicator As ULong
    ''' <summary>
    ''' Starting value read in the constructor; the cuHasp chain hands out new codes from the one
    ''' after it.
    ''' </summary>
    Private _CodUnicHasp As ULong = 0
    ''' <summary>
    ''' Scratch text for the statement being built; each helper overwrites it before executing.
    ''' </summary>
    Private _sql As String = ""
    ''' <summary>
    ''' Threshold taken from the constructor's codMinim: the cuHasp steps renumber only codes
    ''' strictly below it, and the group steps of both chains use it as their upper limit.
    ''' </summary>
    Private valoareMinima As ULong = 0
    ''' <summary>
    ''' Lower end of the code window from the last step that set it: codMax + 1 when rows were
    ''' renumbered, otherwise codMax. The next step selects children whose parent code lies in that
    ''' window.
    ''' </summary>
    Private codMinimIntrodus As ULong = 0
    ''' <summary>
    ''' Highest Variante code handed out, set by UpdateVarianteNC and UpdateVariante and used as the
    ''' upper bound of the variant window.
    ''' </summary>
    Private valMaxVarianta As ULong = 0
    ''' <summary>
    ''' Window of ListaResurse codes set by UpdateListaResurse and read by the four resource steps
    ''' to find rows linked through lists.
    ''' </summary>
    Private codMinLst As ULong = 0
    Private codMaxLst As ULong = 0
    ''' <summary>
    ''' Window of NormaCompusa codes set by UpdateNormaCompusa. Unlike codMinimIntrodus, these are
    ''' not overwritten by the later steps, so they still bound the NC steps after the variant steps
    ''' have run.
    ''' </summary>
    Private valMaxNormaCompusa As ULong
    Private valMinNC As ULong
    ''' <summary>
    ''' All work runs here. The fields are set, then UpdateIndic performs the update, commits or
    ''' rolls back and shows a message, so creating the object is the operation itself.
    ''' </summary>
    Public Sub New(ByVal codIndicator As ULong, ByVal codMinim As ULong, Optional ByVal cuHasp As Boolean = True)

        ' The stored code is the argument minus 2000000000000000; every query in the class uses
        ' this reduced value.
        _codIndicator = codIndicator - 2000000000000000

        ' Called with an empty byte array and True; the result seeds codMax in the cuHasp chain.
        _CodUnicHasp = gUseri.getCodMAX(New Byte() {}, True)

        valoareMinima = codMinim

        UpdateIndic(_CodUnicHasp, cuHasp)


    End Sub

    ''' <summary>
    ''' Runs one chain inside a transaction. The cuHasp branch threads codMax through each Update*
    ''' call, and each call returns the highest code it handed out; the final value is stored
    ''' through gUseri.setCodMAX. On error the message is shown, the transaction is rolled back and
    ''' the exception is rethrown to whoever constructed the object.
    ''' </summary>
    Private Sub UpdateIndic(ByVal codMaxInc As ULong, Optional ByVal cuHasp As Boolean = True)
        cnn.Open()
        tran = cnn.BeginTransaction
        Dim codMax As ULong

        Try
            frmWinDocBase.frmCronometru_startCronometrare()

            ' The cuHasp branch depends on call order, because each step reads windows left in
            ' fields by the step before it.
            If cuHasp = True Then
                codMax = codMaxInc

                ' Must run first: UpdateCapitole filters Capitole on the value this step leaves in
                ' _codIndicator. When the indicator is not moved, codMax comes back unchanged.
                codMax = UpdateIndicator(codMax)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Indicator")

                codMax = UpdateCapitole(codMax)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Capitole")

                ' Articles are chosen by codCapitol between codMinimIntrodus, set by
                ' UpdateCapitole, and the codMax that UpdateCapitole returned.
                codMax = UpdateArticole(codMax, codMinimIntrodus)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Articole")

                ' Both article bounds are saved here because UpdateNormaCompusa overwrites
                ' codMinimIntrodus and codMax, while UpdateVariante later needs the article
                ' window.
                Dim codMaximNC As ULong = codMax
                Dim codMinST As ULong = codMinimIntrodus

                codMax = UpdateNormaCompusa(codMax, codMinimIntrodus)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat NormeCompuse")
                ' Takes the NormaCompusa window from the fields set by UpdateNormaCompusa, not
                ' from the local codMax, and selects variants through Link_NormaCompusa_Variante.
                codMax = UpdateVarianteNC(valMaxNormaCompusa, valMinNC)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat VarianteNC")

                ' The four NC resource steps share the same NormaCompusa window and pass codMax
                ' along, so each one numbers after the last code of the step before.
                codMax = UpdateMaterialTehnologicNC(codMax, valMinNC, valMaxNormaCompusa)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat mat tehnologic Norma compusa")
                codMax = UpdateManoperaNC(codMax, valMinNC, valMaxNormaCompusa)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat manopera Norma compusa")

                codMax = UpdateUtilajeNC(codMax, valMinNC, valMaxNormaCompusa)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat utilaje Norma compusa")
                codMax = UpdateTransportNC(codMax, valMinNC, valMaxNormaCompusa)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat transport Norma compusa")

                ' Called with the saved article window rather than the running codMax; its result
                ' replaces codMax for the list step.
                codMax = UpdateVariante(codMaximNC, codMinST)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Variante")

                ' Lists are chosen through Link_Variante_ListaResurse by the variant window that
                ' UpdateVariante left in codMinimIntrodus and valMaxVarianta.
                codMax = UpdateListaResurse(codMax, codMinimIntrodus, valMaxVarianta)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Lista Resurse")

                ' Each resource step receives both the variant window and the list window that
                ' UpdateListaResurse set.
                codMax = UpdateMaterialTehnologic(codMax, codMinimIntrodus, valMaxVarianta, codMinLst, codMaxLst)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Material Tehnologic")

                codMax = UpdateManopera(codMax, codMinimIntrodus, valMaxVarianta, codMinLst, codMaxLst)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Manopera")
                codMax = UpdateUtilaje(codMax, codMinimIntrodus, valMaxVarianta, codMinLst, codMaxLst)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Utilaje")
                codMax = UpdateTransport(codMax, codMinimIntrodus, valMaxVarianta, codMinLst, codMaxLst)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Transport")

                ' The group steps select by code range alone, without the indicator or any window.
                codMax = UpdateGrupUtilaj(codMax)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Grup Utilaj")
                codMax = UpdateGrupTransport(codMax)
                frmWinDocBase.frmCronometru_timpIntermediar("Updatat Grup Transport")

            Else
                'daca nu sunt definiti pe hasp
                UpdateIndicatoareFaraHASP()

            End If

            ' The commit comes before the code is stored through gUseri, so setCodMAX is reached
            ' only after the whole transaction has succeeded.
            tran.Commit()
            frmWinDocBase.frmCronometru_timpIntermediar("Executare Tranzactie")

            If cuHasp = True Then
                gUseri.setCodMAX(codMax)
                frmWinDocBase.frmCronometru_timpIntermediar("Setare Cod Maxim pe HASP")
            End If


            frmWinDocBase.frmCronometru_stopCronometrare("Coduri Update Scucces!")
            MessageBox.Show("Succes ! Puteti exporta Indicatorul")
        Catch ex As Exception
            ' The error text is shown before the rollback. A Rollback that throws, for example
            ' after Commit has already run, is swallowed by the inner Try, so the exception
            ' rethrown is the original one.
            MessageBox.Show(ex.Message)
            Try
                tran.Rollback()
            Catch ex1 As Exception
            End Try

            cnn.Close()
            ' The connection is closed before rethrowing; the Finally block still runs afterwards.
            Throw ex
        Finally
            ' Runs on success and on failure; calling Close on a SqlConnection that is already
            ' closed raises no error.
            cnn.Close()

            frmWinDocBase.frmCronometru_stopCronometrare("Update coduri indicator codInd=" & _codIndicator)

        End Try
    End Sub



    ''' <summary>
    ''' Moves the indicator to codMax + 1 only when its current code is below valoareMinima.
    ''' Example: codMax 1000, _codIndicator 42 and valoareMinima 5000 give an UPDATE to 1001 and a
    ''' return of 1001; with _codIndicator 7000 nothing changes and 1000 is returned.
    ''' </summary>
    Private Function UpdateIndicator(ByVal codMax As ULong) As ULong
        Dim codMaxAnt As ULong

        codMaxAnt = codMax
        codMax = codMaxAnt + 1

        If _codIndicator < valoareMinima Then
            _sql = "UPDATE Indicatoare SET codIndicator=" & codMax & " WHERE codIndicator=" & _codIndicator
            utilDB.executeNonQuery(_sql, cnn, tran)
            _codIndicator = codMax
        Else
            codMax = codMaxAnt
        End If

        Return codMax
    End Function

    ''' <summary>
    ''' Renumbers the indicator's chapters whose codes are below valoareMinima to codMax + Nr, where
    ''' Nr is each chapter's position in ascending code order, and records the first new code in
    ''' codMinimIntrodus for UpdateArticole.
    ''' </summary>
    Private Function UpdateCapitole(ByVal codMax As UInt64) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        ' Nr is assigned over all chapters of the indicator, but only those below valoareMinima
        ' are written, so an unchanged chapter that sorts between them leaves a gap in the new
        ' codes.
        _sql = "UPDATE C " & vbCrLf & _
            "SET C.codCapitol=" & codMaxAnt & " + Sub1.Nr " & vbCrLf & _
            "FROM (SELECT codCapitol, " & vbCrLf & _
            "ROW_NUMBER() OVER(ORDER BY codCapitol ASC) as Nr FROM Capitole WHERE codIndicator=" & _codIndicator & ") Sub1 INNER JOIN " & vbCrLf & _
            "Capitole C ON Sub1.codCapitol=C.codCapitol WHERE C.codCapitol <" & valoareMinima & " AND C.codIndicator=" & _codIndicator

        ' The value from utilDB.executeNonQuery, read through Optim.getLongValue, is used as the
        ' count of renumbered rows.
        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' codMinimIntrodus is the first new chapter code, codMax + 1, when at least one chapter
        ' moved; otherwise it stays at codMax.
        If valLunaP = 0 Then
            codMinimIntrodus = codMax
        Else
            codMinimIntrodus = codMax + 1
        End If

        ' codMaxAnt is raised by the row count here and the count is added again in the return.
        ' For codMax 1001 and 3 renumbered chapters, the chapters get 1002 to 1004 and the
        ' function returns 1007.
        codMaxAnt = codMaxAnt + CULng(valLunaP)
        Return codMaxAnt + CULng(valLunaP)
    End Function

    ''' <summary>
    ''' Renumbers articles below valoareMinima whose codCapitol lies between codMinCapitol and
    ''' codMax, starting at codMax + 1, and carries the new codes into NormaCompusa.codArticol.
    ''' Articles are not selected by indicator here, so the chapter window is what ties them to it.
    ''' </summary>
    Private Function UpdateArticole(ByVal codMax As UInt64, ByVal codMinCapitol As UInt64) As ULong
        Dim valLunaP As Long, valAct As Long, valNC As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        ' A staging column holds each new code beside the old one, so NormaCompusa can still be
        ' joined on the old codArticol once the new values are known. The column is dropped at the
        ' end, and because SQL Server DDL is transactional, a rollback removes it too.
        _sql = "ALTER TABLE Articole ADD codArticolNou bigint NULL"

        utilDB.executeNonQuery(_sql, cnn, tran)

        ' The inner and outer filters are the same, so row numbers cover exactly the rows updated
        ' and the new codes are consecutive.
        _sql = "UPDATE A " & vbCrLf & _
            "SET A.codArticolNou=" & codMaxAnt & " + Sub.Nr " & vbCrLf & _
            "FROM (SELECT codArticol, ROW_NUMBER() OVER(ORDER BY codArticol ASC) AS Nr FROM Articole WHERE codArticol<" & valoareMinima & " AND  codCapitol<=" & codMax & " AND codCapitol>=" & codMinCapitol & " ) Sub " & vbCrLf & _
            "     INNER JOIN Articole A ON Sub.codArticol=A.codArticol " & vbCrLf & _
            "WHERE A.codArticol<" & valoareMinima & " AND  A.codCapitol<=" & codMax & " AND A.codCapitol>=" & codMinCapitol

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' Must run before Articole is overwritten, because it matches NormaCompusa rows by the old
        ' codArticol.
        _sql = "UPDATE NC SET NC.codArticol=A.codArticolNou FROM NormaCompusa AS NC " & vbCrLf & _
        "   INNER JOIN Articole AS A ON  NC.codArticol=A.codArticol " & vbCrLf & _
        "       WHERE not A.codArticolNou  is NULL "
        valNC = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' Rows whose staging column stayed NULL keep their code.
        _sql = "UPDATE Articole  " & vbCrLf & _
           "SET codArticol=codArticolNou WHERE not codArticolNou  is NULL "
        valAct = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        _sql = "ALTER TABLE Articole DROP COLUMN codArticolNou"
        utilDB.executeNonQuery(_sql, cnn, tran)


        ' As in UpdateCapitole, codMinimIntrodus becomes codMax + 1 when articles moved, or codMax
        ' when none did.
        If valLunaP <> 0 Then
            codMinimIntrodus = codMax + 1
        Else
            codMinimIntrodus = codMax
        End If


        ' Example: codMax 1007 and 4 articles give the codes 1008 to 1011 and a return of 1011.
        Return codMaxAnt + CULng(valLunaP)
    End Function

    ''' <summary>
    ''' Renumbers NormaCompusa rows below valoareMinima whose codArticol lies in the article window,
    ''' starting at codMax + 1, and saves the resulting window in valMinNC and valMaxNormaCompusa
    ''' for the NC steps.
    ''' </summary>
    Private Function UpdateNormaCompusa(ByVal codMax As UInt64, ByVal codMinArticol As UInt64) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        ' Row numbers and the outer update share the same filter, so each selected norm gets one
        ' new code, with no gaps.
        _sql = "UPDATE NormaCompusa " & vbCrLf & _
            "SET codNormaCompusa=" & codMaxAnt & " + Sub.Nr " & vbCrLf & _
            "FROM (SELECT codNormaCompusa, ROW_NUMBER() OVER(ORDER By codNormaCompusa ASC) AS Nr FROM NormaCompusa WHERE codNormaCompusa<" & valoareMinima & vbCrLf & _
            "       AND codArticol<=" & codMax & " AND codArticol>=" & codMinArticol & ") Sub " & vbCrLf & _
            "       INNER JOIN NormaCompusa V ON Sub.codNormaCompusa=V.codNormaCompusa " & vbCrLf & _
            "WHERE V.codNormaCompusa<" & valoareMinima & " AND V.codArticol<=" & codMax & " AND V.codArticol>=" & codMinArticol

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        If valLunaP <> 0 Then
            codMinimIntrodus = codMax + 1
        Else
            codMinimIntrodus = codMax
        End If

        ' Copies are kept because UpdateVarianteNC and UpdateVariante overwrite codMinimIntrodus
        ' again.
        valMinNC = codMinimIntrodus
        valMaxNormaCompusa = codMaxAnt + CULng(valLunaP)

        Return codMaxAnt + CULng(valLunaP)
    End Function

    ''' <summary>
    ''' Renumbers Variante rows below valoareMinima whose codArticol lies between codMinArticol and
    ''' codMax. The new codes start at codMax + 1, and the last one is kept in valMaxVarianta for
    ''' the list and resource steps.
    ''' </summary>
    Private Function UpdateVariante(ByVal codMax As UInt64, ByVal codMinArticol As UInt64) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        ' The inner and outer filters match, so the new variant codes are consecutive.
        _sql = "UPDATE Variante " & vbCrLf & _
            "SET codVarianta=" & codMaxAnt & " + Sub.Nr " & vbCrLf & _
            "FROM (SELECT codVarianta, ROW_NUMBER() OVER(ORDER By codVarianta ASC) AS Nr FROM Variante WHERE codVarianta<" & valoareMinima & vbCrLf & _
            "       AND codArticol<=" & codMax & " AND codArticol>=" & codMinArticol & ") Sub " & vbCrLf & _
            "       INNER JOIN Variante V ON Sub.codVarianta=V.codVarianta " & vbCrLf & _
            "WHERE V.codVarianta<" & valoareMinima & " AND V.codArticol<=" & codMax & " AND V.codArticol>=" & codMinArticol

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        If valLunaP <> 0 Then
            codMinimIntrodus = codMax + 1
        Else
            codMinimIntrodus = codMax
        End If

        ' Together with codMinimIntrodus, this gives the variant window read by UpdateListaResurse
        ' and the four resource steps.
        valMaxVarianta = codMaxAnt + CULng(valLunaP)
        Return codMaxAnt + CULng(valLunaP)
    End Function
    ''' <summary>
    ''' Renumbers the variants linked through Link_NormaCompusa_Variante to any NormaCompusa code
    ''' from codMinNC to codMax. GROUP BY keeps one row per variant, so a variant linked to several
    ''' norms still gets a single Nr and a single new code.
    ''' </summary>
    Private Function UpdateVarianteNC(ByVal codMax As UInt64, ByVal codMinNC As UInt64) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        ' Unlike UpdateVariante, the outer statement has no WHERE, so every row produced by the
        ' grouped subquery is updated.
        _sql = "UPDATE Variante " & vbCrLf & _
            "SET codVarianta=" & codMaxAnt & " + Sub.Nr " & vbCrLf & _
            "FROM (SELECT V.codVarianta, ROW_NUMBER() OVER(ORDER By V.codVarianta ASC) AS Nr FROM Variante AS V " & _
            " INNER JOIN Link_NormaCompusa_Variante AS NC ON V.codVarianta=NC.codVarianta WHERE V.codVarianta<" & valoareMinima & vbCrLf & _
            "       AND NC.codNormaCompusa<=" & codMax & " AND NC.codNormaCompusa>=" & codMinNC & " GROUP BY V.codVarianta) Sub " & vbCrLf & _
            "       INNER JOIN Variante V ON Sub.codVarianta=V.codVarianta "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        If valLunaP <> 0 Then
            codMinimIntrodus = codMax + 1
        Else
            codMinimIntrodus = codMax
        End If

        ' UpdateVariante sets valMaxVarianta again later, and that later value is the one
        ' UpdateListaResurse sees.
        valMaxVarianta = codMaxAnt + CULng(valLunaP)
        Return codMaxAnt + CULng(valLunaP)
    End Function

    ''' <summary>
    ''' Renumbers ListaResurse rows below valoareMinima that are linked to a variant in the window
    ''' codMinVarianta..codMaxVarianta, and leaves the resulting window in codMinLst and codMaxLst.
    ''' </summary>
    Private Function UpdateListaResurse(ByVal codMax As ULong, ByVal codMinVarianta As ULong, ByVal codMaxVarianta As UInt64) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        ' The join through Link_Variante_ListaResurse can return a list once per linked variant;
        ' GROUP BY collapses those duplicates before ROW_NUMBER runs.
        _sql = "UPDATE ListaResurse SET codListaResurse=" & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "   FROM (SELECT LR.codListaResurse, ROW_NUMBER() OVER(ORDER By LR.codListaResurse ASC) AS Nr FROM ListaResurse LR " & vbCrLf & _
             "         INNER JOIN Link_Variante_ListaResurse LC ON LC.codListaResurse=LR.codListaResurse " & vbCrLf & _
             "         WHERE LR.codListaResurse<" & valoareMinima & " AND LC.codVarianta<=" & codMaxVarianta & " AND LC.codVarianta>=" & codMinVarianta & " GROUP BY LR.codListaResurse) Sub " & vbCrLf & _
             "INNER JOIN ListaResurse L ON Sub.codListaResurse=L.codListaResurse "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' Example: codMax 2000 and 5 lists give the codes 2001 to 2005, with codMinLst 2001 and
        ' codMaxLst 2005; with no lists, both are 2000.
        If valLunaP <> 0 Then
            codMinLst = codMax + 1
        Else
            codMinLst = codMax
        End If

        codMaxLst = codMaxAnt + CULng(valLunaP)
        Return codMaxAnt + CULng(valLunaP)
    End Function

    ''' <summary>
    ''' Renumbers MaterialTehnologic in three passes, each numbering after the last code of the pass
    ''' before. The first takes materials linked to variants in the variant window, the second takes
    ''' materials linked to lists in the list window, and the third takes materials reached from
    ''' this indicator through Capitole, Articole, Variante and ListaResurse.
    ''' </summary>
    Private Function UpdateMaterialTehnologic(ByVal codMax As ULong, ByVal codMinVarianta As ULong, ByVal codMaxVarianta As ULong, ByVal codMinLista As ULong, ByVal codMaxLista As ULong, Optional ByVal cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long, lngMinLista As Long, lngMaxLista As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        ' This first pass has no 50000000 lower limit, unlike the two passes that follow.
        _sql = "   UPDATE M " & vbCrLf & _
            "   SET codMaterial= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codMaterial, ROW_NUMBER() OVER(ORDER By MT.codMaterial ASC) AS Nr " & vbCrLf & _
            "       FROM MaterialTehnologic MT " & vbCrLf & _
            "           INNER JOIN Link_Variante_Material LM" & vbCrLf & _
            "                ON LM.codMaterial=MT.codMaterial " & vbCrLf & _
            "       WHERE MT.codMaterial<" & valoareMinima & " " & vbCrLf & _
            "           AND LM.codVarianta<=" & codMaxVarianta & vbCrLf & _
            "           AND LM.codVarianta>=" & codMinVarianta & " " & vbCrLf & _
            "       GROUP BY  MT.codMaterial " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN MaterialTehnologic M ON Sub.codMaterial=M.codMaterial "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        _sql = "SELECT Min(codMaterial) FROM MaterialTehnologic WHERE codMaterial> " & valoareMinima
        lngMinLista = Optim.getLongValue(utilDB.executeScalar(_sql, cnn, tran))

        _sql = "SELECT MAX(codMaterial) FROM MaterialTehnologic"
        lngMaxLista = Optim.getLongValue(utilDB.executeScalar(_sql, cnn, tran))

        ' Example: codMax 3000, with 2 rows in the first pass and 3 in the second, gives 3001 to
        ' 3002 and then 3003 to 3005; the third pass starts after 3005.
        codMaxAnt = codMaxAnt + valLunaP


        ' A material moved by the first pass is picked up again here only if its new code still
        ' falls between 50000000 and valoareMinima.
        _sql = "UPDATE MaterialTehnologic SET codMaterial= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "FROM (SELECT MT.codMaterial, ROW_NUMBER() OVER(ORDER By MT.codMaterial ASC) AS Nr FROM MaterialTehnologic MT " & vbCrLf & _
             "       INNER JOIN Link_ListaResurse_Material LM ON LM.codMaterial=MT.codMaterial " & vbCrLf & _
             "       WHERE MT.codMaterial>=50000000 AND  MT.codMaterial<" & valoareMinima & " AND LM.codListaResurse<=" & codMaxLista & vbCrLf & _
             " AND LM.codListaResurse>=" & codMinLista & " GROUP BY MT.codMaterial) Sub" & vbCrLf & _
             "INNER JOIN MaterialTehnologic M ON Sub.codMaterial=M.codMaterial "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        codMaxAnt = codMaxAnt + valLunaP

        ' This pass filters through HAVING on the grouped material code, uses 17000000000 rather
        ' than valoareMinima as the upper limit, and walks the whole chain from Indicatoare
        ' instead of using the list window.
        _sql = "UPDATE    MaterialTehnologic" & vbCrLf & _
                "SET              codMaterial =" & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
                " FROM (SELECT     MaterialTehnologic.codMaterial, ROW_NUMBER() OVER (ORDER BY MaterialTehnologic.codMaterial ASC) AS Nr " & vbCrLf & _
                "FROM         Link_ListaResurse_Material INNER JOIN" & vbCrLf & _
                "                      MaterialTehnologic ON Link_ListaResurse_Material.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                "                      ListaResurse ON Link_ListaResurse_Material.codListaResurse = ListaResurse.codListaResurse INNER JOIN" & vbCrLf & _
                "                      Link_Variante_ListaResurse ON ListaResurse.codListaResurse = Link_Variante_ListaResurse.codListaResurse INNER JOIN" & vbCrLf & _
                "                      Indicatoare INNER JOIN" & vbCrLf & _
                "                      Capitole ON Indicatoare.codIndicator = Capitole.codIndicator INNER JOIN" & vbCrLf & _
                "                      Articole ON Capitole.codCapitol = Articole.codCapitol INNER JOIN" & vbCrLf & _
                "                      Variante ON Articole.codArticol = Variante.codArticol ON Link_Variante_ListaResurse.codVarianta = Variante.codVarianta" & vbCrLf & _
                "WHERE     (Indicatoare.codIndicator = " & _codIndicator & ")" & vbCrLf & _
                "GROUP BY MaterialTehnologic.codMaterial" & vbCrLf & _
                "HAVING      (MaterialTehnologic.codMaterial < 17000000000) AND (MaterialTehnologic.codMaterial >= 50000000) ) Sub " & vbCrLf & _
                "INNER JOIN MaterialTehnologic ON Sub.codMaterial=MaterialTehnologic.codMaterial "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function
    ''' <summary>
    ''' Renumbers materials linked through Link_NormaCompusa_Material to a norm from codMinNC to
    ''' codMaxNC whose codes are below valoareMinima, starting at codMax + 1. Unlike the other
    ''' resource steps, it has no 50000000 lower limit.
    ''' </summary>
    Private Function UpdateMaterialTehnologicNC(ByVal codMax As ULong, ByVal codMinNC As ULong, ByVal codMaxNC As ULong, Optional ByVal cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax


        _sql = "   UPDATE M " & vbCrLf & _
            "   SET codMaterial= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codMaterial, ROW_NUMBER() OVER(ORDER By MT.codMaterial ASC) AS Nr " & vbCrLf & _
            "       FROM MaterialTehnologic MT " & vbCrLf & _
            "           INNER JOIN Link_NormaCompusa_Material LM" & vbCrLf & _
            "                ON LM.codMaterial=MT.codMaterial " & vbCrLf & _
            "       WHERE MT.codMaterial<" & valoareMinima & " " & vbCrLf & _
            "           AND LM.codNormaCompusa<=" & codMaxNC & vbCrLf & _
            "           AND LM.codNormacompusa>=" & codMinNC & " " & vbCrLf & _
            "       GROUP BY  MT.codMaterial " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN MaterialTehnologic M ON Sub.codMaterial=M.codMaterial "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)

    End Function
    ''' <summary>
    ''' Two passes, like the first two of UpdateMaterialTehnologic: labour rows linked to variants
    ''' in the variant window, then rows linked to lists in the list window. Both are limited to
    ''' codes from 50000000 up to valoareMinima, and the second numbers after the first.
    ''' </summary>
    Private Function UpdateManopera(ByVal codMax As ULong, ByVal codMinVarianta As ULong, ByVal codMaxVarianta As ULong, ByVal codMinLista As ULong, ByVal codMaxLista As ULong, Optional ByVal cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "   UPDATE M " & vbCrLf & _
            "   SET codManopera= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codManopera, ROW_NUMBER() OVER(ORDER By MT.codManopera ASC) AS Nr " & vbCrLf & _
            "       FROM Manopera MT " & vbCrLf & _
            "           INNER JOIN Link_Variante_Manopera LM" & vbCrLf & _
            "                ON LM.codManopera=MT.codManopera " & vbCrLf & _
            "       WHERE MT.codManopera>=50000000 AND MT.codManopera<" & valoareMinima & " " & vbCrLf & _
            "           AND LM.codVarianta<=" & codMaxVarianta & vbCrLf & _
            "           AND LM.codVarianta>=" & codMinVarianta & " " & vbCrLf & _
            "       GROUP BY  MT.codManopera " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Manopera M ON Sub.codManopera=M.codManopera "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' Adds the first pass's count, so the list pass continues right after it.
        codMaxAnt = codMaxAnt + valLunaP

        ' A row moved by the first pass enters this pass only if its new code is still inside the
        ' code filter.
        _sql = "UPDATE Manopera SET codManopera= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "FROM (SELECT MT.codManopera, ROW_NUMBER() OVER(ORDER By MT.codManopera ASC) AS Nr FROM Manopera MT " & vbCrLf & _
             "       INNER JOIN Link_ListaResurse_Manopera LM ON LM.codManopera=MT.codManopera " & vbCrLf & _
             "       WHERE MT.codManopera>=50000000 AND MT.codManopera<" & valoareMinima & " AND LM.codListaResurse<=" & codMaxLista & vbCrLf & _
             " AND LM.codListaResurse>=" & codMinLista & " GROUP BY MT.codManopera) Sub" & vbCrLf & _
             "INNER JOIN Manopera M ON Sub.codManopera=M.codManopera "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function
    ''' <summary>
    ''' Labour counterpart of UpdateMaterialTehnologicNC: it selects through
    ''' Link_NormaCompusa_Manopera and keeps the 50000000 lower limit.
    ''' </summary>
    Private Function UpdateManoperaNC(ByVal codMax As ULong, ByVal codMinNC As ULong, ByVal codMaxNC As ULong, Optional ByVal cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "   UPDATE M " & vbCrLf & _
            "   SET codManopera= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codManopera, ROW_NUMBER() OVER(ORDER By MT.codManopera ASC) AS Nr " & vbCrLf & _
            "       FROM Manopera MT " & vbCrLf & _
            "           INNER JOIN Link_NormaCompusa_Manopera LM" & vbCrLf & _
            "                ON LM.codManopera=MT.codManopera " & vbCrLf & _
            "       WHERE MT.codManopera>=50000000 AND MT.codManopera<" & valoareMinima & " " & vbCrLf & _
            "           AND LM.codNormaCompusa<=" & codMaxNC & vbCrLf & _
            "           AND LM.codNormaCompusa>=" & codMinNC & " " & vbCrLf & _
            "       GROUP BY  MT.codManopera " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Manopera M ON Sub.codManopera=M.codManopera "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function
    ''' <summary>
    ''' Same two-pass scheme as UpdateManopera for Utilaj, through Link_Variante_Utilaj and then
    ''' Link_ListaResurse_Utilaj.
    ''' </summary>
    Private Function UpdateUtilaje(ByVal codMax As ULong, ByVal codMinVarianta As ULong, ByVal codMaxVarianta As ULong, ByVal codMinLista As ULong, ByVal codMaxLista As ULong, Optional ByVal cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "   UPDATE U " & vbCrLf & _
            "   SET codUtilaj= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codUtilaj, ROW_NUMBER() OVER(ORDER By MT.codUtilaj ASC) AS Nr " & vbCrLf & _
            "       FROM Utilaj MT " & vbCrLf & _
            "           INNER JOIN Link_Variante_Utilaj LM" & vbCrLf & _
            "                ON LM.codUtilaj=MT.codUtilaj " & vbCrLf & _
            "       WHERE MT.codUtilaj>=50000000 AND MT.codUtilaj<" & valoareMinima & " " & vbCrLf & _
            "           AND LM.codVarianta<=" & codMaxVarianta & vbCrLf & _
            "           AND LM.codVarianta>=" & codMinVarianta & " " & vbCrLf & _
            "       GROUP BY  MT.codUtilaj " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Utilaj U ON Sub.codUtilaj=U.codUtilaj "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' The second pass starts after the last code of the first.
        codMaxAnt = codMaxAnt + valLunaP

        _sql = "UPDATE Utilaj SET codUtilaj= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "FROM (SELECT MT.codUtilaj, ROW_NUMBER() OVER(ORDER By MT.codUtilaj ASC) AS Nr FROM Utilaj MT " & vbCrLf & _
             "       INNER JOIN Link_ListaResurse_Utilaj LM ON LM.codUtilaj=MT.codUtilaj " & vbCrLf & _
             "       WHERE MT.codUtilaj>=50000000 AND MT.codUtilaj<" & valoareMinima & " AND LM.codListaResurse<=" & codMaxLista & vbCrLf & _
             " AND LM.codListaResurse>=" & codMinLista & " GROUP BY MT.codUtilaj) Sub" & vbCrLf & _
             "INNER JOIN Utilaj U ON Sub.codUtilaj=U.codUtilaj "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function
    ''' <summary>
    ''' Single pass over Utilaj rows linked through Link_NormaCompusa_Utilaj to a norm in the
    ''' NormaCompusa window, starting at codMax + 1.
    ''' </summary>
    Private Function UpdateUtilajeNC(ByVal codMax As ULong, ByVal codMinNC As ULong, ByVal codMaxNC As ULong, Optional ByVal cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "   UPDATE U " & vbCrLf & _
            "   SET codUtilaj= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codUtilaj, ROW_NUMBER() OVER(ORDER By MT.codUtilaj ASC) AS Nr " & vbCrLf & _
            "       FROM Utilaj MT " & vbCrLf & _
            "           INNER JOIN Link_NormaCompusa_Utilaj LM" & vbCrLf & _
            "                ON LM.codUtilaj=MT.codUtilaj " & vbCrLf & _
            "       WHERE MT.codUtilaj>=50000000 AND MT.codUtilaj<" & valoareMinima & " " & vbCrLf & _
            "           AND LM.codNormaCompusa<=" & codMaxNC & vbCrLf & _
            "           AND LM.codNormaCompusa>=" & codMinNC & " " & vbCrLf & _
            "       GROUP BY  MT.codUtilaj " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Utilaj U ON Sub.codUtilaj=U.codUtilaj "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function

    ''' <summary>
    ''' Same two-pass scheme for Transport, through Link_Variante_Transport and then
    ''' Link_ListaResurse_Transport.
    ''' </summary>
    Private Function UpdateTransport(ByVal codMax As ULong, ByVal codMinVarianta As ULong, ByVal codMaxVarianta As ULong, ByVal codMinLista As ULong, ByVal codMaxLista As ULong, Optional ByVal cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "   UPDATE U " & vbCrLf & _
            "   SET codTransport= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codTransport, ROW_NUMBER() OVER(ORDER By MT.codTransport ASC) AS Nr " & vbCrLf & _
            "       FROM Transport MT " & vbCrLf & _
            "           INNER JOIN Link_Variante_Transport LM" & vbCrLf & _
            "                ON LM.codTransport=MT.codTransport " & vbCrLf & _
            "       WHERE MT.codTransport>=50000000 AND MT.codTransport<" & valoareMinima & " " & vbCrLf & _
            "           AND LM.codVarianta<=" & codMaxVarianta & vbCrLf & _
            "           AND LM.codVarianta>=" & codMinVarianta & " " & vbCrLf & _
            "       GROUP BY  MT.codTransport " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Transport U ON Sub.codTransport=U.codTransport "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' The second pass starts after the last code of the first.
        codMaxAnt = codMaxAnt + valLunaP

        _sql = "UPDATE Transport " & vbCrLf & _
             "       SET codTransport= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "       FROM " & vbCrLf & _
             "           (SELECT MT.codTransport, ROW_NUMBER() OVER(ORDER By MT.codTransport ASC) AS Nr " & vbCrLf & _
             "               FROM Transport MT " & vbCrLf & _
             "                   INNER JOIN Link_ListaResurse_Transport LM " & vbCrLf & _
             "                       ON LM.codTransport=MT.codTransport " & vbCrLf & _
             "               WHERE MT.codTransport>=50000000 AND MT.codTransport<" & valoareMinima & vbCrLf & _
             "                   AND LM.codListaResurse<=" & codMaxLista & vbCrLf & _
             "                   AND LM.codListaResurse>=" & codMinLista & " GROUP BY MT.codTransport)" & vbCrLf & _
             " Sub" & vbCrLf & _
             "INNER JOIN Transport U ON Sub.codTransport=U.codTransport "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function
    ''' <summary>
    ''' Single pass over Transport rows linked through Link_NormaCompusa_Transport to a norm in the
    ''' NormaCompusa window.
    ''' </summary>
    Private Function UpdateTransportNC(ByVal codMax As ULong, ByVal codMinNC As ULong, ByVal codMaxNC As ULong, Optional ByVal cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "   UPDATE U " & vbCrLf & _
            "   SET codTransport= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codTransport, ROW_NUMBER() OVER(ORDER By MT.codTransport ASC) AS Nr " & vbCrLf & _
            "       FROM Transport MT " & vbCrLf & _
            "           INNER JOIN Link_NormaCompusa_Transport LM" & vbCrLf & _
            "                ON LM.codTransport=MT.codTransport " & vbCrLf & _
            "       WHERE MT.codTransport>=50000000 AND MT.codTransport<" & valoareMinima & " " & vbCrLf & _
            "           AND LM.codNormaCompusa<=" & codMaxNC & vbCrLf & _
            "           AND LM.codNormacompusa>=" & codMinNC & " " & vbCrLf & _
            "       GROUP BY  MT.codTransport " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Transport U ON Sub.codTransport=U.codTransport "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function


    ''' <summary>
    ''' Renumbers the GrupUtilaj rows whose codes run from 50000000 up to valoareMinima, starting at
    ''' codMax + 1. The FaraHASP chain reuses this method, so there too the upper limit is the
    ''' valoareMinima given to the constructor.
    ''' </summary>
    Private Function UpdateGrupUtilaj(ByVal codMax As ULong, Optional cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        ' There is no join: rows are picked by code alone, so groups of any indicator in that
        ' range are renumbered.
        _sql = "UPDATE GUJ SET GUJ.codGrupUtilaj = " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
        "       FROM " & vbCrLf & _
        "           (SELECT G.codGrupUtilaj, ROW_NUMBER() OVER(ORDER By G.codGrupUtilaj ASC) AS Nr " & vbCrLf & _
        "               FROM GrupUtilaj G WHERE G.codGrupUtilaj>=50000000 AND G.codGrupUtilaj<" & valoareMinima & vbCrLf & _
        "           )Sub " & vbCrLf & _
        "INNER JOIN GrupUtilaj GUJ ON Sub.codGrupUtilaj=GUJ.codGrupUtilaj"

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function


    ''' <summary>
    ''' Same as UpdateGrupUtilaj, for GrupTransport.
    ''' </summary>
    Private Function UpdateGrupTransport(ByVal codMax As ULong, Optional cuHasp As Boolean = True) As ULong
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "UPDATE GUJ SET GUJ.codGrupTransport = " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
        "       FROM " & vbCrLf & _
        "           (SELECT G.codGrupTransport, ROW_NUMBER() OVER(ORDER By G.codGrupTransport ASC) AS Nr " & vbCrLf & _
        "               FROM GrupTransport G WHERE G.codGrupTransport>=50000000 AND G.codGrupTransport<" & valoareMinima & vbCrLf & _
        "           )Sub " & vbCrLf & _
        "INNER JOIN GrupTransport GUJ ON Sub.codGrupTransport=GUJ.codGrupTransport"
        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        Return codMaxAnt + CULng(valLunaP)
    End Function

    ''' <summary>
    ''' Start of the chain used when cuHasp is False. An indicator whose code is from 50000000 to
    ''' 100000000 inclusive moves to 10000 above the highest indicator code below 50000000, and any
    ''' other indicator keeps its code. Example: a highest lower code of 4200 gives 14200.
    ''' </summary>
    Private Sub UpdateIndicatoareFaraHASP()

        If _codIndicator >= 50000000 AndAlso _codIndicator <= 100000000 Then
            Dim codMax As ULong = Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codIndicator) FROM Indicatoare WHERE codIndicator<50000000", cnn, tran), 0UL) + 10000

            _sql = "UPDATE Indicatoare SET codIndicator=" & codMax & " WHERE codIndicator=" & _codIndicator
            utilDB.executeNonQuery(_sql, cnn, tran)
            _codIndicator = codMax
        End If

        ' Runs after the indicator move, so the chapter queries see the updated _codIndicator; the
        ' rest of the FaraHASP chain is reached from here.
        UpdateCapitoleFaraHASP()


    End Sub


    ''' <summary>
    ''' Renumbers this indicator's chapters with codes from 50000000 to 100000000. Numbering starts
    ''' after its highest chapter code below 50000000, or after the indicator code itself when that
    ''' maximum is 0.
    ''' </summary>
    Private Sub UpdateCapitoleFaraHASP()
        Dim valLunaP As Long
        Dim codMax As ULong

        ' Only chapters of this indicator count toward the start value.
        codMax = Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codCapitol) FROM Capitole WHERE codCapitol<50000000 AND codIndicator=" & _codIndicator, cnn, tran), 0UL)

        ' Example: with no lower chapter and indicator 14200, the chapters become 14201, 14202 and
        ' so on.
        If codMax = 0 Then codMax = _codIndicator

        _sql = "UPDATE C SET C.codCapitol= " & codMax & " + Sub1.Nr " & vbCrLf & _
            "FROM Capitole C INNER JOIN (SELECT codCapitol, " & vbCrLf & _
            "ROW_NUMBER() OVER(ORDER BY codCapitol ASC) as Nr FROM Capitole WHERE codIndicator=" & _codIndicator & " AND codCapitol>=50000000 AND codCapitol<=100000000) Sub1  " & vbCrLf & _
            " ON Sub1.codCapitol=C.codCapitol"

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' Example: codMax 14200 and 3 chapters give the new codes 14201 to 14203, and 14201 and
        ' 14204 are passed on.
        UpdateArticoleFaraHASP(codMax + 1, Optim.getULongValue(codMax + valLunaP + 1, 0UL))
    End Sub

    ''' <summary>
    ''' Renumbers this indicator's articles with codes from 50000000 to 100000000, starting after
    ''' its highest article code below 50000000, or after codMinCapitol when that is 0. Articles are
    ''' found by joining Capitole on the indicator, not by the chapter window.
    ''' </summary>
    Private Sub UpdateArticoleFaraHASP(ByVal codMinCapitol As UInt64, ByVal codMaxCapitol As UInt64)
        Dim valLunaP As Long
        Dim codMax As ULong

        ' Articles are tied to the indicator through Capitole, so other indicators' articles do
        ' not raise the start value.
        codMax = Optim.getULongValue(utilDB.executeScalar("SELECT MAX(A.codArticol) FROM Articole A INNER JOIN Capitole C ON A.codCapitol=C.codCapitol WHERE codArticol<50000000 AND C.codIndicator=" & _codIndicator, cnn, tran), 0UL)

        If codMax = 0 Then codMax = codMinCapitol

        _sql = "UPDATE A SET A.codArticol=" & codMax & " + Sub.Nr " & vbCrLf & _
            "FROM  Articole A INNER JOIN (SELECT A1.codArticol, ROW_NUMBER() OVER(ORDER BY A1.codArticol ASC) AS Nr FROM Articole A1" & vbCrLf & _
            "                             INNER JOIN Capitole C ON A1.codCapitol=C.codCapitol " & vbCrLf & _
            "                             WHERE A1.codArticol>=50000000 AND A1.codArticol<=100000000 AND C.codIndicator=" & _codIndicator & vbCrLf & _
            " ) Sub " & vbCrLf & _
            "ON Sub.codArticol=A.codArticol "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' Passes on codMax + 1 and codMax + count + 1, the same way as UpdateCapitoleFaraHASP.
        UpdateVarianteFaraHASP(codMax + 1, Optim.getULongValue(codMax + valLunaP + 1, 0UL))
    End Sub
    ''' <summary>
    ''' Renumbers the indicator's variants in the 50000000 to 100000000 range, starting after its
    ''' highest variant below 50000000 or after codMinArticol. It then runs every list, resource and
    ''' group step of the FaraHASP chain in turn.
    ''' </summary>
    Private Sub UpdateVarianteFaraHASP(ByVal codMinArticol As ULong, ByVal codMaxArticol As ULong)
        Dim valLunaP As Long
        Dim codMax As ULong

        ' The variant maximum is limited to this indicator through Articole and Capitole.
        codMax = Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codVarianta) FROM Variante V " & vbCrLf & _
                                      "INNER JOIN Articole A ON A.codArticol=V.codArticol " & vbCrLf & _
                                      "INNER JOIN Capitole C ON A.codCapitol=C.codCapitol " & vbCrLf & _
                                      "WHERE V.codVarianta<50000000 AND C.codIndicator=" & _codIndicator, cnn, tran), 0UL)

        If codMax = 0 Then codMax = codMinArticol

        _sql = "UPDATE Variante " & vbCrLf & _
        "SET codVarianta=" & codMax & " + Sub.Nr " & vbCrLf & _
        "FROM Variante V INNER JOIN (SELECT V1.codVarianta, ROW_NUMBER() OVER(ORDER By V1.codVarianta ASC) AS Nr FROM Variante V1" & vbCrLf & _
        "       INNER JOIN Articole A ON A.codArticol=V1.codArticol " & vbCrLf & _
        "       INNER JOIN Capitole C ON A.codCapitol=C.codCapitol  " & _
        "      WHERE V1.codVarianta>=50000000 AND V1.codVarianta<=100000000 AND C.codIndicator=" & _codIndicator & _
        ") Sub " & vbCrLf & _
        "ON Sub.codVarianta=V.codVarianta "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' From here on, each table's start value is its highest code below 50000000 across the
        ' whole table, not only this indicator's rows.
        codMax = Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codListaResurse) FROM ListaResurse WHERE codListaResurse<50000000", cnn, tran), 0UL)

        UpdateListaResurseFaraHASP(codMax)

        ' Example: a highest low material code of 300 gives a start of 301, so materials are
        ' numbered from 302; the other tables are numbered from their maximum plus 1.
        codMax = Optim.getULongValue(Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codMaterial) FROM MaterialTehnologic WHERE codMaterial<50000000", cnn, tran), 0UL) + 1, 0UL)

        UpdateMaterialInListaFaraHASP(codMax)

        codMax = Optim.getULongValue(Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codManopera) FROM Manopera WHERE codManopera<50000000", cnn, tran), 0UL), 0UL)
        UpdateManoperafaraHasp(codMax)

        codMax = Optim.getULongValue(Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codUtilaj) FROM Utilaj WHERE codUtilaj<50000000", cnn, tran), 0UL), 0UL)
        UpdateUtilajeFaraHASP(codMax)

        codMax = Optim.getULongValue(Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codTransport) FROM Transport WHERE codTransport<50000000", cnn, tran), 0UL), 0UL)
        UpdateTransportFaraHASP(codMax)

        ' The group rows are selected by code range up to valoareMinima, not by indicator.
        codMax = Optim.getULongValue(Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codGrupUtilaj) FROM GrupUtilaj WHERE codGrupUtilaj<50000000", cnn, tran), 0UL), 0UL)
        UpdateGrupUtilaj(codMax, False)

        codMax = Optim.getULongValue(Optim.getULongValue(utilDB.executeScalar("SELECT MAX(codGrupTransport) FROM GrupTransport WHERE codGrupTransport<50000000", cnn, tran), 0UL), 0UL)
        UpdateGrupTransport(codMax, False)

    End Sub


    ''' <summary>
    ''' Renumbers the lists linked through variants, articles and chapters to this indicator whose
    ''' codes run from 50000000 to below 17000000000, starting at codMax + 1.
    ''' </summary>
    Private Sub UpdateListaResurseFaraHASP(ByVal codMax As ULong)
        Dim valLunaP As Long
        Dim codMaxAnt As ULong = codMax

        ' Grouping gives each list one code even when several variants share it, and the outer
        ' UPDATE has no WHERE, so every grouped list is renumbered.
        _sql = "UPDATE ListaResurse SET codListaResurse=" & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "   FROM (SELECT LR.codListaResurse, ROW_NUMBER() OVER(ORDER By LR.codListaResurse ASC) AS Nr FROM ListaResurse LR " & vbCrLf & _
             "         INNER JOIN Link_Variante_ListaResurse LC ON LC.codListaResurse=LR.codListaResurse " & vbCrLf & _
             "         INNER JOIN Variante V ON LC.codVarianta=V.codVarianta " & vbCrLf & _
             "         INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
             "         INNER JOIN Capitole C ON A.codCapitol=C.codCapitol" & vbCrLf & _
             "         WHERE LR.codListaResurse>=50000000 AND LR.codListaResurse<17000000000 AND C.codIndicator=" & _codIndicator & " GROUP BY LR.codListaResurse) Sub " & vbCrLf & _
             "INNER JOIN ListaResurse L ON Sub.codListaResurse=L.codListaResurse"

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

    End Sub

    ''' <summary>
    ''' Two passes: materials linked directly to the indicator's variants, then materials linked
    ''' through the indicator's lists, with the second numbering after the first. Both use
    ''' 17000000000 as the upper limit.
    ''' </summary>
    Private Sub UpdateMaterialInListaFaraHASP(ByVal codMax As ULong)
        Dim valLunaP As Long

        Dim codMaxAnt As ULong = codMax

        _sql = "   UPDATE M " & vbCrLf & _
            "   SET M.codMaterial= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codMaterial, ROW_NUMBER() OVER(ORDER By MT.codMaterial ASC) AS Nr " & vbCrLf & _
            "       FROM MaterialTehnologic MT " & vbCrLf & _
            "           INNER JOIN Link_Variante_Material LM ON LM.codMaterial=MT.codMaterial " & vbCrLf & _
            "           INNER JOIN Variante V ON LM.codVarianta=V.codVarianta" & vbCrLf & _
            "           INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
            "           INNER JOIN Capitole C ON A.codCapitol=C.codCapitol " & vbCrLf & _
            "       WHERE MT.codMaterial>=50000000 AND MT.codMaterial<17000000000 AND C.codIndicator= " & _codIndicator & vbCrLf & _
            "       GROUP BY  MT.codMaterial " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN MaterialTehnologic M ON Sub.codMaterial=M.codMaterial "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' Adds the first pass's count, so the second pass continues right after it.
        codMaxAnt = Optim.getULongValue(codMaxAnt + valLunaP, 0UL)


        ' The path to the indicator goes through Link_Variante_ListaResurse, so only lists
        ' attached to this indicator's variants are followed.
        _sql = "UPDATE MaterialTehnologic SET codMaterial= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "FROM (SELECT MT.codMaterial, ROW_NUMBER() OVER(ORDER By MT.codMaterial ASC) AS Nr FROM MaterialTehnologic MT " & vbCrLf & _
             "       INNER JOIN Link_ListaResurse_Material LM ON LM.codMaterial=MT.codMaterial " & vbCrLf & _
             "       INNER JOIN Link_Variante_ListaResurse LC ON LC.codListaResurse=LM.codListaResurse " & vbCrLf & _
             "       INNER JOIN Variante V ON LC.codVarianta=V.codVarianta " & vbCrLf & _
             "       INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
             "       INNER JOIN Capitole C ON A.codCapitol=C.codCapitol" & vbCrLf & _
             "       WHERE MT.codMaterial>=50000000  AND MT.codMaterial<17000000000 AND C.codIndicator= " & _codIndicator & vbCrLf & _
             "  GROUP BY MT.codMaterial) Sub" & vbCrLf & _
             " INNER JOIN MaterialTehnologic M ON Sub.codMaterial=M.codMaterial "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

    End Sub

    ''' <summary>
    ''' Same two-pass scheme as UpdateMaterialInListaFaraHASP, for Manopera.
    ''' </summary>
    Private Sub UpdateManoperafaraHasp(ByVal codMax As ULong)
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "   UPDATE M " & vbCrLf & _
            "   SET codManopera= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codManopera, ROW_NUMBER() OVER(ORDER By MT.codManopera ASC) AS Nr " & vbCrLf & _
            "       FROM Manopera MT " & vbCrLf & _
            "           INNER JOIN Link_Variante_Manopera LM" & vbCrLf & _
            "                ON LM.codManopera=MT.codManopera " & vbCrLf & _
            "           INNER JOIN VARIANTE V ON LM.codVarianta=V.codVarianta " & vbCrLf & _
            "           INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
            "           INNER JOIN Capitole C ON A.codCapitol=C.codCapitol " & vbCrLf & _
            "       WHERE MT.codManopera>=50000000 AND MT.codManopera<17000000000 AND C.codIndicator=" & _codIndicator & " " & vbCrLf & _
            "       GROUP BY  MT.codManopera " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Manopera M ON Sub.codManopera=M.codManopera "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' The list pass starts after the last code of the variant pass.
        codMaxAnt = codMaxAnt + valLunaP

        ' A row moved by the first pass enters here only if its new code is still from 50000000 to
        ' below 17000000000.
        _sql = "UPDATE Manopera SET codManopera= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "FROM (SELECT MT.codManopera, ROW_NUMBER() OVER(ORDER By MT.codManopera ASC) AS Nr FROM Manopera MT " & vbCrLf & _
             "       INNER JOIN Link_ListaResurse_Manopera LM ON LM.codManopera=MT.codManopera " & vbCrLf & _
             "       INNER JOIN Link_Variante_ListaResurse LC ON LC.codListaResurse=LM.codListaResurse " & vbCrLf & _
             "       INNER JOIN Variante V ON LC.codVarianta=V.codVarianta " & vbCrLf & _
             "       INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
             "       INNER JOIN Capitole C ON A.codCapitol=C.codCapitol" & vbCrLf & _
             "       WHERE MT.codManopera>=50000000 AND MT.codManopera<17000000000 AND C.codIndicator=" & _codIndicator & vbCrLf & _
             "  GROUP BY MT.codManopera) Sub" & vbCrLf & _
             "INNER JOIN Manopera M ON Sub.codManopera=M.codManopera "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))


    End Sub

    ''' <summary>
    ''' Same two-pass scheme, for Utilaj, through Link_Variante_Utilaj and then
    ''' Link_ListaResurse_Utilaj.
    ''' </summary>
    Private Sub UpdateUtilajeFaraHASP(ByVal codMax As ULong)
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax

        _sql = "   UPDATE U " & vbCrLf & _
            "   SET codUtilaj= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codUtilaj, ROW_NUMBER() OVER(ORDER By MT.codUtilaj ASC) AS Nr " & vbCrLf & _
            "       FROM Utilaj MT " & vbCrLf & _
            "           INNER JOIN Link_Variante_Utilaj LM" & vbCrLf & _
            "                ON LM.codUtilaj=MT.codUtilaj " & vbCrLf & _
            "           INNER JOIN Variante V ON LM.codVarianta=V.codVarianta " & vbCrLf & _
            "           INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
            "           INNER JOIN Capitole C ON A.codCapitol=C.codCapitol " & vbCrLf & _
            "       WHERE MT.codUtilaj>=50000000 AND MT.codUtilaj<17000000000 AND C.codIndicator=" & _codIndicator & vbCrLf & _
            "       GROUP BY  MT.codUtilaj " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Utilaj U ON Sub.codUtilaj=U.codUtilaj "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' The list pass starts after the last code of the variant pass.
        codMaxAnt = codMaxAnt + valLunaP

        _sql = "UPDATE Utilaj SET codUtilaj= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "FROM (SELECT MT.codUtilaj, ROW_NUMBER() OVER(ORDER By MT.codUtilaj ASC) AS Nr FROM Utilaj MT " & vbCrLf & _
             "       INNER JOIN Link_ListaResurse_Utilaj LM ON LM.codUtilaj=MT.codUtilaj " & vbCrLf & _
             "       INNER JOIN Link_Variante_ListaResurse LC ON LC.codListaResurse=LM.codListaResurse " & vbCrLf & _
             "       INNER JOIN Variante V ON LC.codVarianta=V.codVarianta " & vbCrLf & _
             "       INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
             "       INNER JOIN Capitole C ON A.codCapitol=C.codCapitol" & vbCrLf & _
             "       WHERE MT.codUtilaj>=50000000 AND MT.codUtilaj<17000000000 AND C.codIndicator=" & _codIndicator & vbCrLf & _
             "  GROUP BY MT.codUtilaj) Sub" & vbCrLf & _
             "INNER JOIN Utilaj U ON Sub.codUtilaj=U.codUtilaj "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

    End Sub

    ''' <summary>
    ''' Same two-pass scheme, for Transport, through Link_Variante_Transport and then
    ''' Link_ListaResurse_Transport.
    ''' </summary>
    Private Sub UpdateTransportFaraHASP(ByVal codMax As ULong)
        Dim valLunaP As Long
        Dim codMaxAnt As ULong

        codMaxAnt = codMax


        _sql = "   UPDATE U " & vbCrLf & _
            "   SET codTransport= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "   (" & vbCrLf & _
            "       SELECT MT.codTransport, ROW_NUMBER() OVER(ORDER By MT.codTransport ASC) AS Nr " & vbCrLf & _
            "       FROM Transport MT " & vbCrLf & _
            "           INNER JOIN Link_Variante_Transport LM" & vbCrLf & _
            "                ON LM.codTransport=MT.codTransport " & vbCrLf & _
            "           INNER JOIN Variante V ON LM.codVarianta=V.codVarianta " & vbCrLf & _
            "           INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
            "           INNER JOIN Capitole C ON A.codCapitol=C.codCapitol " & vbCrLf & _
            "       WHERE MT.codTransport>=50000000 AND MT.codTransport<17000000000 AND C.codIndicator=" & _codIndicator & vbCrLf & _
            "       GROUP BY  MT.codTransport " & vbCrLf & _
            "   ) Sub" & vbCrLf & _
            "   INNER JOIN Transport U ON Sub.codTransport=U.codTransport "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

        ' The list pass starts after the last code of the variant pass.
        codMaxAnt = codMaxAnt + valLunaP

        _sql = "UPDATE Transport " & vbCrLf & _
             "       SET codTransport= " & codMaxAnt & "+ Sub.Nr " & vbCrLf & _
             "       FROM " & vbCrLf & _
             "           (SELECT MT.codTransport, ROW_NUMBER() OVER(ORDER By MT.codTransport ASC) AS Nr  FROM Transport MT " & vbCrLf & _
             "                 INNER JOIN Link_ListaResurse_Transport LM  ON LM.codTransport=MT.codTransport " & vbCrLf & _
             "                 INNER JOIN Link_Variante_ListaResurse LC ON LC.codListaResurse=LM.codListaResurse " & vbCrLf & _
             "                 INNER JOIN Variante V ON LC.codVarianta=V.codVarianta " & vbCrLf & _
             "                 INNER JOIN Articole A ON V.codArticol=A.codArticol " & vbCrLf & _
             "                 INNER JOIN Capitole C ON A.codCapitol=C.codCapitol" & vbCrLf & _
             "               WHERE MT.codTransport>=50000000 AND MT.codTransport< 17000000000 AND C.codIndicator=" & _codIndicator & vbCrLf & _
             "                  GROUP BY MT.codTransport)" & vbCrLf & _
             " Sub" & vbCrLf & _
             "INNER JOIN Transport U ON Sub.codTransport=U.codTransport "

        valLunaP = Optim.getLongValue(utilDB.executeNonQuery(_sql, cnn, tran))

    End Sub

End Class
