/*
 * Launches NS\SETUP.exe as a separate process and returns without waiting for it to finish.
 */
using System;
using System.Diagnostics;
using Microsoft.VisualBasic.CompilerServices;

namespace WelbeVan
{
    [StandardModule]
    internal sealed class Module1
    {
        [STAThread]
        public static void Main()
        {
            Process.Start("NS\\SETUP.exe");
        }
    }
}
