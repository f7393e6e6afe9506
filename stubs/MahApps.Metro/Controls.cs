// Stand-in for MahApps.Metro 1.x (not served as a package): the window, the switch and the message
// dialogs that 010_FenveRia uses, built on plain WPF. Compiled here, run on Windows only.
using System.Threading.Tasks;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;

[assembly: XmlnsDefinition("http://metro.mahapps.com/winfx/xaml/controls", "MahApps.Metro.Controls")]

namespace MahApps.Metro.Controls
{
    /// <summary>The Metro window: a plain Window that hosts the message dialogs.</summary>
    public class MetroWindow : Window { }

    /// <summary>On/off switch: a ToggleButton (IsChecked, Checked) that shows its Header.</summary>
    public class ToggleSwitch : ToggleButton
    {
        public object Header
        {
            get { return Content; }
            set { Content = value; }
        }
    }
}

namespace MahApps.Metro.Controls.Dialogs
{
    public enum MessageDialogStyle { Affirmative = 0, AffirmativeAndNegative = 1 }

    public enum MessageDialogResult { Negative = 0, Affirmative = 1 }

    public class MetroDialogSettings
    {
        public string AffirmativeButtonText { get; set; } = "OK";
        public string NegativeButtonText { get; set; } = "Cancel";
    }

    public static class DialogManager
    {
        /// <summary>
        /// Shows the message modally over the window (a WPF message box: OK, or Yes/No for
        /// AffirmativeAndNegative) and returns the answer.
        /// </summary>
        public static Task<MessageDialogResult> ShowMessageAsync(this MetroWindow window, string title, string message, MessageDialogStyle style = MessageDialogStyle.Affirmative, MetroDialogSettings settings = null)
        {
            settings = settings ?? new MetroDialogSettings();
            MessageBoxResult r;
            if (style == MessageDialogStyle.AffirmativeAndNegative)
            {
                var text = message + "\n\n" + settings.AffirmativeButtonText + " / " + settings.NegativeButtonText;
                r = window != null ? MessageBox.Show(window, text, title, MessageBoxButton.YesNo) : MessageBox.Show(text, title, MessageBoxButton.YesNo);
                return Task.FromResult(r == MessageBoxResult.Yes ? MessageDialogResult.Affirmative : MessageDialogResult.Negative);
            }
            r = window != null ? MessageBox.Show(window, message, title, MessageBoxButton.OK) : MessageBox.Show(message, title, MessageBoxButton.OK);
            return Task.FromResult(MessageDialogResult.Affirmative);
        }
    }
}
