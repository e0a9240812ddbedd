using System.Windows.Forms;

internal static class Program
{
    // The program's start: Initial builds the windows, then the message loop runs until the
    // main window is closed.
    private static void Main()
    {
        CodeAlg.Initial();
        Application.Run();
    }
}
