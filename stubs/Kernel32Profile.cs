// Stands in for the INI-file functions of Windows' kernel32.dll (GetPrivateProfileStringA and
// GetPrivateProfileStringW, WritePrivateProfileStringA) under the names ModuleBase declares them
// with. Mono has no kernel32: these read and write the INI file itself.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace Kernel32
{
    public static class Profile
    {
        // The file's lines; a missing file has none.
        static List<string> ReadLines(string file)
        {
            return File.Exists(file) ? new List<string>(File.ReadAllLines(file, Encoding.Default)) : new List<string>();
        }

        static bool IsSection(string line, out string name)
        {
            string t = line.Trim();
            name = t.Length > 1 && t[0] == '[' && t.EndsWith("]") ? t.Substring(1, t.Length - 2).Trim() : null;
            return name != null;
        }

        static bool IsKey(string line, out string key, out string value)
        {
            int eq = line.IndexOf('=');
            string t = line.TrimStart();
            key = value = null;
            if (eq < 0 || t.StartsWith(";")) return false;
            key = line.Substring(0, eq).Trim();
            value = line.Substring(eq + 1).Trim();
            if (value.Length > 1 && value[0] == '"' && value[value.Length - 1] == '"') value = value.Substring(1, value.Length - 2);
            return true;
        }

        // The lines of a section: from the line after its header (start) to the next header (end).
        static bool FindSection(List<string> lines, string section, out int start, out int end)
        {
            start = end = -1;
            for (int i = 0; i < lines.Count; i++)
            {
                string name;
                if (!IsSection(lines[i], out name)) continue;
                if (start >= 0) { end = i; return true; }
                if (string.Equals(name, section, StringComparison.OrdinalIgnoreCase)) start = i + 1;
            }
            end = lines.Count;
            return start >= 0;
        }

        /// <summary>
        /// Copies the key's value (or lpDefault) into lpReturnedString, cut to nSize - 1 characters,
        /// and returns the count copied. A key given as "" or Nothing lists the section's keys, each
        /// ended by a null character.
        /// </summary>
        public static int GetPrivateProfileString(string lpApplicationName, string lpKeyName, string lpDefault, ref string lpReturnedString, short nSize, string lpFileName)
        {
            List<string> lines = ReadLines(lpFileName);
            string result = lpDefault ?? "";
            int start, end;
            if (FindSection(lines, lpApplicationName, out start, out end))
            {
                var keys = new StringBuilder();
                for (int i = start; i < end; i++)
                {
                    string key, value;
                    if (!IsKey(lines[i], out key, out value)) continue;
                    if (string.IsNullOrEmpty(lpKeyName)) keys.Append(key).Append('\0');
                    else if (string.Equals(key, lpKeyName, StringComparison.OrdinalIgnoreCase)) { result = value; break; }
                }
                if (string.IsNullOrEmpty(lpKeyName)) result = keys.ToString();
            }
            if (result.Length > nSize - 1) result = result.Substring(0, Math.Max(0, nSize - 1));
            string buffer = lpReturnedString ?? "";
            lpReturnedString = result + (buffer.Length > result.Length ? buffer.Substring(result.Length) : "");
            return result.Length;
        }

        /// <summary>GetPrivateProfileStringW: the same on this platform.</summary>
        public static int GetPrivateProfileString2(string lpApplicationName, string lpKeyName, string lpDefault, ref string lpReturnedString, short nSize, string lpFileName)
        {
            return GetPrivateProfileString(lpApplicationName, lpKeyName, lpDefault, ref lpReturnedString, nSize, lpFileName);
        }

        /// <summary>
        /// Sets the key in the section, adding either where missing and creating the file. A Nothing
        /// key removes the whole section, a Nothing value removes the key. Returns 1, or 0 on failure.
        /// </summary>
        public static long WritePrivateProfileString(string lpApplicationName, string lpKeyName, string lpString, string lplFileName)
        {
            try
            {
                List<string> lines = ReadLines(lplFileName);
                int start, end;
                if (!FindSection(lines, lpApplicationName, out start, out end))
                {
                    if (lpKeyName == null || lpString == null) return 1;
                    lines.Add("[" + lpApplicationName + "]");
                    start = end = lines.Count;
                }
                if (lpKeyName == null)
                {
                    lines.RemoveRange(start - 1, end - start + 1);
                }
                else
                {
                    int found = -1;
                    for (int i = start; i < end && found < 0; i++)
                    {
                        string key, value;
                        if (IsKey(lines[i], out key, out value) && string.Equals(key, lpKeyName, StringComparison.OrdinalIgnoreCase)) found = i;
                    }
                    if (lpString == null) { if (found >= 0) lines.RemoveAt(found); }
                    else if (found >= 0) lines[found] = lpKeyName + "=" + lpString;
                    else lines.Insert(end, lpKeyName + "=" + lpString);
                }
                File.WriteAllLines(lplFileName, lines.ToArray(), Encoding.Default);
                return 1;
            }
            catch (IOException) { return 0; }
            catch (UnauthorizedAccessException) { return 0; }
        }
    }
}
