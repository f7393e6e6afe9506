/*
 * Main window that builds the Altas and Consultas pages once at startup, shows an Inicio page when
 * its frame initializes, and, on list item selection, either switches the frame to a cached page
 * or closes the window.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
namespace VisitaMeet {
	/// <summary>
	/// Interaction logic for MainWindow.xaml
	/// </summary>
	public partial class MainWindow : Window {

		private Page AltasPage { get; set; }
		private Page ConsultasPage { get; set; }
		private Page HistoricosPage { get; set; }
		public MainWindow() {
			InitializeComponent();
			ConfiguracionInicial();
		}

		private void ConfiguracionInicial() {
			//Inicializa desde el principio todas nuestras pags principales
			AltasPage = new Altas();
			ConsultasPage = new Consultas();

		}

		private void Frame_Initialized(object sender, EventArgs e) {
			//Establecemos el inicio
			Frame.Navigate(new Inicio());
		}

		private void Nav_Selected(object sender, RoutedEventArgs e) {
			var Selected = (ListBoxItem)sender;
			// Items are matched by their lowercased Name, so casing is ignored, and unmatched
			// names do nothing.
			switch (Selected.Name.ToLower()) {
				case "saliritem":
					Close();
					break;
				case "altasitem":
					// The same instance is reused on every visit.
					Frame.Navigate(AltasPage);
					break;
				case "consultasitem":
					Frame.Navigate(ConsultasPage);
					break;
			}
		}

		private void Label_MouseUp(object sender, MouseButtonEventArgs e) {

		}
	}
}
