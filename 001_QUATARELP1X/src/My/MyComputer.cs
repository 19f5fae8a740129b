using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic.ApplicationServices; using Microsoft.VisualBasic.CompilerServices; using Microsoft.VisualBasic.Devices; using QUATAREL_P1X.My; using static Microsoft.VisualBasic.CompilerServices.Conversions;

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
