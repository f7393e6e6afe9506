using System.Windows;

namespace VisitaMeet
{
    public partial class App : Application
    {
    }
}
