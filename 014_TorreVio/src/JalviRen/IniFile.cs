/*
 * Reads and writes single keys of an INI-style text file by scanning it line by line on every
 * call. Nothing is cached: each Read rereads the file, and each Write rebuilds the whole line list
 * and writes it back. Both methods take the section from the argument or, when it is null, from
 * the running assembly's name. Section and key names are compared ignoring case, and lines are
 * trimmed before they are checked.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Text;

namespace JalviRen
{
    /// <summary>
    /// A settings file in INI form: "[section]" lines, then "key=value" lines. Without a section
    /// the program's name is used. A missing file, section or key reads as "".
    /// </summary>
    class IniFile
    {
        private readonly string path;
        /// <summary>
        /// Default section name, used whenever Section is null.
        /// </summary>
        private readonly string exe = Assembly.GetExecutingAssembly().GetName().Name;

        public IniFile(string IniPath)
        {
            path = IniPath;
        }

        public string Read(string Key, string Section = null)
        {
            if (!File.Exists(path)) return "";
            string seccion = "";
            foreach (var linea in File.ReadAllLines(path, Encoding.Default))
            {
                var l = linea.Trim();
                if (l.StartsWith("[") && l.EndsWith("]"))
                {
                    seccion = l.Substring(1, l.Length - 2);
                    continue;
                }
                int igual = l.IndexOf('=');
                // A line counts only inside the wanted section and only with a non-empty key
                // before its first '='; keys above any header belong to no named section and match
                // only when Section is an empty string.
                if (igual > 0 && string.Equals(seccion, Section ?? exe, StringComparison.OrdinalIgnoreCase)
                    && string.Equals(l.Substring(0, igual).Trim(), Key, StringComparison.OrdinalIgnoreCase))
                {
                    // The first match wins, and the value keeps any spaces after '=': the trimmed
                    // line "k= a" gives " a".
                    return l.Substring(igual + 1);
                }
            }
            return "";
        }

        public void Write(string Key, string Value, string Section = null)
        {
            string buscada = Section ?? exe;
            var lineas = File.Exists(path) ? new List<string>(File.ReadAllLines(path, Encoding.Default)) : new List<string>();
            int inicio = -1, fin = lineas.Count;
            for (int i = 0; i < lineas.Count; i++)
            {
                var l = lineas[i].Trim();
                if (!(l.StartsWith("[") && l.EndsWith("]"))) continue;
                // The scan stops at the first header after the wanted one, so fin marks where the
                // section ends; with no later header, fin stays at the line count.
                if (inicio >= 0) { fin = i; break; }
                if (string.Equals(l.Substring(1, l.Length - 2), buscada, StringComparison.OrdinalIgnoreCase)) inicio = i;
            }

            // A missing section, or a missing file, gets the header and the key appended at the
            // end.
            if (inicio < 0)
            {
                lineas.Add("[" + buscada + "]");
                lineas.Add(Key + "=" + Value);
            }
            else
            {
                int donde = -1;
                for (int i = inicio + 1; i < fin; i++)
                {
                    int igual = lineas[i].IndexOf('=');
                    if (igual > 0 && string.Equals(lineas[i].Substring(0, igual).Trim(), Key, StringComparison.OrdinalIgnoreCase)) { donde = i; break; }
                }
                // An existing key is replaced in place. A new key goes at fin, the end of its
                // section: writing y=2 to [A] in "[A]","x=1","[B]" inserts it at index 2, before
                // "[B]".
                if (donde >= 0) lineas[donde] = Key + "=" + Value;
                else lineas.Insert(fin, Key + "=" + Value);
            }
            File.WriteAllLines(path, lineas, Encoding.Default);
        }
    }
}
