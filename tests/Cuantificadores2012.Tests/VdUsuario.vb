Imports System.Reflection

''' <summary>
''' Plays the user of the VD quantifier (frmGenCuantificadorManual, on the VectorDraw stand-in): opens
''' it from the main menu behind the start check, as clsInicio does once the key is right; types the
''' drawing's name in the open and save dialogs; reads every message box and answers it (Yes unless
''' told otherwise); clicks in the drawing while a command waits for points. Each test gets its own
''' copy of the drawing.
''' </summary>
Friend Class VdUsuario
    Implements IDisposable

    ''' <summary>Issue 5's drawing: two lines and a closed polyline on MUROS, a text on layer 0.</summary>
    Friend Const Plano As String =
        "LAYER|name=MUROS" & vbLf &
        "LINE|layer=MUROS|pts=0,0;10,0" & vbLf &
        "LINE|layer=MUROS|pts=0,5;10.456,5" & vbLf &
        "POLYLINE|layer=MUROS|pts=12,0;20,0;20,6;12,6|closed=1" & vbLf &
        "TEXT|at=0,8|height=1|text=Planta baja" & vbLf

    Friend ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "vd-" & Guid.NewGuid().ToString("N"))
    Friend ReadOnly Dibujo As String = Path.Combine(Carpeta, "Plano.dwg")
    Friend ReadOnly Mensajes As New List(Of String)
    ''' <summary>The answer to the next message boxes.</summary>
    Friend Respuesta As DialogResult = DialogResult.Yes
    ''' <summary>The name typed in the next open or save dialog.</summary>
    Friend Archivo As String
    ''' <summary>Clicks (pixel x, y, button) given to the drawing control while a command waits for points.</summary>
    Friend ReadOnly Clics As New Queue(Of MouseEventArgs)
    ReadOnly Respuestas As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    ReadOnly Reloj As New Timer With {.Interval = 50}
    Private Vd As frmGenCuantificadorManual

    Sub New()
        Directory.CreateDirectory(Carpeta)
        File.WriteAllText(Dibujo, Plano)
        Archivo = Dibujo
        AddHandler Reloj.Tick, AddressOf Atender
        Reloj.Start()
    End Sub

    ''' <summary>Opens Cuantificador VD from the main menu, opens the drawing, runs the steps and closes it.</summary>
    Friend Sub EnVd(ByVal Pasos As Action(Of frmGenCuantificadorManual))
        Dim Menu As New frmPrincipal With {.SeInvocaPu = True}
        Dim Hecho As Boolean = False
        Menu.Show()
        Cuando("Mellenor Cuantificador Manual", Sub(f)
                                                   Vd = CType(f, frmGenCuantificadorManual)
                                                   Try
                                                       Comando(Vd, "Abrir archivo").PerformClick()
                                                       Pasos(Vd)
                                                       Hecho = True
                                                   Finally
                                                       Respuesta = DialogResult.Yes
                                                       Vd.Close()
                                                   End Try
                                               End Sub)
        GeneralUsuario.Opcion(Menu, "Cuantificador VD").PerformClick()
        Menu.Close()
        Assert.True(Hecho, "Cuantificador VD did not open from the menu")
    End Sub

    ''' <summary>When a window with this title opens, does this in it.</summary>
    Friend Sub Cuando(ByVal Titulo As String, ByVal Accion As Action(Of Form))
        Respuestas.Enqueue(New KeyValuePair(Of String, Action(Of Form))(Titulo, Accion))
    End Sub

    ''' <summary>The toolbar button of a command.</summary>
    Friend Shared Function Comando(ByVal f As Form, ByVal Texto As String) As ToolStripItem
        Return GeneralUsuario.Controles(Of ToolStrip)(f).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.ToolTipText = Texto)
    End Function

    ''' <summary>A click in the drawing at a point in drawing coordinates, as the control reports it.</summary>
    Friend Shared Sub Clic(ByVal f As frmGenCuantificadorManual, ByVal x As Double, ByVal y As Double)
        Llamar(f, "VDraw_MouseDownEvent", f.VDraw, New AxVDProLib._DVdrawEvents_MouseDownEvent(x, y))
    End Sub

    ''' <summary>Runs one of the form's own (private) handlers.</summary>
    Friend Shared Sub Llamar(ByVal f As Form, ByVal Metodo As String, ByVal ParamArray Args() As Object)
        Try
            f.GetType().GetMethod(Metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>
    ''' Message boxes are read and answered; the open/save dialog gets the file name; the window the
    ''' next answer waits for gets it; a waiting command gets the next click. While an answer runs (it
    ''' may open dialogs in turn) another timer goes on answering.
    ''' </summary>
    Sub Atender(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Mensajes.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))))
                f.DialogResult = Respuesta
            ElseIf f.Text = "Open" OrElse f.Text = "Save As" Then
                GeneralUsuario.Controles(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Archivo
                GeneralUsuario.Controles(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick()
            ElseIf Respuestas.Count > 0 AndAlso f.Text = Respuestas.Peek().Key Then
                Dim Accion = Respuestas.Dequeue().Value
                Dim Otro As New Timer With {.Interval = 50}
                AddHandler Otro.Tick, AddressOf Atender
                Otro.Start()
                Try
                    Accion(f)
                Finally
                    Otro.Dispose()
                End Try
            End If
        Next
        If Vd IsNot Nothing AndAlso Clics.Count > 0 AndAlso Vd.VDraw.CommandAction.OpenLoops > 0 Then
            Dim c = Clics.Dequeue()
            For Each Evento In {"OnMouseDown", "OnMouseUp"}
                GetType(Control).GetMethod(Evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Vd.VDraw, {c})
            Next
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Stop()
        Reloj.Dispose()
        Environment.SetEnvironmentVariable("EXCEL_STANDIN_WORKBOOK", Nothing)
        Directory.Delete(Carpeta, True)
    End Sub
End Class
