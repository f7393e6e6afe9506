using System.Runtime.CompilerServices;
using System.Windows;

[assembly: InternalsVisibleTo("021_WebUsuario.Tests")]

namespace WebUsuario
{
    public partial class App : Application
    {
    }
}
