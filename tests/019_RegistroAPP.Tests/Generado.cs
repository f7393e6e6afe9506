// The XAML compiler's part of RegistroAPP's MainWindow.xaml: its named controls and the events the
// XAML wires.
namespace RegistroAPP
{
    using System.Windows.Controls;

    public partial class MainWindow : System.Windows.Window
    {
        internal Label lblCliente, lblDispositivos;
        internal DataGrid grLicencias, grDispositivos;
        internal Button BotGrabar, BotCancelar;

        public void InitializeComponent()
        {
            Xaml.Crea(this);
            lblCliente.Content = "";
            lblDispositivos.Content = "";
            BotGrabar.Click += BotGrabar_Click;
            BotCancelar.Click += BotCancelar_Click;
            PreviewKeyDown += Window_PreviewKeyDown;
        }
    }
}
