/*
 * Edits the weekly prices of a fixed list of 50 article rows in a grid. Each week is identified by
 * a two-digit week number and a two-digit year, both taken from a calendar date. The constructor
 * builds the empty rows, sets the calendar and loads prices for the chosen week. When the page
 * loads, article codes and descriptions come from an ini file and the article table, and prices
 * come from the weekly price table. Changing the calendar date first saves the grid to the week
 * last loaded, then recomputes the week number and loads the new week, so miSemana and miAno tie
 * each save to its load. Pressing Enter in the week box moves the calendar to that week, and the
 * grid's text boxes, collected as they load, drive keyboard movement between cells.
 */
using JalviRen;
using WebUsuario;
using Microsoft.VisualBasic;
using WelraNex;
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.Runtime.ExceptionServices;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;

namespace TorreVio.Pages
{
    /// <summary>
    /// Lógica de interacción para Precios.xaml
    /// </summary>
    public partial class Precios : Page
    {
        /// <summary>
        /// Every text box in the grid, in the order each raised Loaded (see mgrid_Loaded);
        /// mgrid_PreviewKeyDown moves focus by position in this list.
        /// </summary>
        private List<System.Windows.Controls.TextBox> m_listTextBox = new List<System.Windows.Controls.TextBox>();
        /// <summary>
        /// Text blocks of the grid, collected the same way; SetDescripcionEnGrid indexes it by the
        /// selected row.
        /// </summary>
        private List<TextBlock> m_ListTextBlock = new List<TextBlock>();
        /// <summary>
        /// Position in m_listTextBox of the last grid text box to lose focus, or -1 if that box is
        /// not in the list.
        /// </summary>
        private int m_lastmgrid = 0;
        private string miSemana = "";
        private string miAno = "";
        /// <summary>
        /// Worked out once when the page is built: built in year Y, the calendar spans 1 January of
        /// Y-1 to 31 December of Y+1, in both CargaRowInicial and SetBuscaFechaxSemana.
        /// </summary>
        private int yearOld = DateTime.Now.Year - 1;
        private int yearNew = DateTime.Now.Year + 1;
        public Precios()
        {
            InitializeComponent();
            // Fifty blank rows are made before anything is read, because LoadDatosConfig and the
            // price loops only fill rows already in the grid.
            CargaRowInicial(50);
        }

        private void CargaRowInicial(int rows)
        {
            // A DataTable of text columns backs the grid; its view becomes ItemsSource, and every
            // method walks the rows with foreach over ItemsSource.
            DataTable tabla1 = new DataTable();
            tabla1.Columns.Add("codzalterio");
            tabla1.Columns.Add("descripcion");
            tabla1.Columns.Add("precio");
            List<String> micolumnas = new List<string>();
            for (int i = 0; i < rows; i++)
            {
                tabla1.Rows.Add("", "", "");
            }
            grPrecios.ItemsSource = tabla1.AsDataView();

            //Establecer fecha calendar:
            var hoy = DateTime.Now.Date;
            // A date outside this range cannot be selected; the empty catch below lets
            // construction go on if setting the date fails.
            calendarPVP.DisplayDateStart = new DateTime(yearOld, 1, 1);
            calendarPVP.DisplayDateEnd = new DateTime(yearNew, 12, 31);
            try
            {
                // The selection defaults to three days before today, and the day before that is
                // displayed; for example, today the 10th selects the 7th.
                calendarPVP.DisplayDate = hoy.AddDays(-4);
                calendarPVP.SelectedDate = hoy.AddDays(-3);
            }
            catch
            {

            }


            // Loads prices for the selected date's week, which also sets miSemana and miAno before
            // Page_Loaded runs LoadDatosConfig.
            SetCargarPrecios();

        }

