using System;
using System.Collections.Generic;
using System.IO;
using System.Windows.Forms;

namespace Fallen_Evolution_Configuration
{
    /// <summary>
    /// Reads and writes single keys of config/setup.ini in the executable's folder. Section and key
    /// names match without regard to case.
    /// </summary>
    static class IniHandler
    {
        static string IniPath
        {
            get { return Application.StartupPath + "/config/setup.ini"; }
        }

        /// <summary>
        /// Returns the key's value, or an empty string when the section or key is absent.
        /// </summary>
        public static string ReadIni(string section, string key)
        {
            string current = null;
            foreach (string line in File.ReadAllLines(IniPath))
            {
                if (IsSection(line, ref current))
                    continue;
                if (Same(current, section) && Same(KeyOf(line), key))
                    return line.Substring(line.IndexOf('=') + 1).Trim();
            }
            return "";
        }

        /// <summary>
        /// Sets the key's value and keeps every other line. An absent key is added at the end of its
        /// section, an absent section at the end of the file.
        /// </summary>
        public static void WriteIni(string section, string key, string value)
        {
            List<string> lines = new List<string>(File.ReadAllLines(IniPath));
            string current = null;
            int end = -1;
            for (int i = 0; i < lines.Count; i++)
            {
                if (IsSection(lines[i], ref current))
                {
                    if (Same(current, section))
                        end = i + 1;
                    continue;
                }
                if (!Same(current, section))
                    continue;
                if (Same(KeyOf(lines[i]), key))
                {
                    lines[i] = lines[i].Substring(0, lines[i].IndexOf('=') + 1) + value;
                    File.WriteAllLines(IniPath, lines);
                    return;
                }
                if (lines[i].Trim() != "")
                    end = i + 1;
            }
            if (end < 0)
            {
                lines.Add("[" + section + "]");
                end = lines.Count;
            }
            lines.Insert(end, key + "=" + value);
            File.WriteAllLines(IniPath, lines);
        }

        static bool IsSection(string line, ref string current)
        {
            string text = line.Trim();
            if (!(text.StartsWith("[") && text.EndsWith("]")))
                return false;
            current = text.Substring(1, text.Length - 2).Trim();
            return true;
        }

        static string KeyOf(string line)
        {
            int equals = line.IndexOf('=');
            return equals < 0 ? null : line.Substring(0, equals).Trim();
        }

        static bool Same(string name, string wanted)
        {
            return string.Equals(name, wanted, StringComparison.OrdinalIgnoreCase);
        }
    }
}
