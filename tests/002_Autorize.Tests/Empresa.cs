using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using Microsoft.Win32;
using WF = System.Windows.Forms;

/// <summary>
/// Shared by the tests of the C# .nsd parts (002, 013, 019, 020 link it): a company data folder
/// holding the tables a test writes, the registry pointing NSGUTIL's LocalizaEMpresa at it, and
/// answers to the dialogs the jobs open: NSGUTIL's pick lists (WinForms) and the WPF windows.
/// </summary>
static class Empresa
{
    private static RegistryKey clave;

    /// <summary>A new folder for company 01 ("total01.gnt" names it), active in the registry.</summary>
    public static string Prepara(string nombre)
    {
        string dir = Path.Combine(Path.GetTempPath(), "nsn-" + Guid.NewGuid().ToString("N"));
        Directory.CreateDirectory(Path.Combine(dir, "tmp"));
        File.WriteAllText(Path.Combine(dir, "total01.gnt"), nombre + "\r\n", Encoding.GetEncoding("iso-8859-1"));
        // The key stays open: Mono then keeps these values for this process, whatever other test
        // processes write to the registry meanwhile.
        if (clave == null) clave = Registry.CurrentUser.CreateSubKey("SOFTWARE\\NSN\\Contanet_Gestion\\Settings");
        clave.SetValue("DATOS_DIR", dir);
        clave.SetValue("Active", "total01.gnt");
        clave.SetValue("Exe_Dir", dir);
        System.Windows.Window.Respuestas.Clear();
        return dir;
    }

    /// <summary>A table file of the .nsd stand-in: the header line, then one line per record (fields TAB-separated).</summary>
    public static void Tabla(string dir, string fichero, params string[] lineas)
    {
        File.WriteAllText(Path.Combine(dir, fichero), string.Join("\n", lineas) + "\n");
    }

    /// <summary>The records of a table file, each as its fields joined by "|".</summary>
    public static string[] Registros(string dir, string fichero)
    {
        return File.ReadAllLines(Path.Combine(dir, fichero)).Skip(1).Where(l => l != "").Select(l => l.Replace('\t', '|')).ToArray();
    }

    /// <summary>What the next WPF dialog of type T does while shown.</summary>
    public static void Responde<T>(Action<T> accion) where T : System.Windows.Window
    {
        System.Windows.Window.Respuestas.Enqueue(w => accion((T)w));
    }

    /// <summary>
    /// In the next pick list: notes its rows (texts joined by "|") in vistos, then chooses the
    /// first row showing texto, or cancels when texto is null.
    /// </summary>
    public static void Elige(string texto, List<string> vistos = null)
    {
        var antes = WF.Application.OpenForms.Cast<WF.Form>().ToList();
        var t = new WF.Timer { Interval = 50 };
        t.Tick += (s, e) =>
        {
            WF.Form f = WF.Application.OpenForms.Cast<WF.Form>().FirstOrDefault(x => x.Visible && !antes.Contains(x));
            if (f == null) return;
            t.Stop();
            var lista = (WF.ListView)f.Controls.Find("Lista", true)[0];
            if (vistos != null)
                foreach (WF.ListViewItem i in lista.Items)
                    vistos.Add(string.Join("|", i.SubItems.Cast<WF.ListViewItem.ListViewSubItem>().Select(c => c.Text)));
            if (texto == null)
            {
                ((WF.Button)f.Controls.Find("BotCancelar", true)[0]).PerformClick();
                return;
            }
            f.Controls.Find("Buscar", true)[0].Text = texto;
            ((WF.Button)f.Controls.Find("BotAceptar", true)[0]).PerformClick();
        };
        t.Start();
    }
}
