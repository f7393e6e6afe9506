/*
 * Runs a WPF window for keeping the records of people authorized for a customer, stored in a
 * per-company "autor" data file opened through WelraNex.NSFile. At construction the window reads
 * company paths from NSGUTIL.Util and then the command line, which can supply the customer code, a
 * default authorized code and the name of a file to write the chosen code into. Each database
 * method opens the file, filters on customer code plus the code in clCodigo, acts, and closes it
 * again, so no open handle is shared between calls. Button, key and focus handlers tie these
 * together, while the country, province and town pickers fill the location boxes from the
 * mundo00.nsd table.
 */
using System;
using System.Linq;
using System.IO;
using System.IO.Pipes;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Automation.Peers;
using System.Windows.Automation.Provider;
using Microsoft.VisualBasic;

namespace Autorize
{
    /// <summary>
    /// Lógica de interacción para MainWindow.xaml
    /// </summary>
    public partial class MainWindow : Window
    {
        /// <summary>
        /// InitializeComponent must run first, because the setup path can call GetAutorizados,
        /// which writes into the named text boxes, and LeerCommand may disable botAutorizar.
        /// </summary>
        public MainWindow()
        {
            InitializeComponent();
            ConfiguracionGeneral();
        }

        /// <summary>
        /// Fills the shared directory and company values from LocalizaEMpresa before LeerCommand
        /// runs, because every data-file path built later starts from JalviRen.GB.Direc; the
        /// command line may then replace the Comun value set here.
        /// </summary>
        private void ConfiguracionGeneral()
        {
            string DirecSis = "";
            string Comun = "";
            string DirecEx = "";
            string iNombre = "";
            NSGUTIL.Util util = new NSGUTIL.Util();
            Int16 optw = 0;

            // LocalizaEMpresa hands back its results through the ref variables, which are then
            // copied into the shared values below.
            util.LocalizaEMpresa(ref optw, ref DirecSis, ref DirecEx, ref Comun, ref iNombre);
            JalviRen.GB.Direc = DirecSis;
            JalviRen.GB.Comun = Comun;
            JalviRen.GB.Namem = iNombre;
            JalviRen.GB.Direc = DirecSis;
            LeerCommand();

        }

        /// <summary>
        /// Reads up to four arguments after the program path: args[1] is Comun, args[2] the
        /// customer code, args[3] the output file name and args[4] the default authorized code.
        /// With only the program path present, Comun becomes "01" and a fixed customer code is
        /// used. The literal "nothing" in either of the last two slots is turned into an empty
        /// value.
        /// </summary>
        private void LeerCommand()
        {
            string[] commandLineArgs = System.Environment.GetCommandLineArgs();
            Int32 cuentaArgs = commandLineArgs.Count();
            // Cleared first so the "nothing" and empty checks below compare a string rather than a
            // leftover value when no arguments are given.
            JalviRen.GBPR.FicheroCodigoAutorizado = "";
            JalviRen.GBPR.CodigoAutorizadoPredeterminado = "";
            if (cuentaArgs > 1)
            {
                JalviRen.GB.Comun = commandLineArgs[1];
                JalviRen.GBPR.CodigoCliente = commandLineArgs[2];
                JalviRen.GBPR.FicheroCodigoAutorizado = commandLineArgs[3];
                JalviRen.GBPR.CodigoAutorizadoPredeterminado = commandLineArgs[4];
            }
            else
            {
                JalviRen.GB.Comun = "01";
                JalviRen.GBPR.CodigoCliente = "4300000007";
            }
            if (JalviRen.GBPR.CodigoAutorizadoPredeterminado.Equals("nothing"))
            {
                JalviRen.GBPR.CodigoAutorizadoPredeterminado = "";
            }
            // Without an output file there is nowhere to write the chosen code, so the authorize
            // button is turned off as well as the name being emptied.
            if (JalviRen.GBPR.FicheroCodigoAutorizado.Equals("nothing"))
            {
                botAutorizar.IsEnabled = false;
                JalviRen.GBPR.FicheroCodigoAutorizado = "";
            }
            // A default code is shown and its record loaded at once; for example, a last argument
            // of 0005 puts 0005 in clCodigo and fills the form if that customer and code pair
            // exists.
            if (!string.IsNullOrEmpty(JalviRen.GBPR.CodigoAutorizadoPredeterminado))
            {
                clCodigo.Text = JalviRen.GBPR.CodigoAutorizadoPredeterminado;
                GetAutorizados();
            }
        }