        /// <summary>
        /// Saves each grid row that has a code into the weekly price table, as one record per code,
        /// year and week; the typed price is written as text, even when it is empty.
        /// </summary>
        private void SetGrabarPrecios()
        {
            //Graba datos del grid sólo sí están introducidas la semana y el calendario:
            //Semana
            var semana = 0;
            var semanaD = 0;
            // If either text is not a whole number, such as an empty week box, both become 0 and
            // nothing is saved.
            try
            {
                semana = Convert.ToInt32(this.miSemana);
                semanaD = Convert.ToInt32(clSemana.Text);
            }
            catch
            {
                semana = 0;
                semanaD = 0;
            }
            // miSemana and miAno hold the week and year the grid was last loaded for, so prices go
            // to the week they were loaded from, not to the week now typed or the date now chosen.
            // miSemana is "" until the first load finishes, and Convert.ToInt32("") throws, so
            // nothing is saved before that.
            if (semana == 0)
            {
                return;
            }
            // The year is stored as two digits: a week of 2025 gives año "25", and week 7 gives
            // semana "07".
            var ano = this.miAno;
            var semanastr = semana.ToString("D2");

            NSFile fent = new NSFile();
            // The path is built from GB.Direc, GB.Comun and GB.DBformat; SetCargarPrecios and
            // LoadDatosConfig open the same table.
            var file = GB.Direc + @"\arpvs" + GB.Comun + GB.DBformat;
            var dir2 = GB.Direc;
            fent.OpenFile(ref file, ref dir2);

            foreach (DataRowView DataRowView in grPrecios.ItemsSource)
            {
                // Codes are trimmed, so a row of blanks counts as empty and is skipped.
                var codigo = Strings.Trim(DataRowView.Row["codzalterio"].ToString());
                var precio = DataRowView.Row["precio"].ToString();
                if (!string.IsNullOrEmpty(codigo))
                {
                    // The filter selects this code's record in the saved week, so Edit overwrites
                    // it and saving the same week again adds no second record.
                    fent.Filter("codigo = " + codigo + " and año = " + ano + " and semana =" + semanastr);
                    if (fent.RecordCount > 0)
                    {
                        fent.Edit();
                    }
                    else
                    {
                        fent.AddNew();
                    }
                    object obj;
                    object value;
                    obj = "codigo";
                    value = codigo;
                    fent.set_Fields(obj, value);
                    obj = "precio";
                    value = precio;
                    fent.set_Fields(obj, value);
                    obj = "año";
                    value = ano;
                    fent.set_Fields(obj, value);
                    obj = "semana";
                    value = semanastr;
                    fent.set_Fields(obj, value);
                    // Update commits the record after the four fields are set by name.
                    fent.Update();
                }
            }
            fent.CloseDB();
        }

        /// <summary>
        /// Loads the price of every grid row for the week of the calendar's selected date, then
        /// records that week in miSemana for SetGrabarPrecios and LoadDatosConfig.
        /// </summary>
        private void SetCargarPrecios()
        {
            var calendar = calendarPVP;
            // Fills clSemana first, because the week used in the filters below is read back from
            // that box.
            SetBuscaSemanaxFecha(calendar);
            try
            {
                // The year is that of the week's Thursday, as for the week number, so 29/12/2025
                // (week 1 of 2026) gives "26".
                var fecha = calendar.SelectedDate.Value;
                var value = fecha.AddDays(4 - (fecha.DayOfWeek == DayOfWeek.Sunday ? 7 : (int)fecha.DayOfWeek)).ToString("yy");
                this.miAno = value;
                var semana = Strings.Trim(this.clSemana.Text);
                NSFile fent = new NSFile();
                var file = GB.Direc + @"\arpvs" + GB.Comun + GB.DBformat;
                var dir2 = GB.Direc;
                fent.OpenFile(ref file, ref dir2);
                foreach (DataRowView DataRowView in grPrecios.ItemsSource)
                {
                    var codigo = DataRowView.Row["codzalterio"].ToString();
                    // Rows with an empty code are filtered too; any row without a matching record
                    // gets an empty price, so prices from the previous week do not stay in the
                    // grid.
                    fent.Filter("codigo = " + codigo + " and año = " + value + " and semana = " + Convert.ToString(semana));
                    if (fent.RecordCount > 0)
                    {
                        object value2 = "precio";
                        // The price passes through a double, so a stored 2.50 shows as 2.5 with
                        // the current culture's decimal mark.
                        DataRowView.Row["precio"] = Convert.ToString(Convert.ToDouble(fent.get_Fields(value2)));
                    }
                    else
                    {
                        DataRowView.Row["precio"] = "";
                    }
                }
                fent.CloseDB();
            }
            catch
            {
            }
            // Runs even when loading failed, for example with no date selected (SelectedDate.Value
            // throws), so miSemana follows the week box and the next save goes to the week shown
            // there.
            this.miSemana = this.clSemana.Text;

        }
        /// <summary>
        /// Fills row n of the grid from the ini keys whose names end in n (row 3 reads codzalterio3
        /// and descripcion3). It then replaces the description with the one in the article table
        /// and loads the price for the week last loaded.
        /// </summary>
        private void LoadDatosConfig()
        {
            //Carga códigos, descripciones y precios de los artículos
            var fentLk = new NSFile();
            var fentCopla = new NSFile();
            var miConfig = new IniFile(JalviRen.GB.Direc + @"\ConfigLormevo" + JalviRen.GB.Comun + ".ini");

            var row = 0;

            //open files
            //Objects Lk:
            var file = JalviRen.GB.Direc + @"\arpvs" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            var dir = JalviRen.GB.Direc;
            fentLk.OpenFile(ref file, ref dir);
            //Objects Copla:
            file = JalviRen.GB.Direc + @"\artic" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            dir = JalviRen.GB.Direc;
            fentCopla.OpenFile(ref file, ref dir);
            fentCopla.Filter("");
            fentLk.Filter("");

            foreach (DataRowView row1 in grPrecios.ItemsSource)
            {
                row1.Row["codzalterio"] = miConfig.Read("codzalterio" + Convert.ToString(row), null);
                row1.Row["descripcion"] = miConfig.Read("descripcion" + Convert.ToString(row), null);
                var codigo = miConfig.Read("codzalterio" + Convert.ToString(row), null);
                // A code that reads as null or empty leaves the row with its ini description and
                // its current price.
                if (!string.IsNullOrEmpty(codigo))
                {
                    fentCopla.Filter("codigo del articulo = " + codigo);
                    if (fentCopla.RecordCount > 0)
                    {
                        // A code found in the article table replaces the ini description with the
                        // table's, trimmed; a code not found there blanks the description.
                        row1.Row["descripcion"] = Strings.Trim((string)fentCopla.get_Fields("descripcion"));
                    }
                    else
                    {
                        row1.Row["descripcion"] = "";
                    }
                    // The prices are those of the week the grid was loaded for (miAno, miSemana),
                    // the week SetGrabarPrecios saves them to when another date is chosen.
                    fentLk.Filter("codigo=" + codigo + " and año = " + this.miAno + " and semana = " + this.miSemana);
                    if (fentLk.RecordCount > 0)
                    {
                        object value = "precio";
                        row1.Row["precio"] = Convert.ToString(Convert.ToDouble(fentLk.get_Fields(value)));
                    }
                    else
                    {
                        row1.Row["precio"] = "";
                    }
                }
                // The counter follows the grid row, not the number of codes, so blank rows still
                // use up their index.
                row += 1;
            }
            fentLk.CloseDB();
            fentCopla.CloseDB();

        }

