/*
 * Updates an installed application in place from a remote location. On load it finds the app's
 * executable under the search root, reads its version and remote base location from the assembly's
 * metadata, and notes whether it is running. It then downloads a hash list whose first line is the
 * remote version and whose other lines map entry names to hashes, and saves a copy in the app
 * folder. Install kills the running app and starts a BackgroundWorker; when a newer version was
 * announced, the worker drops entries whose local MD5 matches, then downloads each remaining entry
 * as a zip and extracts it over the app folder. Progress travels as colon-separated text through
 * ReportProgress to ProgressChanged, and the worker's bool result picks the final screen.
 */
using Ionic.Zip;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Security.AccessControl;
using System.Security.Cryptography;
using System.Security.Principal;
using System.Text;
using System.Threading;
using System.Windows.Forms;

namespace update
{
    public class FormUpdate : Form
    {
        private Graphics _graphics;
        private BackgroundWorker _backgroundWorker;
        /// <summary>
        /// Set by CheckThisApp when a process named like the loaded assembly is found; _processID
        /// keeps the last such process's id for btnInstall_Click to kill.
        /// </summary>
        private bool _processExists;
        private int _processID;
        private string _appPath;
        private DirectoryInfo _appRoot;
        /// <summary>
        /// App version as an int, built from the assembly version text in FormUpdate_Load and
        /// compared with the first line of the hash list.
        /// </summary>
        private int _currentVersion;
        private int _lastversion;
        /// <summary>
        /// Remote base location read from an attribute of the app's assembly; every download is
        /// resolved against it.
        /// </summary>
        private string _fileLoc;
        /// <summary>
        /// Set by DirSearch from the matching executable's FileDescription; replaced by the file
        /// name after a successful update if still null.
        /// </summary>
        private string _appName;
        /// <summary>
        /// Holds the downloaded hash list; CheckThisApp replaces it with a fresh copy because
        /// reading through a StreamReader disposes the stream, and DownloadHashList(ref list)
        /// consumes that copy the same way.
        /// </summary>
        private MemoryStream _memoryStream;
        private WebClient _webClient;
        private MD5 _hasher;
        /// <summary>
        /// Entry name to hash from the remote list; after comparison it holds just the entries the
        /// worker will download.
        /// </summary>
        private Dictionary<string, string> _hashListRemote;
        /// <summary>
        /// Entry name to hash computed from the app folder: file names for top-level files,
        /// directory names for subfolders.
        /// </summary>
        private Dictionary<string, string> _hashListLocal;
        private System.ComponentModel.IContainer components = null;

        public FormUpdate()
        {
            // Builds the controls first, since every line below touches prgPercent, pnBg or
            // btnInstall.
            this.Constructor();
            prgPercent.ForeColor = Color.Green;
            prgPercent.Style = ProgressBarStyle.Continuous;
            prgPercent.BackColor = ColorTranslator.FromHtml(Config.Colors.Instance.Transparent());
            pnBg.BackColor = ColorTranslator.FromHtml(Config.Colors.Instance.Transparent());
            this.StartPosition = FormStartPosition.CenterScreen;
            this._graphics = prgPercent.CreateGraphics();
            this._hashListRemote = new Dictionary<string, string>();
            this._hashListLocal = new Dictionary<string, string>();
            this._backgroundWorker = new BackgroundWorker();
            this._backgroundWorker.WorkerReportsProgress = true;
            // DoWork runs on a thread-pool thread; ProgressChanged and RunWorkerCompleted are
            // raised through the context captured by RunWorkerAsync, here the UI thread.
            this._backgroundWorker.DoWork += BackgroundWorkerHandle;
            this._backgroundWorker.ProgressChanged += this.BackgroundWorker_ProgressChanged;
            this._backgroundWorker.RunWorkerCompleted += this.BackgroundWorker_RunWorkerCompleted;
            this._hasher = System.Security.Cryptography.MD5.Create();
            this.btnInstall.Click += new System.EventHandler(this.btnInstall_Click);
        }

