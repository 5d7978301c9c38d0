''' <summary>
''' Plays the user of the General quantifier: opens it from the main menu (behind the start check,
''' as clsInicio does once the key is right), answers the dialogs that the stand-in CAD opens (its
''' command line and its on-screen pick) and the program's message boxes, which it reads and closes (Usuario).
''' Each test gets its own copy of the drawing and runs the CAD on it.
''' </summary>
Friend Class GeneralUsuario
    Inherits Usuario

    ''' <summary>The drawing: each tag on the objects it names.</summary>
    Friend Const Plano As String =
        "LAYER|name=MUROS|on=1" & vbLf &
        "LAYER|name=OCULTA|on=0" & vbLf &
        "LINE|layer=MUROS|pts=0,0;4,0|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:1;1000:L-MURO" & vbLf &
        "LINE|layer=MUROS|pts=4,0;4,3|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:2;1000:L-MURO" & vbLf &
        "ARC|layer=MUROS|center=0,0|radius=2|start=6.1086523819801535|end=0.17453292519943295|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:3;1000:L-MURO" & vbLf &
        "POLYLINE|pts=0,0;5,0;5,4;0,4|closed=1|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:1;1000:A-LOSA" & vbLf &
        "CIRCLE|center=8,8|radius=1|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:1;1000:P-PUERTA" & vbLf &
        "LINE|pts=6,0;7,0|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:2;1000:P-PUERTA" & vbLf &
        "TEXT|at=1,5|height=0.5|text=Ver detalle|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:1;1000:T-NOTA" & vbLf &
        "LINE|layer=OCULTA|pts=0,6;9,6|xdata=1001:CUANTIFICADOR;1000:;1000:;1000:;1000:;1070:4;1000:L-MURO" & vbLf &
        "LINE|pts=0,7;2,7" & vbLf

    Sub New()
        MyBase.New("general-", "Obra.dwg", Plano)
        Environment.SetEnvironmentVariable("CAD_STANDIN_DRAWING", Dibujo)
        Environment.SetEnvironmentVariable("EXCEL_STANDIN_WORKBOOK", Nothing)
    End Sub

    ''' <summary>Opens the General quantifier from the main menu, runs the steps on it and closes it.</summary>
    Friend Sub EnGeneral(ByVal Pasos As Action(Of xFrmCuantificadorGeneral))
        Dim Menu As New frmPrincipal With {.SeInvocaPu = True}
        Dim Hecho As Boolean = False, Fallo As Exception = Nothing
        Menu.Show()
        Cuando("Cuantificador General", Sub(f)
                                            Try
                                                Pasos(CType(f, xFrmCuantificadorGeneral))
                                                Hecho = True
                                            Catch ex As Exception
                                                Fallo = ex
                                            Finally
                                                f.Close()
                                            End Try
                                        End Sub)
        Opcion(Menu, "Cuantificador General").PerformClick()
        Menu.Close()
        If Fallo IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Fallo).Throw()
        Assert.True(Hecho, "the General quantifier did not open from the menu")
    End Sub

    ''' <summary>Types the answer on the CAD's command line.</summary>
    Friend Sub Teclear(ByVal Texto As String)
        Cuando("Command line", Sub(f)
                                   Controles(Of TextBox)(f).Single().Text = Texto
                                   Boton(f, "OK").PerformClick()
                               End Sub)
    End Sub

    ''' <summary>Picks on screen the objects with these ids.</summary>
    Friend Sub Designar(ByVal ParamArray Ids() As Long)
        Cuando("Select objects", Sub(f)
                                     Dim Lista = Controles(Of CheckedListBox)(f).Single()
                                     For I = 0 To Lista.Items.Count - 1
                                         If Ids.Contains(CLng(Lista.Items(I).ToString.Split(" "c)(0))) Then Lista.SetItemChecked(I, True)
                                     Next
                                     Boton(f, "OK").PerformClick()
                                 End Sub)
    End Sub

    Friend Shared Sub Pulsar(ByVal b As Button)
        Assert.True(b.Enabled, b.Name & " is disabled")
        b.PerformClick()
    End Sub

    ''' <summary>Focuses a row of a grid the way a click on it does.</summary>
    Friend Shared Sub ClicFila(ByVal Grid As Control, ByVal Fila As Integer)
        Dim Tabla = Controles(Of DataGridView)(Grid).Single()
        Tabla.CurrentCell = Tabla.Rows(Fila).Cells(0)
        Dim e As New DataGridViewCellMouseEventArgs(0, Fila, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tabla, {e})
    End Sub

    Friend Shared Function Filas(ByVal Grid As DevExpress.XtraGrid.GridControl) As List(Of DataRow)
        Dim Tabla = TryCast(Grid.DataSource, DataTable)
        Return If(Tabla Is Nothing, New List(Of DataRow), Tabla.Rows.Cast(Of DataRow)().ToList())
    End Function

    ''' <summary>A stand-in dialog that nobody answers is cancelled, so that a wrong turn fails instead of hanging.</summary>
    Protected Overrides Sub Contestar(ByVal f As Form)
        If f.Modal AndAlso (f.Text = "Command line" OrElse f.Text = "Select objects") Then
            Mensajes.Add("unanswered: " & f.Text)
            f.DialogResult = DialogResult.Cancel
        End If
    End Sub

    ''' <summary>Closes the windows a test leaves open, such as the stand-in CAD's.</summary>
    Friend Shared Sub Cerrar()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    Public Overrides Sub Dispose()
        Cerrar()
        Environment.SetEnvironmentVariable("CAD_STANDIN_DRAWING", Nothing)
        MyBase.Dispose()
    End Sub
End Class
