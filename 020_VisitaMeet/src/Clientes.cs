/*
 * A WPF window for keeping client records in the accounts file named by FicheroClientes. A record
 * is loaded into the text boxes by its code, either when clCodigo loses focus or through the
 * client picker. Buttons save it back, delete it or clear the form. Country, province and
 * municipality pickers read mundo00.nsd and fill both the code boxes and the name boxes. Each data
 * method opens its own NSFile, filters it, reads or writes it, and closes it, so the only state
 * shared between calls is what the text boxes hold: for example, VisuPoblacion narrows its list by
 * the clCodPro value that VisuProvincia or LeerCliente left there.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.IO;
using WelraNex;
using NSGUTIL;
using JalviRen;
using Microsoft.VisualBasic;
using WebUsuario;

namespace VisitaMeet
{
    /// <summary>
    /// Lógica de interacción para Clientes.xaml
    /// </summary>
    public partial class Clientes : Window
    {

        public Clientes()
        {
            InitializeComponent();
        }
        /// <summary>
        /// Empties the text boxes that are direct children of panelCL1 and panelCL2. Text boxes
        /// nested inside another container in those panels are not reached.
        /// </summary>
        private void LimpiarFichas()
        {
            foreach (UIElement child in panelCL1.Children)
            {
                // The check uses the runtime type name, so it only matches a control whose class
                // is named exactly TextBox. A subclass with another name is skipped.
                if (child.GetType().Name.ToLower() == "textbox")
                {
                    TextBox txtbox = (TextBox)child;
                    txtbox.Text = "";
                }
            }
            foreach (UIElement child in panelCL2.Children)
            {
                if (child.GetType().Name.ToLower() == "textbox")
                {
                    TextBox txtbox = (TextBox)child;
                    txtbox.Text = "";
                }
            }

        }
        /// <summary>
        /// Builds a list of distinct countries from mundo00.nsd, sorted by name, and shows it in
        /// the WindowsMatrix picker. The chosen ISO2 code goes into clCodPai and the matching
        /// country name into clPais.
        /// </summary>
        private void VisuPais()
        {
            string[,] resp = new string[350, 2];

            int countesp = 0;
            NSFile miFic = new NSFile();
            miFic.OpenFile(JalviRen.GB.Direc + "\\mundo00.nsd", JalviRen.GB.Direc);
            miFic.Filter("");
            miFic.MoveFirst();
            miFic.Sort("pais");
            miFic.MoveFirst();
            // st collects every code already added, each followed by a dot, so that a country
            // appearing on many rows is listed only once.
            string st = "";
            while (!miFic.Eof)
            {
                // InStr is 1-based and returns 0 when the text is not found. For example, with st
                // = "ES.FR." and a row whose code is "FR", InStr gives 4, so the row is skipped. A
                // new code "IT" gives 0, so it is added and st becomes "ES.FR.IT.".
                if (Strings.InStr(st, Strings.Trim(miFic.Fields["codigo pais iso2"]) + ".") <= 0)
                {
                    // countesp is incremented before the write, so rows fill from index 1 and row
                    // 0 of resp stays null.
                    countesp = countesp + 1;
                    resp[countesp, 0] = miFic.Fields["codigo pais iso2"].Trim();
                    resp[countesp, 1] = miFic.Fields["pais"].Trim();
                    st = st + Strings.Trim(resp[countesp, 0]) + ".";
                }
                miFic.MoveNext();

            }

            NSGUTIL.Util util;
            util = new NSGUTIL.Util();
            string salida = "";



            String resul;


            System.Array matriz = resp;
            // The returned string is used as the chosen row's first-column value. An empty string
            // means nothing was chosen.
            resul = util.WindowsMatrix(ref matriz, ref salida);
            if (resul.Length > 0)
            {
                clCodPai.Text = resul;
            }

            // The file is filtered again on the chosen code to look up its name. If no row
            // matches, clPais keeps its previous text.
            miFic.Filter("codigo pais iso2 = '" + resul + "'");
            if (miFic.RecordCount > 0)
            {
                clPais.Text = Strings.Trim(miFic.Fields["pais"]);
            }
            miFic.CloseDB();
        }
        /// <summary>
        /// Same picker pattern as VisuPais, but limited to rows with ISO2 code 'ES'. It keeps one
        /// entry per province code, sorted by province name.
        /// </summary>
        private void VisuProvincia()
        {
            int countesp = 0;
            string[,] resp = new string[100, 2];
            NSFile miFic = new NSFile();

            miFic.OpenFile(JalviRen.GB.Direc + "\\mundo00.nsd", JalviRen.GB.Direc);
            miFic.Filter("codigo pais iso2 = 'ES'");
            miFic.MoveFirst();
            miFic.Sort("provincia");
            miFic.MoveFirst();

            string st = "";
            while (!miFic.Eof)
            {
                if (Strings.InStr(st, Strings.Trim(miFic.Fields["codigo provincia"]) + ".") <= 0)
                {
                    countesp = countesp + 1;
                    resp[countesp, 0] = miFic.Fields["codigo provincia"].Trim();
                    resp[countesp, 1] = miFic.Fields["provincia"].Trim();
                    st = st + Strings.Trim(resp[countesp, 0]) + ".";
                }
                miFic.MoveNext();

            }

            NSGUTIL.Util util;
            util = new NSGUTIL.Util();
            string salida = "";
            String resul;

            System.Array matriz = resp;
            resul = util.WindowsMatrix(ref matriz, ref salida);
            if (resul.Length > 0)
            {
                // Unlike the ISO2 filters, the province code is put into the filter without
                // quotes.
                miFic.Filter("codigo provincia = " + resul);
                if (miFic.RecordCount > 0)
                {
                    // Choosing a province also sets the country code and name from the same row,
                    // so all four boxes describe one record.
                    clCodPai.Text = Strings.Trim(miFic.Fields["codigo pais iso2"]);
                    clCodPro.Text = Strings.Trim(miFic.Fields["codigo provincia"]);
                    clProvincia.Text = Strings.Trim(miFic.Fields["provincia"]);
                    clPais.Text = Strings.Trim(miFic.Fields["pais"]);
                }
            }
            miFic.CloseDB();
        }
        /// <summary>
        /// Lists municipalities in Spain for the picker. If clCodPro already holds a province code,
        /// only that province is listed, sorted by municipality. Otherwise every Spanish row is
        /// listed, sorted by province and then municipality. Rows are not de-duplicated here.
        /// </summary>
        private void VisuPoblacion()
        {
            int countesp = 0;


            NSFile miFic = new NSFile();
            miFic.OpenFile(JalviRen.GB.Direc + "\\mundo00.nsd", JalviRen.GB.Direc);
            // This branch runs when a province code has been typed or picked.
            if (clCodPro.Text.Trim().Length > 0)
            {
                miFic.Filter("codigo pais iso2 = 'ES' and codigo provincia = " + clCodPro.Text);
                miFic.MoveFirst();
                miFic.Sort("municipio");

                miFic.MoveFirst();

            }
            // This branch runs when clCodPro is empty or only spaces, so exactly one of the two
            // filters applies.
            if (string.IsNullOrEmpty(Strings.Trim(clCodPro.Text)) | string.IsNullOrEmpty(Strings.Trim(clCodPro.Text)))
            {
                miFic.Filter("codigo pais iso2 = 'ES'");
                miFic.MoveFirst();
                miFic.Sort("provincia+municipio");

                miFic.MoveFirst();

            }
            // The array is sized from the filtered RecordCount, plus one because filling starts at
            // row 1. It has three columns: key, province and municipality.
            string[,] resp = new string[miFic.RecordCount + 1, 3];
            while (!miFic.Eof)
            {
                countesp = countesp + 1;
                // The key joins two codes with a dot. For example, province "28" and municipality
                // "79" become "28.79", which the split below takes apart again.
                resp[countesp, 0] = Strings.Trim(miFic.Fields["codigo provincia"]) + "." + Strings.Trim(miFic.Fields["codigo municipio"]);
                resp[countesp, 1] = Strings.Trim(miFic.Fields["provincia"]);
                resp[countesp, 2] = Strings.Trim(miFic.Fields["municipio"]);

                miFic.MoveNext();
            }


            NSGUTIL.Util util;
            util = new NSGUTIL.Util();
            string salida = "";

            String resul;


            System.Array matriz = resp;
            resul = util.WindowsMatrix(ref matriz, ref salida);
            if (resul.Length > 0)
            {
                // The returned key is split on the dot. av[0] is the province code and av[1] is
                // the municipality code, and both are written back to the code boxes.
                string[] av = resul.Split('.');
                clCodPro.Text = av[0];

                clCodPob.Text = av[1];
                clCodPai.Text = "ES";
                // The names are looked up by both codes within Spain. If nothing matches, the name
                // boxes keep their previous text.
                miFic.Filter("codigo pais iso2='ES' and codigo provincia = " + av[0] + " and codigo municipio = " + av[1]);
                if (miFic.RecordCount > 0)
                {
                    clPais.Text = Strings.Trim(miFic.Fields["pais"]);
                    clPoblacion.Text = Strings.Trim(miFic.Fields["municipio"]);
                    clProvincia.Text = Strings.Trim(miFic.Fields["provincia"]);
                }


            }
            miFic.CloseDB();
        }
        /// <summary>
        /// The client record lives in the company accounts file ges10, keyed by "codigo".
        /// </summary>
        private string FicheroClientes()
        {
            return JalviRen.GB.Direc + "\\ges10" + JalviRen.GB.Comun + JalviRen.GB.DBformat;
        }

        /// <summary>
        /// Fills the form from the record whose codigo equals the trimmed clCodigo text. When no
        /// record matches, every box keeps whatever it held before.
        /// </summary>
        private void LeerCliente()
        {
            NSFile miFic = new NSFile();
            miFic.OpenFile(FicheroClientes(), JalviRen.GB.Direc);
            miFic.Filter("codigo = " + clCodigo.Text.Trim());
            if (miFic.RecordCount > 0)
            {
                clNombre.Text = Strings.Trim(miFic.Fields["nombre"]);
                clNif.Text = Strings.Trim(miFic.Fields["nif"]);
                clAgente.Text = Strings.Trim(miFic.Fields["agente"]);
                clZona.Text = Strings.Trim(miFic.Fields["zona"]);
                clDireccion.Text = Strings.Trim(miFic.Fields["direccion"]);
                clPoblacion.Text = Strings.Trim(miFic.Fields["poblacion"]);
                clProvincia.Text = Strings.Trim(miFic.Fields["provincia"]);
                clPais.Text = Strings.Trim(miFic.Fields["pais"]);
                clCPostal.Text = Strings.Trim(miFic.Fields["c.postal"]);
                clTelefonos.Text = Strings.Trim(miFic.Fields["telefonos"]);
                clEmail.Text = Strings.Trim(miFic.Fields["email"]);
                clObs.Text = Strings.Trim(miFic.Fields["observaciones"]);
                // The three code boxes are read from this file's own "codigo pais", "codigo
                // provincia" and "codigo poblacion" fields, not from mundo00.nsd.
                clCodPai.Text = Strings.Trim(miFic.Fields["codigo pais"]);
                clCodPro.Text = Strings.Trim(miFic.Fields["codigo provincia"]);
                clCodPob.Text = Strings.Trim(miFic.Fields["codigo poblacion"]);
            }
            miFic.CloseDB();
        }

        /// <summary>
        /// Saves the form under the trimmed code. An existing record with that code is edited;
        /// otherwise a new record is added. Every field is written in both cases.
        /// </summary>
        private void GrabarCliente()
        {
            NSFile miFic = new NSFile();
            miFic.OpenFile(FicheroClientes(), JalviRen.GB.Direc);
            miFic.Filter("codigo = " + clCodigo.Text.Trim());
            if (miFic.RecordCount > 0)
            {
                miFic.Edit();
            }
            else
            {
                miFic.AddNew();
            }
            // Only the code is trimmed. All other values are stored exactly as typed, including
            // any leading or trailing spaces.
            miFic.Fields["codigo"] = clCodigo.Text.Trim();
            miFic.Fields["nombre"] = clNombre.Text;
            miFic.Fields["nif"] = clNif.Text;
            miFic.Fields["agente"] = clAgente.Text;
            miFic.Fields["zona"] = clZona.Text;
            miFic.Fields["direccion"] = clDireccion.Text;
            miFic.Fields["poblacion"] = clPoblacion.Text;
            miFic.Fields["provincia"] = clProvincia.Text;
            miFic.Fields["pais"] = clPais.Text;
            miFic.Fields["c.postal"] = clCPostal.Text;
            miFic.Fields["telefonos"] = clTelefonos.Text;
            miFic.Fields["email"] = clEmail.Text;
            miFic.Fields["observaciones"] = clObs.Text;
            miFic.Fields["codigo pais"] = clCodPai.Text;
            miFic.Fields["codigo provincia"] = clCodPro.Text;
            miFic.Fields["codigo poblacion"] = clCodPob.Text;
            // Update commits the edited or added record before the file is closed.
            miFic.Update();
            miFic.CloseDB();
        }

        /// <summary>
        /// Delete(-1) is called only when the filter found a record with the current code. With no
        /// match, the file is just closed.
        /// </summary>
        private void BorrarCliente()
        {
            NSFile miFic = new NSFile();
            miFic.OpenFile(FicheroClientes(), JalviRen.GB.Direc);
            miFic.Filter("codigo = " + clCodigo.Text.Trim());
            if (miFic.RecordCount > 0)
            {
                miFic.Delete(-1);
            }
            miFic.CloseDB();
        }

        /// <summary>
        /// Picker over the client accounts (codes 43...), sorted by name; loads the chosen one.
        /// </summary>
        private void VisuClientes()
        {
            NSFile miFic = new NSFile();
            miFic.OpenFile(FicheroClientes(), JalviRen.GB.Direc);
            miFic.Filter("codigo like 43*");
            miFic.Sort("nombre");
            miFic.MoveFirst();
            string[,] resp = new string[miFic.RecordCount + 1, 2];
            int countesp = 0;
            while (!miFic.Eof)
            {
                countesp = countesp + 1;
                resp[countesp, 0] = Strings.Trim(miFic.Fields["codigo"]);
                resp[countesp, 1] = Strings.Trim(miFic.Fields["nombre"]);
                miFic.MoveNext();
            }
            // The file is closed before the picker opens. LeerCliente then reopens it for the
            // chosen code.
            miFic.CloseDB();

            NSGUTIL.Util util = new NSGUTIL.Util();
            string salida = "";
            System.Array matriz = resp;
            string resul = util.WindowsMatrix(ref matriz, ref salida);
            if (resul.Length > 0)
            {
                // The chosen code is placed in clCodigo first, because LeerCliente reads its
                // filter value from that box.
                clCodigo.Text = resul;
                LeerCliente();
            }
        }

        /// <summary>
        /// Picker over a concepts file (agentes.con, zona.con); returns the chosen code, or the
        /// current one when nothing is chosen.
        /// </summary>
        private string VisuConceptos(string fichero, string actual)
        {
            NSGUTIL.Util util = new NSGUTIL.Util();
            string descripcion = "";
            string resul = util.OpenConceptos(JalviRen.GB.Direc + "\\" + fichero, actual, 2, false, ref descripcion, true, "", true, false);
            if (string.IsNullOrEmpty(resul))
            {
                return actual;
            }
            return resul;
        }

        /// <summary>
        /// Writes the current client code to a file under the tmp folder, with the file name taken
        /// from GBPR.FicheroCodigoAutorizado. Any existing content is replaced. Any exception is
        /// discarded, so if the write fails the window gets no error.
        /// </summary>
        private void GrabarCodigoSeleccionado()
        {
            try
            {

                using (System.IO.StreamWriter writecpseleccionado = new System.IO.StreamWriter(JalviRen.GB.Direc + "\\tmp\\" + JalviRen.GBPR.FicheroCodigoAutorizado))
                {
                    writecpseleccionado.Write(clCodigo.Text);
                }
            }
            catch
            {
            }
        }


        /// <summary>
        /// Handles navigation keys shared by the form's text boxes and returns a code. It returns 1
        /// when the key was used for navigation or blocked at an edge, 100 for Return on the last
        /// control, -1 for Backspace, and 0 for every other key. The caller only passes keys that
        /// return 0 on to its own key handling.
        /// </summary>
        public static int Mueve_Cursor(object sender, KeyEventArgs e, String firstcontrol, String lastcontrol)
        {

            TextBox CurrentControl;

            CurrentControl = sender as TextBox;
            if (e.Key == System.Windows.Input.Key.Return || e.Key == System.Windows.Input.Key.Down || e.Key == System.Windows.Input.Key.Tab)
            {
                // Down on the last control is consumed without moving, so focus does not leave the
                // form's field sequence. Tab on the last control falls through to the else branch
                // and moves on.
                if (CurrentControl.Name == lastcontrol && e.Key == System.Windows.Input.Key.Down)
                {
                    e.Handled = true;
                    return 1;
                }
                else if (CurrentControl.Name == lastcontrol && e.Key == System.Windows.Input.Key.Return)
                {
                    e.Handled = true;
                    return 100;

                }
                else
                {
                    FrameworkElement element = e.OriginalSource as FrameworkElement;
                    e.Handled = true;
                    element.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                    return 1;
                }
            }
            // Backspace is not marked handled, so the text box still deletes a character normally.
            if (e.Key == System.Windows.Input.Key.Back)
            {
                return -1;

            }
            // Up moves focus to the previous control, except on the first control, where the key
            // is consumed and focus stays put.
            if (e.Key == System.Windows.Input.Key.Up)
            {
                if (CurrentControl.Name == firstcontrol)
                {
                    e.Handled = true;
                    return 1;

                }
                else
                {
                    FrameworkElement element = e.OriginalSource as FrameworkElement;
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

        /// <summary>
        /// Leaving clCodigo reloads the record for the typed code. The name is lower-cased, so
        /// "clCodigo" matches "clcodigo".
        /// </summary>
        private void Cl_LostFocus(object sender, RoutedEventArgs e)
        {
            TextBox CurrentControl;

            CurrentControl = sender as TextBox;
            switch (CurrentControl.Name.ToLower())
            {
                case "clcodigo":
                    LeerCliente();
                    break;

                default:
                    {
                        break;
                    }
            }
        }
        /// <summary>
        /// Sets a type and length for the focused box, lets Mueve_Cursor handle navigation keys,
        /// and passes all other keys to PantX.
        /// </summary>
        private void Cl_KeyDown(object sender, KeyEventArgs e)
        {
            TextBox CurrentControl;

            CurrentControl = sender as TextBox;


            // tipo and longitud are passed to PantX for each field. Fields not listed, such as
            // clAgente and clZona, keep 0 and 0.
            int tipo = 0;
            int longitud = 0;
            // Unlike the other handlers, this switch compares exact-case control names.
            switch (CurrentControl.Name)
            {
                case "clCodigo":
                    tipo = 0;
                    longitud = 10;
                    break;
                case "clNombre":
                    tipo = 0;
                    longitud = 50;
                    break;
                case "clNif":
                    tipo = 0;
                    longitud = 25;
                    break;
                case "clROPO":
                    tipo = 0;
                    longitud = 25;
                    break;
                case "clROPOvto":
                    tipo = 5;
                    longitud = 8;
                    break;
                case "clDireccion":
                    tipo = 0;
                    longitud = 80;
                    break;
                case "clPoblacion":
                    tipo = 0;
                    longitud = 80;
                    break;
                case "clProvincia":
                    tipo = 0;
                    longitud = 80;
                    break;
                case "clPais":
                    tipo = 0;
                    longitud = 80;
                    break;
                case "clCPostal":
                    tipo = 0;
                    longitud = 20;
                    break;
                case "clTelefonos":
                    tipo = 0;
                    longitud = 80;
                    break;
                case "clEmail":
                    tipo = 0;
                    longitud = 90;
                    break;
                case "clObs":
                    tipo = 0;
                    longitud = 90;
                    break;
                case "clCodPob":
                    tipo = 0;
                    longitud = 5;
                    break;
                case "clCodPro":
                    tipo = 0;
                    longitud = 5;
                    break;
                case "clCodPai":
                    tipo = 0;
                    longitud = 5;
                    break;
            }

            int resultado;
            // clCodigo and clObs are the first and last controls for Up and Down or Return at the
            // edges.
            resultado = Mueve_Cursor(sender, e, "clCodigo", "clObs");

            // Return codes -1, 100 and 1 end the handler here. Only 0 reaches the PantX call
            // below.
            switch (resultado)
            {
                case -1:
                    {
                        return;
                    }
                case 100:
                    {
                        return;
                    }
                case 1:
                    {
                        return;
                    }
                case 3:
                    {
                        FrameworkElement element3 = e.OriginalSource as FrameworkElement;
                        element3.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                        return;
                    }

            }

            if (resultado == 0)
            {
                string ModificKey;
                KeyConverter k = new KeyConverter();
                // KeyConverter gives names such as "NumPad7". Removing "NumPad" turns this into
                // "7", so keypad digits are sent the same way as their names without the prefix.
                ModificKey = k.ConvertToString(e.Key).Replace("NumPad", "");
                Lkutil utili = new Lkutil();
                bool EsValido;

                // When PantX returns true, the key is marked handled, which stops the TextBox's
                // own processing of it.
                EsValido = utili.PantX(CurrentControl, tipo, longitud, ModificKey);
                if (EsValido == true)
                    e.Handled = true;

            }

        }

        private void Cl_TextChanged(object sender, TextChangedEventArgs e)
        {


        }
        /// <summary>
        /// Dispatches on the clicked button's lower-cased name.
        /// </summary>
        private void Bot_Click(object sender, RoutedEventArgs e)
        {
            Button CurrentButton;

            CurrentButton = sender as Button;
            switch (CurrentButton.Name.ToLower())
            {
                case "botgrabar":
                    {
                        // A save needs a non-blank code. Otherwise nothing is written and the form
                        // is left as it is.
                        if (clCodigo.Text.Trim().Length > 0)
                        {
                            GrabarCliente();
                            LimpiarFichas();
                        }
                        break;
                    }
                case "botborrar":
                    {
                        int tt = 1;
                        if (tt.Equals(1))
                        {
                            bool Borrado = true;

                            if (Borrado == true)
                            {
                                // The window is dimmed while the modal confirmation is open. The
                                // message text goes through GB before Msg is shown, and opacity is
                                // restored once ShowDialog returns.
                                this.Opacity = 0.2;
                                GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR LA FICHA?";
                                GB.MsgError2 = "Se borrarán todos los datos de la ficha seleccionada";
                                Msg mmsg = new Msg();
                                mmsg.ShowDialog();
                                this.Opacity = 1;
                                // An answer of 1 confirms: the record is deleted and the fields
                                // cleared.
                                if (GB.MsgAnswer == 1)
                                {
                                    BorrarCliente();
                                    LimpiarFichas();
                                }
                            }
                            else
                            {
                                LimpiarFichas();
                            }

                        }
                        break;
                    }
                case "botautorizar":
                    {

                        break;
                    }
                case "botcancelar":
                    {
                        // Cancel only clears the text boxes. Nothing is written to the file.
                        LimpiarFichas();
                        break;
                    }
                case "botbuscarcodigo":
                    {
                        VisuClientes();
                        break;
                    }
                case "botagente":
                    {
                        // Because VisuConceptos returns the current value when nothing is chosen,
                        // closing the picker without a choice leaves clAgente unchanged.
                        clAgente.Text = VisuConceptos("agentes.con", clAgente.Text);
                        break;
                    }
                case "botzona":
                    {
                        clZona.Text = VisuConceptos("zona.con", clZona.Text);
                        break;
                    }
                case "botcodpai":
                    {

                        // The three place pickers run independently. Choosing a province first
                        // narrows the municipality list, because VisuPoblacion filters on
                        // clCodPro.
                        VisuPais();
                        break;
                    }
                case "botcodpro":
                    {

                        VisuProvincia();
                        break;
                    }
                case "botcodpob":
                    {

                        VisuPoblacion();
                        break;
                    }
            }
        }



        private void Window_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.Key.Equals(Key.Escape))
            {
                int est = 1;
                if (est == -1)
                {
                    Close();
                }
            }
        }
    }

}