        private void FormUpdate_Load(object sender, EventArgs e)
        {
            // Passing AppPath() makes GetAppPath's equality test succeed, so the search starts in
            // Application.StartupPath; a null result means the folder failed the permission check
            // and the form is already closing.
            var appPathResult = this.GetAppPath(Config.App.Instance.AppPath());
            if (appPathResult == null) return;

            this._appPath = appPathResult.Item1;
            this._appRoot = appPathResult.Item2;

            // Empty when DirSearch found no executable whose metadata matched.
            if (string.IsNullOrEmpty(this._appPath))
            {
                MessageBox.Show(Config.Content.Instance.AppRoot());
                Application.Exit();
                return;
            }

            Assembly assemblyCurrentVersion;
            try
            {
                // Loading from a byte array reads the metadata without loading the assembly from
                // its path, which leaves the file on disk to be overwritten later by extraction.
                assemblyCurrentVersion = Assembly.Load(File.ReadAllBytes(this._appPath));
                // Removes every occurrence of CleanVersionString() from the version text; if the
                // rest is not an int, the FormatException lands in the catch below.
                this._currentVersion = int.Parse(assemblyCurrentVersion.GetName().Version.ToString().Replace(Config.Content.Instance.CleanVersionString(), Config.Content.Instance.Blank()));

                // Every attribute whose text contains the configured name is read, so the last
                // match sets _fileLoc; a missing property makes GetProperty return null and the
                // resulting exception also reaches the catch.
                foreach (var attr in assemblyCurrentVersion.GetCustomAttributes(true))
                    if (attr.ToString().Contains(Config.Content.Instance.CommonRegisterAssemblyName()))
                        this._fileLoc = attr.GetType().GetProperty(Config.Content.Instance.CommonRegisterAssemblyLocation()).GetValue(attr, null).ToString();
            }
            catch (Exception)
            {
                MessageBox.Show(Config.Content.Instance.AppRead());
                Application.Exit();
                return;
            }

            // Passes the loaded assembly on so its simple name can be matched against running
            // processes.
            this.CheckThisApp(assemblyCurrentVersion);
        }

        private void CheckThisApp(Assembly assembly)
        {
            if (string.IsNullOrEmpty(this._fileLoc))
            {
                MessageBox.Show(Config.Content.Instance.AppRemote());
                Application.Exit();
                return;
            }

            MemoryStream ms;
            try
            {
                // Compares process names with the assembly's simple name; when several match, the
                // last one's id is kept.
                foreach (Process p in Process.GetProcesses())
                {
                    if (p.ProcessName == assembly.GetName().Name) 
                    {
                        this._processExists = true;
                        this._processID = p.Id;
                    }
                }
            }
            catch (Exception)
            {
                MessageBox.Show(Config.Content.Instance.Process());
                Application.Exit();
                return;
            }

            // Fetches only the hash list, by its own name and without the zip suffix; a failed
            // download propagates out of the Load handler.
            this._memoryStream= this.DownloadFileList(new Uri(this._fileLoc), new string[] { Config.Content.Instance.HashFile() }).First().Value;
            // Copies the bytes first, because disposing the StreamReader below also disposes
            // _memoryStream.
            ms = new MemoryStream(this._memoryStream.ToArray());

            using (StreamReader reader = new StreamReader(this._memoryStream, Encoding.ASCII))
            {
                string line;
                bool first = true;
                while ((line = reader.ReadLine()) != null)
                {

                    if (first)
                    {
                        // Line one is the remote version: with 120 installed, a line of 121 is
                        // announced as new, while 120 or lower relabels the install button with
                        // Update(), which later makes BackgroundWorkerHandle reinstall every
                        // entry.
                        if (int.Parse(line) > this._currentVersion)
                        {
                            this.lblFiles.Text = Config.Content.Instance.AlertVersion() + line;
                        }
                        else
                        {
                            this.btnInstall.Text = Config.Content.Instance.Update();
                            this.lblFiles.Text = Config.Content.Instance.NoUpdate();
                        }
                        if (this._processExists)
                        {
                            this.lblExists.Visible = true;
                            this.lblExists.Text = Config.Content.Instance.AlertRelaunch() + this._appName + Config.Content.Instance.AlertRelaunch2();
                        }
                    }
                    else
                    {
                        // Remaining lines are split on ':' and fields 1 and 2 become name and
                        // hash, so "x:core:ab12" adds core mapped to ab12; field 0 is ignored, a
                        // line with fewer than two colons throws, and a repeated name throws on
                        // Add.
                        this._hashListRemote.Add(line.Split(new char[] { ':' })[1], line.Split(new char[] { ':' })[2]);
                    }
                    first = false;
                }
            }

            // Restores a readable copy for DownloadHashList(ref list) and writes the same bytes
            // into the app folder under the hash list's name, replacing any earlier copy.
            this._memoryStream = new MemoryStream(ms.ToArray());
            using (FileStream file = File.Create(Path.Combine(this._appRoot.FullName, Config.Content.Instance.HashFile()), (int)this._memoryStream.Length))
            {
                file.Write(this._memoryStream.ToArray(), 0, (int)this._memoryStream.Length);
                file.Close();
            }
            ms = null;
        }

