/*
 * Builds a weekly production export from the dates picked on the calendar. The search button fills
 * grExportar with three export choices for that range, and the export and view buttons then act on
 * the selected row. ExportarFicheroSemanal reads settings from an ini file and opens the ges10,
 * corag and artic tables. It totals kilos per account and per mapped product code over the range,
 * then either writes fixed-layout lines to a text file (tipoinforme 0) or fills the shared
 * JalviRen.GBpr.ListInforme before the Informe window opens (tipoinforme 1). Keyboard handlers
 * move focus between the clSemana box and the text boxes registered by mgrid_Loaded, and dialogs
 * get their text and return their answer through JalviRen.GB fields.
 */
using System;
using System.Data;
using System.Linq;

using System.IO;
using WebUsuario;

namespace TorreVio.Pages
{
    /// <summary>
    /// Lógica de interacción para p_exportar.xaml
    /// </summary>
    public partial class Exportar : System.Windows.Controls.Page
    {
        /// <summary>
        /// Text boxes registered by mgrid_Loaded in the order their Loaded events arrive.
        /// mgrid_PreviewKeyDown uses this order for next and previous focus, and mgrid_LostFocus
        /// looks up positions in it. Nothing in this page removes entries, including
        /// Limpiar_Fichas.
        /// </summary>
        System.Collections.Generic.List<System.Windows.Controls.TextBox> m_listTextBox = new System.Collections.Generic.List<System.Windows.Controls.TextBox>();
        /// <summary>
        /// Text blocks collected by mgrid_Loaded in load order.
        /// </summary>
        System.Collections.Generic.List<System.Windows.Controls.TextBlock> m_ListTextBlock = new System.Collections.Generic.List<System.Windows.Controls.TextBlock>();
        /// <summary>
        /// Position in m_listTextBox of the text box that last lost focus, set by mgrid_LostFocus;
        /// it is -1 when that box was never registered.
        /// </summary>
        int m_lastmgrid = 0;

        public Exportar()
        {
            this.InitializeComponent();
        }

        private void LoadDatosConfig()
        {
        }

        //--------------->
        private void Limpiar_Fichas()
        {
            // With no items source the grid has no rows and SelectedItem is null, so a later
            // export or view reports that no file type was chosen.
            grExportar.ItemsSource = null;
        }

        private void SetPrepararFicheros()
        {
            // The first entry of SelectedDates becomes the start and the last entry the end of the
            // range, so one selected day gives equal bounds. With nothing selected the method
            // returns and the grid stays empty, because botbuscar has just cleared it.
            System.Collections.Generic.List<System.DateTime> datos = calendar.SelectedDates.ToList();
            if (datos.Count < 1)
            {
                return;
            }

            // Both bounds are kept as dd/MM/yy text. ExportarFicheroSemanal puts them into the
            // table filter and, with slashes removed, into the file name.
            string desde = datos[0].ToString("dd/MM/yy");
            string hasta = datos[datos.Count - 1].ToString("dd/MM/yy");

            // se prepara la grid...
            DataTable dt = new DataTable();
            // These column names are the keys that ExportarFicheroSemanal reads back through
            // DataRowView.Row.
            dt.Columns.Add("desdefecha");
            dt.Columns.Add("hastafecha");
            dt.Columns.Add("fichero");

            // Row order matters: ExportarDatos dispatches on the selected index, and only index 0,
            // this weekly production row, has an export behind it.
            dt.Rows.Add(desde, hasta, "Fichero de Producción SEMANAL");
            dt.Rows.Add(desde, hasta, "Fichero por Porcentajes (Fichero.txt Pte Formato)");
            dt.Rows.Add(desde, hasta, "Restos Envios a LORMEVO (Fichero.txt Pte Formato)");

            grExportar.ItemsSource = dt.AsDataView();



        }



        private void ExportarDatos()
        {
            int index = 0;
            try
            {
                // When no row is chosen SelectedIndex is -1, which matches no case below.
                index = grExportar.SelectedIndex;
            }
            catch
            {
                System.Windows.MessageBox.Show("No ha escogido antes ningún tipo de fichero a exportar", "atención", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Hand);
                return;
            }

            // Only index 0 is handled; choosing the second or third row does nothing.
            switch (index)
            {
                case 0:
                    ExportarFicheroSemanal(0);
                    break;
            }
        }

