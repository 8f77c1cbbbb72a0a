// Stand-in for the controller's device: the rack file (path in IO_RACK, default rack.txt in the
// current folder) holds the module at each place and the values of its inputs and outputs.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;

namespace Device
{
    /// <summary>
    /// Lines "key=value"; blank lines and # comments are kept. Every call reads the file afresh,
    /// and a write changes its own line in place, or appends it when the key is new.
    /// </summary>
    internal static class Rack
    {
        public const int Ok = 0;
        /// <summary>The port is not open, or already open when opened again.</summary>
        public const int PortError = 1;
        /// <summary>No module answers at the place called.</summary>
        public const int TimeOut = 2;

        static string FilePath
        {
            get
            {
                string path = Environment.GetEnvironmentVariable("IO_RACK");
                return string.IsNullOrEmpty(path) ? "rack.txt" : path;
            }
        }

        static List<string> Lines()
        {
            return File.Exists(FilePath) ? File.ReadAllLines(FilePath).ToList() : new List<string>();
        }

        static int Find(List<string> lines, string key)
        {
            for (int i = 0; i < lines.Count; i++)
            {
                string line = lines[i].Trim();
                int equals = line.IndexOf('=');
                if (!line.StartsWith("#") && equals > 0 && line.Substring(0, equals).Trim() == key)
                    return i;
            }
            return -1;
        }

        /// <summary>The value of a key, or "" when the rack has none; at a place, its module.</summary>
        public static string Get(string key)
        {
            List<string> lines = Lines();
            int i = Find(lines, key);
            return i < 0 ? "" : lines[i].Substring(lines[i].IndexOf('=') + 1).Trim();
        }

        public static void Set(string key, string value)
        {
            List<string> lines = Lines();
            int i = Find(lines, key);
            if (i < 0)
                lines.Add(key + "=" + value);
            else
                lines[i] = key + "=" + value;
            File.WriteAllLines(FilePath, lines);
        }

        /// <summary>The items of a list, decimal or 0x hex; a missing item reads 0.</summary>
        public static double[] Numbers(string key, int count)
        {
            string[] items = Get(key).Split(',');
            double[] values = new double[count];
            for (int i = 0; i < count && i < items.Length; i++)
            {
                string item = items[i].Trim();
                if (item.StartsWith("0x", StringComparison.OrdinalIgnoreCase))
                    values[i] = ulong.Parse(item.Substring(2), NumberStyles.HexNumber);
                else
                    double.TryParse(item, NumberStyles.Float, CultureInfo.InvariantCulture, out values[i]);
            }
            return values;
        }

        public static double Number(string key, int index = 0)
        {
            return Numbers(key, index + 1)[index];
        }

        /// <summary>The bits of a number under a mask.</summary>
        public static ulong Bits(string key, ulong mask)
        {
            return (ulong)Number(key) & mask;
        }

        /// <summary>Fills the eight channels of data (or fewer, as data holds) from a list.</summary>
        public static void FillChannels(string key, float[] data)
        {
            double[] values = Numbers(key, 8);
            for (int channel = 0; channel < 8 && channel < data.Length; channel++)
                data[channel] = (float)values[channel];
        }

        /// <summary>Writes one item of a list, filling the items before it with 0.</summary>
        public static void SetItem(string key, int index, string value)
        {
            string old = Get(key);
            List<string> items = old == "" ? new List<string>() : old.Split(',').Select(s => s.Trim()).ToList();
            while (items.Count <= index)
                items.Add("0");
            items[index] = value;
            Set(key, string.Join(",", items));
        }

        public static string Text(float value)
        {
            return value.ToString(CultureInfo.InvariantCulture);
        }

        public static string Hex(ulong value)
        {
            return "0x" + value.ToString("X2");
        }

        /// <summary>Sets or clears one bit of a place's outputs.</summary>
        public static void SetBit(string place, int channel, int value)
        {
            ulong bits = (ulong)Number(place + ".do");
            bits = value != 0 ? bits | (1UL << channel) : bits & ~(1UL << channel);
            Set(place + ".do", Hex(bits));
        }
    }
}
