using System.Windows;

namespace RegistroAPP;

public partial class App : Application {
}
