// Test double of the WPF types that 014's Exportar, Precios and Cortes pages (and JalviRen's GB.cs) use,
// since WPF does not load under Mono; and of the part of those pages that the XAML compiler
// generates: their named controls and the event wiring of p_exportar.xaml and P_Precios.xaml
// that the tests use. Informe, Visualiza, EditCorte and Msg only note that they were shown. Mono's
// System.Data.DataSetExtensions throws on AsDataView, so the table's own view stands for it.
using System;
using System.Collections;
using System.Collections.Generic;

namespace System.Data
{
    /// <summary>
    /// The table's DefaultView is shared by every caller, so a sort or filter a page sets through
    /// it stays on the table.
    /// </summary>
    public static class DataTableExtensions
    {
        public static DataView AsDataView(this DataTable table) { return table.DefaultView; }
    }
}

namespace System.Windows
{
    public enum MessageBoxButton { OK }
    public enum MessageBoxImage { None, Hand, Asterisk }
    public enum MessageBoxResult { None, OK }
    public enum WindowStartupLocation { Manual, CenterScreen }

    public class RoutedEventArgs : EventArgs { public object OriginalSource { get; set; } }
    public delegate void RoutedEventHandler(object sender, RoutedEventArgs e);

    public class UIElement { }

    public class FrameworkElement : UIElement
    {
        public string Name { get; set; } = "";
        public double Opacity { get; set; } = 1;
        public bool IsEnabled { get; set; } = true;
        /// <summary>
        /// Both report success but move no focus.
        /// </summary>
        public bool MoveFocus(Input.TraversalRequest r) { return true; }
        public bool Focus() { return true; }
    }

    public class Window : FrameworkElement
    {
        /// <summary>
        /// Static and never cleared here, so it gathers the type name of every dialog shown in the
        /// run, across tests.
        /// </summary>
        public static readonly List<string> Mostradas = new List<string>();
        public WindowStartupLocation WindowStartupLocation { get; set; }
        /// <summary>
        /// Records the runtime type's name, for example "Informe", and returns true at once, as if
        /// the dialog were accepted; nothing is displayed.
        /// </summary>
        public bool? ShowDialog() { Mostradas.Add(GetType().Name); return true; }
    }

    public static class MessageBox
    {
        public static readonly List<string> Mostrados = new List<string>();
        /// <summary>
        /// Both overloads keep only the text and drop caption, button and image. Both answer OK.
        /// </summary>
        public static MessageBoxResult Show(string text) { Mostrados.Add(text); return MessageBoxResult.OK; }
        public static MessageBoxResult Show(string text, string caption, MessageBoxButton b, MessageBoxImage i) { Mostrados.Add(text); return MessageBoxResult.OK; }
    }
}

namespace System.Windows.Input
{
    public enum Key { None, Tab, Return, Down, Up, LeftShift }
    public enum FocusNavigationDirection { Next, Previous, Up, Down }
    public class TraversalRequest { public TraversalRequest(FocusNavigationDirection d) { } }
    public class KeyEventArgs : RoutedEventArgs { public Key Key { get; set; } public bool Handled { get; set; } }
    public class MouseButtonEventArgs : RoutedEventArgs { }
    /// <summary>
    /// Gives the enum member's name, so Key.Return becomes "Return".
    /// </summary>
    public class KeyConverter { public string ConvertToString(Key k) { return k.ToString(); } }
    /// <summary>
    /// Always false, so code that checks LeftShift sees it released.
    /// </summary>
    public static class Keyboard { public static bool IsKeyDown(Key k) { return false; } }
}

namespace System.Windows.Controls
{
    public class Control : FrameworkElement { }
    public class Page : FrameworkElement { }
    public class TextBlock : FrameworkElement { public string Text { get; set; } = ""; }
    public class Label : Control { public object Content { get; set; } }
    public class Grid : FrameworkElement { public List<UIElement> Children { get; } = new List<UIElement>(); }
    public class TextChangedEventArgs : RoutedEventArgs { }
    public class SelectionChangedEventArgs : RoutedEventArgs { }

    public class TextBox : Control
    {
        public event RoutedEventHandler LostFocus;
        /// <summary>
        /// Lets a test fire LostFocus; OriginalSource is the box itself, as a handler that reads
        /// e.OriginalSource expects.
        /// </summary>
        public void RaiseLostFocus() { LostFocus?.Invoke(this, new RoutedEventArgs { OriginalSource = this }); }
        public string Text { get; set; } = "";
        public int SelectionStart { get; set; }
        public int SelectionLength { get; set; }
    }

    public class Button : Control
    {
        public event RoutedEventHandler Click;
        /// <summary>
        /// Calls the wired Click handlers synchronously, with the button as sender and
        /// OriginalSource. It does nothing while no handler is wired.
        /// </summary>
        public void PerformClick() { Click?.Invoke(this, new RoutedEventArgs { OriginalSource = this }); }
    }

