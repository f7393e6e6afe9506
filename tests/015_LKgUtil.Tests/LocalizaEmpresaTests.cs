/*
 * Checks LkGutil.LocalizaEmpresa against a company file in a fresh temp folder. The folder, the
 * active file name and the program folder are written to the current user's registry Settings key.
 * The name comes from the file's first line, and the two-digit code comes from the file name.
 */
using System;
using System.IO;
using Microsoft.Win32;
using Xunit;

namespace LKgUtil.Tests {
    public class LocalizaEmpresaTests {
        /// <summary>
        /// Each call overwrites the same registry values, so LocalizaEmpresa sees only the latest
        /// company. A null firstLine leaves the company file uncreated.
        /// </summary>
        static string Company(string active, string firstLine) {
            string dir = Path.Combine(Path.GetTempPath(), "lkgutil-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            if (firstLine != null) File.WriteAllText(Path.Combine(dir, active), firstLine + "\r\nresto\r\n");
            using (RegistryKey rk = Registry.CurrentUser.CreateSubKey("SOFTWARE\\NSN\\Contanet_Gestion\\Settings")) {
                rk.SetValue("DATOS_DIR", dir);
                rk.SetValue("Active", active);
                rk.SetValue("Exe_Dir", "/opt/nsn");
            }
            return dir;
        }

        [Fact]
        public void ExistingCompanyFileGivesNameAndCode() {
            string dir = Company("EMPRE07.EMP", "Optica Central");
            LkGutil.Values v = new LkGutil().LocalizaEmpresa();
            Assert.Equal("Optica Central", v.NamEM);
            // "07" is expected from the digits in "EMPRE07.EMP", not from the file's contents.
            Assert.Equal("07", v.ComUN);
            Assert.Equal(dir, v.DirEC);
            Assert.Equal("/opt/nsn", v.DirEX);
            Assert.Equal("0", v.CodAP);
        }

        [Fact]
        public void MissingCompanyFileGivesFixedErrorText() {
            Company("EMPRE12.EMP", null);
            LkGutil.Values v = new LkGutil().LocalizaEmpresa();
            // A missing file still yields the code from its name, while the name becomes this
            // fixed text.
            Assert.Equal("empresa no localizable. Error", v.NamEM);
            Assert.Equal("12", v.ComUN);
        }
    }
}
