/*
 * Start page that shows the name of the computer the program runs on.
 */
using System;
using System.Windows.Controls;

namespace RecursosZalterio.Pages {
    public partial class Inicio : Page {
        public Inicio() {
            InitializeComponent();
            LblEquipo.Text = "Equipo: " + Environment.MachineName;
        }
    }
}
