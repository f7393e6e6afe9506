// The XAML compiler's part of EvnoMex's MainWindow.xaml, p_usuarios.xaml and
// Windows/Visualiza.xaml: their named controls, the panels the code walks, and the events the
// XAML wires.
namespace EvnoMex
{
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;

    public partial class MainWindow : Window
    {
        internal Frame Frame;

        /// <summary>
        /// Only creates the Frame. The tests read the users page from Frame.Content right after the
        /// constructor, so the window's own code has to navigate to it.
        /// </summary>
        public void InitializeComponent() { Xaml.Crea(this); }
    }

    public partial class Usuarios : Page
    {
        internal Button Botgrabar, Botborrar, Botcancelar, ButtonAddImageEvent, botBuscarCodigo, botPedidos, botRepartos, botCobros, botInventarios;
        internal Grid panel1;
        internal StackPanel panel2;
        internal TextBox clUsuario, clNombre;
        internal PasswordBox clClave;
        internal TextBox clPedidosadd, clPedidosAgente, clAlmacenPedido, clRepartosAgente, clRepartosadd, clVisitasAgente, clVisitasadd, clCobrosAgente, clCobrosadd, clInventariosAlmacen;
        internal ToggleButton BotPermitirPedidos, BotPermitirRepartos, BotPermitirVisitas, BotPermitirCobros, BotPermitirInventarios, BotPermitirConfiguracion;

        /// <summary>
        /// Xaml.Crea has to run first. The panel filling and the `+=` lines below go through the
        /// fields it sets, and any field left null would throw a NullReferenceException.
        /// </summary>
        public void InitializeComponent()
        {
            Xaml.Crea(this);
            panel1.Children.AddRange(new UIElement[] { new TextBlock(), clUsuario, clClave, clNombre, botBuscarCodigo });
            panel2.Children.AddRange(new UIElement[] {
                Fila(clPedidosadd, BotPermitirPedidos, clPedidosAgente, botPedidos, clAlmacenPedido),
                Fila(BotPermitirRepartos, clRepartosAgente, botRepartos, clRepartosadd),
                Fila(BotPermitirVisitas, clVisitasAgente, clVisitasadd),
                Fila(BotPermitirCobros, clCobrosAgente, botCobros, clCobrosadd),
                Fila(BotPermitirInventarios, clInventariosAlmacen, botInventarios),
                Fila(BotPermitirConfiguracion) });
            foreach (Button b in new[] { Botgrabar, Botborrar, Botcancelar, botBuscarCodigo, botPedidos, botRepartos, botCobros, botInventarios })
                b.Click += Bot_Click;
            foreach (TextBox t in new[] { clUsuario, clNombre, clPedidosadd, clPedidosAgente, clAlmacenPedido, clRepartosAgente, clRepartosadd, clVisitasAgente, clVisitasadd, clCobrosAgente, clCobrosadd, clInventariosAlmacen })
            {
                t.PreviewKeyDown += Cl_KeyDown;
                t.TextChanged += Cl_TextChanged;
                t.LostFocus += Cl_LostFocus;
            }
            KeyDown += Window_KeyDown;
        }

        /// <summary>
        /// Puts each job's controls into one StackPanel, keeping the order given, so panel2 holds
        /// six rows for the page's code to walk.
        /// </summary>
        private static StackPanel Fila(params UIElement[] controles)
        {
            var p = new StackPanel();
            p.Children.AddRange(controles);
            return p;
        }
    }
}

namespace EvnoMex.Windows
{
    using System;
    using System.Windows.Controls;

    public partial class Visualiza : System.Windows.Window
    {
        internal DataGrid Clgrid;
        internal Button botAutorizar;

        /// <summary>WPF raises Initialized once the XAML is loaded.</summary>
        public void InitializeComponent()
        {
            Xaml.Crea(this);
            botAutorizar.Click += botAutorizar_Click;
            KeyDown += Window_KeyDown;
            Window_Initialized(this, EventArgs.Empty);
        }
    }
}
