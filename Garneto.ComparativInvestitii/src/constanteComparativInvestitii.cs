/*
 * Holds the version string as a compile-time constant.
 */
namespace Garneto.ComparativInvestitii
{
    public class constanteComparativInvestitii
    {
        public const string Versiune = "485";

        public constanteComparativInvestitii()
        {
        }

    }
}