        /// <summary>
        /// Saves the form as one record: the filter on customer code and clCodigo chooses between
        /// Edit on the matching record and AddNew, so saving the same pair twice updates it instead
        /// of adding a second row. Every box is written as text, including the code fields, and the
        /// column names here must match those read back in GetAutorizados.
        /// </summary>
        private void InsertAutorizados()
        {
            WelraNex.NSFile fichero = new WelraNex.NSFile();

            string sArchivoDB;
            string sCaminoDB;

            // With Comun "01" the file is Direc + "\autor01" followed by the DBformat suffix; the
            // other database methods build the same name, so all four work on one file.
            sArchivoDB = JalviRen.GB.Direc + @"\autor" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            sCaminoDB = JalviRen.GB.Direc;
            fichero.OpenFile(ref sArchivoDB, ref sCaminoDB);
            fichero.Filter("codigo cliente = " + JalviRen.GBPR.CodigoCliente + " and codigo autorizado = " + clCodigo.Text);
            long iRecordCount;
            iRecordCount = fichero.RecordCount;

            if (iRecordCount > 0L)
            {
                fichero.Edit();
            }
            else
            {
                fichero.AddNew();
            }
            fichero.set_Fields("codigo cliente", JalviRen.GBPR.CodigoCliente);
            fichero.set_Fields("codigo autorizado", clCodigo.Text);
            fichero.set_Fields("nombre", clNombre.Text);
            fichero.set_Fields("nif", clNif.Text);
            fichero.set_Fields("direccion", clDireccion.Text);
            fichero.set_Fields("poblacion", clPoblacion.Text);
            fichero.set_Fields("provincia", clProvincia.Text);
            fichero.set_Fields("pais", clPais.Text);
            fichero.set_Fields("c.postal", clCPostal.Text);
            fichero.set_Fields("telefonos", clTelefonos.Text);
            fichero.set_Fields("email", clEmail.Text);
            fichero.set_Fields("ropo", clROPO.Text);
            fichero.set_Fields("ropo vto", clROPOvto.Text);
            fichero.set_Fields("observaciones", clObs.Text);
            fichero.set_Fields("codigo pais", clCodPai.Text);
            fichero.set_Fields("codigo provincia", clCodPro.Text);
            fichero.set_Fields("codigo poblacion", clCodPob.Text);
            // Update commits the edited or new row before CloseDB releases the file.
            fichero.Update();
            fichero.CloseDB();
        }

        /// <summary>
        /// Removes the record for the current customer and clCodigo pair; when the filter finds
        /// nothing the file is only opened and closed.
        /// </summary>
        private void DeleteAutorizados()
        {
            WelraNex.NSFile fichero = new WelraNex.NSFile();

            string sArchivoDB;
            string sCaminoDB;

            sArchivoDB = JalviRen.GB.Direc + @"\autor" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            sCaminoDB = JalviRen.GB.Direc;
            fichero.OpenFile(ref sArchivoDB, ref sCaminoDB);
            fichero.Filter("codigo cliente = " + JalviRen.GBPR.CodigoCliente + " and codigo autorizado = " + clCodigo.Text);
            long iRecordCount;
            iRecordCount = fichero.RecordCount;

            if (iRecordCount > 0L)
            {
                fichero.Delete(-1);
            }
            fichero.CloseDB();
        }

