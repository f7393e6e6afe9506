using System.Windows;

namespace EvnoMex
{
    public partial class App : Application
    {
    }
}
