/*
 * Derives the Visual Basic Computer object, adding nothing beyond its base constructor.
 */
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic.Devices;

namespace QUATAREL_P1X.My
{
	[EditorBrowsable(EditorBrowsableState.Never)]
	internal class MyComputer : Computer
	{
        [DebuggerHidden()]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public MyComputer() : base()
        {
		}
	}
}
