// Test double of the WPF types that the windows and pages of the C# WPF parts 002, 013, 018, 019
// and 020 use (WPF does not load under Mono); each of those test projects links this file and
// holds the XAML compiler's part of the part's windows (named controls, event wiring). As in WPF:
// setting a TextBox's Text raises TextChanged, a disabled Button ignores clicks, Frame.Navigate
// raises the page's Loaded, clicking a ListBoxItem raises PreviewMouseDown and then Selected
// unless it is already selected. ShowDialog hands the dialog to the next answer a test queued.
// Mono's System.Data.DataSetExtensions throws on AsDataView, so the table's own view stands for it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;

namespace System.Data
{
    public static class DataTableExtensions
    {
        public static DataView AsDataView(this DataTable table) { return table.DefaultView; }
    }
}

namespace System.Windows
{
    public enum MessageBoxResult { None, OK }
    public enum WindowStartupLocation { Manual, CenterScreen, CenterOwner }

    public class RoutedEventArgs : EventArgs { public object OriginalSource { get; set; } }
    public delegate void RoutedEventHandler(object sender, RoutedEventArgs e);

    public class UIElement
    {
        public double Opacity { get; set; } = 1;
        public bool IsEnabled { get; set; } = true;
        public event Input.MouseButtonEventHandler PreviewMouseDown;
        public event Input.MouseButtonEventHandler MouseUp;
        public event Input.KeyEventHandler PreviewKeyDown;
        public event Input.KeyEventHandler KeyDown;

        /// <summary>A mouse click: PreviewMouseDown, then MouseUp.</summary>
        public virtual void Clic()
        {
            PreviewMouseDown?.Invoke(this, new Input.MouseButtonEventArgs { OriginalSource = this });
            MouseUp?.Invoke(this, new Input.MouseButtonEventArgs { OriginalSource = this });
        }

        /// <summary>A key pressed on this element: PreviewKeyDown, then KeyDown unless handled.</summary>
        public void Pulsa(Input.Key tecla)
        {
            var e = new Input.KeyEventArgs { Key = tecla, OriginalSource = this };
            PreviewKeyDown?.Invoke(this, e);
            if (!e.Handled) KeyDown?.Invoke(this, e);
        }
    }

    public class FrameworkElement : UIElement
    {
        public string Name { get; set; } = "";
        public event RoutedEventHandler Loaded;
        public bool MoveFocus(Input.TraversalRequest r) { return true; }
        internal void Carga() { Loaded?.Invoke(this, new RoutedEventArgs { OriginalSource = this }); }
    }

    public class Window : Controls.ContentControl
    {
        /// <summary>What each dialog does while shown, in the order the dialogs open.</summary>
        public static readonly Queue<Action<Window>> Respuestas = new Queue<Action<Window>>();
        public static readonly List<string> Mostradas = new List<string>();

        public string Title { get; set; } = "";
        public Window Owner { get; set; }
        public WindowStartupLocation WindowStartupLocation { get; set; }
        public bool Cerrada { get; private set; }

        public bool? ShowDialog()
        {
            Mostradas.Add(GetType().Name);
            if (Respuestas.Count > 0) Respuestas.Dequeue()(this);
            return true;
        }

        public void Close() { Cerrada = true; }

        /// <summary>No window hosts a page here; the owner is not used by the tests.</summary>
        public static Window GetWindow(UIElement e) { return null; }
    }

    public static class MessageBox
    {
        public static readonly List<string> Mostrados = new List<string>();
        public static MessageBoxResult Show(string text) { Mostrados.Add(text); return MessageBoxResult.OK; }
        public static MessageBoxResult Show(string text, string caption) { return Show(text); }
    }
}

namespace System.Windows.Automation.Peers { }
namespace System.Windows.Automation.Provider { }

namespace System.Windows.Input
{
    public enum Key { None, Back, Tab, Return, Escape, Up, Down }
    public enum FocusNavigationDirection { Next, Previous }
    public class TraversalRequest { public TraversalRequest(FocusNavigationDirection d) { } }
    public class KeyEventArgs : RoutedEventArgs { public Key Key { get; set; } public bool Handled { get; set; } }
    public delegate void KeyEventHandler(object sender, KeyEventArgs e);
    public class MouseButtonEventArgs : RoutedEventArgs { }
    public delegate void MouseButtonEventHandler(object sender, MouseButtonEventArgs e);
    public class KeyConverter { public string ConvertToString(Key k) { return k.ToString(); } }
}

