/*
 * Lists each print queue of the local print server with its pending job count, and empties every
 * queue that has jobs. After emptying, it reloads the list so the counts show the result. Errors
 * from the print system are shown in a message box instead of being thrown.
 */
using System;
using System.Data;
using System.Printing;
using System.Windows;
using System.Windows.Controls;

namespace RecursosZalterio.Pages {
    /// <summary>
    /// Lista las colas de impresión del equipo con sus trabajos pendientes y las vacía.
    /// </summary>
    public partial class CleanPrinters : Page {
        public CleanPrinters() {
            InitializeComponent();
        }

        private void Page_Loaded(object sender, RoutedEventArgs e) {
            CargarImpresoras();
        }

        private void CargarImpresoras() {
            var dt = new DataTable();
            dt.Columns.Add("impresora");
            dt.Columns.Add("trabajos");
            try {
                using (var servidor = new LocalPrintServer()) {
                    foreach (var cola in servidor.GetPrintQueues()) {
                        dt.Rows.Add(cola.FullName, cola.NumberOfJobs);
                    }
                }
            } catch (Exception ex) {
                // Any rows added before the failure stay in the table, and the table is still
                // bound below, so the grid may show a partial list.
                MessageBox.Show(ex.Message, "Impresoras");
            }
            GrImpresoras.ItemsSource = dt.DefaultView;
        }

        private void BotLimpiar_Click(object sender, RoutedEventArgs e) {
            try {
                using (var servidor = new LocalPrintServer()) {
                    foreach (var cola in servidor.GetPrintQueues()) {
                        // Purge removes every job in the queue, not only the selected one; queues
                        // with no jobs are skipped.
                        if (cola.NumberOfJobs > 0) cola.Purge();
                    }
                }
            } catch (Exception ex) {
                MessageBox.Show(ex.Message, "Impresoras");
            }
            // The list is reloaded even when the purge failed, so the grid shows the real counts.
            CargarImpresoras();
        }
    }
}
