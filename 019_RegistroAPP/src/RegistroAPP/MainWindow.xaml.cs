/*
 * Shows the registration licenses for the client code passed on the command line, along with the
 * Android devices tied to one of them, and lets the license counts be saved back. The constructor
 * reads the argument and locates the company data directory through Util. CargarLicencias then
 * walks the local regcl00.nsd table for that client, looks up each active registration in the
 * MySQL table licencias_droid and fills grLicencias. It passes the last active registration number
 * to CargarDispositivos, which fills grDispositivos from dispositivos_droid. When the save button
 * is clicked, GuardarLicencias writes the grid rows back, inserting or updating each registration.
 */
using System.Data;
using System.Linq;
using System.Windows;
using System.Windows.Input;
using System;
using MySql.Data.MySqlClient;
using NSGUTIL;
using WelraNex;

namespace RegistroAPP;

/// <summary>
/// Interaction logic for MainWindow.xaml
/// </summary>
public partial class MainWindow {

    /// <summary>
    /// These four values come from the application settings, and each database method builds its
    /// own connection string from them.
    /// </summary>
    private readonly string DbHost = Properties.Settings.Default.DbHost;
    private readonly string DbName = Properties.Settings.Default.DbName;
    private readonly string DbUser = Properties.Settings.Default.DbUser;
    private readonly string DbPass = Properties.Settings.Default.DbPass;
    
    /// <summary>
    /// Holds the client code from the first command-line argument, used in the filter expressions
    /// on both local tables; it is empty when no argument is given.
    /// </summary>
    private string CodigoCliente = "";
    /// <summary>
    /// ConfiguracionGeneral fills the company data directory and the table suffix, and
    /// CargarLicencias builds both table paths from them, so they must be set first.
    /// </summary>
    private string Direc = "";
    private string Comun = "";
    private string DirEX = "";
    private string NamEM = "";

    public MainWindow() {
        InitializeComponent();

        // ConfiguracionGeneral must run first because it sets CodigoCliente and the directory
        // fields that CargarLicencias reads.
        ConfiguracionGeneral();
        CargarLicencias();
    }

    private void ConfiguracionGeneral() {
        LeerCommand();

        var oUtil = new Util();
        var oEmpresa = new NSFile();

        var cPath = "";
        var cComun1 = "";
        var cDirEx = "";
        var cNombreEM = "";
        var nerror1 = (short) 0;
        oUtil.LocalizaEMpresa(ref nerror1, ref cPath, ref cDirEx, ref cComun1, ref cNombreEM);

        Direc = cPath;
        Comun = cComun1;
        DirEX = cDirEx;
        NamEM = cNombreEM;
    }

    private void LeerCommand() {

        // Index 0 is the executable path, so the client code is at index 1, and any later
        // arguments are ignored.
        var commands = Environment.GetCommandLineArgs();
        
        var comandos = commands.Count();

        if (comandos > 1) {
            CodigoCliente = commands[1];
            // Percent signs are stripped, so an argument of %123% becomes 123.
            CodigoCliente = CodigoCliente.Replace("%", "");
        } else {
            CodigoCliente = "";
        }
    }

    private void CargarLicencias() {
        
        var connStr = "Server=" + DbHost + "; Database=" + DbName + "; Uid=" + DbUser + "; Pwd=" + DbPass;
        var conn = new MySqlConnection {
            ConnectionString = connStr
        };

        var otbl = new NSFile();
        var oempresa = new NSFile();

        // The registration table sits directly in the company directory, while the company table
        // name carries the Comun suffix: a suffix of 01 gives ges1001.nsd.
        var sfile = Direc + "\\regcl00.nsd";
        var ssubdir = Direc;
        ((_NSFile) otbl).OpenFile(ref sfile, ref ssubdir);
        sfile = Direc + "\\ges10" + Comun + ".nsd";
        ssubdir = Direc;
        ((_NSFile) oempresa).OpenFile(ref sfile, ref ssubdir);

        otbl.Filter("codigo = " + CodigoCliente);

        otbl.MoveFirst();
        var dt = new DataTable();
        dt.Columns.Add("registro");
        dt.Columns.Add("licencias");

        var cLicencia = "";
        while (otbl.Eof == false) {
            var cactivo = (string) otbl.get_Fields("activo");
            var cNombreEmpresa = "";
            // The company table is filtered again on each pass, and when it has a match the client
            // label shows its name.
            oempresa.Filter("codigo = " + CodigoCliente);
            if (oempresa.RecordCount > 0) {
                cNombreEmpresa = (string) oempresa.get_Fields("nombre");

                lblCliente.Content = cNombreEmpresa;
            }
            
            cactivo = cactivo.ToLower();
            // Only records whose activo flag is a or A are looked up in MySQL; the cursor still
            // advances past the others.
            if (cactivo == "a") {
                cLicencia = (string) otbl.get_Fields("numero registro");

                var nLicencias = "0";
                conn.Open();

                var Consulta = "SELECT COUNT(*) FROM licencias_droid WHERE licenciaERP=?licencia";
                var comm = new MySqlCommand(Consulta, conn);
                comm.Parameters.AddWithValue("?licencia", cLicencia);
                // The count picks the branch below: with no server row the registration is listed
                // with 0 licenses, otherwise each matching server row adds a grid row with its
                // numlicencias.
                var returnValue = Convert.ToInt32(comm.ExecuteScalar());
                
                var comandoSQL = "SELECT * FROM licencias_droid WHERE licenciaERP=?licencia";
                var cmd = new MySqlCommand(comandoSQL, conn);

                cmd.Parameters.AddWithValue("?licencia", cLicencia);
                var rdr = cmd.ExecuteReader();
                if (returnValue == 0) {

                    dt.Rows.Add(cLicencia, nLicencias);
                } else {
                    while (rdr.Read()) {
                        nLicencias = Convert.ToString(rdr.GetInt32("numlicencias"));

                        dt.Rows.Add(cLicencia, nLicencias);
                    }
                }

                conn.Close();
            }

            otbl.MoveNext();
        }

        otbl.CloseDB();
        oempresa.CloseDB();

        grLicencias.ItemsSource = dt.AsDataView();

        // cLicencia still holds the registration number of the last active record, or an empty
        // string when none was active, so the device grid shows only that registration.
        CargarDispositivos(cLicencia);
    }

