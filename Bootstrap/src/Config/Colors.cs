// Stand-in for the Config classes: the program keeps its strings hidden behind these accessors,
// and the hidden values are not in the repository. Each accessor the form calls returns an empty
// string (an empty colour text for Colors); nothing here holds or decodes the original text.
namespace Config
{
    public sealed class Colors
    {
        private static readonly Colors _instance = new Colors();

        private Colors()
        {
        }

        public static Colors Instance
        {
            get { return _instance; }
        }

        public string Transparent() { return string.Empty; }
    }
}
