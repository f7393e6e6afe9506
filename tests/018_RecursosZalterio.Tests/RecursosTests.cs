/*
 * Drives RecursosZalterio's MainWindow and pages through test doubles. Tests read sessions printed
 * by a fake "query" script and close them through a fake "logoff", both recording their calls.
 * Print queues come from the LocalPrintServer double. The tests share process-wide state: PATH,
 * Global's user and password, the window answer queue, the print server's statics and the message
 * list. The constructor resets that state and Dispose restores PATH, and test parallelization is
 * disabled for the same reason.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Printing;
using System.Windows;
using RecursosZalterio.Pages;
using RecursosZalterio.Windows;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace RecursosZalterio.Tests
{
    /// <summary>
    /// RecursosZalterio through its own window and pages: the user sessions of the server (listed
    /// with query session, closed with logoff under the administrator's name) and the print queues.
    /// "query" and "logoff" are shell scripts on PATH that answer as Windows does and note their
    /// calls in llamadas.txt.
    /// </summary>
    public class RecursosTests : IDisposable
    {
        /// <summary>
        /// Kept so Dispose can restore PATH: Comandos prepends the temp folder, and one test
        /// replaces PATH outright.
        /// </summary>
        private readonly string path = Environment.GetEnvironmentVariable("PATH");
        private readonly string dir = Path.Combine(Path.GetTempPath(), "zalterio-" + Guid.NewGuid().ToString("N"));

        public RecursosTests()
        {
            Directory.CreateDirectory(dir);
            // Cleared so no administrator login carries over from an earlier test.
            Global.NameUser = "";
            Global.PassUser = "";
            Window.Respuestas.Clear();
            LocalPrintServer.Fallo = null;
            // Two of the three queues have jobs, so clearing can be told apart from skipping.
            LocalPrintServer.Colas = new List<PrintQueue>
            {
                new PrintQueue { FullName = "HP LaserJet", NumberOfJobs = 3 },
                new PrintQueue { FullName = "PDF", NumberOfJobs = 0 },
                new PrintQueue { FullName = "Etiquetas", NumberOfJobs = 1 }
            };
        }

        public void Dispose() { Environment.SetEnvironmentVariable("PATH", path); }

        /// <summary>Puts query and logoff on PATH; query lists these sessions in Windows' fixed columns.</summary>
        void Comandos()
        {
            // Builds one line in fixed columns: marker, session padded to 18, user padded to 20,
            // id right-aligned in 5, two spaces, then state. The mlopez row has an empty session,
            // so its first 18 columns are blank and parsing must go by column.
            string F(string marca, string sesion, string usuario, string id, string estado) =>
                string.Format("{0}{1,-18}{2,-20}{3,5}  {4}", marca, sesion, usuario, id, estado);
            string[] salida =
            {
                " SESSIONNAME       USERNAME                 ID  STATE   TYPE        DEVICE",
                F(" ", "services", "", "0", "Disc"),
                F(">", "console", "Administrador", "1", "Active"),
                F(" ", "rdp-tcp#3", "jgarcia", "2", "Active  rdpwd"),
                F(" ", "", "mlopez", "3", "Disc"),
                F(" ", "rdp-tcp", "", "65536", "Listen")
            };
            File.WriteAllLines(Path.Combine(dir, "sesiones.txt"), salida);
            // query prints the same listing whatever its arguments.
            Script("query", "cat '" + dir + "/sesiones.txt'");
            // logoff only records its call.
            Script("logoff", "");
            // Colon-separated, as PATH is on Unix; the scripts are found before any other command
            // of the same name.
            Environment.SetEnvironmentVariable("PATH", dir + ":" + path);
        }

        void Script(string nombre, string cuerpo)
        {
            string f = Path.Combine(dir, nombre);
            // Each script first appends its name and arguments to llamadas.txt, so "query session"
            // is recorded as such, and then runs the body.
            File.WriteAllText(f, "#!/bin/sh\necho \"" + nombre + " $*\" >> '" + dir + "/llamadas.txt'\n" + cuerpo + "\n");
            // Waits for chmod so the script is executable before any page runs it.
            Process.Start("chmod", "+x '" + f + "'").WaitForExit();
        }

        /// <summary>
        /// Throws if no script has run yet, since the file is only created by a call.
        /// </summary>
        string[] Llamadas() { return File.ReadAllLines(Path.Combine(dir, "llamadas.txt")); }

        static List<string> Filas(System.Windows.Controls.DataGrid g)
        {
            // Joins each bound row's values with "|"; the cast requires the grid to be bound to a
            // DataTable view.
            return g.Items.Cast<DataRowView>().Select(r => string.Join("|", r.Row.ItemArray)).ToList();
        }

        static LogoffSesiones Sesiones()
        {
            var w = new MainWindow();
            // Clicking the menu item navigates the Frame to the sessions page, whose loading runs
            // "query session".
            w.ListSesiones.Clic();
            return (LogoffSesiones)w.Frame.Content;
        }

        [Fact]
        public void StartShowsTheComputerAndTheMenuLeadsToEachPage()
        {
            Comandos();
            var w = new MainWindow();
            Assert.Equal("Equipo: " + Environment.MachineName, Assert.IsType<Inicio>(w.Frame.Content).LblEquipo.Text);

            w.ListSesiones.Clic();
            Assert.IsType<LogoffSesiones>(w.Frame.Content);
            w.ListPrinters.Clic();
            Assert.IsType<CleanPrinters>(w.Frame.Content);
            w.LabelInicio.Clic();
            Assert.IsType<Inicio>(w.Frame.Content);
            w.SalirItem.Clic();

            // Here Cerrada is a flag of this project's own window double, set by the Salir item.
            Assert.True(w.Cerrada);
        }

        /// <summary>Services and listeners (no user) are left out; a disconnected session may have no name.</summary>
        [Fact]
        public void SesionesListsTheUsersSessions()
        {
            Comandos();

            var p = Sesiones();

            // The services and listener rows have no user and are left out. "rdpwd" from the type
            // column does not reach the state.
            Assert.Equal(new[] { "console|Administrador|1|Active", "rdp-tcp#3|jgarcia|2|Active", "|mlopez|3|Disc" }, Filas(p.GrSesiones));
            Assert.Equal(new[] { "query session" }, Llamadas());
        }

        [Fact]
        public void LogoffAsksForTheAdministratorOnceAndClosesTheChosenSessions()
        {
            Comandos();
            var p = Sesiones();
            // Queued before the first logoff, so it answers the login window that logoff opens.
            Login("OFICINA\\admin", "s3creta");
            // Index 1 is jgarcia, id 2, hence "logoff 2". Index 2 below is mlopez, id 3. Each
            // logoff is followed by a fresh "query session".
            p.GrSesiones.SelectedIndex = 1;
            p.BotLogoff.PerformClick();
            // Windows shown so far; the count must not grow on the second logoff, because the
            // credentials kept in Global are reused.
            int vistas = Window.Mostradas.Count;

            p.GrSesiones.SelectedIndex = 2;
            p.BotLogoff.PerformClick();

            Assert.Equal(vistas, Window.Mostradas.Count);
            Assert.Equal(new[] { "query session", "logoff 2", "query session", "logoff 3", "query session" }, Llamadas());
            Assert.Equal("OFICINA\\admin", Global.NameUser);
            Assert.Equal("s3creta", Global.PassUser);
        }

        [Fact]
        public void LogoffWithNoSessionChosenOrTheLoginCancelledClosesNothing()
        {
            Comandos();
            var p = Sesiones();
            // With no row selected, Logoff opens no window and runs no command.
            int vistas = Window.Mostradas.Count;
            p.BotLogoff.PerformClick();
            Assert.Equal(vistas, Window.Mostradas.Count);
            // The next login window is cancelled.
            Window.Respuestas.Enqueue(w => ((LogAmin)w).Botcancelar.PerformClick());

            // Index 0 is the console session of Administrador.
            p.GrSesiones.SelectedIndex = 0;
            p.BotLogoff.PerformClick();

            Assert.Equal(new[] { "LogAmin" }, Window.Mostradas.Skip(vistas));
            Assert.Equal(new[] { "query session" }, Llamadas());
            Assert.Equal("", Global.NameUser);
        }

        [Fact]
        public void SesionesShowsWhyTheSessionsCannotBeRead()
        {
            // PATH holds only the empty temp folder, so "query" cannot be found; exactly one
            // message must explain it, and the grid stays empty.
            Environment.SetEnvironmentVariable("PATH", dir);
            int mensajes = MessageBox.Mostrados.Count;

            var p = Sesiones();

            Assert.Equal(mensajes + 1, MessageBox.Mostrados.Count);
            Assert.Empty(Filas(p.GrSesiones));
        }

        [Fact]
        public void ImpresorasListsTheQueuesAndLimpiarEmptiesThoseWithJobs()
        {
            var w = new MainWindow();
            w.ListPrinters.Clic();
            var p = (CleanPrinters)w.Frame.Content;
            // Each row is the queue's name and its job count.
            Assert.Equal(new[] { "HP LaserJet|3", "PDF|0", "Etiquetas|1" }, Filas(p.GrImpresoras));

            p.BotLimpiar.PerformClick();

            Assert.Equal(new[] { "HP LaserJet|0", "PDF|0", "Etiquetas|0" }, Filas(p.GrImpresoras));
            // Only the queues that had jobs are purged; PDF, with 0 jobs, is left alone.
            Assert.Equal(new[] { true, false, true }, LocalPrintServer.Colas.Select(c => c.Vaciada));
        }

        [Fact]
        public void ImpresorasShowsWhyThePrintServerCannotBeRead()
        {
            // Makes the LocalPrintServer constructor throw with this text, which must be the last
            // message shown.
            LocalPrintServer.Fallo = "El servicio de cola de impresión no se está ejecutando";
            var w = new MainWindow();

            w.ListPrinters.Clic();

            Assert.Equal(LocalPrintServer.Fallo, MessageBox.Mostrados.Last());
            Assert.Empty(Filas(((CleanPrinters)w.Frame.Content).GrImpresoras));
        }

        /// <summary>What the administrator types in the login window the next time it opens.</summary>
        static void Login(string usuario, string clave)
        {
            // Queues an action that fills in the login window and presses Aceptar on it.
            Window.Respuestas.Enqueue(w =>
            {
                var l = (LogAmin)w;
                l.Clusuario.Text = usuario;
                l.Clpass.Password = clave;
                l.Botaceptar.PerformClick();
            });
        }
    }
}
