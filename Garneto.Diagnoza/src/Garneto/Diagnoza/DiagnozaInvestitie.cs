/*
 * Runs a diagnosis of one structure code in one validation domain through a diagnosis form, and
 * keeps the shared settings dataset that decides how it runs. The dataset is static: it is read
 * once from an XML file in the settings folder. Every later CheckDataSet call clears its Solutii
 * table, tops up default rows and resets each characteristic to unverified. The constructor
 * prepares the dataset, builds the form and subscribes to its events. Analizare then reads the
 * domain's validation mode and shows the form, runs it silently, or skips it. The form's requests
 * are passed on unchanged through this class's public events.
 */
#region Using Directives

using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.IO;

using GarneTo.FormatareControale;

#endregion

namespace Garneto.Diagnoza
{
    /// <summary>
    /// One instance serves one analysis. Callers subscribe to its events before calling Analizare
    /// so that requests from the form reach them.
    /// </summary>
    public class DiagnozaInvestitie
    {
        #region Delegates

        /// <summary>
        /// Event signatures mirror those of the form. Structure codes and position lists are
        /// forwarded as received, without checks.
        /// </summary>
        public delegate void SelectareNod(long codStructura);
        public delegate void DeschidereCentralizator(long codStructuraCentralizator);
        public delegate void DeschidereEditorDeviz(long codDeviz, long codStructuraDeviz, List<long> listaPozitii);

        public delegate void DeschidereEditorListaEchipamente(long codStructuraListaEchipamente, List<long> listaPozitii);
        public delegate void recalculareInvestitie(long codStructuraInvestitie);

        #endregion

        #region Private Members

        /// <summary>
        /// Selects the Configurare row whose validation mode Analizare applies.
        /// </summary>
        private enum_DomeniuValidare _domeniu;
        private long _codStructura;
        /// <summary>
        /// Shared by every instance and by ConfigurareDiagnoza. It is null until the first
        /// CheckDataSet call and is never replaced after that.
        /// </summary>
        public static dsDiagnozaInvestitie _dsDiagnozaInvestitie;
        internal const string denumireFisierXML = "SetariDiagnoza.xml";
        /// <summary>
        /// Resolved only while it is empty, so the folder is computed once per process.
        /// </summary>
        internal static string caleFolderSetari;
        /// <summary>
        /// Each instance builds its own form in the constructor. Analizare reuses that form rather
        /// than creating a new one.
        /// </summary>
        private frmDiagnoza _frm;

        #endregion

        #region Constructori

        /// <summary>
        /// Callers cannot skip the setup: by the time the constructor returns, the dataset is
        /// loaded and seeded and the form's events are wired.
        /// </summary>
        public DiagnozaInvestitie(enum_DomeniuValidare domeniu, long codStructura)
        {
            _domeniu = domeniu;
            _codStructura = codStructura;

            // Must come before the form is created and before Analizare. Analizare looks up the
            // domain's Configurare row, which exists only after the defaults are seeded.
            CheckDataSet();

            _frm = new frmDiagnoza(domeniu, codStructura);

            // Each subscription routes one form event to a private handler below. That handler
            // re-raises it on the matching public event.
            _frm.CalculareInvestitieSolicitat +=
                new frmDiagnoza.CalculareInvestitie(_frm_CalculareInvestitieSolicitat);

            _frm.SelectareNodSolicitata +=
                new frmDiagnoza.SelectareNod(_frm_SelectareNodSolicitata);

            _frm.DeschidereCentralizatorSolicitata +=
                new frmDiagnoza.DeschidereCentralizator(_frm_DeschidereCentralizatorSolicitata);

            _frm.DeschidereEditorDevizSolicitata +=
                new frmDiagnoza.DeschidereEditorDeviz(_frm_DeschidereEditorDevizSolicitata);

            _frm.DeschidereEditorListaEchipamenteSolicitata +=
                new frmDiagnoza.DeschidereEditorListaEchipamente(_frm_DeschidereEditorListaEchipamenteSolicitata);

        }

        #endregion
        #region Methods

