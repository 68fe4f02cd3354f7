// Stand-in for System.Management (WMI) under Mono, where the real one throws NotImplementedException.
// Only what the programs call: Win32_Processor's ProcessorID and Win32_LogicalDisk's VolumeSerialNumber,
// both read from this machine (/proc/cpuinfo and the root file system's id).
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;

namespace System.Management
{
    public class PropertyData
    {
        internal PropertyData(string name, object value) { Name = name; Value = value; }
        public string Name { get; }
        public object Value { get; }
    }

    public class PropertyDataCollection
    {
        private readonly Dictionary<string, PropertyData> items = new Dictionary<string, PropertyData>(StringComparer.OrdinalIgnoreCase);
        internal void Add(string name, object value) { items[name] = new PropertyData(name, value); }
        public PropertyData this[string propertyName]
        {
            get
            {
                PropertyData p;
                if (!items.TryGetValue(propertyName, out p)) throw new ManagementException("Not found");
                return p;
            }
        }
    }

    public class ManagementException : SystemException
    {
        public ManagementException(string message) : base(message) { }
    }

    public class ManagementObject
    {
        public PropertyDataCollection Properties { get; } = new PropertyDataCollection();

        internal ManagementObject() { }

        /// <summary>Binds to one object by its WMI path; only Win32_LogicalDisk.DeviceID="..." is known.</summary>
        public ManagementObject(string path)
        {
            if (path == null || !path.StartsWith("Win32_LogicalDisk", StringComparison.OrdinalIgnoreCase))
                throw new ManagementException("Invalid object path");
            // Any Win32_LogicalDisk path gives the root file system's serial whatever DeviceID it
            // names, whereas WMI gives the serial of the disk named.
            Properties.Add("VolumeSerialNumber", Machine.RootVolumeSerial());
        }
    }

    public class ManagementObjectCollection : IEnumerable
    {
        private readonly List<ManagementObject> items;
        internal ManagementObjectCollection(List<ManagementObject> items) { this.items = items; }
        public int Count { get { return items.Count; } }
        public IEnumerator GetEnumerator() { return items.GetEnumerator(); }
    }

    public class ManagementClass
    {
        private readonly string className;
        public ManagementClass(string path) { className = path; }

        /// <summary>One object per processor of this machine (Win32_Processor only).</summary>
        public ManagementObjectCollection GetInstances()
        {
            if (!string.Equals(className, "Win32_Processor", StringComparison.OrdinalIgnoreCase))
                throw new ManagementException("Invalid class");
            var list = new List<ManagementObject>();
            foreach (var id in Machine.ProcessorIds())
            {
                var o = new ManagementObject();
                o.Properties.Add("ProcessorID", id);
                list.Add(o);
            }
            return new ManagementObjectCollection(list);
        }
    }

    internal static class Machine
    {
        /// <summary>A 16-hex-digit id per processor block of /proc/cpuinfo, from its family, model, stepping and flags.</summary>
        internal static IEnumerable<string> ProcessorIds()
        {
            string text = File.Exists("/proc/cpuinfo") ? File.ReadAllText("/proc/cpuinfo") : "";
            var blocks = text.Split(new[] { "\n\n" }, StringSplitOptions.RemoveEmptyEntries);
            foreach (var block in blocks)
            {
                var fields = block.Split('\n').Select(l => l.Split(new[] { ':' }, 2))
                    .Where(p => p.Length == 2).GroupBy(p => p[0].Trim())
                    .ToDictionary(g => g.Key, g => g.First()[1].Trim());
                string f;
                int family = fields.TryGetValue("cpu family", out f) ? ParseInt(f) : 0;
                int model = fields.TryGetValue("model", out f) ? ParseInt(f) : 0;
                int stepping = fields.TryGetValue("stepping", out f) ? ParseInt(f) : 0;
                uint signature = (uint)(((family & 0xF) << 8) | ((model & 0xF) << 4) | (stepping & 0xF) | ((model >> 4) << 16) | (Math.Max(0, family - 15) << 20));
                uint features = Fnv(fields.TryGetValue("flags", out f) ? f : "");
                // The id is built from a hash of the flags line and from family, model and
                // stepping, not read from CPUID as WMI's ProcessorId is.
                yield return features.ToString("X8") + signature.ToString("X8");
            }
        }

        /// <summary>The root file system's id (statvfs f_fsid) as 8 hex digits.</summary>
        internal static string RootVolumeSerial()
        {
            var buf = new byte[256];
            if (statvfs("/", buf) != 0) throw new ManagementException("statvfs failed");
            ulong fsid = BitConverter.ToUInt64(buf, 64);
            return ((uint)(fsid ^ (fsid >> 32))).ToString("X8");
        }

        [DllImport("libc", SetLastError = true)]
        private static extern int statvfs(string path, byte[] buf);

        private static int ParseInt(string s) { int v; return int.TryParse(s, out v) ? v : 0; }

        private static uint Fnv(string s)
        {
            uint h = 2166136261;
            foreach (char c in s) { h ^= c; h *= 16777619; }
            return h;
        }
    }
}
