/*
 * Runs the real application end to end through the Updater helper. Each test writes server.dat in
 * the application folder, or leaves it out, then starts the app and drives its buttons and message
 * box. It then checks the list box, the checkbox, the stub log and the files on disk. Files
 * created in the shared folder are removed in finally blocks.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Xunit;

namespace QUATAREL_P1X.Tests
{
    public class UpdaterTests
    {
        static readonly string ServerDat = Path.Combine(Updater.Folder, "server.dat");
        static readonly string Cab = Path.Combine(Updater.Folder, "dpnxpatch.cab");

        /// <summary>
        /// Writes the server address first and the file name second, which startup reads as entries
        /// 0 and 1.
        /// </summary>
        static void WriteServerDat(string server) =>
            File.WriteAllLines(ServerDat, new[] { server, "dpnxpatch.cab" }, Encoding.GetEncoding(932));

        [Fact]
        public void UpdateDownloadsExpandsAndListsThePatchThenStartsT7XOnClose()
        {
            // Cabinet packs two named files into a temporary folder, and Serve hosts that folder
            // on a loopback port whose base address becomes the server line.
            WriteServerDat(Updater.Serve(Updater.Cabinet("p1xfile-a.txt", "p1xfile-b.dat")));
            var t7x = Path.Combine(Updater.Folder, "QUATAREL-T7X.exe");
            try
            {
                using (var app = new Updater())
                {
                    // The stub executable is copied in, so that launching it writes its command
                    // line to the stub log.
                    File.Copy(Path.Combine(Updater.Folder, "../../../../../stubs/bin/QUATAREL-T7X.exe"), t7x, true);
                    Updater.Wait(() => app.On(() => app.Form.Button2.Enabled));
                    app.Click(app.Form.Button2);
                    app.Answer(DialogResult.No);
                    Updater.Wait(() => app.Items.Last() == "最新版が適用されました。");
                    // The extracted names are expected as the fifth and sixth list entries, in the
                    // order they were packed.
                    Assert.Equal(new[] { "p1xfile-a.txt", "p1xfile-b.dat" }, app.Items.Skip(4).Take(2));
                    Assert.True(File.Exists(Path.Combine(Updater.Folder, "p1xfile-a.txt")));
                    Assert.True(app.On(() => app.Form.CheckBox1.Checked && app.Form.CheckBox1.Enabled));
                    app.Click(app.Form.Button1);
                    // Closing with the checkbox checked launches the executable; the stub logs its
                    // name followed by a space and no arguments.
                    Updater.Wait(() => File.Exists(app.Log) && app.StubLog.Contains("QUATAREL-T7X.exe "));
                }
                // After disposal, the shutdown handler has deleted the downloaded cabinet.
                Assert.False(File.Exists(Cab));
            }
            finally
            {
                // Path.Combine returns ServerDat and t7x unchanged because they are already
                // rooted, while the bare names resolve into the application folder.
                foreach (var file in new[] { ServerDat, t7x, "p1xfile-a.txt", "p1xfile-b.dat" })
                    File.Delete(Path.Combine(Updater.Folder, file));
            }
        }

        [Fact]
        public void AFailedDownloadListsTheFailureAndEnablesStartAgain()
        {
            // Serve keeps only the last path segment, so the request looks for dpnxpatch.cab
            // directly in the temp folder and gets 404 when no such file is there.
            var server = Updater.Serve(Path.GetTempPath()) + "missing/";
            WriteServerDat(server);
            try
            {
                using (var app = new Updater())
                {
                    Updater.Wait(() => app.On(() => app.Form.Button2.Enabled));
                    app.Click(app.Form.Button2);
                    app.Answer(DialogResult.Yes);
                    Updater.Wait(() => app.Items.Last() == "最新版の適用に失敗しました。");
                    Assert.True(app.On(() => app.Form.Button2.Enabled && !app.Form.CheckBox1.Checked));
                    // On failure, the full download address is passed to explorer.exe, which the
                    // stub logs.
                    Updater.Wait(() => app.StubLog.Contains($"explorer.exe {server}dpnxpatch.cab"));
                }
            }
            finally
            {
                File.Delete(ServerDat);
            }
        }

        [Fact]
        public void StartWithoutServerDatUsesTheDefaultServerAndPromptsAfterFiveTicks()
        {
            // A stale cabinet is present and no server.dat exists, so startup must delete the
            // cabinet and use the defaults.
            File.WriteAllText(Cab, "old patch");
            using (var app = new Updater())
            {
                Assert.False(File.Exists(Cab));
                Assert.Equal("http://update-server.example/quatarel/", Module1.DownloadServer);
                Assert.Equal("dpnxpatch.cab", Module1.DownloadFile);
                Assert.False(app.On(() => app.Form.Button1.Enabled || app.Form.Button2.Enabled));
                // At 500 ms per tick, five ticks take about 2.5 seconds, well within the 15-second
                // wait.
                Updater.Wait(() => app.On(() => app.Form.Button1.Enabled && app.Form.Button2.Enabled));
                Assert.Equal("QUATAREL-T7Xを終了していることを確認して、開始してください。", app.Items.Last());
            }
        }
    }
}
