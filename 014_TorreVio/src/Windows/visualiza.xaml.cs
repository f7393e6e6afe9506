/*
 * Lists users from a data file in the grid Clgrid and hands the chosen user code back through
 * GBPR.ResultVisualiza. The grid is filled once, when the window initializes. The autorizar button
 * and a double-click both copy the code of the first selected row into that field and close the
 * window. Escape closes it without selecting anything.
 */
using System;
using System.Data;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using JalviRen;
using WelraNex;

namespace TorreVio.Windows
{
	/// <summary>
	/// Lógica de interacción para Visualiza.xaml
	/// </summary>
	public partial class Visualiza : Window
	{
		public Visualiza()
		{
			this.InitializeComponent();
		}

		private void CargarDatos()
		{
			// The result is cleared first, so closing the window without a selection leaves it
			// empty.
			GBPR.ResultVisualiza = "";
			Clgrid.ItemsSource = null;
			var Datos = new DataTable();
			Datos.Columns.Add("usuario");
			Datos.Columns.Add("nombre");
			// The file path is built from GB.Direc, the fixed prefix "\ges10", GB.Comun and
			// GB.DBformat.
			string DataFile = "\\ges10" + GB.Comun + GB.DBformat;
			var dbase = new NSFile();
			dbase.OpenFile(GB.Direc + DataFile, GB.Direc);
			dbase.Filter("");
			dbase.MoveFirst();
			while ((dbase.Eof != true))
			{
				// Each record's "codigo" field goes into the "usuario" column, trimmed in the same
				// way as the name.
				Datos.Rows.Add(Strings.Trim(dbase.Fields["codigo"]), Strings.Trim(dbase.Fields["nombre"]));
				dbase.MoveNext();
			}
			dbase.CloseDB();
			Clgrid.ItemsSource = Datos.AsDataView();
		}

		private void SeleccionaAutorizado()
		{
			// Only the first selected row is read, since the loop breaks after it. With no
			// selection the result stays empty.
			foreach(DataRowView R1 in Clgrid.SelectedItems)
			{
				GBPR.ResultVisualiza=R1.Row["usuario"].ToString();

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
			this.Close();

		}

		private void Clgrid_MouseDoubleClick(object sender, MouseButtonEventArgs e)
		{
			SeleccionaAutorizado();
			this.Close();
		}

		private void Window_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.Key.Equals(Key.Escape))
			{
				this.Close();
			}
		}

		private void Window_Loaded(object sender, RoutedEventArgs e)
		{

		}
	}
}
