''' <summary>
''' Jobs 4 to 8: the General quantifier, opened from the menu, on the stand-in CAD and Excel, with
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

                            f.xBtnConectarConAutocad.Enabled = True
                            f.xBtnConectarConAutocad.PerformClick()
                            Assert.Contains("Ya se encuentra conectado a Autocad", u.Mensajes.Last())
                        End Sub)
        End Using
    End Sub

End Class
