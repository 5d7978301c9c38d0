/*
 * Launches the main executable from the startup folder, first updating that folder from a
 * centrally configured one when machine-wide registry settings turn this on. Main reads the on/off
 * flag and the central path through LeeRegistry, then compares the last-write times of the local
 * executable and the central copy. If the central copy is newer and the user agrees, Main copies
 * the executable and then the whole central tree with CopiaArchivos, while the static form F shows
 * each file name. Except when the first copy fails, Main then tries to start the executable.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;

namespace PuWinPlusa
{
	public class clsInicio
	{
		/// <summary>
		/// Progress form shared with CopiaArchivos, which writes to its label, so it must be
		/// created before that call.
		/// </summary>
		public static frmCopiar F;

		[STAThread]
		public static void Main()
		{
			string NombreEjecutable2 = "";
			bool EjecutoNueva = false;
			try
			{
				EjecutoNueva = false;
				string sistema = "PUWin+";
				string currentDirectory = Application.StartupPath + "\\";
				string NombreEjecutable = "PuWinPlus.exe";
				NombreEjecutable2 = currentDirectory + NombreEjecutable;
				// With no stored value the default "0" gives false, so the update check is
				// skipped. A stored value that cannot convert to a boolean throws, and the outer
				// catch reports it before the launch is still attempted.
				bool enableserver = Conversions.ToBoolean(clsInicio.LeeRegistry(sistema, "ActualizacionCentralizadaPUWin+", "0", false));
				string rutaactualizacionworld = clsInicio.LeeRegistry(sistema, "RutaActualizacionPUWin+", "", false);
				if (rutaactualizacionworld.Length > 0 && Operators.CompareString(Strings.Right(rutaactualizacionworld, 1), "\\", false) != 0)
				{
					rutaactualizacionworld += "\\";
				}
				if (enableserver)
				{
					if (rutaactualizacionworld.Length == 0 || !Directory.Exists(rutaactualizacionworld))
					{
						MessageBox.Show("Error no ha establecido o no existe la ruta de actualización del sistema. Para establecerla correctamente entre al menú herramientas->Opciones y seleccioné la opción 'Actualización centralizada'.", "Mellenor", MessageBoxButtons.OK);
					}
					else
					{
						string Server = rutaactualizacionworld + NombreEjecutable;
						if (File.Exists(Server))
						{
							// Only a strictly newer central copy leads to the offer; equal times
							// fall through silently.
							if (DateTime.Compare(File.GetLastWriteTime(NombreEjecutable2), File.GetLastWriteTime(Server)) < 0)
							{
								if (MessageBox.Show("Existe una nueva versión del sistema. ¿Desea actualizar su versión del sistema?.", "Mellenor", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == DialogResult.Yes)
								{
									try
									{
										// The executable is copied alone first. If this fails,
										// Main returns without launching anything.
										File.Copy(Server, NombreEjecutable2, overwrite: true);
									}
									catch (Exception ex)
									{
										ProjectData.SetProjectError(ex);
										MessageBox.Show("No se puede actualizar la versión porque está ejecutando otra instancia de precios unitarios Win+. Cierre todas las ejecuciones de precios unitarios que tenga y vuelva a correr el programa para que se pueda actualizar.", "Mellenor");
										ProjectData.ClearProjectError();
										return;
									}
									EjecutoNueva = true;
									clsInicio.F = new frmCopiar();
									clsInicio.F.Show();
									// Copies every central file, including the executable again,
									// into the startup folder.
									clsInicio.CopiaArchivos(rutaactualizacionworld, currentDirectory);
									Application.DoEvents();
									clsInicio.F.Dispose();
									MessageBox.Show("Versión actualizada correctamente. ", "Mellenor");
								}
							}
							else if (DateTime.Compare(File.GetLastWriteTime(NombreEjecutable2), File.GetLastWriteTime(Server)) > 0)
							{
								MessageBox.Show("Tiene instalada una versión más nueva que la que está en la ruta de actualización centralizada. Verifique con el administrador de su sistema.", "Mellenor");
							}
						}
						else
						{
							MessageBox.Show("No existen archivos de actualización en la ruta que seleccionó. Verifique con el administrador de su sistema.", "Mellenor");
							EjecutoNueva = true;
						}
					}
				}
			}
			catch (Exception ex3)
			{
				ProjectData.SetProjectError(ex3);
				MessageBox.Show("Error en main: " + ex3.Message + "\r\n" + ex3.StackTrace);
				ProjectData.ClearProjectError();
			}
			try
			{
				// Both branches start the same path, so the launch happens after an update, a
				// declined update or no check at all.
				if (EjecutoNueva)
				{
					Process.Start(NombreEjecutable2);
				}
				else
				{
					Process.Start(NombreEjecutable2);
				}
			}
			catch (Exception ex5)
			{
				ProjectData.SetProjectError(ex5);
				MessageBox.Show("Error al ejecutar Precios Unitarios Win+. Probablemente no existe el archivo ejecutable.", "Mellenor");
				ProjectData.ClearProjectError();
			}
		}

		public static void CopiaArchivos(string RutaOrigen, string RutaDestino)
		{
			Directory.CreateDirectory(RutaDestino);

			string[] Archivos = Directory.GetFiles(RutaOrigen);
			for (int I = 0; I < Archivos.Length; I = checked(I + 1))
			{
				string Archivo = Archivos[I];
				F.LblArchivo.Text = Path.GetFileName(Archivo);
				Application.DoEvents();
				File.Copy(Archivo, RutaDestino + Path.GetFileName(Archivo), overwrite: true);
			}

			string[] Dirs = Directory.GetDirectories(RutaOrigen);
			for (int i = 0; i < Dirs.Length; i = checked(i + 1))
			{
				string Dir = Dirs[i];
				CopiaArchivos(Dir, RutaDestino + Path.GetFileName(Dir) + "\\");
			}
		}

		/// <summary>
		/// Opens the subkey read-only under the local-machine or current-user hive. It returns
		/// ValorDefault when the subkey or the value is missing, and otherwise returns the value
		/// converted to a string.
		/// </summary>
		public static string LeeRegistry(string Sistema, string Llave, string ValorDefault = "", bool CurrentUser = true)
		{
			RegistryKey Clave;
			if (CurrentUser)
			{
				Clave = Registry.CurrentUser.OpenSubKey("Software\\Mellenor\\" + Sistema);
			}
			else
			{
				Clave = Registry.LocalMachine.OpenSubKey("Software\\Mellenor\\" + Sistema);
			}
			if (Clave == null)
			{
				return ValorDefault;
			}
			if (Clave.GetValue(Llave) == null)
			{
				return ValorDefault;
			}
			return Conversions.ToString(Clave.GetValue(Llave));
		}
	}
}