        /// <summary>
        /// Re-parses the stored hash list into list with the same rules as CheckThisApp, skipping
        /// the version line after checking that it parses; it disposes _memoryStream, so it can run
        /// only once per copy.
        /// </summary>
        private void DownloadHashList(ref Dictionary<string, string> list)
        {
            this._memoryStream.Position = 0;
            using (StreamReader reader = new StreamReader(this._memoryStream, Encoding.ASCII))
            {
                string line;
                bool first = true;
                while ((line = reader.ReadLine()) != null)
                {
                    if (first)
                    {
                        int.Parse(line);
                    }
                    else
                    {
                        list.Add(line.Split(new char[] { ':' })[1], line.Split(new char[] { ':' })[2]);
                    }
                    first = false;
                }
            }
        }

        private void BackgroundWorker_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            // A download failure in the worker arrives here as e.Error; e.Result must not be read
            // in that case, because reading it would rethrow.
            if (e.Error != null) 
            {
                MessageBox.Show(e.Error.Message, Config.Content.Instance.Error(), MessageBoxButtons.OK);
                this.chkUpdate.Visible = false;
                this.btnClose.Text = Config.Content.Instance.Close();
                return;
            }
            if (!(bool)e.Result)
            {
                this.lblFiles.Text = Config.Content.Instance.IncompleteInstall();
                this.chkUpdate.Visible = false;
                this.btnClose.Text = Config.Content.Instance.Close();
                return;
            }
            // Maximum 1 and Value 1 show a full bar whatever the previous maximum was.
            this.prgPercent.Maximum = 1;
            this.prgPercent.Value = 1;
            this.lblFiles.Text = Config.Content.Instance.UpdateSuccess();
            this.btnInstall.Hide();
            if (this._appName == null)
            {
                this._appName = Path.GetFileName(this._appPath);
            }
            // The checkbox label offers a restart; btnClose_Click starts _appPath if it is ticked.
            this.chkUpdate.Text = Config.Content.Instance.Restart() + this._appName;
            this.btnClose.Text = Config.Content.Instance.Close();
        }

        private void BackgroundWorker_ProgressChanged(object sender, ProgressChangedEventArgs e)
        {
            // Each message is read as colon-separated fields: field 0 picks the action, SetMax
            // sets Maximum from field 1, Run sets Value from field 1 and the label from field 2,
            // and UpdatingFiles sets the label from field 1. Other first fields change nothing,
            // and a Value outside 0..Maximum makes the ProgressBar throw.
            if (e.UserState.ToString().Split(new char[] { ':' })[0] == Config.Content.Instance.SetMax())
            {
                this.prgPercent.Maximum = int.Parse(e.UserState.ToString().Split(new char[] { ':' })[1]);
            }
            if (e.UserState.ToString().Split(new char[] { ':' })[0] == Config.Content.Instance.Run())
            {
                this.prgPercent.Value = int.Parse(e.UserState.ToString().Split(new char[] { ':' })[1]);
                this.lblFiles.Text = e.UserState.ToString().Split(new char[] { ':' })[2];
            }
            if (e.UserState.ToString().Split(new char[] { ':' })[0] == Config.Content.Instance.UpdatingFiles())
            {
                this.lblFiles.Text = e.UserState.ToString().Split(new char[] { ':' })[1];
            }
        }

