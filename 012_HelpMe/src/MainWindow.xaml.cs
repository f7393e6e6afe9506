/*
 * Main window that only loads its XAML layout; it has no logic of its own.
 */
using System.Windows;

namespace HelpMe
{
    public partial class MainWindow : Window
    {
        public MainWindow()
        {
            InitializeComponent();
        }
    }
}