    /// <summary>Setting another SelectedDate raises SelectedDatesChanged, as a WPF Calendar does.</summary>
    public class Calendar : Control
    {
        /// <summary>
        /// Backs SelectedDate only; SelectedDates is a separate list that changing the date does
        /// not update.
        /// </summary>
        private DateTime? seleccion;
        public List<DateTime> SelectedDates { get; } = new List<DateTime>();
        public DateTime? DisplayDateStart { get; set; }
        public DateTime? DisplayDateEnd { get; set; }
        public DateTime DisplayDate { get; set; }
        public event EventHandler<SelectionChangedEventArgs> SelectedDatesChanged;
        public DateTime? SelectedDate
        {
            get { return seleccion; }
            // Assigning the current value, including null over null, raises nothing. Otherwise the
            // value is stored before the event fires, so a handler reading SelectedDate sees the
            // new date.
            set { if (value == seleccion) return; seleccion = value; SelectedDatesChanged?.Invoke(this, new SelectionChangedEventArgs()); }
        }
    }

    public class DataGridCellInfo { public object Item { get; set; } }

    /// <summary>Selecting by index picks the row of the bound view, as a WPF DataGrid does.</summary>
    public class DataGrid : Control
    {
        private IEnumerable items;
        /// <summary>
        /// Rebinding drops any selection, so a test must set SelectedIndex after ItemsSource.
        /// </summary>
        public IEnumerable ItemsSource { get { return items; } set { items = value; SelectedIndex = -1; } }
        public int SelectedIndex { get; set; } = -1;
        public object SelectedItem
        {
            // Walks the source and returns the item at SelectedIndex. For index 2 over a five-row
            // view that is the third row. It returns null for -1, for an index past the end, or
            // when no source is bound.
            get { int i = 0; foreach (var x in items ?? new object[0]) { if (i++ == SelectedIndex) return x; } return null; }
            // Ignored: assigning SelectedItem selects nothing; only SelectedIndex does.
            set { }
        }
        /// <summary>
        /// Holds at most one item, the SelectedItem, in a new array on each read.
        /// </summary>
        public IList SelectedItems { get { return SelectedItem == null ? new object[0] : new[] { SelectedItem }; } }
        /// <summary>
        /// The grid never sets Item, so it stays null unless a test assigns it.
        /// </summary>
        public DataGridCellInfo CurrentCell { get; } = new DataGridCellInfo();
    }
}

namespace WebUsuario
{
    public class Msg : System.Windows.Window { }
}

namespace TorreVio.Windows
{
    public class Informe : System.Windows.Window { }
    public class Visualiza : System.Windows.Window { }
    public class EditCorte : System.Windows.Window { }
}

namespace System.Windows.Controls.Primitives
{
    public class Popup : FrameworkElement { }
}

namespace TorreVio.Pages
{
    using System.Windows.Controls;

    public partial class Exportar : Page
    {
        /// <summary>
        /// Each button carries its XAML name, because all four share one handler that receives only
        /// the clicked button as sender.
        /// </summary>
        internal Button BotBuscar = new Button { Name = "BotBuscar" };
        internal Button BotExportar = new Button { Name = "BotExportar" };
        internal Button Botver = new Button { Name = "Botver" };
        internal Button Botcancelar = new Button { Name = "Botcancelar" };
        internal Calendar calendar = new Calendar();
        internal DataGrid grExportar = new DataGrid();

        /// <summary>
        /// Until this runs, PerformClick on the four buttons reaches no handler.
        /// </summary>
        public void InitializeComponent()
        {
            foreach (var b in new[] { BotBuscar, BotExportar, Botver, Botcancelar }) b.Click += Bot_Click;
        }
    }
}

namespace TorreVio.Pages
{
    using System.Windows.Controls;

    public partial class Precios : Page
    {
        internal Button Botborrar = new Button { Name = "Botborrar" };
        internal Button BotEditar = new Button { Name = "BotEditar" };
        internal Button BotImprimir = new Button { Name = "BotImprimir" };
        internal Calendar calendarPVP = new Calendar();
        internal TextBox clSemana = new TextBox { Name = "clSemana" };
        internal DataGrid grPrecios = new DataGrid();

        /// <summary>
        /// Only the calendar is wired. PerformClick on Precios' buttons reaches no handler, and
        /// clSemana has none.
        /// </summary>
        public void InitializeComponent()
        {
            calendarPVP.SelectedDatesChanged += Calendar_SelectedDatesChanged;
        }

        /// <summary>The page's Loaded (Page_Loaded in P_Precios.xaml).</summary>
        public void Cargar() { Page_Loaded(this, new System.Windows.RoutedEventArgs()); }
    }
}

namespace TorreVio.Pages
{
    using System.Windows.Controls;

    public partial class Cortes : Page
    {
        internal Button BotActualizar = new Button { Name = "BotActualizar" };
        internal Button BotVer = new Button { Name = "BotVer" };
        internal Button BotImprimir = new Button { Name = "BotImprimir" };
        internal Button Botborrar = new Button { Name = "Botborrar" };
        internal Button Botcancelar = new Button { Name = "Botcancelar" };
        internal Grid panel1 = new Grid();
        internal Label lblNombre = new Label();
        internal TextBox clCosechero = new TextBox { Name = "clCosechero" };
        internal DataGrid GrCodAlternativos = new DataGrid();

        /// <summary>
        /// clCosechero is placed in panel1 and its LostFocus goes to Cl_LostFocus, which a test
        /// fires with RaiseLostFocus.
        /// </summary>
        public void InitializeComponent()
        {
            panel1.Children.Add(clCosechero);
            clCosechero.LostFocus += Cl_LostFocus;
        }
    }
}