        private void BackgroundWorkerHandle(object sender, DoWorkEventArgs e)
        {
            // Unless the button reads Update(), a newer version was announced: local hashes are
            // computed and every entry whose local hash equals the remote one is dropped, so only
            // changed or new entries are downloaded; in Update mode the full remote list is kept.
            if (this.btnInstall.Text != Config.Content.Instance.Update())
            {
                this.DownloadHashList(this._appRoot, ref this._hashListLocal);

                foreach (string key in this._hashListLocal.Keys)
                {
                    // For example, remote {core: A, data: B} and local {core: A, data: C} leave
                    // only data to download.
                    if (this._hashListRemote.ContainsKey(key) && this._hashListRemote[key] == this._hashListLocal[key])
                    {
                        this._hashListRemote.Remove(key);
                    }
                }
            }

            this._backgroundWorker.ReportProgress(0, Config.Content.Instance.ClearingCache());
            this._backgroundWorker.ReportProgress(0, Config.Content.Instance.Updates() + this._hashListRemote.Keys.Count);

            int i = 0;
            // Removes every file matching Archives() anywhere under the app folder before
            // downloading.
            foreach (FileInfo file in this._appRoot.GetFiles(Config.Content.Instance.Archives(), SearchOption.AllDirectories))
            {
                file.Delete();
            }

            // A relative LogFile() path resolves against the process's current directory;
            // AutoFlush writes each failure as soon as it is logged.
            StreamWriter log = File.AppendText(Config.Content.Instance.LogFile());
            log.AutoFlush = true;
            bool wasAllExtracted = true;

            try
            {
                foreach (string key in this._hashListRemote.Keys)
                {
                    // Post-increment numbers entries from 0; the text drives the bar only when
                    // Run() and Of() place colons so that field 1 is the number and field 2 the
                    // key.
                    this._backgroundWorker.ReportProgress(0, Config.Content.Instance.Run() + i++ + Config.Content.Instance.Of() + key);

                    // Downloads the key plus the zip suffix; a download failure is outside the
                    // inner try, so it ends the loop, closes the log in finally and reaches
                    // RunWorkerCompleted as e.Error.
                    MemoryStream ms = this.DownloadFileList(new Uri(this._fileLoc), new string[] { key })[key];
                    ms.Position = 0;
                    try
                    {
                        using (ZipFile zippedFile = ZipFile.Read(ms))
                        {
                            // The three splitter entries are still read as zips, so a corrupt
                            // archive is logged, but they are not extracted.
                            if (key != Config.Content.Instance.Splitter1() && key != Config.Content.Instance.Splitter2() && key != Config.Content.Instance.Splitter3())
                            {
                                zippedFile.ExtractAll(this._appRoot.FullName, ExtractExistingFileAction.OverwriteSilently);
                            }
                        }
                    }
                    catch (Exception ex)
                    {
                        log.Write(Environment.NewLine);
                        log.Write(DateTime.Now.ToString());
                        log.Write(Config.Content.Instance.FailedArchive() + key + Config.Content.Instance.DashExtraction() + ex.Message);
                        log.Write(Environment.NewLine);

                        // A failed read or extraction is logged with a timestamp; it counts
                        // against completion for every key except Dll().
                        if (key != Config.Content.Instance.Dll())
                        {
                            wasAllExtracted = false;
                        }
                    }
                }
            }
            finally
            {
                log.Close();
            }
            // The bool result is what RunWorkerCompleted casts; the message box below is shown
            // from the worker thread before that handler runs.
            e.Result = wasAllExtracted;
            if (!wasAllExtracted)
            {
                MessageBox.Show(Config.Content.Instance.IncompleteInstall() + Environment.NewLine + Config.Content.Instance.ErrorLog(), Config.Content.Instance.Meh(), MessageBoxButtons.OK);
            }
        }

