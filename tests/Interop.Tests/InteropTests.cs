/*
 * Runs the built WelbeVan.exe under mono in a fresh temporary folder, with or without a copy of
 * SETUP.exe in its NS subfolder, then checks the exit code and whether the installer's line
 * appears in the output. A separate test checks that an AxPlimActive control not yet attached to a
 * form rejects method calls.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Threading.Tasks;
using System.Windows.Forms;
using AxPlimActiveLib;
using Xunit;

namespace Interop.Tests
{
    public class WelbeVanTests
    {
        /// <summary>
        /// Runs the built WelbeVan.exe with mono in a fresh folder and returns its exit code and
        /// everything written to its output, the installer's included.
        /// </summary>
        private static int RunWelbeVan(bool withInstaller, out string output)
        {
            string here = AppDomain.CurrentDomain.BaseDirectory;
            // A GUID-named folder gives each run its own working directory, so an installer copied
            // for one test is never seen by another.
            string folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            if (withInstaller)
            {
                Directory.CreateDirectory(Path.Combine(folder, "NS"));
                // The installer goes under NS relative to the working directory, the place where
                // the first test expects WelbeVan to find it.
                File.Copy(Path.Combine(here, "SETUP.exe"), Path.Combine(folder, "NS", "SETUP.exe"));
            }
            ProcessStartInfo start = new ProcessStartInfo("mono", "\"" + Path.Combine(here, "WelbeVan.exe") + "\"");
            start.WorkingDirectory = folder;
            start.UseShellExecute = false;
            start.RedirectStandardOutput = true;
            start.RedirectStandardError = true;
            using (Process welbeVan = Process.Start(start))
            {
                // Stderr is drained asynchronously while stdout is read, so a full stderr pipe
                // cannot block the child and hang ReadToEnd.
                Task<string> error = welbeVan.StandardError.ReadToEndAsync();
                output = welbeVan.StandardOutput.ReadToEnd() + error.Result;
                // ExitCode can only be read after the process has exited.
                welbeVan.WaitForExit();
                return welbeVan.ExitCode;
            }
        }

        [Fact]
        public void StartsTheInstallerFromTheWorkingDirectory()
        {
            string output;
            Assert.Equal(0, RunWelbeVan(true, out output));
            Assert.Contains("installer stand-in", output);
        }

        [Fact]
        public void FailsWhereNoInstallerIsFound()
        {
            string output;
            Assert.NotEqual(0, RunWelbeVan(false, out output));
            Assert.DoesNotContain("installer stand-in", output);
        }
    }

    public class AxPlimActiveTests
    {
        [Fact]
        public void MethodsThrowUntilTheControlIsAttached()
        {
            // The control is never added to a form, so it has no ActiveX instance behind it.
            AxPlimActive plimActive = new AxPlimActive();
            AxHost.InvalidActiveXStateException thrown = Assert.Throws<AxHost.InvalidActiveXStateException>(() => plimActive.PlimusIsAppValid());
            Assert.Contains("PlimusIsAppValid", thrown.ToString());
        }
    }
}
