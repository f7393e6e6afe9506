/*
 * Collects a user name and password and hands them to the caller through the static Global fields,
 * then closes.
 */
using System.Windows;

namespace RecursosZalterio.Windows {
    /// <summary>
    /// Lógica de interacción para LogearAdmin.xaml
    /// </summary>
    public partial class LogAmin : Window {
        public LogAmin() {
            InitializeComponent();
        }

        private void Botaceptar_Click(object sender, RoutedEventArgs e) {
            Global.NameUser = Clusuario.Text;
            Global.PassUser = Clpass.Password;
            Close();
        }

        private void Botcancelar_Click(object sender, RoutedEventArgs e) {
            // Blanking both fields keeps earlier credentials from being reused after cancel.
            Global.NameUser = string.Empty;
            Global.PassUser = string.Empty;
            Close();
        }
    }
}
