/*
 * Integer codes for states, checked characteristics, validation domains and validation modes.
 * Their values serve as the keys of the settings dataset rows.
 */
namespace Garneto.Diagnoza
{
    public enum enum_Stare
    {
        Neverificat = 1,
        InCurs,
        OK,
        Probleme,
        Ignorata,
    }

    public enum enum_Caracteristici
    {
        RecapitulatieAtasataLaDevize = 1,
        TvaAtasatLaDevize,
        Centralizatoare,
        BazaDePret,
        CantitatiArticoleDeDeviz,
        /// <summary>
        /// The values are explicit and must stay stable: the first five are numbered 1 to 5, with
        /// BazaDePret at 4. ValoriArticoleDeDeviz is 10, and the remaining characteristics take 6
        /// to 9.
        /// </summary>
        ValoriArticoleDeDeviz = 10,
        ArticoleDevizCareContinListeAnexe = 6,
        ArticoleGenerice = 7,
        CantitatiDevize = 8,
        ListeEchipamente = 9,
    }

    public enum enum_DomeniuValidare
    {
        General = 1,
        C4C9,
        Centralizatoare,
        TransferInDecontare,
        DeschidereDosarRaportare,
        FinalizareInvestitie,

        // The names under which the investments window passes the triggers above.
        InvestitieDeviz = General,
        vInvestitii_Decontari = TransferInDecontare,
        Raportare = DeschidereDosarRaportare,
        DiagnoseCompensari = FinalizareInvestitie,
    }

    public enum enum_TipValidare
    {
        Vizibil =1,
        Silentios,
        Fara,
    }

}
