// Stand-in for the Scripting.FileSystemObject COM object (Microsoft Scripting Runtime) and its Drive.
// Mono's CreateObject finds it by its ProgId among the assemblies beside the program. Drives are this
// machine's mount points; a drive letter such as "C:" means the root, as MONO_IOMAP's drive mapping did.
using System;
using System.IO;
using System.Runtime.InteropServices;

namespace Scripting
{
    public enum DriveTypeConst { UnknownType, Removable, Fixed, Remote, CDRom, RamDisk }

    [ProgId("Scripting.FileSystemObject")]
    [Guid("0D43FE01-F093-11CF-8940-00A0C9054228")]
    public class FileSystemObject
    {
        public bool DriveExists(string DriveSpec) { return Find(DriveSpec) != null; }

        public Drive GetDrive(string DriveSpec)
        {
            DriveInfo d = Find(DriveSpec);
            if (d == null) throw new IOException("Device unavailable");
            return new Drive(d);
        }

        public string GetDriveName(string Path)
        {
            DriveInfo d = Find(Path);
            return d == null ? "" : d.Name;
        }

        // The drive whose root is the longest start of the spec ("/", "/home/x", or "C:\" meaning the root).
        static DriveInfo Find(string spec)
        {
            if (spec.Length >= 2 && spec[1] == ':' && char.IsLetter(spec[0])) spec = spec.Substring(2);
            string p = spec.Replace('\\', '/').TrimEnd('/') + "/";
            DriveInfo best = null;
            foreach (DriveInfo d in DriveInfo.GetDrives())
                if (p.StartsWith(d.Name.TrimEnd('/') + "/", StringComparison.Ordinal) && (best == null || d.Name.Length > best.Name.Length)) best = d;
            return best;
        }
    }

    public class Drive
    {
        readonly DriveInfo d;

        internal Drive(DriveInfo d) { this.d = d; }

        public string Path { get { return d.Name; } }
        public string DriveLetter { get { return ""; } }   // mount points have no letter
        public bool IsReady { get { return d.IsReady; } }
        public string FileSystem { get { return d.DriveFormat; } }
        public int SerialNumber { get { return 0; } }     // .NET gives no volume serial number here
        public string VolumeName { get { return d.VolumeLabel; } }
        public object TotalSize { get { return (double)d.TotalSize; } }
        public object FreeSpace { get { return (double)d.AvailableFreeSpace; } }

        public DriveTypeConst DriveType
        {
            get
            {
                switch (d.DriveType)
                {
                    case System.IO.DriveType.Removable: return DriveTypeConst.Removable;
                    case System.IO.DriveType.Fixed: return DriveTypeConst.Fixed;
                    case System.IO.DriveType.Network: return DriveTypeConst.Remote;
                    case System.IO.DriveType.CDRom: return DriveTypeConst.CDRom;
                    case System.IO.DriveType.Ram: return DriveTypeConst.RamDisk;
                    default: return DriveTypeConst.UnknownType;
                }
            }
        }
    }
}
