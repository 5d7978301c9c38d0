''' <summary>
''' Cuantificador VD (frmGenCuantificadorManual) and its Capas (frmGenCapas), opened
''' from the menu, on the VectorDraw and Excel stand-ins, with every dialog answered as a user would.
''' </summary>
Public Class VdTests

    <Fact>
    Public Sub UnElemento_CopiaEnMellenor_Etiqueta_AvanzaSecuencial_EscribeEnExcel()
        Using u As New VdUsuario
            ' The workbook is a folder in the test's own folder holding one empty sheet file,
            ' Hoja1.txt; the environment variable set next points the Excel connection at it, and
            ' clearing it later makes the export fail.
            Dim Libro = Path.Combine(u.Carpeta, "Libro")
            Directory.CreateDirectory(Libro)
            File.WriteAllText(Path.Combine(Libro, "Hoja1.txt"), "")
            Environment.SetEnvironmentVariable("EXCEL_STANDIN_WORKBOOK", Libro)
            u.EnVd(Sub(f)
                       Assert.Equal("Mellenor Cuantificador - " & u.Dibujo, f.Text)
                       ' The layer list's first column holds layer 0, MUROS from Plano, and
                       ' Mellenor, which is not among Plano's layers, so opening the drawing must
                       ' have added it and made it the active layer.
                       Assert.Equal({"0", "MUROS", "Mellenor"}, CType(f.cmbCapas.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
                       Assert.Equal("Mellenor", f.VDraw.ActiveDocument.ActiveLayer)

                       VdUsuario.Comando(f, "Conectar Excel").PerformClick()
                       ' The active cell decides where a pick is written: the quantity goes into
                       ' the active cell, the label goes into column 1 of the same row, and the
                       ' active cell then moves down one row, from 2 to 3 as the last assertion
                       ' checks.
                       f.ObjExcel.Cells(2, 2).Activate()
                       ' Fill colour index 4 shows up as pen colour 5 on the copied line.
                       f.cmbColorRelleno.SelectedIndex = 4
                       ' The point (3, 5.05) lies 0.05 above the line from (0,5) to (10.456,5), so
                       ' that line is picked. Its length, 10.456, lands in Excel rounded to two
                       ' decimals, 10.46.
                       VdUsuario.Clic(f, 3, 5.05)

                       ' Plano loads four entities at indexes 0 to 3, so index 4 is the first one
                       ' the pick added, a copy of the line on the active layer.
                       Dim Copia As VDProLib.vdFigure = f.VDraw.ActiveDocument.Entities(4)
                       Assert.Equal({"VDLINE", "Mellenor", "5", "10.456"}, {Copia.Type, Copia.LayerName, CStr(Copia.PenColor), CStr(Copia.Length)})
                       ' The label is the last entity added. Its text is "cim-" followed by the
                       ' sequence number in use, 1, and it sits at the clicked point.
                       Dim Etiqueta As VDProLib.vdText = f.VDraw.ActiveDocument.Entities.Last
                       Assert.Equal("cim-1", Etiqueta.TextString)
                       Assert.Equal({3.0, 5.05}, {Etiqueta.Grips(0, 0), Etiqueta.Grips(0, 1)})
                       Assert.Equal("2", f.txtSecuencial.Text)
                       Assert.Equal(10.46, f.ObjExcel.Cells(2, 2).Value)
                       Assert.Equal("cim-1", f.ObjExcel.Cells(2, 1).Value)
                       Assert.Equal(3, f.ObjExcel.ActiveCell.Row)

                       ' With the workbook unset, the next pick still runs, but its export must
                       ' end in the error message box rather than an exception escaping the
                       ' handler.
                       Environment.SetEnvironmentVariable("EXCEL_STANDIN_WORKBOOK", Nothing)
                       VdUsuario.Clic(f, 8, 5.05)
                       Assert.Contains("Ocurrió un error al exportar la cuantificación.", u.Mensajes.Last())
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Capas_Casilla_ApagarTodas_MarcarTodas_CapaActual()
        Using u As New VdUsuario
            u.EnVd(Sub(f)
                       Dim Capas = f.VDraw.ActiveDocument.Layers
                       u.Cuando("Capas", Sub(c)
                                             Dim Fg = CType(c, frmGenCapas)
                                             ' Clicking the on/off box of MUROS freezes that layer
                                             ' at once, without any other button.
                                             Casilla(Fg, "MUROS")
                                             Assert.True(Capas.FindName("MUROS").Frozen)
                                             ' Turning all layers off freezes MUROS and 0 but
                                             ' leaves Mellenor thawed, because it is the current
                                             ' layer.
                                             Fg.btnApagarTodas.PerformClick()
                                             Assert.True(Capas.FindName("MUROS").Frozen And Capas.FindName("0").Frozen)
                                             Assert.False(Capas.FindName("Mellenor").Frozen)
                                             Fg.btnMarcarTodas.PerformClick()
                                             Assert.False(Capas.FindName("MUROS").Frozen Or Capas.FindName("0").Frozen)
                                             ' The MUROS row is selected first because the
                                             ' current-layer button acts on the grid's current
                                             ' row; btnSalir then closes the dialog, and the
                                             ' change is checked once the click returns.
                                             Fila(Fg, "MUROS")
                                             Fg.btnCapaActual.PerformClick()
                                             Fg.btnSalir.PerformClick()
                                         End Sub)
                       ' Cuando is registered before the click, so its handler is ready when the
                       ' Capas window appears.
                       VdUsuario.Comando(f, "Capas").PerformClick()
                       Assert.Equal("MUROS", f.VDraw.ActiveDocument.ActiveLayer)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Capas_LaCapaActualNoSeApaga()
        Using u As New VdUsuario
            u.EnVd(Sub(f)
                       u.Cuando("Capas", Sub(c)
                                             ' The box of the current layer reads checked again
                                             ' after the click: the form refuses to turn it off
                                             ' and shows the message checked below.
                                             Assert.True(Casilla(c, "Mellenor"))
                                             c.Close()
                                         End Sub)
                       VdUsuario.Comando(f, "Capas").PerformClick()
                       Assert.Contains("No se puede apagar la capa actual.", u.Mensajes.Last())
                       Assert.False(f.VDraw.ActiveDocument.Layers.FindName("Mellenor").Frozen)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub NPuntos_EtiquetaLaPolilineaEnSuPrimerVertice()
        Using u As New VdUsuario
            u.EnVd(Sub(f)
                       ' Area is chosen before the N-points mode, the order a user would click
                       ' them in.
                       f.rbtArea.Checked = True
                       f.rbtNPuntos.Checked = True
                       ' The four corners are pixel positions handed to the drawing control, and
                       ' the right click ends the polyline. Despues passes them on one at a time,
                       ' only while a command is waiting for points.
                       For Each p In {({100, 100}), ({300, 100}), ({300, 200}), ({100, 200})}
                           u.Clics.Enqueue(New MouseEventArgs(MouseButtons.Left, 1, p(0), p(1), 0))
                       Next
                       u.Clics.Enqueue(New MouseEventArgs(MouseButtons.Right, 1, 100, 200, 0))
                       ' This pick starts the command that consumes the queued clicks; when it
                       ' returns, the polyline and its label have been added.
                       VdUsuario.Clic(f, 1, 1)

                       Dim Polilinea As VDProLib.vdFigure = f.VDraw.ActiveDocument.Entities(4)
                       Dim Etiqueta As VDProLib.vdText = f.VDraw.ActiveDocument.Entities.Last
                       Assert.Equal("VDPOLYLINE", Polilinea.Type)
                       Assert.Equal(4, Polilinea.Grips.GetLength(0))
                       Assert.Equal({Polilinea.Grips(0, 0), Polilinea.Grips(0, 1)}, {Etiqueta.Grips(0, 0), Etiqueta.Grips(0, 1)})
                       Assert.Equal("cim-1", Etiqueta.TextString)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DosPuntos_EtiquetaLaLineaEnSuPuntoMedio()
        Using u As New VdUsuario
            u.EnVd(Sub(f)
                       f.rbtDosPuntos.Checked = True
                       u.Clics.Enqueue(New MouseEventArgs(MouseButtons.Left, 1, 300, 100, 0))
                       u.Clics.Enqueue(New MouseEventArgs(MouseButtons.Left, 1, 100, 300, 0))
                       u.Clics.Enqueue(New MouseEventArgs(MouseButtons.Right, 1, 100, 300, 0))
                       VdUsuario.Clic(f, 1, 1)

                       Dim Linea As VDProLib.vdFigure = f.VDraw.ActiveDocument.Entities(4)
                       Dim Etiqueta As VDProLib.vdText = f.VDraw.ActiveDocument.Entities.Last
                       Dim g = Linea.Grips
                       Assert.Equal("VDLINE", Linea.Type)
                       ' The label is checked against the midpoint of the line's two grips, to 9
                       ' decimal places.
                       Assert.Equal((g(0, 0) + g(1, 0)) / 2, Etiqueta.Grips(0, 0), 9)
                       Assert.Equal((g(0, 1) + g(1, 1)) / 2, Etiqueta.Grips(0, 1), 9)
                   End Sub)
        End Using
    End Sub

    <Theory>
    <InlineData("txtSecuencial", "", "El secuencial es requerido.")>
    <InlineData("txtSecuencial", "0", "El secuencial debe ser un número entero mayor a cero.")>
    <InlineData("txtSecuencial", "1.5", "El secuencial debe ser un número entero.")>
    <InlineData("txtTamanioFuente", "", "El tamaño de la fuente es requerido.")>
    <InlineData("txtTamanioFuente", "dos", "El tamaño de la fuente debe ser un número.")>
    Public Sub CampoInvalido_DaSuMensajeYRetieneElFoco(ByVal Campo As String, ByVal Texto As String, ByVal Mensaje As String)
        Using u As New VdUsuario
            u.EnVd(Sub(f)
                       ' A new CancelEventArgs starts with Cancel False, so a True afterwards can
                       ' only come from the handler, which sets it to keep the focus on the field.
                       Dim e As New System.ComponentModel.CancelEventArgs
                       Dim Caja = f.Controls.Find(Campo, True)(0)
                       Dim Valido = Caja.Text
                       Caja.Text = Texto
                       ' Llamar rethrows the handler's own exception, so a failure inside the
                       ' handler shows up as itself rather than wrapped.
                       VdUsuario.Llamar(f, Campo & "_Validating", f, e)
                       ' The valid text is put back before the assertions, so the field does not
                       ' keep the invalid value when EnVd closes the form.
                       Caja.Text = Valido
                       Assert.True(e.Cancel)
                       Assert.Contains(Mensaje, u.Mensajes.Last())
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub CerrarConCambios_Pregunta_NoLoDejaAbierto()
        Using u As New VdUsuario
            u.EnVd(Sub(f)
                       ' The point (3, 0) lies on the first line, so the pick adds entities and
                       ' leaves unsaved changes.
                       VdUsuario.Clic(f, 3, 0)
                       ' Answering No to the question about unsaved changes must cancel the close.
                       ' EnVd's Finally later sets the answer to Yes, so the form can close at the
                       ' end.
                       u.Respuesta = DialogResult.No
                       f.Close()
                       Assert.True(f.Visible)
                       Assert.Contains("Tiene cambios no guardados", u.Mensajes.Last())
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Suprimir_EnElDibujo_BorraLaSeleccionTrasLaPregunta()
        Using u As New VdUsuario
            u.EnVd(Sub(f)
                       ' The point (5, 0, 0) lies on the first line, which becomes the selection.
                       f.VDraw.ActiveDocument.Selections(0).SelectAtPoint(New Object() {5, 0, 0})
                       ' &H100 is the Windows key-down message, here carrying the Delete key.
                       ' Sending it through ProcessKeyMessage goes the way a real key press would.
                       Dim Tecla = Message.Create(f.VDraw.Handle, &H100, New IntPtr(Keys.Delete), IntPtr.Zero)
                       GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.VDraw, {Tecla})
                       Assert.Contains("¿Confirma la eliminación", u.Mensajes.Last())
                       ' The default Yes answer confirms the deletion, so the four loaded entities
                       ' drop to three.
                       Assert.Equal(3, f.VDraw.ActiveDocument.Entities.Count)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EnviarAPaint_DejaElDibujoEnElPortapapeles_AbrePaint()
        Using u As New VdUsuario
            u.EnVd(Sub(f)
                       ' Ids of processes that were already running are kept, so only a process
                       ' started by the command is considered.
                       Dim Antes = Diagnostics.Process.GetProcesses().Select(Function(p) p.Id).ToList()
                       VdUsuario.Comando(f, "Enviar a paint").PerformClick()
                       ' Mono's Clipboard.GetImage answers Nothing even in the same process, so the image is read
                       ' where Mono's X11 clipboard keeps what it offers.
                       Dim X11 = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
                       Dim Portapapeles = X11.GetField("Clipboard", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
                       Dim Imagen As Drawing.Image = Portapapeles.GetType().GetField("image_source", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Portapapeles)
                       Assert.Equal(f.VDraw.Size, Imagen.Size)
                       ' Under Mono a started exe runs as mono with the exe's name among its arguments, once the
                       ' new process has reached its exec; until then it shows its parent's command line.
                       Dim Paint As Diagnostics.Process = Nothing
                       ' The new process is polled every 100 ms for up to ten seconds, because it
                       ' shows the expected command line only after its exec.
                       Dim Hasta = Date.Now.AddSeconds(10)
                       Do While Paint Is Nothing AndAlso Date.Now < Hasta
                           Threading.Thread.Sleep(100)
                           ' Each process's /proc/<id>/cmdline is read. File.Exists guards against
                           ' processes that end between the listing and the read.
                           Paint = Diagnostics.Process.GetProcesses().Where(Function(p) Not Antes.Contains(p.Id)).FirstOrDefault(Function(p) File.Exists("/proc/" & p.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("mspaint.exe"))
                       Loop
                       Assert.NotNull(Paint)
                       ' The started program is killed, so it does not outlive the test.
                       Paint.Kill()
                   End Sub)
        End Using
    End Sub

    ''' <summary>Makes the grid row of a layer the current one, as a click on it does.</summary>
    Private Shared Function Fila(ByVal Capas As Form, ByVal Capa As String) As DataGridView
        ' Single requires the Capas form to hold exactly one grid, and First throws when no row
        ' carries the layer's name.
        Dim Tabla = GeneralUsuario.Controles(Of DataGridView)(Capas).Single()
        Tabla.CurrentCell = Tabla.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("nombre").Value) = Capa).Cells("nombre")
        Return Tabla
    End Function

    ''' <summary>Clicks the on/off box of a layer; returns the box's value afterwards.</summary>
    Private Shared Function Casilla(ByVal Capas As Form, ByVal Capa As String) As Boolean
        Dim Tabla = Fila(Capas, Capa)
        ' The current cell moves to the row's on/off column, so the click event reports that
        ' column and row.
        Tabla.CurrentCell = Tabla.CurrentRow.Cells("prender")
        ' Setting CurrentCell does not raise CellClick, so OnCellClick is invoked to run the
        ' form's response to a real click.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tabla, {New DataGridViewCellEventArgs(Tabla.CurrentCell.ColumnIndex, Tabla.CurrentCell.RowIndex)})
        ' The value is read after the form's handler has run, so it shows whether the change was
        ' kept or refused.
        Return CBool(Tabla.CurrentCell.Value)
    End Function

End Class
