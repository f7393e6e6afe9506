// Test double of the WPF types that 016's MainWindow.xaml.cs uses (WPF does not load under Mono),
// and of the part of MainWindow that the XAML compiler generates: its named controls and the
// Click wiring of MainWindow.xaml.
using System;
using System.Collections.Generic;
using System.Threading;

namespace System.Windows
{
    public enum Visibility { Visible, Hidden, Collapsed }
    public enum MessageBoxButton { OK, OKCancel, YesNoCancel, YesNo }
    public enum MessageBoxImage { None, Question }
    public enum MessageBoxResult { None, OK, Cancel, Yes, No }

    public class RoutedEventArgs : EventArgs { }
    public delegate void RoutedEventHandler(object sender, RoutedEventArgs e);

    public class UIElement
    {
        public Visibility Visibility { get; set; }
    }

    public class Window : UIElement
    {
        /// <summary>
        /// Set by Close. Tests can wait on it with a timeout from another thread, or read IsSet.
        /// </summary>
        public readonly ManualResetEventSlim Cerrada = new ManualResetEventSlim();
        public void Close() { Cerrada.Set(); }
    }

    /// <summary>Notes every message and answers with Respuesta.</summary>
    public static class MessageBox
    {
        public static readonly List<string> Mostrados = new List<string>();
        /// <summary>
        /// Static and shared by every test; only the five-argument overload answers with it.
        /// </summary>
        public static MessageBoxResult Respuesta = MessageBoxResult.Yes;

        public static MessageBoxResult Show(string text, string caption)
        {
            // Locked because messages can arrive from the copy's thread while a test polls the
            // list.
            lock (Mostrados) Mostrados.Add(text);
            // Always OK, whatever Respuesta holds.
            return MessageBoxResult.OK;
        }

        public static MessageBoxResult Show(string text, string caption, MessageBoxButton b, MessageBoxImage i, MessageBoxResult d)
        {
            lock (Mostrados) Mostrados.Add(text);
            return Respuesta;
        }
    }
}

namespace System.Windows.Documents { }

namespace System.Windows.Threading
{
    public class DispatcherTimer
    {
        public TimeSpan Interval { get; set; }
        public event EventHandler Tick;
        /// <summary>
        /// Raises Tick once, synchronously, on the caller's thread. Interval is ignored, and Stop
        /// has nothing to stop.
        /// </summary>
        public void Start() { Tick?.Invoke(this, EventArgs.Empty); }
        public void Stop() { }
    }
}

namespace System.Windows.Controls
{
    public class Control : UIElement { }

    public class Button : Control
    {
        public event RoutedEventHandler Click;
        public void PerformClick() { Click?.Invoke(this, new RoutedEventArgs()); }
    }

    public class TextBox : Control { public string Text { get; set; } = ""; }

    public class ProgressBar : Control
    {
        public double Value { get; set; }
        public double Minimum { get; set; }
        public double Maximum { get; set; }
    }

    public class ListBoxItem : Control { public object Content { get; set; } }

    /// <summary>Items that are ListBoxItems are their own containers, as in WPF.</summary>
    public class ItemContainerGenerator
    {
        /// <summary>
        /// Returns the item itself, so a ListBoxItem placed in Items is found as its own container.
        /// </summary>
        public object ContainerFromItem(object item) { return item; }
    }

    public class ListBox : Control
    {
        public List<object> Items { get; } = new List<object>();
        /// <summary>
        /// Not checked against Items; any object can be assigned.
        /// </summary>
        public object SelectedItem { get; set; }
        public ItemContainerGenerator ItemContainerGenerator { get; } = new ItemContainerGenerator();
    }
}

namespace FontAwesome.WPF
{
    public class ImageAwesome : System.Windows.UIElement { public bool Spin { get; set; } }
}

namespace LKSaveTo
{
    using System.Windows.Controls;

    public partial class MainWindow : System.Windows.Window
    {
        internal TextBox clFolder = new TextBox();
        internal Button botFolder = new Button();
        internal ProgressBar BarraP = new ProgressBar();
        internal ListBox ListEmpresas = new ListBox();
        internal FontAwesome.WPF.ImageAwesome imgRueda = new FontAwesome.WPF.ImageAwesome();
        internal Button BotAceptar = new Button();
        internal Button BotCancelar = new Button();

        /// <summary>
        /// Until this runs, PerformClick on the three buttons reaches no handler.
        /// </summary>
        public void InitializeComponent()
        {
            botFolder.Click += botFolder_Click;
            BotAceptar.Click += BotAceptar_Click;
            BotCancelar.Click += BotCancelar_Click;
        }
    }
}
