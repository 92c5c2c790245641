using System;
using System.Threading;
using GarneTo.Utilitare;
using ServerSqlStandIn;
using Xunit;

namespace ComparativInvestitii.Tests
{
    /// <summary>
    /// A database on the SQL Server stand-in (stubs/SqlServer, started here on a free port, or the
    /// one listening on SQLSERVER_STANDIN_PORT) holding the tables the comparison reads, with the
    /// columns it uses (the comparison tables as the upgrade steps leave them), and two small
    /// investments under one folder beside a comparison node. The program reaches it through its
    /// own settings, which utilDB reads from the registry; the values that stood there before are
    /// put back at the end.
    /// </summary>
    public class BazaDateFixture : BazaDateStandIn
    {
        public BazaDateFixture() : base("CI")
        {
            // Rows need their tables and the redirect needs the finished data, so these calls must
            // keep this order.
            try
            {
                CreeazaTabele();
                AdaugaDate();
                IndreaptaProgramulSpreBaza();
            }
            catch
            {
                // A constructor that throws hands no object back to the caller, so nothing else
                // could dispose what the base class had already set up.
                Dispose();
                throw;
            }
        }

        void CreeazaTabele()
        {
            Executa("CREATE TABLE Versiune (Versiune varchar(255) NULL)");
            Executa("INSERT INTO Versiune (Versiune) VALUES ('485')");
            // Structura is the one tree all nodes live in, each row naming its parent in
            // codParinte. Its cost columns stay NULL except where AdaugaDate fills them.
            Executa("CREATE TABLE Structura (codStructura bigint NOT NULL PRIMARY KEY, codParinte bigint NULL, Nivel bigint NULL, Pozitie bigint NULL, Denumire varchar(max) NULL, CheltDirMaterial float NULL, CheltDirManopera float NULL, CheltDirUtilaj float NULL, CheltDirTransport float NULL, GreutateMateriale float NULL, OreManopera float NULL, ValoareMaterialBeneficiar float NULL, GreutateMaterialBeneficiar float NULL, Valoare float NULL)");
            Executa("CREATE TABLE Deviz (codDeviz bigint NOT NULL PRIMARY KEY, codStructura bigint NULL)");
            Executa("CREATE TABLE GrupResursa (codDeviz bigint NULL, PozitieInDeviz bigint NULL, codGrupResursa bigint NULL, Simbol nvarchar(max) NULL, DenumireAlternativa nvarchar(max) NULL, UM varchar(255) NULL, PretUnitarMateriale float NULL, ProcentMaterialMarunt float NULL, PretUnitarManopera float NULL, PretUnitarUtilaj float NULL, PretUnitarTransport float NULL)");
            Executa("CREATE TABLE Link_Deviz_GrupResursa (codDeviz bigint NULL, PozitieInDeviz bigint NULL, codGrupResursa bigint NULL, Poz_SF varchar(255) NULL, Cantitate float NULL)");
            Executa("CREATE TABLE ComparativInvestitii (codComparativ BIGINT NOT NULL PRIMARY KEY, codStructura BIGINT NOT NULL, Denumire VARCHAR(MAX), Descriere VARCHAR(MAX), Extensie VARCHAR(MAX))");
            // There is one row per investment placed in a comparison, keyed by the comparison and
            // investment pair.
            Executa("CREATE TABLE ComparativInvestitiiStructura (codComparativ BIGINT NOT NULL, codInvestitie BIGINT NOT NULL, BackColor BIGINT NOT NULL, ForeColor BIGINT NOT NULL, Selectat BIT NOT NULL, NrCRT BIGINT NOT NULL, PRIMARY KEY (codComparativ, codInvestitie))");
            Executa("CREATE TABLE ComparativInvestitiiRaport (codComparativ BIGINT NOT NULL, codInvestitie BIGINT NOT NULL, Pozitie BIGINT NOT NULL, LegatDe VARCHAR(MAX), Observatie VARCHAR(MAX), PRIMARY KEY (codComparativ, codInvestitie, Pozitie))");
            Executa("CREATE TABLE ComparativInvestitiiEchivalenteDevize (codComparativ bigint NOT NULL, PozitieAfisare bigint NOT NULL, codStructura bigint NOT NULL, codInvestitie bigint NOT NULL, Flag bigint NULL, PRIMARY KEY (codComparativ, PozitieAfisare, codInvestitie))");
            // codInvestitie defaults to 0, so an insert that leaves it out still meets NOT NULL.
            Executa("CREATE TABLE ComparativInvestitiiEchivalenteArticoleDeviz (codComparativ bigint NOT NULL, PozitieAfisare bigint NOT NULL, codDeviz bigint NOT NULL, PozitieInDeviz bigint NULL, codGrupResursa bigint NULL, Flag BIGINT NULL, codInvestitie BIGINT NOT NULL DEFAULT 0, PRIMARY KEY (codComparativ, PozitieAfisare, codDeviz))");
            Executa("CREATE TABLE ConfiguratiiColoane (codConfiguratieColoane BIGINT NOT NULL PRIMARY KEY, Tip BIGINT NOT NULL, Denumire VARCHAR(MAX) NOT NULL)");
            Executa("CREATE TABLE ValoriConfiguratiiColoane (DenumireMeniu VARCHAR(100) NOT NULL, codConfiguratieColoane BIGINT NOT NULL, Vizibil BIT NOT NULL, Width BIGINT NOT NULL, Tag VARCHAR(MAX), Tip BIGINT, PRIMARY KEY (DenumireMeniu, codConfiguratieColoane))");
            Executa("CREATE TABLE Link_ComparativInvestitii_ConfiguratiiColoane (codComparativ BIGINT NOT NULL, Tip BIGINT NOT NULL, codConfiguratieColoane BIGINT NOT NULL, PRIMARY KEY (codComparativ, Tip))");
        }

