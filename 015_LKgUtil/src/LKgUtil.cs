/*
 * Reads company and installation settings from the current user's registry, plus the first line of
 * the active company's file in the data directory. LocalizaEmpresa gathers every setting into one
 * Values object, while each Get method reads a single setting on its own. No state is shared: each
 * call creates a new RegEdit and reads the registry again. RegEdit resolves key paths from a
 * program and section name, and can also write values back.
 */
using System;
using System.IO;

namespace LKgUtil {
    public class LkGutil {
        public LkGutil() { }

        /// <summary>
        /// Plain container filled by LocalizaEmpresa; every field is a string taken from the
        /// registry or the company file.
        /// </summary>
        public class Values {
            public string DirEC;      // directorio de datos de la empresa
            public string DirEX;      // directorio de ejecutables
            public string NamEM;       // nombre de la empresa
            public string ComUN;      // codigo de la empresa
            public string CodAP;
            public string Registro;   // numero de registro
            public string Version;    // version del erp
            public string RegistroToKen;
            
            public Values() { }
        }

        public Values LocalizaEmpresa() {
            Values values = new Values();
            JalviRen.RegEdit regEdit = new JalviRen.RegEdit();
            string dataDir = regEdit.Read_Registry("DATOS_DIR");
            string exeDir = regEdit.Read_Registry("Exe_Dir");
            string active = regEdit.Read_Registry("Active");
            string registro = regEdit.Read_Registry("Register");
            string version = regEdit.Read_Registry("VersionParche");
            string registroTk = regEdit.Read_Registry("VersionToken");
            // Taken before the try block, so an Active value shorter than seven characters
            // (including the empty string returned when it is missing) throws out of this method;
            // for example "ABCDE12" gives "12".
            string etiqUN = active.Substring(5, 2);
            string name = "";

            try
            {
                // The company file is the Active value joined to the data directory; its first
                // line is the company name, and an empty file yields null rather than the error
                // text.
                var reader = new StreamReader(dataDir + "\\" + active);
                name = reader.ReadLine();
            }
            catch (Exception)
            {
                // Any failure opening or reading the file becomes this placeholder name instead of
                // an exception.
                name = "empresa no localizable. Error";
            }

            values.DirEC = dataDir;
            values.DirEX = exeDir;
            values.NamEM = name;
            values.ComUN = etiqUN;
            values.Registro = registro;
            values.RegistroToKen = registroTk;
            values.Version = version;
            // CodAP is always set to "0" here, not read from the registry.
            values.CodAP = "0";
            
            return values;
        }
        
        /// <summary>
        /// Repeats LocalizaEmpresa's file lookup alone, with the same placeholder on failure.
        /// </summary>
        public string GetCompanyName()
        {
            JalviRen.RegEdit regEdit = new JalviRen.RegEdit();
            string dataDir = regEdit.Read_Registry("DATOS_DIR");
            string active = regEdit.Read_Registry("Active");
            string name = "";

            try
            {
                var reader = new StreamReader(dataDir + "\\" + active);
                name = reader.ReadLine();
            }
            catch (Exception)
            {
                name = "empresa no localizable. Error";
            }

            return name;
        }
        
        public string GetCompanyNumber()
        {
            JalviRen.RegEdit regEdit = new JalviRen.RegEdit();
            string active = regEdit.Read_Registry("Active");
            // Same rule as LocalizaEmpresa: characters at positions 5 and 6 of Active, throwing if
            // it is shorter than seven characters.
            return active.Substring(5, 2);
        }
        
        public string GetDataFolder()
        {
            JalviRen.RegEdit regEdit = new JalviRen.RegEdit();
            return regEdit.Read_Registry("DATOS_DIR");
        }
        
        public string GetExeFolder()
        {
            JalviRen.RegEdit regEdit = new JalviRen.RegEdit();
            return regEdit.Read_Registry("Exe_Dir");
        }
        
        public string GetRegistryNumber()
        {
            JalviRen.RegEdit regEdit = new JalviRen.RegEdit();
            string registro = regEdit.Read_Registry("Register");
            return registro;
        }

        public string GetERPVersion()
        {
            JalviRen.RegEdit regEdit = new JalviRen.RegEdit();
            return regEdit.Read_Registry("VersionParche");
        }

        public string GetTokenERPVersion()
        {
            JalviRen.RegEdit regEdit = new JalviRen.RegEdit();
            string registroTk = regEdit.Read_Registry("VersionToken");
            return registroTk;
        }
    }
}

namespace JalviRen {
    class RegEdit
    {
        /// <summary>
        /// Looks up key under HKEY_CURRENT_USER\SOFTWARE\NSN\&lt;program&gt;\&lt;section&gt; and
        /// returns its value as a string, or "" when the key path or value is missing or any
        /// exception occurs.
        /// </summary>
        public string Read_Registry(string key, string Section = null, string Default = null, string Program = null)
        {
            string keyReturn = "";

            // Defaults apply when the caller passes no Section or Program.
            string section = "Settings";
            string program = "Contanet_Gestion";

            if (Section != null)
            {
                section = Section;
            }

            if (Program != null)
            {
                program = Program;
                // Giving Program clears the section, so a Section argument is ignored whenever
                // Program is also passed.
                section = "";
            }
            
            try {
                Microsoft.Win32.RegistryKey rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\NSN\\" + program + "\\" + section);
                if (rk != null)
                {
                    object value = rk.GetValue(key);
                    if (value != null)
                    {
                        keyReturn = value.ToString();
                    }
                }
            } catch {}

            return keyReturn;
        }
        
        // metodo de escritura en registro del sistema
        public void Save_REgistry(string key, string Value, string Section = null, string Default = null, string Program = null)
        {
            // Builds the key path with the same defaults and override rules as Read_Registry.
            String section = "Settings";
            String program = "Contanet_Gestion";
            
            if (Section != null)
            {
                section = Section;
            }
            
            if (Program != null)
            {
                program = Program;
                section = "";
            }
            
            if (Microsoft.Win32.Registry.CurrentUser.GetValue("SOFTWARE\\NSN\\" + program + "\\" + section, key) == null) {
                // CreateSubKey opens the path if it exists or creates it, so the value is written
                // as a string whether or not the key was there before.
                Microsoft.Win32.RegistryKey rk2 = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\NSN\\" + program + "\\" + section);
                rk2.SetValue(key, Value);
            }
            else {
                Microsoft.Win32.RegistryKey rk2 = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\NSN\\" + program + "\\" + section);
                rk2.SetValue(key, Value);
            }

        }
    }
}
