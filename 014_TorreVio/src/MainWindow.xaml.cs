using System.Windows;
using System.Windows.Controls;
using JalviRen;
using NSGUTIL;

namespace TorreVio
{
    /// <summary>
    /// Lógica de interacción para MainWindow.xaml: the menu of the pages and the frame that shows
    /// them.
    /// </summary>
    public partial class MainWindow : Window
    {
        public MainWindow()
        {
            InitializeComponent();

            ConfiguracionGeneral();
        }

        /// <summary>
        /// The active company's folder and number, from which every page builds its file names.
        /// </summary>
        private void ConfiguracionGeneral()
        {
            Util Net = new Util();
            short codemp = 0;
            string direc = "", direx = "", comun = "", namem = "";

            Net.LocalizaEMpresa(ref codemp, ref direc, ref direx, ref comun, ref namem);

            GB.Direc = direc;
            GB.Direx = direx;
            GB.Comun = comun;
            GB.Namem = namem;
            NameEmp.Text = comun + ", " + namem;
        }

        private void Menu_Selected(object sender, RoutedEventArgs e)
        {
            switch (((ListBoxItem)sender).Name.ToLower())
            {
                case "preciositem":
                    Frame.Navigate(new Pages.Precios()); break;
                case "cortesitem":
                    Frame.Navigate(new Pages.Cortes()); break;
                case "exportaritem":
                    Frame.Navigate(new Pages.Exportar()); break;
                case "configitem":
                    Frame.Navigate(new Pages.Configuracion()); break;
                case "saliritem":
                    Close(); break;
            }
        }
    }
}
