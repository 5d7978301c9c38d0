/*
 * Checks clsInicio's registry read and folder copy against real side effects, using a registry key
 * and a temporary folder tree that each test creates and removes in its finally block.
 */
using System.IO;
using Microsoft.Win32;
using PuWinPlusa;
using Xunit;

namespace PuWinPlusa.Tests
{
	public class clsInicioTests
	{
		// A key of its own under HKLM\Software\Mellenor (Mono's file-backed registry), removed afterwards.
		const string Sistema = "PuWinPlusa.Tests";

		[Fact]
		public void LeeRegistry_LeeLocalMachineOElValorPorOmision()
		{
			// Records whether the Mellenor key already existed, so cleanup removes only what this
			// test created.
			bool HabiaMellenor = Registry.LocalMachine.OpenSubKey("Software\\Mellenor") != null;
			// With no key for Sistema, the call falls back to the given default "0".
			Assert.Equal("0", clsInicio.LeeRegistry(Sistema, "ActualizacionCentralizadaPUWin+", "0", false));
			RegistryKey K = Registry.LocalMachine.CreateSubKey("Software\\Mellenor\\" + Sistema);
			try
			{
				// The key now exists but the value doesn't, so the default is still expected.
				Assert.Equal("0", clsInicio.LeeRegistry(Sistema, "ActualizacionCentralizadaPUWin+", "0", false));
				K.SetValue("RutaActualizacionPUWin+", "/srv/puwin");
				Assert.Equal("/srv/puwin", clsInicio.LeeRegistry(Sistema, "RutaActualizacionPUWin+", "", false));
			}
			finally
			{
				K.Close();
				Registry.LocalMachine.DeleteSubKeyTree(HabiaMellenor ? "Software\\Mellenor\\" + Sistema : "Software\\Mellenor");
			}
		}

		[Fact]
		public void CopiaArchivos_CopiaArchivosYSubcarpetasNombrandoCadaArchivo()
		{
			string Raiz = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
			string Origen = Path.Combine(Raiz, "srv"), Destino = Path.Combine(Raiz, "app");
			Directory.CreateDirectory(Path.Combine(Origen, "Sub"));
			File.WriteAllText(Path.Combine(Origen, "PuWinPlus.exe"), "nueva");
			File.WriteAllText(Path.Combine(Origen, "Sub", "Dato.txt"), "dato");
			// CopiaArchivos reports progress through the static form F, so F is assigned and shown
			// before copying.
			clsInicio.F = new frmCopiar();
			try
			{
				clsInicio.F.Show();
				clsInicio.CopiaArchivos(Origen + "\\", Destino + "\\");
				Assert.Equal("nueva", File.ReadAllText(Path.Combine(Destino, "PuWinPlus.exe")));
				Assert.Equal("dato", File.ReadAllText(Path.Combine(Destino, "Sub", "Dato.txt")));
				// The label keeps the last name shown, so the file in Sub is expected to be named
				// after PuWinPlus.exe.
				Assert.Equal("Dato.txt", clsInicio.F.LblArchivo.Text);
			}
			finally
			{
				clsInicio.F.Dispose();
				Directory.Delete(Raiz, true);
			}
		}
	}
}
