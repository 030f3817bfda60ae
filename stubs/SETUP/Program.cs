// Stand-in for SETUP.exe, the product's installer: an outside program that is not part of these
// files. It installs nothing; it only says what it is and the folder it was started in.
using System;

namespace SETUP
{
    internal static class Program
    {
        public static void Main()
        {
            Console.WriteLine("SETUP.exe installer stand-in, started in " + Environment.CurrentDirectory);
        }
    }
}
