/*
 * Upgrades the schema and data of an OLE DB database, one step per version. DoUpdate opens the
 * shared static connection and enters a switch at the label that matches the starting version.
 * Through goto case it then runs every later step in order, and it finishes with SetVersion
 * writing currentVer. Each step sends SQL through ExecuteCommand, which turns any exception into a
 * false result. Results are joined with &&, so the first false skips every remaining command in
 * that step and every later step. From Update372 onward the steps ignore those results and always
 * return true.
 */
using System;
using System.Collections;
using System.Data;
using System.Data.OleDb;

namespace GarneTo.UpdateVariantaPM
{
    public class UpdateVarianta
    {
        /// <summary>
        /// Shared by every helper. It is assigned in DoUpdate and replaced in Update3613, so the
        /// helpers always use whichever connection was opened last.
        /// </summary>
        private static OleDbConnection conn;

        /// <summary>
        /// Runs a non-query on the shared connection and reports success as a bool. Any exception,
        /// such as adding a column that already exists, is swallowed and becomes false.
        /// </summary>
        private static bool ExecuteCommand(String commStr)
        {
            OleDbCommand comm = new OleDbCommand(commStr,conn);
            try
            {
                comm.ExecuteNonQuery();
            }
                
            catch(Exception Ex)
            {
                return false;
            }
            return true;

        }

        /// <summary>
        /// OLE DB binds parameters by position, so the "?" name is irrelevant. The one value fills
        /// the single placeholder in commStr, and a null value is sent as an empty string.
        /// </summary>
        private static bool ExecuteCommand(String commStr, String value)
        {
            OleDbCommand comm = new OleDbCommand(commStr, conn);
            comm.Parameters.AddWithValue("?", value ?? String.Empty);
            try
            {
                comm.ExecuteNonQuery();
            }
            catch (Exception Ex)
            {
                return false;
            }
            return true;
        }

        /// <summary>
        /// Collects the "tip" column of every row into a list, in the order the reader returns the
        /// rows. On an error it prints the message and returns whatever rows were read so far.
        /// </summary>
        private static ArrayList ExecuteQuery(String commStr)
        {
            OleDbCommand comm = new OleDbCommand(commStr, conn);
            OleDbDataReader dataReader = null;
            ArrayList values = new ArrayList();
            try
            {
                // CommandBehavior.CloseConnection means closing this reader also closes the shared
                // connection, so callers must reopen it before running more commands.
                dataReader = comm.ExecuteReader(CommandBehavior.CloseConnection);
                while (dataReader.Read())
                {
                    values.Add(dataReader["tip"]);
                }
            }
            catch (Exception e)
            {
                System.Console.WriteLine(e.Message);
            }
            finally
            {
                try
                {
                    if (dataReader != null)
                        dataReader.Close();
                }
                catch (OleDbException ex)
                {
                    
                }
            }
            return values; 
        }

        /// <summary>
        /// Writes the version to the Versiune table. If that update reports failure, the version is
        /// written to Proiect instead; the catch does the same for exceptions thrown here.
        /// </summary>
        private static bool SetVersion(String ver)
        {
            bool res = true;
            String comm;
            try
            {
                // The || sends the version to Proiect only when the Versiune update returns false.
                comm = "UPDATE Versiune SET Versiune=?";
                res = res && (ExecuteCommand(comm, ver) || ExecuteCommand("UPDATE Proiect SET Versiune=?", ver));
            }
            catch
            {
                comm = "UPDATE Proiect SET Versiune=?";
                res = res && ExecuteCommand(comm, ver);
            }


            return res;
        }