namespace System.Windows.Controls
{
    public class Control : FrameworkElement { }
    public class ContentControl : Control { public object Content { get; set; } }
    public class Label : ContentControl { }
    public class Page : FrameworkElement { }
    public class TextBlock : FrameworkElement { public string Text { get; set; } = ""; }
    public class PasswordBox : Control { public string Password { get; set; } = ""; }
    public class TextChangedEventArgs : RoutedEventArgs { }
    public delegate void TextChangedEventHandler(object sender, TextChangedEventArgs e);
    public class SelectionChangedEventArgs : RoutedEventArgs { }
    public class SelectedCellsChangedEventArgs : EventArgs { }
    public class DataGridRowEventArgs : EventArgs { }

    public class TextBox : Control
    {
        private string texto = "";
        public int SelectionStart { get; set; }
        public int SelectionLength { get; set; }
        public event TextChangedEventHandler TextChanged;
        public event RoutedEventHandler LostFocus;

        public string Text
        {
            get { return texto; }
            set
            {
                value = value ?? "";
                if (value == texto) return;
                texto = value;
                TextChanged?.Invoke(this, new TextChangedEventArgs { OriginalSource = this });
            }
        }

        /// <summary>The user leaves the box.</summary>
        public void PierdeFoco() { LostFocus?.Invoke(this, new RoutedEventArgs { OriginalSource = this }); }
    }

    public class Button : ContentControl
    {
        public event RoutedEventHandler Click;
        public void PerformClick() { if (IsEnabled) Click?.Invoke(this, new RoutedEventArgs { OriginalSource = this }); }
    }

    public class Panel : FrameworkElement { public List<UIElement> Children { get; } = new List<UIElement>(); }
    public class Grid : Panel { }
    public class StackPanel : Panel { }

    public class Frame : ContentControl
    {
        public bool Navigate(object content)
        {
            Content = content;
            (content as FrameworkElement)?.Carga();
            return true;
        }
    }

    public class ListBox : Control
    {
        public List<ListBoxItem> Items { get; } = new List<ListBoxItem>();
        public ListBox(params ListBoxItem[] items)
        {
            foreach (var i in items) { i.Lista = this; Items.Add(i); }
        }
    }

    public class ListBoxItem : ContentControl
    {
        internal ListBox Lista;
        public bool IsSelected { get; set; }
        public event RoutedEventHandler Selected;

        public override void Clic()
        {
            base.Clic();
            if (IsSelected) return;
            if (Lista != null) foreach (var i in Lista.Items) i.IsSelected = false;
            IsSelected = true;
            Selected?.Invoke(this, new RoutedEventArgs { OriginalSource = this });
        }
    }

    /// <summary>Selecting by index picks the row of the bound view, as a WPF DataGrid does.</summary>
    public class DataGrid : Control
    {
        private IEnumerable filas;
        public IEnumerable ItemsSource { get { return filas; } set { filas = value; SelectedIndex = -1; } }
        public List<object> Items { get { return (filas ?? new object[0]).Cast<object>().ToList(); } }
        public int SelectedIndex { get; set; } = -1;
        public object SelectedItem { get { return SelectedIndex >= 0 && SelectedIndex < Items.Count ? Items[SelectedIndex] : null; } }
        public IList SelectedItems { get { return SelectedItem == null ? new object[0] : new[] { SelectedItem }; } }
    }
}

namespace System.Windows.Controls.Primitives
{
    public class ToggleButton : ContentControl { public bool? IsChecked { get; set; } = false; }
}

/// <summary>What the XAML loader does first for a window or page: one control per named element.</summary>
static class Xaml
{
    public static void Crea(object ventana)
    {
        foreach (FieldInfo f in ventana.GetType().GetFields(BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.DeclaredOnly))
        {
            if (f.Name.StartsWith("<") || !typeof(System.Windows.FrameworkElement).IsAssignableFrom(f.FieldType)) continue;
            var c = (System.Windows.FrameworkElement)Activator.CreateInstance(f.FieldType);
            c.Name = f.Name;
            f.SetValue(ventana, c);
        }
    }
}
