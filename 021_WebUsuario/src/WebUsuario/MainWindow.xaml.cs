/*
 * A WPF window for keeping user records: it reads, saves and deletes one row per user name in a
 * data file whose path is built from values loaded into GB when the window is created. Losing
 * focus on clUsuario, or getting a non-empty result from the Visualiza dialog, fills the form
 * through LeerDatos. Save and delete first require some text in the panels' text boxes, then open
 * the file, filter by user name, and edit, add or remove the matching row before clearing the
 * form. Keys in the fields go through Mueve_Cursor, and any key it does not handle goes to
 * Lkutil.PantX.
 */
using Microsoft.VisualBasic;
using WelraNex;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using JalviRen;

namespace WebUsuario
{
    public partial class MainWindow : Window
    {
        public MainWindow()
        {
            InitializeComponent();
            // This must run before any handler, because every file access builds its path from
            // GB.Direc, GB.Comun and GB.DBformat.
            ConfiguracionGeneral();
        }

        private void ConfiguracionGeneral()
        {
            short cod_empresa = 0;
            var Direc = "";
            var DirecOfic = "";
            
            var ItemEmpre = "";
            var NomEmpre = "";

            var objevalua = new NSGUTIL.Util();

            // The five locals are filled by reference; Direc becomes the folder and ItemEmpre the
            // suffix of every later path, so Direc "D" and ItemEmpre "01" give D\webus01 followed
            // by GB.DBformat.
            objevalua.LocalizaEMpresa(ref cod_empresa, ref Direc, ref DirecOfic, ref ItemEmpre, ref NomEmpre);
            GB.Direc = Direc;
            GB.Comun = ItemEmpre;
            GB.Namem = NomEmpre;
            GB.Direc = Direc;
        }

        // procedimiento para insertar datos
        private void InsertDatos()
        {
            // Without a user name there is no key to look up, so nothing is opened or written.
            if ( string.IsNullOrEmpty(clUsuario.Text) )
            {
                return;
            }

            // clase para acceso a database

            var objg = new NSFile();

            objg.OpenFile(GB.Direc + @"\webus" + GB.Comun + GB.DBformat, GB.Direc);

            objg.Filter("usuario = " + clUsuario.Text);

            // An existing row is edited only when the filter returns rows and the first row's
            // usuario equals the typed name after trimming, ignoring case, so "Ana " and "ana"
            // reach the same record; any other case adds a new row.
            if ( objg.RecordCount > 0 && string.Equals(Strings.Trim(objg.Fields["usuario"]), Strings.Trim(clUsuario.Text), StringComparison.OrdinalIgnoreCase) )
            {
                objg.Edit();
            }
            else
            {
                objg.AddNew();
            }

            // The key is written as typed, untrimmed, while lookups compare trimmed values.
            objg.Fields["usuario"] = clUsuario.Text;
            objg.Fields["nombre"] = clNombre.Text;
            // The stored password is the PasstoPass form; LeerDatos turns it back with PassToText,
            // so the two calls must stay paired.
            objg.Fields["pass"] = GBbas.PasstoPass(clPass.Password.ToString());

            objg.Fields["usuarioasistencia"] = clUsuarioAsistencia.Text;
            objg.Fields["usuarioerp"] = clUsuarioERP.Text;

            // IsChecked is a nullable bool, so both unchecked and indeterminate are stored as "0".
            if ( chActivAsistencia.IsChecked == true )
            {
                objg.Fields["activasistencia"] = "1";
            }
            else
            {
                objg.Fields["activasistencia"] = "0";
            }
            if (chActivERP.IsChecked == true)
            {
                objg.Fields["activerp"] = "1";
            }
            else
            {
                objg.Fields["activerp"] = "0";
            }
            
            
            // update + cierre
            objg.Update();
            // Each method opens and closes its own handle; Update commits the edited or new row
            // before the file is closed.
            objg.CloseDB();
        }

