using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Threading.Tasks;
using System.Windows.Forms;
using Xunit;

namespace QUATAREL_P1X.Tests
{
    /// <summary>
    /// Runs QUATAREL-P1X's own start (My.MyApplication.Main) on a UI thread of its own and drives
    /// its Form1 from the test's thread. The stand-ins' lines go to a log of the test's own.
    /// </summary>
    sealed class Updater : IDisposable
    {
        public static readonly string Folder = Module1.GetAppPath();
        public readonly string Log = Path.GetTempFileName();
        readonly Thread thread;
        public readonly Form1 Form;

        // Opens the display on the test's thread first: opened first by the application
        // framework's own thread, it was seen to fail under the test host now and then.
        static Updater() => _ = SystemInformation.MenuAccessKeysUnderlined;

        public Updater()
        {
            var stubs = Path.GetFullPath(Path.Combine(Folder, "../../../../../stubs/bin"));
            if (!Environment.GetEnvironmentVariable("PATH").StartsWith(stubs))
                Environment.SetEnvironmentVariable("PATH", stubs + ":" + Environment.GetEnvironmentVariable("PATH"));
            Environment.SetEnvironmentVariable("QUATAREL_STUB_LOG", Log);
            thread = new Thread(() => My.MyApplication.Main(new string[0]));
            thread.SetApartmentState(ApartmentState.STA);
            thread.Start();
            Form = Wait(() => Application.OpenForms.OfType<Form1>().FirstOrDefault());
        }

        public T On<T>(Func<T> read) => (T)Form.Invoke(read);

        public void Click(Button button) => Form.BeginInvoke(new Action(button.PerformClick));

        public string[] Items => On(() => Form.ListBox1.Items.Cast<object>().Select(o => o.ToString()).ToArray());

        public string[] StubLog => File.ReadAllLines(Log);

        /// <summary>Answers the message box that the program shows next.</summary>
        public void Answer(DialogResult result)
        {
            var box = Wait(() => Application.OpenForms.Cast<Form>().FirstOrDefault(f => !(f is Form1)));
            box.Invoke(new Action(() => box.DialogResult = result));
        }

        public static T Wait<T>(Func<T> read)
        {
            var until = DateTime.Now.AddSeconds(15);
            T value;
            while ((value = read()) == null || value.Equals(false))
            {
                Assert.True(DateTime.Now < until, "timed out");
                Thread.Sleep(50);
            }
            return value;
        }

        public void Dispose()
        {
            if (thread.IsAlive) Form.BeginInvoke(new Action(Form.Close));
            thread.Join(10000);
            File.Delete(Log);
        }

        /// <summary>A static HTTP server on 127.0.0.1 for the files of one folder; others are 404.</summary>
        public static string Serve(string folder)
        {
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            var port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            var listener = new HttpListener();
            listener.Prefixes.Add($"http://127.0.0.1:{port}/");
            listener.Start();
            Task.Run(() =>
            {
                while (true)
                {
                    var context = listener.GetContext();
                    var file = Path.Combine(folder, Path.GetFileName(context.Request.Url.AbsolutePath));
                    if (File.Exists(file))
                    {
                        var bytes = File.ReadAllBytes(file);
                        context.Response.OutputStream.Write(bytes, 0, bytes.Length);
                    }
                    else context.Response.StatusCode = 404;
                    context.Response.Close();
                }
            });
            return $"http://127.0.0.1:{port}/";
        }

        /// <summary>A patch cabinet made with gcab from files of the given names.</summary>
        public static string Cabinet(params string[] names)
        {
            var folder = Path.Combine(Path.GetTempPath(), "p1x-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            foreach (var name in names) File.WriteAllText(Path.Combine(folder, name), name);
            var gcab = Process.Start(new ProcessStartInfo("gcab", "-c dpnxpatch.cab " + string.Join(" ", names))
            { WorkingDirectory = folder, UseShellExecute = false });
            gcab.WaitForExit();
            foreach (var name in names) File.Delete(Path.Combine(folder, name));
            return folder;
        }
    }
}
