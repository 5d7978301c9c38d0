''' <summary>
''' The General quantifier: opened from the menu, on the stand-in CAD and Excel, with
''' every dialog answered as a user would.
''' </summary>
Public Class GeneralTests

    <Fact>
    Public Sub ConectarConAutocad_SinCad_Conecta_YaConectado()
        Using u As New GeneralUsuario
            u.EnGeneral(Sub(f)
                            Environment.SetEnvironmentVariable("CAD_STANDIN_DRAWING", Nothing)
                            GeneralUsuario.Pulsar(f.xBtnConectarConAutocad)
                            Assert.Contains("Verifique que Autocad este abierto", u.Mensajes.Last())
                            Assert.False(f.xBtnCuantificar.Enabled)

                            Environment.SetEnvironmentVariable("CAD_STANDIN_DRAWING", u.Dibujo)
                            GeneralUsuario.Pulsar(f.xBtnConectarConAutocad)
                            Assert.Equal("Mellenor Cuantificador General - Obra.dwg", f.Text)
                            Assert.True(f.xBtnCuantificar.Enabled And f.xBtnEtiquetarPlano.Enabled And f.xBtnEnviarAExcel.Enabled And f.xBtnDesconectar.Enabled)
                            Assert.False(f.xBtnConectarConAutocad.Enabled)

                            ' The form keeps connect disabled once connected, so it is re-enabled
                            ' by hand to reach the branch that notices an open connection instead
                            ' of connecting again.
                            f.xBtnConectarConAutocad.Enabled = True
                            f.xBtnConectarConAutocad.PerformClick()
                            Assert.Contains("Ya se encuentra conectado a Autocad", u.Mensajes.Last())
                        End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Option P quantifies the whole plan, S only what is picked on screen, and any other letter is
    ''' refused. The line on the hidden OCULTA layer, tagged L-MURO with sequence 4, is left out of
    ''' every total.
    ''' </summary>
    <Fact>
    Public Sub Cuantificar_PlanoCompleto_Seleccion_OpcionInvalida()
        Using u As New GeneralUsuario
            ' A line tagged UT- is not a text: it counts one, as a piece does.
            File.AppendAllText(u.Dibujo, "LINE|pts=0,9;1,9|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:1;1000:UT-MARCA" & vbLf)
            u.EnGeneral(Sub(f)
                            GeneralUsuario.Pulsar(f.xBtnConectarConAutocad)

                            ' Teclear queues the command-line answer before the button is pressed.
                            ' The CAD's prompt opens modally inside the click, so only the
                            ' answering timer can reach it.
                            u.Teclear("P")
                            GeneralUsuario.Pulsar(f.xBtnCuantificar)
                            Assert.Contains("Se ha cuantificado exitosamente!", u.Mensajes.Last())
                            Dim Resumen = GeneralUsuario.Filas(f.GridResumen)
                            Assert.Equal({"L-MURO", "A-LOSA", "P-PUERTA", "T-NOTA", "UT-MARCA"}, Resumen.Select(Function(r) CStr(r("Nombre"))).ToArray())
                            ' L-MURO adds the two lines, 4 and 3, to the arc from 350° to 10°. The
                            ' arc crosses angle zero, so it spans 20°: 2 × 20π/180 ≈ 0.698, about
                            ' 7.698 in all.
                            Assert.Equal(4 + 3 + 2 * 20 * Math.PI / 180, CDbl(Resumen(0)("Cantidad")), 9)
                            ' The counts are the three walls, the closed 5 by 4 polyline (area 20
                            ' below), the circle and the short line tagged P-PUERTA (each counting
                            ' one), the text, and the UT- line.
                            Assert.Equal({3, 1, 2, 1, 1}, Resumen.Select(Function(r) CInt(r("NoObjetos"))).ToArray())
                            Assert.Equal(20.0, CDbl(Resumen(1)("Cantidad")), 9)
                            Assert.Equal(2.0, CDbl(Resumen(2)("Cantidad")))
                            ' A T- tag's summary carries the text Ver detalle instead of a number,
                            ' while its detail row still counts 1, as the Excel test shows.
                            Assert.Equal("Ver detalle", Resumen(3)("Cantidad"))
                            Assert.Equal(1.0, CDbl(Resumen(4)("Cantidad")))

                            ' Before any row is clicked, the detail grid shows the first summary
                            ' row. Secuencial joins the tag without its prefix to the sequence
                            ' stored in xdata element 5, and IdObjeto is the object's id in the
                            ' drawing.
                            Dim Detalle = GeneralUsuario.Filas(f.GridDetalle)
                            Assert.Equal({"MURO-1", "MURO-2", "MURO-3"}, Detalle.Select(Function(r) CStr(r("Secuencial"))).ToArray())
                            Assert.Equal({"1", "2", "3"}, Detalle.Select(Function(r) CStr(r("IdObjeto"))).ToArray())
                            Assert.Equal("Longitud", Detalle(0)("Unidad"))
                            Assert.Equal(4.0, Detalle(0)("Cantidad"))
                            ' Clicking the second summary row reloads the detail grid with that
                            ' tag's objects only.
                            GeneralUsuario.ClicFila(f.GridResumen, 1)
                            Detalle = GeneralUsuario.Filas(f.GridDetalle)
                            Assert.Equal("LOSA-1", Detalle.Single()("Secuencial"))
                            Assert.Equal("Área", Detalle.Single()("Unidad"))
                            Assert.Equal(20.0, CDbl(Detalle.Single()("Cantidad")), 9)

                            ' Picking ids 1 and 5, the first wall line (length 4) and the circle,
                            ' leaves only their two tags, each with its own quantity.
                            u.Teclear("S")
                            u.Designar(1, 5)
                            GeneralUsuario.Pulsar(f.xBtnCuantificar)
                            Resumen = GeneralUsuario.Filas(f.GridResumen)
                            Assert.Equal({"L-MURO", "P-PUERTA"}, Resumen.Select(Function(r) CStr(r("Nombre"))).ToArray())
                            Assert.Equal({4.0, 1.0}, Resumen.Select(Function(r) CDbl(r("Cantidad"))).ToArray())

                            ' An invalid letter clears both grids. No CAD dialog may be left over
                            ' for Contestar to cancel, since that would mark a wrong turn in the
                            ' flow.
                            u.Teclear("X")
                            GeneralUsuario.Pulsar(f.xBtnCuantificar)
                            Assert.Contains("La opcion que tecleo no es valida.", u.Mensajes.Last())
                            Assert.Null(f.GridResumen.DataSource)
                            Assert.Null(f.GridDetalle.DataSource)
                            Assert.DoesNotContain(u.Mensajes, Function(m) m.StartsWith("unanswered"))
                        End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EnviarAExcel_SinExcel_SinHoja_DosDecimales()
        Using u As New GeneralUsuario
            Dim Libro = Path.Combine(u.Carpeta, "Libro")
            Directory.CreateDirectory(Libro)
            File.WriteAllText(Path.Combine(Libro, "Hoja1.txt"), "")
            u.EnGeneral(Sub(f)
                            GeneralUsuario.Pulsar(f.xBtnConectarConAutocad)
                            u.Teclear("P")
                            GeneralUsuario.Pulsar(f.xBtnCuantificar)

                            ' The failed send runs under es-MX to check that it leaves the
                            ' thread's culture as it found it. The original culture is put back
                            ' before the successful send.
                            Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
                            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-MX")
                            GeneralUsuario.Pulsar(f.xBtnEnviarAExcel)
                            Assert.Contains("Error al tratar de cargar el documento de excel.", u.Mensajes.Last())
                            Assert.Equal("es-MX", Threading.Thread.CurrentThread.CurrentCulture.Name)
                            Threading.Thread.CurrentThread.CurrentCulture = Cultura

                            Environment.SetEnvironmentVariable("EXCEL_STANDIN_WORKBOOK", Libro)
                            GeneralUsuario.Pulsar(f.xBtnEnviarAExcel)
                            Assert.Contains("La hoja de CuantificadorResumen no existe, necesita crearla.", u.Mensajes.Last())

                            File.WriteAllText(Path.Combine(Libro, "CuantificadorResumen.txt"), "")
                            ' With precision index 1, the wall total 7.698 is written as 7.7 and
                            ' the arc's 0.698 as 0.7.
                            f.xCmbPrecision.SelectedIndex = 1
                            GeneralUsuario.Pulsar(f.xBtnEnviarAExcel)
                            Assert.Contains("Los datos han sido enviados satisfactoriamente.", u.Mensajes.Last())
                        End Sub)
            ' The sheet holds the summary on the left and, after an empty column, every tag's
            ' detail rows on the right. Rows past the four summary rows therefore start with four
            ' tabs.
            Assert.Equal({"Nombre" & vbTab & "Cantidad" & vbTab & "No. de Objetos" & vbTab & vbTab & "Etiqueta" & vbTab & "Etiqueta en plano" & vbTab & "Cantidad",
                          "L-MURO" & vbTab & "7.7" & vbTab & "3" & vbTab & vbTab & "L-MURO" & vbTab & "MURO-1" & vbTab & "4",
                          "A-LOSA" & vbTab & "20" & vbTab & "1" & vbTab & vbTab & "L-MURO" & vbTab & "MURO-2" & vbTab & "3",
                          "P-PUERTA" & vbTab & "2" & vbTab & "2" & vbTab & vbTab & "L-MURO" & vbTab & "MURO-3" & vbTab & "0.7",
                          "T-NOTA" & vbTab & "Ver detalle" & vbTab & "1" & vbTab & vbTab & "A-LOSA" & vbTab & "LOSA-1" & vbTab & "20",
                          vbTab & vbTab & vbTab & vbTab & "P-PUERTA" & vbTab & "PUERTA-1" & vbTab & "1",
                          vbTab & vbTab & vbTab & vbTab & "P-PUERTA" & vbTab & "PUERTA-2" & vbTab & "1",
                          vbTab & vbTab & vbTab & vbTab & "T-NOTA" & vbTab & "NOTA-1" & vbTab & "1"},
                         File.ReadAllLines(Path.Combine(Libro, "CuantificadorResumen.txt")))
        End Using
    End Sub

    ''' <summary>
    ''' Etiquetar plano opens modally from the click, so its steps are queued with Cuando first. An
    ''' empty tag is refused before any pick, then ids 6 and 9 get L-VIGA with sequences 1 and 2.
    ''' </summary>
    <Fact>
    Public Sub EtiquetarPlano_EtiquetaLoQueSeDesigna_YCuantificarLoEncuentra()
        Using u As New GeneralUsuario
            u.EnGeneral(Sub(f)
                            GeneralUsuario.Pulsar(f.xBtnConectarConAutocad)
                            u.Cuando("Etiquetar plano", Sub(e)
                                                            Dim Etiquetar = CType(e, xFrmEtiquetar)
                                                            Etiquetar.xTxtEtiqueta.Text = ""
                                                            GeneralUsuario.Pulsar(Etiquetar.xBtnSeleccionar)
                                                            Assert.Contains("Escriba la etiqueta", u.Mensajes.Last())
                                                            Etiquetar.xTxtEtiqueta.Text = "L-VIGA"
                                                            Etiquetar.xTxtSecuencial.Text = "1"
                                                            u.Designar(6, 9)
                                                            GeneralUsuario.Pulsar(Etiquetar.xBtnSeleccionar)
                                                            Assert.Contains("Objetos etiquetados: 2", u.Mensajes.Last())
                                                            e.Close()
                                                        End Sub)
                            GeneralUsuario.Pulsar(f.xBtnEtiquetarPlano)

                            u.Teclear("P")
                            GeneralUsuario.Pulsar(f.xBtnCuantificar)
                            ' The two tagged lines measure 1 and 2, giving L-VIGA a length of 3
                            ' over 2 objects.
                            Dim Viga = GeneralUsuario.Filas(f.GridResumen).Single(Function(r) CStr(r("Nombre")) = "L-VIGA")
                            Assert.Equal(3.0, CDbl(Viga("Cantidad")), 9)
                            Assert.Equal(2, Viga("NoObjetos"))
                        End Sub)
            ' The tags are read back from the drawing file once the form has closed. The sequence
            ' is stored as the 1070 value just before the tag.
            Assert.Contains("1070:1;1000:L-VIGA", File.ReadAllLines(u.Dibujo).Single(Function(l) l.Contains("id=6|")))
            Assert.Contains("1070:2;1000:L-VIGA", File.ReadAllLines(u.Dibujo).Single(Function(l) l.Contains("id=9|")))
        End Using
    End Sub

    ''' <summary>
    ''' Disconnecting empties both grids, drops the drawing name from the title, turns both connect
    ''' buttons back on and turns the drawing buttons off.
    ''' </summary>
    <Fact>
    Public Sub Desconectar_LimpiaGridsYTitulo()
        Using u As New GeneralUsuario
            u.EnGeneral(Sub(f)
                            GeneralUsuario.Pulsar(f.xBtnConectarConAutocad)
                            u.Teclear("P")
                            GeneralUsuario.Pulsar(f.xBtnCuantificar)
                            GeneralUsuario.Pulsar(f.xBtnDesconectar)
                            Assert.Null(f.GridResumen.DataSource)
                            Assert.Null(f.GridDetalle.DataSource)
                            Assert.Equal("Mellenor Cuantificador General", f.Text)
                            Assert.True(f.xBtnConectarConAutocad.Enabled And f.xBtnConectarConZaldelix.Enabled)
                            Assert.False(f.xBtnCuantificar.Enabled Or f.xBtnEnviarAExcel.Enabled Or f.xBtnEtiquetarPlano.Enabled)
                        End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Zaldelix_Conectar_Cuantificar_Desconectar()
        Using u As New GeneralUsuario
            u.EnGeneral(Sub(f)
                            GeneralUsuario.Pulsar(f.xBtnConectarConZaldelix)
                            Assert.Equal("Mellenor Cuantificador General - Obra.dwg", f.Text)
                            Assert.False(f.xBtnConectarConAutocad.Enabled)
                            u.Teclear("P")
                            GeneralUsuario.Pulsar(f.xBtnCuantificar)
                            Assert.Contains("Se ha cuantificado exitosamente!", u.Mensajes.Last())
                            Dim Resumen = GeneralUsuario.Filas(f.GridResumen)
                            Assert.Equal({"L-MURO", "A-LOSA", "P-PUERTA", "T-NOTA"}, Resumen.Select(Function(r) CStr(r("Nombre"))).ToArray())
                            Assert.Equal("Ver detalle", Resumen(3)("Cantidad"))
                            GeneralUsuario.Pulsar(f.xBtnDesconectar)
                            Assert.Null(f.GridResumen.DataSource)
                            Assert.Equal("Mellenor Cuantificador General", f.Text)
                        End Sub)
        End Using
    End Sub

End Class
