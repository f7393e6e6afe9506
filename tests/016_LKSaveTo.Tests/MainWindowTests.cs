/*
 * Drives LKSaveTo's MainWindow through its generated controls. Each test builds a temp data folder
 * whose company 03 is made active in the registry, picks a slot and clicks Aceptar. The tests then
 * check the slot list, the files copied with 03 renamed to the chosen slot, and the texts gathered
 * in MessageBox.Mostrados. The copy may finish after PerformClick returns. Success is therefore
 * awaited on the window's Cerrada event and failure by polling the message list under its lock.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;
using System.Windows;
using System.Windows.Controls;
using Microsoft.Win32;
using Xunit;

namespace LKSaveTo.Tests
{
    /// <summary>
    /// "Guardar empresa" through MainWindow's own code: the slot list of the data folder and the
    /// copy of the active company into another slot, with the checks that refuse it.
    /// </summary>
    public class MainWindowTests
    {
        /// <summary>
        /// A new GUID-named folder per call, so tests never see each other's files; it is not
        /// deleted afterwards.
        /// </summary>
        static string Carpeta()
        {
            string dir = Path.Combine(Path.GetTempPath(), "lksaveto-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            return dir;
        }

        /// <summary>Company 03 of a data folder, active in the registry as LocalizaEMpresa reads it.</summary>
        static string EmpresaActiva()
        {
            string dir = Carpeta();
            // Written as ISO-8859-1, the encoding these tests also use to read the name back.
            File.WriteAllText(Path.Combine(dir, "total03.gnt"), "Cosechas Tres", Encoding.GetEncoding("iso-8859-1"));
            using (RegistryKey rk = Registry.CurrentUser.CreateSubKey("SOFTWARE\\NSN\\Contanet_Gestion\\Settings"))
            {
                rk.SetValue("DATOS_DIR", dir);
                rk.SetValue("Active", "total03.gnt");
                rk.SetValue("Exe_Dir", dir);
            }
            return dir;
        }

        /// <summary>
        /// Picks the first entry starting with the two digits; an occupied slot reads "NN  name",
        /// so the prefix matches both forms. First throws if no entry matches.
        /// </summary>
        static void Elegir(MainWindow w, string slot)
        {
            w.ListEmpresas.SelectedItem = w.ListEmpresas.Items.Cast<ListBoxItem>().First(i => i.Content.ToString().StartsWith(slot));
        }

        /// <summary>The list looks for "TotalNN.gnt" (the other programs write "totalNN.gnt"; on
        /// Windows both are one file).</summary>
        [Fact]
        public void StartListsTheNinetyNineSlotsOfTheActiveCompanysFolder()
        {
            string dir = EmpresaActiva();
            // The trailing line break and the Ñ check that the name is read as its first line in
            // ISO-8859-1.
            File.WriteAllText(Path.Combine(dir, "Total12.gnt"), "Doce Ñ\r\n", Encoding.GetEncoding("iso-8859-1"));

            var w = new MainWindow();

            Assert.Equal(dir, w.clFolder.Text);
            var slots = w.ListEmpresas.Items.Cast<ListBoxItem>().Select(i => i.Content.ToString()).ToList();
            // Slots 01 to 99, so slot NN sits at index NN-1: slots[2] is 03 and slots[11] is 12.
            Assert.Equal(99, slots.Count);
            Assert.Equal("03", slots[2].Substring(0, 2));
            Assert.Equal("12  Doce Ñ", slots[11]);
            // A slot with no file shows the bare number.
            Assert.Equal("13", slots[12]);
        }

        [Fact]
        public void AceptarCopiesTheCompanyIntoTheChosenSlotOfAnotherFolder()
        {
            string dir = EmpresaActiva();
            string dest = Carpeta();
            // artic04.nsd belongs to another company and must not be copied; renumbered by the
            // same shift (03 to 07) it would have become artic08.nsd.
            File.WriteAllText(Path.Combine(dir, "artic03.nsd"), "codigo\r\nA1\r\n");
            File.WriteAllText(Path.Combine(dir, "artic04.nsd"), "codigo\r\nB1\r\n");
            File.WriteAllText(Path.Combine(dir, "pc03a.hed"), "h");
            File.WriteAllText(Path.Combine(dir, "zz03.hed"), "h");
            File.WriteAllText(Path.Combine(dir, "ElectronicInvoice03.ini"), "[x]");
            foreach (var t in new[] { "c0000", "c0001", "c0010", "c0011" })
            {
                // Record n of each table belongs to company n: record 3 is the active company's.
                var filas = Enumerable.Range(1, 7).Select(n => n + "\t" + t + " empresa " + n);
                // Gives each table a header line and then records 1 to 7, so line n of the file is
                // record n.
                File.WriteAllText(Path.Combine(dir, t + "03.nsd"), "numero\tnombre\n" + string.Join("\n", filas) + "\n");
            }
            var w = new MainWindow();
            w.clFolder.Text = dest;
            Elegir(w, "07");

            w.BotAceptar.PerformClick();
            // Cerrada is set when the window closes after a successful copy; 30 seconds bounds the
            // wait.
            Assert.True(w.Cerrada.Wait(TimeSpan.FromSeconds(30)));

            Assert.Equal("codigo\r\nA1\r\n", File.ReadAllText(Path.Combine(dest, "artic07.nsd")));
            Assert.False(File.Exists(Path.Combine(dest, "artic08.nsd")));
            Assert.True(File.Exists(Path.Combine(dest, "pc07a.hed")));
            Assert.True(File.Exists(Path.Combine(dest, "electronicinvoice07.ini")));
            // The exact file set: zz03.hed and artic04.nsd stay behind, and every copied name is
            // lower case with 03 replaced by 07.
            Assert.Equal(new[] { "artic07.nsd", "c000007.nsd", "c000107.nsd", "c001007.nsd", "c001107.nsd", "electronicinvoice07.ini", "pc07a.hed", "total07.gnt" },
                Directory.GetFiles(dest).Select(Path.GetFileName).OrderBy(f => f, StringComparer.Ordinal));
            Assert.Equal("Cosechas Tres", File.ReadAllText(Path.Combine(dest, "total07.gnt"), Encoding.GetEncoding("iso-8859-1")));
            var c0010 = File.ReadAllLines(Path.Combine(dest, "c001007.nsd"));
            Assert.Equal("3\tc0010 empresa 3", c0010[7]);
            Assert.Equal("3\tc0010 empresa 3", c0010[3]);
            Assert.Contains("PROCESO FINALIZADO CON ÉXITO", MessageBox.Mostrados);
        }

        [Fact]
        public void AceptarWithATableMissingShowsTheErrorAndStopsTheWheel()
        {
            // No c0000 tables are written here, so the copy fails on the first table it needs.
            EmpresaActiva();
            var w = new MainWindow();
            w.clFolder.Text = Carpeta();
            Elegir(w, "07");

            w.BotAceptar.PerformClick();

            // Polled under the list's lock because the failure message can be added from another
            // thread while this test reads.
            Assert.True(SpinWait.SpinUntil(() => { lock (MessageBox.Mostrados) return MessageBox.Mostrados.Any(m => m.StartsWith("No existe la tabla") && m.Contains("c000003.nsd")); }, TimeSpan.FromSeconds(30)));
            // The spinning wheel is hidden again after the failure, and the window stays open.
            Assert.Equal(Visibility.Hidden, w.imgRueda.Visibility);
            Assert.False(w.Cerrada.IsSet);
        }

        [Fact]
        public void AceptarRefusesTheActiveSlotOfTheSameFolderAndAnOccupiedSlotAnsweredNo()
        {
            // The window starts on this folder, so choosing 03 targets the active company's own
            // slot.
            string dir = EmpresaActiva();
            File.WriteAllText(Path.Combine(dir, "Total05.gnt"), "Cinco");
            // A table that would appear as ges0005.nsd if the copy into 05 went ahead.
            File.WriteAllText(Path.Combine(dir, "ges0003.nsd"), "codigo\n");
            var w = new MainWindow();

            Elegir(w, "03");
            w.BotAceptar.PerformClick();
            // No is set only after the first click; it answers the overwrite question for slot 05.
            MessageBox.Respuesta = MessageBoxResult.No;
            Elegir(w, "05");
            w.BotAceptar.PerformClick();
            // Respuesta is static, so it is restored to Yes for the tests that follow.
            MessageBox.Respuesta = MessageBoxResult.Yes;

            Assert.Contains("No puede guardar la empresa de la posición 03 en la posición 03. Debe escoger otro número distinto", MessageBox.Mostrados);
            Assert.Contains("Ya Existe en esta Posición una empresa. ¿Desea aún así continuar?", MessageBox.Mostrados);
            Assert.False(File.Exists(Path.Combine(dir, "ges0005.nsd")));
            Assert.False(w.Cerrada.IsSet);
        }
    }
}
