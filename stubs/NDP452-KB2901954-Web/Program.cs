// Stand-in for NDP452-KB2901954-Web.exe, the .NET Framework 4.5.2 web installer that the
// installer offers to start. The framework is already here: it installs nothing, says so and
// exits 0, so the installer sees it exit.
using System;

namespace NDP452_KB2901954_Web
{
    internal static class Program
    {
        private static int Main()
        {
            Console.WriteLine("NDP452-KB2901954-Web stand-in: .NET Framework 4.5.2 is already installed; nothing to do.");
            return 0;
        }
    }
}