        /// <summary>
        /// tipoinforme 0 writes the text file and shows a result message. tipoinforme 1 writes no
        /// file and shows no message, but fills JalviRen.GBpr.ListInforme. Both paths build the
        /// same totals and lines.
        /// </summary>
        private void ExportarFicheroSemanal( int tipoinforme = 0) //0 todo en fichero 1 informe
        {
            int row = grExportar.SelectedIndex;
            // SelectedItem is cast directly, so the grid's items must be DataRowView, as
            // SetPrepararFicheros provides.
            System.Data.DataRowView dr = (DataRowView)grExportar.SelectedItem;
            if (dr == null)
            {
                System.Windows.MessageBox.Show("No ha escogido antes ningún tipo de fichero a exportar", "atención", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Hand);
                // Clearing here leaves the report list empty when nothing is selected, so
                // VerInforme opens its window without data from an earlier run.
                JalviRen.GBpr.ListInforme.Clear();
                return;
            }
            string desdefecha = dr.Row["desdefecha"].ToString();
            string hastafecha = dr.Row["hastafecha"].ToString();
            // anyo and semana live outside the loops and every corag record read overwrites them.
            // An account's lines therefore carry the week and year of the last corag record read
            // for that account.
            string anyo = "";
            string semana = "";
            string codigocoop = "";
            WelraNex.NSFile db1 = new WelraNex.NSFile();
            WelraNex.NSFile db2 = new WelraNex.NSFile();
            WelraNex.NSFile db3 = new WelraNex.NSFile();
            System.Collections.Generic.List<string> codlormevo = new System.Collections.Generic.List<string>();
            System.Collections.Generic.List<string> codzalterio = new System.Collections.Generic.List<string>();
            System.Collections.Generic.List<string> filasfichero = new System.Collections.Generic.List<string>();
            System.Collections.Generic.List<JalviRen.InformeValores> filasinforme = new System.Collections.Generic.List<JalviRen.InformeValores>();
            // Cleared before any work so the report list never mixes entries from different runs.
            JalviRen.GBpr.ListInforme.Clear();

            // The settings file path is built from GB.Direc and GB.Comun. CodigoCooperativa,
            // folderexport and the code pairs below are all read from it.
            JalviRen.IniFile miini = new JalviRen.IniFile(JalviRen.GB.Direc + "\\ConfigLormevo" + JalviRen.GB.Comun + ".ini");
            codigocoop = miini.Read("CodigoCooperativa");
            string nomfichero = miini.Read("folderexport");

            if (tipoinforme == 0)
            {
                // The slashes are removed from both bounds, giving
                // folderexport\FicheroProduccion_<desde>_<hasta>.txt. For tipoinforme 1 nomfichero
                // stays as the bare folder and is not used.
                nomfichero += "\\FicheroProduccion_" + desdefecha.Replace("/", "") + "_" + hastafecha.Replace("/", "") + ".txt";
            }
            // path exportación

            string stemp;
            // Slots 0 to 99 are scanned and blank ones are skipped. Both lists grow together, so
            // position i in codlormevo is always the buyer code for the product at position i in
            // codzalterio.
            for (int i = 0; i < 100; i++)
            {
                stemp = Microsoft.VisualBasic.Strings.Trim(miini.Read("codlormevoexp" + Convert.ToString(i)));

                if (!String.IsNullOrEmpty(stemp))
                {
                    // Buyer codes are forced to five characters: "42" becomes "0000042" and keeps
                    // its last five, "00042". Longer codes keep only their last five characters.
                    codlormevo.Add(Microsoft.VisualBasic.Strings.Right("00000"+stemp,5));
                    // The product code is stored as read, without trimming, and must exactly equal
                    // the trimmed corag product code to match below.
                    codzalterio.Add(miini.Read("codzalterio" + Convert.ToString(i)));
                }
            }

            // All three tables share the GB.Direc folder and the GB.Comun and GB.DBformat
            // suffixes.
            string path = JalviRen.GB.Direc + "\\corag" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            string pathp = JalviRen.GB.Direc;
            // OpenFile takes the table file first and its folder second, both by ref.
            db2.OpenFile(ref path, ref pathp);

            path = JalviRen.GB.Direc + "\\ges10" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            pathp = JalviRen.GB.Direc;
            db1.OpenFile(ref path, ref pathp);

            path = JalviRen.GB.Direc + "\\artic" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            pathp = JalviRen.GB.Direc;
            db3.OpenFile(ref path, ref pathp);

            // Obtenemos la semana a exportar y el año que sea estimación pte si el año cambia en la programación

            db1.Filter("");
            db1.MoveFirst();
            while (!db1.Eof)
            {
                string cuenta = Microsoft.VisualBasic.Strings.Trim(db1.Fields["codigo"]);
                // The account and both dates are joined straight into the filter text, with the
                // dates in the same dd/MM/yy form shown in the grid.
                db2.Filter("cuenta = " + cuenta + " and fecha >= " + desdefecha + " and fecha<= " + hastafecha);
                db2.MoveFirst();
                // Holds one total per configured code slot and is reset for each ges10 account;
                // only index 0 of the second dimension is used.
                double[,] data = new double[codlormevo.Count, 1];
                while (!db2.Eof)
                {
                    cuenta = Microsoft.VisualBasic.Strings.Trim(db2.Fields["cuenta"]);
                    string producto = Microsoft.VisualBasic.Strings.Trim(db2.Fields["codigo producto"]);
                    // The week is padded to two digits ("7" becomes "07"), and the year field gets
                    // a "20" prefix so a two-digit year becomes four digits.
                    semana = Microsoft.VisualBasic.Strings.Right("00" + Microsoft.VisualBasic.Strings.Trim(db2.Fields["semana"]), 2);
                    anyo = "20" + Microsoft.VisualBasic.Strings.Trim(db2.Fields["year"]);
                    double valor = db2.Fields["kilos"];
                    bool fpos = false;
                    int cpos = 0;

                    // The first matching slot wins, so if a product appears in two slots only the
                    // earlier one collects its kilos.
                    for (int i = 0; i < codzalterio.Count; i++)
                    {
                        if (codzalterio[i].Equals(producto))
                        {
                            fpos = true;
                            cpos = i;
                            break;
                        }
                    }
                    // hay que sumarlo a este artículo según conversor...
                    if (fpos)
                    {
                        // Records whose product is in no slot count toward no total.
                        data[cpos, 0] += valor;
                    }
                    db2.MoveNext();
                }

                for (int i = 0; i < codlormevo.Count; i++)
                {
                    // Zero totals produce no line, so an account with nothing mapped in the range
                    // appears in neither the file nor the report.
                    if (data[i, 0] == 0)
                    {
                        continue;
                    }

                    // Invariant culture guarantees a "." decimal point and exactly two decimals,
                    // which the Substring split below relies on: 1234.5 gives "1234.50", which
                    // splits into "1234" and "50".
                    string kgs = data[i, 0].ToString("0.00", System.Globalization.CultureInfo.InvariantCulture);
                    // The stamp is today's date as yyyyMMdd, not a date from the range, with month
                    // and day padded to two digits.
                    string fecha = DateTime.Now.Year + Microsoft.VisualBasic.Strings.Right("00" + DateTime.Now.Month, 2) + Microsoft.VisualBasic.Strings.Right("00" + DateTime.Now.Day, 2);

                    // The kilos field is nine characters: the total left-padded with zeros to six,
                    // then a comma and two decimals. So 1234 becomes "001234,00". Totals longer than
                    // six characters keep only their last six.
                    kgs = Microsoft.VisualBasic.Strings.Right("000000" + kgs.Substring(0, kgs.Length - 3), 6) + "," + kgs.Substring(kgs.Length - 2);
                    string codigo = Microsoft.VisualBasic.Strings.Trim(db1.Fields["codigo"]);

                    // The account code is right-aligned in six characters with leading spaces;
                    // longer codes keep their last six.
                    string coper = Microsoft.VisualBasic.Strings.Right("      " + codigo, 6);

                    // Each line holds, in order: a four-digit year, a two-digit week, the
                    // cooperative code as read, a six-character account, a five-digit buyer code,
                    // nine characters of kilos and an eight-digit date.
                    filasfichero.Add(anyo + semana + codigocoop + coper + codlormevo[i] + kgs + fecha);

                    if (tipoinforme == 1)
                    {
                        // col4 holds the raw total through Convert.ToString, so it follows the
                        // current culture rather than the file layout.
                        JalviRen.GBpr.ListInforme.Add(new JalviRen.InformeValores
                        {
                            col1 = codigo,
                            col2 = Microsoft.VisualBasic.Strings.Trim(db1.Fields["nombre"]),
                            col3 = codlormevo[i],
                            col4 = Convert.ToString(data[i, 0])
                        });
                    }
                }
                db1.MoveNext();
            }

            db2.CloseDB();
            db1.CloseDB();
            db3.CloseDB();
            //----------------------
            // FORMATO A X CAMPOS
            //---------------------
            bool fue = false;
            if (tipoinforme == 0)
            {
                string sres;
                // When no lines were built, no file is created and the no-data message below is
                // shown instead.
                if (filasfichero.Count > 0)
                {
                    // FileMode.Create replaces any existing file with the same name, so exporting
                    // the same range twice overwrites the earlier file.
                    FileStream fi = new FileStream(nomfichero, FileMode.Create);
                    try
                    {
                        // With Encoding.UTF8 the StreamWriter writes a byte order mark first.
                        // Disposing the writer also closes fi, and the later Dispose on an already
                        // closed FileStream does no harm.
                        using (StreamWriter sw = new StreamWriter(fi, System.Text.Encoding.UTF8))
                        {
                            foreach (string f in filasfichero)
                            {

                                sw.WriteLine(f);
                            }
                        }
                    }
                    finally
                    {
                        fi.Dispose();
                        fue = true;
                    }
                }
                // ----------------------------
                sres = "Fichero generado con éxito";
                if (fue)
                {
                    System.Windows.MessageBox.Show(sres, "Atención", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Asterisk);
                }
                else
                {
                    sres = "No hay datos que generar en el fichero , revise si fue correcta la fecha solicitada";
                    System.Windows.MessageBox.Show(sres, "Atención", System.Windows.MessageBoxButton.OK, System.Windows.MessageBoxImage.Hand);
                }
            }
        }

