// Stand-in for updater.r.Resources: the program keeps its strings hidden in this class, and the
// hidden values are not in the repository. Each accessor the form calls returns an empty string;
// nothing here holds or decodes the original text.
namespace updater.r
{
    /// <summary>
    /// Static container, so it cannot be instantiated and holds no per-instance state; callers
    /// reach every accessor through the nested class as Resources.Main.Name().
    /// </summary>
    internal static class Resources
    {
        /// <summary>
        /// As a type nested in updater.r.Resources, this class does not clash with the Program.Main
        /// entry method, because that Main is a method in a different class and namespace.
        /// </summary>
        internal static class Main
        {
            /// <summary>
            /// The accessors come in pairs whose names differ only in letter case, such as A and a;
            /// C# identifiers are case-sensitive, so these are separate methods, and any rename or
            /// case-insensitive tool must keep each pair apart. Every accessor takes no arguments
            /// and changes no state, so calls may repeat in any order and give the same result.
            /// </summary>
            internal static string A() { return string.Empty; }
            internal static string a() { return string.Empty; }
            internal static string aA() { return string.Empty; }
            internal static string aa() { return string.Empty; }
            internal static string aB() { return string.Empty; }
            internal static string ab() { return string.Empty; }
            internal static string aC() { return string.Empty; }
            internal static string ac() { return string.Empty; }
            internal static string aD() { return string.Empty; }
            internal static string ad() { return string.Empty; }
            internal static string aE() { return string.Empty; }
            internal static string ae() { return string.Empty; }
            internal static string aF() { return string.Empty; }
            internal static string af() { return string.Empty; }
            internal static string aG() { return string.Empty; }
            internal static string ag() { return string.Empty; }
            internal static string aH() { return string.Empty; }
            internal static string ah() { return string.Empty; }
            internal static string aI() { return string.Empty; }
            internal static string aP() { return string.Empty; }
            internal static string B() { return string.Empty; }
            internal static string b() { return string.Empty; }
            internal static string C() { return string.Empty; }
            internal static string c() { return string.Empty; }
            internal static string D() { return string.Empty; }
            internal static string d() { return string.Empty; }
            internal static string E() { return string.Empty; }
            internal static string e() { return string.Empty; }
            internal static string F() { return string.Empty; }
            internal static string f() { return string.Empty; }
            internal static string G() { return string.Empty; }
            internal static string g() { return string.Empty; }
            internal static string H() { return string.Empty; }
            internal static string h() { return string.Empty; }
            internal static string I() { return string.Empty; }
            internal static string i() { return string.Empty; }
            internal static string J() { return string.Empty; }
            internal static string j() { return string.Empty; }
            internal static string K() { return string.Empty; }
            internal static string k() { return string.Empty; }
            internal static string L() { return string.Empty; }
            internal static string l() { return string.Empty; }
            internal static string M() { return string.Empty; }
            internal static string m() { return string.Empty; }
            internal static string N() { return string.Empty; }
            internal static string n() { return string.Empty; }
            internal static string O() { return string.Empty; }
            internal static string o() { return string.Empty; }
            internal static string P() { return string.Empty; }
            internal static string p() { return string.Empty; }
            internal static string Q() { return string.Empty; }
            internal static string q() { return string.Empty; }
            internal static string R() { return string.Empty; }
            internal static string r() { return string.Empty; }
            internal static string S() { return string.Empty; }
            internal static string s() { return string.Empty; }
            internal static string T() { return string.Empty; }
            internal static string t() { return string.Empty; }
            internal static string U() { return string.Empty; }
            internal static string u() { return string.Empty; }
            internal static string V() { return string.Empty; }
            internal static string v() { return string.Empty; }
            internal static string W() { return string.Empty; }
            internal static string w() { return string.Empty; }
            internal static string X() { return string.Empty; }
            internal static string x() { return string.Empty; }
            internal static string Y() { return string.Empty; }
            internal static string y() { return string.Empty; }
            internal static string Z() { return string.Empty; }
            internal static string z() { return string.Empty; }
        }
    }
}