        // procedimiento para eliminar datos
        private void DeleteDatos()
        {
            // clase para acceso a database

            var objg = new NSFile();

            objg.OpenFile(GB.Direc + @"\webus" + GB.Comun + GB.DBformat, GB.Direc);

            objg.Filter("usuario = " + clUsuario.Text);
            Int32 num = Convert.ToInt32(objg.RecordCount);

            // The same trimmed, case-insensitive name check as InsertDatos guards the delete, so a
            // filtered row holding another name is left alone.
            if ( num > 0L && string.Equals(Strings.Trim(objg.Fields["usuario"]), Strings.Trim(clUsuario.Text), StringComparison.OrdinalIgnoreCase) )
            {
                objg.Delete(-1);
            }

            // cierre
            objg.CloseDB();
        }


        // procedimiento para leer un registro
        private void LeerDatos()
        {
            // Unlike save and delete, loading takes the first filtered row without comparing its
            // name to the typed one.
            var objg = new NSFile();

            objg.OpenFile(GB.Direc + @"\webus" + GB.Comun + GB.DBformat, GB.Direc);

            objg.Filter("usuario = " + clUsuario.Text);
            Int32 num = Convert.ToInt32(objg.RecordCount);


            // With no match the form keeps whatever it already shows.
            if ( num > 0L )
            {
                // The field is rewritten with the stored, trimmed value, which may differ in case
                // from what was typed.
                clUsuario.Text = Strings.Trim(objg.Fields["usuario"]);
                clNombre.Text = Strings.Trim(objg.Fields["nombre"]);
                clPass.Password = GBbas.PassToText(Strings.Trim(objg.Fields["pass"]));
                
                clUsuarioAsistencia.Text = Strings.Trim(objg.Fields["usuarioasistencia"]);
                clUsuarioERP.Text = Strings.Trim(objg.Fields["usuarioerp"]);
                String ActivAsis = Strings.Trim(objg.Fields["activasistencia"]);
                String ActivERP = Strings.Trim(objg.Fields["activerp"]);
                // Only an exact "1" after trimming checks the box; an empty or any other stored
                // value unchecks it.
                if ( ActivAsis.Equals("1") )
                {
                    chActivAsistencia.IsChecked = true;
                }
                else
                {
                    chActivAsistencia.IsChecked = false;
                }
                if (ActivERP.Equals("1"))
                {
                    chActivERP.IsChecked = true;
                    
                }
                else
                {
                    chActivERP.IsChecked = false;
                }
            }

            objg.CloseDB();
        }


        /// <summary>
        /// Checks only that the filter returns a row, not the trimmed name comparison that
        /// DeleteDatos applies afterwards.
        /// </summary>
        private bool IfTengoDatos()
        {
            bool bres = false;
            var objg = new NSFile();
            objg.OpenFile(GB.Direc + @"\webus" + GB.Comun + GB.DBformat, GB.Direc);
            objg.Filter("usuario = " + clUsuario.Text);
            Int32 num = Convert.ToInt32(objg.RecordCount);
            if ( num > 0L )
                bres = true;

            objg.CloseDB();
            return bres;
        }