        /// <summary>
        /// Writes each row's values under keys ending in the row index, the same keys
        /// LoadDatosConfig reads for codes and descriptions, so the rows come back in the same
        /// positions.
        /// </summary>
        private void SaveDatosConfig()
        {
            //Guarda códigos y descripciones de los artículos
            var miconfig = new IniFile(JalviRen.GB.Direc + @"\ConfigLormevo" + JalviRen.GB.Comun + ".ini");
            var row = 0;
            foreach (DataRowView DataRowView in grPrecios.ItemsSource)
            {
                miconfig.Write("codlormevo" + Convert.ToString(row), DataRowView.Row["codlormevo"].ToString());
                miconfig.Write("codzalterio" + Convert.ToString(row), DataRowView.Row["codzalterio"].ToString());
                miconfig.Write("descripcion" + Convert.ToString(row), DataRowView.Row["descripcion"].ToString());
                row += 1;
            }
        }

        //Generales
        private void CargarLosCortesGenerales()
        {
        }

        private void BuscarCortesPorCosechero()
        {
        }
        private void EditarCosecha()
        {
        }

        private void BuscarCosechero(int NumReg = 0)
        {

        }
        /// <summary>
        /// Dims and disables the delete, edit and print buttons; the delete confirmation, Borrar
        /// and the cancel buttons all end here.
        /// </summary>
        private void Limpiar_Fichas()
        {
            Cambiar_Boton(Botborrar, false);
            Cambiar_Boton(BotEditar, false);
            Cambiar_Boton(BotImprimir, false);
        }

