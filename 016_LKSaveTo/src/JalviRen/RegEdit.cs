/*
 * Builds a registry path under HKEY_CURRENT_USER from a program name and a section, each with a
 * built-in default, and reads or writes one string value there. Reading returns an empty string
 * when the key or value is missing or an error occurs. Saving creates the key when needed and
 * overwrites the value.
 */
using System;
using Microsoft.Win32;

namespace JalviRen
{
    /// <summary>
    /// Wraps reads and writes of per-user settings under
    /// HKCU\SOFTWARE\TELROLIA\&lt;program&gt;\&lt;section&gt;.
    /// </summary>
    class RegEdit
    {
        public string Read_Registry(string key, string Section = null, string Default = null, string Program = null)
        {

            string _Value = "";
            string Sect = "Settings";
            string Prog = "Contanet_Gestion";


            // A non-null Section replaces the default section. A non-null Program replaces the
            // program and also empties the section, so the path ends right after the program name.
            if (Section != null)
            {
                Sect = Section;
            }

            if (Program != null)
            {
                Prog = Program;
                Sect = "";
            }

            // Any exception while opening or reading is swallowed, so callers cannot tell a
            // failure from a missing value; both give "".
            try
            {

                RegistryKey rk = Registry.CurrentUser.OpenSubKey("SOFTWARE\\TELROLIA\\" + Prog + "\\" + Sect);
                if (rk != null)
                {
                    Object ObjValor = rk.GetValue(key);
                    if (ObjValor != null)
                    {
                        // Non-string values such as DWORDs come back in their ToString form, e.g.
                        // 5 gives "5".
                        _Value = ObjValor.ToString();
                    }
                }
            }
            catch
            {
            }
            return _Value;
        }

        /// <summary>
        /// Save_REgistry
        /// </summary>
        /// <param name="key">key</param>
        /// <param name="Value">Value</param>

        public void Save_REgistry(string key, string Value, string Section = null, string Default = null, string Program = null)
        {
            string Sect = "Settings";
            string Prog = "Contanet_Gestion";

            if (Section != null)
            {
                Sect = Section;
            }

            if (Program != null)
            {
                Prog = Program;
                Sect = "";
            }

            if (Registry.CurrentUser.GetValue("SOFTWARE\\TELROLIA\\" + Prog  + "\\" + Sect, key) == null)
            {
                // CreateSubKey opens the key if it exists or creates the whole path otherwise.
                // SetValue then replaces any earlier value under that name.
                RegistryKey rk = Registry.CurrentUser.CreateSubKey("SOFTWARE\\TELROLIA\\" + Prog + "\\" + Sect);
                rk.SetValue(key, Value);

            }
            else
            {
                RegistryKey rk = Registry.CurrentUser.CreateSubKey("SOFTWARE\\TELROLIA\\" + Prog + "\\" + Sect);
                rk.SetValue(key, Value);
            }
        }
    }
}
