// STAND-IN, not part of the product: PuWinPlus.exe, the suite's main program (precios unitarios),
// which is not in this repo. The launcher PuWinPlusa starts it; this one only opens a window saying
// what it is, and starts nothing else.
using System;
using System.Windows.Forms;

namespace PuWinPlus
{
	public static class Programa
	{
		[STAThread]
		public static void Main()
		{
			Form F = new Form { Text = "PuWinPlus (stand-in)", Width = 420, Height = 120 };
			F.Controls.Add(new Label { Dock = DockStyle.Fill, TextAlign = System.Drawing.ContentAlignment.MiddleCenter,
				Text = "Stand-in for PuWinPlus.exe, the suite's main program (not in this repo)." });
			Application.Run(F);
		}
	}
}
