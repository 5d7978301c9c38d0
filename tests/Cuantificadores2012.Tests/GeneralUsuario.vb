''' <summary>
''' Plays the user of the General quantifier: opens it from the main menu (behind the start check,
''' as clsInicio does once the key is right), answers the dialogs that the stand-in CAD opens (its
''' command line and its on-screen pick) and the program's message boxes, which it reads and closes.
''' Each test gets its own copy of the drawing and runs the CAD on it.
''' </summary>
Friend Class GeneralUsuario
    Implements IDisposable

    ''' <summary>The drawing of issue 6's try: each tag on the objects it names.</summary>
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

    Friend ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "general-" & Guid.NewGuid().ToString("N"))
    Friend ReadOnly Dibujo As String = Path.Combine(Carpeta, "Obra.dwg")
    Friend ReadOnly Mensajes As New List(Of String)
    ReadOnly Respuestas As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    ReadOnly Reloj As New System.Windows.Forms.Timer With {.Interval = 50}

    Sub New()
        Directory.CreateDirectory(Carpeta)
        File.WriteAllText(Dibujo, Plano)
        Environment.SetEnvironmentVariable("CAD_STANDIN_DRAWING", Dibujo)
        Environment.SetEnvironmentVariable("EXCEL_STANDIN_WORKBOOK", Nothing)
        AddHandler Reloj.Tick, AddressOf Atender
        Reloj.Start()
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

    ''' <summary>When a window with this title opens, does this in it.</summary>
    Friend Sub Cuando(ByVal Titulo As String, ByVal Accion As Action(Of Form))
        Respuestas.Enqueue(New KeyValuePair(Of String, Action(Of Form))(Titulo, Accion))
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

    Friend Shared Function Controles(Of T As Control)(ByVal Padre As Control) As IEnumerable(Of T)
        Return Padre.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is T, {CType(c, T)}, Controles(Of T)(c)))
    End Function

    Friend Shared Function Boton(ByVal f As Control, ByVal Texto As String) As Button
        Return Controles(Of Button)(f).First(Function(b) b.Text = Texto)
    End Function

    Shared Function Opcion(ByVal f As Form, ByVal Texto As String) As ToolStripItem
        Return Controles(Of ToolStrip)(f).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Text.Replace("&", "") = Texto)
    End Function

    ''' <summary>
    ''' Message boxes are read and closed; the window the next answer waits for gets it; a stand-in
    ''' dialog that nobody answers is cancelled, so that a wrong turn fails instead of hanging. While
    ''' an answer runs (it may open dialogs in turn) another timer goes on answering.
    ''' </summary>
    Sub Atender(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Mensajes.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))))
                f.Close()
            ElseIf Respuestas.Count > 0 AndAlso f.Text = Respuestas.Peek().Key Then
                Dim Accion = Respuestas.Dequeue().Value
                Dim Otro As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler Otro.Tick, AddressOf Atender
                Otro.Start()
                Try
                    Accion(f)
                Finally
                    Otro.Dispose()
                End Try
            ElseIf f.Modal AndAlso (f.Text = "Command line" OrElse f.Text = "Select objects") Then
                Mensajes.Add("unanswered: " & f.Text)
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    ''' <summary>Closes the windows a test leaves open, such as the stand-in CAD's.</summary>
    Friend Shared Sub Cerrar()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Stop()
        Reloj.Dispose()
        Cerrar()
        Environment.SetEnvironmentVariable("CAD_STANDIN_DRAWING", Nothing)
        Environment.SetEnvironmentVariable("EXCEL_STANDIN_WORKBOOK", Nothing)
        Directory.Delete(Carpeta, True)
    End Sub
End Class