        /// <summary>
        /// Returns true when the structure is ignored, when the domain's mode is Fara, or when the
        /// user lacks the editor right. Otherwise it returns the form's rezultatOK. Example: a
        /// Silentios domain whose silent run fails, called with afisareModala true, shows the form
        /// modally and returns the result read after the dialog closes.
        /// </summary>
        public bool Analizare(bool afisareModala)
        {
            //Daca trebuie ignorat acest cod structura se iese din analiza automata
            if (frmDiagnoza._coduriStructuriIgnorate.Contains(_frm.codStructuraSursa))
            {
                return true;
            }

            bool rezultat;

            // The domain's integer value is the Configurare key. For example, C4C9 (2) yields
            // Silentios by default, unless the loaded XML or the configuration dialog stored
            // another mode for that row.
            enum_TipValidare tipValidare = (enum_TipValidare)_dsDiagnozaInvestitie.Configurare.FindBycodConfigurare((int)this._domeniu).codTipValidare;

            // Without the editor right every domain behaves as Fara, so the method returns true
            // below.
            if (!clsDrepturiAplicatie.drepturiAplicatie.Editoare)
                tipValidare = enum_TipValidare.Fara;



            switch (tipValidare)
            {
                case enum_TipValidare.Vizibil:
                    // When afisareModala is false, Show returns at once. rezultatOK is then read
                    // before the user has run anything in the form.
                    afisareFereastra(afisareModala);
                    rezultat = _frm.rezultatOK;

                    break;
                case enum_TipValidare.Silentios:
                    // Calls the start button handler directly, so the diagnosis runs without the
                    // form ever being displayed.
                    _frm.btnStartDiagnoza_Click(new object(), new EventArgs());
                    rezultat = _frm.rezultatOK;
                    break;
                case enum_TipValidare.Fara:
                    return true;
                default:
                    // Reached only for a mode code outside 1 to 3, for example one read from the
                    // settings XML.
                    throw new Exception();
            }

            // A failed silent run escalates to the visible form so the user can see the problems.
            if (tipValidare == enum_TipValidare.Silentios && !rezultat)
            {
                afisareFereastra(afisareModala);

                // Only a modal dialog blocks until it closes. In the non-modal case the false
                // result of the silent run is returned while the form stays open.
                if (afisareModala)
                {
                    rezultat = _frm.rezultatOK;
                }
            }

            return rezultat;

        }

        /// <summary>
        /// Modal display blocks the caller until the dialog closes. Non-modal display returns
        /// immediately.
        /// </summary>
        private void afisareFereastra(bool afisareModala)
        {
            if (afisareModala)
            {
                _frm.ShowDialog();

            }
            else
            {
                _frm.Show();
            }
        }

        #region Configurare

        /// <summary>
        /// Prepares the dataset before the configuration dialog opens. The dialog is shown modally
        /// and disposed when it closes.
        /// </summary>
        public static void ConfigurareDiagnoza()
        {
            CheckDataSet();

            using (frmConfigurare frm = new frmConfigurare())
            {
                frm.ShowDialog();
            }
        }

        /// <summary>
        /// Runs on every construction and every configuration call. The file is read only once, but
        /// the Solutii reset and the default seeding run every time.
        /// </summary>
        private static void CheckDataSet()
        {
            // The path is joined with backslashes onto the parent folder returned by
            // clsFormatareCombo.
            if (string.IsNullOrEmpty(caleFolderSetari))
                caleFolderSetari = clsFormatareCombo.getFolderParinteBazeDeDate(true) + "GarneTo-Date\\Setari";


            // Once the dataset exists, later calls keep the in-memory copy. Changes made to the
            // XML file after the first load are not read.
            if (_dsDiagnozaInvestitie == null)
            {
                _dsDiagnozaInvestitie = new dsDiagnozaInvestitie();
                string caleXml = caleFolderSetari + "\\" + denumireFisierXML;

                // If the file is absent, the dataset starts empty and AdaugareValoriDefault fills
                // every table.
                if (File.Exists(caleXml))
                {
                    try
                    {
                        _dsDiagnozaInvestitie.ReadXml(caleXml);
                    }
                    catch (Exception ex)
                    {
                        // A read error is only shown, with its message and stack trace. Execution
                        // continues with whatever rows were read, and the seeding below fills in
                        // the rest.
                        MessageBox.Show(ex.Message + "\n" + ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop);
                    }

                }
            }

            // Clears solution rows left from an earlier analysis before the next one starts.
            _dsDiagnozaInvestitie.Solutii.Clear();

            AdaugareValoriDefault();
        }


