using System.Windows;

namespace HelpMe
{
    public partial class App : Application
    {
    }
}