        /// <summary>
        /// Hashes the app folder one level deep: each top-level file except this updater's own
        /// executable is keyed by name with the hex of its MD5, and each subdirectory is keyed by
        /// name with the MD5 of its files' MD5s concatenated. The first progress message carries
        /// the count of those files plus directories.
        /// </summary>
        private void DownloadHashList(DirectoryInfo dir, ref Dictionary<string, string> list)
        {
            this._backgroundWorker.ReportProgress(0, Config.Content.Instance.CalculatingChecksums() + (dir.GetFiles().Where(fi => fi.Name != System.Reflection.Assembly.GetExecutingAssembly().GetName().Name + Config.Content.Instance.Exe()).Count() + dir.GetDirectories().Count()));

            int i = 0;
            foreach (FileInfo file in dir.GetFiles().Where(fi => fi.Name != System.Reflection.Assembly.GetExecutingAssembly().GetName().Name + Config.Content.Instance.Exe()))
            {
                this._backgroundWorker.ReportProgress(0, Config.Content.Instance.ChecksumRun() + i++ + Config.Content.Instance.Of() + file.Name);
                list.Add(file.Name, this.GetHash(this._hasher.ComputeHash(File.ReadAllBytes(file.FullName))));
            }

            foreach (DirectoryInfo d in dir.GetDirectories())
            {
                this._backgroundWorker.ReportProgress(0, Config.Content.Instance.ChecksumRun() + i++ + Config.Content.Instance.Of() + d.Name);
                List<byte> byteArray = new List<byte>();
                // For a folder holding files a and b, byteArray becomes MD5(a) followed by MD5(b),
                // 32 bytes, and its MD5 is the folder's hash, so the result depends on the order
                // GetFiles returns the files in.
                this.DownloadHashList(d, ref i, dir, ref byteArray);
                string hash = this.GetHash(this._hasher.ComputeHash(byteArray.ToArray()));

                list.Add(d.Name, hash);

                byteArray.Clear();
                byteArray = null;
            }
        }

        /// <summary>
        /// Appends the 16-byte MD5 of every file matching Dot() in d and all its subfolders to
        /// byteArray, reading each whole file into memory.
        /// </summary>
        private void DownloadHashList(DirectoryInfo d, ref int i, DirectoryInfo root, ref List<byte> byteArray)
        {
            foreach (FileInfo file in d.GetFiles(Config.Content.Instance.Dot(), SearchOption.AllDirectories))
            {
                byteArray.AddRange(this._hasher.ComputeHash(File.ReadAllBytes(file.FullName)));
            }
        }

        /// <summary>
        /// Formats each hash byte with the Hyph() format string and joins the results, so remote
        /// hashes must be written the same way for comparisons to match.
        /// </summary>
        private string GetHash(byte[] hashBytes)
        {
            var sb = new System.Text.StringBuilder();
            for (int i = 0; i < hashBytes.Length; i++)
            {
                sb.Append(hashBytes[i].ToString(Config.Content.Instance.Hyph()));
            }
            return sb.ToString();
        }

        /// <summary>
        /// Resolves the search root, requires read and write access to it, then looks for the app's
        /// executable; the returned folder is the executable's own folder when one is found and the
        /// search root otherwise.
        /// </summary>
        private Tuple<string, DirectoryInfo> GetAppPath(string appRoot = "")
        {
            // An argument equal to AppPath() selects the startup folder; any other value is used
            // as the root directly.
            var appRootDirectoryTree = new DirectoryInfo((appRoot == Config.App.Instance.AppPath()) ? Application.StartupPath : appRoot);

            if (!HasDirWritePermissions(appRootDirectoryTree.FullName, System.Security.AccessControl.FileSystemRights.Read | System.Security.AccessControl.FileSystemRights.Write))
            {
                MessageBox.Show(Config.Content.Instance.Write() + Environment.NewLine + Config.Content.Instance.Folder() + appRootDirectoryTree, Config.Content.Instance.WriteDenied(), MessageBoxButtons.OK);
                // Closing here and returning null makes FormUpdate_Load stop before touching any
                // other state.
                this.Close();
                return null;
            }

            string retVal = this.DirSearch(appRootDirectoryTree, Config.Content.Instance.GlobExe());

            if (!string.IsNullOrEmpty(retVal))
            {
                appRootDirectoryTree = new DirectoryInfo(Path.GetDirectoryName(retVal));
            }
            return Tuple.Create(retVal, appRootDirectoryTree);
        }

