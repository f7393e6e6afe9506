/*
 * Exercises VisitaMeet through its MainWindow, the Consultas and Altas pages and the Clientes
 * window, using company files written by Datos. Datos rewrites ges1001.nsd with four accounts, the
 * world table, and the agent and zone lists, and returns the company folder so tests can read
 * records back with Empresa.Registros. The windows are driven as a user would: setting text,
 * leaving a box with PierdeFoco and clicking with PerformClick. Empresa.Responde and Empresa.Elige
 * preset the answers to the dialogs and pick lists a window opens, and Elige can also collect the
 * rows a list showed.
 */
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Windows;
using WebUsuario;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace VisitaMeet.Tests
{
    /// <summary>
    /// VisitaMeet through its own main window, pages and Clientes window: the active company, the
    /// client list, and the client record in ges1001.nsd with its pickers.
    /// </summary>
    public class VisitaMeetTests
    {
        /// <summary>
        /// The client table that every test reads or rewrites.
        /// </summary>
        const string Ges = "ges1001.nsd";

        /// <summary>
        /// The column order here is the field order of Empresa.Registros. That is why razon social
        /// sits fourth in the expected records, even though the window has no box for it. Account
        /// 4000000003 is the one the client lists leave out.
        /// </summary>
        static string Datos()
        {
            string dir = Empresa.Prepara("Cooperativa Uno");
            Empresa.Tabla(dir, Ges,
                "codigo\tnombre\tnif\trazon social\tagente\tzona\tpoblacion\tdireccion\tprovincia\tpais\tc.postal\ttelefonos\temail\tobservaciones\tcodigo pais\tcodigo provincia\tcodigo poblacion",
                "4300000007\tBar Pepe\tB11111111\tPepe y Cía SL\t01\t02\tMadrid\tC/ Mayor 1\tMadrid\tEspaña\t28001\t910000001\tbar@correo.es\tCierra lunes\tES\t28\t079",
                "4000000003\tProveedor Uno\tB22222222\t\t\t\t\t\t\t\t\t\t\t\t\t\t",
                "4300000012\tAlmacenes Zeta\tB33333333\t\t02\t01\tBarcelona\tC/ Luna 3\tBarcelona\tEspaña\t08001\t930000003\t\t\tES\t08\t019",
                "4300000005\tCafé Luna\tB44444444\t\t01\t01\tAlcalá de Henares\tC/ Río 4\tMadrid\tEspaña\t28801\t910000004\t\t\tES\t28\t005");
            Empresa.Tabla(dir, "mundo00.nsd",
                "codigo pais iso2\tpais\tcodigo provincia\tprovincia\tcodigo municipio\tmunicipio",
                "ES\tEspaña\t28\tMadrid\t079\tMadrid",
                "ES\tEspaña\t28\tMadrid\t005\tAlcalá de Henares",
                "FR\tFrancia\t75\tParís\t056\tParís",
                "ES\tEspaña\t08\tBarcelona\t019\tBarcelona");
            Empresa.Tabla(dir, "agentes.con", "01\tAgente uno", "02\tAgente dos");
            Empresa.Tabla(dir, "zona.con", "01\tZona norte", "02\tZona sur");
            return dir;
        }

        /// <summary>The Clientes window as the Altas page opens it, once the program has started.</summary>
        static Clientes Ventana()
        {
            // Only the construction of the main window matters; the instance is discarded.
            new MainWindow();
            return new Clientes();
        }

        static Clientes Busca(string codigo)
        {
            var c = Ventana();
            c.clCodigo.Text = codigo;
            // PierdeFoco raises LostFocus, handled by Cl_LostFocus, which loads the record for the
            // typed code.
            c.clCodigo.PierdeFoco();
            return c;
        }

        /// <summary>
        /// Returns the box texts in a fixed order of its own, with the country, province and town
        /// codes last.
        /// </summary>
        static string[] Cajas(Clientes c)
        {
            return new[] { c.clCodigo, c.clNombre, c.clNif, c.clAgente, c.clZona, c.clDireccion, c.clPoblacion, c.clProvincia, c.clPais,
                c.clCPostal, c.clTelefonos, c.clEmail, c.clObs, c.clCodPai, c.clCodPro, c.clCodPob }.Select(t => t.Text).ToArray();
        }

        [Fact]
        public void StartShowsTheActiveCompanyAndTheMenuLeadsToEachPage()
        {
            Datos();
            var w = new MainWindow();
            // The start page shows "01" before the company name.
            Assert.Equal("01 Cooperativa Uno", Assert.IsType<Inicio>(w.Frame.Content).LblEmpresa.Text);

            w.ConsultasItem.Clic();
            Assert.IsType<Consultas>(w.Frame.Content);
            w.AltasItem.Clic();
            Assert.IsType<Altas>(w.Frame.Content);
            // Choosing Salir closes the main window.
            w.SalirItem.Clic();

            Assert.True(w.Cerrada);
        }

        [Fact]
        public void ConsultasListsTheClientAccountsByName()
        {
            Datos();
            var w = new MainWindow();

            w.ConsultasItem.Clic();

            var filas = ((Consultas)w.Frame.Content).GrClientes.Items.Cast<DataRowView>()
                .Select(r => string.Join("|", r.Row.ItemArray)).ToList();
            // Rows are sorted by name and show code, name, town, phones, agent and zone. Account
            // 4000000003 is missing.
            Assert.Equal(new[] {
                "4300000012|Almacenes Zeta|Barcelona|930000003|02|01",
                "4300000007|Bar Pepe|Madrid|910000001|01|02",
                "4300000005|Café Luna|Alcalá de Henares|910000004|01|01" }, filas);
        }

        [Fact]
        public void AltasOpensTheClientsWindow()
        {
            Datos();
            var w = new MainWindow();
            w.AltasItem.Clic();
            string nombre = null;
            // The action runs while the Clientes window is shown during the click below, so nombre
            // is already set when the click returns.
            Empresa.Responde<Clientes>(c => { c.clCodigo.Text = "4300000005"; c.clCodigo.PierdeFoco(); nombre = c.clNombre.Text; });

            ((Altas)w.Frame.Content).BotClientes.PerformClick();

            Assert.Equal("Café Luna", nombre);
        }

        [Fact]
        public void LeavingTheCodeLoadsTheClient()
        {
            Datos();

            var c = Busca("4300000007");

            Assert.Equal(new[] { "4300000007", "Bar Pepe", "B11111111", "01", "02", "C/ Mayor 1", "Madrid", "Madrid", "España", "28001", "910000001",
                "bar@correo.es", "Cierra lunes", "ES", "28", "079" }, Cajas(c));
        }

        [Fact]
        public void GrabarWritesTheClientAndClearsTheWindow()
        {
            string dir = Datos();
            var c = Ventana();
            // The trailing space is dropped: the saved record starts with "4300000020". A new code
            // is appended as the last record, with an empty razon social.
            c.clCodigo.Text = "4300000020 ";
            c.clNombre.Text = "Panadería Sol";
            c.clNif.Text = "B55555555";
            c.clAgente.Text = "02";
            c.clZona.Text = "01";
            c.clDireccion.Text = "C/ Sol 5";
            c.clPoblacion.Text = "Barcelona";
            c.clProvincia.Text = "Barcelona";
            c.clPais.Text = "España";
            c.clCPostal.Text = "08002";
            c.clTelefonos.Text = "930000005";
            c.clEmail.Text = "sol@correo.es";
            c.clObs.Text = "Reparto temprano";
            c.clCodPai.Text = "ES";
            c.clCodPro.Text = "08";
            c.clCodPob.Text = "019";

            c.Botgrabar.PerformClick();

            Assert.Equal("4300000020|Panadería Sol|B55555555||02|01|Barcelona|C/ Sol 5|Barcelona|España|08002|930000005|sol@correo.es|Reparto temprano|ES|08|019",
                Empresa.Registros(dir, Ges).Last());
            Assert.All(Cajas(c), t => Assert.Equal("", t));
        }

        /// <summary>Fields the window does not show (razon social) stay as they were.</summary>
        [Fact]
        public void GrabarNeedsACodeAndRewritesAKnownClientInPlace()
        {
            string dir = Datos();
            var c = Ventana();
            c.clNombre.Text = "Sin código";
            c.Botgrabar.PerformClick();
            // Without a code nothing is written, and the table keeps its four records.
            Assert.Equal(4, Empresa.Registros(dir, Ges).Length);

            c.clCodigo.Text = "4300000007";
            c.clCodigo.PierdeFoco();
            c.clTelefonos.Text = "910000099";
            c.Botgrabar.PerformClick();

            var registros = Empresa.Registros(dir, Ges);
            Assert.Equal(4, registros.Length);
            // A known code is rewritten at its own position (index 0), and the count stays 4. Only
            // the phone changes, and razon social is kept.
            Assert.Equal("4300000007|Bar Pepe|B11111111|Pepe y Cía SL|01|02|Madrid|C/ Mayor 1|Madrid|España|28001|910000099|bar@correo.es|Cierra lunes|ES|28|079", registros[0]);
        }

        [Fact]
        public void BorrarDeletesTheClientOnlyWhenConfirmed()
        {
            string dir = Datos();
            var c = Busca("4300000012");
            // With Cancelar in the confirmation, the record stays and the window keeps its data.
            // With Aceptar, the record is removed and the other records keep their order.
            Empresa.Responde<Msg>(m => m.Botcancelar.PerformClick());
            c.Botborrar.PerformClick();
            Assert.Equal(4, Empresa.Registros(dir, Ges).Length);
            Assert.Equal("Almacenes Zeta", c.clNombre.Text);

            Empresa.Responde<Msg>(m => m.Botaceptar.PerformClick());
            c.Botborrar.PerformClick();

            Assert.Equal(new[] { "4300000007", "4000000003", "4300000005" }, Empresa.Registros(dir, Ges).Select(r => r.Split('|')[0]));
            Assert.Equal("", c.clNombre.Text);
        }

        [Fact]
        public void CancelarClearsTheWindowAndWritesNothing()
        {
            string dir = Datos();
            // The whole file text is compared afterwards, so any rewrite at all would fail the
            // test.
            string antes = File.ReadAllText(Path.Combine(dir, Ges));
            var c = Busca("4300000007");

            c.Botcancelar.PerformClick();

            Assert.All(Cajas(c), t => Assert.Equal("", t));
            Assert.Equal(antes, File.ReadAllText(Path.Combine(dir, Ges)));
        }

        /// <summary>As Autorize does, the chosen code goes to the caller's file under tmp (the Autorizar button has no caller here).</summary>
        [Fact]
        public void TheSelectedCodeIsWrittenToTheCallersFileUnderTmp()
        {
            string dir = Datos();
            JalviRen.GBPR.FicheroCodigoAutorizado = "elegido.txt";
            var c = Busca("4300000007");

            // GrabarCodigoSeleccionado is non-public, so the test reaches it through reflection.
            // It writes the code from clCodigo into the named file under the company's tmp folder.
            typeof(Clientes).GetMethod("GrabarCodigoSeleccionado", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(c, null);

            Assert.Equal("4300000007", File.ReadAllText(Path.Combine(dir, "tmp", "elegido.txt")));
        }

        [Fact]
        public void BuscarListsTheClientAccountsByNameAndLoadsTheChosenOne()
        {
            Datos();
            var c = Ventana();
            var vistos = new List<string>();
            // The next pick list chooses the row matching "Café", and vistos receives every row it
            // listed.
            Empresa.Elige("Café", vistos);

            c.botBuscarCodigo.PerformClick();

            // The list holds client accounts only, sorted by name. Choosing one loads the whole
            // record, address included, not just the code.
            Assert.Equal(new[] { "4300000012|Almacenes Zeta", "4300000007|Bar Pepe", "4300000005|Café Luna" }, vistos);
            Assert.Equal("4300000005", c.clCodigo.Text);
            Assert.Equal("C/ Río 4", c.clDireccion.Text);
        }

        /// <summary>A cancelled list keeps the code the client had.</summary>
        [Fact]
        public void AgentAndZonePickersFillTheChosenCodeOrKeepTheCurrentOne()
        {
            Datos();
            var c = Busca("4300000007");
            var vistos = new List<string>();
            // After this line, Elige(null) cancels the zone list. Only the agent list runs with
            // the collector, so vistos holds agents only. The zone keeps "02" from the loaded
            // record.
            Empresa.Elige("dos", vistos);
            c.botAgente.PerformClick();
            Empresa.Elige(null);
            c.botZona.PerformClick();

            Assert.Equal(new[] { "01|Agente uno", "02|Agente dos" }, vistos);
            Assert.Equal("02", c.clAgente.Text);
            Assert.Equal("02", c.clZona.Text);
        }

        [Fact]
        public void PaisPickerFillsTheChosenCountry()
        {
            Datos();
            var c = Ventana();
            var vistos = new List<string>();
            Empresa.Elige("Francia", vistos);

            c.botCodPai.PerformClick();

            // The four world rows give one entry per country, ES and then FR. Choosing fills both
            // the country code and the country name.
            Assert.Equal(new[] { "ES|España", "FR|Francia" }, vistos);
            Assert.Equal(new[] { "FR", "Francia" }, new[] { c.clCodPai.Text, c.clPais.Text });
        }

        [Fact]
        public void PoblacionPickerListsTheTownsOfTheClientsProvince()
        {
            Datos();
            var c = Busca("4300000007");
            var vistos = new List<string>();
            Empresa.Elige("Alcalá", vistos);

            c.botCodPob.PerformClick();

            // The list is limited to province 28 of the loaded client, so París and Barcelona are
            // absent. Rows are keyed "provincia.municipio" and sorted by town name. Choosing fills
            // the town, the province code and name, and the country code.
            Assert.Equal(new[] { "28.005|Madrid|Alcalá de Henares", "28.079|Madrid|Madrid" }, vistos);
            Assert.Equal(new[] { "005", "Alcalá de Henares", "28", "Madrid", "ES" }, new[] { c.clCodPob.Text, c.clPoblacion.Text, c.clCodPro.Text, c.clProvincia.Text, c.clCodPai.Text });
        }
    }
}
