using System;
using System.Windows.Forms;

namespace Rename.My
{
	// Stands in for the My namespace that Visual Basic would generate; Form1 moves files through
	// MyProject.Computer.FileSystem.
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