        /// <summary>
        /// Every add first checks the key, so repeated calls create no duplicates and rows loaded
        /// from XML keep their values. The order matters: states come before characteristics, and
        /// validation types before configurations. Characteristics and configurations must exist
        /// before Detalii, because each later step looks up its parent rows.
        /// </summary>
        private static void AdaugareValoriDefault()
        {
            //Stari
            incearcaAdaugareStare(enum_Stare.Neverificat, "Neverificat");
            incearcaAdaugareStare(enum_Stare.InCurs, "In curs");
            incearcaAdaugareStare(enum_Stare.OK, "OK");
            incearcaAdaugareStare(enum_Stare.Probleme, "Probleme");
            incearcaAdaugareStare(enum_Stare.Ignorata, "Ignorata");

            //Caracteristici
            incearcaAdaugareCaracteristici(enum_Caracteristici.CantitatiDevize, true, false, "Cantitati devize", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            // Each characteristic is seeded with Remediaza true, Ignorare false, state
            // Neverificat, empty Detalii and empty default solution. These values apply only if
            // the code is missing.
            incearcaAdaugareCaracteristici(enum_Caracteristici.RecapitulatieAtasataLaDevize, true, false, "Recapitulatie atasata la devize", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            incearcaAdaugareCaracteristici(enum_Caracteristici.TvaAtasatLaDevize, true, false, "TVA atasat la devize", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            incearcaAdaugareCaracteristici(enum_Caracteristici.Centralizatoare, true, false, "Centralizatoare", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            //StergereCaracteristicaNefolosita
            incearcaStergereCaracteristici(enum_Caracteristici.BazaDePret);

            // By this point BazaDePret (4) has been removed together with its Detalii rows, even
            // when the settings file still contains it.
            incearcaAdaugareCaracteristici(enum_Caracteristici.CantitatiArticoleDeDeviz, true, false, "Cantitati articole de deviz", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            incearcaAdaugareCaracteristici(enum_Caracteristici.ValoriArticoleDeDeviz, true, false, "Valori articole de deviz", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            incearcaAdaugareCaracteristici(enum_Caracteristici.ArticoleDevizCareContinListeAnexe, true, false, "Articole deviz care contin liste anexe", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            incearcaAdaugareCaracteristici(enum_Caracteristici.ArticoleGenerice, true, false, "Articole neincadrate", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            incearcaAdaugareCaracteristici(enum_Caracteristici.ListeEchipamente, true, false, "Liste de echipamente", string.Empty,
                _dsDiagnozaInvestitie.Stare.FindBycodStare((int)enum_Stare.Neverificat), string.Empty, false);

            // Overwrites state and details on every characteristic, including rows loaded from
            // XML, so each analysis starts from Neverificat.
            foreach (System.Data.DataRow rw in _dsDiagnozaInvestitie.Caracteristici.Select())
            {
                dsDiagnozaInvestitie.CaracteristiciRow carRw = (dsDiagnozaInvestitie.CaracteristiciRow)rw;
                carRw.codStare = (int)enum_Stare.Neverificat;
                carRw.Detalii = string.Empty;
            }

            //Validare
            incearcaAdaugareTipValidare(enum_TipValidare.Vizibil, "Vizibil");
            incearcaAdaugareTipValidare(enum_TipValidare.Silentios, "Silentios");
            incearcaAdaugareTipValidare(enum_TipValidare.Fara, "Fara");

            // Defaults to Vizibil for manual calls and Silentios for the five automatic domains. A
            // row already present keeps its stored mode.
            incearcaAdaugareConfigurare(enum_DomeniuValidare.General, "Apelare manuala", _dsDiagnozaInvestitie.TipValidare.FindBycodTipValidare((int)enum_TipValidare.Vizibil));
            incearcaAdaugareConfigurare(enum_DomeniuValidare.C4C9, "Apelare automata la tiparirea C4 - C9", _dsDiagnozaInvestitie.TipValidare.FindBycodTipValidare((int)enum_TipValidare.Silentios));
            incearcaAdaugareConfigurare(enum_DomeniuValidare.Centralizatoare, "Apelare automata la tiparirea centralizatoarelor (DG,DO,F1,F2,C2,C3)", _dsDiagnozaInvestitie.TipValidare.FindBycodTipValidare((int)enum_TipValidare.Silentios));
            incearcaAdaugareConfigurare(enum_DomeniuValidare.TransferInDecontare, "Apelare automata la transfer in decontare", _dsDiagnozaInvestitie.TipValidare.FindBycodTipValidare((int)enum_TipValidare.Silentios));
            incearcaAdaugareConfigurare(enum_DomeniuValidare.DeschidereDosarRaportare, "Apelare automata la deschidere dosar de raportare", _dsDiagnozaInvestitie.TipValidare.FindBycodTipValidare((int)enum_TipValidare.Silentios));
            incearcaAdaugareConfigurare(enum_DomeniuValidare.FinalizareInvestitie, "Apelare automata la finalizare investitie", _dsDiagnozaInvestitie.TipValidare.FindBycodTipValidare((int)enum_TipValidare.Silentios));

            // Each call links one characteristic to one domain. CantitatiDevize is linked only to
            // TransferInDecontare. Centralizatoare and ListeEchipamente skip C4C9, and
            // ListeEchipamente also skips Centralizatoare. Six characteristics are linked to all
            // six domains. Links already present are kept, and extra links from XML are not
            // removed.
            incearcaAdaugareDetalii(enum_Caracteristici.CantitatiDevize, enum_DomeniuValidare.TransferInDecontare);

            incearcaAdaugareDetalii(enum_Caracteristici.RecapitulatieAtasataLaDevize, enum_DomeniuValidare.General);
            incearcaAdaugareDetalii(enum_Caracteristici.RecapitulatieAtasataLaDevize, enum_DomeniuValidare.C4C9);
            incearcaAdaugareDetalii(enum_Caracteristici.RecapitulatieAtasataLaDevize, enum_DomeniuValidare.Centralizatoare);
            incearcaAdaugareDetalii(enum_Caracteristici.RecapitulatieAtasataLaDevize, enum_DomeniuValidare.TransferInDecontare);
            incearcaAdaugareDetalii(enum_Caracteristici.RecapitulatieAtasataLaDevize, enum_DomeniuValidare.DeschidereDosarRaportare);
            incearcaAdaugareDetalii(enum_Caracteristici.RecapitulatieAtasataLaDevize, enum_DomeniuValidare.FinalizareInvestitie);

            incearcaAdaugareDetalii(enum_Caracteristici.TvaAtasatLaDevize, enum_DomeniuValidare.General);
            incearcaAdaugareDetalii(enum_Caracteristici.TvaAtasatLaDevize, enum_DomeniuValidare.C4C9);
            incearcaAdaugareDetalii(enum_Caracteristici.TvaAtasatLaDevize, enum_DomeniuValidare.Centralizatoare);
            incearcaAdaugareDetalii(enum_Caracteristici.TvaAtasatLaDevize, enum_DomeniuValidare.TransferInDecontare);
            incearcaAdaugareDetalii(enum_Caracteristici.TvaAtasatLaDevize, enum_DomeniuValidare.DeschidereDosarRaportare);
            incearcaAdaugareDetalii(enum_Caracteristici.TvaAtasatLaDevize, enum_DomeniuValidare.FinalizareInvestitie);

            incearcaAdaugareDetalii(enum_Caracteristici.Centralizatoare, enum_DomeniuValidare.General);
            incearcaAdaugareDetalii(enum_Caracteristici.Centralizatoare, enum_DomeniuValidare.Centralizatoare);
            incearcaAdaugareDetalii(enum_Caracteristici.Centralizatoare, enum_DomeniuValidare.TransferInDecontare);
            incearcaAdaugareDetalii(enum_Caracteristici.Centralizatoare, enum_DomeniuValidare.DeschidereDosarRaportare);
            incearcaAdaugareDetalii(enum_Caracteristici.Centralizatoare, enum_DomeniuValidare.FinalizareInvestitie);

            incearcaAdaugareDetalii(enum_Caracteristici.CantitatiArticoleDeDeviz, enum_DomeniuValidare.General);
            incearcaAdaugareDetalii(enum_Caracteristici.CantitatiArticoleDeDeviz, enum_DomeniuValidare.C4C9);
            incearcaAdaugareDetalii(enum_Caracteristici.CantitatiArticoleDeDeviz, enum_DomeniuValidare.Centralizatoare);
            incearcaAdaugareDetalii(enum_Caracteristici.CantitatiArticoleDeDeviz, enum_DomeniuValidare.TransferInDecontare);
            incearcaAdaugareDetalii(enum_Caracteristici.CantitatiArticoleDeDeviz, enum_DomeniuValidare.DeschidereDosarRaportare);
            incearcaAdaugareDetalii(enum_Caracteristici.CantitatiArticoleDeDeviz, enum_DomeniuValidare.FinalizareInvestitie);

            incearcaAdaugareDetalii(enum_Caracteristici.ValoriArticoleDeDeviz, enum_DomeniuValidare.General);
            incearcaAdaugareDetalii(enum_Caracteristici.ValoriArticoleDeDeviz, enum_DomeniuValidare.C4C9);
            incearcaAdaugareDetalii(enum_Caracteristici.ValoriArticoleDeDeviz, enum_DomeniuValidare.Centralizatoare);
            incearcaAdaugareDetalii(enum_Caracteristici.ValoriArticoleDeDeviz, enum_DomeniuValidare.TransferInDecontare);
            incearcaAdaugareDetalii(enum_Caracteristici.ValoriArticoleDeDeviz, enum_DomeniuValidare.DeschidereDosarRaportare);
            incearcaAdaugareDetalii(enum_Caracteristici.ValoriArticoleDeDeviz, enum_DomeniuValidare.FinalizareInvestitie);

            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleDevizCareContinListeAnexe, enum_DomeniuValidare.General);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleDevizCareContinListeAnexe, enum_DomeniuValidare.C4C9);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleDevizCareContinListeAnexe, enum_DomeniuValidare.Centralizatoare);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleDevizCareContinListeAnexe, enum_DomeniuValidare.TransferInDecontare);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleDevizCareContinListeAnexe, enum_DomeniuValidare.DeschidereDosarRaportare);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleDevizCareContinListeAnexe, enum_DomeniuValidare.FinalizareInvestitie);

            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleGenerice, enum_DomeniuValidare.General);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleGenerice, enum_DomeniuValidare.C4C9);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleGenerice, enum_DomeniuValidare.Centralizatoare);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleGenerice, enum_DomeniuValidare.TransferInDecontare);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleGenerice, enum_DomeniuValidare.DeschidereDosarRaportare);
            incearcaAdaugareDetalii(enum_Caracteristici.ArticoleGenerice, enum_DomeniuValidare.FinalizareInvestitie);

            incearcaAdaugareDetalii(enum_Caracteristici.ListeEchipamente, enum_DomeniuValidare.General);
            incearcaAdaugareDetalii(enum_Caracteristici.ListeEchipamente, enum_DomeniuValidare.TransferInDecontare);
            incearcaAdaugareDetalii(enum_Caracteristici.ListeEchipamente, enum_DomeniuValidare.DeschidereDosarRaportare);
            incearcaAdaugareDetalii(enum_Caracteristici.ListeEchipamente, enum_DomeniuValidare.FinalizareInvestitie);

        }

        /// <summary>
        /// Adds the state only if its code is absent; an existing row keeps its stored name.
        /// </summary>
        private static void incearcaAdaugareStare(enum_Stare codStare, string Denumire)
        {
            if (_dsDiagnozaInvestitie.Stare.FindBycodStare((int)codStare) == null)
            {
                _dsDiagnozaInvestitie.Stare.AddStareRow((int)codStare, Denumire);
            }
        }

        /// <summary>
        /// Adds the characteristic only if its code is absent. The parent state row is passed in
        /// already looked up, so states must be seeded first.
        /// </summary>
        private static void incearcaAdaugareCaracteristici(enum_Caracteristici codCaracteristica, bool Remediaza, bool Ignorare, string Denumire, string Detalii,
            dsDiagnozaInvestitie.StareRow parentStareRowByFK_Stare_Caracteristici, string SolutieDefault, bool RemediereAutomata)
        {
            if (_dsDiagnozaInvestitie.Caracteristici.FindBycodCaracteristica((int)codCaracteristica) == null)
            {
                _dsDiagnozaInvestitie.Caracteristici.AddCaracteristiciRow((int)codCaracteristica, Remediaza, Ignorare, Denumire, Detalii, parentStareRowByFK_Stare_Caracteristici,
                    SolutieDefault, RemediereAutomata);
                
            }

        }

        /// <summary>
        /// Adds a validation mode only when its code is missing. Configurare rows reference these
        /// as parents.
        /// </summary>
        private static void incearcaAdaugareTipValidare(enum_TipValidare codTipValidare, string Denumire)
        {
            if (_dsDiagnozaInvestitie.TipValidare.FindBycodTipValidare((int)codTipValidare) == null)
            {
                _dsDiagnozaInvestitie.TipValidare.AddTipValidareRow((int)codTipValidare, Denumire);
            }
        }


        /// <summary>
        /// A configuration already present keeps its stored validation type, so user choices
        /// survive the seeding.
        /// </summary>
        private static void incearcaAdaugareConfigurare(enum_DomeniuValidare codConfigurare, string Denumire, dsDiagnozaInvestitie.TipValidareRow parentTipValidareRowByFK_TipValidare_Configurare)
        {
            if (_dsDiagnozaInvestitie.Configurare.FindBycodConfigurare((int)codConfigurare) == null)
            {
                _dsDiagnozaInvestitie.Configurare.AddConfigurareRow((int)codConfigurare, Denumire, parentTipValidareRowByFK_TipValidare_Configurare);
            }
        }



        /// <summary>
        /// Looks up the pair by its two-part key. Both the characteristic row and the configuration
        /// row are fetched as parents, so both must already exist.
        /// </summary>
        private static void incearcaAdaugareDetalii(enum_Caracteristici codCaracteristica, enum_DomeniuValidare domeniu)
        {
            if (_dsDiagnozaInvestitie.Detalii.FindBycodCaracteristicacodConfigurare((int)codCaracteristica, (int)domeniu) == null)
            {
                _dsDiagnozaInvestitie.Detalii.AddDetaliiRow(_dsDiagnozaInvestitie.Caracteristici.FindBycodCaracteristica((int)codCaracteristica),
                    _dsDiagnozaInvestitie.Configurare.FindBycodConfigurare((int)domeniu));
            }
        }

        /// <summary>
        /// The child Detalii rows are deleted before the characteristic row so that no link is left
        /// pointing at it. Select returns an array, so deleting rows inside the loop does not
        /// disturb the iteration.
        /// </summary>
        private static void incearcaStergereCaracteristici(enum_Caracteristici codCaracteristica)
        {
            dsDiagnozaInvestitie.CaracteristiciRow carRw = _dsDiagnozaInvestitie.Caracteristici.FindBycodCaracteristica((int)codCaracteristica);

            if (carRw != null)
            {
                // The filter is the column name joined with the code, for example "<column> = 4"
                // for BazaDePret.
                foreach (System.Data.DataRow rw in _dsDiagnozaInvestitie.Detalii.Select(_dsDiagnozaInvestitie.Detalii.codCaracteristicaColumn.ColumnName
                    + " = " + (int)codCaracteristica))
                {
                    dsDiagnozaInvestitie.DetaliiRow detRw = (dsDiagnozaInvestitie.DetaliiRow)rw;
                    detRw.Delete();
                }

                carRw.Delete();
            }
        }

        #endregion

        #endregion

        #region Evenimente

        /// <summary>
        /// Forwards the recalculation request with the structure code unchanged. With no
        /// subscriber, nothing happens.
        /// </summary>
        private void _frm_CalculareInvestitieSolicitat(long codStructuraInvestitie)
        {
            if (recalculare != null)
                recalculare(codStructuraInvestitie);
        }

        /// <summary>
        /// Passes the form's node-selection request on to the host.
        /// </summary>
        private void _frm_SelectareNodSolicitata(long codStructura)
        {
            if (SelectareNodSolicitata != null)
                SelectareNodSolicitata(codStructura);
        }

        /// <summary>
        /// Passes the centralizer structure code straight through to the subscriber.
        /// </summary>
        private void _frm_DeschidereCentralizatorSolicitata(long codStructuraCentralizator)
        {
            if (DeschidereCentralizatorSolicitata != null)
                DeschidereCentralizatorSolicitata(codStructuraCentralizator);
        }
        /// <summary>
        /// The position list is handed on as the same reference the form supplied.
        /// </summary>
        private void _frm_DeschidereEditorDevizSolicitata(long codDeviz, long codStructuraDeviz, List<long> listaPozitii)
        {
            if (DeschidereEditorDevizSolicitata != null)
                DeschidereEditorDevizSolicitata(codDeviz, codStructuraDeviz, listaPozitii);
        }
        
        /// <summary>
        /// Like the estimate editor relay, it passes the same list reference through.
        /// </summary>
        private void _frm_DeschidereEditorListaEchipamenteSolicitata(long codStructuraListaEchipamente, List<long> listaPozitii)
        {
            if (DeschidereEditorListaEchipamenteSolicitata != null)
                DeschidereEditorListaEchipamenteSolicitata(codStructuraListaEchipamente, listaPozitii);
        }

        /// <summary>
        /// Raised only from the form relays above. None of them is raised directly by Analizare.
        /// </summary>
        public event SelectareNod SelectareNodSolicitata;
        public event DeschidereCentralizator DeschidereCentralizatorSolicitata;
        public event DeschidereEditorDeviz DeschidereEditorDevizSolicitata;

        public event DeschidereEditorListaEchipamente DeschidereEditorListaEchipamenteSolicitata;
        public event recalculareInvestitie recalculare;
        #endregion
    }
}
