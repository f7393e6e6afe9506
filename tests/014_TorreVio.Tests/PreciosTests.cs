/*
 * Writes a weekly price table for the product mapped in slot 0 of the ini file and opens the
 * Precios page. After Cargar, the test moves calendarPVP and checks which week's prices the grid
 * shows and what the file holds afterwards. The year and week are worked out at run time from the
 * current year with GBpr.GetSemanadelYear, so the weeks at the turn of the year are found instead
 * of fixed.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using JalviRen;
using TorreVio.Pages;
using Xunit;

namespace TorreVio.Tests
{
    /// <summary>
    /// The weekly prices through the Precios page's own code: the prices of the week shown, saved
    /// to that week when another date is chosen.
    /// </summary>
    public class PreciosTests
    {
        [Fact]
        public void PricesOfTheLastWeekOfAYearAreSavedUnderThatYearWhenADateOfTheNextIsChosen()
        {
            string dir = Path.Combine(Path.GetTempPath(), "torrevio-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            GB.Direc = dir;
            GB.Comun = "01";
            new IniFile(dir + "\\ConfigLormevo01.ini").Write("codzalterio0", "PIN1");
            // the last week of the first year, the same week of the next year and a week of January
            var fin = new DateTime(DateTime.Now.Year - 1, 12, 26);
            var enero = new DateTime(fin.Year + 1, 1, 9);
            string yy1 = fin.ToString("yy"), yy2 = enero.ToString("yy");
            // ultima is the week number of late December; semanaEnero is the week of the January
            // date in the next year.
            string ultima = GBpr.GetSemanadelYear(fin.Day, fin.Month, fin.Year).ToString("D2");
            string semanaEnero = GBpr.GetSemanadelYear(enero.Day, enero.Month, enero.Year).ToString("D2");
            // The same week number appears under both years, with 30 for the next year and 10 for
            // the first, so the save has to pick the row by year as well as week.
            File.WriteAllText(Path.Combine(dir, "arpvs01.nsd"), "codigo\taño\tsemana\tprecio:N\n" +
                "PIN1\t" + yy2 + "\t" + ultima + "\t30\n" +
                "PIN1\t" + yy1 + "\t" + ultima + "\t10\n" +
                "PIN1\t" + yy2 + "\t" + semanaEnero + "\t20\n");
            File.WriteAllText(Path.Combine(dir, "artic01.nsd"), "codigo del articulo:K1\tdescripcion\nPIN1\tPiña\n");
            var p = new Precios();
            p.Cargar();

            p.calendarPVP.SelectedDate = fin;
            // The grid has one row for the single mapped product, showing the price of the week
            // just selected.
            var fila = p.grPrecios.ItemsSource.Cast<DataRowView>().First();
            fila.Row["precio"] = "11";
            // Moving to another date saves the edited week before the grid is reloaded.
            p.calendarPVP.SelectedDate = enero;

            var precios = File.ReadAllLines(Path.Combine(dir, "arpvs01.nsd")).Skip(1).Select(l => l.Split('\t'))
                .Where(c => c[2] == ultima).ToDictionary(c => c[1], c => c[3]);
            Assert.Equal("11", precios[yy1]);
            Assert.Equal("30", precios[yy2]);
        }

        [Fact]
        public void OpeningThePageShowsThePricesOfTheWeekShownAndChoosingAnotherDateKeepsThem()
        {
            string dir = Path.Combine(Path.GetTempPath(), "torrevio-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            GB.Direc = dir;
            GB.Comun = "01";
            new IniFile(dir + "\\ConfigLormevo01.ini").Write("codzalterio0", "PIN1");
            // the page opens on the date three days back
            var abierta = DateTime.Now.Date.AddDays(-3);
            string yy = abierta.ToString("yy"), semana = GBpr.GetSemanadelYear(abierta.Day, abierta.Month, abierta.Year).ToString("D2");
            File.WriteAllText(Path.Combine(dir, "arpvs01.nsd"), "codigo\taño\tsemana\tprecio:N\n" +
                "PIN1\t00\t01\t10\n" +
                "PIN1\t" + yy + "\t" + semana + "\t30\n");
            File.WriteAllText(Path.Combine(dir, "artic01.nsd"), "codigo del articulo:K1\tdescripcion\nPIN1\tPiña\n");
            var p = new Precios();
            p.Cargar();
            Assert.Equal("30", p.grPrecios.ItemsSource.Cast<DataRowView>().First().Row["precio"]);

            // Two weeks back, the week shown is saved as it stands and its row keeps the price 30.
            p.calendarPVP.SelectedDate = abierta.AddDays(-14);

            Assert.Contains("PIN1\t" + yy + "\t" + semana + "\t30", File.ReadAllLines(Path.Combine(dir, "arpvs01.nsd")));
        }

        [Fact]
        public void ALastDayOfDecemberInWeekOneShowsThePricesOfTheWeekOneItBelongsTo()
        {
            string dir = Path.Combine(Path.GetTempPath(), "torrevio-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            GB.Direc = dir;
            GB.Comun = "01";
            new IniFile(dir + "\\ConfigLormevo01.ini").Write("codzalterio0", "PIN1");
            // e.g. 29/12/2025, a Monday, in week 1 of 2026
            var diciembre = Enumerable.Range(DateTime.Now.Year - 1, 2).SelectMany(y => Enumerable.Range(29, 3).Select(d => new DateTime(y, 12, d)))
                .First(f => GBpr.GetSemanadelYear(f.Day, f.Month, f.Year) == 1);
            File.WriteAllText(Path.Combine(dir, "arpvs01.nsd"), "codigo\taño\tsemana\tprecio:N\n" +
                "PIN1\t" + diciembre.ToString("yy") + "\t01\t10\n" +
                "PIN1\t" + diciembre.AddYears(1).ToString("yy") + "\t01\t40\n");
            File.WriteAllText(Path.Combine(dir, "artic01.nsd"), "codigo del articulo:K1\tdescripcion\nPIN1\tPiña\n");
            var p = new Precios();
            p.Cargar();

            p.calendarPVP.SelectedDate = diciembre;

            // The page shows week 01 and the price 40, so it counts the late December day in week
            // 1 of the next year.
            Assert.Equal("01", p.clSemana.Text);
            Assert.Equal("40", p.grPrecios.ItemsSource.Cast<DataRowView>().First().Row["precio"]);
        }
    }
}
