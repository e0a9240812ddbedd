using System.Windows.Forms;

namespace modules
{
    internal static class Program
    {
        // The program's start: the file it is given (an associated file opened) goes to the
        // run-time, Initial builds the window, then the message loop runs until it is closed.
        private static void Main(string[] args)
        {
            peremens.RunProj.Arguments = args;
            CodeAlg.Initial();
            Application.Run();
        }
    }
}
