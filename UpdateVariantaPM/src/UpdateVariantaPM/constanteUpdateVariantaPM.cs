/*
 * Holds a single public string constant, Versiune, with no logic.
 */
using System;

namespace UpdateVariantaPM
{
    public class constanteUpdateVariantaPM
    {
        public const String Versiune = "485";
    }
}