        /// <summary>
        /// Folder 1 holds the comparison node 2 (comparison 1) and the investments 10 and 20;
        /// each investment has one object (11 and 21, at the level the tree gives objects) with
        /// one estimate (structures 12 and 22, estimates 100 and 200) of two articles.
        /// </summary>
        void AdaugaDate()
        {
            // Parent 0 makes the folder a top node, and every other seeded node hangs below it.
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire) VALUES (1, 0, 1, 1, 'Colectie')");
            // This comparison node sits at position 3, after the investments at positions 1 and 2.
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire) VALUES (2, 1, 1607, 3, 'Comparativ Investitii')");
            Executa("INSERT INTO ComparativInvestitii (codComparativ, codStructura, Denumire, Descriere, Extensie) VALUES (1, 2, 'Comparativ Investitii', 'Comparativ Investitii', '.c')");
            // Each investment carries the same Valoare at its own, object and estimate rows: 1100
            // for A and 1500 for B.
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Valoare) VALUES (10, 1, 100, 1, 'Scoala A', 1100)");
            // The object level is taken from enum_NivelStructuri rather than written out, so it
            // matches the level the program's tree code reads.
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Valoare) VALUES (11, 10, " + (long)enum_NivelStructuri.Obiect + ", 1, 'Corp A', 1100)");
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, CheltDirMaterial, Valoare) VALUES (12, 11, 1001, 1, 'Deviz A', 800, 1100)");
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Valoare) VALUES (20, 1, 100, 2, 'Scoala B', 1500)");
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Valoare) VALUES (21, 20, " + (long)enum_NivelStructuri.Obiect + ", 1, 'Corp B', 1500)");
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, CheltDirMaterial, Valoare) VALUES (22, 21, 1001, 1, 'Deviz B', 900, 1500)");
            // Deviz ties each estimate code to its Structura node: 100 to 12 and 200 to 22.
            Executa("INSERT INTO Deviz (codDeviz, codStructura) VALUES (100, 12)");
            Executa("INSERT INTO Deviz (codDeviz, codStructura) VALUES (200, 22)");
            // Arguments run estimate, position, resource code, Poz_SF, symbol, name, quantity,
            // material price, small-material percent, labour price. For example, the first article
            // is 10 mc at material 50 and labour 20.
            Articol(100, 1, 1001, "1", "CA01A", "Beton A", 10, 50, 0, 20);
            Articol(100, 2, 1002, "2", "TS01A", "Sapatura A", 100, 0, 0, 3);
            Articol(200, 1, 2001, "1", "CA01B", "Beton B", 12, 55, 10, 20);
            Articol(200, 2, 2002, "2", "TS01B", "Sapatura B", 90, 0, 0, 4);
        }

        /// <summary>
        /// Each article becomes two rows joined on estimate, position and resource code.
        /// GrupResursa holds the unit prices, with equipment and transport fixed at 0 and unit mc.
        /// Link_Deviz_GrupResursa holds the quantity and Poz_SF.
        /// </summary>
        void Articol(long codDeviz, long pozitie, long codGrupResursa, string pozSF, string simbol, string denumire, double cantitate, double material, double procentMarunt, double manopera)
        {
            Executa("INSERT INTO GrupResursa (codDeviz, PozitieInDeviz, codGrupResursa, Simbol, DenumireAlternativa, UM, PretUnitarMateriale, ProcentMaterialMarunt, PretUnitarManopera, PretUnitarUtilaj, PretUnitarTransport) VALUES ("
                + codDeviz + ", " + pozitie + ", " + codGrupResursa + ", '" + simbol + "', '" + denumire + "', 'mc', " + material + ", " + procentMarunt + ", " + manopera + ", 0, 0)");
            Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, PozitieInDeviz, codGrupResursa, Poz_SF, Cantitate) VALUES ("
                + codDeviz + ", " + pozitie + ", " + codGrupResursa + ", '" + pozSF + "', " + cantitate + ")");
        }

        /// <summary>
        /// The counter is static, so it is shared by every fixture instance in the process.
        /// Starting at 100 keeps new codes clear of the seeded comparison 1.
        /// </summary>
        static long _ultimulComparativ = 100;

        /// <summary>
        /// A new comparison node in folder 1, beside the two investments, with nothing chosen yet.
        /// </summary>
        public long ComparativNou()
        {
            // Interlocked gives each parallel caller its own code. The first call returns 101, and
            // its tree node becomes 1101, clear of the seeded codes 1 to 22.
            long codComparativ = Interlocked.Increment(ref _ultimulComparativ);
            // Position 5 places the new node after the seeded children of folder 1.
            Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire) VALUES (" + (1000 + codComparativ) + ", 1, 1607, 5, 'Comparativ " + codComparativ + "')");
            // The row points at node 1000 + code and starts with no investments, report rows or
            // column settings.
            Executa("INSERT INTO ComparativInvestitii (codComparativ, codStructura, Denumire, Descriere, Extensie) VALUES (" + codComparativ + ", " + (1000 + codComparativ) + ", 'Comparativ " + codComparativ + "', '', '.c')");
            return codComparativ;
        }
    }
}
