/*
 * Shows harvest cuts (vouchers) in a grid, lets the user narrow them to one grower, opens a
 * selected voucher for editing and handles keyboard movement between the entry boxes. Each load
 * opens three record files, each named from a shared folder, a file name and a format suffix. It
 * walks the voucher headers backwards from the last sorted record, sums piñas and kilos from the
 * detail file for each voucher number and looks up the grower's name by code. The grower code box
 * drives the filtered load: lost focus and the record picker pad the code before reloading, while
 * the lookup dialog puts its result straight into the box. One helper pairs each button's
 * IsEnabled with its opacity, and clearing the fields disables the three action buttons.
 */
using JalviRen;
using WebUsuario;
using LnKUtil12;
using Microsoft.VisualBasic;
using Microsoft.Win32;
using System;
using System.Data;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Input;

namespace TorreVio.Pages
{
    /// <summary>
    /// Lógica de interacción para Cortes.xaml
    /// </summary>
    public partial class Cortes : System.Windows.Controls.Page
    {
        public bool CheckZona = false;

        public Cortes()
        {
            InitializeComponent();

            // Clearing first disables all three buttons. The general load then re-enables BotVer
            // and BotImprimir, so a new page starts with only Botborrar disabled.
            Limpiar_Fichas();

            CargarLosCortesGenerales();
        }


        /// <summary>
        /// Fills the grid with every grower's vouchers in reverse sort order. Each row holds the
        /// account plus name, voucher number, week, date, and the summed piñas and kilos as
        /// right-aligned 12-character text.
        /// </summary>
        private void CargarLosCortesGenerales()
        {
            // carga los cortes de los cosecheros 
            var rutCortesGenerales = new WelraNex.NSFile();
            // The three files stay open for the whole loop and are closed together at the end. The
            // detail and grower files are refiltered on each pass rather than reopened.
            var rutCorte = new WelraNex.NSFile();
            var rutCosecheros = new WelraNex.NSFile();
            string orden;
            rutCortesGenerales.OpenFile(JalviRen.GB.Direc + "\\" + "cortg" + JalviRen.GB.Comun + JalviRen.GB.DBformat, JalviRen.GB.Direc);
            rutCorte.OpenFile(JalviRen.GB.Direc + "\\" + "corag" + JalviRen.GB.Comun + JalviRen.GB.DBformat, JalviRen.GB.Direc);
            rutCosecheros.OpenFile(JalviRen.GB.Direc + "\\" + "ges10" + JalviRen.GB.Comun + JalviRen.GB.DBformat, JalviRen.GB.Direc);

            // Estructura de la tabla

            GrCodAlternativos.ItemsSource = null;

            // Columns added by name alone hold strings, so every value placed in a row is stored
            // as text.
            var listado = new DataTable();

            listado.Columns.Add("cosechero");
            listado.Columns.Add("nvale");
            listado.Columns.Add("semana");
            listado.Columns.Add("fecha");
            listado.Columns.Add("pinnas");
            listado.Columns.Add("totales");

            // An empty filter lifts any earlier one, so all voucher headers are read.
            rutCortesGenerales.Filter(""); // filtramos la consulta
            orden = "fecha+semana";
            rutCortesGenerales.Sort(ref orden);
            // Starting at the last record and stepping back with MovePrevious lists the sorted
            // records in reverse order. The loop stops as soon as Eof or Bof is set.
            rutCortesGenerales.MoveLast();

            var i = 0;

            while (!(rutCortesGenerales.Eof) && !(rutCortesGenerales.Bof))
            {
                i++;
                // i is raised before the check, so the 500th pass breaks before adding its row: at
                // most 499 vouchers are listed.
                if (i == 500)
                {
                    break;
                }

                string numeroVale;
                double totalpinnas, totalkilos;
                string cuenta, nombre, semana, fecha;

                numeroVale = rutCortesGenerales.get_Fields("numero vale");
                totalpinnas = 0;
                totalkilos = 0;

                // Every detail line carrying this voucher number is summed. A voucher with no
                // detail lines gets 0 piñas and 0 kilos.
                rutCorte.Filter("numero vale = " + numeroVale);
                rutCorte.MoveFirst();

                while (!rutCorte.Eof)
                {
                    totalpinnas = totalpinnas + rutCorte.get_Fields("piñas");
                    totalkilos = totalkilos + rutCorte.get_Fields("kilos");

                    rutCorte.MoveNext();
                }

                cuenta = rutCortesGenerales.get_Fields("cuenta");
                nombre = "";
                // When no grower has this code, the name stays empty and the first column shows
                // the account followed by a space.
                rutCosecheros.Filter("codigo = " + cuenta);

                if (rutCosecheros.RecordCount > 0)
                {
                    nombre = rutCosecheros.get_Fields("nombre");
                    nombre = nombre.Trim();
                }

                semana = rutCortesGenerales.get_Fields("semana");
                fecha = rutCortesGenerales.get_Fields("fecha");
                string totalpinnasString;
                string totalkilosString;

                totalpinnasString = Convert.ToString(totalpinnas);
                totalpinnasString = totalpinnasString.Trim();
                // Example: 1234 piñas becomes "1234", then eight spaces plus "1234", twelve
                // characters in all, so the figures line up on the right in the grid.
                totalpinnasString = totalpinnasString.PadLeft(12);

                totalkilosString = Convert.ToString(totalkilos);
                totalkilosString = totalkilosString.Trim();
                totalkilosString = totalkilosString.PadLeft(12);

                listado.Rows.Add(cuenta + " " + nombre, numeroVale, semana, fecha, totalpinnasString, totalkilosString);

                // Stepping back toward the first record; reaching Bof ends the loop.
                rutCortesGenerales.MovePrevious();
            }

            rutCortesGenerales.CloseDB();
            rutCorte.CloseDB();
            rutCosecheros.CloseDB();

            // The grid is bound to a view of the new table, so a selected item is a DataRowView,
            // which EditarCosecha relies on.
            GrCodAlternativos.ItemsSource = listado.AsDataView();

            Cambiar_Boton(BotVer, true);
            Cambiar_Boton(BotImprimir, true);
        }


