''' <summary>
''' The main menu behind the start check (created with SeInvocaPu = True, as clsInicio does): its
''' bar items open each quantifier modally with the menu hidden, and the menu comes back.
''' </summary>
Public Class MenuTests

    ''' <summary>
    ''' The search looks one level down: at each control on the form, then at the ToolStrips inside
    ''' it. It matches the item's text exactly, ampersand mnemonic included, and gives Nothing when
    ''' no item matches.
    ''' </summary>
    Private Shared Function Opcion(ByVal Menu As Form, ByVal Texto As String) As ToolStripItem
        For Each Barra As Control In Menu.Controls
            For Each Tira As ToolStrip In Barra.Controls.OfType(Of ToolStrip)()
                For Each Item As ToolStripItem In Tira.Items
                    If Item.Text = Texto Then Return Item
                Next
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' SeInvocaPu is set before Show, as after the start check, and DoEvents lets the form's load
    ''' run before the test reads its items.
    ''' </summary>
    Private Shared Function AbreMenu() As Cuantificadores2012.frmPrincipal
        Dim Menu As New Cuantificadores2012.frmPrincipal()
        Menu.SeInvocaPu = True
        Menu.Show()
        Application.DoEvents()
        Return Menu
    End Function

    <Fact>
    Public Sub MenuShowsTheQuantifiersAndHidesRegistration()
        Dim Menu = AbreMenu()
        Try
            For Each Texto In {"Cuantificador &Manual", "Cuantificador &General", "Cuantificador VD", "&Salir"}
                Assert.True(Opcion(Menu, Texto).Available, Texto)
            Next
            ' Behind the start check, the registration, deactivation, help and calculate items are
            ' found but not available.
            For Each Texto In {"Registro", "Desactivar", "Ayuda", "&Calcular"}
                Assert.False(Opcion(Menu, Texto).Available, Texto)
            Next
        Finally
            Menu.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The VD item opens the same form class as the manual quantifier.
    ''' </summary>
    <Theory>
    <InlineData("Cuantificador &Manual", "frmGenCuantificadorManual")>
    <InlineData("Cuantificador &General", "xFrmCuantificadorGeneral")>
    <InlineData("Cuantificador VD", "frmGenCuantificadorManual")>
    Public Sub MenuItemOpensItsFormModallyAndComesBack(ByVal Texto As String, ByVal Clase As String)
        Dim Menu = AbreMenu()
        Dim Abierta As String = Nothing, MenuVisible As Boolean = True
        ' The form opens modally: a timer in its message loop looks at it and closes it.
        Dim Reloj As New Timer With {.Interval = 300}
        ' PerformClick blocks until the modal form closes. The timer, ticking inside that form's
        ' message loop, records its class and whether the menu was hidden, then closes it.
        AddHandler Reloj.Tick, Sub()
                                   Dim Modal = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If Modal Is Nothing Then Return
                                   Reloj.Stop()
                                   Abierta = Modal.GetType().Name
                                   MenuVisible = Menu.Visible
                                   Modal.Close()
                               End Sub
        Try
            Reloj.Start()
            Opcion(Menu, Texto).PerformClick()
            Assert.Equal(Clase, Abierta)
            Assert.False(MenuVisible)
            Assert.True(Menu.Visible)
        Finally
            Reloj.Dispose()
            Menu.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Closing a shown, non-modal form disposes it, which is what IsDisposed checks.
    ''' </summary>
    <Fact>
    Public Sub SalirClosesTheMenu()
        Dim Menu = AbreMenu()
        Opcion(Menu, "&Salir").PerformClick()
        Assert.True(Menu.IsDisposed)
    End Sub

End Class