        /// <summary>
        /// Loads the record for the current customer and clCodigo into the form, trimming each
        /// stored value. When no record matches, the boxes keep whatever they already hold, so
        /// typing a new code and leaving the box does not clear the other fields.
        /// </summary>
        private void GetAutorizados()
        {
            WelraNex.NSFile fichero = new WelraNex.NSFile();

            string sArchivoDB;
            string sCaminoDB;

            sArchivoDB = JalviRen.GB.Direc + @"\autor" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            sCaminoDB = JalviRen.GB.Direc;

            fichero.OpenFile(ref sArchivoDB, ref sCaminoDB);
            fichero.Filter("codigo cliente = " + JalviRen.GBPR.CodigoCliente + " and codigo autorizado = " + clCodigo.Text);
            long iRecordCount;
            iRecordCount = fichero.RecordCount;
            if (iRecordCount > 0L)
            {
                // clCodigo is rewritten with the stored, trimmed code, which drops any surrounding
                // spaces the user typed.
                clCodigo.Text = Strings.Trim(fichero.get_Fields("codigo autorizado"));
                clNombre.Text = Strings.Trim(fichero.get_Fields("nombre"));
                clNif.Text = Strings.Trim(fichero.get_Fields("nif"));
                clROPO.Text = Strings.Trim(fichero.get_Fields("ropo"));
                clROPOvto.Text = Strings.Trim(fichero.get_Fields("ropo vto"));
                clDireccion.Text = Strings.Trim(fichero.get_Fields("direccion"));
                clPoblacion.Text = Strings.Trim(fichero.get_Fields("poblacion"));
                clProvincia.Text = Strings.Trim(fichero.get_Fields("provincia"));
                clPais.Text = Strings.Trim(fichero.get_Fields("pais"));
                clCPostal.Text = Strings.Trim(fichero.get_Fields("c.postal"));
                clTelefonos.Text = Strings.Trim(fichero.get_Fields("telefonos"));
                clEmail.Text = Strings.Trim(fichero.get_Fields("email"));
                clObs.Text = Strings.Trim(fichero.get_Fields("observaciones"));
                clCodPai.Text = Strings.Trim(fichero.get_Fields("codigo pais"));
                clCodPro.Text = Strings.Trim(fichero.get_Fields("codigo provincia"));
                clCodPob.Text = Strings.Trim(fichero.get_Fields("codigo poblacion"));
            }
            fichero.CloseDB();
        }

        /// <summary>
        /// Used before a delete to tell whether the pair in the form exists, so the confirmation
        /// dialog only appears for a stored record.
        /// </summary>
        private Boolean IfTengoAutorizados()
        {
            Boolean sTengo = false;
            WelraNex.NSFile fichero = new WelraNex.NSFile();

            string sArchivoDB;
            string sCaminoDB;

            sArchivoDB = JalviRen.GB.Direc + @"\autor" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
            sCaminoDB = JalviRen.GB.Direc;

            fichero.OpenFile(ref sArchivoDB, ref sCaminoDB);
            fichero.Filter("codigo cliente = " + JalviRen.GBPR.CodigoCliente + " and codigo autorizado = " + clCodigo.Text);
            long iRecordCount;
            iRecordCount = fichero.RecordCount;
            if (iRecordCount > 0L)
            {
                sTengo = true;
            }
            fichero.CloseDB();
            return sTengo;
        }

        /// <summary>
        /// Returns -1 when every text box directly inside panelCL1 and panelCL2 is blank after
        /// trimming, and 1 when any holds text; saving, deleting and closing with Escape all depend
        /// on this value.
        /// </summary>
        private int TestOpcionFinal()
        {
            string cknombre = "";
            foreach (UIElement child in panelCL1.Children)
            {
                // Matching on the lowercase type name counts only controls whose runtime type is
                // exactly TextBox, and only direct children of the panel are visited.
                if (child.GetType().Name.ToLower() == "textbox")
                {
                    TextBox text = (TextBox)child;
                    cknombre += text.Text.Trim();
                }
            }
            foreach (UIElement child in panelCL2.Children)
            {
                if (child.GetType().Name.ToLower() == "textbox")
                {
                    TextBox text = (TextBox)child;
                    cknombre += text.Text.Trim();
                }
            }
            if (string.IsNullOrEmpty(cknombre))
            {
                return -1;
            }
            else
            {
                return 1;
            }
        }

        private void VisualizarFicha()
        {
        }