        /// <summary>
        /// Same walk, sums and lookups as the general load, but limited to vouchers whose account
        /// matches the text in clCosechero.
        /// </summary>
        private void BuscarCortesPorCosechero()
        {
            var rutCortesGenerales = new WelraNex.NSFile();
            var rutCorte = new WelraNex.NSFile();
            var rutCosecheros = new WelraNex.NSFile();
            string orden;

            rutCortesGenerales.OpenFile(JalviRen.GB.Direc + "\\" + "cortg" + JalviRen.GB.Comun + JalviRen.GB.DBformat, JalviRen.GB.Direc);
            rutCorte.OpenFile(JalviRen.GB.Direc + "\\" + "corag" + JalviRen.GB.Comun + JalviRen.GB.DBformat, JalviRen.GB.Direc);
            rutCosecheros.OpenFile(JalviRen.GB.Direc + "\\" + "ges10" + JalviRen.GB.Comun + JalviRen.GB.DBformat, JalviRen.GB.Direc);

            // Estructura de la tabla

            GrCodAlternativos.ItemsSource = null;

            var listado = new DataTable();

            listado.Columns.Add("cosechero");
            listado.Columns.Add("nvale");
            listado.Columns.Add("semana");
            listado.Columns.Add("fecha");
            listado.Columns.Add("pinnas");
            listado.Columns.Add("totales");

            // The account is put into the filter exactly as it stands in the box. Only headers
            // whose stored code matches that text form are listed.
            rutCortesGenerales.Filter("cuenta = " + clCosechero.Text); // filtramos la consulta
            orden = "fecha+semana";
            rutCortesGenerales.Sort(ref orden);
            rutCortesGenerales.MoveLast();

            var i = 0;

            while (!(rutCortesGenerales.Eof) && !(rutCortesGenerales.Bof))
            {
                i++;
                if (i == 500)
                {
                    break;
                }

                string numeroVale;
                double totalpinnas, totalkilos;
                string cuenta, nombre, semana, fecha;

                numeroVale = rutCortesGenerales.get_Fields("numero vale");
                totalpinnas = 0;
                totalkilos = 0;

                rutCorte.Filter("numero vale = " + numeroVale);
                rutCorte.MoveFirst();

                while (!rutCorte.Eof)
                {
                    totalpinnas = totalpinnas + rutCorte.get_Fields("piñas");
                    totalkilos = totalkilos + rutCorte.get_Fields("kilos");

                    rutCorte.MoveNext();
                }

                cuenta = rutCortesGenerales.get_Fields("cuenta");
                nombre = "";
                rutCosecheros.Filter("codigo = " + cuenta);

                if (rutCosecheros.RecordCount > 0)
                {
                    nombre = rutCosecheros.get_Fields("nombre");
                    nombre = nombre.Trim();
                    // The label is set on every row found, so it ends with the name from the last
                    // voucher read.
                    this.lblNombre.Content = nombre;
                }

                semana = rutCortesGenerales.get_Fields("semana");
                fecha = rutCortesGenerales.get_Fields("fecha");

                // Unlike the general load, the totals go in as doubles, and the string columns
                // store their plain text form without the 12-character padding.
                listado.Rows.Add(cuenta + " " + nombre, numeroVale, semana, fecha, totalpinnas, totalkilos);

                rutCortesGenerales.MovePrevious();
            }

            rutCortesGenerales.CloseDB();
            rutCorte.CloseDB();
            rutCosecheros.CloseDB();

            GrCodAlternativos.ItemsSource = listado.AsDataView();

            Cambiar_Boton(BotVer, true);
            Cambiar_Boton(BotImprimir, true);
        }


