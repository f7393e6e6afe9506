using System.Windows;

namespace RecursosZalterio {
    public partial class App : Application {
    }
}
