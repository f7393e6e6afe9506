/*
 * Drives EvnoMex's main window and its users page against a fresh company that Datos builds: a
 * users table, a warehouse table and an agents table. Each test gets the page either bare through
 * Pagina or already loaded through Busca. It then types into the boxes, checks the rights and
 * presses buttons. Any dialog a click opens is answered beforehand with Empresa.Responde or
 * Empresa.Elige. The asserts read the page's boxes and the records Empresa.Registros returns,
 * split on '|'. Tests run one at a time for the whole assembly because the window double keeps its
 * dialog answers and shown windows in static lists.
 */
using System.Collections.Generic;
using System.Data;
using System.Linq;
using EvnoMex.Windows;
using JalviRen;
using WebUsuario;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace EvnoMex.Tests
{
    /// <summary>
    /// The users of the mobile jobs (litus01.nsd) through EvnoMex's own window and Usuarios page:
    /// look-up, save with rights and password, delete, and the user, salesman and warehouse pickers.
    /// </summary>
    public class UsuariosTests
    {
        /// <summary>
        /// The users table that every test reads and whose records the save and delete tests count.
        /// </summary>
        const string Litus = "litus01.nsd";

        /// <summary>
        /// The two users are what the asserts rely on. The first has every job field, an encoded
        /// password and rights alternating 1/0. The second has an empty password, empty add codes
        /// and the opposite rights. The column order here (user, password, name, five salesman or
        /// warehouse fields, four add codes, warehouse, six rights) is the order Grabar writes
        /// back, as the save test checks field by field.
        /// </summary>
        static string Datos()
        {
            string dir = Empresa.Prepara("Cooperativa Uno");
            // "10090115120" is "Pin" stored with key 10: each ASCII code plus the key, 3 digits.
            Empresa.Tabla(dir, Litus,
                "usuario\tclave\tnombre\tpedidos vendedor\trepartos vendedor\tcobros vendedor\tvendedor visitas\tinventario vendedor\tpedidos add\trepartos add\tcobros add\tvisitas add\talmacen factura\tpermitir pedidos\tpermitir repartos\tpermitir cobros\tpermitir inventario\tpermitir visitas\tpermitir config",
                "ana\t10090115120\tAna Pérez\t01\t02\t01\t02\t03\tPED\tREP\tCOB\tVIS\t01\t1\t0\t1\t0\t1\t0",
                "luis\t\tLuis Gil\t02\t02\t02\t02\t01\t\t\t\t\t02\t0\t1\t0\t1\t0\t1");
            Empresa.Tabla(dir, "almac01.nsd", "codigo almacen\tnombre del almacen", "01\tAlmacén central", "02\tAlmacén sur");
            // Unlike the .nsd tables, the agents file has no header line; the salesman picker
            // lists its two rows.
            Empresa.Tabla(dir, "agentes.con", "01\tAgente uno", "02\tAgente dos");
            return dir;
        }

        /// <summary>
        /// Each call builds a new MainWindow, so every test starts with an empty page whose buttons
        /// are in their initial state.
        /// </summary>
        static Usuarios Pagina()
        {
            return (Usuarios)new MainWindow().Frame.Content;
        }

        /// <summary>
        /// Setting Text only raises TextChanged; the look-up tests count on leaving the box as
        /// well, so PierdeFoco follows the typing.
        /// </summary>
        static Usuarios Busca(string usuario)
        {
            var p = Pagina();
            p.clUsuario.Text = usuario;
            p.clUsuario.PierdeFoco();
            return p;
        }

        /// <summary>
        /// The order is pedidos, repartos, cobros, inventarios, visitas, configuración, which is
        /// the order of the rights columns in the table. It is not the order of the rows in panel2.
        /// </summary>
        static bool?[] Permisos(Usuarios p)
        {
            return new[] { p.BotPermitirPedidos, p.BotPermitirRepartos, p.BotPermitirCobros, p.BotPermitirInventarios, p.BotPermitirVisitas, p.BotPermitirConfiguracion }
                .Select(b => b.IsChecked).ToArray();
        }

        [Fact]
        public void StartShowsTheUsersPageOfTheActiveCompany()
        {
            Datos();

            var w = new MainWindow();

            // The title joins the program name to the company name that Datos passed to
            // Empresa.Prepara.
            Assert.Equal("EvnoMex - Cooperativa Uno", w.Title);
            var p = Assert.IsType<Usuarios>(w.Frame.Content);
            Assert.False(p.Botgrabar.IsEnabled);
            Assert.False(p.Botborrar.IsEnabled);
        }

        [Fact]
        public void LeavingTheUserLoadsItsJobsRightsAndPassword()
        {
            Datos();

            var p = Busca("ana");

            Assert.Equal(new[] { "Ana Pérez", "01", "02", "01", "02", "03", "PED", "REP", "COB", "VIS", "01" },
                new[] { p.clNombre, p.clPedidosAgente, p.clRepartosAgente, p.clCobrosAgente, p.clVisitasAgente, p.clInventariosAlmacen,
                    p.clPedidosadd, p.clRepartosadd, p.clCobrosadd, p.clVisitasadd, p.clAlmacenPedido }.Select(t => t.Text));
            // The first user's stored rights 1,0,1,0,1,0 come back checked and unchecked in the
            // same order.
            Assert.Equal(new bool?[] { true, false, true, false, true, false }, Permisos(p));
            Assert.Equal("Pin", p.clClave.Password);
            Assert.True(p.Botgrabar.IsEnabled);
            Assert.True(p.Botborrar.IsEnabled);
        }

        [Fact]
        public void GrabarStoresTheUserWithItsRightsAndEncodedPassword()
        {
            string dir = Datos();
            var p = Pagina();
            // The trailing space is dropped before saving, since the record's first field is
            // "eva".
            p.clUsuario.Text = "eva ";
            p.clClave.Password = "Clave_1";
            p.clNombre.Text = "Eva Ruiz";
            p.clPedidosAgente.Text = "02";
            p.clPedidosadd.Text = "P2";
            p.clAlmacenPedido.Text = "02";
            p.clInventariosAlmacen.Text = "01";
            p.BotPermitirPedidos.IsChecked = true;
            p.BotPermitirConfiguracion.IsChecked = true;

            p.Botgrabar.PerformClick();

            // The save appends a new user as the last record. Field 1 holds the encoded password,
            // so the first comparison skips it, and the next assert checks that it round-trips
            // through GBbas.PassToText. Unset boxes come out as empty fields and unchecked rights
            // as "0".
            string[] eva = Empresa.Registros(dir, Litus).Last().Split('|');
            Assert.Equal(new[] { "eva", "Eva Ruiz", "02", "", "", "", "01", "P2", "", "", "", "02", "1", "0", "0", "0", "0", "1" },
                new[] { eva[0] }.Concat(eva.Skip(2)));
            Assert.Equal("Clave_1", GBbas.PassToText(eva[1]));
            Assert.Equal("", p.clUsuario.Text);
            Assert.False(p.Botgrabar.IsEnabled);
        }

        /// <summary>Grabar is enabled only while a user is typed; saving a known user rewrites its record.</summary>
        [Fact]
        public void GrabarNeedsAUserAndRewritesAKnownOne()
        {
            string dir = Datos();
            var p = Pagina();
            p.clNombre.Text = "Sin usuario";
            // With no user typed, Grabar is still disabled. PerformClick then does nothing and the
            // table keeps its two records.
            p.Botgrabar.PerformClick();
            Assert.Equal(2, Empresa.Registros(dir, Litus).Length);

            p.clUsuario.Text = "luis";
            p.clUsuario.PierdeFoco();
            p.clNombre.Text = "Luis Gil Gómez";
            p.BotPermitirPedidos.IsChecked = true;
            // Saving a user that is already in the table rewrites that record rather than adding
            // one. The count stays 2, the empty password is kept ("luis||"), and the new pedidos
            // right is followed by the rights already stored, giving 1,1,0,1,0,1.
            p.Botgrabar.PerformClick();

            var registros = Empresa.Registros(dir, Litus);
            Assert.Equal(2, registros.Length);
            Assert.StartsWith("luis||Luis Gil Gómez|", registros[1]);
            Assert.EndsWith("|1|1|0|1|0|1", registros[1]);
        }

        [Fact]
        public void BorrarDeletesTheUserOnlyWhenConfirmed()
        {
            string dir = Datos();
            var p = Busca("ana");
            string pregunta = null;
            // The first answer reads the confirm text and cancels. The record stays and the page
            // keeps the loaded user.
            Empresa.Responde<Msg>(m => { pregunta = m.lblP.Text + " " + m.lblS.Text; m.Botcancelar.PerformClick(); });
            p.Botborrar.PerformClick();
            Assert.Equal(2, Empresa.Registros(dir, Litus).Length);
            Assert.Equal("Ana Pérez", p.clNombre.Text);

            // The second answer accepts. Only the other user remains, and the page's boxes are
            // emptied.
            Empresa.Responde<Msg>(m => m.Botaceptar.PerformClick());
            p.Botborrar.PerformClick();

            Assert.Equal("¿SEGURO QUE DESEA ELIMINAR? Se borrarán todos los datos del usuario", pregunta);
            Assert.Equal(new[] { "luis" }, Empresa.Registros(dir, Litus).Select(r => r.Split('|')[0]));
            Assert.Equal("", p.clNombre.Text);
        }

        [Fact]
        public void BuscarListsTheUsersAndLoadsTheChosenOne()
        {
            Datos();
            var p = Pagina();
            List<string> filas = null;
            Empresa.Responde<Visualiza>(v =>
            {
                // The grid's rows are DataRowView because its source is a table view. Index 1
                // picks the second user in the view's order.
                filas = v.Clgrid.Items.Cast<DataRowView>().Select(r => r["usuario"] + "|" + r["nombre"]).ToList();
                v.Clgrid.SelectedIndex = 1;
                v.botAutorizar.PerformClick();
            });

            p.botBuscarCodigo.PerformClick();

            Assert.Equal(new[] { "ana|Ana Pérez", "luis|Luis Gil" }, filas);
            Assert.Equal("luis", p.clUsuario.Text);
            Assert.Equal("Luis Gil", p.clNombre.Text);
            // That user's configuración right is 1, so the pick loaded the whole record, not only
            // the code.
            Assert.True(p.BotPermitirConfiguracion.IsChecked);
        }

        [Fact]
        public void SalesmanPickersFillTheSalesmanOfEachJob()
        {
            Datos();
            var p = Pagina();
            var vistos = new List<string>();
            // Only this first pick records what the picker listed, so vistos holds the two agents
            // of one opening.
            Empresa.Elige("dos", vistos);
            p.botPedidos.PerformClick();
            Empresa.Elige("uno");
            p.botRepartos.PerformClick();
            Empresa.Elige("dos");
            p.botCobros.PerformClick();

            Assert.Equal(new[] { "01|Agente uno", "02|Agente dos" }, vistos);
            // Each button fills only its own job's salesman box: pedidos 02, repartos 01, cobros
            // 02.
            Assert.Equal(new[] { "02", "01", "02" }, new[] { p.clPedidosAgente.Text, p.clRepartosAgente.Text, p.clCobrosAgente.Text });
        }

        [Fact]
        public void WarehousePickerFillsTheChosenWarehouseAndEmptiesItWhenCancelled()
        {
            Datos();
            var p = Pagina();
            var vistos = new List<string>();
            Empresa.Elige("sur", vistos);

            p.botInventarios.PerformClick();
            Assert.Equal("02", p.clInventariosAlmacen.Text);
            // With a null choice the picker is cancelled, and the box is emptied rather than left
            // at 02.
            Empresa.Elige(null);
            p.botInventarios.PerformClick();

            Assert.Equal(new[] { "01|Almacén central", "02|Almacén sur" }, vistos);
            Assert.Equal("", p.clInventariosAlmacen.Text);
        }
    }
}