        /// <summary>
        /// Passes the selected row's voucher number and the grower code box to the edit window
        /// through shared fields. They are set before ShowDialog because that call blocks until the
        /// window closes. With nothing selected, nothing happens.
        /// </summary>
        private void EditarCosecha()
        {
            if (GrCodAlternativos.SelectedItem == null) return;

            string numeroDeVale = "";
            var filaSeleccionada = GrCodAlternativos.SelectedItem as DataRowView;
            // The nvale column holds the voucher number put there by either load routine.
            numeroDeVale = filaSeleccionada.Row["nvale"].ToString();

            GBPR.CodigoCliente = clCosechero.Text;
            GBpr.NumerodeVale = numeroDeVale;

            var ventana = new Windows.EditCorte();
            ventana.ShowDialog();
        }

        /// <summary>
        /// NumReg is a record position from the picker. With 0, the box text is used as it stands.
        /// </summary>
        private void BuscarCosechero(int NumReg = 0)
        {
            var rutCosecheros = new WelraNex.NSFile();

            rutCosecheros.OpenFile(JalviRen.GB.Direc + "\\" + "ges10" + JalviRen.GB.Comun + JalviRen.GB.DBformat, JalviRen.GB.Direc);
            rutCosecheros.Filter("");
            rutCosecheros.MoveFirst();

            if (NumReg > 0)
            {
                // Jumping to the bookmark and copying that record's code into the box makes the
                // later padding and filter work on the chosen grower.
                rutCosecheros.set_BookMark(ref NumReg);
                clCosechero.Text = Strings.Trim(Convert.ToString(rutCosecheros.get_Fields("codigo")));
            }

            if (clCosechero.Text.Length > 0)
            {
                string codigo;
                // SetCompletaCodigo pads the entered code to 10 characters. If it returns an empty
                // code, the label and the grid are left unchanged.
                codigo = GBpr.SetCompletaCodigo(10, "44", clCosechero.Text); // rellenamos 0 a la  izquierda para la busqueda
                if (!string.IsNullOrEmpty(codigo))
                {
                    rutCosecheros.Filter("codigo = " + codigo); // filtramos la consulta
                    // Only a matching grower loads the cuts. An unknown code blanks the name and
                    // leaves the grid as it was.
                    if (rutCosecheros.RecordCount > 0)
                    {
                        this.lblNombre.Content = Strings.Trim(Convert.ToString(rutCosecheros.get_Fields("nombre")));

                        BuscarCortesPorCosechero(); // al localizar el código cargamos los cortes de dicho cosechero 
                    }
                    else
                    {
                        this.lblNombre.Content = "";
                    }
                }
            }

            // The grower file is closed whether or not a match was found.
            rutCosecheros.CloseDB();
        }

        // limpiar los campos de entrada 
        private void Limpiar_Fichas()
        {
            Cambiar_Boton(Botborrar, false);
            Cambiar_Boton(BotVer, false);
            Cambiar_Boton(BotImprimir, false);

            // Only direct children of panel1 whose runtime type is exactly TextBox are cleared.
            // Boxes nested in other panels, or of a derived type, keep their text.
            foreach (UIElement item in panel1.Children)
            {
                if (item.GetType().Name.ToLower() == "textbox")
                {
                    var text = (TextBox)item;
                    text.Text = "";
                }
            }
        }

        private void Cambiar_Boton(System.Windows.Controls.Button boton, bool estadoactivo)
        {
            // Opacity 1 or 0.5 is paired with IsEnabled, so a disabled button also looks dimmed.
            if (estadoactivo)
            {
                boton.Opacity = 1;
                boton.IsEnabled = true;
            }
            else
            {
                boton.Opacity = 0.5;
                boton.IsEnabled = false;
            }

        }


