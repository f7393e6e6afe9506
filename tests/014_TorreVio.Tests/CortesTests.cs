/*
 * Builds a company in a new temporary directory with three harvest vouchers for two growers, one
 * line per voucher and the growers' table. It then opens the Cortes page and reads the voucher
 * numbers its grid lists, first for every grower and then after a grower code is typed and the box
 * is left.
 */
using System;
using System.IO;
using System.Linq;
using System.Data;
using JalviRen;
using TorreVio.Pages;
using Xunit;

namespace TorreVio.Tests
{
    /// <summary>The harvest vouchers of the Cortes page, through the page's own code.</summary>
    public class CortesTests
    {
        [Fact]
        public void TheVouchersAreListedOnceEachLatestFirstForAllGrowersAndForTheGrowerTyped()
        {
            string dir = Path.Combine(Path.GetTempPath(), "torrevio-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            GB.Direc = dir;
            GB.Comun = "01";
            File.WriteAllText(Path.Combine(dir, "cortg01.nsd"), "numero vale\tcuenta\tsemana\tfecha:D\n" +
                "1\t4400000046\t05\t01/02/24\n" +
                "2\t4400000046\t06\t08/02/24\n" +
                "3\t4400000047\t06\t09/02/24\n");
            // One line per voucher, so a listing that joined lines without grouping would still
            // show each voucher once.
            File.WriteAllText(Path.Combine(dir, "corag01.nsd"), "numero vale\tpiñas:N\tkilos:N\n1\t10\t20\n2\t5\t8\n3\t7\t9\n");
            File.WriteAllText(Path.Combine(dir, "ges1001.nsd"), "codigo:K1\tnombre\n4400000046\tFinca Uno\n4400000047\tFinca Dos\n");

            var p = new Cortes();
            Assert.Equal(new[] { "3", "2", "1" }, Vales(p));

            // The short code "46" selects the grower whose account ends in 46, leaving vouchers 2
            // and 1, newest first.
            p.clCosechero.Text = "46";
            p.clCosechero.RaiseLostFocus();
            Assert.Equal(new[] { "2", "1" }, Vales(p));
        }

        private static string[] Vales(Cortes p)
        {
            // The grid's rows name the voucher column nvale, not the file's "numero vale".
            return p.GrCodAlternativos.ItemsSource.Cast<DataRowView>().Select(f => f.Row["nvale"].ToString()).ToArray();
        }
    }
}
