/*
 * A dialog that brings a local copy of an application up to date from a server folder. Load finds
 * the local executable, reads its assembly version, and then CheckProcess reads the server
 * folder's manifest to get the server version and its per-entry hashes. Clicking update ends any
 * running instance and starts the background worker. The worker hashes the local top-level files
 * and folders, drops the manifest entries that already match, and copies the rest. It reports
 * progress as colon-separated strings that bgWorker_ProgressChanged parses, and its bool result
 * decides what bgWorker_RunWorkerCompleted shows.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Security.AccessControl;
using System.Security.Cryptography;
using System.Security.Principal;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using updater.r;

namespace updater
{
    public class Sincronizator : Form
    {
        Graphics _graphics;
        private BackgroundWorker _bgWorker;

        private bool _blnSistemaAbierto;
        /// <summary>
        /// Holds a process id, not a thread id: the Id of the last running process whose name
        /// matches the local assembly name.
        /// </summary>
        private int _intThreadID;

        /// <summary>
        /// Full path of the local executable found by SearchCalezipExe, which is also what the
        /// close button may start.
        /// </summary>
        private string _pathCaleZipExe;
        /// <summary>
        /// Path of the server executable, taken from the first line of the file passed to the
        /// constructor; its parent folder becomes _dirServer.
        /// </summary>
        private string _calezipExe;

        private DirectoryInfo _dirServer;
        private DirectoryInfo _dirWorking;

        /// <summary>
        /// Both versions are plain longs and are compared numerically, so the local assembly
        /// version and the manifest's first line must be written in the same numeric form.
        /// </summary>
        private long _intVersionWorking;
        private long _intVersionServer;
        private string _Descripcion;

        private MD5 _md5;

        /// <summary>
        /// Manifest entries keyed by relative path, with the value holding the entry type and its
        /// hash. After the comparison in bgWorker_DoWork, only the entries that still need copying
        /// remain.
        /// </summary>
        private Dictionary<string, Tuple<string, string>> _CalezipFileHash;
        /// <summary>
        /// Local top-level file and folder names mapped to hex hash text, filled only by the
        /// overload of GetFilesHash that computes hashes.
        /// </summary>
        private Dictionary<string, string> _WorkingHashFiles;

        private IContainer components = null;
        private Button _btnActualizar;
        private Button _btnCerrar;
        private Panel _panel;
        private ProgressBar _pbBar;
        private CheckBox _abrirSistema;
        private Label _lblVersion;
        private Panel _pnlLogo;
        private Label _lblSistemaAbierto;

        /// <summary>
        /// caleExe names a text file whose first line is the server executable path; an empty file
        /// makes the index [0] throw before the form exists. The worker events are wired here so
        /// they are in place before Actualizar_Click calls RunWorkerAsync.
        /// </summary>
        public Sincronizator(string caleExe)
        {
            InitializeComponent();
            _calezipExe = File.ReadAllLines(caleExe)[0];
            _pbBar.ForeColor = Color.Green;
            _pbBar.Style = ProgressBarStyle.Continuous;
            _pbBar.BackColor = ColorTranslator.FromHtml(Resources.Main.A());
            _panel.BackColor = ColorTranslator.FromHtml(Resources.Main.A());
            StartPosition = FormStartPosition.CenterScreen;
            _graphics = _pbBar.CreateGraphics();
            _CalezipFileHash = new Dictionary<string, Tuple<string, string>>();
            _WorkingHashFiles = new Dictionary<string, string>();
            _bgWorker = new BackgroundWorker();
            _bgWorker.WorkerReportsProgress = true;
            _bgWorker.DoWork += bgWorker_DoWork;
            _bgWorker.ProgressChanged += bgWorker_ProgressChanged;
            _bgWorker.RunWorkerCompleted += bgWorker_RunWorkerCompleted;
            _md5 = MD5.Create();
        }

        private void Sincronizator_Load(object sender, EventArgs e)
        {
            // If the folder lacks read and write access, GetPathCale has already closed the form
            // and returns null, so Load stops without further messages.
            Tuple<string, DirectoryInfo> pathCale = GetPathCale(Resources.Main.a());
            if (pathCale == null) return;
            _pathCaleZipExe = pathCale.Item1;
            _dirWorking = pathCale.Item2;
            // An empty path means SearchCalezipExe found no executable whose version info matched.
            if (string.IsNullOrEmpty(_pathCaleZipExe))
            {
                MessageBox.Show(Resources.Main.B());
                Application.Exit();
                return;
            }

            Assembly assemblyWorking;
            try
            {
                // The assembly is loaded from its bytes rather than its path, so the file on disk
                // is not held open and can later be overwritten by the copy.
                assemblyWorking = Assembly.Load(File.ReadAllBytes(_pathCaleZipExe));
                // The version text, with every occurrence of Resources.Main.b() replaced by
                // Resources.Main.a(), must parse as a long; any failure falls to the catch and
                // ends the application.
                _intVersionWorking = long.Parse(assemblyWorking.GetName().Version.ToString().Replace(Resources.Main.b(), Resources.Main.a()));
            }
            catch (Exception)
            {
                MessageBox.Show(Resources.Main.C());
                Application.Exit();
                return;
            }

            // The update handler is attached only after the local version has been read, so the
            // button does nothing if Load bailed out earlier.
            _btnActualizar.Click += Actualizar_Click;

            CheckProcess(assemblyWorking);
        }

        private void CheckProcess(Assembly ewApp)
        {
            try
            {
                // The loop does not stop at the first match, so with several instances only the
                // last one's id is kept and later ended.
                foreach (Process p in Process.GetProcesses())
                {
                    if (p.ProcessName == ewApp.GetName().Name)
                    {
                        _blnSistemaAbierto = true;
                        _intThreadID = p.Id;
                    }
                }
            }
            catch (Exception)
            {
                MessageBox.Show(Resources.Main.c());
                Application.Exit();
                return;
            }

            if (string.IsNullOrEmpty(_calezipExe))
            {
                MessageBox.Show($"{Resources.Main.D()}{Environment.NewLine}{_calezipExe}{Environment.NewLine}{Resources.Main.d()}", Resources.Main.E());
                Application.Exit();
                return;
            }

            // Only the parent folder of this path is used: it is checked for read rights and
            // becomes the server folder.
            var dirCaleZip = new DirectoryInfo(_calezipExe);
            if (!HasWriteAccessToFolder(Directory.GetParent(dirCaleZip.FullName).FullName, FileSystemRights.Read))
            {
                MessageBox.Show($"{Resources.Main.e()}{dirCaleZip.FullName}{Environment.NewLine}{Resources.Main.d()}", Resources.Main.E());
                Application.Exit();
                return;
            }

            _dirServer = Directory.GetParent(dirCaleZip.FullName);
            // Fills _CalezipFileHash from the manifest. If the manifest is missing, that method
            // shows a message and calls Application.Exit but does not stop this method, so the
            // existence check just below runs too and shows its own message.
            GetFilesHash(_dirServer, ref _CalezipFileHash);

            try
            {
                if (File.Exists(Path.Combine(_dirServer.FullName, Resources.Main.F())))
                {
                    // The first manifest line is the server version. The hash loop in GetFilesHash
                    // starts at index 1 for this reason.
                    string Version = File.ReadAllLines(Path.Combine(_dirServer.FullName, Resources.Main.F())).First();
                    if (!long.TryParse(Version, out _intVersionServer))
                    {
                        MessageBox.Show($"{Resources.Main.f()}{Environment.NewLine}{Resources.Main.d()}", Resources.Main.E());
                        Application.Exit();
                        return;
                    }
                }
                else
                {
                    MessageBox.Show($"{Resources.Main.G()}{Environment.NewLine}{Path.Combine(_dirServer.FullName, Resources.Main.F())}{Environment.NewLine}{Resources.Main.d()}", Resources.Main.E());
                    Application.Exit();
                    return;
                }
            }
            catch (Exception)
            {
                MessageBox.Show($"{Resources.Main.g()}{Environment.NewLine}{Resources.Main.d()}", Resources.Main.E());
                Application.Exit();
                return;
            }

            // For example, server 1003 against local 1002 shows the new version. Otherwise the
            // button text becomes Resources.Main.h(), and bgWorker_DoWork reads that text as a
            // signal to skip the hash comparison and copy every manifest entry.
            if (_intVersionServer > _intVersionWorking)
            {
                _lblVersion.Text = $"{Resources.Main.H()}{_intVersionServer.ToString()}";
            }
            else
            {
                _btnActualizar.Text = Resources.Main.h();
                _lblVersion.Text = Resources.Main.I();
            }

            if (_blnSistemaAbierto)
            {
                _lblSistemaAbierto.Visible = true;
                _lblSistemaAbierto.Text = $"{Resources.Main.i()}{_Descripcion}{Resources.Main.J()}";
            }
        }

        /// <summary>
        /// Runs on the UI thread after bgWorker_DoWork finishes, with e.Result holding the bool
        /// that method set.
        /// </summary>
        private void bgWorker_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            // This check must come first, because reading e.Result when the work threw rethrows
            // that exception.
            if (e.Error != null)
            {
                MessageBox.Show(e.Error.Message, Resources.Main.E());
                _abrirSistema.Visible = false;
                _btnCerrar.Text = Resources.Main.k();
                return;
            }
            if (!(bool)e.Result)
            {
                _lblVersion.Text = Resources.Main.T();
                _abrirSistema.Visible = false;
                _btnCerrar.Text = Resources.Main.k();
                return;
            }

            // Setting Maximum and Value to 1 fills the bar completely, whatever maximum the
            // progress messages had set.
            _pbBar.Maximum = 1;
            _pbBar.Value = 1;
            _lblVersion.Text = Resources.Main.j();
            _btnActualizar.Hide();

            // _Descripcion is null only when SearchCalezipExe did not set it, so the checkbox then
            // falls back to the executable's file name.
            if (_Descripcion == null)
            {
                _Descripcion = Path.GetFileName(_pathCaleZipExe);
            }

            _abrirSistema.Text = $"{Resources.Main.K()}{_Descripcion}";

            _btnCerrar.Text = Resources.Main.k();
        }

        /// <summary>
        /// Each progress message is a string split on ':'. Field 0 selects the action: one prefix
        /// sets the bar maximum, one sets the bar value and label text, and one sets only the
        /// label. In a three-field message, text after a further colon is dropped; for example,
        /// "p:3:a:b" shows "a".
        /// </summary>
        private void bgWorker_ProgressChanged(object sender, ProgressChangedEventArgs e)
        {
            if (e.UserState.ToString().Split(':')[0] == Resources.Main.L())
            {
                _pbBar.Maximum = int.Parse(e.UserState.ToString().Split(':')[1]);
            }
            if (e.UserState.ToString().Split(':')[0] == Resources.Main.l())
            {
                _pbBar.Value = int.Parse(e.UserState.ToString().Split(':')[1]);
                _lblVersion.Text = e.UserState.ToString().Split(':')[2];
            }
            if (e.UserState.ToString().Split(':')[0] == Resources.Main.M())
            {
                _lblVersion.Text = e.UserState.ToString().Split(':')[1];
            }
        }

        // This event handler is where the actual work is done.
        private void bgWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            // When the button still carries its normal text, local entries whose hash equals the
            // manifest hash are removed, so only changed or missing entries get copied. When it
            // carries Resources.Main.h(), the full manifest is copied.
            if (_btnActualizar.Text != Resources.Main.h())
            {
                GetFilesHash(_dirWorking, ref _WorkingHashFiles);
                // Iterating _WorkingHashFiles while removing from _CalezipFileHash is allowed
                // because the dictionary being enumerated is not modified.
                foreach (string key in _WorkingHashFiles.Keys)
                {
                    if (_CalezipFileHash.ContainsKey(key) && _CalezipFileHash[key].Item2 == _WorkingHashFiles[key])
                    {
                        _CalezipFileHash.Remove(key);
                    }
                }

            }

            _bgWorker.ReportProgress(0, Resources.Main.m());
            _bgWorker.ReportProgress(0, Resources.Main.N() + _CalezipFileHash.Keys.Count);

            int MyCounter = 0;

            // Every local file matching the Resources.Main.n() pattern, in any subfolder, is
            // deleted before any copying begins.
            foreach (FileInfo file in _dirWorking.GetFiles(Resources.Main.n(), SearchOption.AllDirectories))
            {
                file.Delete();
            }

            // The log is opened relative to the process's current directory and flushed on every
            // write, so entries survive even if the worker later throws.
            StreamWriter Log = File.AppendText(Resources.Main.O());
            Log.AutoFlush = true;
            bool hasOGProblem = false;
            // Each entry is handled in its own try, so one failed copy is logged and the loop goes
            // on with the next entry.
            foreach (string _pathServer in _CalezipFileHash.Keys)
            {
                _bgWorker.ReportProgress(0, Resources.Main.o() + MyCounter++ + Resources.Main.P() + _pathServer);
                try
                {
                    string tipo = _CalezipFileHash[_pathServer].Item1;
                    //Si es un file, lo copia
                    if (tipo == Resources.Main.p())
                    {
                        // The manifest entry named by Resources.Main.q() is never copied.
                        if (_pathServer != Resources.Main.q())
                        {
                            File.Copy(CombineInside(_dirServer, _pathServer), CombineInside(_dirWorking, _pathServer), true);
                        }
                    }
                    //Si es un directorio genera todos sus directorios hijos y archivos dentro
                    else if (tipo == Resources.Main.Q())
                    {
                        // These two folder names are also skipped when local hashes are computed,
                        // so they are never compared or copied.
                        if (_pathServer == Resources.Main.R() || _pathServer == Resources.Main.r())
                        {
                            continue;
                        }

                        CopyAll(new DirectoryInfo(CombineInside(_dirServer, _pathServer)),
                            new DirectoryInfo(CombineInside(_dirWorking, _pathServer)));
                    }
                }
                catch (Exception ex)
                {
                    Log.Write(Environment.NewLine);
                    Log.Write(DateTime.Now.ToString());
                    Log.Write(Resources.Main.S() + _pathServer + Resources.Main.s() + ex.Message);
                    Log.Write(Environment.NewLine);
                    // A failure on the Resources.Main.R() entry is logged but does not mark the
                    // run as failed.
                    if (_pathServer != Resources.Main.R())
                    {
                        hasOGProblem = true;
                    }
                }
            }

            Log.Close();
            // The completion handler reads this bool. It is true only when every logged failure
            // was for the Resources.Main.R() entry.
            e.Result = !hasOGProblem;
            if (hasOGProblem)
            {
                MessageBox.Show($"{Resources.Main.T()}{Environment.NewLine}{Resources.Main.t()}", Resources.Main.U(), MessageBoxButtons.OK);
            }
        }

        /// <summary>
        /// Resolves relative against baseDir and throws IOException if the result lands outside it.
        /// Example: with base C:\w and relative ..\x, the full path C:\x does not start with C:\w\
        /// and throws. The appended separator also keeps C:\w2\a from passing as inside C:\w. A
        /// rooted relative path replaces the base in Path.Combine, so it fails the same check.
        /// </summary>
        private static string CombineInside(DirectoryInfo baseDir, string relative)
        {
            string basePath = Path.GetFullPath(baseDir.FullName).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar;
            string fullPath = Path.GetFullPath(Path.Combine(basePath, relative));
            if (!fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase))
            {
                throw new IOException("La ruta queda fuera de la carpeta: " + relative);
            }

            return fullPath;
        }

        /// <summary>
        /// Copies recursively and overwrites existing files, but never deletes target files that
        /// are absent from the source. Any subfolder named Resources.Main.u() is skipped at every
        /// depth.
        /// </summary>
        private void CopyAll(DirectoryInfo source, DirectoryInfo target) // Metodo para copiar y sincronizar los archivos del server al working
        {
            Directory.CreateDirectory(target.FullName);

            foreach (FileInfo fi in source.GetFiles())
            {
                fi.CopyTo(Path.Combine(target.FullName, fi.Name), true);
            }

            foreach (DirectoryInfo diSourceSubDir in source.GetDirectories())
            {
                if (diSourceSubDir.Name == Resources.Main.u())
                {
                    continue;
                }

                DirectoryInfo nextTargetSubDir = target.CreateSubdirectory(diSourceSubDir.Name);
                CopyAll(diSourceSubDir, nextTargetSubDir);
            }
        }

        /// <summary>
        /// Each manifest line after the first must be "type:path:hash". A line with fewer than
        /// three fields throws IndexOutOfRangeException, and a repeated path makes Dictionary.Add
        /// throw.
        /// </summary>
        private void GetFilesHash(DirectoryInfo dir, ref Dictionary<string, Tuple<string, string>> dic) // metodo para leer el codigo hash de cada archivo desde la lista del server
        {
            if (File.Exists(Path.Combine(dir.FullName, Resources.Main.F())))
            {
                string[] listFiles = File.ReadAllLines(Path.Combine(dir.FullName, Resources.Main.F()));
                // tipo:archivo:hash

                for (int i = 1; i < listFiles.Count(); i++)
                {
                    string[] line = listFiles[i].Split(':');

                    dic.Add(line[1], Tuple.Create(line[0], line[2]));
                }
            }
            else
            {
                MessageBox.Show($"{Resources.Main.V()}{Environment.NewLine}{Resources.Main.d()}", Resources.Main.E());
                Application.Exit();
            }
        }


        /// <summary>
        /// Only top-level entries of dir are hashed, and keys are bare names. This updater's own
        /// executable, its assembly name plus Resources.Main.aP(), is excluded both from the total
        /// reported first and from the loop.
        /// </summary>
        private void GetFilesHash(DirectoryInfo dir, ref Dictionary<string, string> dic) // metodo para calcular el codigo hash de cada archivo y directorio
        {
            _bgWorker.ReportProgress(0, Resources.Main.N() + (dir.GetFiles().Where(f => f.Name != Assembly.GetExecutingAssembly().GetName().Name + Resources.Main.aP()).Count() + dir.GetDirectories().Count()));

            int MyCounter = 0;
            foreach (FileInfo file in dir.GetFiles().Where(f => f.Name != Assembly.GetExecutingAssembly().GetName().Name + Resources.Main.aP()))
            {
                _bgWorker.ReportProgress(0, Resources.Main.o() + MyCounter++ + Resources.Main.v() + file.Name);
                // ComputeHash produces the digest bytes, and ComputeMD5Hash only turns them into
                // text.
                dic.Add(file.Name, ComputeMD5Hash(_md5.ComputeHash(File.ReadAllBytes(file.FullName))));
            }

            foreach (DirectoryInfo sub in dir.GetDirectories())
            {
                _bgWorker.ReportProgress(0, Resources.Main.o() + MyCounter++ + Resources.Main.v() + sub.Name);
                // The counter is advanced and reported before this skip, so skipped folders still
                // move the progress value.
                if (sub.Name == Resources.Main.R() || sub.Name == Resources.Main.r())
                {
                    continue;
                }

                // A folder's hash is the MD5 of the concatenated MD5 digests of its files. It
                // therefore depends on the order GetFiles returns them, and it matches the
                // manifest only if that hash was built the same way.
                List<byte> listBytes = new List<byte>();
                GetFilesHashPlane(sub, ref MyCounter, dir, ref listBytes);
                string plane = ComputeMD5Hash(_md5.ComputeHash(listBytes.ToArray()));
                dic.Add(sub.Name, plane);
                listBytes.Clear();
                listBytes = null;
            }
        }

        /// <summary>
        /// Appends one 16-byte MD5 digest per file matching Resources.Main.W() anywhere under sub.
        /// It reads each whole file into memory, and a folder with no matching files contributes
        /// nothing.
        /// </summary>
        private void GetFilesHashPlane(DirectoryInfo sub, ref int mycounter, DirectoryInfo dir, ref List<byte> listBytes)
        {
            foreach (FileInfo file in sub.GetFiles(Resources.Main.W(), SearchOption.AllDirectories))
            {
                listBytes.AddRange(_md5.ComputeHash(File.ReadAllBytes(file.FullName)));
            }
        }

        /// <summary>
        /// Computes no hash itself: it concatenates each byte formatted with the Resources.Main.w()
        /// format string, in order.
        /// </summary>
        private string ComputeMD5Hash(byte[] md5Data)
        {
            StringBuilder mySB = new StringBuilder();
            for (int i = 0; i < md5Data.Length; i++)
            {
                mySB.Append(md5Data[i].ToString(Resources.Main.w()));
            }

            return mySB.ToString();
        }

        /// <summary>
        /// When path equals Resources.Main.a(), the search starts at the application's startup
        /// folder. If an executable is found, the returned folder becomes that executable's own
        /// folder, which may be a subfolder; if not, the path is empty and the folder stays the
        /// starting one.
        /// </summary>
        private Tuple<string, DirectoryInfo> GetPathCale(string path = "")
        {
            var wrkDir = new DirectoryInfo(path == Resources.Main.a() ? Application.StartupPath : path);
            if (!HasWriteAccessToFolder(wrkDir.FullName, FileSystemRights.Read | FileSystemRights.Write))
            {
                MessageBox.Show($"{Resources.Main.X()}{Environment.NewLine}{Resources.Main.x()}{wrkDir}", Resources.Main.Y(), MessageBoxButtons.OK);
                Close();
                return null;
            }

            string calezipExe = SearchCalezipExe(wrkDir, Resources.Main.y());
            if (!string.IsNullOrEmpty(calezipExe))
            {
                wrkDir = new DirectoryInfo(Path.GetDirectoryName(calezipExe));
            }

            return Tuple.Create(calezipExe, wrkDir);
        }

        /// <summary>
        /// Returns the first file matching busqueda in any subfolder whose company name or file
        /// description, lowercased, contains Resources.Main.Z(). Both fields must be non-null to be
        /// tested. As a side effect it stores the description in _Descripcion, and it returns
        /// string.Empty when nothing matches.
        /// </summary>
        private string SearchCalezipExe(DirectoryInfo dir, string busqueda)
        {
            foreach (var file in dir.GetFiles(busqueda, SearchOption.AllDirectories))
            {
                if (FileVersionInfo.GetVersionInfo(file.FullName).CompanyName != null && FileVersionInfo.GetVersionInfo(file.FullName).FileDescription != null)
                {
                    if (FileVersionInfo.GetVersionInfo(file.FullName).CompanyName.ToLower().Contains(Resources.Main.Z()) || 
                        FileVersionInfo.GetVersionInfo(file.FullName).FileDescription.ToLower().Contains(Resources.Main.Z()))
                    {
                        if (FileVersionInfo.GetVersionInfo(file.FullName).FileDescription != null)
                        {
                            _Descripcion = FileVersionInfo.GetVersionInfo(file.FullName).FileDescription;
                        }

                        return file.FullName;
                    }
                }
            }

            return string.Empty;
        }

        /// <summary>
        ///     Verifica si en la ruta existen los permisos especificados.
        /// </summary>
        /// <param name="folderName">Ruta de la carpeta</param>
        /// <param name="permission">Ej: FileSystemRights.Write</param>
        private static bool HasWriteAccessToFolder(string folderName, FileSystemRights permission)
        {
            // Decides from the folder's explicit and inherited ACL rules that name the current
            // user or one of its groups, in collection order. A Deny rule sharing any requested
            // bit returns false. An Allow rule covering every requested bit returns true: asking
            // Read|Write, an Allow of only Read does not decide and the search goes on. Any
            // exception, or no deciding rule, gives false.
            if (string.IsNullOrEmpty(folderName))
            {
                return false;
            }

            try
            {
                AuthorizationRuleCollection rules = Directory.GetAccessControl(folderName).GetAccessRules(true, true, typeof(SecurityIdentifier));
                var identity = WindowsIdentity.GetCurrent();

                foreach (FileSystemAccessRule rule in rules)
                {
                    if (rule.IdentityReference.Equals(identity.User) || identity.Groups.Contains(rule.IdentityReference))
                    {
                        if (rule.AccessControlType == AccessControlType.Deny && (permission & rule.FileSystemRights) != 0)
                        {
                            return false;
                        }

                        if ((permission & rule.FileSystemRights) == permission)
                        {
                            if (rule.AccessControlType == AccessControlType.Allow)
                            {
                                return true;
                            }
                        }
                    }
                }
            }
            catch
            {
            }
            return false;
        }

        /// <summary>
        ///     Verifica si en la ruta existen los permisos especificados.
        /// </summary>
        /// <param name="path">Ruta del directorio o archivo.</param>
        /// <param name="permission">Ej: FileSystemRights.Write</param>
        private static bool HasWriteAccessToFile(string path, FileSystemRights permission)
        {
            // Looks only at rules whose identity is one of the user's groups, never the user
            // itself, and returns true on the first Allow rule covering every requested bit. Deny
            // rules never return false here; they are only passed over.
            if (string.IsNullOrEmpty(path))
            {
                return false;
            }

            try
            {
                AuthorizationRuleCollection rules = File.GetAccessControl(path).GetAccessRules(true, true, typeof(SecurityIdentifier));
                var identity = WindowsIdentity.GetCurrent();

                foreach (FileSystemAccessRule rule in rules)
                {
                    if (identity.Groups.Contains(rule.IdentityReference))
                    {
                        if ((permission & rule.FileSystemRights) == permission)
                        {
                            if (rule.AccessControlType == AccessControlType.Allow)
                            {
                                return true;
                            }
                        }
                    }
                }
            }
            catch
            {
            }
            return false;
        }

        private void Actualizar_Click(object sender, EventArgs e)
        {
            // The running instance is ended and the UI thread then waits two seconds. If a process
            // with the same id still exists, the update is abandoned and the form closes.
            if (_blnSistemaAbierto)
            {
                try
                {
                    Process.GetProcessById(_intThreadID).Kill();
                }
                catch (Exception)
                {
                }

                Thread.Sleep(2000);
                if (Process.GetProcesses().Any(p => p.Id == _intThreadID))
                {
                    MessageBox.Show($"{Resources.Main.z()}{_Descripcion}{Environment.NewLine}{Resources.Main.aA()}", Resources.Main.aa(), MessageBoxButtons.OK);
                    Close();
                    return;
                }
            }

            _lblSistemaAbierto.Visible = false;
            // Hiding the button keeps it from being clicked again while the worker runs, where a
            // second RunWorkerAsync would throw.
            _btnActualizar.Hide();

            _lblVersion.Text = Resources.Main.aB();
            _pbBar.Visible = true;
            _pbBar.Show();
            _abrirSistema.Visible = true;

            _bgWorker.RunWorkerAsync();
        }

        private void _x_cerrar_Click(object sender, EventArgs e)
        {
            // The checkbox becomes visible only once an update starts and is hidden again on
            // failure, so a successful update is the only time it can be shown and checked.
            if (_abrirSistema.Checked)
            {
                Process.Start(_pathCaleZipExe);
            }

            Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the controls and their layout. It also wires the close button and the Load event,
        /// which is what starts the whole check when the form is first shown.
        /// </summary>
        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(Sincronizator));
            _panel = new Panel();
            _lblSistemaAbierto = new Label();
            _lblVersion = new Label();
            _abrirSistema = new CheckBox();
            _pbBar = new ProgressBar();
            _btnActualizar = new Button();
            _btnCerrar = new Button();
            _pnlLogo = new Panel();
            _panel.SuspendLayout();
            SuspendLayout();
            // 
            // _panel
            // 
            _panel.BackColor = Color.White;
            _panel.BackgroundImageLayout = ImageLayout.Stretch;
            _panel.Controls.Add(_lblSistemaAbierto);
            _panel.Controls.Add(_lblVersion);
            _panel.Controls.Add(_abrirSistema);
            _panel.Controls.Add(_pbBar);
            _panel.Controls.Add(_btnActualizar);
            _panel.Controls.Add(_btnCerrar);
            _panel.Dock = DockStyle.Fill;
            _panel.Location = new Point(0, 0);
            _panel.Name = Resources.Main.ab();
            _panel.Size = new Size(535, 243);
            _panel.TabIndex = 2;
            // 
            // _lblSistemaAbierto
            // 
            _lblSistemaAbierto.Location = new Point(12, 200);
            _lblSistemaAbierto.Name = Resources.Main.aC();
            _lblSistemaAbierto.Size = new Size(283, 34);
            _lblSistemaAbierto.TabIndex = 5;
            _lblSistemaAbierto.Text = Resources.Main.ac();
            _lblSistemaAbierto.Visible = false;
            // 
            // _lblVersion
            // 
            _lblVersion.BackColor = Color.Transparent;
            _lblVersion.Location = new Point(12, 161);
            _lblVersion.Name = Resources.Main.M();
            _lblVersion.Size = new Size(511, 15);
            _lblVersion.TabIndex = 4;
            // 
            // _abrirSistema
            // 
            _abrirSistema.Anchor = AnchorStyles.None;
            _abrirSistema.AutoSize = true;
            _abrirSistema.BackColor = Color.Transparent;
            _abrirSistema.BackgroundImageLayout = ImageLayout.Stretch;
            _abrirSistema.Location = new Point(38, 213);
            _abrirSistema.Name = Resources.Main.aD();
            _abrirSistema.Size = new Size(15, 14);
            _abrirSistema.TabIndex = 3;
            _abrirSistema.UseVisualStyleBackColor = false;
            _abrirSistema.Visible = false;
            // 
            // _pbBar
            // 
            _pbBar.Anchor = AnchorStyles.None;
            _pbBar.BackColor = Color.DodgerBlue;
            _pbBar.Location = new Point(12, 181);
            _pbBar.MarqueeAnimationSpeed = 80;
            _pbBar.Name = Resources.Main.ad();
            _pbBar.Size = new Size(511, 16);
            _pbBar.TabIndex = 2;
            _pbBar.Visible = false;
            // 
            // _btnActualizar
            // 
            _btnActualizar.Anchor = AnchorStyles.None;
            _btnActualizar.BackColor = Color.Transparent;
            _btnActualizar.BackgroundImageLayout = ImageLayout.None;
            _btnActualizar.FlatAppearance.BorderSize = 0;
            _btnActualizar.FlatStyle = FlatStyle.Popup;
            _btnActualizar.Font = new Font(Resources.Main.aE(), 8.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            _btnActualizar.ForeColor = Color.Black;
            _btnActualizar.Location = new Point(369, 213);
            _btnActualizar.Name = Resources.Main.ae();
            _btnActualizar.Size = new Size(75, 21);
            _btnActualizar.TabIndex = 0;
            _btnActualizar.Text = Resources.Main.aF();
            _btnActualizar.UseVisualStyleBackColor = false;
            // 
            // _btnCerrar
            // 
            _btnCerrar.Anchor = AnchorStyles.None;
            _btnCerrar.BackColor = Color.Transparent;
            _btnCerrar.BackgroundImageLayout = ImageLayout.Stretch;
            _btnCerrar.FlatAppearance.BorderSize = 0;
            _btnCerrar.FlatStyle = FlatStyle.Popup;
            _btnCerrar.Font = new Font(Resources.Main.aE(), 8.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            _btnCerrar.ForeColor = Color.Black;
            _btnCerrar.Location = new Point(450, 213);
            _btnCerrar.Name = Resources.Main.af();
            _btnCerrar.Size = new Size(73, 21);
            _btnCerrar.TabIndex = 1;
            _btnCerrar.Text = Resources.Main.aG();
            _btnCerrar.UseVisualStyleBackColor = false;
            _btnCerrar.Click += _x_cerrar_Click;
            // 
            // _pnlLogo
            // 
            _pnlLogo.BackgroundImage = Properties.Resources.Logo;
            _pnlLogo.BackgroundImageLayout = ImageLayout.Stretch;
            _pnlLogo.Dock = DockStyle.Top;
            _pnlLogo.Location = new Point(0, 0);
            _pnlLogo.Name = Resources.Main.ag();
            _pnlLogo.Size = new Size(535, 148);
            _pnlLogo.TabIndex = 3;
            // 
            // Sincronizator
            // 
            AutoScaleDimensions = new SizeF(6F, 13F);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(535, 243);
            Controls.Add(_pnlLogo);
            Controls.Add(_panel);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            Icon = (Icon)resources.GetObject(Resources.Main.aH());
            MaximizeBox = false;
            Name = Resources.Main.ah();
            StartPosition = FormStartPosition.CenterScreen;
            Text = Resources.Main.aI();
            Load += Sincronizator_Load;
            _panel.ResumeLayout(false);
            _panel.PerformLayout();
            ResumeLayout(false);
        }
    }
}