        // movimiento del cursor en las cajas de texto
        public static int Mueve_Cursor(object sender, KeyEventArgs e, string firstcontrol, string lastcontrol)
        {
            // Returns 1 when the key was consumed for navigation, 100 for Return on the last box
            // and 0 for any other key, which the caller still processes. Down on the last box and
            // Up on the first box are swallowed without moving focus.
            TextBox text = sender as TextBox;
            // Tab is treated like Return and Down. Focus is moved explicitly and the event is
            // marked handled, so the default handling does not move it a second time.
            if ((e.Key == Key.Return || e.Key == Key.Down) || e.Key == Key.Tab)
            {
                //final de página 
                if (text.Name == lastcontrol && e.Key == Key.Down)
                {
                    e.Handled = true;
                    return 1;
                }
                else if (text.Name == lastcontrol && e.Key == Key.Return)
                {
                    e.Handled = true;
                    return 100; // boton Aceptar 
                }

                else
                {
                    FrameworkElement feSource = e.OriginalSource as FrameworkElement;
                    e.Handled = true;
                    feSource.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                    return 1;
                }
            }
            if (e.Key == Key.Up)
            {
                //principio de página
                if (text.Name == firstcontrol)
                {
                    e.Handled = true;
                    return 1;
                }

                else
                {
                    FrameworkElement feSource = e.OriginalSource as FrameworkElement;
                    e.Handled = true;
                    feSource.MoveFocus(new TraversalRequest(FocusNavigationDirection.Previous));
                    return 1;
                }
            }

            return 0;
        }

        private void Grabar()
        {
            Limpiar_Fichas();
        }

        private void Borrar()
        {
            Limpiar_Fichas();
        }

        /// <summary>
        /// Enables the three action buttons and reloads the grid for the code currently in
        /// clCosechero.
        /// </summary>
        private void Consultar(string nombreUsuario)
        {
            Cambiar_Boton(Botborrar, true);
            Cambiar_Boton(BotVer, true);
            Cambiar_Boton(BotImprimir, true);

            BuscarCortesPorCosechero();

        }

        private void VisualizaFichaCosechero()
        {
            var Visualiza = new Util12();
            int resultado = 0;
            // VisualizaAV returns a position above 0 when a grower is chosen. That position is
            // passed on and used as a bookmark.
            resultado = Visualiza.VisualizaAV(JalviRen.GB.Direc, "ges10", JalviRen.GB.Comun, "codigo|nombre|formabusqueda=2", 2, "", ""); // visualiza 

            if (resultado > 0)
            { 
                BuscarCosechero(resultado);
            }
        }


        /// <summary>
        /// Navigation keys are handled by Mueve_Cursor. Any other key goes to PantX with the type
        /// and length chosen for the box.
        /// </summary>
        private void Cl_KeyDown(object sender, KeyEventArgs e)
        {
            TextBox text = sender as TextBox;
            int tipo = 0, longitud = 0;
            switch (text.Name.ToLower())
            {
                case "clcosechero":
                    {
                        // Only clCosechero gets a length. Any other box passes 0 and 0.
                        tipo = 0;
                        longitud = 10;
                        break;
                    }
            }

            // The first and last names given here decide where Up stops and where Return yields
            // 100.
            int resultado = Mueve_Cursor(sender, e, "clUsuario", "clInventariosadd");
            switch (resultado)
            {
                case -1:
                    return;
                case 1:
                    return;
                case 3:
                    {
                        FrameworkElement feSource = e.OriginalSource as FrameworkElement;
                        feSource.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                        return;
                    }

                case 100:
                    {
                        break;
                    }
                case 0:
                    {
                        break;
                    }
                case 2:
                    {
                        break;
                    }
            }

            // Only keys that Mueve_Cursor left alone reach PantX, so Return, Tab, Up and Down are
            // never checked there.
            if (resultado == 0)
            {
                string tecla;
                // Example: Key.NumPad7 converts to "NumPad7" and becomes "7", so a keypad digit
                // reaches PantX as the bare digit.
                tecla = new System.Windows.Input.KeyConverter().ConvertToString(e.Key).Replace("NumPad", "");
                Lkutil clutil = new Lkutil();
                bool result;
                // PantX gets the key together with the type and length set above. When it returns true,
                // the key is swallowed so it never reaches the box.
                result = clutil.PantX(text, tipo, longitud, tecla);
                if (result == true)
                {
                    e.Handled = true;
                }
            }
        }

