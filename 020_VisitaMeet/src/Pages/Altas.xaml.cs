/*
 * Page whose button opens the Clientes window as a modal dialog owned by this page's window,
 * blocking until it closes.
 */
using System.Windows;
using System.Windows.Controls;

namespace VisitaMeet
{
    public partial class Altas : Page
    {
        public Altas()
        {
            InitializeComponent();
        }

        private void BotClientes_Click(object sender, RoutedEventArgs e)
        {
            Clientes ventana = new Clientes();
            ventana.Owner = Window.GetWindow(this);
            ventana.ShowDialog();
        }
    }
}
