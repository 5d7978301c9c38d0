// STAND-IN, not part of the product: Windows Paint (mspaint.exe), where the user pastes the drawing
// that Cuantificador VD's "Enviar a Paint" put on the clipboard. This one only opens a window saying
// what it is; Mono's clipboard does not carry an image to another process, so it shows none.
using System;
using System.Windows.Forms;

namespace Paint
{
	public static class Programa
	{
		[STAThread]
		public static void Main()
		{
			Form F = new Form { Text = "Paint (stand-in)", Width = 420, Height = 120 };
			F.Controls.Add(new Label { Dock = DockStyle.Fill, TextAlign = System.Drawing.ContentAlignment.MiddleCenter,
				Text = "Stand-in for Windows Paint, where the user pastes the drawing the program put on the clipboard." });
			Application.Run(F);
		}
	}
}