        // procedimiento para terminar de serializar opciones
        // antes de grabar
        private int TestOpcionFinal()
        {
            var svar = "";
            // Concatenates the trimmed text of each direct child whose runtime type is exactly
            // TextBox; a PasswordBox or a TextBox subclass fails the type-name test and is not
            // counted.
            foreach ( UIElement child in panelCL1.Children )
            {
                if ( child.GetType().Name.ToLower() == "textbox" )
                {
                    var obj = (TextBox)child;
                    svar = svar + obj.Text.Trim();
                }
            }

            foreach ( UIElement child in panelCL2.Children )
            {
                if ( child.GetType().Name.ToLower() == "textbox" )
                {
                    var obj = (TextBox)child;
                    svar = svar + obj.Text.Trim();
                }
            }

            // si esta todo a "" esta vacio
            if (string.IsNullOrEmpty(svar))
            {
                    // -1 when every counted box is blank or only spaces, for example "  " and ""
                    // give an empty svar; 1 as soon as any box has text.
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

        // - - - - - - -
        // funciones generales de gestion de cursores
        public static int Mueve_Cursor(
            object sender,
            KeyEventArgs e,
            string firstcontrol,
            string lastcontrol
        )
        {
            // Return codes: 1 when focus was moved or the key swallowed, 100 for Enter on
            // lastcontrol, -1 for Backspace, and 0 for keys left to the caller; sender must be a
            // TextBox, or reading Name fails.
            var simple = sender as TextBox;
            // pasamos a siguiente
            if ( e.Key == Key.Return || e.Key == Key.Down || e.Key == Key.Tab )
            {
                // Down on the last control is swallowed so focus stays put; Tab on it falls
                // through to the move below.
                if ( simple.Name == lastcontrol && e.Key == Key.Down )
                {
                    e.Handled = true;
                    return 1;
                }
                else if ( simple.Name == lastcontrol && e.Key == Key.Return )
                {
                    e.Handled = true;

                    // Enter on the last control does not move focus, leaving the caller to act on
                    // 100.
                    return 100;
                }
                else
                {
                    var fe = e.OriginalSource as FrameworkElement;
                    e.Handled = true;
                    // Focus moves from OriginalSource, which may be an element inside the TextBox
                    // rather than sender itself.
                    fe.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                    return 1;
                }
            }
            else if ( e.Key == Key.Back ) // borramos
            {
                // Backspace is not marked handled, so the box still deletes the character.
                return -1;
            }
            else if ( e.Key == Key.Up )
            {
                // Up on the first control is swallowed so focus does not leave the field group.
                if ( simple.Name == firstcontrol )
                {
                    e.Handled = true;
                    return 1;
                }

                var fe = e.OriginalSource as FrameworkElement;
                e.Handled = true;
                fe.MoveFocus(new TraversalRequest(FocusNavigationDirection.Previous));
                return 1;

            }
            else
                return 0;
        }

        // procedimiento general para limpiar tablas
        private void LimpiarFichas()
        {
            // Clears the same set of boxes TestOpcionFinal reads; the check boxes keep their
            // state.
            foreach ( UIElement child in panelCL1.Children )
            {
                if ( child.GetType().Name.ToLower() == "textbox" )
                {
                    var obj = (TextBox)child;
                    obj.Text = "";
                }
            }

            foreach ( UIElement child in panelCL2.Children )
            {
                if ( child.GetType().Name.ToLower() == "textbox" )
                {
                    var obj = (TextBox)child;
                    obj.Text = "";
                }
            }

            // The password box is cleared on its own because it is not a TextBox.
            clPass.Password = "";


        }

        private void Cl_LostFocus(object sender, RoutedEventArgs e)
        {
            var simple = sender as TextBox;
            string nombre = simple.Name.ToLower();
            {
                // The handler is shared by all fields, but only leaving the user field loads a
                // record.
                if ( nombre != "clusuario" )
                {
                    return;
                }
            }

            // si tenemos los datos los sacamos en pantalla para modificarlos
            LeerDatos();
        }

        private void Cl_KeyDown(object sender, KeyEventArgs e)
        {
            // DOco Para controlar la teclas en el panel
            var simple = sender as TextBox;
            // Every field named below gets type 0 and length 50 for PantX; any other sender keeps
            // 0 and 0.
            int tipo = 0;
            int longitud = 0;

            switch ( simple.Name.ToString().ToLower() )
            {
                case "clusuario":
                {
                    tipo = 0;
                    longitud = 50;
                    break;
                }
                case "clpass":
                {
                    tipo = 0;
                    longitud = 50;
                    break;
                }
                case "clnombre":
                {
                    tipo = 0;
                    longitud = 50;
                    break;
                }

                case "clusuarioasistencia":
                {
                    tipo = 0;
                    longitud = 50;
                    break;
                }
                case "clusuarioerp":
                {
                    tipo = 0;
                    longitud = 50;
                    break;
                }

            }

            // DOco Para gestionar el cursor y mirar que teclas corresponde al panel
            var rescurso = Mueve_Cursor(sender, e, "clCodigo", "clObs");
            // Only code 0 reaches PantX below; 1 and -1 return here, and 100 passes the switch
            // without further action.
            switch ( rescurso )
            {
                // no me gestiona el cursor el procedimiento lo detenemos ya
                case -1:
                    return;
                // no me gestiona el cursor el procedimiento lo detenemos ya
                case 1:
                    return; // paro procedimiento
                // y no me sale el desplegable en el ultimo objeto
                case 3:
                {
                    var fe = e.OriginalSource as FrameworkElement;
                    fe.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                    // paro procedimiento
                    return;
                }
                // procedimiento que quiero activar
                case 100:
                {
                    break;
                }

                // me gestiona el procedimiento (movimiento) y quiero seguir con proceso
                case 0:
                    {
                        break;
                    }

                // me gestiona el procedimiento , me avanza ya y sigo                
                case 2:
                    {
                        break; // seguimos
                    }
            }

            // ESCRIBIR CON NUMEROS - aqui insertamos los casos en los que quereoms que se gestiona la escritura por nosotros
            if ( rescurso == 0 )
            {
                // The key name loses its "NumPad" prefix, so NumPad5 reaches PantX as "5" while
                // the top-row key stays "D5".
                var key = new KeyConverter().ConvertToString(e.Key).Replace("NumPad", "");
                var objutil = new JalviRen.Lkutil();
                var res = objutil.PantX(simple, tipo, longitud, key);
                if ( res )
                {
                    // When PantX reports it wrote the key, marking it handled stops the TextBox
                    // from inserting it again.
                    e.Handled = true;
                }
            }
        }

        private void Cl_TextChanged(object sender, TextChangedEventArgs e)
        {
        }

        // evento de los botones
        private void Bot_Click(object sender, RoutedEventArgs e)
        {
            var simple = sender as Button;

            switch ( simple.Name.ToLower() )
            {
                // After the modal dialog closes its result is read from GBPR.ResultVisualiza; an
                // empty result leaves the form unchanged.
                case "botbuscarcodigo":
                {
                    // codigo por defecto
                    var obj = new WebUsuario.Windows.Visualiza();
                    obj.ShowDialog();
                    if ( !string.IsNullOrEmpty(JalviRen.GBPR.ResultVisualiza) )
                    {
                        clUsuario.Text = JalviRen.GBPR.ResultVisualiza;
                        LeerDatos();
                    }

                    break;
                }
                case "botcancelar":
                    // limpiar pantalla
                    LimpiarFichas();
                    break;
                case "botgrabar":
                {
                    // Saving needs text in at least one box, and InsertDatos still returns early
                    // when clUsuario itself is empty.
                    int Opc = TestOpcionFinal();

                    if ( Opc.Equals(1) )
                    {
                        InsertDatos();

                        // Cancelar
                        LimpiarFichas();

                    }

                    break;
                }
                case "botborrar":
                {
                    int Opc = TestOpcionFinal();

                    if ( Opc.Equals(1) )
                    {
                        bool ctrldel = IfTengoDatos();
                        if ( ctrldel )
                        {
                            // The window is dimmed while the modal Msg is open; only GB.MsgAnswer
                            // equal to 1 goes on to delete.
                            Opacity = 0.2;
                            GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR LA FICHA?";
                            GB.MsgError2 = "Se borrarán todos los datos de la ficha seleccionada";
                            var obj = new Msg();
                            obj.ShowDialog();
                            Opacity = 1;

                            // viene resultado de la venta quiere cancelar usuario
                            if ( GB.MsgAnswer == 1 )
                            {
                                DeleteDatos();
                                // Cancelar
                                LimpiarFichas();
                            }
                        }
                        else
                        {
                            // With no matching row there is nothing to confirm, so the form is
                            // just cleared.
                            LimpiarFichas();
                        }
                    }

                    break;
                }
            }
        }

        private void Window_KeyDown(object sender, KeyEventArgs e)
        {
            // Escape closes the window only when every counted box is blank; with any text present
            // the key is ignored.
            if ( e.Key.Equals(Key.Escape) )
            {
                int valor = TestOpcionFinal();
                if ( valor == -1 )
                {
                    Close();
                }
            }
        }
    }
}
