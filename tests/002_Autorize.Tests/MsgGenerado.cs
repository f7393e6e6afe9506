// The XAML compiler's part of the confirm dialog WebUsuario.Msg (021 w_msg.xaml), whose code
// (021 msg.xaml.cs) 002, 013 and 020 show before deleting; linked by their test projects.
namespace WebUsuario
{
    using System.Windows.Controls;

    public partial class Msg : System.Windows.Window
    {
        internal Button Imagen;
        internal TextBlock lblP;
        internal TextBlock lblS;
        internal Button Botaceptar;
        internal Button Botcancelar;

        public void InitializeComponent()
        {
            Xaml.Crea(this);
            Imagen.Click += Imagen_Click;
            Botaceptar.Click += Botaceptar_Click;
            Botcancelar.Click += Botcancelar_Click;
            PreviewKeyDown += Window_PreviewKeyDown;
        }
    }
}
