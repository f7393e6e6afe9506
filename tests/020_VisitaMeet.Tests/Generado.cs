// The XAML compiler's part of VisitaMeet's MainWindow.xaml, Clientes.xaml and Pages/*.xaml: their
// named controls, the panels the code walks, and the events the XAML wires.
namespace VisitaMeet
{
    using System;
    using System.Windows;
    using System.Windows.Controls;

    public partial class MainWindow : Window
    {
        internal Grid ColumnMenu;
        /// <summary>
        /// Each of the five items raises Nav_Selected when selected. The tests reach Consultas,
        /// Altas and Salir through it.
        /// </summary>
        internal ListBoxItem AltasItem, ConsultasItem, HistoricosItem, ConfiguracionItem, SalirItem;
        /// <summary>
        /// Frame_Initialized is called on this frame at the end of InitializeComponent, after the
        /// menu items are wired. The start test then expects an Inicio page as its content.
        /// </summary>
        internal Frame Frame;

        /// <summary>WPF raises the Frame's Initialized as the XAML loads it.</summary>
        public void InitializeComponent()
        {
            Xaml.Crea(this);
            new ListBox(AltasItem, ConsultasItem, HistoricosItem, ConfiguracionItem, SalirItem);
            foreach (var i in new[] { AltasItem, ConsultasItem, HistoricosItem, ConfiguracionItem, SalirItem }) i.Selected += Nav_Selected;
            Frame_Initialized(Frame, EventArgs.Empty);
        }
    }

    public partial class Inicio : Page
    {
        internal TextBlock LblEmpresa;
        public void InitializeComponent() { Xaml.Crea(this); }
    }

    public partial class Altas : Page
    {
        internal Button BotClientes;
        public void InitializeComponent() { Xaml.Crea(this); BotClientes.Click += BotClientes_Click; }
    }

    public partial class Consultas : Page
    {
        internal DataGrid GrClientes;
        public void InitializeComponent() { Xaml.Crea(this); Loaded += Page_Loaded; }
    }

    public partial class Clientes : Window
    {
        internal Button Botgrabar, Botborrar, Botcancelar, ButtonAddImageEvent, botAgente, botZona, botBuscarCodigo, botCodPob, botCodPai;
        /// <summary>
        /// Each panel starts with a TextBlock followed by its boxes and picker buttons, in the
        /// order added in InitializeComponent.
        /// </summary>
        internal Grid panelCL1, panelCL2;
        internal TextBox clCodigo, clNombre, clNif, clAgente, clZona;
        internal TextBox clDireccion, clPoblacion, clProvincia, clPais, clCPostal, clTelefonos, clEmail, clObs, clCodPob, clCodPro, clCodPai;

        /// <summary>
        /// Every button shares Bot_Click, so Bot_Click can only tell buttons apart by sender. Every
        /// text box gets the same key, text and focus handlers.
        /// </summary>
        public void InitializeComponent()
        {
            Xaml.Crea(this);
            panelCL1.Children.AddRange(new UIElement[] { new TextBlock(), clCodigo, clNombre, clNif, clAgente, botAgente, clZona, botZona, botBuscarCodigo });
            panelCL2.Children.AddRange(new UIElement[] { new TextBlock(), clDireccion, clPoblacion, clProvincia, clPais, clCPostal, clTelefonos, clEmail, clObs,
                clCodPob, clCodPro, clCodPai, botCodPob, botCodPai });
            foreach (Button b in new[] { Botgrabar, Botborrar, Botcancelar, botAgente, botZona, botBuscarCodigo, botCodPob, botCodPai })
                b.Click += Bot_Click;
            foreach (TextBox t in new[] { clCodigo, clNombre, clNif, clAgente, clZona, clDireccion, clPoblacion, clProvincia, clPais, clCPostal, clTelefonos, clEmail, clObs, clCodPob, clCodPro, clCodPai })
            {
                t.PreviewKeyDown += Cl_KeyDown;
                t.TextChanged += Cl_TextChanged;
                t.LostFocus += Cl_LostFocus;
            }
            KeyDown += Window_KeyDown;
        }
    }
}
