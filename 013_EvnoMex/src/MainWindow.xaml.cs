/*
 * Main window that first locates the active company through NSGUTIL.Util, copies its folder, code
 * and name into GB and the title bar, and only then shows the Usuarios page in the frame.
 */
using System.Windows;
using JalviRen;

namespace EvnoMex
{
    /// <summary>
    /// Ventana que aloja la página Usuarios, tras localizar la empresa activa.
    /// </summary>
    public partial class MainWindow : Window
    {
        public MainWindow()
        {
            InitializeComponent();
            // GB is filled before Usuarios is constructed, so that page can read the company
            // folder from its constructor.
            ConfiguracionGeneral();
            Frame.Navigate(new Usuarios());
        }

        private void ConfiguracionGeneral()
        {
            short cod_empresa = 0;
            string Direc = "";
            string DirecOfic = "";
            string ItemEmpre = "";
            string NomEmpre = "";

            NSGUTIL.Util objevalua = new NSGUTIL.Util();
            objevalua.LocalizaEMpresa(ref cod_empresa, ref Direc, ref DirecOfic, ref ItemEmpre, ref NomEmpre);
            GB.Direc = Direc;
            GB.Comun = ItemEmpre;
            GB.Namem = NomEmpre;
            Title = "EvnoMex - " + NomEmpre;
        }
    }
}