        /// <summary>
        /// Disabled buttons are also drawn at half opacity, so their state shows on screen.
        /// </summary>
        private void Cambiar_Boton(Button boton, bool estadoactivo)
        {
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
        /// <summary>
        /// Función que controla el cursor respecto a un control
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        /// <param name="firstcontrol"></param>
        /// <param name="lastcontrol"></param>
        /// <returns>
        /// 0 sí la tecla no mueve el cursor
        /// 1 sí se ha movido o controlado el cursor
        /// 100 sí es el último y pulsa Intro > Salto a detalles
        /// </returns>
        public static int Mueve_Cursor(object sender,System.Windows.Input.KeyEventArgs e, string firstcontrol, string lastcontrol)
        {
            var txt = sender as TextBox;
            // Tab, Return and Down move forward and Up moves back; any other key returns 0 and is
            // left unhandled for the caller.
            if (e.Key == Key.Return || e.Key == Key.Down || e.Key == Key.Tab)
            { 
                // On the last control, Down is swallowed without moving and Return returns 100 for
                // the caller, while Tab still moves on to the next control.
                if (txt.Name == lastcontrol && e.Key == Key.Down)
                {
                    e.Handled = true;
                    return 1;
                }
                else if (txt.Name == lastcontrol && e.Key == Key.Return)
                {
                    e.Handled = true;
                    return 100;
                }
                else
                {
                    // Focus moves from the element that first received the key, which can differ
                    // from sender.
                    var element = e.OriginalSource as FrameworkElement;
                    e.Handled = true;
                    element.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                    return 1;
                }
            }
            else if (e.Key == Key.Up)
            {
                // Up on the first control is swallowed, so the cursor stays there.
                if (txt.Name == firstcontrol)
                {
                    e.Handled = true;
                    return 1;
                }
                else
                {
                    var element = e.OriginalSource as FrameworkElement;
                    e.Handled = true;
                    element.MoveFocus(new TraversalRequest(FocusNavigationDirection.Previous));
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
            Limpiar_Fichas();
        }

        /// <summary>
        /// Needs a selected row, because SelectedIndex picks both the text block in m_ListTextBlock
        /// and the DataRowView; the text then shows at once and is also kept in the row's
        /// description.
        /// </summary>
        private void SetDescripcionEnGrid(string descarticulo)
        {
            var ind = grPrecios.SelectedIndex;
            m_ListTextBlock[ind].Text = descarticulo;
            var drowview = grPrecios.SelectedItem as DataRowView;
            drowview.Row["descripcion"] = descarticulo;
        }

        /// <summary>
        /// Looks the code up in the article table and returns its trimmed description, or an empty
        /// string when no record matches.
        /// </summary>
        private string GetDescripcionFichaArticulo(string codigoarticulo)
        {
            var descripcion = "";
            NSFile fent = new NSFile();
            var file = JalviRen.GB.Direc + @"\artic" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            var dir2 = JalviRen.GB.Direc;
            fent.OpenFile(ref file, ref dir2);
            fent.Filter("codigo del articulo = " + codigoarticulo);

            if (fent.RecordCount > 0)
            {
                object value4 = "descripcion";
                descripcion = Convert.ToString(fent.get_Fields(value4));
                descripcion = descripcion.Trim();
            }
            fent.CloseDB();
            return descripcion;
        }

        /// <summary>
        /// Sets clSemana to the two-digit week that GBpr.GetSemanadelYear gives for the selected
        /// date, so week 7 becomes "07"; with no date selected, .Value throws and the box is left
        /// as it was.
        /// </summary>
        private void SetBuscaSemanaxFecha(System.Windows.Controls.Calendar calendar)
        {
            try
            {
                var miFecha = calendar.SelectedDate.Value.ToString("dd/MM/yyyy");
                var dia = calendar.SelectedDate.Value.ToString("dd");
                var mes = calendar.SelectedDate.Value.ToString("MM");
                var ano = calendar.SelectedDate.Value.ToString("yyyy");
                // The date is split into day, month and year text, which is converted back to
                // numbers for the call.
                var weeknum = GBpr.GetSemanadelYear(Convert.ToInt32(dia), Convert.ToInt32(mes), Convert.ToInt32(ano));
                var weekstr = weeknum.ToString("D2");
                this.clSemana.Text = weekstr;
            }
            catch (Exception ex)
            {
                return;
            }

        }
        private void SetBuscaFechaxSemana()
        {
            //Busca calendar por la semana
            if (this.clSemana.Text.Length < 2)
            {
                // Fewer than two characters is taken as an unfinished entry, so "7" does nothing
                // while "07" moves the calendar.
                return;
            }
            try
            {
                var semana = Convert.ToInt32(this.clSemana.Text);
                if (semana > 0)
                {
                    // The year is the one the calendar displays, not the one selected;
                    // GBpr.GetFechadeSemana turns that year and the week into a date.
                    var miFecha = GBpr.GetFechadeSemana(calendarPVP.DisplayDate.Year, semana);
                    //Establecer fecha calendar:
                    calendarPVP.DisplayDateStart = new DateTime(yearOld, 1, 1);
                    calendarPVP.DisplayDateEnd = new DateTime(yearNew, 12, 31);
                    // As at startup, the calendar selects three days before that date and displays
                    // the day before that. Setting SelectedDate raises the calendar's
                    // SelectedDatesChanged event. A failed conversion or an out-of-range date is
                    // ignored by the catch.
                    calendarPVP.DisplayDate = miFecha.Date.AddDays(-4);
                    calendarPVP.SelectedDate = miFecha.Date.AddDays(-3);
                }

            }
            catch (Exception ex)
            {
                return;
            }
        }


        //////////
        //Controles
        //////////

        private void Cl_KeyDown(object sender, System.Windows.Input.KeyEventArgs e)
        {
            var mitxt = sender as TextBox;
            int tipo = 0;
            int longitud = 0;
            // Names are compared in lower case; only clSemana sets a type and length for PantX,
            // here 0 and 2.
            var txt = mitxt.Name.ToLower();
            switch (txt)
            {
                case "clsemana":
                    tipo = 0;
                    longitud = 2;
                    break;
            }
            // clSemana is both the first and the last control, so Up and Down are swallowed, Tab
            // moves on, and Return returns 100 and does nothing further here.
            var retorno = Mueve_Cursor(sender, e, "clSemana", "clSemana");
            switch (retorno)
            {
                case -1:
                    return;
                case 1:
                    return;
                case 3:
                    var element = e.OriginalSource as FrameworkElement;
                    element.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                    return;
                case 100:
                    break;
                case 0:
                    break;
                case 2:
                    break;
            }
            // Only keys that Mueve_Cursor ignored reach Lkutil.PantX.
            if (retorno == 0)
            {
                // Key names lose their "NumPad" prefix, so NumPad5 reaches PantX as "5".
                var KeyString = new System.Windows.Input.KeyConverter().ConvertToString(e.Key).Replace("NumPad", "");
                var lkutil = new JalviRen.Lkutil();
                var retorno2 = lkutil.PantX(mitxt, tipo, longitud, KeyString);
                //sí retorno true se limita x control
                if (retorno2 == true)
                {
                    e.Handled = true;
                    return;
                }
            }
        }

        private void Botborrar_Click(object sender, System.Windows.RoutedEventArgs e)
        {
            // The page is dimmed to 0.2 while the modal Msg is open. The message text is set in
            // GB.MsgError and GB.MsgError2 before the dialog is shown, and the answer is read from
            // GB.MsgAnswer, where 1 confirms.
            this.Opacity = 0.2;
            JalviRen.GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR LA SEMANA DE PRECIOS?";
            JalviRen.GB.MsgError2 = "Se borrarán todos los datos de la semana introducida";
            Msg form = new Msg();
            form.ShowDialog();
            this.Opacity = 1;
            if (JalviRen.GB.MsgAnswer == 1)
            {
                Limpiar_Fichas();
            }
        }

        private void Botcancelar_Click(object sender, System.Windows.RoutedEventArgs e)
        {
            Limpiar_Fichas();
        }

        private void Window_KeyDown(object sender, System.Windows.Input.KeyEventArgs e)
        {
        }

        private void Bot_Click(object sender, RoutedEventArgs e)
        {
            var boton = (Button)sender;
            var nombre = boton.Name.ToLower();
            // Buttons are told apart by their lower-case names, so renaming a button changes which
            // case it takes.
            switch (nombre)
            {
                case "botborrar":
                    Borrar();
                    break;
                case "botcancelar":
                    Limpiar_Fichas();
                    break;
                case "botver":
                case "botimprimir":
                    // Ver and Imprimir both only show the printer error message.
                    JalviRen.GB.MsgError = "ERROR IMPRESORAS";
                    JalviRen.GB.MsgError2 = "Las Impresoras no están definidas en el administrador. No se puede establecer formatos para impresión. Revise su lista de impresoras";
                    Msg msg2 = new Msg();
                    msg2.ShowDialog();
                    break;
            }
        }

        private void botEditarCorte_Click(object sender, System.Windows.RoutedEventArgs e)
        {
            var boton = (System.Windows.Controls.Button)sender;
            var nombre = boton.Name.ToLower();
            switch (nombre)
            {
                case "botbuscarcodigo":
                    // Opens the Visualiza window centred on screen and waits until it is closed.
                    TorreVio.Windows.Visualiza consulta = new TorreVio.Windows.Visualiza();
                    //Posición ventana
                    consulta.WindowStartupLocation = WindowStartupLocation.CenterScreen;
                    consulta.ShowDialog();
                    break;
                case "botgrabar":
                    break;
                case "botborrar":
                    Borrar();
                    break;
                case "botcancelar":
                    Limpiar_Fichas();
                    break;
            }
        }

        private void Cl_LostFocus(object sender, RoutedEventArgs e)
        {
        }

        private void Cl_TextChanged(object sender, TextChangedEventArgs e)
        {
            var mitxt = (TextBox)sender;
            var txt = mitxt.Name.Trim().ToLower();
            if (txt == "clsemana")
            {
            }
        }

        private void mgrid_LostFocus(object sender, RoutedEventArgs e)
        {
            var tb = (TextBox)e.OriginalSource;
            // Records the box's position so the last edited cell is known; IndexOf gives -1 for a
            // box not in the list.
            this.m_lastmgrid = this.m_listTextBox.IndexOf(tb);
            foreach (DataRowView DataRowView in grPrecios.SelectedItems)
            {
                // Only a text box named precio copies its text into the price column, and it does
                // so for every selected row; this is how typed prices reach the rows that
                // SetGrabarPrecios saves.
                var y = tb.Name.ToLower();
                switch (y)
                {
                    case "precio":
                        DataRowView.Row["precio"] = tb.Text;
                        break;
                }
            }
        }

        private void mgrid_PreviewKeyDown(object sender, KeyEventArgs e)
        {
            var tb = (TextBox)e.OriginalSource;
            var mvnext = false;
            var mvprev = false;
            switch (e.Key)
            {
                case Key.Tab:
                case Key.Return:
                case Key.Down:
                    mvnext = true;
                    break;
                case Key.Up:
                    mvprev = true;
                    break;
            }
            //shift + tab
            if ((Keyboard.IsKeyDown(Key.LeftShift) && Keyboard.IsKeyDown(Key.Tab)))
            {
                mvprev = true;
            }
            if (mvnext)
            {
                e.Handled = true;
                var num = this.m_listTextBox.IndexOf(tb) + 1;
                // Past the last box, focus leaves the list downward; before the first box, it
                // leaves upward.
                if (num < this.m_listTextBox.Count)
                {
                    this.m_listTextBox[num].Focus();
                    // The selected item follows the grid's current cell, so mgrid_LostFocus writes
                    // to the row being edited.
                    this.grPrecios.SelectedItem = this.grPrecios.CurrentCell.Item;
                }
                else
                {
                    tb.MoveFocus(new TraversalRequest(FocusNavigationDirection.Down));
                }
            }
            if (mvprev)
            {
                e.Handled = true;
                var num = this.m_listTextBox.IndexOf(tb) - 1;
                if (num > -1)
                {
                    this.m_listTextBox[num].Focus();
                    this.grPrecios.SelectedItem = this.grPrecios.CurrentCell.Item;
                }
                else
                {
                    tb.MoveFocus(new TraversalRequest(FocusNavigationDirection.Up));
                }
            }
        }

        private void mgrid_Loaded(object sender, RoutedEventArgs e)
        {
            var nam = e.OriginalSource.GetType();
            // Each TextBox and TextBlock is added by its type name as it raises Loaded, so the
            // lists follow creation order and only grow.
            if (nam.Name == "TextBox") { this.m_listTextBox.Add((TextBox)e.OriginalSource); }
            if (nam.Name == "TextBlock") { this.m_ListTextBlock.Add((TextBlock)e.OriginalSource); }
        }

        private void Page_Loaded(object sender, RoutedEventArgs e)
        {
            // Runs after the constructor, so miAno and miSemana already hold the week loaded
            // there.
            LoadDatosConfig();
        }

        private void Calendar_SelectedDatesChanged(object sender, System.Windows.Controls.SelectionChangedEventArgs e)
        {
            var calendar = (System.Windows.Controls.Calendar)sender;
            // The order matters: the save must run while miSemana and miAno still hold the old
            // week, and SetCargarPrecios updates them only after loading. Loading first would
            // replace the edited prices before they were saved.
            SetGrabarPrecios();
            SetBuscaSemanaxFecha(calendar);
            SetCargarPrecios();
        }

        private void clSemana_KeyUp(object sender, KeyEventArgs e)
        {
            // Cl_KeyDown marks Return as handled without acting on it, so the jump to the typed
            // week happens here on key release.
            if (e.Key == Key.Return)
            {
                SetBuscaFechaxSemana();
            }
        }
    }
}
