/*
 * Copies one company's data set from the source folder into a chosen numbered slot, 01 to 99, of a
 * destination folder. At start-up the source folder and company number are loaded into fields, and
 * the slot list is filled from the Total files in the destination folder. On Accept the chosen
 * slot is validated. A background task then copies the company's data, .hed and .ini files under
 * renamed names, copies the record bookmarked by the company number in four tables through the
 * NSFile COM component, and finally copies the totals file. Meanwhile a one-second timer moves the
 * progress bar.
 */
using JalviRen;
using Microsoft.VisualBasic;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading.Tasks;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Documents;

namespace LKSaveTo
{
    /// <summary>
    /// Interaction logic for MainWindow.xaml
    /// </summary>
    public partial class MainWindow : Window
    {
        /// <summary>
        /// Source folder and source company number, filled by ConfiguracionGeneral. ComunDest is
        /// the destination number, set only by TestPuedoCopiar. Comun is compared against the
        /// two-character slot prefix.
        /// </summary>
        string Direc = "";
        string Comun = "";
        string ComunDest = "";
        string NamEM = "";
        string DirEX = "";

        /// <summary>
        /// Incremented by the background copy task and read by Timer_Tick on the UI thread, because
        /// WPF controls cannot be updated from the task's thread.
        /// </summary>
        int ArchivosProcesados = 0;

        System.Windows.Threading.DispatcherTimer timer = new System.Windows.Threading.DispatcherTimer();

        public MainWindow()
        {
            InitializeComponent();

            ConfiguracionGeneral();
        }

        private void ConfiguracionGeneral()
        {
            NSGUTIL.Util Net = new NSGUTIL.Util();

            short codemp = 0;

            // Net receives the fields by ref, so whatever it writes becomes the source settings.
            // The source folder is then shown as the initial destination, so the first slot list
            // comes from the source folder.
            Net.LocalizaEMpresa(ref codemp, ref Direc, ref DirEX, ref Comun, ref NamEM);

            clFolder.Text = Direc;

            imgRueda.Visibility = Visibility.Hidden;

            LeerListaEmpresas();

            // Only configured here; CopiarDatos starts and stops the timer.
            timer.Interval = new TimeSpan(0, 0, 1);
            timer.Tick += Timer_Tick;

        }

        private void Timer_Tick(object sender, EventArgs e)
        {
            BarraP.Value = ArchivosProcesados;

        }

        private void LeerListaEmpresas()
        {

            ListEmpresas.Items.Clear();

            // Slots 1 to 99 are listed. Strings.Right pads each to two digits, e.g. 7 gives "007"
            // and then "07"; 42 gives "0042" and then "42".
            for(int estaEmp = 1; estaEmp < 100; estaEmp ++)
            {
                var EmpSt = Strings.Right("00" + estaEmp.ToString(), 2);

                var dirtot = clFolder.Text + "\\Total" + EmpSt + ".gnt";
                var Empresa = EmpSt;
                // When the slot's Total file exists, its trimmed Latin-1 text is appended after
                // two spaces, e.g. "07  text"; otherwise the item is just "07". TestPuedoCopiar
                // relies on this: content longer than two characters means the slot is occupied.
                if ( File.Exists(dirtot))
                {
                   using (StreamReader reader = new StreamReader(dirtot, Encoding.GetEncoding("iso-8859-1")))
                { 
                        var texto = reader.ReadToEnd();
                        Empresa = EmpSt + "  " + texto.Trim();
                    }
                }

                ListEmpresas.Items.Add(new ListBoxItem() { Content = Empresa});

            }

        }

        private bool TestPuedoCopiar()
        {
            if(ListEmpresas.SelectedItem == null)
            {
                MessageBox.Show("Debe Seleccionar un número de empresa de Destino", "Nota");
                return false;
            }

            var ListItem = ListEmpresas.ItemContainerGenerator.ContainerFromItem(ListEmpresas.SelectedItem) as System.Windows.Controls.ListBoxItem;
            // The first two characters of the item content are the destination number.
            var EmpPosDest = ListItem.Content.ToString().Substring(0, 2);

            // The same number is refused only when the destination folder is also the source
            // folder, because the company would be copied onto itself. The same number in another
            // folder is allowed.
            if (EmpPosDest.Equals(Comun))
            {
                if (Direc.Equals(clFolder.Text))
                {
                    MessageBox.Show("No puede guardar la empresa de la posición " + Comun + " en la posición " + EmpPosDest + ". Debe escoger otro número distinto", "Nota");
                    return false;
                }
            }

            if(ListItem.Content.ToString().Length>2)
            {
                // The default answer is No, because continuing overwrites the files already in
                // that slot.
                var Resp = MessageBox.Show("Ya Existe en esta Posición una empresa. ¿Desea aún así continuar?", "Atención", MessageBoxButton.YesNo, MessageBoxImage.Question, MessageBoxResult.No);

                if(Resp == MessageBoxResult.No)
                {
                    return false;
                }
            }

            // Stored in a field because CopiarDatos reads it only after this method returns true.
            ComunDest = EmpPosDest;

            return true;

        }

