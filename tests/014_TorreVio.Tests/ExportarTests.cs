/*
 * Sets up a company in a new temporary directory. Its ini file maps own product codes to buyer
 * codes by slot, and it has members, articles and dated harvest lines. Semana selects a run of
 * days, searches and picks the first grid row; a test then presses Exportar or Ver. The asserts
 * check the exported file's name, lines and byte order mark, the last message shown and the report
 * rows. Tests run one at a time because the double's message and window lists are static and grow
 * across tests.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows;
using JalviRen;
using TorreVio.Pages;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TorreVio.Tests
{
    /// <summary>
    /// The weekly production export to the buyer through the Exportar page's own code: the date
    /// range, the members' kilos per mapped product, the file and the report rows.
    /// </summary>
    public class ExportarTests
    {
        static string Empresa()
        {
            string dir = Path.Combine(Path.GetTempPath(), "torrevio-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Path.Combine(dir, "export"));
            GB.Direc = dir;
            GB.Comun = "01";
            // The mapping as the Configuracion page saves it: slot 5 has no buyer code.
            var ini = new IniFile(dir + "\\ConfigLormevo01.ini");
            ini.Write("CodigoCooperativa", "COOP1");
            ini.Write("folderexport", dir + "\\export");
            ini.Write("codlormevoexp0", "123"); ini.Write("codzalterio0", "PIN1");
            ini.Write("codlormevoexp3", "98765"); ini.Write("codzalterio3", "PIN2");
            ini.Write("codlormevoexp5", ""); ini.Write("codzalterio5", "PIN3");
            File.WriteAllText(Path.Combine(dir, "ges1001.nsd"), "codigo:K1\tnombre\n4400000045\tJuan  \n4400000046\tAna\n");
            File.WriteAllText(Path.Combine(dir, "artic01.nsd"), "codigo del articulo:K1\tdescripcion\nPIN1\tPiña\n");
            // In days 12 to 18, member 45 has two PIN1 lines, one PIN2 line and one unmapped OTRO
            // line. Member 46's PIN1 line falls on the 19th, and its PIN3 line sits in slot 5,
            // which has no buyer code.
            File.WriteAllText(Path.Combine(dir, "corag01.nsd"), "numero vale\tcuenta\tcodigo producto\tsemana\tyear\tkilos:N\tfecha:D\n" +
                "1\t4400000045\tPIN1\t7\t24\t1000\t12/02/24\n" +
                "2\t4400000045\tPIN1\t7\t24\t234\t18/02/24\n" +
                "3\t4400000045\tPIN2\t7\t24\t500\t14/02/24\n" +
                "4\t4400000045\tOTRO\t7\t24\t999\t14/02/24\n" +
                "5\t4400000046\tPIN1\t8\t24\t50\t19/02/24\n" +
                "6\t4400000046\tPIN3\t7\t24\t10\t15/02/24\n");
            return dir;
        }

        static Exportar Semana(int desde, int hasta)
        {
            var p = new Exportar();
            // Every day from desde to hasta is selected, then the search runs, and the first grid
            // row is selected before any button is pressed.
            for (int d = desde; d <= hasta; d++) p.calendar.SelectedDates.Add(new DateTime(2024, 2, d));
            p.BotBuscar.PerformClick();
            p.grExportar.SelectedIndex = 0;
            return p;
        }

        [Fact]
        public void ExportarWritesOneLinePerMemberAndMappedProductOfTheRange()
        {
            string dir = Empresa();
            var p = Semana(12, 18);

            p.BotExportar.PerformClick();

            // The file name is made from the first and last selected days, each as ddMMyy.
            string fichero = Path.Combine(dir, "export", "FicheroProduccion_120224_180224.txt");
            string hoy = DateTime.Now.ToString("yyyyMMdd");
            // Two lines come out. The PIN1 line sums 1000 and 234 to "001234,00" under buyer code
            // 123, padded to "00123". The PIN2 line has 500 under 98765. Each line starts with the
            // year and week of the lines, the cooperative code and the account's last six digits,
            // and ends with today as yyyyMMdd. OTRO, the line after the range and the slot with an
            // empty buyer code add nothing.
            Assert.Equal(new[] { "202407COOP1000045" + "00123" + "001234,00" + hoy, "202407COOP1000045" + "98765" + "000500,00" + hoy },
                File.ReadAllLines(fichero));
            // The file starts with the UTF-8 byte order mark.
            Assert.Equal(new byte[] { 0xEF, 0xBB, 0xBF }, File.ReadAllBytes(fichero).Take(3));
            Assert.Equal("Fichero generado con éxito", MessageBox.Mostrados.Last());
        }

        [Fact]
        public void ExportarWritesHalfKilosInTheTwoDecimalsOfTheKilosField()
        {
            string dir = Empresa();
            // A 12.5 kilo line for member 46 and PIN2 gives "000012,50", with a comma before the
            // two decimals.
            File.AppendAllText(Path.Combine(dir, "corag01.nsd"), "7\t4400000046\tPIN2\t7\t24\t12.5\t15/02/24\n");

            Semana(12, 18).BotExportar.PerformClick();

            Assert.Contains("202407COOP1000046" + "98765" + "000012,50" + DateTime.Now.ToString("yyyyMMdd"),
                File.ReadAllLines(Path.Combine(dir, "export", "FicheroProduccion_120224_180224.txt")));
        }

        [Fact]
        public void ExportarWithNothingInTheRangeWritesNoFile()
        {
            string dir = Empresa();
            // No harvest line falls on days 20 to 25.
            var p = Semana(20, 25);

            p.BotExportar.PerformClick();

            Assert.Empty(Directory.GetFiles(Path.Combine(dir, "export")));
            Assert.StartsWith("No hay datos que generar", MessageBox.Mostrados.Last());
        }

        [Fact]
        public void VerFillsTheReportRowsAndShowsInforme()
        {
            Empresa();
            var p = Semana(12, 18);

            p.Botver.PerformClick();

            // One report row per member and mapped product: the account, the name with its
            // trailing spaces trimmed, the padded buyer code and the kilos without decimals.
            Assert.Equal(new[] { "4400000045|Juan|00123|1234", "4400000045|Juan|98765|500" },
                GBpr.ListInforme.Select(r => r.col1 + "|" + r.col2 + "|" + r.col3 + "|" + r.col4));
            Assert.Equal("Informe", Window.Mostradas.Last());
        }
    }
}
