/*
 * Shares the download address parts that Form1 joins into a URL. GetAppPath gives the running
 * assembly's folder, and LoadtoArray clears a list and refills it with a file's lines.
 */
using System;
using System.Collections;
using System.IO;
using System.Reflection;
using System.Text;

namespace QUATAREL_P1X
{
    internal static class Module1
	{
        public static string DownloadServer;
        public static string DownloadFile;
		public static ArrayList Loadini = new ArrayList();

		public static void LoadtoArray(string Filename, ref ArrayList Array)
        {
            var sr = new StreamReader(Filename, Encoding.GetEncoding(932));
            Array.Clear();

            // Peek returns -1 at the end of the file, and the lines are decoded with code page
            // 932.
            while (sr.Peek() > -1)
            {
                _ = Array.Add(sr.ReadLine());
            }

            sr.Close();
        }

        public static string GetAppPath()
        {
            string path = Assembly.GetExecutingAssembly().Location;
            return Path.GetDirectoryName(path);
        }

    }
}