    private void CargarDispositivos(string nlicencia) {
        
        var connStr = "Server=" + DbHost + "; Database=" + DbName + "; Uid=" + DbUser + "; Pwd=" + DbPass;
        var conn = new MySqlConnection {
            ConnectionString = connStr
        };

        var dt = new DataTable();
        dt.Columns.Add("dispositivo");
        dt.Columns.Add("fecha");
        dt.Columns.Add("modelo");
        dt.Columns.Add("version");
        
        conn.Open();

        var comandoSQL = "SELECT * FROM dispositivos_droid WHERE licenciaERP=?licencia ORDER BY dispositivo";
        var cmd = new MySqlCommand(comandoSQL, conn);

        cmd.Parameters.AddWithValue("?licencia", nlicencia);
        var rdr = cmd.ExecuteReader();
        var cdispositivo = "";
        var nDispositivos = 0;
        while (rdr.Read()) {
            dt.Rows.Add( 
                rdr.GetString("dispositivo").Trim(), 
                rdr.GetString("fechaActivacion"),
                rdr.GetString("modelo"),
                rdr.GetString("versionsOS")); 
            // The query orders by dispositivo, so repeated names arrive together and the count
            // only rises when the name changes: rows A, A, B give 2 devices, while all three rows
            // go into the grid.
            if (cdispositivo != rdr.GetString("dispositivo").Trim()) {
                cdispositivo = rdr.GetString("dispositivo").Trim();
                nDispositivos++;
            }
        }

        conn.Close();
        
        lblDispositivos.Content = "Hay " + Convert.ToString(nDispositivos) + " Dispositivos";
        grDispositivos.ItemsSource = dt.AsDataView();
    }

    /// <summary>
    /// Saves every row shown in grLicencias, including values edited in the grid, opening and
    /// closing the connection once per row.
    /// </summary>
    private void GuardarLicencias() {
        
        var connStr = "Server=" + DbHost + "; Database=" + DbName + "; Uid=" + DbUser + "; Pwd=" + DbPass;
        var conn = new MySqlConnection {
            ConnectionString = connStr
        };

        foreach (DataRowView rowView in grLicencias.Items)
        {
            var cLicenciaERP = rowView.Row["registro"].ToString();
            var nNumLicencias = rowView.Row["licencias"].ToString();
            
            conn.Open();

            var consulta = "SELECT COUNT(*) FROM licencias_droid WHERE licenciaERP=?licencia";
            var commcomprobar = new MySqlCommand(consulta, conn);
            commcomprobar.Parameters.AddWithValue("?licencia", cLicenciaERP);
            var returnValue = Convert.ToInt32(commcomprobar.ExecuteScalar());

            
            // When no server row exists yet, the row is inserted with the client label text as the
            // company name; otherwise only numlicencias is updated.
            if (returnValue == 0) {
                
                var Consulta = "INSERT INTO licencias_droid (licenciaERP, nombreEmpresa, numlicencias) VALUES( ?licenciaERP, ?nombreEmpresa, ?numlicencias)";
                var comm = new MySqlCommand(Consulta, conn);
                comm.Parameters.AddWithValue("?licenciaERP", cLicenciaERP);
                comm.Parameters.AddWithValue("?nombreEmpresa", lblCliente.Content.ToString());
                comm.Parameters.AddWithValue("?numlicencias", nNumLicencias);
                comm.ExecuteNonQuery();

            }
            else {
                var Consulta = "UPDATE licencias_droid set numlicencias=?numlicencias WHERE licenciaERP=?licencia";
                var comm = new MySqlCommand(Consulta, conn);
                comm.Parameters.AddWithValue("?licencia", cLicenciaERP);
                comm.Parameters.AddWithValue("?numlicencias", nNumLicencias);
                var update = comm.ExecuteNonQuery();
            }
            
            conn.Close();
        }
    }

    private static void CargarHistorial() {
        
    }

    private void grLicencias_SelectionChanged(object sender, System.Windows.Controls.SelectionChangedEventArgs e) {
        
    }

    private void BotGrabar_Click(object sender, RoutedEventArgs e) {

        // Saves before closing, while Cancel and Escape close without saving.
        GuardarLicencias();
        Close();
    }

    private void BotCancelar_Click(object sender, RoutedEventArgs e) {

        Close();
    }

    private void Window_PreviewKeyDown(object sender, KeyEventArgs e) {
        
        if (e.Key == Key.Escape)
            Close();        
    }
    
}
