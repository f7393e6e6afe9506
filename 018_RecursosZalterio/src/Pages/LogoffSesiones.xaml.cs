/*
 * Runs "query session" without credentials and parses its fixed-width output into a grid. The
 * chosen session's id is passed to "logoff", which runs under the administrator account kept in
 * Global. The credentials are asked for once, through the LogAmin dialog, and reused for later
 * logoffs. After each logoff attempt, the list is reloaded.
 */
using System;
using System.Data;
using System.Diagnostics;
using System.Security;
using System.Windows;
using System.Windows.Controls;
using RecursosZalterio.Windows;

namespace RecursosZalterio.Pages {
    /// <summary>
    /// Lista las sesiones de usuario del servidor (query session) y cierra la elegida (logoff)
    /// con las credenciales de administrador que se piden en LogAmin.
    /// </summary>
    public partial class LogoffSesiones : Page {
        public LogoffSesiones() {
            InitializeComponent();
        }

        private void Page_Loaded(object sender, RoutedEventArgs e) {
            CargarSesiones();
        }

        private void CargarSesiones() {
            var dt = new DataTable();
            dt.Columns.Add("sesion");
            dt.Columns.Add("usuario");
            dt.Columns.Add("id");
            dt.Columns.Add("estado");
            try {
                var salida = Ejecutar("query", "session", false);
                var lineas = salida.Split(new[] { "\r\n", "\n" }, StringSplitOptions.RemoveEmptyEntries);
                // Columnas fijas de query session: nombre de sesión hasta la 19, luego usuario, id y estado.
                for (int i = 1; i < lineas.Length; i++) {
                    // Padding to 19 keeps Substring(19) valid for short lines. For a line whose
                    // text after column 19 is "admin1 2 Active", the split gives user admin1, id 2
                    // and state Active, and the session name comes from columns 1 to 18.
                    var linea = lineas[i].PadRight(19);
                    var partes = linea.Substring(19).Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                    if (partes.Length < 3) continue;
                    int id;
                    if (int.TryParse(partes[0], out id)) continue; // sesión sin usuario
                    dt.Rows.Add(linea.Substring(1, 18).Trim(), partes[0], partes[1], partes[2]);
                }
            } catch (Exception ex) {
                MessageBox.Show(ex.Message, "Sesiones");
            }
            GrSesiones.ItemsSource = dt.DefaultView;
        }

        private void BotActualizar_Click(object sender, RoutedEventArgs e) {
            CargarSesiones();
        }

        private void BotLogoff_Click(object sender, RoutedEventArgs e) {
            var fila = GrSesiones.SelectedItem as DataRowView;
            if (fila == null) return;

            // The dialog appears only while no administrator user is stored. LogAmin is expected
            // to fill Global.NameUser and Global.PassUser.
            if (string.IsNullOrEmpty(Global.NameUser)) {
                var login = new LogAmin();
                login.Owner = Window.GetWindow(this);
                login.ShowDialog();
            }
            // Still empty means the dialog closed without credentials, so no logoff is attempted.
            if (string.IsNullOrEmpty(Global.NameUser)) return;

            try {
                Ejecutar("logoff", fila.Row["id"].ToString(), true);
            } catch (Exception ex) {
                MessageBox.Show(ex.Message, "Sesiones");
            }
            // The list is reloaded even if logoff failed, so the grid matches the server.
            CargarSesiones();
        }

        /// <summary>
        /// Returns everything the program wrote to standard output. With comoAdmin, the process
        /// runs as the user in Global. UseShellExecute must be false for both the output
        /// redirection and the alternate credentials.
        /// </summary>
        private static string Ejecutar(string programa, string argumentos, bool comoAdmin) {
            var psi = new ProcessStartInfo(programa, argumentos) {
                UseShellExecute = false,
                CreateNoWindow = true,
                RedirectStandardOutput = true
            };
            if (comoAdmin) {
                var usuario = Global.NameUser;
                var barra = usuario.IndexOf('\\');
                if (barra > 0) {
                    psi.Domain = usuario.Substring(0, barra);
                    usuario = usuario.Substring(barra + 1);
                }
                psi.UserName = usuario;
                var clave = new SecureString();
                foreach (var c in Global.PassUser) clave.AppendChar(c);
                psi.Password = clave;
            }
            using (var p = Process.Start(psi)) {
                // The output is read to the end before WaitForExit. Otherwise a full output pipe
                // could leave the child blocked and the wait would never return.
                var salida = p.StandardOutput.ReadToEnd();
                p.WaitForExit();
                return salida;
            }
        }
    }
}