        /// <summary>
        /// Shared key handler for moving between boxes. Return, Tab and Down move to the next
        /// control and return 1, except Down on the last box, which is swallowed with 1, and Return
        /// on the last box, which returns 100. Up moves back unless on the first box, Backspace
        /// returns -1 without marking the key handled, and any other key returns 0 so the caller
        /// can validate it.
        /// </summary>
        public static int Mueve_Cursor(object sender, KeyEventArgs e, string firstcontrol, string lastcontrol)
        {
            var me = sender as TextBox;

            if (e.Key == Key.Return || e.Key == Key.Tab || e.Key == Key.Down)
            {
                // Down on the last box is marked handled so focus stays where it is.
                if (me.Name == lastcontrol && e.Key == Key.Down)
                {
                    e.Handled = true;
                    return 1;
                }
                else if (me.Name == lastcontrol && e.Key == Key.Return)
                {
                    e.Handled = true;
                    return 100;
                }
                else
                {
                    // The key is marked handled so the box does not also act on it after focus has
                    // moved.
                    var requestNavigate = e.OriginalSource as FrameworkElement;
                    e.Handled = true;
                    requestNavigate.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                    return 1;
                }
            }
            else if (e.Key == Key.Back)
            {
                return -1;
            }
            else if (e.Key == Key.Up)
            {
                if (me.Name == firstcontrol)
                {
                    e.Handled = true;
                    return 1;
                }
                else
                {
                    var requestNavigate = e.OriginalSource as FrameworkElement;
                    e.Handled = true;
                    requestNavigate.MoveFocus(new TraversalRequest(FocusNavigationDirection.Previous));
                    return 1;
                }
            }
            return 0;

        } 

        /// <summary>
        /// Blanks the same set of boxes that TestOpcionFinal checks, so right after it runs
        /// TestOpcionFinal returns -1 and Escape can close the window.
        /// </summary>
        private void LimpiarFichas()
        {
            foreach (UIElement child in panelCL1.Children)
            {
                if (child.GetType().Name.ToLower() == "textbox")
                {
                    TextBox text = (TextBox)child;
                    text.Text = "";
                }
            }
            foreach (UIElement child in panelCL2.Children)
            {
                if (child.GetType().Name.ToLower() == "textbox")
                {
                    TextBox text = (TextBox)child;
                    text.Text = "";
                }
            }
        }

        /// <summary>
        /// Builds a deduplicated, name-sorted list of countries from mundo00.nsd, hands it to
        /// WindowsMatrix and treats the returned string as the chosen ISO2 code, writing it to
        /// clCodPai and looking up the country name for clPais.
        /// </summary>
        private void VisuPais()
        {
            int itoPais1 = 0;
            // Rows are filled from index 1 because the counter is raised before each write, so row
            // 0 stays empty and at most 349 countries fit.
            string[,] aPais = new string[350, 2];

            WelraNex.NSFile fichero = new WelraNex.NSFile();

            string sCaminoDB;
            string sDirectorio = JalviRen.GB.Direc;

            sCaminoDB = JalviRen.GB.Direc + @"\mundo00.nsd";
            fichero.OpenFile(ref sCaminoDB, ref sDirectorio);
            fichero.Filter("");
            fichero.MoveFirst();
            fichero.Sort("pais");
            fichero.MoveFirst();
            string location = "";
            while (!fichero.Eof)
            {
                // Codes already taken are kept in a dot-separated string; after ES and FR it reads
                // "ES.FR.", so a later FR row finds "FR." and is skipped, leaving one row per
                // code.
                if (Strings.InStr(location, Strings.Trim(fichero.get_Fields("codigo pais iso2")) + ".") > 0) { }
                else
                {
                    itoPais1++;
                    aPais[itoPais1, 0] = Strings.Trim(fichero.get_Fields("codigo pais iso2"));
                    aPais[itoPais1, 1] = Strings.Trim(fichero.get_Fields("pais"));
                    location = location + Strings.Trim(aPais[itoPais1, 0]) + ".";
                }
                fichero.MoveNext();
            }
            NSGUTIL.Util util = new NSGUTIL.Util();
            
            string location2;
            string ctResul = "";
            System.Array matriz = aPais;
            location2 = util.WindowsMatrix(ref matriz, ref ctResul);
            if (location2.Length > 0)
            {
                clCodPai.Text = location2;
            }
            // The lookup runs even when the returned string is empty; clPais only changes when the
            // filter finds a row.
            fichero.Filter("codigo pais iso2 = '" + location2 + "'");
            if (fichero.RecordCount > 0)
            {
                clPais.Text = Strings.Trim(fichero.get_Fields("pais"));
            }
            fichero.CloseDB();


        }

