// Stand-in for the Config classes: the program keeps its strings hidden behind these accessors,
// and the hidden values are not in the repository. Each accessor the form calls returns an empty
// string (an empty colour text for Colors); nothing here holds or decodes the original text.
namespace Config
{
    public sealed class App
    {
        private static readonly App _instance = new App();

        private App()
        {
        }

        public static App Instance
        {
            get { return _instance; }
        }

        public string AppPath() { return string.Empty; }
    }
}
