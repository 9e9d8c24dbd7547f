/*
 * Runs the GSM.Modem driver against a Python modem simulator and checks what the simulator saw.
 * SimulatedModem starts the simulator's serve process once for the whole test class, then waits
 * for its /dev/ttyUSB link to appear. Every other simulator call is a short control command that
 * reads the simulator's state back. Each GsmModemTests constructor resets the simulator and
 * initializes the modem before a test runs. Tests then act through the modem and check the
 * simulator's reports, or the reverse.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Text;
using Xunit;

namespace CSharpTests
{
    /// <summary>
    /// The simulated modem (stubs/GsmModem) at a /dev/ttyUSB name of this test run. The test process
    /// runs with LD_PRELOAD=ptyioctl.so (stubs/GsmModem/GsmModem.targets, imported by this project).
    /// </summary>
    public sealed class SimulatedModem : IDisposable
    {
        private readonly string script;
        /// <summary>
        /// The process id keeps the data folder and link name apart from other test runs. The serve
        /// process and every control command get the same --dir.
        /// </summary>
        private readonly string dir = Path.Combine(Path.GetTempPath(), "gsmtest" + Process.GetCurrentProcess().Id);
        private readonly string link = "/dev/ttyUSBtest" + Process.GetCurrentProcess().Id;
        private readonly Process serve;

        public SimulatedModem()
        {
            string root = AppDomain.CurrentDomain.BaseDirectory;
            // BaseDirectory ends with a separator. Trimming it makes GetDirectoryName step up one
            // level: "/a/b/" becomes "/a/b", whose parent is "/a".
            while (!File.Exists(Path.Combine(root, "stubs/GsmModem/gsm_modem.py")))
                root = Path.GetDirectoryName(root.TrimEnd('/'));
            script = Path.Combine(root, "stubs/GsmModem/gsm_modem.py");
            serve = Python("serve", "--link", link);
            // The server runs in the background without being waited on, so this polls for its
            // link for up to 100 × 100 ms, about 10 seconds.
            for (int i = 0; i < 100 && !File.Exists(link); i++)
                System.Threading.Thread.Sleep(100);
            Assert.True(File.Exists(link), "simulated modem did not start");
        }

        private Process Python(params string[] args)
        {
            // Every argument is wrapped in double quotes and joined with spaces, giving "script"
            // "--dir" "dir" followed by the caller's arguments, such as "serve" "--link" "link".
            var psi = new ProcessStartInfo("python3", string.Join(" ", new[] { script, "--dir", dir }.Concat(args).Select(a => "\"" + a + "\"")))
            {
                UseShellExecute = false,
                RedirectStandardOutput = true,
                StandardOutputEncoding = Encoding.UTF8
            };
            // Makes Python write UTF-8, matching StandardOutputEncoding, so Persian text printed
            // by the simulator compares equal to the test's strings.
            psi.EnvironmentVariables["PYTHONUTF8"] = "1";
            return Process.Start(psi);
        }

        /// <summary>Runs a control command of the simulator and returns what it printed.</summary>
        public string Ctl(params string[] args)
        {
            using (Process p = Python(args))
            {
                // Reading all output before WaitForExit keeps the child from blocking on a full
                // stdout pipe.
                string output = p.StandardOutput.ReadToEnd();
                p.WaitForExit();
                return output;
            }
        }

        public void Dispose()
        {
            // The server is stopped first so it no longer holds the link and data folder when they
            // are removed.
            serve.Kill();
            serve.WaitForExit();
            File.Delete(link);
            Directory.Delete(dir, true);
        }
    }

    /// <summary>
    /// xUnit builds a new instance for every test but shares one SimulatedModem across the class,
    /// so the constructor below runs once per test.
    /// </summary>
    public class GsmModemTests : IClassFixture<SimulatedModem>
    {
        private readonly SimulatedModem sim;
        private readonly GSM.Modem modem = new GSM.Modem();

        public GsmModemTests(SimulatedModem sim)
        {
            this.sim = sim;
            // Clears the simulator so earlier tests' sent, delivered or stored messages and
            // settings don't leak into this one.
            sim.Ctl("reset");
            Assert.True(modem.Initialize() == 1, "no modem found: the test host needs LD_PRELOAD=ptyioctl.so (stubs/GsmModem/GsmModem.targets)");
            modem.SetSMSConfig();
        }

        [Fact]
        public void LongPersianTextIsSentInPartsAndArrivesWhole()
        {
            // Four repeats make the text too long for one part, so it goes out in several parts.
            // "sent" prints number, tab, text and newline once, showing the parts were joined back
            // into the whole text.
            string text = string.Concat(Enumerable.Repeat("فاکتور شما با موفقیت ثبت شد. ", 4));
            Assert.True(modem.SendSmsPDU("09121234567", text) >= 0);
            Assert.Equal("09121234567\t" + text + "\n", sim.Ctl("sent"));
        }

        [Fact]
        public void IncomingTwoPartMessageIsReadAsOneAndDeleted()
        {
            string text = string.Concat(Enumerable.Repeat("Your invoice {No. 12} is ready. ", 6));
            // The simulator answers with the storage indexes of the parts it stored: two parts at
            // indexes 1 and 2.
            Assert.Equal("1 2\n", sim.Ctl("deliver", "+989351112233", text));
            var ids = new List<string>();
            var senders = new List<string>();
            var dates = new List<DateTime>();
            var texts = new List<string>();
            var indexes = new List<string>();
            modem.GetReceivedMessages(ids, senders, dates, texts, indexes);
            Assert.Equal(new[] { "+989351112233" }, senders);
            Assert.Equal(new[] { text }, texts);
            // Allows a window around the current time rather than an exact timestamp.
            Assert.InRange(dates[0], DateTime.Now.AddMinutes(-5), DateTime.Now.AddMinutes(1));
            Assert.Equal(new[] { "1", "2" }, indexes);
            foreach (string index in indexes)
                modem.DeleteMsg(index);
            // An empty "sim" listing shows that deleting both indexes removed every stored part.
            Assert.Equal("", sim.Ctl("sim"));
        }

        [Fact]
        public void SendRefusedByTheNetworkIsNegative()
        {
            // With zero credit the simulated network refuses the send. The result must be negative
            // and nothing may show up as sent.
            sim.Ctl("set", "credit", "0");
            Assert.True(modem.SendSmsPDU("09121234567", "test") < 0);
            Assert.Equal("", sim.Ctl("sent"));
        }

        [Fact]
        public void SignalNetworkAndUssdAnswersAreRead()
        {
            Assert.Equal(21, modem.CheckSignal());
            Assert.Equal(1.1, modem.CheckNetwork());
            Assert.Equal("مانده اعتبار سیم کارت شما 100000 ریال است.", modem.USSDRun("*140*11#"));
        }
    }
}
