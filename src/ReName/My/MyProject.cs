using System;
using System.Windows.Forms;

namespace Rename.My
{
	// The part of Visual Basic's My namespace that this program uses: Form1 moves files through
	// MyProject.Computer.FileSystem. Main starts the program with Form1.
	internal static class MyProject
	{
		internal static readonly Microsoft.VisualBasic.Devices.Computer Computer = new Microsoft.VisualBasic.Devices.Computer();

		[STAThread]
		private static void Main()
		{
			Application.Run(new Form1());
		}
	}
}