        private void VerInforme()
        {
            // Runs the same totals with tipoinforme 1 so GBpr.ListInforme is filled before the
            // Informe window opens modally.
            ExportarFicheroSemanal(1); // generando los datos de consulta
            TorreVio.Windows.Informe msg = new TorreVio.Windows.Informe();
            msg.WindowStartupLocation = System.Windows.WindowStartupLocation.CenterScreen;
            msg.ShowDialog();
        }

        private void Cambiar_Boton(System.Windows.Controls.Button boton, bool estadoactivo)
        {
            // Buttons are dimmed to half opacity whenever they are disabled, so appearance and
            // IsEnabled always change together.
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

        // Control  -------------------->
        public static int Mueve_Cursor(object sender, System.Windows.Input.KeyEventArgs e, string firstcontrol, string lastcontrol)
        {
            // Returns 1 when the key was consumed (focus moved, or held at the first or last
            // control), 100 for Return in the last control, and 0 for keys that are not navigation
            // keys. sender is assumed to be a TextBox, and its Name is compared case-sensitively
            // with firstcontrol and lastcontrol.
            var ctrlfocus = sender as System.Windows.Controls.TextBox;
            if ((e.Key == System.Windows.Input.Key.Return) || (e.Key == System.Windows.Input.Key.Down) || (e.Key == System.Windows.Input.Key.Tab))
            {
                // Down in the last control is swallowed and focus stays there; Tab in the last
                // control still moves on.
                if (ctrlfocus.Name == lastcontrol && e.Key == System.Windows.Input.Key.Down)
                {
                    e.Handled = true;
                    return 1; // mueve focus en final ctrl
                }

                if (ctrlfocus.Name == lastcontrol && e.Key == System.Windows.Input.Key.Return)
                {
                    e.Handled = true;
                    return 100;
                }

                var evento = e.OriginalSource as System.Windows.FrameworkElement;
                e.Handled = true;
                // Moves focus to the next element in tab order from the element that raised the
                // key.
                evento.MoveFocus(new System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Next));
                return 1;
            }
            else if (e.Key == System.Windows.Input.Key.Up)
            {
                if (ctrlfocus.Name == firstcontrol)
                {
                    e.Handled = true;
                    return 1;
                }

                var evento = e.OriginalSource as System.Windows.FrameworkElement;
                e.Handled = true;
                evento.MoveFocus(new System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Previous));
                return 1;
            }