        private void BuscarNuevaCarpeta()
        {
            System.Windows.Forms.FolderBrowserDialog folderBrowser = new System.Windows.Forms.FolderBrowserDialog();
            // Cancelling the dialog keeps the current folder and list.
            if( folderBrowser.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                clFolder.Text = folderBrowser.SelectedPath;
                LeerListaEmpresas();
            }

        }

        private async void CopiarDatos()
        {
            if (!TestPuedoCopiar()) return;

            // UI values are copied into locals before Task.Run, so the task touches no controls
            // and reports progress only through ArchivosProcesados.
            var folderorig = Direc;
            var folderdest = clFolder.Text;
            string emporig = Comun;
            string empdest = ComunDest;

            DirectoryInfo infocarpeta = new DirectoryInfo(folderorig);

            // Matches names with any five characters followed by the source number; e.g. for
            // source 07, "abcde07x.dat" matches.
            var LisFiles = infocarpeta.GetFiles("?????" + emporig + "*.*");
            var Lisfileshed = infocarpeta.GetFiles("*.hed");
            var LisfilesIni = infocarpeta.GetFiles("*.ini");


            BarraP.Minimum = 0;
            // Maximum is the number of files enumerated. Each loop increments the counter once per
            // file, copied or not, so the bar ends at Maximum.
            BarraP.Maximum = LisFiles.Length + Lisfileshed.Length + LisfilesIni.Length;
            imgRueda.Visibility = Visibility.Visible;
            imgRueda.Spin= true;
            timer.Start();

            Exception error = null;
            try
            {
            await Task.Run( () => {



                /// Primero Copio Los Archivos Tipo xxxxx01.hey
                foreach (var fi in LisFiles)
                {

                    // Characters 5 and 6 are replaced by the destination number. E.g.
                    // "abcde07x.dat" to slot 12 gives "abcde" + "12" + "x.dat" = "abcde12x.dat";
                    // existing files are overwritten.
                    var nomdest = fi.Name.Substring(0, 5) + empdest + fi.Name.Substring(7);

                    var fileout = Path.Combine(folderdest, nomdest);
                    ArchivosProcesados++;
                    fi.CopyTo(fileout, true);
                }

                /// Ahora Copío los archivos hed
                /// 
                List<string> TablasPenM = new List<string>();

                TablasPenM.Add("v"); // Venta menudeo
                TablasPenM.Add("pc"); //Pedido compras
                TablasPenM.Add("lq"); // Liquidaciones
                TablasPenM.Add("rf"); // Entregas
                TablasPenM.Add("rd"); // Regularización Entregas
                TablasPenM.Add("ib"); // Remesas
                TablasPenM.Add("tic"); // Tickets
                TablasPenM.Add("venci");// Vencimientos
                TablasPenM.Add("recib"); // Cobros y Recibos
                TablasPenM.Add("pv"); //PrimeraVenta

                foreach (var fhed in Lisfileshed)
                {
                    string nfilehed = fhed.Name.ToLower();

                    ArchivosProcesados++;
                    foreach (var Tabla in TablasPenM)
                    {
                        // Both sides are lowercased, so the match ignores case. For source 07 and
                        // destination 12, "venci07.hed" contains "venci07" and is copied as
                        // "venci12.hed". A .hed file matching no prefix is counted but not copied.
                        if (nfilehed.Contains(Tabla.ToLower() +Comun))
                        {
                            string NewFile = nfilehed;
                            NewFile = NewFile.Replace(Tabla.ToLower() + Comun, Tabla.ToLower() + empdest);
                            var outfile = Path.Combine(folderdest, NewFile);
                            fhed.CopyTo(outfile, true);
                        }
                    }
                }

                /// Ahora Archivos Ini

                List<string> TablasPenIni = new List<string>();

                TablasPenIni.Add("ges00net");
                TablasPenIni.Add("enlacecontable");
                TablasPenIni.Add("electronicInvoice");
                TablasPenIni.Add("configlormevo");
                TablasPenIni.Add("configbalanzatruck");
                TablasPenIni.Add("gesrnet");
                TablasPenIni.Add("gespnet");
                TablasPenIni.Add("ges70net");
                TablasPenIni.Add("ges75net");

                foreach (var fhini in LisfilesIni)
                {
                    string nfileini = fhini.Name.ToLower();

                    ArchivosProcesados++;
                    foreach (var Tabla in TablasPenIni)
                    {
                        // Same rule for .ini files; the copy keeps the lowercased name, e.g.
                        // "ElectronicInvoice07.ini" becomes "electronicinvoice12.ini".
                        if (nfileini.Contains(Tabla.ToLower() + Comun))
                        {
                            string NewFile = nfileini;
                            NewFile = NewFile.Replace(Tabla.ToLower() + Comun, Tabla.ToLower() + empdest);
                            var outfile = Path.Combine(folderdest, NewFile);
                            fhini.CopyTo(outfile, true);
                        }
                    }
                }

                // Pasamos a copiar los datos de Registro

                List<string> TablasACopiarDatos = new List<string>();

                TablasACopiarDatos.Add("c0000");
                TablasACopiarDatos.Add("c0001");
                TablasACopiarDatos.Add("c0010");
                TablasACopiarDatos.Add("c0011");

                var Gorigen = new WelraNex.NSFile();
                var Gdestino = new WelraNex.NSFile();

                foreach ( var Tabla in TablasACopiarDatos)
                {
                    // Each table is opened in both folders as table + number + ".nsd", e.g. c0000
                    // with 07 gives c000007.nsd.
                    var nomFile = folderorig + "\\" + Tabla + emporig + ".nsd";
                    var tabledir = folderorig;
                    Gorigen.OpenFile(ref nomFile, ref tabledir);

                    nomFile = folderdest + "\\" + Tabla + empdest + ".nsd";
                    tabledir = folderdest;

                    Gdestino.OpenFile(ref nomFile, ref tabledir);

                    Gorigen.Filter("");
                    // The numbers are parsed as integers ("07" gives 7) and used as bookmarks. A
                    // non-numeric number throws, which ends the task and is reported through the
                    // catch below.
                    var Bkm = Convert.ToInt32(emporig);
                    var Bkmn = Convert.ToInt32(empdest);
                    Gorigen.set_BookMark(ref Bkm);
                    Gdestino.Filter("");
                    Gdestino.set_BookMark(ref Bkmn);

                    // Edit comes before the field writes and Update after. Fields run from 1 to
                    // the source's FieldCount, and each is written as a string, with null becoming
                    // "".
                    Gdestino.Edit();

                    for (int field = 1; field <= Gorigen.FieldCount; field++)
                    {

                        var Valor = Gorigen.Fields[field];
                        string sValor = Convert.ToString(Valor);
                        if (Valor == null)
                        {
                            sValor = "";
                        }

                        Gdestino.Fields[field] = sValor;
                    }

                    Gdestino.Update();

                    // Both tables are closed before the same objects open the next pair.
                    Gorigen.CloseDB();
                    Gdestino.CloseDB();

                }

                // Copiamos ahora los Totales

                var outtot = Path.Combine(folderorig, "total"+ emporig + ".gnt");
                // Copied last, overwriting the destination's totals file. If it is missing in the
                // source, File.Copy throws after all other files have already been copied.
                var outtotdest = Path.Combine(folderdest, "total" + empdest + ".gnt");
                File.Copy(outtot, outtotdest, true);


            });
            }
            catch (Exception ex)
            {
                // Kept rather than shown at once, so the UI reset below runs in both cases.
                error = ex;
            }

            timer.Stop();
            BarraP.Maximum = 0;
            imgRueda.Visibility = Visibility.Hidden;
            imgRueda.Spin = false;

            if (error != null)
            {
                MessageBox.Show(error.Message, "Error");
                return;
            }

            // On success the window closes; after an error it stays open for another try.
            MessageBox.Show("PROCESO FINALIZADO CON ÉXITO", "Nota");
            Close();

        }

        private void BotAceptar_Click(object sender, RoutedEventArgs e)
        {
            // Not awaited; CopiarDatos catches and reports its own errors.
            CopiarDatos();

        }

        private void BotCancelar_Click(object sender, RoutedEventArgs e)
        {
            Close();
        }

        private void botFolder_Click(object sender, RoutedEventArgs e)
        {
            BuscarNuevaCarpeta();
        }
    }
}