        /// <summary>
        /// Follows the same pattern as VisuPais, limited to rows with country code ES and
        /// deduplicated by province code; a chosen code fills the country and province code and
        /// name boxes from the first matching row. The array holds up to 99 provinces from index 1.
        /// </summary>
        private void VisuProvincia()
        {
            int itoProvincia1 = 0;
            string[,] aProvincia = new string[100, 2];

            WelraNex.NSFile fichero = new WelraNex.NSFile();

            string sCaminoDB;
            string sDirectorio = JalviRen.GB.Direc;

            sCaminoDB = JalviRen.GB.Direc + @"\mundo00.nsd";
            fichero.OpenFile(ref sCaminoDB, ref sDirectorio);
            fichero.Filter("codigo pais iso2 = 'ES'");
            fichero.MoveFirst();
            fichero.Sort("provincia");
            fichero.MoveFirst();
            string location = "";
            while (!fichero.Eof)
            {
                if (Strings.InStr(location, Strings.Trim(fichero.get_Fields("codigo provincia")) + ".") > 0) { }
                else
                {
                    itoProvincia1++;
                    aProvincia[itoProvincia1, 0] = Strings.Trim(fichero.get_Fields("codigo provincia"));
                    aProvincia[itoProvincia1, 1] = Strings.Trim(fichero.get_Fields("provincia"));
                    location = location + Strings.Trim(aProvincia[itoProvincia1, 0]) + ".";
                }
                fichero.MoveNext();
            }
            NSGUTIL.Util util = new NSGUTIL.Util();

            string location2;
            string ctResul = "";
            System.Array matriz = aProvincia;
            location2 = util.WindowsMatrix(ref matriz, ref ctResul);
            // Only a non-empty result triggers the lookup, so an empty one leaves all four boxes
            // as they were.
            if (location2.Length > 0)
            {
                fichero.Filter("codigo provincia = " + location2);
                if (fichero.RecordCount > 0)
                {
                    clCodPai.Text = Strings.Trim(fichero.get_Fields("codigo pais iso2"));
                    clCodPro.Text = Strings.Trim(fichero.get_Fields("codigo provincia"));
                    clProvincia.Text = Strings.Trim(fichero.get_Fields("provincia"));
                    clPais.Text = Strings.Trim(fichero.get_Fields("pais"));
                }
            }
            fichero.CloseDB();


        }

        /// <summary>
        /// Lists Spanish municipalities for the picker: within the province in clCodPro when one is
        /// set, otherwise across all provinces sorted by province then municipality. Each row's key
        /// joins the province and municipality codes with a dot, and the chosen key is split back
        /// to fill the code boxes and then the names.
        /// </summary>
        private void VisuPoblacion()
        {
            int itoPoblacion1 = 0;

            WelraNex.NSFile fichero = new WelraNex.NSFile();

            string sCaminoDB;
            string sDirectorio = JalviRen.GB.Direc;

            sCaminoDB = JalviRen.GB.Direc + @"\mundo00.nsd";
            fichero.OpenFile(ref sCaminoDB, ref sDirectorio);
            if (clCodPro.Text.Trim().Length > 0)
            {
                fichero.Filter("codigo pais iso2 = 'ES' and codigo provincia = " + clCodPro.Text);
                fichero.MoveFirst();
                fichero.Sort("municipio");
                fichero.MoveFirst();
            }
            // Both operands test the same box, so this branch runs exactly when the province code
            // is blank, which is the opposite case of the branch above.
            if (string.IsNullOrEmpty(Strings.Trim(clCodPro.Text)) | string.IsNullOrEmpty(Strings.Trim(clCodPro.Text)))
            {
                fichero.Filter("codigo pais iso2 = 'ES'");
                fichero.MoveFirst();
                fichero.Sort("provincia+municipio");
                fichero.MoveFirst();
            }
            // Sized from the filtered record count plus one because rows start at index 1; no
            // deduplication is done here, so each record gets its own row.
            string[,] aPoblacion = new string[(fichero.RecordCount) + 1, 3];
            string location = "";
            while (!fichero.Eof)
            {
                itoPoblacion1++;
                aPoblacion[itoPoblacion1, 0] = Strings.Trim(fichero.get_Fields("codigo provincia")) + "." + Strings.Trim(fichero.get_Fields("codigo municipio"));
                aPoblacion[itoPoblacion1, 1] = Strings.Trim(fichero.get_Fields("provincia"));
                aPoblacion[itoPoblacion1, 2] = Strings.Trim(fichero.get_Fields("municipio"));
                fichero.MoveNext();
            }
            NSGUTIL.Util util = new NSGUTIL.Util();

            string location2;
            System.Array matriz = aPoblacion;
            location2 = util.WindowsMatrix(ref matriz, ref location);
            if (location2.Length > 0)
            {
                // A key such as "28.079" splits into province "28" and municipality "079";
                // clCodPai is set to ES because only Spanish rows were listed.
                string[] row = location2.Split(new Char[] { '.' });
                clCodPro.Text = row[0];
                clCodPob.Text = row[1];
                clCodPai.Text = "ES";
                fichero.Filter("codigo pais iso2='ES' and codigo provincia = "+row[0]+" and codigo municipio = "+row[1]);
                if (fichero.RecordCount >0)
                {
                    clPais.Text = Strings.Trim(fichero.get_Fields("pais"));
                    clPoblacion.Text = Strings.Trim(fichero.get_Fields("municipio"));
                    clProvincia.Text = Strings.Trim(fichero.get_Fields("provincia"));
                }
            }
            fichero.CloseDB();


        }