        private static bool Update35(string connStr)
        {
            bool res = true;
            String comm;



            // Self-join within one idSalvare. A row whose codObiect equals another row's codWindoc
            // has its codObiect replaced by that row's idActivitate. For example, row A has
            // idActivitate 7, codWindoc 100 and codObiect 0, and row B has codObiect 100, so
            // B.codObiect becomes 7. Only rows with codObiect > 0 that match a row with codObiect
            // = 0 are changed.
            comm = "UPDATE Activitate INNER JOIN Activitate AS Activitate_1 ON (Activitate.codWindoc = Activitate_1.codObiect) AND (Activitate.idSalvare = Activitate_1.idSalvare) SET Activitate_1.codObiect = Activitate.idActivitate WHERE ((Activitate_1.codObiect>0) AND (Activitate.codObiect=0))";
            res = res && ExecuteCommand(comm);

            comm = "ALTER TABLE Activitate ALTER COLUMN simbolActivitate Varchar(255)";
            res = res && ExecuteCommand(comm);


            // The column is added and then set for every existing row on the next statement, so no
            // project keeps a null codInvestitie.
            comm = "ALTER TABLE Proiect ADD COLUMN codInvestitie Varchar(50)";
            res = res && ExecuteCommand(comm);

            comm = "UPDATE Proiect SET codInvestitie = 0";
            res = res && ExecuteCommand(comm);



            // Adds indexInParent plus five numeric, five text and five date columns. Each of the
            // fifteen extra columns gets a matching Campuri row below.
            comm = "ALTER TABLE Activitate ADD COLUMN indexInParent Integer,numeric1 Number,numeric2 Number,numeric3 Number,numeric4 Number,numeric5 Number,text1 Varchar(255),text2 Varchar(255),text3 Varchar(255),text4 Varchar(255),text5 Varchar(255),data1 DateTime,data2 DateTime,data3 DateTime,data4 DateTime,data5 DateTime";
            res = res && ExecuteCommand(comm);

            // indexInParent takes the text after the first '.' in simbolActivitate, or the whole
            // symbol when there is no dot. For example, "3.12" gives InStr 2 and Mid from position
            // 3, which is "12", so the result is 12. A plain "5" gives 5. If the statement fails,
            // res turns false and the rest of Update35 is skipped.
            comm = "UPDATE Activitate SET indexInParent = IIf(InStr([simbolActivitate],'.')>0, CInt(Mid([simbolActivitate],InStr([simbolActivitate],'.')+1)),CInt([simbolActivitate]))";
            res = res && ExecuteCommand(comm);


            // Campuri gets ids 1 to 15 in the same order as the columns added above, and every row
            // starts with utilizat False.
            comm = "CREATE TABLE Campuri (idCamp Integer PRIMARY KEY ,denumire Varchar(255), header Varchar(255), utilizat YesNo) ";
            res = res && ExecuteCommand(comm);


            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (1, 'numeric1', 'numeric1', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (2, 'numeric2', 'numeric2', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (3, 'numeric3', 'numeric3', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (4, 'numeric4', 'numeric4', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (5, 'numeric5', 'numeric5', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (6, 'text1', 'text1', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (7, 'text2', 'text2', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (8, 'text3', 'text3', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (9, 'text4', 'text4', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (10, 'text5', 'text5', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (11, 'data1', 'data1', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (12, 'data2', 'data2', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (13, 'data3', 'data3', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (14, 'data4', 'data4', False)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO Campuri (idCamp, denumire, header, utilizat) VALUES (15, 'data5', 'data5', False)";
            res = res && ExecuteCommand(comm);

            // WBS gets the levels 1 to 19, each with the integer tip 1. Update3613 later reads
            // these integers and converts the column to text.
            comm = "CREATE TABLE WBS (nivel Integer PRIMARY KEY, tip Integer)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (1, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (2, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (3, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (4, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (5, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (6, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (7, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (8, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (9, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (10, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (11, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (12, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (13, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (14, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (15, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (16, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (17, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (18, 1)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO WBS (nivel, tip) VALUES (19, 1)";
            res = res && ExecuteCommand(comm);

            return res;
        }

        private static bool Update360(string connStr)
        {
            bool res = true;
            String comm;

            // Hours are derived at 8 per unit of Durata, so a Durata of 2 gives a durataOre of 16.
            // The two percentage columns and constrangere are reset to 0 on every row.
            comm = "UPDATE Activitate SET durataOre=Durata*8, procentRenuntat=0, procentAdaugat=0, constrangere=0";
            res = res && ExecuteCommand(comm);

            return res;
        }

        private static bool Update3613(string connStr)
        {
            bool res = true;
            String comm;

            comm = "ALTER TABLE Proiect ADD culoareZiLucratoare Number";
            res = res && ExecuteCommand(comm);

            comm = "ALTER TABLE Proiect ADD culoareZiNelucratoare Number";
            res = res && ExecuteCommand(comm);

            comm = "ALTER TABLE Proiect ADD culoareZiCustom Number";
            res = res && ExecuteCommand(comm);

            comm = "ALTER TABLE Proiect ADD tinContDIDS Text";
            res = res && ExecuteCommand(comm);

            comm = "ALTER TABLE Proiect ADD rezolutieGantt Text";
            res = res && ExecuteCommand(comm);

            comm = "ALTER TABLE Proiect ADD dataCalendar Date";
            res = res && ExecuteCommand(comm);

            comm = "UPDATE Proiect SET dataCalendar = Now()";
            res = res && ExecuteCommand(comm);

            comm = "UPDATE Proiect SET zileLucratoare = '12345'";
            res = res && ExecuteCommand(comm);

            comm = "ALTER TABLE Proiect ADD numarOreStandard Number";
            res = res && ExecuteCommand(comm);

            comm = "UPDATE Proiect SET numarOreStandard = 8";
            res = res && ExecuteCommand(comm);

            comm = "ALTER Table Activitate ADD TipCalcul Number";
            res = res && ExecuteCommand(comm);

            comm = "UPDATE Activitate SET TipCalcul = 0";
            res = res && ExecuteCommand(comm);

            comm = "ALTER Table Activitate ADD nrMuncitori Number";
            res = res && ExecuteCommand(comm);

            comm = "UPDATE Activitate SET nrMuncitori = 0";
            res = res && ExecuteCommand(comm);

            comm = "ALTER Table Activitate ADD nrOreMan Number";
            res = res && ExecuteCommand(comm);

            comm = "UPDATE Activitate SET nrOreMan = 0";
            res = res && ExecuteCommand(comm);

            comm = "ALTER Table Activitate ADD indice Number";
            res = res && ExecuteCommand(comm);

            comm = "UPDATE Activitate SET indice = 0";
            res = res && ExecuteCommand(comm);

            comm = "CREATE TABLE SimbolWBS (Nume Text)";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO SimbolWBS (Nume) VALUES ('LITERE MARI')";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO SimbolWBS (Nume) VALUES ('litere mici')";
            res = res && ExecuteCommand(comm);

            comm = "INSERT INTO SimbolWBS (Nume) VALUES ('Numeric')";
            res = res && ExecuteCommand(comm);


            // The integer tip values must be read before the column is dropped. The loop below
            // treats the i-th returned row as nivel i + 1, so it depends on the rows coming back
            // in nivel order with no gaps.
            ArrayList al =ExecuteQuery("SELECT tip FROM WBS");

             // The reader opened with CloseConnection has already closed conn. A new connection is
             // opened here so the commands that follow have an open connection.
             conn.Close();
             conn = new OleDbConnection(connStr);
             conn.Open();

 
            // After the drop and re-add as Text, every tip is null until the loop below fills it.
            comm = "ALTER TABLE WBS DROP tip";
            res = res && ExecuteCommand(comm);

            comm = "ALTER TABLE WBS ADD tip Text";
            res = res && ExecuteCommand(comm);

            for (int i = 0; (i < al.Count); i++)
            {
                // Maps 1, 2 and 3 to the SimbolWBS names inserted above. Any other value is
                // skipped.
                if (!al[i].ToString().Equals("1") && !al[i].ToString().Equals("2") && !al[i].ToString().Equals("3"))
                    continue;
                // For example, if the first row read had tip 1, this builds UPDATE WBS SET tip
                // ='litere mici' WHERE nivel = 1. The level number is concatenated into the SQL
                // text.
                if (al[i].ToString().Equals("1"))
                {
                    comm = "UPDATE WBS SET tip ='litere mici' WHERE nivel = " + (i + 1);

                }
                else
                    if (al[i].ToString().Equals("2"))
                    {
                        comm = "UPDATE WBS SET tip = 'LITERE MARI' WHERE nivel = " + (i + 1);
                    }
                    else
                        if (al[i].ToString().Equals("3"))
                        {
                            comm = "UPDATE WBS SET tip = 'Numeric' WHERE nivel = " + (i + 1);                            
                        }

                // A failed update sets res to false, which skips the remaining level updates and
                // the version update below.
                res = res && ExecuteCommand(comm);

                
            }

            // Writes a fixed version string into Proiect. When the whole chain succeeds,
            // SetVersion in DoUpdate later writes currentVer over it.
            comm = "UPDATE Proiect SET versiune = '3.6.13'";
            res = res && ExecuteCommand(comm);

            return res;
        }
        private static bool Update3615(string connStr)
        {
            bool res = true;
            String comm;

            // Widens zileLucratoare to text(60). DoUpdate calls this method for both 3.6.14 and
            // 3.6.15, so starting at 3.6.14 or earlier runs it twice.
            comm = "alter table Proiect alter zileLucratoare text(60)";
            res = res && ExecuteCommand(comm);

            return res;
        }

        private static bool Update372(string connStr)
        {
            String comm;

            comm =
                "CREATE TABLE Comasate (CodWindoc Number, parinte Number, raport Double)";
            // The result is ignored and the method always returns true. If this table already
            // exists, the upgrade chain still goes on.
            ExecuteCommand(comm);
            return true;

        }

        private static bool Update503(string connStr)
        {
            String comm;

            // Changes the identifier-like columns in Activitate, Comasate, Proiect and Resursa to
            // Double. Each ALTER is tried on its own because its result is ignored.
            comm =
                "ALTER TABLE Activitate ALTER codWindoc Double";
            ExecuteCommand(comm);

            comm =
                "ALTER TABLE Activitate ALTER codObiect Double";
            ExecuteCommand(comm);

            comm =
                "ALTER TABLE Comasate ALTER CodWindoc Double";
            ExecuteCommand(comm);

            comm =
                "ALTER TABLE Comasate ALTER parinte Double";
            ExecuteCommand(comm);


            comm =
                "ALTER TABLE Proiect ALTER codInvestitie Double";
            ExecuteCommand(comm);

            comm =
                "ALTER TABLE Resursa ALTER codWindoc Double";
            ExecuteCommand(comm);
            return true;

        }

        private static bool Update195(string connStr)
        {
            String comm;

            // The column is added first, and then the nulls are replaced with 0. The same pattern
            // follows for um, using an empty string.
            comm =
                "ALTER TABLE Activitate ADD cantitate Decimal";
            ExecuteCommand(comm);

            comm =
                "UPDATE Activitate SET cantitate = 0 WHERE cantitate is null";
            ExecuteCommand(comm);

            comm =
                "ALTER TABLE Activitate ADD um Text";
            ExecuteCommand(comm);

            comm =
                "UPDATE Activitate SET um = '' WHERE um is null";
            ExecuteCommand(comm);


            return true;

        }

        private static bool Update205(string connStr)
        {
            String comm;

            comm =
                "ALTER TABLE Activitate ALTER COLUMN cantitate Double";
            ExecuteCommand(comm);

            return true;
        }

        private static bool Update255(string connStr)
        {
            String comm;

            // Existing rows take the declared default of False for the new DataFixa column.
            comm =
                "ALTER TABLE Activitate ADD DataFixa YesNo default False";
            ExecuteCommand(comm);

            return true;
        }

        private static bool Update258(string connStr)
        {
            String comm;

            comm =
                "CREATE TABLE Versiune(Versiune Text(50))";
            ExecuteCommand(comm);

            // GROUP BY inserts one row for each distinct Proiect.Versiune value. SetVersion later
            // updates every row of this table.
            comm = "INSERT INTO Versiune(Versiune) SELECT Versiune FROM Proiect GROUP BY Versiune";
            ExecuteCommand(comm);

            return true;
        }
        private static bool Update259(string connStr)
        {
            String comm;

            // Alocare has the composite key (idSalvare, ziua), so each save can have at most one
            // row per day.
            comm = @"CREATE TABLE Alocare
(
idSalvare SHORT NOT NULL,
ziua INTEGER NOT NULL,
muncitori NUMBER,
Primary Key (idSalvare, ziua)
)";
            ExecuteCommand(comm);

            return true;
        }
        private static bool Update268(string connStr)
        {
            String comm;

            // The order matters. The column is widened to Double before it takes the product, and
            // the product is stored before indice and nrechipe are reset. For example, indice 2
            // and nrechipe 3 give an nrMuncitori of 6, and then both are set to 1. Running the
            // reset first would make every product 1.
            comm =
                "ALTER TABLE Activitate ALTER COLUMN nrMuncitori Double";
            ExecuteCommand(comm);

            comm =
                @"UPDATE Activitate 
SET Activitate.nrMuncitori = [activitate].[indice]*[activitate].[nrechipe];";
            ExecuteCommand(comm);

            comm =
                @"UPDATE Activitate 
SET Activitate.nrechipe = 1, Activitate.indice = 1;";
            ExecuteCommand(comm);

            return true;
        }
        
        
        /// <summary>
        /// var selects where the upgrade chain starts. For example, "3.6.11" runs Update3613,
        /// Update3615 twice, and then Update372 through Update268. A var that matches no label runs
        /// no step, but SetVersion still runs. The method returns true only if every step that
        /// reports a result and SetVersion succeed.
        /// </summary>
        public static bool DoUpdate(String var, String connStr, String currentVer)
        {
            bool ok = true;
            try
            {
                conn = new OleDbConnection(connStr);
                conn.Open();

                switch (var)
                {
                    case "1.0":
                    case "3.5":
                    case "3.5.0":
                    case "3.5.1":
                        {
                            // ok is always true at this point, because this is the first step in
                            // the chain.
                            if (ok == true)
                                ok = Update35(connStr);
                        }
                        goto case "3.6.0";

                    case "3.6.0":
                        {
                            ok = ok && Update360(connStr);

                        }
                        goto case "3.6.11";

                    case "3.6.11":
                    case "3.6.13":
                        {
                            ok = ok && Update3613(connStr);
                        }
                        goto case "3.6.14";

                    case "3.6.14":
                        {
                            ok = ok && Update3615(connStr);
                        }
                        goto case "3.6.15";

                    case "3.6.15":
                        {
                            ok = ok && Update3615(connStr);
                        }
                        goto case "3.7.2";

                    case "3.7.2":
                        {
                            ok = ok && Update372(connStr);
                        }
                        goto case "5.0.3";

                    case "5.0.3":
                        {
                            ok = ok && Update503(connStr);
                        }
                        goto case "195";

                    case "195":
                        {
                            ok = ok && Update195(connStr);
                        }
                        goto case "205";

                    case "205":
                        {
                            ok = ok && Update205(connStr);
                        }
                        goto case "255";

                    case "255":
                        {
                            ok = ok && Update255(connStr);
                        }
                        goto case "258";

                    case "258":
                        {
                            ok = ok && Update258(connStr);
                        }
                        goto case "259";

                    case "259":
                        {
                            ok = ok && Update259(connStr);
                        }
                        goto case "268";

                    case "268":
                        {
                            ok = ok && Update268(connStr);
                        }
                        break;
                }

                // This runs only when no earlier step returned false. Otherwise the stored version
                // is left as it was.
                ok = ok && SetVersion(currentVer);
            }
            catch (Exception Ex)
            {
                // The helpers catch their own errors, so exceptions reaching this point come from
                // DoUpdate's own statements, such as creating or opening the connection.
                ok = false;

            }
            finally
            {
                // Closes whatever connection conn holds now, including one that Update3613
                // reopened.
                conn.Close();
            }
            
            return ok;
        }
    }
}
