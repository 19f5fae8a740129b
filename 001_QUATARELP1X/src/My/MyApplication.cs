/*
 * Runs the Visual Basic application framework as the program's entry point, with one instance at a
 * time and Form1 as the main form. The Startup handler runs before the form is shown: it removes a
 * leftover patch cabinet and fills Module1's download server and file name from server.dat,
 * falling back to built-in defaults on any exception. The Shutdown handler removes the cabinet
 * again once the form has closed.
 */
using System;
using IO = System.IO;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.Devices;
using QUATAREL_P1X.My;
using static Microsoft.VisualBasic.CompilerServices.Conversions;

namespace QUATAREL_P1X.My
{
	[EditorBrowsable(EditorBrowsableState.Never)]
	internal class MyApplication : WindowsFormsApplicationBase
    {
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        [DebuggerHidden()]
        [STAThread()]
        internal static void Main(string[] Args)
        {
            // This must run before any control is created; Run then raises Startup and builds the
            // main form through OnCreateMainForm.
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(UseCompatibleTextRendering);
            MyProject.Application.Run(Args);
        }

        private void MyApplication_Shutdown(object sender, EventArgs e)
        {
            try
            {
                // Errors such as a locked file are swallowed so they cannot interrupt shutdown.
                IO.File.Delete(Module1.GetAppPath() + "\\dpnxpatch.cab");
            }
            catch (Exception)
            {
            }
        }

        private void MyApplication_Startup(object sender, StartupEventArgs e)
        {
            try
            {
                IO.File.Delete(Module1.GetAppPath() + "\\dpnxpatch.cab");
                // One try block covers the read and both indices, so a missing file or a short
                // array leads to both defaults in the catch; values from the file and defaults are
                // never mixed.
                Module1.LoadtoArray(Module1.GetAppPath() + "\\server.dat", ref Module1.Loadini);
                Module1.DownloadServer = Module1.Loadini[0].ToString();
                Module1.DownloadFile = Module1.Loadini[1].ToString();
            }
            catch (Exception)
            {
                Module1.DownloadServer = "http://update-server.example/quatarel/";
                Module1.DownloadFile = "dpnxpatch.cab";
            }
        }

        [DebuggerStepThrough()]
		public MyApplication() : base(global::Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
		{
			Shutdown += MyApplication_Shutdown;
			Startup += MyApplication_Startup;
			IsSingleInstance = true;
			EnableVisualStyles = true;
			SaveMySettingsOnExit = false;
			// The process ends when Form1 closes, which is when Shutdown runs.
			ShutdownStyle = global::Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses;
		}

		[DebuggerStepThrough()]
		protected override void OnCreateMainForm()
		{
			// This is the default Form1 instance, which the tests find through
			// Application.OpenForms.
			MainForm = MyProject.Forms.Form1;
		}
	}
}
