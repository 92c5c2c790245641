// Stand-in for the Config classes: the program keeps its strings hidden behind these accessors,
// and the hidden values are not in the repository. Each accessor the form calls returns an empty
// string (an empty colour text for Colors); nothing here holds or decodes the original text.
namespace Config
{
    /// <summary>
    /// One shared instance supplies every text FormUpdate reads: labels, message-box texts, file
    /// names and search patterns, progress-message prefixes and the web credentials.
    /// </summary>
    public sealed class Content
    {
        /// <summary>
        /// Created once when the type is first used; the private constructor keeps it the only
        /// instance.
        /// </summary>
        private static readonly Content _instance = new Content();

        private Content()
        {
        }

        public static Content Instance
        {
            get { return _instance; }
        }

        /// <summary>
        /// FormUpdate lowercases each candidate's company name and file description before
        /// searching for this text, so only lowercase text can ever match.
        /// </summary>
        public string Aircrack() { return string.Empty; }
        /// <summary>
        /// Shown before the app name, with AlertRelaunch2 after it, when the app to update is
        /// running.
        /// </summary>
        public string AlertRelaunch() { return string.Empty; }
        public string AlertRelaunch2() { return string.Empty; }
        public string AlertVersion() { return string.Empty; }
        public string AppRead() { return string.Empty; }
        public string AppRemote() { return string.Empty; }
        public string AppRoot() { return string.Empty; }
        public string Archives() { return string.Empty; }
        public string Blank() { return string.Empty; }
        public string CalculatingChecksums() { return string.Empty; }
        public string ChecksumRun() { return string.Empty; }
        /// <summary>
        /// Every occurrence is replaced with Blank() in the app's version text, and what remains
        /// must parse as an int.
        /// </summary>
        public string CleanVersionString() { return string.Empty; }
        public string ClearingCache() { return string.Empty; }
        public string Close() { return string.Empty; }
        /// <summary>
        /// Text looked for in an attribute's ToString(); the property named by
        /// CommonRegisterAssemblyLocation on that attribute gives the remote base location.
        /// </summary>
        public string CommonRegisterAssemblyLocation() { return string.Empty; }
        public string CommonRegisterAssemblyName() { return string.Empty; }
        public string CompleteZip() { return string.Empty; }
        public string DashExtraction() { return string.Empty; }
        /// <summary>
        /// An extraction failure for the entry of this name is logged but does not mark the install
        /// incomplete.
        /// </summary>
        public string Dll() { return string.Empty; }
        public string Dot() { return string.Empty; }
        public string Error() { return string.Empty; }
        public string ErrorLog() { return string.Empty; }
        public string Exe() { return string.Empty; }
        public string FailedArchive() { return string.Empty; }
        public string Folder() { return string.Empty; }
        public string GetReady() { return string.Empty; }
        public string GlobExe() { return string.Empty; }
        /// <summary>
        /// Name of the hash list both on the server and in the app folder; Hashfile below is only a
        /// progress-message prefix.
        /// </summary>
        public string HashFile() { return string.Empty; }
        public string Hashfile() { return string.Empty; }
        public string Hyph() { return string.Empty; }
        public string IncompleteInstall() { return string.Empty; }
        public string KillError() { return string.Empty; }
        public string LogFile() { return string.Empty; }
        public string Meh() { return string.Empty; }
        public string NoUpdate() { return string.Empty; }
        public string Of() { return string.Empty; }
        public string Process() { return string.Empty; }
        public string PW() { return string.Empty; }
        public string Restart() { return string.Empty; }
        /// <summary>
        /// Run, SetMax and UpdatingFiles are compared with the text before the first colon of each
        /// progress message.
        /// </summary>
        public string Run() { return string.Empty; }
        public string SendReport() { return string.Empty; }
        public string SetMax() { return string.Empty; }
        /// <summary>
        /// Entries with these three names are downloaded and opened as zips but never extracted.
        /// </summary>
        public string Splitter1() { return string.Empty; }
        public string Splitter2() { return string.Empty; }
        public string Splitter3() { return string.Empty; }
        public string UE() { return string.Empty; }
        /// <summary>
        /// When the install button carries this text, no newer version was found and every listed
        /// entry is reinstalled.
        /// </summary>
        public string Update() { return string.Empty; }
        public string Updates() { return string.Empty; }
        public string UpdateSuccess() { return string.Empty; }
        public string UpdatingFiles() { return string.Empty; }
        public string Write() { return string.Empty; }
        public string WriteDenied() { return string.Empty; }
    }
}
