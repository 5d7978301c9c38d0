Imports System.Reflection

''' <summary>
''' Plays a user of the program from a timer: reads every message box and answers it (Yes unless
''' told otherwise), gives the window the next answer waits for its answer, and leaves other windows
''' to the quantifier's own user (Contestar). While an answer runs (it may open dialogs in turn)
''' another timer goes on answering. Each test gets its own copy of the drawing.
''' </summary>
Friend MustInherit Class Usuario
    Implements IDisposable

    Friend ReadOnly Carpeta As String
    Friend ReadOnly Dibujo As String
    Friend ReadOnly Mensajes As New List(Of String)
    ''' <summary>The answer to the next message boxes.</summary>
    Friend Respuesta As DialogResult = DialogResult.Yes
    ReadOnly Respuestas As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    ReadOnly Reloj As New System.Windows.Forms.Timer With {.Interval = 50}

    Protected Sub New(ByVal Prefijo As String, ByVal Nombre As String, ByVal Plano As String)
        Carpeta = Path.Combine(Path.GetTempPath(), Prefijo & Guid.NewGuid().ToString("N"))
        Dibujo = Path.Combine(Carpeta, Nombre)
        Directory.CreateDirectory(Carpeta)
        File.WriteAllText(Dibujo, Plano)
        AddHandler Reloj.Tick, AddressOf Atender
        Reloj.Start()
    End Sub

    ''' <summary>When a window with this title opens, does this in it.</summary>
    Friend Sub Cuando(ByVal Titulo As String, ByVal Accion As Action(Of Form))
        Respuestas.Enqueue(New KeyValuePair(Of String, Action(Of Form))(Titulo, Accion))
    End Sub

    ''' <summary>Answers a window that no queued answer waits for.</summary>
    Protected Overridable Sub Contestar(ByVal f As Form)
    End Sub

    ''' <summary>What the user does after answering the open windows.</summary>
    Protected Overridable Sub Despues()
    End Sub

    Sub Atender(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Mensajes.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))))
                f.DialogResult = Respuesta
            ElseIf Respuestas.Count > 0 AndAlso f.Text = Respuestas.Peek().Key Then
                Dim Accion = Respuestas.Dequeue().Value
                Responder(Sub() Accion(f))
            Else
                Contestar(f)
            End If
        Next
        Despues()
    End Sub

    ''' <summary>Does what may open windows in turn, answering them meanwhile from another timer.</summary>
    Protected Sub Responder(ByVal Accion As Action)
        Dim Otro As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Otro.Tick, AddressOf Atender
        Otro.Start()
        Try
            Accion()
        Finally
            Otro.Dispose()
        End Try
    End Sub

    Friend Shared Function Controles(Of T As Control)(ByVal Padre As Control) As IEnumerable(Of T)
        Return Padre.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is T, {CType(c, T)}, Controles(Of T)(c)))
    End Function

    Friend Shared Function Boton(ByVal f As Control, ByVal Texto As String) As Button
        Return Controles(Of Button)(f).First(Function(b) b.Text = Texto)
    End Function

    Shared Function Opcion(ByVal f As Form, ByVal Texto As String) As ToolStripItem
        Return Controles(Of ToolStrip)(f).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Text.Replace("&", "") = Texto)
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Reloj.Stop()
        Reloj.Dispose()
        Environment.SetEnvironmentVariable("EXCEL_STANDIN_WORKBOOK", Nothing)
        Directory.Delete(Carpeta, True)
    End Sub
End Class
