// Stand-in for the HASP dongle API (namespace Aladdin.HASP) that FormatareControale calls.
// No dongle is attached here: Login always answers HaspNotFound, no session ever opens,
// and every file read or write on the key is refused, so each licence check stays in force.
using System;

namespace Aladdin.HASP
{
    /// <summary>Answers of the key API; only the ones callers test are named.</summary>
    public enum HaspStatus
    {
        StatusOk = 0,
        HaspNotFound = 1,
        InvalidVendorCode = 2,
        InvalidHandle = 3
    }

    /// <summary>Where a login may look for a key.</summary>
    [Flags]
    public enum FeatureOptions
    {
        Default = 0,
        NotLocal = 1,
        NotRemote = 2
    }

    /// <summary>The two memory files of a key.</summary>
    public enum HaspFiles
    {
        Main = 0,
        License = 1
    }

    /// <summary>A feature to log in to, with the options that limit where it is searched.</summary>
    public struct HaspFeature
    {
        private int _feature;
        private FeatureOptions _options;

        public HaspFeature(int feature)
        {
            _feature = feature;
            _options = FeatureOptions.Default;
        }

        public static HaspFeature ProgNumDefault
        {
            get { return new HaspFeature(0); }
        }

        public int Feature
        {
            get { return _feature; }
        }

        public FeatureOptions Options
        {
            get { return _options; }
        }

        public void SetOptions(FeatureOptions add, FeatureOptions remove)
        {
            _options = (_options & ~remove) | add;
        }
    }

    /// <summary>A session with a key. None can be opened here.</summary>
    public class Hasp : IDisposable
    {
        public const string KeyInfo = "keyinfo";

        private readonly HaspFeature _feature;
        private bool _disposed;

        public Hasp(HaspFeature feature)
        {
            _feature = feature;
        }

        public HaspFeature Feature
        {
            get { return _feature; }
        }

        public bool IsLoggedIn
        {
            get { return false; }
        }

        public bool IsValid()
        {
            return !_disposed && IsLoggedIn;
        }

        public HaspStatus Login(byte[] vendorCode)
        {
            return HaspStatus.HaspNotFound;
        }

        public HaspStatus Logout()
        {
            return HaspStatus.InvalidHandle;
        }

        public HaspStatus GetSessionInfo(string format, ref string info)
        {
            info = null;
            return HaspStatus.InvalidHandle;
        }

        public HaspFile GetFile(HaspFiles fileId)
        {
            return new HaspFile(this, fileId);
        }

        public void Dispose()
        {
            _disposed = true;
        }
    }

    /// <summary>A memory file of a key; with no session every access is refused.</summary>
    public class HaspFile
    {
        private readonly Hasp _owner;
        private readonly HaspFiles _fileId;

        internal HaspFile(Hasp owner, HaspFiles fileId)
        {
            _owner = owner;
            _fileId = fileId;
        }

        public HaspFiles FileId
        {
            get { return _fileId; }
        }

        public int FilePos { get; set; }

        public bool IsLoggedIn
        {
            get { return _owner.IsLoggedIn; }
        }

        public HaspStatus FileSize(ref int size)
        {
            size = 0;
            return HaspStatus.InvalidHandle;
        }

        public HaspStatus Read(byte[] buffer, int offset, int length)
        {
            return HaspStatus.InvalidHandle;
        }

        public HaspStatus Write(byte[] buffer, int offset, int length)
        {
            return HaspStatus.InvalidHandle;
        }
    }
}