            // no mueve cursor

            return 0;
        }

        //---------------> funciones generales

        private void Borrar()
        {
            Limpiar_Fichas();
        }

        //-------------------------------> evto key controles

        private void Cl_KeyDown(object sender, System.Windows.Input.KeyEventArgs e)
        {
            var ctrl = sender as System.Windows.Controls.TextBox;
            int tipo = 0;
            // tipo and maxe are passed to PantX. Only a box named clsemana, in any letter case,
            // gets maxe 2; any other box passes 0 and 0.
            int maxe = 0;
            string s1 = ctrl.Name.ToLower();

            switch (s1) // evito error captura 0 por keyboard
            {
                // parte entera ej. 4.0000
                case "clsemana":
                    tipo = 0;
                    maxe = 2;
                    break;
            }

            // clSemana is both the first and last control, so in it Up and Down are swallowed,
            // Return gives 100 and Tab moves focus on.
            int result = Mueve_Cursor(sender, e, "clSemana", "clSemana");
            // Mueve_Cursor as shown returns only 0, 1 or 100. A result of 1 ends the handler; 100
            // and 0 fall through, but only 0 passes the check below.
            switch (result)
            {
                case -1:
                    return;

                case 1:
                    return;

                case 3:
                    var moveevent = e.OriginalSource as System.Windows.FrameworkElement;
                    moveevent.MoveFocus(new System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Next));
                    return;

                case 100:
                    break;

                case 0:
                    break;

                case 2:
                    break;
            }

