/*
 * Loads every web user (usuario, nombre) from the company's webus file as soon as the window is
 * initialized. The pick, by button or double-click, is written to JalviRen.GBPR.ResultVisualiza
 * before the window closes, and the caller reads it from there.
 */
using System;
using Microsoft.VisualBasic;
using System.Data;
using System.Windows;
using System.Windows.Input;

namespace WebUsuario.Windows
{
    /// <summary>
    /// Lista los usuarios web (webus) para elegir uno; el elegido queda en GBPR.ResultVisualiza.
    /// </summary>
    public partial class Visualiza : Window
    {
        public Visualiza()
        {
            InitializeComponent();
        }

        private void CargarDatos()
        {
            // Cleared first, so closing with Escape, or authorizing with nothing selected, leaves
            // the result as "".
            JalviRen.GBPR.ResultVisualiza = "";
            System.Data.DataTable Datos = new System.Data.DataTable();
            Datos.Columns.Add("usuario");
            Datos.Columns.Add("nombre");
            WelraNex.NSFile lfile = new WelraNex.NSFile();
            string vvar = JalviRen.GB.Direc + "\\webus" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            string dir = JalviRen.GB.Direc;
            // OpenFile takes its arguments by ref, so the path and folder go through local
            // variables.
            lfile.OpenFile(ref vvar, ref dir);
            lfile.Filter("");
            lfile.MoveFirst();
            while (!(lfile.Eof))
            {
                // The field values are cast to dynamic so the Strings.Trim call is bound at run
                // time to whatever get_Fields returns.
                Datos.Rows.Add(Strings.Trim((dynamic)lfile.get_Fields("usuario")), Strings.Trim((dynamic)lfile.get_Fields("nombre")));
                lfile.MoveNext();
            }
            lfile.CloseDB();
            Clgrid.ItemsSource = Datos.AsDataView();
        }

        private void SeleccionaAutorizado()
        {
            // Only the first selected row counts: the break leaves the loop after one value even
            // when several rows are selected.
            foreach (DataRowView fila in Clgrid.SelectedItems)
            {
                JalviRen.GBPR.ResultVisualiza = fila.Row["usuario"].ToString();
                break;
            }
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
            if (e.Key.Equals(Key.Escape))
            {
                Close();
            }
        }
    }
}
