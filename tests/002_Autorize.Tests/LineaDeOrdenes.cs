// Test double of System.Environment for the parts that read their command line (002 Autorize:
// company, client, file and default code; 019 RegistroAPP: client code). Declared in the test
// assembly, it takes the place of mscorlib's for the code compiled here (warning CS0436), so a test
// starts the window with the command line the calling program would give it rather than the test
// host's own.
namespace System
{
    public static class Environment
    {
        /// <summary>The program's name, then its arguments.</summary>
        public static string[] Argumentos = { "programa.exe" };

        public static string[] GetCommandLineArgs() { return (string[])Argumentos.Clone(); }
    }
}