        /// <summary>
        /// Writes the current clCodigo to a file under Direc\tmp named by the command line,
        /// replacing any earlier contents; any exception is swallowed, so the caller closes the
        /// window whether or not the write worked.
        /// </summary>
        private void GrabarCodigoSeleccionado()
        {
            try
            {
                using (System.IO.StreamWriter s = new StreamWriter(JalviRen.GB.Direc+@"\tmp\"+ JalviRen.GBPR.FicheroCodigoAutorizado))
                {
                    s.Write(clCodigo.Text);
                }
            }
            catch { }
        }

        /// <summary>
        /// Leaving the code box reloads the record for the typed code; losing focus in any other
        /// box does nothing.
        /// </summary>
        private void Cl_LostFocus(object sender, RoutedEventArgs e)
        {
            var me = sender as TextBox;
            switch (me.Name.ToLower())
            {
                case "clcodigo":
                        GetAutorizados();                    
                break;

            }
        }

        /// <summary>
        /// Gives each box a kind and a maximum length, lets Mueve_Cursor handle navigation keys,
        /// and passes any remaining key to PantX, swallowing the key when it returns true. Boxes
        /// not listed keep kind 0 and length 0.
        /// </summary>
        private void Cl_KeyDown(object sender, KeyEventArgs e)
        {
            var me = sender as TextBox;
            int tipo = 0;
            int longitudMaxima = 0;
            Int32 result;

            switch (me.Name)
            {
                case "clCodigo":
                    tipo = 0;
                    longitudMaxima = 10;
                break;
                case "clNombre":
                    tipo = 0;
                    longitudMaxima = 50;
                break;
                case "clNif":
                    tipo = 0;
                    longitudMaxima = 25;
                break;
                case "clROPO":
                    tipo = 0;
                    longitudMaxima = 25;
                    break;
                case "clROPOvto":
                    tipo = 5;
                    longitudMaxima = 8;
                break;
                case "clDireccion":
                    tipo = 0;
                    longitudMaxima = 80;
                break;
                case "clPoblacion":
                    tipo = 0;
                    longitudMaxima = 80;
                break;
                case "clProvincia":
                    tipo = 0;
                    longitudMaxima = 80;
                break;
                case "clPais":
                    tipo = 0;
                    longitudMaxima = 80;
                break;
                case "clCPostal":
                    tipo = 0;
                    longitudMaxima = 20;
                break;
                case "clTelefonos":
                    tipo = 0;
                    longitudMaxima = 80;
                break;
                case "clEmail":
                    tipo = 0;
                    longitudMaxima = 90;
                break;
                case "clObs":
                    tipo = 0;
                    longitudMaxima = 90;
                break;
                case "clCodPob":
                    tipo = 0;
                    longitudMaxima = 5;
                break;
                case "clCodPro":
                    tipo = 0;
                    longitudMaxima = 5;
                break;
                case "clCodPai":
                    tipo = 0;
                    longitudMaxima = 5;
                break;
            }
            // clCodigo and clObs are passed as the first and last boxes for navigation, so Return
            // in clObs yields 100.
            result = Mueve_Cursor(sender, e, "clCodigo", "clObs");
            // A result of 100 matches no case and is not 0, so Return on the last box ends the
            // handler without validation.
            switch (result)
            {
                case -1:
                    return;//return because the cursor action stop here
                case 1:
                    return;//return because cursor jump to another textbox
                case 3:
                    var requestNavigate = e.OriginalSource as FrameworkElement;
                    requestNavigate.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                    return;
            }

            if (result == 0)
            {
                // KeyConverter gives names such as "NumPad5" for keypad digits; removing "NumPad"
                // turns that into "5" before it is passed to PantX.
                String a = new KeyConverter().ConvertToString(e.Key).Replace("NumPad", "");
                JalviRen.Lkutil kUtil = new JalviRen.Lkutil();
                bool validar = kUtil.PantX(me, tipo, longitudMaxima, a);
                if (validar)
                {
                    e.Handled = true;
                }
            }
        }

        private void Cl_TextChanged(object sender, TextChangedEventArgs e)
        {
        }



        /// <summary>
        /// Dispatches every button on its lowercase name.
        /// </summary>
        private void Bot_Click(object sender, RoutedEventArgs e)
        {
            var me = sender as Button;

            switch (me.Name.ToLower())
            {
                // Authorizing needs an output file name; when it is empty (no argument or
                // "nothing") the click does nothing.
                case "botautorizar":
                    if(!string.IsNullOrEmpty(JalviRen.GBPR.FicheroCodigoAutorizado))
                    {
                        GrabarCodigoSeleccionado();
                        Close();
                    }
                    break;
                case "botbuscarcodigo":
                    // The search dialog is modal; its pick comes back through
                    // JalviRen.GBPR.ResultVisualiza, and a non-empty value becomes the code and is
                    // loaded.
                    Autorize.Windows.Visualiza load2 = new Autorize.Windows.Visualiza();
                    load2.ShowDialog();
                    if (!string.IsNullOrEmpty(JalviRen.GBPR.ResultVisualiza))
                    {
                        clCodigo.Text = JalviRen.GBPR.ResultVisualiza;
                        GetAutorizados();
                    }
                    break;

                case "botcancelar":
                    LimpiarFichas();
                    break;

                // Saving requires at least one non-blank box; the form is cleared after the record
                // is written.
                case "botgrabar":
                    int igrabar = TestOpcionFinal();
                    if (igrabar.Equals(1))
                    {
                        InsertAutorizados();
                        LimpiarFichas();
                    }
                    break;

                // Deleting also needs a non-blank form; for a stored record it dims this window,
                // sets the two message texts, opens the Msg dialog and deletes only when MsgAnswer
                // is 1. A pair not on file just clears the form.
                case "botborrar":
                    int iborrar = TestOpcionFinal();
                    if (iborrar.Equals(1))
                    {
                        Boolean bSiTengo = IfTengoAutorizados();
                        if (bSiTengo)
                        {
                            this.Opacity = 0.2;
                            JalviRen.GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR LA FICHA?";
                            JalviRen.GB.MsgError2 = "Se borrarán todos los datos de la ficha seleccionada";
                            WebUsuario.Msg load = new WebUsuario.Msg();
                            load.ShowDialog();
                            // Opacity is restored as soon as ShowDialog returns, whatever the
                            // answer.
                            this.Opacity = 1;
                            if (JalviRen.GB.MsgAnswer == 1)
                            {
                                DeleteAutorizados();
                                LimpiarFichas();
                            }
                        }
                        else
                        {
                            LimpiarFichas();
                        }
                    }
                    break;
                case "botcodpai":
                    VisuPais();
                    break;
                case "botcodpro":
                    VisuProvincia();
                    break;
                case "botcodpob":
                    VisuPoblacion();
                    break;
            }
        }

        /// <summary>
        /// Escape closes the window only when every box is blank, so a filled form must be cleared
        /// with Cancel first.
        /// </summary>
        private void Window_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.Key.Equals(Key.Escape))
            {
                int iTestOpcionFinal = TestOpcionFinal();
                if (iTestOpcionFinal == -1)
                {
                    Close();
                }
            }
        }

    }
}
