// The XAML compiler's part of Autorize's MainWindow.xaml and Windows/Visualiza.xaml: their named
// controls, the panels the code walks, and the events the XAML wires.
namespace Autorize
{
    using System.Windows;
    using System.Windows.Controls;

    public partial class MainWindow : Window
    {
        internal Button Botgrabar, Botborrar, Botcancelar, ButtonAddImageEvent, botBuscarCodigo, botCodPob, botCodPro, botCodPai, botAutorizar;
        internal Grid panelCL1, panelCL2;
        internal TextBox clCodigo, clNombre, clNif, clROPO, clROPOvto;
        internal TextBox clDireccion, clPoblacion, clProvincia, clPais, clCPostal, clTelefonos, clEmail, clObs, clCodPob, clCodPro, clCodPai;

        /// <summary>
        /// Each panel gets a plain TextBlock ahead of its controls; the eight listed buttons share
        /// one Bot_Click handler and all sixteen text boxes share the same three handlers, so those
        /// handlers must tell the controls apart themselves.
        /// </summary>
        public void InitializeComponent()
        {
            Xaml.Crea(this);
            panelCL1.Children.AddRange(new UIElement[] { new TextBlock(), clCodigo, clNombre, clNif, clROPO, clROPOvto, botBuscarCodigo });
            panelCL2.Children.AddRange(new UIElement[] { new TextBlock(), clDireccion, clPoblacion, clProvincia, clPais, clCPostal, clTelefonos, clEmail, clObs,
                clCodPob, clCodPro, clCodPai, botCodPob, botCodPro, botCodPai });
            foreach (Button b in new[] { Botgrabar, Botborrar, Botcancelar, botBuscarCodigo, botCodPob, botCodPro, botCodPai, botAutorizar })
                b.Click += Bot_Click;
            foreach (TextBox t in new[] { clCodigo, clNombre, clNif, clROPO, clROPOvto, clDireccion, clPoblacion, clProvincia, clPais, clCPostal, clTelefonos, clEmail, clObs, clCodPob, clCodPro, clCodPai })
            {
                t.PreviewKeyDown += Cl_KeyDown;
                t.TextChanged += Cl_TextChanged;
                t.LostFocus += Cl_LostFocus;
            }
            KeyDown += Window_KeyDown;
        }
    }
}

namespace Autorize.Windows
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
