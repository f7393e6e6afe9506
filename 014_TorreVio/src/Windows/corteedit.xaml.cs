/*
 * Fills the window's controls from four data files opened under GB.Direc, each filtered by
 * GBpr.NumerodeVale. Matching "corag" rows become grid rows, each joined to its "artic"
 * description, and their "piñas" values are summed. The matching "cortg" record fills the header
 * text boxes and gives the account code used to look up a name in "ges10". Escape closes the
 * window.
 */
using JalviRen;

using WelraNex;

using System;
using System.Data;
using System.Timers;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;

namespace TorreVio.Windows
{
	/// <summary>
	/// Lógica de interacción para corteedit.xaml
	/// </summary>
	public partial class EditCorte : Window
	{
		public EditCorte()
		{
			InitializeComponent();

			// CargaDAtos writes to named controls, so it must run after InitializeComponent has
			// created them.
			CargaDAtos();
		}

		private void CargaDAtos()
		{
			var cs = new NSFile();
			var cf = new NSFile();
			var cr = new NSFile();
			var cp = new NSFile();

			cs.OpenFile(GB.Direc + "\\ges10" + GB.Comun + GB.DBformat, GB.Direc);
			cf.OpenFile(GB.Direc + "\\corag" + GB.Comun + GB.DBformat, GB.Direc);
			cr.OpenFile(GB.Direc + "\\cortg" + GB.Comun + GB.DBformat, GB.Direc);
			cp.OpenFile(GB.Direc + "\\artic" + GB.Comun + GB.DBformat, GB.Direc);

			System.Data.DataTable dt = new System.Data.DataTable();
			dt.Columns.Add("codzalterio");
			dt.Columns.Add("desarticulo");
			dt.Columns.Add("uds");
			dt.Columns.Add("kilos");

			// The grid is detached while dt is filled and gets a view of dt only once every row
			// has been added.
			grRecogidas.ItemsSource = null;

			cf.Filter("numero vale = " + GBpr.NumerodeVale.Trim());
			cf.MoveFirst();
			var pinnas = 0.0;
			while (cf.Eof == false)
			{
				string cod = cf.get_Fields("codigo producto");
				cp.Filter("codigo del articulo = " + cod);
				var descripcion = "";
				// When no article matches the code, the description stays empty and the row is
				// still added.
				if (cp.RecordCount > 0)
				{
					descripcion = cp.get_Fields("descripcion");
					descripcion = descripcion.Trim();
				}
				double colka = cf.get_Fields("kilos");

				// Running total over every listed row: rows with 10 and 15 give 25. It is shown in
				// clPinnas only when a header record exists.
				pinnas = pinnas + cf.get_Fields("piñas");
				// The "uds" column is always left empty, while "kilos" is copied from the row.
				dt.Rows.Add(cod, descripcion, "", colka);
				cf.MoveNext();
			}

			grRecogidas.ItemsSource = dt.AsDataView();

			string cuenta = "";
			cr.Filter("numero vale = " + GBpr.NumerodeVale);
			if (cr.RecordCount > 0)
			{
				clFecha.Text = cr.get_Fields("fecha");
				clParcela.Text = cr.get_Fields("parcela");
				clTransporte.Text = Convert.ToString(cr.get_Fields("total transporte"));
				clCorte.Text = Convert.ToString(cr.get_Fields("corte"));
				clLote.Text = cr.get_Fields("numero lote");
				clEmbolsadas.Text = cr.get_Fields("p.embolsadas");
				cuenta = cr.get_Fields("cuenta");

				clPinnas.Text = pinnas.ToString();
			}

			string nom = "";
			// The account code comes from the header record, and the label gets the trimmed name
			// only when a "ges10" record matches it.
			cs.Filter("codigo = " + cuenta);
			cs.MoveFirst();
			if (cs.RecordCount > 0)
			{
				nom = cs.get_Fields("nombre");
				nom = nom.Trim();
			}
			lblNombre.Content = nom;
			clCosechero.Text = cuenta;

			// All four files are closed here, after every read has finished.
			cs.CloseDB();
			cf.CloseDB();
			cr.CloseDB();
			cp.CloseDB();
		}

		private void Bot_Click(object sender, RoutedEventArgs e)
		{
		}

		private void Cl_LostFocus(object sender, RoutedEventArgs e)
		{
		}

		private void Cl_KeyDown(object sender, KeyEventArgs e)
		{
		}

		private void Cl_TextChanged(object sender, TextChangedEventArgs e)
		{
		}

		private void mgrid_PreviewKeyDown(object sender, KeyEventArgs e)
		{
		}

		private void mgrid_Loaded(object sender, RoutedEventArgs e)
		{
		}

		private void botcodzalterio_Click(object sender, RoutedEventArgs e)
		{
		}

		private void Window_KeyDown(object sender, KeyEventArgs e)
		{
			// Only Escape is handled, and other keys are not marked as handled.
			if (e.Key == Key.Escape)
			{
				this.Close();
			}
		}
	}
}