            // aqui es si mueve en false 0 =
            if (result == 0)
            {
                // ahora la posición del cursor
                string key = new System.Windows.Input.KeyConverter().ConvertToString(e.Key).Replace("NumPad", "");

                // function control valor correcto int y decimal
                JalviRen.Lkutil u1 = new JalviRen.Lkutil();
                // KeyConverter names number-pad keys like "NumPad4", and the prefix was stripped
                // above to leave "4". A true result from PantX marks the key handled, so the
                // keystroke never reaches the box.
                bool blimpiar = u1.PantX(ctrl, tipo, maxe, key);
                if (blimpiar)
                {
                    e.Handled = true;
                }
            }
        }

        //----------------------------> Evento CLICK

        private void Botborrar_Click(object sender, System.Windows.RoutedEventArgs e)
        {
            // The page stays dimmed while the modal Msg is open. Both GB message fields are set
            // before ShowDialog, and GB.MsgAnswer is read after it returns; an answer of 1 clears
            // the grid.
            this.Opacity = 0.2;
            JalviRen.GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR LA SEMANA DE PRECIOS?";
            JalviRen.GB.MsgError2 = "Se borrarán todos los datos de la semana introducida";
            Msg msg = new Msg();
            msg.ShowDialog();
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

        //-----------------> KEYBOARD
        private void Window_KeyDown(object sender, System.Windows.Input.KeyEventArgs e)
        {
        }

        private void Bot_Click(object sender, System.Windows.RoutedEventArgs e)
        {
            var boton1 = (System.Windows.Controls.Button)sender;
            // All buttons share this handler and are told apart by their lower-cased Name, so
            // renaming a button in XAML changes which case runs.
            string s1 = boton1.Name.ToLower();

            switch (s1)
            {
                case "botbuscar":
                    Limpiar_Fichas();
                    SetPrepararFicheros();
                    break;

                case "botborrar":
                    // This path clears the grid through Borrar without any confirmation dialog.
                    Borrar();
                    break;

                case "botcancelar":
                    Limpiar_Fichas();
                    break;

                case "botexportar":
                    ExportarDatos();
                    break;

                case "botver":
                    VerInforme();
                    break;

                case "botimprimir":
                    // This case only shows a fixed error, passed through the shared GB message
                    // fields to Msg.
                    JalviRen.GB.MsgError = "ERROR IMPRESORAS";
                    JalviRen.GB.MsgError2 = "Las Impresoras no están definidas en el administrador. No se puede establecer formatos para impresión. Revise su lista de impresoras";
                    Msg msg = new Msg();
                    msg.ShowDialog();
                    break;
            }
        }

        private void Cl_LostFocus(object sender, System.Windows.RoutedEventArgs e)
        {
        }

        private void Cl_TextChanged(object sender, System.Windows.Controls.TextChangedEventArgs e)
        {
            var ctrl = (System.Windows.Controls.TextBox)sender;
            string s1 = ctrl.Name.Trim().ToLower();
            if (s1 == "clsemana")
            {
            }
        }

        //------------------ grid
        //-------------->mgrid loosfocus> introducir los cambios en el datarow
        private void mgrid_LostFocus(object sender, System.Windows.RoutedEventArgs e)
        {
            // OriginalSource is cast to TextBox, so this handler expects focus to leave a text box
            // inside the grid. IndexOf gives -1 for a box that mgrid_Loaded never registered.
            var ctrl = (System.Windows.Controls.TextBox)e.OriginalSource;
            m_lastmgrid = m_listTextBox.IndexOf(ctrl);
            // Every selected row receives the text, not just the row that owns the box, and only a
            // box named precio writes anything.
            foreach (System.Data.DataRowView item in grExportar.SelectedItems)
            {
                switch (ctrl.Name.ToLower())
                {
                    case "precio":
                        item.Row["precio"] = ctrl.Text;
                        break;
                }
            }
        }

        //------------> KEYDOWN
        private void mgrid_PreviewKeyDown(object sender, System.Windows.Input.KeyEventArgs e)
        {
            var datagrid = (System.Windows.Controls.DataGrid)sender;
            var textbox = (System.Windows.Controls.TextBox)e.OriginalSource;

            bool mvnext = false;
            bool mvprev = false;
            switch (e.Key)
            {
                case System.Windows.Input.Key.Tab:
                case System.Windows.Input.Key.Return:
                case System.Windows.Input.Key.Down:
                    mvnext = true;
                    break;

                case System.Windows.Input.Key.Up:
                    mvprev = true;
                    break;
            }

            // Shift+Tab also sets mvnext through the Tab case, so both blocks run. The forward
            // move happens first, and the backward move then decides the final focus because both
            // indexes come from the same original box.
            if (System.Windows.Input.Keyboard.IsKeyDown(System.Windows.Input.Key.LeftShift) && System.Windows.Input.Keyboard.IsKeyDown(System.Windows.Input.Key.Tab))
            {
                mvprev = true;
            }

            if (mvnext)
            {
                e.Handled = true;

                // Focuses the next registered box and selects the current cell's row. Past the
                // last box, focus leaves the grid downward in the layout.
                int i = m_listTextBox.IndexOf(textbox) + 1;
                if (i < m_listTextBox.Count)
                {
                    m_listTextBox[i].Focus();
                    grExportar.SelectedItem = datagrid.CurrentCell.Item;
                }
                else
                {
                    textbox.MoveFocus(new System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Down));
                }
            }

            if (mvprev)
            {
                e.Handled = true;
                int i = m_listTextBox.IndexOf(textbox) - 1;
                // Before the first box, focus moves upward out of the grid.
                if (i > -1)
                {
                    m_listTextBox[i].Focus();
                    grExportar.SelectedItem = datagrid.CurrentCell.Item;
                }
                else
                {
                    textbox.MoveFocus(new System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Up));
                }
            }
        }

        //------------>mgrid loaded>introducir los textbox in list y agregar events
        private void mgrid_Loaded(object sender, System.Windows.RoutedEventArgs e)
        {
            // Loaded events bubble up from each cell element. The exact runtime type name is
            // compared, so subclasses of TextBox or TextBlock are not collected.
            var txt = e.OriginalSource.GetType();

            if (txt.Name == "TextBox")
            {
                m_listTextBox.Add((System.Windows.Controls.TextBox)e.OriginalSource);
            }

            if (txt.Name == "TextBlock")
            {
                m_ListTextBlock.Add((System.Windows.Controls.TextBlock)e.OriginalSource);
            }
        }

        private void Page_Loaded(object sender, System.Windows.RoutedEventArgs e)
        {
            LoadDatosConfig();
        }

        private void Calendar_SelectedDatesChanged(object sender, System.Windows.Controls.SelectionChangedEventArgs e)
        {

        }
    }
}