        private void Botborrar_Click(object sender, RoutedEventArgs e)
        {
            // The page is dimmed to 0.2 while the modal message is open and restored after it
            // closes. The fields are cleared only when the answer read afterwards is 1.
            this.Opacity = 0.2;
            GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR LA RUTA?";
            GB.MsgError2 = "Se borrarán todos los datos de ruta con la zona enlazada";
            Msg procesado = new Msg();
            procesado.ShowDialog();
            this.Opacity = 1;

            if (GB.MsgAnswer == 1)
            {
                Limpiar_Fichas();
            }
        }

        private void Botcancelar_Click(object sender, RoutedEventArgs e)
        {
            Limpiar_Fichas();
        }

        private void Window_KeyDown(object sender, KeyEventArgs e)
        {
        }

        private void Bot_Click(object sender, RoutedEventArgs e)
        {
            // Buttons share this handler and are told apart by lowercased name. A button whose
            // name is not listed does nothing here.
            var boton = (Button)sender;

            switch (boton.Name.ToLower())
            {
                case "botactualizar":
                    {
                        // Clearing disables the buttons, and the general load then turns BotVer
                        // and BotImprimir back on.
                        Limpiar_Fichas();
                        CargarLosCortesGenerales();
                        break;
                    }

                case "botbuscarcodigo":
                    {
                        VisualizaFichaCosechero();
                        break;
                    }
                case "botver":
                    {
                        EditarCosecha();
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

                case "botimprimir":
                    {
                        // no están definidas las impresoras (ventana mensaje)
                        GB.MsgError = "ERROR IMPRESORAS";
                        GB.MsgError2 = "Las Impresoras no están definidas en el administrador. No se puede establecer formatos para impresión. Revise su lista de impresoras";
                        Msg procesado = new Msg();
                        // Printing shows only this message; no report is produced on this path.
                        procesado.ShowDialog();
                        break;
                    }
            }

        }

        private void botEditarCorte_Click(object sender, RoutedEventArgs e)
        {
            // Second shared handler, also dispatched on the lowercased button name.
            var boton = (Button)sender;

            switch (boton.Name.ToLower())
            {

                case "botbuscarcodigo":
                    {
                        // el codigo lo ponemos en caja de texto de cuenta (reemplazamos)
                        var mivisualiza = new Windows.Visualiza();

                        //set center screen
                        mivisualiza.WindowStartupLocation = WindowStartupLocation.CenterScreen;
                        mivisualiza.ShowDialog();

                        // The dialog's result goes into the box without padding before the grid is
                        // reloaded for it.
                        clCosechero.Text = GBPR.ResultVisualiza;
                        string nombreCosechero;

                        nombreCosechero = clCosechero.Text;
                        Consultar(nombreCosechero);
                        break;
                    }

                case "botgrabar":
                    {
                        Grabar();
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

            }

        }

        private void Cl_LostFocus(object sender, RoutedEventArgs e)
        {
            TextBox texto = (TextBox)sender;

            if (texto.Name.ToLower() == "clcosechero")
            {
                // The padded code replaces the typed text even when it comes back empty. Only a
                // non-empty code reloads the grid.
                string codigoLleno = GBpr.SetCompletaCodigo(10, "44", texto.Text.Trim());
                texto.Text = codigoLleno;

                if (!string.IsNullOrEmpty(codigoLleno))
                {
                    Consultar(codigoLleno);
                }
            }
        }

        private void Cl_TextChanged(object sender, TextChangedEventArgs e)
        {
            // controlar los campos de codigo para activar botones 
            TextBox texto = (TextBox)sender;
            string tag = texto.Name.Trim().ToLower();

            // Only the clusuario box reacts: text in it enables BotVer, and emptying it disables
            // all three action buttons.
            if (tag == "clusuario")
            {
                var usuarioText = texto.Text.Trim();
                if (!string.IsNullOrEmpty(usuarioText))
                {
                    Cambiar_Boton(BotVer, true);
                }
                else
                {
                    Cambiar_Boton(Botborrar, false);
                    Cambiar_Boton(BotVer, false);
                    Cambiar_Boton(BotImprimir, false);
                }
            }
        }



        private void GrCodAlternativos_PreviewMouseDoubleClick(object sender, MouseButtonEventArgs e)
        {
            // A double-click on the grid opens the selected voucher the same way as BotVer. With
            // nothing selected, it does nothing.
            EditarCosecha();                 
        }
    }
}
