''' <summary>
''' Shows each layer of the drawing's active document in a grid with a visibility checkbox, and
''' keeps the layers' Frozen flags in step with that grid. On load, a DataTable is built from the
''' layers and bound to the grid. Cell edits, the bulk buttons and the current-layer button then
''' write Frozen back by looking up the layer by name with Layers.FindName, and each redraws the
''' drawing afterward. The drawing control passed to the constructor is the state every handler
''' shares. The active layer is kept visible both by the edit guard and by the "turn all off" loop.
''' </summary>
Public Class frmGenCapas
    Inherits DevExpress.XtraEditors.XtraForm
    Dim mVDraw As AxVDProLib.AxVDPro
    Public Sub New(ByRef VDraw As AxVDProLib.AxVDPro)
        MyBase.New()
        InitializeComponent()
        mVDraw = VDraw
    End Sub
    Private Sub frmCapas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CargaGrid()
    End Sub
    Private Sub CargaGrid()
        Dim tabla As New DataTable
        Dim capa As VDProLib.vdLayer
        Dim Columna As DataRow
        'crear columnas en datatable
        tabla.Columns.Add("nombre", GetType(System.String))
        tabla.Columns.Add("prender", GetType(System.Boolean))
        'cargar capas en datatable

        For Each capa In mVDraw.ActiveDocument.Layers
            Columna = tabla.NewRow
            Columna.Item("nombre") = capa.LayerName
            ' "prender" is the inverse of Frozen: a layer with Frozen 0 loads as checked, any
            ' nonzero value as unchecked.
            Columna.Item("prender") = Not (System.Convert.ToBoolean(capa.Frozen))
            tabla.Rows.Add(Columna)
        Next
        ' AcceptChanges marks the freshly loaded rows as unchanged, so the table starts with no
        ' pending edits.
        tabla.AcceptChanges()
        'asignar datatable a grid
        Me.Grid1.SetDataBinding(tabla, "", True)
        CType(Me.Grid1.DataSource, DataTable).DefaultView.Sort = "nombre"
    End Sub

    Private Sub Grid1_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles Grid1.BeforeColEdit
        'evitar apagar la capa actual
        If Grid1.FilterActive = False Then
            ' The name match ignores case. While a grid filter is active this check is skipped
            ' entirely, so the guard only protects the active layer in an unfiltered grid.
            If Grid1.Columns.Item("nombre").Text.ToLower.Equals(mVDraw.ActiveDocument.ActiveLayer.ToLower) Then
                MessageBox.Show("No se puede apagar la capa actual.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Grid1_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles Grid1.AfterColEdit
        Me.Cursor = Cursors.WaitCursor
        'comprobar valor del hecho en el grid, para prender o apagar la capa correspondiente
        If System.Convert.ToBoolean(Grid1.Columns.Item("prender").Value) Then
            ' The layer is found by the current row's name text: a checked box sets Frozen 0 and
            ' an unchecked box sets 1.
            mVDraw.ActiveDocument.Layers.FindName(Grid1.Columns.Item("nombre").Text).Frozen = 0
        Else
            mVDraw.ActiveDocument.Layers.FindName(Grid1.Columns.Item("nombre").Text).Frozen = 1
        End If
        Me.mVDraw.Redraw()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnCapaActual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapaActual.Click
        ' The current row is marked visible and its layer unfrozen before it becomes the active
        ' layer, so the new active layer is never left frozen.
        Me.Grid1.Columns.Item("prender").Value = True
        Me.Grid1.Refresh()
        mVDraw.ActiveDocument.Layers.FindName(Grid1.Columns.Item("nombre").Text).Frozen = 0
        mVDraw.ActiveDocument.ActiveLayer = Grid1.Columns.Item("nombre").Text
        Me.mVDraw.Redraw()

    End Sub

    Private Sub btnMarcarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarcarTodas.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Tabla As DataTable = CType(Me.Grid1.DataSource, DataTable)
        Dim cont As Integer
        ' Rows are walked in stored order, not in the name-sorted view order; each row is handled
        ' independently, so the order does not matter.
        For cont = 0 To Tabla.Rows.Count - 1
            Tabla.Rows(cont).Item("prender") = True
            Me.mVDraw.ActiveDocument.Layers.FindName(System.Convert.ToString(Tabla.Rows(cont).Item("nombre"))).Frozen = 0
        Next
        'guardar cambios
        Tabla.AcceptChanges()
        Grid1.Refresh()
        Me.mVDraw.Redraw()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnApagarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApagarTodas.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Tabla As DataTable = CType(Me.Grid1.DataSource, DataTable)
        Dim cont As Integer
        For cont = 0 To Tabla.Rows.Count - 1
            'no apagar la capa actual
            If Not System.Convert.ToString(Tabla.Rows(cont).Item("nombre")).ToLower.Equals(mVDraw.ActiveDocument.ActiveLayer.ToLower) Then
                Tabla.Rows(cont).Item("prender") = False
                Me.mVDraw.ActiveDocument.Layers.FindName(System.Convert.ToString(Tabla.Rows(cont).Item("nombre"))).Frozen = 1
            End If
        Next
        'guardar cambios
        Tabla.AcceptChanges()
        Grid1.Refresh()
        Me.mVDraw.Redraw()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closing needs no save step, because each layer change was already written to the drawing
        ' when it was made.
        Me.Close()
    End Sub


End Class
