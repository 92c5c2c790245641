using System.Windows.Forms;

namespace Garneto.Diagnoza
{
    /// <summary>
    /// Changing this value signals a significant change and requires upgrading the enums.
    /// </summary>
    public class constanteDiagnoza
    {
        /// <summary>
        /// Schimbandu-se modificati semnificativ si se face upgrade la Enums
        /// </summary>
        public const string Versiune = "485";

    }
}
