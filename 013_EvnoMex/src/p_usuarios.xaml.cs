/*
 * Maintains user records in the "litus" data file under GB.Direc: it loads a user into the form,
 * saves the form back and deletes the user, including the assigned agent and warehouse codes and
 * six permission flags. Typing a user code enables saving. Leaving the code box, or picking a code
 * in the Visualiza dialog, calls Consultar, which fills the form and enables both save and delete.
 * Bot_Click sends each button to Grabar, Borrar, clearing or a lookup helper, and saving or
 * deleting clears the form afterwards. Keys in the text boxes go through Cl_KeyDown, which uses
 * Mueve_Cursor for navigation and Lkutil.PantX for other keys. The global GB holds the file path
 * parts, the confirmation text and the dialog answer.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using Microsoft.VisualBasic;
using LnKUtil12;
using JalviRen;
using EvnoMex.Windows;

using WelraNex;
using WebUsuario;
using NSGUTIL;

namespace EvnoMex
{
    /// <summary>
    /// Interaction logic for p_usuarios.xaml
    /// </summary>
    /// 
    public partial class Usuarios : Page
    {
        public bool CheckZona = false;

        //---------------------------
        //      INICIALIZAR        -
        //---------------------------
        public Usuarios()
        {
            // InitializeComponent must run first because Limpiar_Fichas touches the named controls
            // that the XAML load creates.
            InitializeComponent();
            //Para limpiar y preparar la ventana
            Limpiar_Fichas();
        }



        //-------------------------
        //      limpiar_fichas    -
        //-------------------------
        void Limpiar_Fichas()
        {
            // Both action buttons start disabled. Cl_TextChanged enables save once a user code is
            // typed, and Consultar enables both.
            Cambiar_Boton(Botborrar, false);
            Cambiar_Boton(Botgrabar, false);

            //clear textboxes
            foreach (UIElement ctrl in panel1.Children)
            {
                // Matches only controls whose runtime type name is exactly TextBox, so the
                // PasswordBox clClave is not matched here and is cleared on its own below.
                if (ctrl.GetType().Name.ToLower() == "textbox")
                {
                    TextBox textbox = (TextBox)ctrl;
                    textbox.Text = "";
                }
            }
            //clear textboxes
            foreach (UIElement ctrl in panel2.Children)
            {


                if (ctrl.GetType().Name.ToLower() == "textbox")
                {
                    TextBox textbox = (TextBox)ctrl;
                    textbox.Text = "";
                }
            }
            // These lookup and extra fields are cleared by name, whichever container holds them,
            // so they are emptied even if they are not direct children of panel1 or panel2.
            clRepartosAgente.Text = "";
            clRepartosadd.Text = "";
            clPedidosadd.Text = "";
            clPedidosAgente.Text = "";
            clCobrosadd.Text = "";
            clCobrosAgente.Text = "";
            clInventariosAlmacen.Text = "";
            clVisitasadd.Text = "";
            clVisitasAgente.Text = "";
            clAlmacenPedido.Text = "";

            BotPermitirPedidos.IsChecked = false;
            BotPermitirRepartos.IsChecked = false;
            BotPermitirCobros.IsChecked = false;
            BotPermitirInventarios.IsChecked = false;
            BotPermitirConfiguracion.IsChecked = false;
            BotPermitirVisitas.IsChecked = false;

            clClave.Password = "";

        }//endof limpiar_fichas


        //-------------------------
        //      cambiar_boton     -
        //-------------------------
        void Cambiar_Boton(Button boton,bool estadoactivo)
        {
            //Para activar o desactivar el botón => modo visual
            if (estadoactivo == true)
            {
                // An enabled button is shown at full opacity.
                boton.Opacity = 1;
                boton.IsEnabled = true;
            }
            else
            {
                // A disabled button is dimmed to half opacity, so its state can be seen as well as
                // enforced.
                boton.Opacity = 0.5;
                boton.IsEnabled = false;
            }
        }//endof 


        /// <summary>
        /// Shared keyboard navigation for text boxes. sender must be a TextBox, because its Name is
        /// compared with firstcontrol and lastcontrol. It returns 0 when the key is not a
        /// navigation key and the caller must handle it, 1 when the key was consumed, and 100 when
        /// Return is pressed on lastcontrol. For example, Down on lastcontrol returns 1 without
        /// moving focus, and Return on any other box moves focus forward and returns 1.
        /// </summary>
        public static int Mueve_Cursor(object sender, KeyEventArgs e, string firstcontrol, string lastcontrol)
        {
            //Lo usan varios métodos para ello 
            //Son suficiente con el nombre del texbox
            TextBox cl1 = sender as TextBox;
            if ((e.Key == Key.Return) || (e.Key == Key.Down) || (e.Key == Key.Tab))
            {
                // On the last control only Down and Return are caught, so Tab falls through and
                // still moves focus to the next element.
                if (cl1.Name == lastcontrol)
                {
                    if (e.Key == Key.Down)
                    {
                        e.Handled = true;
                        return 1;
                    }//Para evitar que muestre el AV
                    else if (e.Key == Key.Return)
                    {
                        e.Handled = true;
                        return 100;
                    }//Último verdadero continua guardando
                }
                //Cambia el foco al siguiente control

                FrameworkElement element = e.OriginalSource as FrameworkElement;

                //para evitar esto 
                e.Handled = true;
                // Handled is set before moving focus so the TextBox does not also process the key.
                // Focus moves from the element that raised the key, which is not always sender.
                element.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                return 1;
            }//iFin de mueve cursor next

            else if ((e.Key == Key.Up))
            {
                //Es el primero y no puedo ir para arriba
                if (cl1.Name == firstcontrol)
                {
                    // Up on the first control is swallowed, and focus stays where it is.
                    e.Handled = true;
                    return 1;
                }
                else
                {
                    FrameworkElement element = e.OriginalSource as FrameworkElement;

                    //para evitar esto 
                    e.Handled = true;
                    element.MoveFocus(new TraversalRequest(FocusNavigationDirection.Previous));
                    return 1;
                }
            }//Fin de Key.up

            else { return 0; }//Otras teclas para que las busque PantX()

        }//endof mueve cursor

        /// <summary>
        /// Returns an agent code by calling Util.OpenConceptos on agentes.con under GB.Direc.
        /// resultado is filled through the ref parameter, and the call's return value is what goes
        /// back to the caller.
        /// </summary>
        string get_Vendedores()
        {

            Util util = new Util();
            string resultado = "";
            string resultado2 = util.OpenConceptos(GB.Direc + "\\agentes.con", "", 2, false, ref resultado, true, "", true, false);
            // The check is on the ref output resultado, not on the returned string. When resultado
            // is null the caller gets an empty string.
            if (resultado != null)
            {
                return resultado2;
            } else
            {
                return "";
            }
        }

        /// <summary>
        /// Returns a warehouse code. VisualizaAV on the "almac" file gives a record number greater
        /// than 0 when a row is chosen. The file is then reopened with no filter and positioned on
        /// that record, and its "codigo almacen" is read. For example, reg = 5 bookmarks record 5
        /// and returns that row's code, while reg of 0 or less returns an empty string.
        /// </summary>
        string get_Almacenes()
        {
            Util12 VAL = new Util12();
            int reg = 0;
            reg = VAL.VisualizaAV(GB.Direc, "almac", GB.Comun, "codigo almacen|nombre del almacen|formabusqueda=2", 2, "", "");
            string codigo;
            codigo = "";
            if (reg > 0)
            {
                NSFile fichero = new NSFile();
                string ruta = GB.Direc + "\\almac" + GB.Comun + GB.DBformat;
                string direc = GB.Direc;
                fichero.OpenFile(ruta, direc);
                fichero.Filter("");
                int registr = reg;
                // set_BookMark takes its argument by ref, so the record number is copied into a
                // local first.
                fichero.set_BookMark(ref registr); 
                codigo = fichero.Fields["codigo almacen"];
            } else
            {
                codigo = "";
            }
                

            return codigo;
        }
        //-------------------
        //      grabar      -
        //-------------------
        void Grabar()
        {
            //Grabar 

            NSFile fichero = new NSFile();

            //Abrir el fichero de usuarios
            string ruta = GB.Direc + "\\litus" + GB.Comun + GB.DBformat;
            // Grabar, Borrar and Consultar build the path the same way: GB.Direc, then "\litus",
            // then GB.Comun, then GB.DBformat.
            string direc = GB.Direc;

            fichero.OpenFile(ruta, direc);

            //Buscamos si existe
            string v_codigo = clUsuario.Text.Trim();
            // The filter alone is not trusted. The check below also compares the stored code,
            // trimmed and case-insensitively, with the typed code. For example, a typed "ana" and
            // a stored "ANA " match, so that record is edited. With no match a new record is
            // added.
            fichero.Filter("usuario = " + v_codigo);

            //Esto nos muestra el registro=1 o 0  si no existe
            if (fichero.RecordCount > 0 && string.Equals(Strings.Trim(fichero.Fields["usuario"]), v_codigo, StringComparison.OrdinalIgnoreCase)) 
            {
                // Edit or AddNew decides whether Update below overwrites the current record or
                // inserts a new one.
                fichero.Edit();
            }//fin de si existe
            else
            {
                fichero.AddNew();
            }

            //encode
            string cl = clClave.Password.Trim();
            // The trimmed password is stored only in the form GBbas.PasstoPass produces, and
            // Consultar reverses it with GBbas.PassToText. Leading and trailing spaces in a
            // password are lost.
            var cl_encode = GBbas.PasstoPass(cl);  
            //Campos
            fichero.Fields["usuario"] = clUsuario.Text.Trim();
            fichero.Fields["clave"] = cl_encode;
            fichero.Fields["nombre"] = clNombre.Text.Trim();
            fichero.Fields["pedidos vendedor"] = clPedidosAgente.Text.Trim();
            fichero.Fields["repartos vendedor"] = clRepartosAgente.Text.Trim();
            fichero.Fields["cobros vendedor"] = clCobrosAgente.Text.Trim();
            fichero.Fields["vendedor visitas"] = clVisitasAgente.Text.Trim();
            fichero.Fields["inventario vendedor"] = clInventariosAlmacen.Text.Trim();
            fichero.Fields["pedidos add"] = clPedidosadd.Text.Trim();
            fichero.Fields["repartos add"] = clRepartosadd.Text.Trim();
            fichero.Fields["cobros add"] = clCobrosadd.Text.Trim();
            fichero.Fields["visitas add"] = clVisitasadd.Text.Trim();
            fichero.Fields["almacen factura"] = clAlmacenPedido.Text.Trim();

            // IsChecked is a nullable bool, so an unchecked or indeterminate box stores "0". The
            // flags are kept as the strings "1" and "0", and Consultar treats only "1" as checked.
            if (BotPermitirPedidos.IsChecked == true)
            {
                fichero.Fields["permitir pedidos"] = "1";
            } else
            {
                fichero.Fields["permitir pedidos"] = "0";
            }

            if (BotPermitirRepartos.IsChecked == true)
            {
                fichero.Fields["permitir repartos"] = "1";
            }
            else
            {
                fichero.Fields["permitir repartos"] = "0";
            }

            if (BotPermitirCobros.IsChecked == true)
            {
                fichero.Fields["permitir cobros"] = "1";
            }
            else
            {
                fichero.Fields["permitir cobros"] = "0";
            }

            if (BotPermitirInventarios.IsChecked == true)
            {
                fichero.Fields["permitir inventario"] = "1";
            }
            else
            {
                fichero.Fields["permitir inventario"] = "0";
            }

            if (BotPermitirVisitas.IsChecked == true)
            {
                fichero.Fields["permitir visitas"] = "1";
            }
            else
            {
                fichero.Fields["permitir visitas"] = "0";
            }

            if (BotPermitirConfiguracion.IsChecked == true)
            {
                fichero.Fields["permitir config"] = "1";
            }
            else
            {
                fichero.Fields["permitir config"] = "0";
            }

            // Update commits the edited or new record, and the file is then closed. The form is
            // cleared afterwards, so save stays disabled until a user code is typed again.
            fichero.Update();

            //Cerramos
            fichero.CloseDB();

            //Otra visita podemos hacer Limpiar_Fichas
            Limpiar_Fichas();


        }//Fin de grabar


        //------------------
        //      borrar     -
        //------------------
        void Borrar()
        {
            // The page is dimmed while the modal Msg dialog is open. The dialog reads its text
            // from GB.MsgError and GB.MsgError2, which must be set before ShowDialog, and leaves
            // the answer in GB.MsgAnswer, where 1 means confirmed.
            this.Opacity = 0.2;
            GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR?";
            GB.MsgError2 = "Se borrarán todos los datos del usuario";
            Msg visor = new Msg();
            visor.ShowDialog();
            this.Opacity = 1;

            if (GB.MsgAnswer == 1)
            {
                NSFile fichero = new NSFile();

                //Abrir el fichero de usuarios
                string ruta = GB.Direc + "\\litus" + GB.Comun + GB.DBformat;
                string direc = GB.Direc;

                fichero.OpenFile(ruta, direc);

                //Buscamos si existe
                string v_codigo = clUsuario.Text;
                // Unlike Grabar, the code here is passed to the filter untrimmed, but the
                // comparison below trims both sides.
                fichero.Filter("usuario = " + v_codigo);

                //Esto nos muestra el registro=1 o 0  si no existe
                if (fichero.RecordCount > 0 && string.Equals(Strings.Trim(fichero.Fields["usuario"]), Strings.Trim(v_codigo), StringComparison.OrdinalIgnoreCase)) 
                {
                   // The first filtered record is made current before it is deleted, so only that
                   // one record is removed.
                   fichero.MoveFirst();
                   fichero.Delete(-1);
                }//fin de si Records
                
                //Cerramos
                fichero.CloseDB();

                //Borramos los campos
                Limpiar_Fichas();
            }//fin de borrado
        }//fin de borrar


        //-------------------
        //      consultar   -
        //-------------------
        void Consultar(string nombreUsuario)
        {
            // Fills the form from the first record that matches nombreUsuario. Unlike Grabar, it
            // does not check that the stored code equals the input. When nothing matches, the
            // fields keep their current values, but both buttons are still enabled below.
            NSFile fichero = new NSFile();

            //Abrir el fichero de usuarios
            string ruta = GB.Direc + "\\litus" + GB.Comun + GB.DBformat;
            string direc = GB.Direc;

            fichero.OpenFile(ruta, direc);

            fichero.Filter("usuario = " + nombreUsuario);

            if (fichero.RecordCount > 0)
            {

                // Stored values are trimmed before display because the file may hold padded
                // values.
                clUsuario.Text = Strings.Trim(fichero.Fields["usuario"]);
                clNombre.Text = Strings.Trim(fichero.Fields["nombre"]);

                clPedidosAgente.Text = Strings.Trim(fichero.Fields["pedidos vendedor"]);
                clRepartosAgente.Text = Strings.Trim(fichero.Fields["repartos vendedor"]);
                clCobrosAgente.Text = Strings.Trim(fichero.Fields["cobros vendedor"]);
                clInventariosAlmacen.Text = Strings.Trim(fichero.Fields["inventario vendedor"]);

                clPedidosadd.Text = Strings.Trim(fichero.Fields["pedidos add"]);
                clRepartosadd.Text = Strings.Trim(fichero.Fields["repartos add"]);
                clCobrosadd.Text = Strings.Trim(fichero.Fields["cobros add"]);
                clVisitasAgente.Text = Strings.Trim(fichero.Fields["vendedor visitas"]);
                clVisitasadd.Text = Strings.Trim(fichero.Fields["visitas add"]);

                clAlmacenPedido.Text = Strings.Trim(fichero.Fields["almacen factura"]);

                string valor = "";

                // Only an exact "1" after trimming checks a box. Any other stored value, including
                // an empty one, unchecks it.
                valor = Strings.Trim(fichero.Fields["permitir pedidos"]);
                if (valor == "1")
                {
                    BotPermitirPedidos.IsChecked = true;
                } else
                {
                    BotPermitirPedidos.IsChecked = false;
                }
                valor = Strings.Trim(fichero.Fields["permitir repartos"]);
                if (valor == "1")
                {
                    BotPermitirRepartos.IsChecked = true;
                }
                else
                {
                    BotPermitirRepartos.IsChecked = false;
                }
                valor = Strings.Trim(fichero.Fields["permitir cobros"]);
                if (valor == "1")
                {
                    BotPermitirCobros.IsChecked = true;
                }
                else
                {
                    BotPermitirCobros.IsChecked = false;
                }
                valor = Strings.Trim(fichero.Fields["permitir inventario"]);
                if (valor == "1")
                {
                    BotPermitirInventarios.IsChecked = true;
                }
                else
                {
                    BotPermitirInventarios.IsChecked = false;
                }
                valor = Strings.Trim(fichero.Fields["permitir config"]);
                if (valor == "1")
                {
                    BotPermitirConfiguracion.IsChecked = true;
                }
                else
                {
                    BotPermitirConfiguracion.IsChecked = false;
                }
                valor = Strings.Trim(fichero.Fields["permitir visitas"]);
                if (valor == "1")
                {
                    BotPermitirVisitas.IsChecked = true;
                }
                else
                {
                    BotPermitirVisitas.IsChecked = false;
                }

                string clave = Strings.Trim(fichero.Fields["clave"]);
                // The password is decoded for display in the PasswordBox, the reverse of the
                // GBbas.PasstoPass step in Grabar.
                var claveDecode = GBbas.PassToText(clave);
                  clClave.Password = claveDecode;

            }//fin de if Records

            fichero.CloseDB();
            // Both buttons are enabled whether or not a record was found, so a new code can be
            // saved after a lookup.
            Cambiar_Boton(Botborrar,true);
            Cambiar_Boton(Botgrabar,true);
        }


        //----------------------------
        //      botgrabar_click      -
        //----------------------------
        private void Botgrabar_Click(object sender, RoutedEventArgs e)
        {
            //Para limpiar y preparar la ventana
            Limpiar_Fichas();
        }//fin de botnuevo

        //
        // Control de teclas para que no puedan escribir textos
        //
        void Cl_KeyDown(object sender, KeyEventArgs e)
        {
            //Lo usan varios métodos para ello 
            //Son suficiente con el nombre del texbox
            TextBox cl1 = sender as TextBox;
            // tipo and MaxCar are the input type and maximum length passed to PantX. Each listed
            // field uses tipo 0. A box not listed keeps 0 for both.
            int tipo = 0;
            int MaxCar = 0;

            switch (cl1.Name.ToLower())
            {

                // User code and name allow 50 characters, the agent and warehouse code fields 10,
                // and the "add" fields 20.
                case "clusuario":
                    tipo = 0;
                    MaxCar = 50;
                    break;
                case "clnombre":
                    tipo = 0;
                    MaxCar = 50;
                    break;
                case "clpedidosagente":
                    tipo = 0;
                    MaxCar = 10;
                    break;
                case "clrepartosagente":
                    tipo = 0;
                    MaxCar = 10;
                    break;
                case "clcobrosagente":
                    tipo = 0;
                    MaxCar = 10;
                    break;
                case "clvisitasagente":
                    tipo = 0;
                    MaxCar = 10;
                    break;
                case "clinventariosalmacen":
                    tipo = 0;
                    MaxCar = 10;
                    break;
                case "clpedidosadd":
                    tipo = 0;
                    MaxCar = 20;
                    break;
                case "clrepartosadd":
                    tipo = 0;
                    MaxCar = 20;
                    break;
                case "clcobrosadd":
                    tipo = 0;
                    MaxCar = 20;
                    break;
                case "clvisitasadd":
                    tipo = 0;
                    MaxCar = 20;
                    break;
                case "clinventariosadd":
                    tipo = 0;
                    MaxCar = 20;
                    break;
                case "clalmacenpedido":
                    tipo = 0;
                    MaxCar = 10;
                    break;
            }

            //Mover cursor  
            int MueveCursor = Mueve_Cursor(sender, e ,"clUsuario","clInventariosadd");
            //Responde de forma diferente para hacer algo ess
            switch (MueveCursor)
            {
                // Codes 1 and 100 need no further action here, because Mueve_Cursor has already
                // consumed the key.
                case -1://Up
                    {
                        break;
                    }
                case 1://Down
                    {
                        break;
                    }
                case 3://Next no necesito mover mas
                    {
                        FrameworkElement element = e.OriginalSource as FrameworkElement;

                        //para evitar esto 
                        element.MoveFocus(new TraversalRequest(FocusNavigationDirection.Next));
                        break;
                    }
                case 100://Return es decir grabar
                    {
                        //Estoy en el último linea
                        break;
                    }
            }
            //Normal que no haya hecho nada el anterior
            if (MueveCursor == 0)
            {
                //Capturo tecla
                string pKey = new KeyConverter().ConvertToString(e.Key).Replace("NumPad","");

                //Llama al metodo y captura false o True en su caso

                //ENteros
                //Clase Util
                Lkutil util = new Lkutil();

                // Any other key is handed to PantX as its key name with "NumPad" stripped, so
                // NumPad5 becomes "5". A true result marks the event handled, so the TextBox never
                // receives the key.
                bool resultado = util.PantX(cl1, tipo, MaxCar, pKey);

                //Verifica si el PantX es false y Handled el código fuente
                if (resultado == true)
                {
                    //para evitar esto 
                    e.Handled = true;
                }//

            }//Mueve Cursor = 0

        }//Endof primercontrol


        //------------------------------
        //      botborrar_click        -
        //------------------------------
        private void Botborrar_Click(object sender, RoutedEventArgs e)
        {
            // Asks for confirmation and only clears the form when the answer is 1. It does not
            // touch the data file. Deleting a record from the file is done by Borrar through
            // Bot_Click.
            this.Opacity = 0.2;
            GB.MsgError = "¿SEGURO QUE DESEA ELIMINAR LA RUTA?";
            GB.MsgError2 = "Se borrarán todos los datos de ruta con la zona enlazada";
            Msg visor = new Msg();
            visor.ShowDialog();
            this.Opacity = 1;

            if (GB.MsgAnswer == 1)
            {
                Limpiar_Fichas();
            }

        }//fin de botborrar

        //--------------------------------
        //      botcancelar_click        -
        //--------------------------------
        private void Botcancelar_Click(object sender, RoutedEventArgs e)
        { 
            //salir del programa y limpiar
            Limpiar_Fichas();
        }


        void Window_KeyDown(object sender, KeyEventArgs e)
        {
        }


        //-------------------
        //      bot_click   -
        //-------------------
        private void Bot_Click(object sender, RoutedEventArgs e)
        {
            // Shared click handler that dispatches on the button's Name in lowercase, so renaming
            // a button in XAML changes which branch runs. Names not listed do nothing.
            Button pboton = (Button)sender;
            string nombre_boton = pboton.Name.ToLower();

            switch (nombre_boton)
            {
                case "botgrabar":
                    Grabar();
                    break;
                case "botborrar":
                    Borrar();
                    break;
                case "botcancelar":
                    Limpiar_Fichas();
                    break;

                case "botrepartos":
                    // The lookup result overwrites the field even when it is empty, so cancelling
                    // a lookup clears that field.
                    clRepartosAgente.Text = get_Vendedores();
                    break;
                case "botpedidos":
                    clPedidosAgente.Text = get_Vendedores();
                    break;
                case "botcobros":
                    clCobrosAgente.Text = get_Vendedores();
                    break;
                case "botinventarios":
                    clInventariosAlmacen.Text = get_Almacenes();
                    break;
                case "botbuscarcodigo":
                    //comprobar que se haya metido el codigo de usuario
                    //consultar enlace con esto se activan los botones
                    Visualiza usuarios =  new Visualiza();
                    // The dialog hands back its choice through the static
                    // JalviRen.GBPR.ResultVisualiza, which is read after ShowDialog returns.
                    usuarios.WindowStartupLocation = WindowStartupLocation.CenterScreen;
                    usuarios.ShowDialog();
                    // Setting the text raises Cl_TextChanged, which enables save. Consultar then
                    // loads the chosen user and enables both buttons.
                    clUsuario.Text = JalviRen.GBPR.ResultVisualiza;
                    string usuario = clUsuario.Text;
                    Consultar(usuario);

                    break;

            }
        }//Endof  Bot_Click

        //-------------------
        //      cl_lostfocus   -
        //-------------------
        void Cl_LostFocus(object sender, RoutedEventArgs e)
        {
            //Lo usan varios métodos para ello 
            //Son suficiente con el nombre del texbox
            TextBox cl1 = (TextBox)sender;

            // Only the user code box reacts to losing focus. A non-empty code, passed untrimmed,
            // loads that user's record into the form.
            switch (cl1.Name.ToLower())
            {
                case "clusuario":
                    {
                        var name = cl1.Text;
                        if (!string.IsNullOrEmpty(name))
                        {
                            Consultar(name);

                        }

                        break;
                    }

            }
        }//Endof focus

        //-------------------
        //      cl_textchanged    -
        //-------------------
        void Cl_TextChanged(object sender, TextChangedEventArgs e)
        {
            //Lo usan varios métodos para ello 
            //Son suficiente con el nombre del texbox
            TextBox cl1 = (TextBox)sender;

            // Save is enabled as soon as the trimmed code is non-empty, and delete is only enabled
            // by Consultar. A code that is empty or only spaces disables both buttons.
            string nombre_campo = cl1.Name.Trim().ToLower();

            if (nombre_campo == "clusuario")
            {
                string txt = cl1.Text.Trim();
                if (!string.IsNullOrEmpty(txt))
                {
                   Cambiar_Boton(Botgrabar,true);
                }
                else
                {
                    Cambiar_Boton(Botborrar,false);
                    Cambiar_Boton(Botgrabar,false);
                }
            }

        }//Endof TextChanged

    }
}
