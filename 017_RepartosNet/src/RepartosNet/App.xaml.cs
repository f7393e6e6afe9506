using System.Windows;

namespace PubliWeb {
    public partial class App : Application {
    }
}
