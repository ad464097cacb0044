/*
 * Runs Help > Update against a local Python web service that serves a version list, with a program
 * from the stubs folder placed first on PATH, whose log file shows what the update opened in a
 * browser. Update sets BROWSER_LOG and PATH, starts the service unless versions is null, clicks
 * the menu while giving one dialog answer, waits for the log when the answer is Yes, and always
 * kills the service afterwards. The tests cover the same version, a newer version, and no service
 * at all.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace PCS1121.Tests
{
    /// <summary>Help > Update against the stand-in web service, on the port the program asks by default, and the stand-in browser.</summary>
    public class UpdateTests
    {
        private static string Stubs()
        {
            // The folder is searched upward from the test binaries to the first ancestor holding
            // stubs; if there is none, the search fails with an exception at the root.
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            while (!Directory.Exists(Path.Combine(dir, "stubs")))
                dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar));
            return Path.Combine(dir, "stubs");
        }

        private static Process StartService(string versions)
        {
            string list = Filling.TempFile("versions.txt");
            File.WriteAllText(list, versions);
            var service = Process.Start(new ProcessStartInfo("python3", "\"" + Path.Combine(Stubs(), "FileSyncWebService.py") + "\" --port 8731 --versions \"" + list + "\"")
            { UseShellExecute = false, RedirectStandardOutput = true });
            // Reading the service's first output line blocks until the service is up, so the form
            // never queries it too early.
            service.StandardOutput.ReadLine();
            return service;
        }

        private static (System.Collections.Generic.List<string> messages, string browsed) Update(string versions, DialogResult answer)
        {
            string log = Filling.TempFile("browser.log");
            Environment.SetEnvironmentVariable("BROWSER_LOG", log);
            Environment.SetEnvironmentVariable("PATH", Stubs() + Path.PathSeparator + Environment.GetEnvironmentVariable("PATH"));
            Process service = versions == null ? null : StartService(versions);
            try
            {
                using (var form = Ui.Start())
                {
                    var messages = Ui.Answer(() => form.更新UToolStripMenuItem.PerformClick(), answer);
                    // When the answer is Yes, this waits up to 50 × 100 ms, or five seconds, for
                    // the browser program to write its log.
                    for (int i = 0; i < 50 && answer == DialogResult.Yes && !File.Exists(log); i++)
                        Thread.Sleep(100);
                    // A missing log means no browser was started, and null is returned in its
                    // place.
                    return (messages, File.Exists(log) ? File.ReadAllText(log).Trim() : null);
                }
            }
            finally
            {
                // The service is killed in finally, so a failing test does not leave it holding
                // the port.
                if (service != null)
                    service.Kill();
            }
        }

        [Fact]
        public void TheSameVersionIsAlreadyTheNewest()
        {
            // The listed version equals the program's own, so only the up-to-date message appears
            // and no browser runs.
            var (messages, browsed) = Update("PCS1121=1.0.0.0\n", DialogResult.OK);
            Assert.Equal(new[] { "您的程式目前已經是最新版!!" }, messages);
            Assert.Null(browsed);
        }

        [Fact]
        public void ANewerVersionAnsweredYesOpensTheDownloadPage()
        {
            // Entries for other programs are skipped, and the newer version prompts; answering Yes
            // opens the download address.
            var (messages, browsed) = Update("OTHER=3\nPCS1121=1.1.0.0\n", DialogResult.Yes);
            Assert.Equal(new[] { "有新版的程式!!，您是否願意更新" }, messages);
            Assert.Equal("http://203.0.113.10/app", browsed);
        }

        [Fact]
        public void AnUnreachableServiceIsANetworkError()
        {
            // Passing null starts no service, so the request fails and the network error message
            // is shown.
            var (messages, _) = Update(null, DialogResult.OK);
            Assert.Equal(new[] { "網路連線發生錯誤!!" }, messages);
        }
    }
}
