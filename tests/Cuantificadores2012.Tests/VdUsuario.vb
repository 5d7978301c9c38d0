Imports System.Reflection

''' <summary>
''' Plays the user of the VD quantifier (frmGenCuantificadorManual, on the VectorDraw stand-in): opens
''' it from the main menu behind the start check, as clsInicio does once the key is right; types the
''' drawing's name in the open and save dialogs; reads every message box and answers it (Yes unless
''' told otherwise); clicks in the drawing while a command waits for points. Each test gets its own
''' copy of the drawing.
''' </summary>
Friend Class VdUsuario
    Inherits Usuario

    ''' <summary>The drawing: two lines and a closed polyline on MUROS, a text on layer 0.</summary>
    Friend Const Plano As String =
        "LAYER|name=MUROS" & vbLf &
        "LINE|layer=MUROS|pts=0,0;10,0" & vbLf &
        "LINE|layer=MUROS|pts=0,5;10.456,5" & vbLf &
        "POLYLINE|layer=MUROS|pts=12,0;20,0;20,6;12,6|closed=1" & vbLf &
        "TEXT|at=0,8|height=1|text=Planta baja" & vbLf

    ''' <summary>The name typed in the next open or save dialog.</summary>
    Friend Archivo As String
    ''' <summary>Clicks (pixel x, y, button) given to the drawing control while a command waits for points.</summary>
    Friend ReadOnly Clics As New Queue(Of MouseEventArgs)
    Private Vd As frmGenCuantificadorManual

    Sub New()
        MyBase.New("vd-", "Plano.dwg", Plano)
        Archivo = Dibujo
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
        Opcion(Menu, "Cuantificador VD").PerformClick()
        Menu.Close()
        Assert.True(Hecho, "Cuantificador VD did not open from the menu")
    End Sub

    ''' <summary>The toolbar button of a command.</summary>
    Friend Shared Function Comando(ByVal f As Form, ByVal Texto As String) As ToolStripItem
        Return Controles(Of ToolStrip)(f).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.ToolTipText = Texto)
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

    ''' <summary>The open/save dialog gets the file name.</summary>
    Protected Overrides Sub Contestar(ByVal f As Form)
        If f.Text = "Open" OrElse f.Text = "Save As" Then
            Controles(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Archivo
            Responder(Sub() Controles(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick())
        End If
    End Sub

    ''' <summary>A waiting command gets the next click.</summary>
    Protected Overrides Sub Despues()
        If Vd IsNot Nothing AndAlso Clics.Count > 0 AndAlso Vd.VDraw.CommandAction.OpenLoops > 0 Then
            Dim c = Clics.Dequeue()
            For Each Evento In {"OnMouseDown", "OnMouseUp"}
                GetType(Control).GetMethod(Evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Vd.VDraw, {c})
            Next
        End If
    End Sub
End Class
