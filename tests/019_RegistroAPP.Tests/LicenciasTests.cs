/*
 * Drives RegistroAPP's MainWindow against the local MariaDB tables licencias_droid and
 * dispositivos_droid, and against company tables written through Empresa.Tabla. Each test first
 * calls Datos, which rewrites the regcl00 and ges1001 tables and resets every "T-" row. It then
 * opens a window with Abre and reads results back from the grids through Filas, or from the
 * database through Licencias. Escribe changes a licence cell the way a grid edit commits it.
 * Parallel runs are turned off for the assembly because all tests share the same database rows and
 * company folder.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Input;
using MySql.Data.MySqlClient;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace RegistroAPP.Tests
{
    /// <summary>
    /// The Android licences of a client's ERP registrations through RegistroAPP's own window, on the
    /// MariaDB that 019_RegistroAPP/db/setup.sh prepares (the settings' database ldroid). The tests'
    /// registrations are numbered "T-..." and cleared before each test.
    /// </summary>
    public class LicenciasTests
    {
        /// <summary>
        /// Every helper opens its own connection with this string, so no connection is shared
        /// between steps or tests.
        /// </summary>
        const string Conexion = "Server=127.0.0.1; Database=ldroid; Uid=ldroid; Pwd=ldroid";

        /// <summary>
        /// Runs a command and discards any result. Datos passes several semicolon-separated
        /// statements as one command text.
        /// </summary>
        static void Sql(string orden)
        {
            using (var c = new MySqlConnection(Conexion))
            {
                c.Open();
                new MySqlCommand(orden, c).ExecuteNonQuery();
            }
        }

        /// <summary>
        /// Returns only "T-" rows as "licencia|empresa|count", ordered by licence and then count,
        /// so assertions can compare against a fixed order.
        /// </summary>
        static List<string> Licencias()
        {
            var filas = new List<string>();
            using (var c = new MySqlConnection(Conexion))
            {
                c.Open();
                using (var r = new MySqlCommand("SELECT licenciaERP, nombreEmpresa, numlicencias FROM licencias_droid WHERE licenciaERP LIKE 'T-%' ORDER BY licenciaERP, numlicencias", c).ExecuteReader())
                    while (r.Read()) filas.Add(r.GetString(0) + "|" + r.GetString(1) + "|" + r.GetInt32(2));
            }
            return filas;
        }

        /// <summary>
        /// Client 4300000007 has two active registrations (T-1001 with 5 licences, T-1002 with none
        /// yet) and an inactive one; client 4300000009 has T-2001.
        /// </summary>
        static void Datos()
        {
            string dir = Empresa.Prepara("Cooperativa Uno");
            // Only rows with activo "a" or "A" are expected in the grid. T-1003 ("b") drops out
            // and T-1002 ("A") stays, so the match on activo ignores case. T-2001 belongs to the
            // other client.
            Empresa.Tabla(dir, "regcl00.nsd", "codigo\tactivo\tnumero registro",
                "4300000007\ta\tT-1001", "4300000009\ta\tT-2001", "4300000007\tb\tT-1003", "4300000007\tA\tT-1002");
            Empresa.Tabla(dir, "ges1001.nsd", "codigo\tnombre", "4300000009\tOtro Cliente", "4300000007\tBar Pepe");
            // Resets only the "T-" rows and then seeds them. T-1002 has no licencias_droid row, so
            // the window must show it with 0. The device "movil-a " with a trailing space is the
            // same device as "movil-a" once trimmed, so T-1002 holds three device rows but only
            // two devices.
            Sql("DELETE FROM licencias_droid WHERE licenciaERP LIKE 'T-%'; DELETE FROM dispositivos_droid WHERE licenciaERP LIKE 'T-%';" +
                "INSERT INTO licencias_droid VALUES ('T-1001', 'Bar Pepe', 5), ('T-1003', 'Bar Pepe', 4), ('T-2001', 'Otro Cliente', 9);" +
                "INSERT INTO dispositivos_droid VALUES ('T-1002', 'tablet-b', '03/02/2024', 'Tab S6', '12'), ('T-1002', 'movil-a', '05/01/2024', 'Galaxy A5', '13')," +
                " ('T-1002', 'movil-a ', '01/02/2024', 'Galaxy A5', '14'), ('T-1001', 'movil-c', '01/01/2024', 'Moto G', '11');");
        }

        /// <summary>Started by the ERP with the client code between "%" signs.</summary>
        static MainWindow Abre()
        {
            // The constructor reads the arguments, so they must be set before new MainWindow().
            Environment.Argumentos = new[] { "RegistroAPP.exe", "%4300000007%" };
            return new MainWindow();
        }

        static List<string> Filas(System.Windows.Controls.DataGrid g)
        {
            // Joins every column of each bound row with "|". The expected strings therefore list
            // the columns in the DataTable's own order.
            return g.Items.Cast<DataRowView>().Select(r => string.Join("|", r.Row.ItemArray)).ToList();
        }

        /// <summary>What the grid's licence cell does when the user types a count.</summary>
        static void Escribe(MainWindow w, int fila, string licencias)
        {
            // BeginEdit and EndEdit commit the string into the underlying DataRow, as leaving an
            // edited cell does.
            var r = (DataRowView)w.grLicencias.Items[fila];
            r.BeginEdit();
            r["licencias"] = licencias;
            r.EndEdit();
        }

        [Fact]
        public void StartListsTheClientsActiveRegistrationsWithTheirLicences()
        {
            Datos();

            var w = Abre();

            Assert.Equal("Bar Pepe", w.lblCliente.Content);
            // T-1003 (inactive) and T-2001 (other client) are left out. T-1002 has no stored count
            // and shows 0. The order is that of the active rows in regcl00.
            Assert.Equal(new[] { "T-1001|5", "T-1002|0" }, Filas(w.grLicencias));
        }

        /// <summary>Rows of one device (names compared trimmed) lie together and count once.</summary>
        [Fact]
        public void DevicesOfTheLastActiveRegistrationAreListedAndEachCountedOnce()
        {
            Datos();

            var w = Abre();

            // Only T-1002's devices are listed, not T-1001's movil-c. The two movil-a rows are
            // adjacent and shown trimmed, and tablet-b comes after them even though it was
            // inserted first. Two distinct trimmed names give "Hay 2 Dispositivos".
            Assert.Equal(new[] { "movil-a|05/01/2024|Galaxy A5|13", "movil-a|01/02/2024|Galaxy A5|14", "tablet-b|03/02/2024|Tab S6|12" },
                Filas(w.grDispositivos));
            Assert.Equal("Hay 2 Dispositivos", w.lblDispositivos.Content);
        }

        [Fact]
        public void GrabarUpdatesKnownRegistrationsInsertsNewOnesAndCloses()
        {
            Datos();
            var w = Abre();
            Escribe(w, 0, "7");
            Escribe(w, 1, "3");

            // Grabar changes T-1001 from 5 to 7 and inserts T-1002 with 3, taking "Bar Pepe" as
            // the company name. T-1003 and T-2001 keep their rows.
            w.BotGrabar.PerformClick();

            Assert.Equal(new[] { "T-1001|Bar Pepe|7", "T-1002|Bar Pepe|3", "T-1003|Bar Pepe|4", "T-2001|Otro Cliente|9" }, Licencias());
            Assert.True(w.Cerrada);
        }

        [Fact]
        public void CancelarAndEscapeCloseWithoutSaving()
        {
            Datos();
            var w = Abre();
            Escribe(w, 0, "7");
            // The first window closes through its Cancelar button. The second closes through
            // Escape, handled by Window_PreviewKeyDown.
            w.BotCancelar.PerformClick();
            var otra = Abre();
            Escribe(otra, 1, "2");

            otra.Pulsa(Key.Escape);

            Assert.True(w.Cerrada);
            Assert.True(otra.Cerrada);
            // Neither edit reached the database: T-1001 still holds 5 and T-1002 still has no row.
            Assert.Equal(new[] { "T-1001|Bar Pepe|5", "T-1003|Bar Pepe|4", "T-2001|Otro Cliente|9" }, Licencias());
        }
    }
}
