/*
 * Shows GB.MsgError and GB.MsgError2 in a window and reports the choice through GB.MsgAnswer.
 * Accept sets it to 1. Cancel and the image leave it at 0, and these three buttons also clear both
 * messages. Escape closes without clearing them.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using JalviRen;

namespace WebUsuario
{
    // <summary>
    // Lógica de interacción para w_msg.xaml
    // </summary>
    public partial class Msg : Window
    {
        public Msg()
        {
            InitializeComponent();
            Configuracion_General();
        }

        private void Configuracion_General()
        {
            lblP.Text = GB.MsgError;
            lblS.Text = GB.MsgError2;
            // Resets the answer so a value from an earlier dialog cannot leak through.
            GB.MsgAnswer = 0;
        }

        private void Limpiar_mensajes()
        {
            GB.MsgError = "";
            GB.MsgError2 = "";
        }

        private void Botaceptar_Click(object sender, RoutedEventArgs e)
        {
            GB.MsgAnswer = 1;
            SalirMsg();
        }

        private void Botcancelar_Click(object sender, RoutedEventArgs e)
        {
            SalirMsg();
        }

        private void Imagen_Click(object sender, RoutedEventArgs e)
        {
            SalirMsg();
        }

        private void SalirMsg()
        {
            Limpiar_mensajes();
            Close();
        }

        private void Window_PreviewKeyDown(object sender, KeyEventArgs e)
        {
            switch (e.Key)
            {
                // Calls Close directly instead of SalirMsg, so both messages stay set.
                case Key.Escape:
                    Close();
                    break;
            }
        }
    }
}
