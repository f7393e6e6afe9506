/*
 * Hosts a Frame and swaps its content in response to clicks and list selections, passing a new
 * page instance to Frame.Navigate in each handler; the exit handler closes the window instead.
 */
using RecursosZalterio.Pages;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;

namespace RecursosZalterio {
    public partial class MainWindow : Window {
        
        public MainWindow() {
            InitializeComponent();
            
        }

        private void Label_MouseUp(object sender, MouseButtonEventArgs e) {
            Frame.Navigate(new Inicio());
        }

        private void ListImpresoras_Selected(object sender, RoutedEventArgs e) {
            
            Frame.Navigate(new CleanPrinters());
        }

        /// <summary>
        /// Shows Inicio as soon as the Frame is initialized, so the window does not open with an
        /// empty frame.
        /// </summary>
        private void Frame_Initialized(object sender, EventArgs e) {
            Frame.Navigate(new Inicio());
        }

        private void Bot_Salir(object sender, MouseButtonEventArgs e) {
            Close();
        }

        private void ListSesiones_Selected(object sender, MouseButtonEventArgs e) {

            Frame.Navigate(new LogoffSesiones());
        }

        private void ListSesiones_Selected_1(object sender, RoutedEventArgs e) {
        }
    }
}
