/*
 * Fills the articles grid when the page is built. Every webAR row marked publicar = S supplies a
 * code, and artic supplies its description through a fresh filter for each code. Escape closes the
 * whole program.
 */
using System.Data;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using Microsoft.VisualBasic;

namespace PubliWeb {
    /// <summary>
    /// Artículos admitidos: los artículos que webar marca para publicar ("S"), con su descripción de artic.
    /// </summary>
    public partial class Page1 : Page {

        private BaseDB bd = new BaseDB();

        public Page1() {
            InitializeComponent();
            CargarArticulos();
        }

        private void CargarArticulos() {
            DataTable dt = new DataTable();
            dt.Columns.Add("codigo");
            dt.Columns.Add("descripcion");
            // The tables stay open for the whole loop, because ArtiC is refiltered while webAR is
            // still being walked. They are closed only afterwards.
            bd.AbrirTablas();
            bd.webAR.Filter("publicar = S");
            bd.webAR.MoveFirst();
            while (!bd.webAR.Eof) {
                string codigo = Strings.Trim(bd.webAR.get_Fields("codigo"));
                string descripcion = "";
                // If artic has no row for the code, the article still appears, with an empty
                // description.
                bd.ArtiC.Filter("codigo del articulo = " + codigo);
                if (bd.ArtiC.RecordCount > 0) {
                    descripcion = Strings.Trim(bd.ArtiC.get_Fields("descripcion"));
                }
                dt.Rows.Add(codigo, descripcion);
                bd.webAR.MoveNext();
            }
            bd.CerraTAblas();
            GrArticulos.ItemsSource = dt.DefaultView;
        }

        private void Page1_PreviewKeyDown(object sender, KeyEventArgs e) {
            if (e.Key == Key.Escape) {
                // This shuts down the whole application, not just this page.
                Application.Current.Shutdown();
            }
        }
    }
}
