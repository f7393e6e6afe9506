/*
 * Lets the user pick one authorised person for the current client and hands the chosen code back
 * through JalviRen.GBPR.ResultVisualiza, which the caller can read once the window closes. When
 * the window initializes, it clears that value, opens the autor data file through NSFile, filters
 * it by JalviRen.GBPR.CodigoCliente and copies trimmed fields into a DataTable bound to the grid.
 * The button and a double-click store the first selected row's code and then close, while Escape
 * closes without storing anything.
 */
using System;
using System.Data;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using Microsoft.VisualBasic;
using WelraNex;

namespace Autorize.Windows
{
    public partial class Visualiza : Window
    {
        public Visualiza()
        {
            InitializeComponent();
        }

        private void CargarDatos()
        {
            // Cleared first so that closing without a choice leaves an empty result.
            JalviRen.GBPR.ResultVisualiza = "";
            Clgrid.ItemsSource = null;
            System.Data.DataTable mtable = new System.Data.DataTable();

            mtable.Columns.Add("codigo");
            mtable.Columns.Add("nombre");
            mtable.Columns.Add("nif");
            mtable.Columns.Add("telefonos");
            mtable.Columns.Add("observaciones");
            NSFile minstapi = new NSFile();
            string mfichero = JalviRen.GB.Direc + "\\autor" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            string mdirectorio = JalviRen.GB.Direc;
            minstapi.OpenFile(ref mfichero, ref mdirectorio);

            // After this filter, RecordCount and the cursor moves cover only this client's
            // records.
            minstapi.Filter("codigo cliente = " + JalviRen.GBPR.CodigoCliente);
            minstapi.MoveFirst();
            for (long miter = 0; miter < minstapi.RecordCount; miter++)
            {
                // Field names go in by ref as objects, and the grid's "codigo" column takes the
                // record's "codigo autorizado" field.
                object mcodigo = "codigo autorizado";
                object mnombre = "nombre";
                object mnif = "nif";
                object mtelefonos = "telefonos";
                object mobservaciones = "observaciones";
                mtable.Rows.Add(Strings.Trim(minstapi.get_Fields(ref mcodigo)), Strings.Trim(minstapi.get_Fields(ref mnombre)), Strings.Trim(minstapi.get_Fields(ref mnif)), Strings.Trim(minstapi.get_Fields(ref mtelefonos)), Strings.Trim(minstapi.get_Fields(ref mobservaciones)));
                minstapi.MoveNext();
            }

            minstapi.CloseDB();
            Clgrid.ItemsSource = mtable.AsDataView();
        }

        private void SeleccionaAutorizado()
        {
            // Only the first selected row is used, because the break ends the loop, and with no
            // selection the result stays empty.
            foreach (System.Data.DataRowView mresult in Clgrid.SelectedItems)
            {
                JalviRen.GBPR.ResultVisualiza = mresult.Row["codigo"].ToString();
                break;
            }
        }

        private void Clgrid_LoadingRow(object sender, DataGridRowEventArgs e)
        {

        }

        private void PopupAccion_MouseRightButtonDown(object sender, MouseButtonEventArgs e)
        {

        }

        private void Clgrid_SelectedCellsChanged(object sender, SelectedCellsChangedEventArgs e)
        {

        }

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
            if ((e.Key.Equals(Key.Escape)))
            {
                Close();
            }
        }
    }
}
