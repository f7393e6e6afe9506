using System.Windows;
using System.Windows.Controls;
using JalviRen;

namespace Autorize
{
    public partial class App : Application
    {
    }
}
