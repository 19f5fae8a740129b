/*
 * Runs a small update window. After the form is shown, Timer1 counts five ticks, then asks the
 * user to make sure the companion executable has exited and unlocks both buttons. Button2
 * downloads a cabinet file from DownloadServer plus DownloadFile into the application folder,
 * unpacks it there with expand.exe and lists each extracted file name. Success ticks CheckBox1,
 * and when CheckBox1 is ticked, closing the form launches the companion executable if it is
 * present.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using static QUATAREL_P1X.Module1;

namespace QUATAREL_P1X
{
	public partial class Form1
	{
		/// <summary>
		/// Counts ticks since the form was shown and is reset in Form1_Shown.
		/// </summary>
		private int tickCount;

        private void Button1_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void Form1_FormClosing(object sender, FormClosingEventArgs e)
        {
            // Exceptions are swallowed so that a failed launch never blocks closing.
            try
            {
                if (CheckBox1.Checked & File.Exists($"{GetAppPath()}\\QUATAREL-T7X.exe"))
                {
                    _ = Interaction.Shell($"{GetAppPath()}\\QUATAREL-T7X.exe", AppWinStyle.NormalFocus);
                }
            }
            catch (Exception)
            {
            }
        }

        private void Form1_Shown(object sender, EventArgs e)
        {
            Timer1.Enabled = true;
            tickCount = 0;
        }

        private void Timer1_Tick(object sender, EventArgs e)
        {
            tickCount++;
            // Runs only once, because the timer is disabled here and the count stops at 5.
            if (tickCount == 5)
            {
                _ = ListBox1.Items.Add("QUATAREL-T7Xを終了していることを確認して、開始してください。");
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1;
                Timer1.Enabled = false;
                Button2.Enabled = true;
                Button1.Enabled = true;
            }
        }

        private void Button2_Click(object sender, EventArgs e)
        {
            if (Environment.OSVersion.Platform != PlatformID.Win32NT && Interaction.MsgBox("自動更新はNT系列のみ可能です。\r\n差分ファイルを開きますか？", MsgBoxStyle.YesNo, "NT系列ではありません。") == MsgBoxResult.Yes)
            {
                _ = Interaction.Shell($"explorer.exe {DownloadServer}{DownloadFile}", AppWinStyle.NormalFocus);
            }

            using var wc = new WebClient();
            // Button2 is re-enabled only on failure and Button1 at the end, so a successful update
            // cannot be run a second time.
            Button1.Enabled = false;
            Button2.Enabled = false;

            try
            {
                _ = ListBox1.Items.Add("最新データをダウンロードしています。");
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1;
                // Refresh repaints the list now, because the download and unpack below block the
                // UI thread.
                ListBox1.Refresh();
                wc.DownloadFile(DownloadServer + DownloadFile, GetAppPath() + "\\dpnxpatch.cab");

                _ = ListBox1.Items.Add("最新データを展開しています。");
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1;
                ListBox1.Refresh();

                var psi = new ProcessStartInfo();
                psi.FileName = "expand.exe";
                psi.RedirectStandardInput = false;
                psi.RedirectStandardOutput = true;
                psi.UseShellExecute = false;
                psi.CreateNoWindow = true;
                psi.Arguments = $"\"{GetAppPath()}\\dpnxpatch.cab\" -F:* \"{GetAppPath()}\"";
                var proc = Process.Start(psi);

                while (!proc.StandardOutput.EndOfStream)
                {
                    var line = proc.StandardOutput.ReadLine();
                    // Only lines that hold a backslash count as paths, and the text after the last
                    // backslash is listed; for example, a line ending in \app\data.bin adds
                    // data.bin.
                    if (line.Contains("\\"))
                    {
                        _ = ListBox1.Items.Add(line.Substring(line.LastIndexOf("\\") + 1));
                    }
                }
                proc.WaitForExit();
                // A nonzero exit code becomes an exception so that the catch below reports the
                // failure.
                if (proc.ExitCode != 0) throw new InvalidDataException($"expand.exe: {proc.ExitCode}");

                _ = ListBox1.Items.Add("最新版が適用されました。");
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1;
                CheckBox1.Checked = true;
                CheckBox1.Enabled = true;
            }
            catch (Exception)
            {
                _ = ListBox1.Items.Add("最新版の適用に失敗しました。");
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1;
                CheckBox1.Checked = false;
                Button2.Enabled = true;
            }

            Button1.Enabled = true;
        }

    }
}
