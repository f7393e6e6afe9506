/*
 * Lists the "usuario" and "nombre" fields from a data file in a grid and stores the user picked by
 * button or double-click in JalviRen.GBPR.ResultVisualiza before closing. CargarDatos runs on
 * Initialized and clears that result first, so any close without a selection leaves it empty.
 */
using System;
using Microsoft.VisualBasic;
using System.Data;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;

namespace EvnoMex.Windows
{
    /// <summary>
    /// Lógica de interacción para Visualiza.xaml
    /// </summary>
    public partial class Visualiza : Window
    {
        public Visualiza()
        {
            InitializeComponent();
        }

        private void CargarDatos()
        {
            // Reset first, so closing with Escape or with no row selected leaves an empty result.
            JalviRen.GBPR.ResultVisualiza = "";
            Clgrid.ItemsSource = null;
            System.Data.DataTable Datos = new System.Data.DataTable();
            Datos.Columns.Add("usuario");
            Datos.Columns.Add("nombre");
            WelraNex.NSFile lfile = new WelraNex.NSFile();
            string vvar = JalviRen.GB.Direc + "\\litus" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            string dir = JalviRen.GB.Direc;
            lfile.OpenFile(ref vvar, ref dir);
            lfile.Filter("");
            lfile.MoveFirst();
            while (!(lfile.Eof))
            {
                // Trims each field, so padded stored values show without surrounding spaces.
                Datos.Rows.Add(Strings.Trim((dynamic)lfile.get_Fields("usuario")), Strings.Trim((dynamic)lfile.get_Fields("nombre")));
                lfile.MoveNext();
            }
            lfile.CloseDB();
            // Binding a DataView makes each selected item a DataRowView, which
            // SeleccionaAutorizado casts to.
            Clgrid.ItemsSource = Datos.AsDataView();
        }

        private void SeleccionaAutorizado()
        {
            // Only the first selected row is used, because of the break; with nothing selected the
            // result stays empty.
            foreach (DataRowView fila in Clgrid.SelectedItems)
            {
                JalviRen.GBPR.ResultVisualiza = fila.Row["usuario"].ToString();
                break;
            }
 
        }

        private void Clgrid_LoadingRow(object sender, System.Windows.Controls.DataGridRowEventArgs e)
        {

        }

        private void PopupAccion_MouseRightButtonDown(object sender, MouseButtonEventArgs e)
        {

        }

        private void Clgrid_SelectedCellsChanged(object sender, SelectedCellsChangedEventArgs e)
        {
        }

        /// <summary>
        /// Data loads at initialization, before the window is first shown.
        /// </summary>
        private void Window_Initialized(object sender, EventArgs e)
        {
            CargarDatos();
        }

        private void botAutorizar_Click(object sender, RoutedEventArgs e)
        {
            SeleccionaAutorizado();
            Close();
        }

        private void Clgrid_MouseDoubleClick(object sender, MouseButtonEventArgs e)
        {
            SeleccionaAutorizado();
            Close();
        }

        private void Window_KeyDown(object sender, KeyEventArgs e)
        {
            // Closes without calling SeleccionaAutorizado, so the result stays empty.
            if (e.Key.Equals(Key.Escape))
            {
                Close();
            }
        }

        private void Window_Loaded(object sender, RoutedEventArgs e)
        {

        }
    }
}
