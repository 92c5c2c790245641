/*
 * Tests Sincronizator's private path-joining and file-hashing methods through reflection. Each
 * test works in its own temporary folder, which Dispose deletes. The tests expect CombineInside to
 * keep a listed path inside the base folder and to throw IOException otherwise. They expect
 * GetFilesHash to fill a dictionary keyed by file name whose values match for equal contents.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using updater;
using Xunit;

namespace updater.Tests
{
    /// <summary>
    /// The copy rules of the updater that do not rest on its hidden strings, through Sincronizator's
    /// own (private) methods.
    /// </summary>
    public class SincronizatorTests : IDisposable
    {
        /// <summary>
        /// Static and Instance together let one set of flags find both methods: CombineInside is
        /// invoked with a null target, GetFilesHash on an instance.
        /// </summary>
        private const BindingFlags Flags = BindingFlags.Instance | BindingFlags.Static | BindingFlags.NonPublic;
        private readonly DirectoryInfo _root;

        public SincronizatorTests()
        {
            // xUnit builds a new instance for each test, so the Guid gives every test a separate
            // folder.
            _root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "updaterTests_" + Guid.NewGuid().ToString("N")));
        }

        public void Dispose()
        {
            _root.Delete(true);
        }

        private static string CombineInside(DirectoryInfo baseDir, string relative)
        {
            MethodInfo m = typeof(Sincronizator).GetMethod("CombineInside", Flags);
            try
            {
                return (string)m.Invoke(null, new object[] { baseDir, relative });
            }
            catch (TargetInvocationException ex)
            {
                // Unwrapping lets Assert.Throws<IOException> see the method's own exception
                // instead of TargetInvocationException.
                throw ex.InnerException;
            }
        }

        private static Dictionary<string, string> HashuriLocale(Sincronizator s, DirectoryInfo dir)
        {
            // The parameter types pick the overload that takes the dictionary by ref; Invoke
            // writes the ref result back into args[1], which is read below.
            MethodInfo m = typeof(Sincronizator).GetMethod("GetFilesHash", Flags, null,
                new[] { typeof(DirectoryInfo), typeof(Dictionary<string, string>).MakeByRefType() }, null);
            object[] args = { dir, new Dictionary<string, string>() };
            m.Invoke(s, args);
            return (Dictionary<string, string>)args[1];
        }

        private DirectoryInfo Folder(string name, params string[] fileAndContent)
        {
            DirectoryInfo d = _root.CreateSubdirectory(name);
            // Arguments come in name/content pairs, so ("a.dll","unu","b.dll","doi") writes two
            // files.
            for (int i = 0; i < fileAndContent.Length; i += 2)
                File.WriteAllText(Path.Combine(d.FullName, fileAndContent[i]), fileAndContent[i + 1]);
            return d;
        }

        [Fact]
        public void CaleaDinListaRamaneInDosarulDeBaza()
        {
            DirectoryInfo app = Folder("app");
            Folder("app2");

            Assert.Equal(Path.Combine(app.FullName, "bin", "a.dll"), CombineInside(app, Path.Combine("bin", "a.dll")));
            Assert.Throws<IOException>(() => CombineInside(app, Path.Combine("..", "x.dll")));
            // A sibling folder whose name starts with the base name is outside too.
            Assert.Throws<IOException>(() => CombineInside(app, Path.Combine("..", "app2", "x.dll")));
            // An absolute path outside the base folder is rejected as well.
            Assert.Throws<IOException>(() => CombineInside(app, Path.Combine(_root.FullName, "x.dll")));
        }

        [Fact]
        public void FisiereleSchimbateSeDeosebescPrinHash()
        {
            string lista = Path.Combine(_root.FullName, "lista.txt");
            // The constructor is given a list file holding one path, under the server folder.
            File.WriteAllText(lista, Path.Combine(_root.FullName, "server", "app.exe"));
            using (Sincronizator s = new Sincronizator(lista))
            {
                Dictionary<string, string> server = HashuriLocale(s, Folder("server", "a.dll", "unu", "b.dll", "doi"));
                Dictionary<string, string> local = HashuriLocale(s, Folder("local", "a.dll", "unu", "b.dll", "doi modificat"));

                // Same content "unu" yields equal hashes, while "doi" against "doi modificat" must
                // differ.
                Assert.Equal(server["a.dll"], local["a.dll"]);
                Assert.NotEqual(server["b.dll"], local["b.dll"]);
            }
        }
    }
}
