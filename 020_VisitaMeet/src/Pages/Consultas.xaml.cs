/*
 * Lists the accounts whose code begins with 43 from the company's ges10 file, sorted by name, when
 * the page loads. It reads the folder and company code from GB, so the active company must already
 * be located.
 */
using System.Data;
using System.Windows;
using System.Windows.Controls;
using Microsoft.VisualBasic;
using WelraNex;

namespace VisitaMeet
{
    /// <summary>
    /// Lists the client accounts (codes 43...) of ges10, as the Clientes window writes them.
    /// </summary>
    public partial class Consultas : Page
    {
        public Consultas()
        {
            InitializeComponent();
        }

        private void Page_Loaded(object sender, RoutedEventArgs e)
        {
            DataTable dt = new DataTable();
            dt.Columns.Add("codigo");
            dt.Columns.Add("nombre");
            dt.Columns.Add("poblacion");
            dt.Columns.Add("telefonos");
            dt.Columns.Add("agente");
            dt.Columns.Add("zona");

            NSFile miFic = new NSFile();
            // The file name is the company folder, "\ges10", the company code and the file
            // extension from GB.DBformat. The folder is also passed as the second argument.
            miFic.OpenFile(JalviRen.GB.Direc + "\\ges10" + JalviRen.GB.Comun + JalviRen.GB.DBformat, JalviRen.GB.Direc);
            // Only the 43 codes are kept, and rows then run in name order. The file is closed
            // before the table is bound, so the grid holds copied values.
            miFic.Filter("codigo like 43*");
            miFic.Sort("nombre");
            miFic.MoveFirst();
            while (!miFic.Eof)
            {
                dt.Rows.Add(Strings.Trim(miFic.Fields["codigo"]), Strings.Trim(miFic.Fields["nombre"]),
                    Strings.Trim(miFic.Fields["poblacion"]), Strings.Trim(miFic.Fields["telefonos"]),
                    Strings.Trim(miFic.Fields["agente"]), Strings.Trim(miFic.Fields["zona"]));
                miFic.MoveNext();
            }
            miFic.CloseDB();
            GrClientes.ItemsSource = dt.DefaultView;
        }
    }
}
