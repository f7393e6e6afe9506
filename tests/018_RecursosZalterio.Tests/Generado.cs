// The XAML compiler's part of RecursosZalterio's MainWindow.xaml, Pages/*.xaml and
// Windows/LogearAdmin.xaml (their named controls and the events the XAML wires), and a double of
// System.Printing's print server (a WPF assembly Mono lacks) holding the queues a test gives it.
namespace RecursosZalterio
{
    using System;
    using System.Windows;
    using System.Windows.Controls;

    public partial class MainWindow : Window
    {
        /// <summary>The "Inicio" label, unnamed in the XAML.</summary>
        internal Label LabelInicio;
        internal Grid ColumnMenu;
        internal ListBoxItem ListSesiones, ListPrinters, SalirItem;
        internal Frame Frame;

        /// <summary>WPF raises the Frame's Initialized as the XAML loads it.</summary>
        public void InitializeComponent()
        {
            Xaml.Crea(this);
            LabelInicio.MouseUp += Label_MouseUp;
            new ListBox(ListSesiones, ListPrinters, SalirItem);
            ListSesiones.PreviewMouseDown += ListSesiones_Selected;
            ListSesiones.Selected += ListSesiones_Selected_1;
            ListPrinters.Selected += ListImpresoras_Selected;
            SalirItem.PreviewMouseDown += Bot_Salir;
            Frame_Initialized(Frame, EventArgs.Empty);
        }
    }
}

namespace RecursosZalterio.Pages
{
    using System.Windows.Controls;

    public partial class Inicio : Page
    {
        internal TextBlock LblEquipo;
        public void InitializeComponent() { Xaml.Crea(this); }
    }

    public partial class LogoffSesiones : Page
    {
        internal DataGrid GrSesiones;
        internal Button BotActualizar, BotLogoff;

        public void InitializeComponent()
        {
            Xaml.Crea(this);
            Loaded += Page_Loaded;
            BotActualizar.Click += BotActualizar_Click;
            BotLogoff.Click += BotLogoff_Click;
        }
    }

    public partial class CleanPrinters : Page
    {
        internal DataGrid GrImpresoras;
        internal Button BotLimpiar;

        public void InitializeComponent()
        {
            Xaml.Crea(this);
            Loaded += Page_Loaded;
            BotLimpiar.Click += BotLimpiar_Click;
        }
    }
}

namespace RecursosZalterio.Windows
{
    using System.Windows.Controls;

    public partial class LogAmin : System.Windows.Window
    {
        internal TextBox Clusuario;
        internal PasswordBox Clpass;
        internal Button Botaceptar, Botcancelar;

        public void InitializeComponent()
        {
            Xaml.Crea(this);
            Botaceptar.Click += Botaceptar_Click;
            Botcancelar.Click += Botcancelar_Click;
        }
    }
}

namespace System.Printing
{
    using System.Collections.Generic;

    public class PrintServerException : Exception { public PrintServerException(string m) : base(m) { } }

    /// <summary>The machine's print queues (Colas); with Fallo set the spooler is not available.</summary>
    public class LocalPrintServer : IDisposable
    {
        public static List<PrintQueue> Colas = new List<PrintQueue>();
        public static string Fallo;

        public LocalPrintServer() { if (Fallo != null) throw new PrintServerException(Fallo); }
        public IEnumerable<PrintQueue> GetPrintQueues() { return Colas; }
        public void Dispose() { }
    }

    public class PrintQueue
    {
        public string FullName { get; set; }
        public int NumberOfJobs { get; set; }
        public bool Vaciada { get; private set; }
        public void Purge() { NumberOfJobs = 0; Vaciada = true; }
    }
}
