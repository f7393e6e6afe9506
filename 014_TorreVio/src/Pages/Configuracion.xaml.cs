/*
 * Edits settings kept in an INI file: a cut folder, an export folder, a brand code with its
 * description, a cooperative code, and a grid of 50 code-mapping rows. The constructor builds the
 * empty rows, Page_Loaded fills them and the text fields from the file, and Page_Unloaded writes
 * everything back under the same keys, so loading must follow row creation. Grid TextBoxes and
 * TextBlocks register themselves in lists as they load, and those lists drive keyboard navigation
 * and description display by position. Entering or choosing a codzalterio code looks up its
 * description in the artic file and stores it in the selected row.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using JalviRen;
using LnKUtil12;
using NSGUTIL;
using WelraNex;
using Microsoft.Win32;
using System.Windows.Media.Animation;
using System.Windows.Interop;


namespace TorreVio.Pages
{
    /// <summary>
    /// Lógica de interacción para p_configuracion.xaml
    /// </summary>
    public partial class Configuracion : Page
    {
        bool ibegin = false;
        /// <summary>
        /// Filled by mgrid_Loaded in the order the cell TextBoxes load; every position used by
        /// navigation and by m_lastmgrid refers to this order.
        /// </summary>
        List<TextBox> m_listTextBox = new List<TextBox>();
        /// <summary>
        /// Read by SetDescripcionEnGrid using the grid's SelectedIndex, so it relies on one
        /// TextBlock per row in row order.
        /// </summary>
        List<TextBlock> m_ListTextBlock = new List<TextBlock>();
        /// <summary>
        /// Index in m_listTextBox of the box that last lost focus; VisualizaFichaArticulos writes
        /// the chosen article code into that box.
        /// </summary>
        int m_lastmgrid = 0;


        public Configuracion()
        {
            InitializeComponent();
            if (!ibegin)
            {
                ibegin = true;
                // Fifty rows fix the number of INI key sets read and written, with suffixes 0
                // through 49.
                CargaRowInicial(50); 
            }

        }


        private void CargaRowInicial(int rows)
        {
            var dt = new DataTable();
            dt.Columns.Add("codlormevoimp");
            dt.Columns.Add("codlormevoexp");
            dt.Columns.Add("kgxcaja");
            dt.Columns.Add("codzalterio");
            dt.Columns.Add("descripcion");


            for (int x = 0; x < rows; x++)
            {
                // Only the first three of the five columns get a value; DataTable.Rows.Add leaves
                // codzalterio and descripcion as DBNull, which ToString() later writes to the INI
                // file as an empty string.
                dt.Rows.Add("", "", "");

            }


            GrCodAlternativos.ItemsSource = dt.AsDataView();

        }



        /// <summary>
        /// Value 0 (the default) fills clRutaCorte and 1 fills clRutaExport; any other value shows
        /// the dialog and discards the result. Cancelling leaves both fields unchanged.
        /// </summary>
        private void AbrirCarpetaRutaCorte(int posicionfolder = 0)
        {

            System.Windows.Forms.FolderBrowserDialog op = new System.Windows.Forms.FolderBrowserDialog();
            if (op.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                return;

            if (posicionfolder == 0)
                clRutaCorte.Text = op.SelectedPath;

            if (posicionfolder == 1)
                clRutaExport.Text = op.SelectedPath;
        }



        private void LoadDatosConfig()
        {

            // Load and save build the same file name, so both methods address one file.
            var init = new IniFile(GB.Direc + "\\ConfigLormevo" + GB.Comun + ".ini");

            var rlormevoc = init.Read("FolderLormevo", null);
            clRutaCorte.Text = rlormevoc;

            int index = 0;
            // Keys carry the row position as suffix, e.g. row 7 reads "kgxcaja7"; iterating
            // ItemsSource means this only works after CargaRowInicial has set it.
            foreach (DataRowView rschange in GrCodAlternativos.ItemsSource)
            {

                rschange.Row["codlormevoimp"] = init.Read("codlormevoimp" + Convert.ToString(index), null);
                rschange.Row["codlormevoexp"] = init.Read("codlormevoexp" + Convert.ToString(index), null);
                rschange.Row["kgxcaja"] = init.Read("kgxcaja" + Convert.ToString(index), null);
                rschange.Row["codzalterio"] = init.Read("codzalterio" + Convert.ToString(index), null);
                rschange.Row["descripcion"] = init.Read("descripcion" + Convert.ToString(index), null);
                index++;
            }

            var rutaexport = init.Read("folderexport", null);
            clRutaExport.Text = rutaexport;

            var MarcaArticlesHarvest = init.Read("MarcaArticlesHarvest", null);
            clMarca.Text = MarcaArticlesHarvest;

            clCodigoCooperativa.Text = init.Read("CodigoCooperativa", null);


            //obtenemos la descripcion de la marca
            Util u1 = new Util();
            string descripcion = "";
            // The brand description comes back through the ref argument and is shown next to the
            // code read from the file.
            string resp2 = u1.OpenConceptos(GB.Direc + "\\marca.con", clMarca.Text, 3, true, ref descripcion, false, "", false, false);
            lblMarca.Content = descripcion;


        }


        /// <summary>
        /// Called from Page_Unloaded, so leaving the page persists the current fields and all 50
        /// rows.
        /// </summary>
        private void SaveDatosConfig()
        {

            var init = new IniFile(GB.Direc + "\\ConfigLormevo" + GB.Comun + ".ini");

            var rlormevoc = clRutaCorte.Text;
            init.Write("FolderLormevo", rlormevoc, null);


            int index = 0;
            // Same suffix scheme as LoadDatosConfig, so a row saved at position n is read back
            // into position n.
            foreach (DataRowView rschange in GrCodAlternativos.ItemsSource)
            {

                init.Write("codlormevoimp" + Convert.ToString(index), rschange.Row["codlormevoimp"].ToString(), null);
                init.Write("codlormevoexp" + Convert.ToString(index), rschange.Row["codlormevoexp"].ToString(), null);
                init.Write("kgxcaja" + Convert.ToString(index), rschange.Row["kgxcaja"].ToString(), null);
                init.Write("codzalterio" + Convert.ToString(index), rschange.Row["codzalterio"].ToString(), null);
                init.Write("descripcion" + Convert.ToString(index), rschange.Row["descripcion"].ToString(), null);
                index++;
            }

            var rutaexport = clRutaExport.Text;
            init.Write("folderexport", rutaexport, null);

            var MarcaArticlesHarvest = clMarca.Text;
            init.Write("MarcaArticlesHarvest", MarcaArticlesHarvest, null);


            init.Write("CodigoCooperativa", clCodigoCooperativa.Text, null);

        }



        /// <summary>
        /// Returns an empty string when no record matches the code; the code is concatenated
        /// directly into the filter expression.
        /// </summary>
        private string GetDescripcionFichaArticulo(string codigoarticulo)
        {
            string descripcion = "";
            NSFile mFile = new NSFile();
            mFile.OpenFile(GB.Direc + "\\artic" + GB.Comun + GB.DBformat, GB.Direc);
            mFile.Filter("codigo del articulo = " + codigoarticulo);


            if (mFile.RecordCount > 0)
            {
                descripcion = mFile.Fields["descripcion"];
                descripcion = descripcion.Trim();
            }

            mFile.CloseDB();

            return descripcion;
        }

        private void VisualizaFichaArticulos()
        {

            Util12 u1 = new Util12();
            int ficar = 0;
            // A positive return is taken as a chosen record and used as the bookmark below; zero
            // or less means nothing is changed.
            ficar = u1.VisualizaAV(GB.Direc, "artic", GB.Comun, "codigo del articulo|descripcion|formabusqueda=2", 2, "", "");
            if (ficar > 0)
            {

                NSFile mFile = new NSFile();
                mFile.OpenFile(GB.Direc + "\\artic" + GB.Comun + GB.DBformat, GB.Direc);
                mFile.BookMark = ficar;
                TextBox box = m_listTextBox[m_lastmgrid];

                box.Text = mFile.Fields["codigo del articulo"];
                box.Text = box.Text.Trim();
                // The description is looked up again by code through a separate open of the same
                // file rather than read from this record.
                var descripcion = GetDescripcionFichaArticulo(box.Text).Trim();

                SetDescripcionEnGrid(descripcion);
                mFile.CloseDB();
                box.Focus();
            }

        }


        /// <summary>
        /// Updates both the visible TextBlock and the underlying row, so the description shows at
        /// once and is also written on save. With row 3 selected, the fourth registered TextBlock
        /// and row 3's descripcion change.
        /// </summary>
        private void SetDescripcionEnGrid(string descarticulo)
        {
            int position = GrCodAlternativos.SelectedIndex;
            m_ListTextBlock[position].Text = descarticulo;

            DataRowView rschange = GrCodAlternativos.SelectedItem as DataRowView;
            rschange.Row["descripcion"] = descarticulo;
        }


        private void BuscarMarcaArticulo()
        {
            Util u = new Util();
            string descripcion = "";
            string codmarca = u.OpenConceptos(GB.Direc + "\\marca.con", "", 3, true, ref descripcion, true, "", false, false);
            clMarca.Text = codmarca;
            lblMarca.Content = descripcion;
            clMarca.Focus();


        }

        private void Page_Unloaded(object sender, RoutedEventArgs e)
        {
            SaveDatosConfig();

        }



        private void Bot_Click(object sender, RoutedEventArgs e)
        {
            Button bot = (Button)sender;
            // Dispatches on the lower-cased button name; a name not listed does nothing.
            switch (bot.Name.ToLower())
            {
                case "botrutacorte":
                    AbrirCarpetaRutaCorte(); break;
                case "botmarca":
                    BuscarMarcaArticulo(); break;
                case "botrutaexport":
                    AbrirCarpetaRutaCorte(1); break;

            }

        }

        private void Cl_LostFocus(object sender, RoutedEventArgs e)
        {

        }

        private void Cl_KeyDown(object sender, KeyEventArgs e)
        {

        }

        /// <summary>
        /// Records the box position for VisualizaFichaArticulos, then copies the text into the
        /// column named like the TextBox for each selected row.
        /// </summary>
        private void mgrid_LostFocus(object sender, RoutedEventArgs e)
        {
            TextBox tc = (TextBox)e.OriginalSource;
            m_lastmgrid = m_listTextBox.IndexOf(tc);
            foreach (DataRowView rschange in GrCodAlternativos.SelectedItems)
            {

                switch (tc.Name.ToLower())
                {


                    case "codzalterio":

                        rschange.Row["codzalterio"] = tc.Text;
                        // Looks up the description on every focus loss of this box, even if the
                        // code was not changed.
                        var descripcion = GetDescripcionFichaArticulo(tc.Text);
                        SetDescripcionEnGrid(descripcion);

                        break;

                    case "codlormevoimp":
                        rschange.Row["codlormevoimp"] = tc.Text;
                        break;
                    case "codlormevoexp":
                        rschange.Row["codlormevoexp"] = tc.Text;
                        break;
                    case "kgxcaja":
                        rschange.Row["kgxcaja"] = tc.Text;
                        break;

                }
            }

        }

        /// <summary>
        /// Tab, Enter and Down move to the next registered box and Up to the previous one; handling
        /// the event stops the default key action.
        /// </summary>
        private void mgrid_PreviewKeyDown(object sender, KeyEventArgs e)
        {


            TextBox tb = (TextBox)(e.OriginalSource);
            bool right = false;
            bool left = false;
            switch (e.Key)
            {

                case System.Windows.Input.Key.Tab:
                case System.Windows.Input.Key.Enter:
                case System.Windows.Input.Key.Down:
                    right = true;
                    break;

                case System.Windows.Input.Key.Up: left = true; break;


            }


            // The Tab case above has already set right, so Shift+Tab ends up with both flags set.
            // That means focus first moves forward and then the left block moves it back from the
            // original box.
            if (Keyboard.IsKeyDown(Key.LeftShift) && Keyboard.IsKeyDown(Key.Tab))
            {
                left = true;

            }


            if (right)
            {
                e.Handled = true;
                // E.g. leaving box 4 with Enter focuses box 5; from the last box focus leaves the
                // grid downward instead.
                var position = m_listTextBox.IndexOf(tb) + 1;

                if (position < m_listTextBox.Count)
                {


                    m_listTextBox[position].Focus();



                    // Syncs the selection with the current cell so SetDescripcionEnGrid and
                    // mgrid_LostFocus work on the row now being edited.
                    GrCodAlternativos.SelectedItem = GrCodAlternativos.CurrentCell.Item;

                }
                else
                {
                    tb.MoveFocus(new System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Down));
                }


            }

            if (left)
            {
                e.Handled = true;
                var position = m_listTextBox.IndexOf(tb) - 1;

                // At position 0 there is no earlier box, so focus moves up out of the grid.
                if (position > -1)
                {
                    m_listTextBox[position].Focus();


                    GrCodAlternativos.SelectedItem = GrCodAlternativos.CurrentCell.Item;
                }
                else
                {
                    tb.MoveFocus(new System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Up));
                }

            }


        }

        private void mgrid_Loaded(object sender, RoutedEventArgs e)
        {
            // Compares the exact type name, so subclasses of TextBox or TextBlock are not
            // registered; there is no duplicate check, so a control raising Loaded again is added
            // again.
            Type myType = e.OriginalSource.GetType();
            if (myType.Name == "TextBox")
            {
                m_listTextBox.Add((TextBox)e.OriginalSource);
            }

            if (myType.Name == "TextBlock")
            {
                m_ListTextBlock.Add((TextBlock)e.OriginalSource);
            }

        }

        private void Cl_TextChanged(object sender, TextChangedEventArgs e)
        {

        }

        private void botcodzalterio_Click(object sender, RoutedEventArgs e)
        {
            VisualizaFichaArticulos();
        }

        private void GrCodAlternativos_LostFocus(object sender, RoutedEventArgs e)
        {

        }

        /// <summary>
        /// Runs after the constructor has built the rows, which LoadDatosConfig iterates to fill
        /// from the file.
        /// </summary>
        private void Page_Loaded(object sender, RoutedEventArgs e)
        {
            LoadDatosConfig();
        }

        private void GrCodAlternativos_Loaded(object sender, RoutedEventArgs e)
        {

        }

        private void Page_Initialized(object sender, EventArgs e)
        {


        }

        private void Page_IsEnabledChanged(object sender, DependencyPropertyChangedEventArgs e)
        {

        }
    }
}
