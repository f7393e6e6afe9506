using System.Windows.Controls;
using JalviRen;

namespace VisitaMeet
{
    /// <summary>
    /// Start page: locates the active company (GB.Direc, GB.Comun, GB.Namem) that the other pages
    /// and the Clientes window read, and shows its name.
    /// </summary>
    public partial class Inicio : Page
    {
        public Inicio()
        {
            InitializeComponent();
            ConfiguracionGeneral();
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
            LblEmpresa.Text = ItemEmpre + " " + NomEmpre;
        }
    }
}
