' Brings the reporting-option tables of a SQL Server database in line with an XML file kept next
' to the executable, and adds helpers for database update steps. These helpers create a Service
' Broker database for scheduled jobs, insert or remove report file rows, link files to structure
' rows within a level range, and make small key, position and access-group changes.
' SetareOptiuniRaportareDupaXML works through the caller's command, so every adapter command it
' builds shares the caller's connection and transaction, and the caller decides whether to commit.
' The instance helpers build SQL text by concatenation, run it through executeNonQuery and return
' its result. Option Compare Text makes the string comparisons below case-insensitive.
Option Compare Text

Imports System.Xml
Imports GarneTo.Utilitare.Optim
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare
Imports System.Management
Imports System.Text.RegularExpressions

Partial Public Class updateDBClient

   ''' <summary>
   ''' Declared without a return type, so it returns Object. It makes OptiuniRap and
   ''' SablonOptiuniRaportare match the XML row by row by key. It empties ValoriPosibile and
   ''' DependenteSablonOptiuniRaportare and refills them from the XML. Then it removes structure
   ''' links left without a structure, and finally runs the footer-identifier validation.
   ''' </summary>
   Public Shared Function SetareOptiuniRaportareDupaXML(ByVal _cmm As SqlCommand)

      ' A message box is shown and then an exception is thrown, so the caller gets both a visible
      ' warning and a failure. Nothing has been written at this point.
      If Not IO.File.Exists(Application.StartupPath + "\OptiuniRaportare.xml") Then
         MessageBox.Show("Lipseste fisierul " + Application.StartupPath + "\OptiuniRaportare.xml" _
                      + vbCrLf + "Updatul bazei de date nu poate continua fara acest fisier", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)

         throw New Exception("Lipseste " & Application.StartupPath & "\OptiuniRaportare.xml")
      End If


      Dim dsXML As New Data.DataSet("OptiuniRaportare")
      ' With ReadSchema, the schema inside the file defines the tables and column types. The code
      ' then reads the VersiuneXML, OptiuniRap, ValoriPosibile, SablonOptiuniRaportare and
      ' DependenteSablonOptiuniRaportare tables by name. Tables(name) returns Nothing for a name
      ' that is absent, so a missing table ends in a NullReferenceException.
      dsXML.ReadXml(Application.StartupPath & "\OptiuniRaportare.xml", XmlReadMode.ReadSchema)

      ' A version table with no rows is treated as a file from an older install.
      If dsXML.Tables("VersiuneXML").Rows.Count = 0 Then

         MessageBox.Show("Fisierul " + Application.StartupPath + "\OptiuniRaportare.xml corespunde unei instalari anterioare" _
                         + VbCrLf + "Updatul bazei de date nu poate continua fara acest fisier" _
                         + vbcrlf + "Faceti o actualizare la ultima versiune de ISDP sau reinstalati aplicatia", _
                         "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)

         throw New Exception("Fisierul " & Application.StartupPath & "\OptiuniRaportare.xml eronat, versiune mai veche - 0")
      End If

      ' Only the first row's VersiuneStructura is checked, as text that must equal "231" exactly.
      ' For example, "230" or "2310" both stop the update before any write.
      If dsXML.Tables("VersiuneXML").Rows.Count > 0 AndAlso dsXML.Tables("VersiuneXML").Select()(0)("VersiuneStructura").ToString() <> "231" Then

         MessageBox.Show("Fisierul " + Application.StartupPath + "\OptiuniRaportare.xml corespunde unei instalari anterioare" _
                           + VbCrLf + "Updatul bazei de date nu poate continua fara acest fisier" _
                         + vbcrlf + "Faceti o Actualizare la ultima versiune sau reinstalati aplicatia.", _
                         "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)

         throw New Exception("Fisierul " & Application.StartupPath & "\OptiuniRaportare.xml eronat, versiune mai veche - 1")
      End If


      Dim dsSQL As New DataSet("OptiuniRaportareSQL")
      dsSQL.Tables.Add("OptiuniRap")
      dsSQL.Tables.Add("SablonOptiuniRaportare")

      Dim daCitireSql As New SqlDataAdapter
      Dim daGenScriptInsertFIsierDependenVisibilCaz227 As SqlDataAdapter
      Dim daGenSciptInserareDependenteServ_229_003 As SqlDataAdapter

      ' The caller's own command object becomes the select command, so its CommandText is
      ' overwritten here and again further down. Callers should not count on _cmm keeping its text
      ' or parameters after this call.
      daCitireSql.SelectCommand = _cmm
      daCitireSql.SelectCommand.CommandTimeout = _cmm.CommandTimeout
      daCitireSql.SelectCommand.CommandText = "SELECT * FROM OptiuniRap"
      daCitireSql.Fill(dsSQL.Tables("OptiuniRap"))

      ' Built before the database table is changed, but used only at the very end, after every
      ' write has gone through the shared transaction.
      Dim odsUpdateOptiuni As New proceduriAfterActualizareOptiuni(dsSQL.Tables("OptiuniRap"), dsXML.Tables("OptiuniRap"), _cmm)


      Dim daGenScript As New SqlDataAdapter

      daGenScript.UpdateCommand = New SqlCommand("", _cmm.Connection, _cmm.Transaction)
      daGenScript.UpdateCommand.CommandTimeout = _cmm.CommandTimeout
      ' The adapter picks UPDATE, INSERT or DELETE for each row by its RowState. Each parameter
      ' takes its value from the column named as its source column. A VarChar size of 0, as for
      ' TipOptiune, lets the size follow the value.
      daGenScript.UpdateCommand.CommandText = "   UPDATE OptiuniRap     " _
         & "SET CorespondentLinie = @CorespondentLinie, " _
         & "Denumire=@Denumire, " _
         & "Descriere=@Descriere, " _
         & "Optiune=@Optiune, " _
         & "Pozitie=@Pozitie, " _
         & "tip=@tip, " _
         & "Vizibil=@Vizibil, " _
         & "TipOptiune=@TipOptiune    " _
         & "WHERE codOptiune=@codOptiune "
      daGenScript.UpdateCommand.Parameters.Add("@codOptiune", SqlDbType.BigInt, 0, "codOptiune")
      daGenScript.UpdateCommand.Parameters.Add("@CorespondentLinie", SqlDbType.VarChar, 255, "CorespondentLinie")
      daGenScript.UpdateCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
      daGenScript.UpdateCommand.Parameters.Add("@Descriere", SqlDbType.VarChar, 255, "Descriere")
      daGenScript.UpdateCommand.Parameters.Add("@Optiune", SqlDbType.VarChar, 255, "Optiune")
      daGenScript.UpdateCommand.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
      daGenScript.UpdateCommand.Parameters.Add("@tip", SqlDbType.BigInt, 0, "tip")
      daGenScript.UpdateCommand.Parameters.Add("@Vizibil", SqlDbType.Bit, 0, "Vizibil")
      daGenScript.UpdateCommand.Parameters.Add("@TipOptiune", SqlDbType.VarChar, 0, "TipOptiune")


      daGenScript.InsertCommand = New SqlCommand("", _cmm.Connection, _cmm.Transaction)
      daGenScript.InsertCommand.CommandTimeout = _cmm.CommandTimeout
      daGenScript.InsertCommand.CommandText = "   INSERT INTO OptiuniRap " _
          & "        (codOptiune, CorespondentLinie, Denumire, Descriere, Optiune, Pozitie, tip, Vizibil, TipOptiune)" _
          & "   VALUES (@codOptiune,@CorespondentLinie,@Denumire,@Descriere,@Optiune,@Pozitie,@tip, @Vizibil, @TipOptiune) "
      daGenScript.InsertCommand.Parameters.Add("@codOptiune", SqlDbType.BigInt, 0, "codOptiune")
      daGenScript.InsertCommand.Parameters.Add("@CorespondentLinie", SqlDbType.VarChar, 255, "CorespondentLinie")
      daGenScript.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
      daGenScript.InsertCommand.Parameters.Add("@Descriere", SqlDbType.VarChar, 255, "Descriere")
      daGenScript.InsertCommand.Parameters.Add("@Optiune", SqlDbType.VarChar, 255, "Optiune")
      daGenScript.InsertCommand.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
      daGenScript.InsertCommand.Parameters.Add("@tip", SqlDbType.BigInt, 0, "tip")
      daGenScript.InsertCommand.Parameters.Add("@Vizibil", SqlDbType.Bit, 0, "Vizibil")
      daGenScript.InsertCommand.Parameters.Add("@TipOptiune", SqlDbType.VarChar, 0, "TipOptiune")


      daGenScript.DeleteCommand = New SqlCommand("", _cmm.Connection, _cmm.Transaction)
      daGenScript.DeleteCommand.CommandTimeout = _cmm.CommandTimeout
      daGenScript.DeleteCommand.CommandText = "   DELETE FROM OptiuniRap " _
         & "    WHERE codOptiune=@codOptiune "
      daGenScript.DeleteCommand.Parameters.Add("@codOptiune", SqlDbType.BigInt, 0, "codOptiune")


      ' Makes every row read from the database start as Unchanged. That way only the edits below
      ' mark rows as Modified or Deleted.
      dsSQL.Tables("OptiuniRap").AcceptChanges()
      ' Delete on an Unchanged row only marks it and does not remove it from Rows. Because every
      ' row here is Unchanged, the collection does not shrink while it is being enumerated.
      For Each drSQL As DataRow In dsSQL.Tables("OptiuniRap").Rows
         ' Matches on codOptiune. For example, database row 15 with an XML row 15 takes the XML
         ' column values, while database row 16 with no XML row 16 is marked for deletion.
         If dsXML.Tables("OptiuniRap").Select("codOptiune=" & CLng(drSQL("codOptiune"))).Length > 0 Then
            With dsXML.Tables("OptiuniRap").Select("codOptiune=" & CLng(drSQL("codOptiune")))(0)

               drSQL("CorespondentLinie") = .Item("CorespondentLinie")
               drSQL("Denumire") = .Item("Denumire")
               drSQL("Descriere") = .Item("Descriere")
               drSQL("Optiune") = .Item("Optiune")
               drSQL("Pozitie") = .Item("Pozitie")
               drSQL("tip") = .Item("tip")
               drSQL("Vizibil") = .Item("Vizibil")
               drSQL("TipOptiune") = .Item("TipOptiune")

            End With
         Else
            drSQL.Delete()
         End If
      Next

      ' Adds XML options whose code is not yet in the database table. ImportRow copies the row
      ' together with its RowState, so the adapter inserts the row only when that state is Added.
      For Each drXML As DataRow In dsXML.Tables("OptiuniRap").Rows
         If dsSQL.Tables("OptiuniRap").Select("codOptiune=" & CLng(drXML("codOptiune"))).Length = 0 Then
            dsSQL.Tables("OptiuniRap").ImportRow(drXML)
         End If
      Next

      ' Sends every pending delete, update and insert in one call and returns how many rows were
      ' affected. The value is overwritten by later steps.
      Dim m_NrLinii As Object = daGenScript.Update(dsSQL.Tables("OptiuniRap"))

      ' ValoriPosibile is fully replaced: all existing rows are removed, and every XML row is
      ' inserted again below.
      Dim mstrSql = "  DELETE FROM ValoriPosibile"
      m_NrLinii = utilDB.executeNonQuery(mstrSql, _cmm)

      ' SetAdded throws unless the row is Unchanged, so AcceptChanges comes first. Each row is
      ' then marked Added and becomes one INSERT.
      dsXML.Tables("ValoriPosibile").AcceptChanges()
      For Each drXML As DataRow In dsXML.Tables("ValoriPosibile").Rows

         drXML.SetAdded()


      Next


      daGenScriptInsertFIsierDependenVisibilCaz227 = New SqlDataAdapter
      ' Clears parameters on the shared command before it is used again for the select further
      ' down.
      _cmm.Parameters.Clear()

      daGenScriptInsertFIsierDependenVisibilCaz227.InsertCommand = New SqlCommand("", _cmm.Connection, _cmm.Transaction)

      daGenScriptInsertFIsierDependenVisibilCaz227.InsertCommand.CommandTimeout = _cmm.CommandTimeout
      daGenScriptInsertFIsierDependenVisibilCaz227.InsertCommand.CommandText = _
      " INSERT INTO  ValoriPosibile" _
      & " (codOptiune, Pozitie, Valoare)" _
      + "  VALUES ( @codOptiune, @Pozitie, @Valoare) "

      daGenScriptInsertFIsierDependenVisibilCaz227.InsertCommand.Parameters.Add("@codOptiune", SqlDbType.BigInt, 0, "codOptiune")
      daGenScriptInsertFIsierDependenVisibilCaz227.InsertCommand.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
      ' A size of -1 maps the value to varchar(max), so long values are not cut.
      daGenScriptInsertFIsierDependenVisibilCaz227.InsertCommand.Parameters.Add("@Valoare", SqlDbType.VarChar, -1, "Valoare")

      daGenScriptInsertFIsierDependenVisibilCaz227.Update(dsXML.Tables("ValoriPosibile"))


      ' The same shared command, now with new text, reads the template table into its own table in
      ' dsSQL.
      daCitireSql.SelectCommand = _cmm
      daCitireSql.SelectCommand.CommandTimeout = _cmm.CommandTimeout
      daCitireSql.SelectCommand.CommandText = "SELECT * FROM SablonOptiuniRaportare"

      daCitireSql.Fill(dsSQL.Tables("SablonOptiuniRaportare"))

      daGenScript = New SqlDataAdapter

      daGenScript.UpdateCommand = New SqlCommand("", _cmm.Connection, _cmm.Transaction)
      daGenScript.UpdateCommand.CommandTimeout = _cmm.CommandTimeout
      ' Template rows are keyed by the pair codOptiune and codFisier, so update and delete both
      ' filter on both columns.
      daGenScript.UpdateCommand.CommandText = "   UPDATE SablonOptiuniRaportare     " _
         & "SET codSectiune = @codSectiune, " _
         & "Pozitie=@Pozitie    " _
         & "WHERE codOptiune=@codOptiune AND codFisier=@codFisier"
      daGenScript.UpdateCommand.Parameters.Add("@codSectiune", SqlDbType.BigInt, 0, "codSectiune")
      daGenScript.UpdateCommand.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
      daGenScript.UpdateCommand.Parameters.Add("@codOptiune", SqlDbType.BigInt, 0, "codOptiune")
      daGenScript.UpdateCommand.Parameters.Add("@codFisier", SqlDbType.BigInt, 0, "codFisier")


      daGenScript.InsertCommand = New SqlCommand("", _cmm.Connection, _cmm.Transaction)
      daGenScript.InsertCommand.CommandTimeout = _cmm.CommandTimeout
      daGenScript.InsertCommand.CommandText = "   INSERT INTO SablonOptiuniRaportare " _
          & "        (codFisier,codOptiune,codSectiune,Pozitie)" _
          & "   VALUES (@codFisier,@codOptiune,@codSectiune,@Pozitie) "
      daGenScript.InsertCommand.Parameters.Add("@codFisier", SqlDbType.BigInt, 0, "codFisier")
      daGenScript.InsertCommand.Parameters.Add("@codOptiune", SqlDbType.BigInt, 0, "codOptiune")
      daGenScript.InsertCommand.Parameters.Add("@codSectiune", SqlDbType.BigInt, 0, "codSectiune")
      daGenScript.InsertCommand.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")


      daGenScript.DeleteCommand = New SqlCommand("", _cmm.Connection, _cmm.Transaction)
      daGenScript.DeleteCommand.CommandTimeout = _cmm.CommandTimeout
      daGenScript.DeleteCommand.CommandText = "   DELETE FROM SablonOptiuniRaportare " _
         & "    WHERE codOptiune=@codOptiune AND codFisier=@codFisier"
      daGenScript.DeleteCommand.Parameters.Add("@codFisier", SqlDbType.BigInt, 0, "codFisier")
      daGenScript.DeleteCommand.Parameters.Add("@codOptiune", SqlDbType.BigInt, 0, "codOptiune")


      ' Same state reset as for OptiuniRap, so the Delete calls in the loop only mark rows.
      dsSQL.Tables("SablonOptiuniRaportare").AcceptChanges()
      For Each drSQL As DataRow In dsSQL.Tables("SablonOptiuniRaportare").Rows
         ' Both key parts must match. For example, a database row (codFisier 3, codOptiune 15)
         ' takes codSectiune and Pozitie from the XML row (3, 15), and it is deleted if no such
         ' XML row exists.
         If dsXML.Tables("SablonOptiuniRaportare").Select("codFisier=" & CLng(drSQL("codFisier")) & " AND codOptiune=" & CLng(drSQL("codOptiune"))).Length > 0 Then
            With dsXML.Tables("SablonOptiuniRaportare").Select("codFisier=" & CLng(drSQL("codFisier")) & " AND codOptiune=" & CLng(drSQL("codOptiune")))(0)

               drSQL("codSectiune") = .Item("codSectiune")
               drSQL("Pozitie") = .Item("Pozitie")


            End With
         Else
            drSQL.Delete()
         End If
      Next

      ' XML pairs missing from the database table are copied in and inserted by the Update call
      ' below.
      For Each drXML As DataRow In dsXML.Tables("SablonOptiuniRaportare").Rows
         If dsSQL.Tables("SablonOptiuniRaportare").Select("codFisier=" & CLng(drXML("codFisier")) & " AND codOptiune=" & CLng(drXML("codOptiune"))).Length = 0 Then
            dsSQL.Tables("SablonOptiuniRaportare").ImportRow(drXML)
         End If
      Next

      m_NrLinii = daGenScript.Update(dsSQL.Tables("SablonOptiuniRaportare"))


      ' Dependencies are replaced wholesale, following the same pattern as ValoriPosibile: delete
      ' everything, then mark each XML row Added.
      mstrSql = " DELETE FROM DependenteSablonOptiuniRaportare"
      m_NrLinii = utilDB.executeNonQuery(mstrSql, _cmm)

      dsXML.Tables("DependenteSablonOptiuniRaportare").AcceptChanges()
      For Each drXML As DataRow In dsXML.Tables("DependenteSablonOptiuniRaportare").Rows
         drXML.SetAdded()
      Next

      daGenSciptInserareDependenteServ_229_003 = New SqlDataAdapter
      ' Clears leftover parameters again on the shared command, which executeNonQuery uses next.
      _cmm.Parameters.Clear()

      daGenSciptInserareDependenteServ_229_003.InsertCommand = New SqlCommand("", _cmm.Connection, _cmm.Transaction)

      daGenSciptInserareDependenteServ_229_003.InsertCommand.CommandTimeout = _cmm.CommandTimeout
      daGenSciptInserareDependenteServ_229_003.InsertCommand.CommandText = _
      " INSERT INTO  DependenteSablonOptiuniRaportare" _
      & " (codFisier, codOptiune, codFisierParinte, codOptiuneParinte, TipDependenta)" _
      + "  VALUES ( @codFisier, @codOptiune, @codFisierParinte, @codOptiuneParinte, @TipDependenta) "

      daGenSciptInserareDependenteServ_229_003.InsertCommand.Parameters.Add("@codFisier", SqlDbType.BigInt, 0, "codFisier")
      daGenSciptInserareDependenteServ_229_003.InsertCommand.Parameters.Add("@codOptiune", SqlDbType.BigInt, 0, "codOptiune")
      daGenSciptInserareDependenteServ_229_003.InsertCommand.Parameters.Add("@codFisierParinte", SqlDbType.BigInt, 0, "codFisierParinte")
      daGenSciptInserareDependenteServ_229_003.InsertCommand.Parameters.Add("@codOptiuneParinte", SqlDbType.BigInt, 0, "codOptiuneParinte")
      daGenSciptInserareDependenteServ_229_003.InsertCommand.Parameters.Add("@TipDependenta", SqlDbType.Int, 0, "TipDependenta")

      m_NrLinii = daGenSciptInserareDependenteServ_229_003.Update(dsXML.Tables("DependenteSablonOptiuniRaportare"))

      ' The LEFT JOIN with IS NULL finds link codes with no matching Structura row. GROUP BY lists
      ' each such code once, and the outer join deletes every link carrying it. For example, all
      ' links to structure 40 go once structure 40 no longer exists.
      mstrSql = " DELETE L FROM Link_OptiuniRaportare_Structura L INNER JOIN ( " _
                 + "  SELECT L.codSTructura " _
                 + "FROM Link_OptiuniRaportare_Structura L LEFT JOIN Structura S ON L.codStructura=S.codStructura  " _
                 + "  WHERE S.codStructura Is NULL  " _
                 + "  GROUP BY L.codSTructura" _
                 + " ) X  ON L.codStructura=X.codStructura"

      m_NrLinii = utilDB.executeNonQuery(mstrSql, _cmm)


      ' Runs after all tables are written, inside the same transaction.
      odsUpdateOptiuni.ValidareIdentificatorSubsol()


      ' Returns only the count from the orphan-link delete, not a total of the whole sync.
      Return m_NrLinii

   End Function

   ''' <summary>
   ''' Creates a database with Service Broker enabled, runs a table script from the startup folder
   ''' against it, and then adds a contract, an activated queue and a service. Any exception is
   ''' caught; its message is shown only when afisareMesajErr is True, and the result is False.
   ''' </summary>
   Public Shared Function CreareBazaTestScheduledJobs(ByVal afisareMesajErr As Boolean) As Boolean


      Try


         Dim mstrSql As String = ""

         'crearea bazei de date de Test cu for jobs
         mstrSql = "select * from sys.databases where name = 'TestScheduledJobs'"
         ' With select *, executeScalar yields the first column of sys.databases, which is name.
         ' So the value equals the database name only when the database exists. Under Option
         ' Compare Text the comparison below ignores case.
         Dim rezTSJ As String = getStringValue(utilDB.executeScalar(mstrSql), "nik")

         If rezTSJ = "TestScheduledJobs" Then
            ' Exit Function here leaves the Boolean result at its default, so the result is False
            ' when the database already exists or its creation fails, and True otherwise.
            Exit Function
         Else
            ' The script file is checked before the database is created, so a missing file does
            ' not leave an empty database behind.
            If Not IO.File.Exists(Application.StartupPath.ToString & "\TabelSchedule.txt") Then
               Throw New Exception("Lipseste fisierul Creare Tabele Schedule JOBS nu va fi activa functia de salvare automata a bazelor de date")
            End If
            ' Runs on the default connection. USE master makes the new database get created from
            ' master.
            mstrSql = "USE [master];" & vbCrLf & _
                     "CREATE DATABASE TestScheduledJobs; "
            utilDB.executeNonQuery(mstrSql)

            ' NEW_BROKER gives the database a new broker identifier, and WITH ROLLBACK IMMEDIATE
            ' rolls back other open transactions in it. ENABLE_BROKER then switches the broker on,
            ' and TRUSTWORTHY ON follows.
            mstrSql = "ALTER DATABASE TestScheduledJobs SET NEW_BROKER WITH ROLLBACK IMMEDIATE;"
            utilDB.executeNonQuery(mstrSql)

            mstrSql = "ALTER DATABASE TestScheduledJobs SET ENABLE_BROKER;"
            utilDB.executeNonQuery(mstrSql)

            mstrSql = "ALTER DATABASE TestScheduledJobs SET TRUSTWORTHY ON;"
            utilDB.executeNonQuery(mstrSql)


            Dim cnAsigurareTester As SqlConnection
            ' A separate connection to the new database, so the script and the broker objects are
            ' created there and not in the default database.
            cnAsigurareTester = New SqlConnection(utilDB.dataBaseConnectionString("TestScheduledJobs"))
            Dim fi As New System.IO.FileInfo(Application.StartupPath.ToString & "\TabelSchedule.txt")
            If fi.Exists() Then
               Dim fr As String
               fr = My.Computer.FileSystem.ReadAllText(fi.FullName)
               ' The script is split on GO separator lines and each batch is sent on its own.
               ' The queue below activates usp_RunScheduledJob, so the script must create that
               ' procedure first.
               For Each lot As String In Regex.Split(fr, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                  If lot.Trim() <> "" Then
                     mstrSql = lot
                     utilDB.executeNonQuery(mstrSql, cnAsigurareTester)
                  End If
               Next
               ' The contract allows only the DialogTimer message type, sent by the initiator. The
               ' service further down names both this contract and the queue, so both must exist
               ' before CREATE SERVICE runs.
               mstrSql = "CREATE CONTRACT [//ScheduledJobContract]" & vbCrLf & vbCrLf & _
                           "    ([http://schemas.microsoft.com/SQL/ServiceBroker/DialogTimer] SENT BY INITIATOR)"
               utilDB.executeNonQuery(mstrSql, cnAsigurareTester)

               ' MAX_QUEUE_READERS lets up to 20 copies of the activation procedure run at once.
               ' The SQL line comment ends at the vbCrLf after it; without that break, the closing
               ' parenthesis and EXECUTE AS would be commented out.
               mstrSql = "CREATE QUEUE ScheduledJobQueue " & vbCrLf & _
                           "    WITH STATUS = ON, " & vbCrLf & _
                           "    ACTIVATION (    " & vbCrLf & _
                           "        PROCEDURE_NAME = usp_RunScheduledJob," & vbCrLf & _
                           "        MAX_QUEUE_READERS = 20, -- we expect max 20 jobs to start simultaneously" & vbCrLf & _
                           vbCrLf & _
                           "        EXECUTE AS 'dbo' );"
               utilDB.executeNonQuery(mstrSql, cnAsigurareTester)

               mstrSql = "CREATE SERVICE [//ScheduledJobService] " & vbCrLf & _
                           "    AUTHORIZATION dbo" & vbCrLf & _
                           "    ON QUEUE ScheduledJobQueue ([//ScheduledJobContract])"
               utilDB.executeNonQuery(mstrSql, cnAsigurareTester)

            Else
               ' The file was checked before the database was created; reaching here means it was
               ' removed in the meantime.
               Throw New Exception("Lipseste fisierul Creare Tabele Schedule JOBS nu va fi activa functia de salvare automata a bazelor de date")
            End If

         End If
      Catch ex As Exception
         ' This also catches the missing-file exceptions thrown above, so a missing script file
         ' yields False rather than an error for the caller.
         If afisareMesajErr = True Then
            MessageBox.Show(ex.Message)
         End If
         Return False
      End Try

      Return True

   End Function

   ''' <summary>
   ''' Returns the executeNonQuery result as Object. TipColectie is concatenated as its numeric enum
   ''' value. CLng(True) is -1, and CAST(-1 AS BIT) gives 1, so True is stored as 1 and False as 0.
   ''' </summary>
   Private Function AdaugareVizibilitateFisierFaraAtasareFisiereLaStructura _
                        (ByVal codFisier As Long, ByVal NivelStructuraMinim As Long, ByVal NivelStructuraMaxim As Long, _
                         ByVal TipColectie As enum_tipuriColectii, _
                         ByVal Vizibil As Boolean _
                          )


      Dim sqlStr = "" _
               & "	INSERT INTO FisierVizivbilitate" & vbCrLf _
               & "           (codFisier" & vbCrLf _
               & "           , NivelStructuraMinim" & vbCrLf _
               & "           , NivelStructuraMaxim" & vbCrLf _
               & "           , TipColectie" & vbCrLf _
               & "           , Vizibil)" & vbCrLf _
               & "     VALUES" & vbCrLf _
               & "           (" & codFisier & vbCrLf _
               & "           , " & NivelStructuraMinim & vbCrLf _
               & "           , " & NivelStructuraMaxim & vbCrLf _
               & "           , " & TipColectie & vbCrLf _
               & "           , CAST(" & CLng(Vizibil) & " AS BIT))"


      Return executeNonQuery(sqlStr)

   End Function
   ''' <summary>
   ''' Adds the visibility row and then the structure links for the same file and level range. It
   ''' returns the sum of both counts; for example, 1 visibility row plus 12 new links gives 13.
   ''' </summary>
   Private Function AdaugareVizibilitateFisierCuAtasareFisiereLaStructura _
                           (ByVal codFisier As Long, ByVal NivelStructuraMinim As Long, ByVal NivelStructuraMaxim As Long, _
                            ByVal TipColectie As enum_tipuriColectii, _
                            ByVal Vizibil As Boolean)


      Dim NrLinii As Long = getLongValue(AdaugareVizibilitateFisierFaraAtasareFisiereLaStructura _
                                                (codFisier, NivelStructuraMinim, NivelStructuraMaxim, TipColectie, Vizibil))

      Dim NrLinii2 As Long = getLongValue(AdaugaFisiereLaStructuri _
                                                (codFisier, NivelStructuraMinim, NivelStructuraMaxim, TipColectie))


      Return NrLinii + NrLinii2


   End Function


   ''' <summary>
   ''' Links the file to each Structura row whose TipColectie matches and whose Nivel lies between
   ''' the minimum and maximum, both inclusive. The LEFT JOIN on the file's existing links skips
   ''' structures already linked, so running it a second time inserts nothing. For example, a
   ''' minimum of 2 and a maximum of 3 covers levels 2 and 3 only.
   ''' </summary>
   Private Function AdaugaFisiereLaStructuri _
                               (ByVal codFisier As Long, ByVal NivelStructuraMinim As Long, ByVal NivelStructuraMaxim As Long, _
                                ByVal TipColectie As enum_tipuriColectii)


      Dim SqlStr = "" _
            & "	INSERT INTO Link_Structura_Fisier" & vbCrLf _
            & "           ( codFisier" & vbCrLf _
            & "           , codStructura)" & vbCrLf _
            & "   SELECT " & codFisier & " As codFisier, Structura.codStructura" & vbCrLf _
            & "   FROM Structura LEFT JOIN " & vbCrLf _
            & "       (" & vbCrLf _
            & "           SELECT * " & vbCrLf _
            & "           FROM Link_Structura_Fisier " & vbCrLf _
            & "           WHERE codFisier=" & codFisier & vbCrLf _
            & "       ) AS LSF ON Structura.codStructura = LSF.codStructura" & vbCrLf _
            & "   WHERE LSF.codFisier IS NULL AND Structura.TipColectie = " & TipColectie _
            & " AND Structura.Nivel >= " & NivelStructuraMinim _
            & " AND Structura.Nivel <= " & NivelStructuraMaxim

      Return executeNonQuery(SqlStr)


   End Function

   ''' <summary>
   ''' Inserts a report file row without DescriereAlternativa. Extensie is fixed to '.rpt',
   ''' TipFisier to 0 and CuloareFont to NULL. Single quotes in the texts are doubled, so l'x
   ''' becomes 'l''x' in the SQL.
   ''' </summary>
   Private Function AdaugareFisierNou_panaLa217_0019 _
                              (ByVal codFisier As Long, ByVal Denumire As String, _
                               ByVal Descriere As String, _
                               ByVal Pozitie As Long)

      Dim SqlStr = "    INSERT INTO Fisier " & vbCrLf _
                  & "			(codFisier, CuloareFont, Denumire, Descriere, Extensie, Pozitie, TipFisier)" & vbCrLf _
                  & "    VALUES" & vbCrLf _
                  & "           (" & codFisier & ", NULL, " & "'" & Replace(Denumire, "'", "''") & "', " & "'" & Replace(Descriere, "'", "''") & "', '.rpt', " & Pozitie & ", 0)"

      Return executeNonQuery(SqlStr)

   End Function

   ''' <summary>
   ''' Same insert as the variant above, plus DescriereAlternativa, whose quotes are doubled in the
   ''' same way.
   ''' </summary>
   Private Function AdaugareFisierNou _
                               (ByVal codFisier As Long, ByVal Denumire As String, _
                                ByVal Descriere As String, ByVal DescriereAlternativa As String, _
                                ByVal Pozitie As Long)

      Dim SqlStr = "    INSERT INTO Fisier " & vbCrLf _
                  & "			(codFisier, CuloareFont, Denumire, Descriere, DescriereAlternativa, Extensie, Pozitie, TipFisier)" & vbCrLf _
                  & "    VALUES" & vbCrLf _
                  & "           (" & codFisier & ", NULL, " & "'" & Replace(Denumire, "'", "''") & "', " & "'" & Replace(Descriere, "'", "''") & "', '" & Replace(DescriereAlternativa, "'", "''") & "', '.rpt', " & Pozitie & ", 0)"

      Return executeNonQuery(SqlStr)

   End Function


   ''' <summary>
   ''' Removes the file's template rows before the file row, so no SablonOptiuniRaportare row is
   ''' left with that codFisier. It returns the sum of both delete counts.
   ''' </summary>
   Private Function StergereFisier(ByVal codFisier As Long)


      Dim NrLinii As Long = 0
      NrLinii += getLongValue(executeNonQuery("DELETE FROM SablonOptiuniRaportare" _
                                              & " WHERE codFisier=" & codFisier))

      NrLinii += getLongValue(executeNonQuery("DELETE FROM Fisier" _
                                              & " WHERE codFisier=" & codFisier))


      Return NrLinii

   End Function


   ''' <summary>
   ''' Only builds the ALTER TABLE text; the caller must run it. It adds three nullable varchar(255)
   ''' columns to the table passed in, whose name is inserted as given.
   ''' </summary>
   Private Function getSqlsColoaneGrupeMateriale____237_0002(ByVal tabel As String) As String

      Dim sqlColoaneGrupeMateriale As String = "ALTER TABLE " & tabel & " ADD " & vbCrLf _
                                + "   	SimbolGrupaMateriale VARCHAR(255) NULL," & vbCrLf _
                                + "   	DenumireTransportArticulat VARCHAR(255) NULL," & vbCrLf _
                                + "   	DenumireGrupaArticulat VARCHAR(255) NULL"


      Return sqlColoaneGrupeMateriale

   End Function

   ''' <summary>
   ''' Changes the codStructura value of the single Structura row that holds codVechi to codNou.
   ''' </summary>
   Private Sub updateCodStructura(ByVal codNou As Long, ByVal codVechi As Long)


      Dim mstrSql = "UPDATE    Structura" & vbCrLf & _
              "SET              codStructura = " & codNou _
              & vbCrLf _
              & "WHERE     (codStructura = " & codVechi & ")"

      executeNonQuery(mstrSql)

   End Sub

   ''' <summary>
   ''' Sets the display position of one Fisier row, chosen by codFisier.
   ''' </summary>
   Private Sub SetPozitieFisier(ByVal codFisier As Long, ByVal PozitieNoua As Integer)


      Dim mstrSql = "UPDATE    Fisier" & vbCrLf & _
               "SET              Pozitie = " & PozitieNoua _
               & vbCrLf _
               & "WHERE     (codFisier = " & codFisier & ")"

      executeNonQuery(mstrSql)

   End Sub

   ''' <summary>
   ''' The enum value is concatenated as its number. The affected-row count goes into the class
   ''' field _NrLiniiAfectate instead of being returned.
   ''' </summary>
   Private Sub AdaugaGrupDrepturiAcces(ByVal codGrupDrepturiAcces As DevizD.Utilizatori.enum_GrupDrepturiAcces, _
                                       ByVal Denumire As String)

      Dim strSql As String

      strSql = "INSERT INTO GrupDrepturiAcces" & vbCrLf & _
               "                      (codGrup, Denumire)" & vbCrLf & _
               "VALUES     (" & codGrupDrepturiAcces & ",'" & OptimizareStrForSql(Denumire, True) & "')"
      _NrLiniiAfectate = executeNonQuery(strSql)
   End Sub

End Class
