/*
 * Shows the report list GBpr.ListInforme in the grid grInforme when the window loads, and empties
 * that grid when the user searches, cancels or confirms deletion. Keyboard input for the week
 * field clSemana goes through Mueve_Cursor, which turns Return, Down, Tab and Up into focus moves.
 * Any other key goes to Lkutil.PantX, which accepts or rejects it. Messages are placed in shared
 * GB fields before the Msg dialog opens, and the user's answer comes back in GB.MsgAnswer.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using JalviRen;
using WebUsuario;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace TorreVio.Windows
{
	/// <summary>
	/// Lógica de interacción para Informe.xaml
	/// </summary>
	public partial class Informe : Window
	{
		public Informe()
		{
			this.InitializeComponent();
		}

		private void LoadDatosConfig()
		{
			// Binds the shared list directly. Limpiar_Fichas only unbinds it, so the grid refills
			// only when this runs again, which here happens from Page_Loaded.
			this.grInforme.ItemsSource = GBpr.ListInforme;
		}

		private void Limpiar_Fichas()
		{
			this.grInforme.ItemsSource = null;
		}

		/// <summary>
		/// Disabled buttons are drawn at half opacity so their state is visible, and enabled
		/// buttons are restored to full opacity.
		/// </summary>
		private void Cambiar_Boton(Button boton, bool estadoactivo)
		{
			if (estadoactivo)
			{
				boton.Opacity = 1.0;
				boton.IsEnabled = true;
			}
			else
			{
				boton.Opacity = 0.5;
				boton.IsEnabled = false;
			}
		}

		/// <summary>
		/// Returns 1 when the key was used for navigation, 100 when Return is pressed on
		/// lastcontrol, and 0 for any other key so the caller can treat it as input. Name checks
		/// here are case-sensitive, unlike the lowercased switches in the handlers.
		/// </summary>
		public static int Mueve_Cursor(object sender, KeyEventArgs e, string firstcontrol, string lastcontrol)
		{
			TextBox CTextbox = sender as TextBox;
			if (e.Key == Key.Return || e.Key == Key.Down || e.Key == Key.Tab)
			{
				// On the last control, Down is swallowed without moving focus, so focus stays
				// where it is.
				if (CTextbox.Name == lastcontrol & e.Key == Key.Down)
				{
					e.Handled = true;
					return 1;
				}
				else if (CTextbox.Name == lastcontrol & e.Key == Key.Return)
				{
					e.Handled = true;
					return 100;
				}
				else
				{
					FrameworkElement CWork = e.OriginalSource as FrameworkElement;
					e.Handled = true;
					// Return or Tab on any other control moves focus to the next element in tab
					// order.
					CWork.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
					return 1;
				}
			}
			else if (e.Key == Key.Up)
			{
				// Up on the first control is swallowed so that focus does not leave the field.
				if (CTextbox.Name == firstcontrol)
				{
					e.Handled = true;
					return 1;
				}
				else
				{
					FrameworkElement CWork = e.OriginalSource as FrameworkElement;
					e.Handled = true;
					CWork.MoveFocus(new TraversalRequest(FocusNavigationDirection.Previous));
					return 1;
				}
			}
			else
			{
				return 0;
			}
		}

		private void Borrar()
		{
			this.Limpiar_Fichas();
		}

		private void Cl_KeyDown(object sender, KeyEventArgs e)
		{
			TextBox CTextbox = sender as TextBox;
			int tipo = 0, longitud = 0;
			switch (CTextbox.Name.ToLower())
			{
				case "clsemana":
					{
						tipo = 0;
						longitud = 2;
						break;
					}
			}

			// clSemana is both the first and the last control, so Down, Up and Return never move
			// focus away from it. Tab still moves focus to the next element.
			int nret = Mueve_Cursor(sender, e, "clSemana", "clSemana");
			if (nret == -1)
			{
				return;
			}
			else if (nret == 1)
			{
				return;
			}
			else if (nret == 3)
			{
				FrameworkElement CWork = e.OriginalSource as FrameworkElement;
				CWork.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
				return;
			}
			else if (nret == 100)
			{
				return;
			}
			// Only non-navigation keys reach PantX. clSemana passes tipo 0 and longitud 2;
			// any other name passes 0 and 0.
			if (nret == 0)
			{
				// Keypad key names lose their "NumPad" prefix, so a keypad digit reaches PantX as
				// just the digit.
				string Caracter = new KeyConverter().ConvertToString(e.Key).Replace("NumPad", "");
				Lkutil BpLk = new JalviRen.Lkutil();
				bool aceptado = BpLk.PantX(CTextbox, tipo, longitud, Caracter);
				// Marking the event handled stops the TextBox from also inserting the key whenever
				// PantX accepts it.
				if (aceptado)
					e.Handled = true; // SOBREESCRIBO EL ACTUAL CARÁCTER
			}
		}

		private void Botborrar_Click(object sender, RoutedEventArgs e)
		{
			// The window is dimmed while the modal Msg dialog is open and restored after
			// ShowDialog returns.
			this.Opacity = 0.2;
			GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR LA SEMANA DE PRECIOS?";
			GB.MsgError2 = "Se borrarán todos los datos de la semana introducida";
			Msg wmsg = new Msg();
			wmsg.ShowDialog();
			this.Opacity = 1;

			// Only answer 1 clears the grid; any other answer leaves it unchanged.
			if (GB.MsgAnswer == 1)

				this.Limpiar_Fichas();
		}

		private void Botcancelar_Click(object sender, RoutedEventArgs e)
		{
			// Cancelar y Limpiar los datos actuales mostrados, sin actualizar
			this.Limpiar_Fichas();
		}

		private void Window_KeyDown(object sender, KeyEventArgs e)
		{
		}

		//Manejador de los botones
		private void Bot_Click(object sender, RoutedEventArgs e)
		{
			Button CBoton = (Button)sender;
			// Buttons are routed by lowercased name. botbuscar, botborrar and botcancelar all end
			// by emptying the grid, while botexportar and any unknown name do nothing.
			switch (CBoton.Name.ToLower())
			{
				case "botbuscar":
					{
						Limpiar_Fichas();
						break;
					}
				case "botborrar":
					{
						Borrar();
						break;
					}
				case "botcancelar":
					{
						Limpiar_Fichas();
						break;
					}
				case "botexportar":
					{
						break;
					}

				case "botver":
				case "botimprimir":
					{
						// Viewing and printing both show the same printer error through the Msg
						// dialog.
						GB.MsgError = "ERROR IMPRESORAS";
						GB.MsgError2 = "Las Impresoras no están definidas en el administrador. No se puede establecer formatos para impresión. Revise su lista de impresoras";
						Msg wmsg = new Msg();
						wmsg.ShowDialog();
						break;
					}

				default:
					{
						break;
					}
			}
		}

		private void Cl_LostFocus(object sender, RoutedEventArgs e)
		{
		}
		private void Cl_TextChanged(object sender, TextChangedEventArgs e)
		{
			TextBox txt = (TextBox)sender;
			switch (txt.Name.Trim().ToLower())
			{
				case "clsemana":
					{
						break;
					}
			}
		}

		private void Page_Loaded(object sender, RoutedEventArgs e)
		{
			this.LoadDatosConfig();
		}
	}

}