        /// <summary>
        /// Searches pattern recursively and returns the first file whose lowercased company name or
        /// description contains Aircrack(), recording that description as _appName. Files lacking
        /// either field are skipped, and no match yields an empty string.
        /// </summary>
        private string DirSearch(DirectoryInfo dir, string pattern)
        {
            foreach (FileInfo file in dir.GetFiles(pattern, SearchOption.AllDirectories))
            {
                if (FileVersionInfo.GetVersionInfo(file.FullName).CompanyName != null && FileVersionInfo.GetVersionInfo(file.FullName).FileDescription != null)
                {
                    if (FileVersionInfo.GetVersionInfo(file.FullName).CompanyName.ToLower().Contains(Config.Content.Instance.Aircrack()) || FileVersionInfo.GetVersionInfo(file.FullName).FileDescription.ToLower().Contains(Config.Content.Instance.Aircrack()))
                    {
                        if ((FileVersionInfo.GetVersionInfo(file.FullName).FileDescription) != null)
                        {
                            this._appName = FileVersionInfo.GetVersionInfo(file.FullName).FileDescription;
                        }
                        return file.FullName;
                    }
                }
            }
            return string.Empty;
        }

        /// <summary>
        /// Walks explicit and inherited rules as SIDs in the order returned; for rules that apply
        /// to the current user or one of their groups, a Deny sharing any requested right returns
        /// false and an Allow covering all requested rights returns true, whichever comes first, so
        /// asking Read|Write passes over an Allow of only Read. No such rule, an empty folder name
        /// or any exception gives false.
        /// </summary>
        static bool HasDirWritePermissions(string folder, FileSystemRights rights)
        {
            if (string.IsNullOrEmpty(folder))
                return false;

            try
            {
                var rules = Directory.GetAccessControl(folder).GetAccessRules(true, true, typeof(SecurityIdentifier));
                var identity = WindowsIdentity.GetCurrent();

                foreach (FileSystemAccessRule rule in rules)
                {
                    if (identity.Groups.Contains(rule.IdentityReference) || rule.IdentityReference.Equals(identity.User))
                    {
                        if (rule.AccessControlType == AccessControlType.Deny && (rights & rule.FileSystemRights) != 0) return false;
                        if (rule.AccessControlType == AccessControlType.Allow && (rights & rule.FileSystemRights) == rights) return true;
                    }
                }
            }
            catch { }
            return false;
        }

        /// <summary>
        /// Takes a file path despite the parameter name; returns true only for an Allow rule
        /// granted to one of the user's groups that covers every requested right, and false for
        /// anything else, including exceptions.
        /// </summary>
        static bool HasFileWritePermissions(string folder, FileSystemRights rights)
        {
            if (string.IsNullOrEmpty(folder))
                return false;

            try
            {
                var rules = File.GetAccessControl(folder).GetAccessRules(true, true, typeof(SecurityIdentifier));
                var identity = WindowsIdentity.GetCurrent();

                foreach (FileSystemAccessRule rule in rules)
                {
                    if (identity.Groups.Contains(rule.IdentityReference) &&
                        (rights & rule.FileSystemRights) == rights)
                    {
                        if (rule.AccessControlType == AccessControlType.Allow) return true;
                    }
                }
            }
            catch { }
            return false;
        }

