/*
 * Tests BaseDB.SaveWeb on the webar07.nsd table of a temp company 07 made active in the registry.
 * After LeerEmpresa and an article code, each test reopens the table through NSFile filtered on
 * codigo. This shows what reached disk: a new record, one changed in place, or none.
 */
using System;
using System.IO;
using System.Text;
using Microsoft.Win32;
using PubliWeb;
using WelraNex;
using Xunit;

namespace RepartosNet.Tests {
    // Page2 (publish toggle, page unload) and Page1 hand their work to BaseDB: the company comes
    // from the registry through NSGUTIL, the tables are webar<NN>.nsd and artic<NN>.nsd in it.
    public class BaseDBTests {
        /// <summary>
        /// webar07.nsd starts with its header line, followed by the given rows. artic07.nsd always
        /// holds article A100. Both are written as UTF-8.
        /// </summary>
        static string Empresa(string webar) {
            string dir = Path.Combine(Path.GetTempPath(), "publiweb-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            File.WriteAllText(Path.Combine(dir, "total07.gnt"), "Frutas del Norte\r\n");
            File.WriteAllText(Path.Combine(dir, "webar07.nsd"), "codigo:K1\tpublicar\n" + webar, Encoding.UTF8);
            File.WriteAllText(Path.Combine(dir, "artic07.nsd"), "codigo del articulo:K1\tdescripcion\nA100\tPiña tropical\n", Encoding.UTF8);
            using (RegistryKey rk = Registry.CurrentUser.CreateSubKey("SOFTWARE\\NSN\\Contanet_Gestion\\Settings")) {
                rk.SetValue("DATOS_DIR", dir);
                rk.SetValue("Active", "total07.gnt");
                rk.SetValue("Exe_Dir", dir);
            }
            return dir;
        }

        /// <summary>
        /// Each call opens the file afresh, so the check reads what SaveWeb wrote, not a cached
        /// copy.
        /// </summary>
        static NSFile Webar(string dir, string codigo) {
            NSFile f = new NSFile();
            f.OpenFile(Path.Combine(dir, "webar07.nsd"), dir);
            f.Filter("codigo = " + codigo);
            return f;
        }

        [Fact]
        public void PublishingANewArticleAddsItsWebRecord() {
            string dir = Empresa("");
            BaseDB bd = new BaseDB();
            // Each test calls LeerEmpresa before SaveWeb.
            bd.LeerEmpresa();
            bd.codigo = "A100";
            bd.SaveWeb(true);

            NSFile f = Webar(dir, "A100");
            Assert.Equal(1, f.RecordCount);
            Assert.Equal("S", f.Fields["publicar"]);
            // comun is static, so the company code read here stays set for later tests.
            Assert.Equal("07", BaseDB.comun);
        }

        [Fact]
        public void WithdrawingAPublishedArticleUpdatesItsRecordInPlace() {
            string dir = Empresa("A100\tS\nB200\tS\n");
            BaseDB bd = new BaseDB();
            bd.LeerEmpresa();
            bd.codigo = "A100";
            bd.SaveWeb(false);

            NSFile f = Webar(dir, "A100");
            Assert.Equal(1, f.RecordCount);
            // Withdrawing blanks publicar but keeps the record. With the filter cleared, both rows
            // are still there, and B200 is untouched.
            Assert.Equal("", f.Fields["publicar"]);
            f.Filter("");
            Assert.Equal(2, f.RecordCount);
            Assert.Equal("S", Webar(dir, "B200").Fields["publicar"]);
        }

        /// <summary>Page2 opened with no article code on the command line.</summary>
        [Fact]
        public void SavingWithNoArticleCodeWritesNoWebRecord() {
            string dir = Empresa("A100\tS\n");
            BaseDB bd = new BaseDB();
            bd.LeerEmpresa();
            // codigo is never assigned here, so SaveWeb runs with no article.
            bd.SaveWeb(true);

            // The filter becomes "codigo = " and must match nothing: no record with an empty code
            // was added.
            Assert.Equal(0, Webar(dir, "").RecordCount);
        }
    }
}
