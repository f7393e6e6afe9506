/*
 * Drives Autorize's main window as its caller would, by setting the command line, typing into the
 * boxes, clicking buttons and pressing keys, then checks the boxes, the autor01.nsd table and the
 * tmp folder. Each test first builds a fresh company folder with Datos, so no test sees another's
 * writes. Dialogs are answered in advance: Empresa.Responde queues what the next WPF window does
 * and Empresa.Elige what the next pick list does, so each must be set before the click that opens
 * it. Tests run one at a time because they share the registry key, that queue and the static
 * Environment.Argumentos.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Windows.Input;
using Autorize.Windows;
using WebUsuario;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Autorize.Tests
{
    /// <summary>
    /// The authorised people of a client (autor01.nsd) through Autorize's own window: the caller's
    /// command line, look-up, save, delete, the pickers and the code handed back to the caller.
    /// </summary>
    public class AutorizadosTests
    {
        const string Autor = "autor01.nsd";

        /// <summary>
        /// Client 4300000007 has authorised people 0001 and 0002 and client 4300000009 has its own
        /// 0001, so a look-up by code alone would be ambiguous and the tests can tell which client
        /// the window works on; the columns are in the file's own order, which differs from the
        /// screen's.
        /// </summary>
        static string Datos()
        {
            string dir = Empresa.Prepara("Cooperativa Uno");
            Empresa.Tabla(dir, Autor,
                "codigo cliente\tcodigo autorizado\tnombre\tnif\tdireccion\tpoblacion\tprovincia\tpais\tc.postal\ttelefonos\temail\tropo\tropo vto\tobservaciones\tcodigo pais\tcodigo provincia\tcodigo poblacion",
                "4300000007\t0001\tAna Pérez\t11111111A\tC/ Mayor 1\tMadrid\tMadrid\tEspaña\t28001\t600000001\tana@correo.es\tR-1\t31/12/25\tRecoge los lunes\tES\t28\t079",
                "4300000007\t0002\tLuis Gil\t22222222B\tC/ Sol 2\tMadrid\tMadrid\tEspaña\t28002\t600000002\t\t\t\t\tES\t28\t079",
                "4300000009\t0001\tEva Ruiz\t33333333C\tC/ Luna 3\tBarcelona\tBarcelona\tEspaña\t08001\t600000003\t\t\t\t\tES\t08\t019");
            // The geography rows are unsorted, Spain appears in three rows and Portugal has no
            // province, so the picker tests can check the sort order, one entry per country and
            // province and town lists limited to Spain.
            Empresa.Tabla(dir, "mundo00.nsd",
                "codigo pais iso2\tpais\tcodigo provincia\tprovincia\tcodigo municipio\tmunicipio",
                "PT\tPortugal\t\t\t\t",
                "ES\tEspaña\t28\tMadrid\t079\tMadrid",
                "ES\tEspaña\t28\tMadrid\t005\tAlcalá de Henares",
                "FR\tFrancia\t75\tParís\t056\tParís",
                "ES\tEspaña\t08\tBarcelona\t019\tBarcelona");
            return dir;
        }

        /// <summary>Starts Autorize as its caller does, with these arguments.</summary>
        static MainWindow Abre(params string[] argumentos)
        {
            // Element 0 plays the program's own path, as in a real command line; the caller's
            // arguments follow as company, client, the name of the file in tmp that receives the
            // chosen code, and the default code, with "nothing" meaning none. The window acts on
            // them while it is built, so they are set before new MainWindow().
            Environment.Argumentos = new[] { "Autorize.exe" }.Concat(argumentos).ToArray();
            return new MainWindow();
        }

        /// <summary>
        /// The sixteen boxes in screen order: code, name, NIF, ROPO and its expiry, the address
        /// fields, then the three codes in town, province, country order, which is the reverse of
        /// their order in the file.
        /// </summary>
        static string[] Cajas(MainWindow w)
        {
            return new[] { w.clCodigo, w.clNombre, w.clNif, w.clROPO, w.clROPOvto, w.clDireccion, w.clPoblacion, w.clProvincia, w.clPais,
                w.clCPostal, w.clTelefonos, w.clEmail, w.clObs, w.clCodPob, w.clCodPro, w.clCodPai }.Select(t => t.Text).ToArray();
        }

        /// <summary>
        /// Setting the code and then raising the box's lost-focus through PierdeFoco is what makes
        /// the window look the code up for the default client.
        /// </summary>
        static MainWindow Busca(string codigo)
        {
            var w = Abre();
            w.clCodigo.Text = codigo;
            w.clCodigo.PierdeFoco();
            return w;
        }

        [Fact]
        public void StartShowsTheDefaultAuthorisedPersonOfTheCallersClient()
        {
            Datos();

            // The 0001 of client 4300000009 must be shown, not that of 4300000007, and a default
            // code on the command line enables Autorizar at once.
            var w = Abre("01", "4300000009", "elegido.txt", "0001");

            Assert.Equal("0001", w.clCodigo.Text);
            Assert.Equal("Eva Ruiz", w.clNombre.Text);
            Assert.True(w.botAutorizar.IsEnabled);
        }

        [Fact]
        public void NothingOnTheCommandLineMeansNoDefaultPersonAndNoCodeToHandBack()
        {
            string dir = Datos();

            // With "nothing" as both return file and default code, Autorizar is still disabled
            // after a code is typed, so the click writes no file to tmp and leaves the window
            // open.
            var w = Abre("01", "4300000007", "nothing", "nothing");
            w.clCodigo.Text = "0001";
            w.botAutorizar.PerformClick();

            Assert.False(w.botAutorizar.IsEnabled);
            Assert.Empty(Directory.GetFiles(Path.Combine(dir, "tmp")));
            Assert.False(w.Cerrada);
        }

        /// <summary>Started with no arguments, the window works on client 4300000007 of company 01.</summary>
        [Fact]
        public void LeavingTheCodeLoadsThatPersonOfTheClient()
        {
            Datos();

            var w = Busca("0001");

            // Expected values follow Cajas' order, so the last three are town 079, province 28 and
            // country ES, taken from the record's final columns.
            Assert.Equal(new[] { "0001", "Ana Pérez", "11111111A", "R-1", "31/12/25", "C/ Mayor 1", "Madrid", "Madrid", "España", "28001", "600000001",
                "ana@correo.es", "Recoge los lunes", "079", "28", "ES" }, Cajas(w));
        }

        [Fact]
        public void GrabarAddsThePersonToTheClientAndClearsTheScreen()
        {
            string dir = Datos();
            var w = Abre();
            w.clCodigo.Text = "0003";
            w.clNombre.Text = "Marta Sanz";
            w.clNif.Text = "44444444D";
            w.clROPO.Text = "R-3";
            w.clROPOvto.Text = "30/06/26";
            w.clDireccion.Text = "C/ Río 4";
            w.clPoblacion.Text = "Alcalá de Henares";
            w.clProvincia.Text = "Madrid";
            w.clPais.Text = "España";
            w.clCPostal.Text = "28801";
            w.clTelefonos.Text = "600000004";
            w.clEmail.Text = "marta@correo.es";
            w.clObs.Text = "Solo mañanas";
            w.clCodPai.Text = "ES";
            w.clCodPro.Text = "28";
            w.clCodPob.Text = "005";

            w.Botgrabar.PerformClick();

            // The new record comes after the three existing ones and is in file order: client
            // 4300000007 first, then code, name, NIF, address through email, ROPO and expiry,
            // remarks, and country, province and town codes.
            Assert.Equal("4300000007|0003|Marta Sanz|44444444D|C/ Río 4|Alcalá de Henares|Madrid|España|28801|600000004|marta@correo.es|R-3|30/06/26|Solo mañanas|ES|28|005",
                Empresa.Registros(dir, Autor).Last());
            Assert.All(Cajas(w), c => Assert.Equal("", c));
        }

        [Fact]
        public void GrabarOfAKnownCodeRewritesItsRecordAndAnEmptyScreenWritesNothing()
        {
            string dir = Datos();
            var w = Busca("0002");
            w.clNombre.Text = "Luis Gil Gómez";

            // The first click rewrites record 0002 where it stands, at index 1 of three; the
            // second comes on the cleared screen and must add no empty record, so the count stays
            // 3.
            w.Botgrabar.PerformClick();
            w.Botgrabar.PerformClick();

            var registros = Empresa.Registros(dir, Autor);
            Assert.Equal(3, registros.Length);
            Assert.StartsWith("4300000007|0002|Luis Gil Gómez|22222222B|", registros[1]);
        }

        [Fact]
        public void BorrarAsksAndDeletesThePerson()
        {
            string dir = Datos();
            var w = Busca("0002");
            string pregunta = null;
            Empresa.Responde<Msg>(m => { pregunta = m.lblP.Text; m.Botaceptar.PerformClick(); });

            w.Botborrar.PerformClick();

            Assert.Equal("¿SEGURO QUE DESEA ELIMINAR LA FICHA?", pregunta);
            // Substring(0, 15) keeps client and code: ten digits, the bar and four digits; only
            // 0002 of client 4300000007 is gone.
            Assert.Equal(new[] { "4300000007|0001", "4300000009|0001" }, Empresa.Registros(dir, Autor).Select(r => r.Substring(0, 15)));
            Assert.All(Cajas(w), c => Assert.Equal("", c));
            // Opacity is checked to be 1 once the question has been answered.
            Assert.Equal(1, w.Opacity);
        }

        [Fact]
        public void BorrarCancelledOrOfAnUnknownCodeDeletesNothing()
        {
            string dir = Datos();
            var w = Busca("0002");
            Empresa.Responde<Msg>(m => m.Botcancelar.PerformClick());

            w.Botborrar.PerformClick();
            Assert.Equal("Luis Gil", w.clNombre.Text);
            // Mostradas counts the windows shown so far; the unknown code 0009 must open no
            // question at all, though the name left from 0002 is cleared.
            int vistas = System.Windows.Window.Mostradas.Count;
            w.clCodigo.Text = "0009";
            w.Botborrar.PerformClick();

            Assert.Equal(vistas, System.Windows.Window.Mostradas.Count);
            Assert.Equal("", w.clNombre.Text);
            Assert.Equal(3, Empresa.Registros(dir, Autor).Length);
        }

        [Fact]
        public void CancelarClearsTheScreenAndWritesNothing()
        {
            string dir = Datos();
            // The whole file is compared as text, so any change to any record fails the test.
            string antes = File.ReadAllText(Path.Combine(dir, Autor));
            var w = Busca("0001");

            w.Botcancelar.PerformClick();

            Assert.All(Cajas(w), c => Assert.Equal("", c));
            Assert.Equal(antes, File.ReadAllText(Path.Combine(dir, Autor)));
        }

        [Fact]
        public void BuscarListsTheClientsPeopleAndLoadsTheChosenOne()
        {
            Datos();
            var w = Abre();
            List<string> filas = null;
            Empresa.Responde<Visualiza>(v =>
            {
                // Only the two people of client 4300000007 are listed, in that order; index 1 is
                // 0002, whose address then fills the screen.
                filas = v.Clgrid.Items.Cast<DataRowView>().Select(r => r["codigo"] + "|" + r["nombre"] + "|" + r["nif"]).ToList();
                v.Clgrid.SelectedIndex = 1;
                v.botAutorizar.PerformClick();
            });

            w.botBuscarCodigo.PerformClick();

            Assert.Equal(new[] { "0001|Ana Pérez|11111111A", "0002|Luis Gil|22222222B" }, filas);
            Assert.Equal("0002", w.clCodigo.Text);
            Assert.Equal("C/ Sol 2", w.clDireccion.Text);
        }

        /// <summary>A closed list hands back no code, not the one chosen the time before.</summary>
        [Fact]
        public void BuscarClosedWithoutChoosingLeavesTheScreen()
        {
            Datos();
            var w = Abre();
            Empresa.Responde<Visualiza>(v => { v.Clgrid.SelectedIndex = 1; v.botAutorizar.PerformClick(); });
            w.botBuscarCodigo.PerformClick();
            w.clCodigo.Text = "0001";
            w.clCodigo.PierdeFoco();
            Visualiza segunda = null;
            // After the first list picked 0002 and typing then loaded 0001, the second list is
            // closed with Escape, and the window must keep 0001 rather than bring 0002 back.
            Empresa.Responde<Visualiza>(v => { segunda = v; v.Pulsa(Key.Escape); });

            w.botBuscarCodigo.PerformClick();

            Assert.True(segunda.Cerrada);
            Assert.Equal("0001", w.clCodigo.Text);
            Assert.Equal("Ana Pérez", w.clNombre.Text);
        }

        [Fact]
        public void PaisListsEachCountryOnceByNameAndFillsTheChosenOne()
        {
            Datos();
            var w = Abre();
            var vistos = new List<string>();
            // Elige picks the first row showing Francia in the next list and notes its rows; the
            // later Elige(null) cancels the second list, which must keep the earlier choice.
            Empresa.Elige("Francia", vistos);

            w.botCodPai.PerformClick();
            Empresa.Elige(null);
            w.botCodPai.PerformClick();

            // Spain's three rows give one entry and the list is in name order, España before
            // Francia before Portugal, though the table has Portugal first.
            Assert.Equal(new[] { "ES|España", "FR|Francia", "PT|Portugal" }, vistos);
            Assert.Equal("FR", w.clCodPai.Text);
            Assert.Equal("Francia", w.clPais.Text);
        }

        [Fact]
        public void ProvinciaListsTheSpanishProvincesAndFillsTheCountryToo()
        {
            Datos();
            var w = Abre();
            var vistos = new List<string>();
            Empresa.Elige("Barcelona", vistos);

            w.botCodPro.PerformClick();

            // Only Spanish provinces appear, Madrid once despite two town rows and France's 75 not
            // at all; picking a province also fills both country boxes.
            Assert.Equal(new[] { "08|Barcelona", "28|Madrid" }, vistos);
            Assert.Equal(new[] { "08", "Barcelona", "ES", "España" }, new[] { w.clCodPro.Text, w.clProvincia.Text, w.clCodPai.Text, w.clPais.Text });
        }

        [Fact]
        public void PoblacionListsTheTownsOfTheProvinceOrElseOfAllSpain()
        {
            Datos();
            var w = Abre();
            w.clCodPro.Text = "28";
            var deMadrid = new List<string>();
            Empresa.Elige("Alcalá", deMadrid);
            w.botCodPob.PerformClick();
            Assert.Equal(new[] { "005", "Alcalá de Henares", "28", "Madrid", "ES", "España" },
                new[] { w.clCodPob.Text, w.clPoblacion.Text, w.clCodPro.Text, w.clProvincia.Text, w.clCodPai.Text, w.clPais.Text });

            w.clCodPro.Text = "";
            var todas = new List<string>();
            Empresa.Elige("Barcelona", todas);
            w.botCodPob.PerformClick();

            // Each town row reads province.town code, province name, town name; with province 28
            // only Madrid's two towns are listed, with none every Spanish town but still not
            // France's.
            Assert.Equal(new[] { "28.005|Madrid|Alcalá de Henares", "28.079|Madrid|Madrid" }, deMadrid);
            Assert.Equal(new[] { "08.019|Barcelona|Barcelona", "28.005|Madrid|Alcalá de Henares", "28.079|Madrid|Madrid" }, todas);
            Assert.Equal(new[] { "019", "Barcelona", "08" }, new[] { w.clCodPob.Text, w.clPoblacion.Text, w.clCodPro.Text });
        }

        [Fact]
        public void AutorizarHandsTheCodeToTheCallerAndCloses()
        {
            string dir = Datos();
            var w = Abre("01", "4300000007", "elegido.txt", "nothing");
            w.clCodigo.Text = "0002";

            w.botAutorizar.PerformClick();

            // The code is written alone, with no line end, and the window closes after handing it
            // back.
            Assert.Equal("0002", File.ReadAllText(Path.Combine(dir, "tmp", "elegido.txt")));
            Assert.True(w.Cerrada);
        }

        [Fact]
        public void EscapeClosesOnlyAnEmptyScreen()
        {
            Datos();
            var w = Abre();
            w.clObs.Text = "pendiente";

            // Escape with remarks still typed must leave the window open; once every box is empty
            // it closes.
            w.Pulsa(Key.Escape);
            Assert.False(w.Cerrada);
            w.clObs.Text = "";
            w.Pulsa(Key.Escape);

            Assert.True(w.Cerrada);
        }
    }
}