        /// <summary>
        /// Downloads each name relative to path into its own MemoryStream, keyed by the name as
        /// given; the hash list is fetched under its own name and every other name gets
        /// CompleteZip() appended. files must hold at least one name, because files[0] goes into
        /// the first progress message.
        /// </summary>
        private Dictionary<string, MemoryStream> DownloadFileList(Uri path, string[] files)
        {
            this._backgroundWorker.ReportProgress(0, Config.Content.Instance.Hashfile() + files[0]);
            Dictionary<string, MemoryStream> memoryStreams = new Dictionary<string, MemoryStream>();

            if (this._webClient == null)
            {
                this._webClient = new WebClient();
                this._webClient.Credentials = new NetworkCredential(Config.Content.Instance.UE(), Config.Content.Instance.PW());
            }

            try
            {
                for (int n = 0; n < files.Length; n++)
                {
                    var file = (files[n] == Config.Content.Instance.HashFile()) ? files[n] : files[n] + Config.Content.Instance.CompleteZip();
                    // Path.Combine joins the base location and the file name as plain strings; a
                    // repeated name in files throws on Add.
                    memoryStreams.Add(files[n], new MemoryStream(this._webClient.DownloadData(Path.Combine(path.ToString(), file))));
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }

            return memoryStreams;
        }

        /// <summary>
        /// Stops the running app first, because extraction overwrites its files; if it is still
        /// alive after two seconds the form closes without updating.
        /// </summary>
        private void btnInstall_Click(object sender, EventArgs e)
        {
            if (this._processExists)
            {
                try
                {
                    // A failed Kill, for example because the process already exited, is ignored;
                    // the check below decides.
                    Process.GetProcessById(this._processID).Kill();
                }
                catch (Exception)
                {
                }
                Thread.Sleep(2000);
                if (Process.GetProcesses().Any(p => p.Id == this._processID))
                {
                    MessageBox.Show(Config.Content.Instance.KillError() + this._appName + Environment.NewLine + Config.Content.Instance.SendReport(), Config.Content.Instance.Error(), MessageBoxButtons.OK);
                    this.Close();
                    return;
                }
            }

            this.lblExists.Visible = false;
            // Hiding the button keeps a second click from calling RunWorkerAsync while the worker
            // is busy, which would throw.
            this.btnInstall.Hide();
            this.lblFiles.Text = Config.Content.Instance.GetReady();
            this.prgPercent.Visible = true;
            this.prgPercent.Show();
            this.chkUpdate.Visible = true;

            // In Update mode the list is cleared and re-read from the stored copy before the
            // worker starts, so the worker downloads every listed entry.
            if (this.btnInstall.Text == Config.Content.Instance.Update())
            {
                this._hashListRemote.Clear();
                this.DownloadHashList(ref this._hashListRemote);
            }
            this._backgroundWorker.RunWorkerAsync();
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            // Relaunches the updated app when the restart box is ticked; the box is shown only
            // after Install was clicked.
            if (this.chkUpdate.Checked)
            {
                Process.Start(this._appPath);
            }
            this.Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void Constructor()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormUpdate));
            this.pnBg = new System.Windows.Forms.Panel();
            this.lblExists = new System.Windows.Forms.Label();
            this.lblFiles = new System.Windows.Forms.Label();
            this.chkUpdate = new System.Windows.Forms.CheckBox();
            this.prgPercent = new System.Windows.Forms.ProgressBar();
            this.btnInstall = new System.Windows.Forms.Button();
            this.btnClose = new System.Windows.Forms.Button();
            this.pnBanner = new System.Windows.Forms.Panel();
            this.pnBg.SuspendLayout();
            this.SuspendLayout();
            // 
            // pnBg
            // 
            this.pnBg.BackColor = System.Drawing.Color.White;
            this.pnBg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.pnBg.Controls.Add(this.lblExists);
            this.pnBg.Controls.Add(this.lblFiles);
            this.pnBg.Controls.Add(this.chkUpdate);
            this.pnBg.Controls.Add(this.prgPercent);
            this.pnBg.Controls.Add(this.btnInstall);
            this.pnBg.Controls.Add(this.btnClose);
            // pnBg fills the whole 535 by 243 client area, and the banner panel, added to the form
            // first and therefore in front, covers its top 148 pixels, which is why its children
            // start at y 161.
            this.pnBg.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnBg.Location = new System.Drawing.Point(0, 0);
            this.pnBg.Name = "pnBg";
            this.pnBg.Size = new System.Drawing.Size(535, 243);
            this.pnBg.TabIndex = 2;
            // 
            // lblExists
            // 
            this.lblExists.Location = new System.Drawing.Point(12, 200);
            this.lblExists.Name = "lblExists";
            this.lblExists.Size = new System.Drawing.Size(283, 34);
            this.lblExists.TabIndex = 5;
            this.lblExists.Text = "-";
            this.lblExists.Visible = false;
            // 
            // lblFiles
            // 
            this.lblFiles.BackColor = System.Drawing.Color.Transparent;
            this.lblFiles.Location = new System.Drawing.Point(12, 161);
            this.lblFiles.Name = "lblFiles";
            this.lblFiles.Size = new System.Drawing.Size(511, 15);
            this.lblFiles.TabIndex = 4;
            // 
            // chkUpdate
            // 
            this.chkUpdate.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.chkUpdate.AutoSize = true;
            this.chkUpdate.BackColor = System.Drawing.Color.Transparent;
            this.chkUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.chkUpdate.Location = new System.Drawing.Point(38, 213);
            this.chkUpdate.Name = "chkUpdate";
            this.chkUpdate.Size = new System.Drawing.Size(15, 14);
            this.chkUpdate.TabIndex = 3;
            this.chkUpdate.UseVisualStyleBackColor = false;
            this.chkUpdate.Visible = false;
            // 
            // prgPercent
            // 
            this.prgPercent.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.prgPercent.BackColor = System.Drawing.Color.DodgerBlue;
            this.prgPercent.Location = new System.Drawing.Point(12, 181);
            this.prgPercent.MarqueeAnimationSpeed = 80;
            this.prgPercent.Name = "prgPercent";
            this.prgPercent.Size = new System.Drawing.Size(511, 16);
            this.prgPercent.TabIndex = 2;
            this.prgPercent.Visible = false;
            // 
            // btnInstall
            // 
            this.btnInstall.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.btnInstall.BackColor = System.Drawing.Color.Transparent;
            this.btnInstall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
            this.btnInstall.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnInstall.FlatAppearance.BorderSize = 0;
            this.btnInstall.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.btnInstall.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnInstall.ForeColor = System.Drawing.Color.Black;
            this.btnInstall.Location = new System.Drawing.Point(369, 213);
            this.btnInstall.Name = "btnInstall";
            this.btnInstall.Size = new System.Drawing.Size(75, 21);
            this.btnInstall.TabIndex = 0;
            this.btnInstall.Text = "Install";
            this.btnInstall.UseVisualStyleBackColor = false;
            // 
            // btnClose
            // 
            this.btnClose.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.btnClose.BackColor = System.Drawing.Color.Transparent;
            this.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnClose.FlatAppearance.BorderSize = 0;
            this.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.btnClose.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnClose.ForeColor = System.Drawing.Color.Black;
            this.btnClose.Location = new System.Drawing.Point(450, 213);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(73, 21);
            this.btnClose.TabIndex = 1;
            this.btnClose.Text = "Close";
            this.btnClose.UseVisualStyleBackColor = false;
            this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
            // 
            // pnBanner
            // 
            this.pnBanner.BackgroundImage = global::Bootstrap.Properties.Resources._banner;
            this.pnBanner.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.pnBanner.Dock = System.Windows.Forms.DockStyle.Top;
            this.pnBanner.Location = new System.Drawing.Point(0, 0);
            this.pnBanner.Name = "pnBanner";
            this.pnBanner.Size = new System.Drawing.Size(535, 148);
            this.pnBanner.TabIndex = 3;
            // 
            // FormUpdate
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(535, 243);
            this.Controls.Add(this.pnBanner);
            this.Controls.Add(this.pnBg);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MaximizeBox = false;
            this.Name = "FormUpdate";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Install";
            // FormUpdate_Load runs when the form is first shown and must finish before Install can
            // work.
            this.Load += new System.EventHandler(this.FormUpdate_Load);
            this.pnBg.ResumeLayout(false);
            this.pnBg.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private Panel pnBg;
        private Label lblFiles;
        private Button btnInstall;
        private Button btnClose;
        private ProgressBar prgPercent;
        private CheckBox chkUpdate;
        private Label lblExists;
        private Panel pnBanner;
    }
}
