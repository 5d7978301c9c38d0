''' <summary>
''' A form for measuring quantities on a drawing. It loads a drawing into the VDraw control and lets
''' the user copy existing entities or draw lines and polylines on it. Each captured figure gets a
''' label made of a base text plus a running sequence number, and its length, its area or a count of
''' one is written into the active cell of a running Excel instance. A mouse-down on the drawing
''' picks CopiarObjeto, DibujaPolilinea or DibujaLinea according to the checked capture mode; the
''' last two go through PintarObjetos, and all three end in EscribeExcel. Layer, precision,
''' sequence, font size and colour are read from the panel controls at every capture. Blocking draw
''' and select commands raise mBloquearPanel, so Panel1_MouseEnter disables the panel until the
''' command returns.
''' </summary>
Public Class frmGenCuantificadorManual
    ''' <summary>
    ''' Path of the open drawing, refreshed after open and save-as and reused by the reload button.
    ''' </summary>
    Private mArchivoDWG As String
    ''' <summary>
    ''' GDI block copy used by GetFormImage to copy the drawing control's pixels, border included,
    ''' into a bitmap.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, _
    ByVal nXDest As Integer, _
    ByVal nYDest As Integer, _
    ByVal nWidth As Integer, _
    ByVal nHeight As Integer, _
    ByVal hdcSrc As IntPtr, _
    ByVal nXSrc As Integer, _
    ByVal nYSrc As Integer, _
    ByVal dwRop As Integer) As Long

    ''' <summary>
    ''' Late-bound Excel application that quantities are written to; while it is Nothing,
    ''' EscribeExcel returns without writing.
    ''' </summary>
    Public Property ObjExcel() As Object
        Get
            Return mObjExcel
        End Get
        Set(ByVal Value As Object)
            mObjExcel = Value
        End Set
    End Property
    Private mObjExcel As Object
    Private mSistema As String
    Public WriteOnly Property Sistema() As String
        Set(value As String)
            mSistema = value
        End Set
    End Property
    ''' <summary>
    ''' True only while a blocking draw or select command runs; Panel1_MouseEnter reads it to
    ''' disable the panel so settings cannot change in the middle of a command.
    ''' </summary>
    Private mBloquearPanel As Boolean
    ''' <summary>
    ''' Latest capture made by GetFormImage, which cmdEnviarPaint_Click then places on the
    ''' clipboard.
    ''' </summary>
    Dim formImage As Bitmap

    Private Sub frmCuantificador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LlenaComboPresiciones()
        LlenaComboColorRelleno()
    End Sub

    ''' <summary>
    ''' Row order matters: EscribeExcel maps the selected index 0, 1, 2 to 0, 2 and 4 decimal places
    ''' and ignores the shown text, so the default index 1 means two decimals.
    ''' </summary>
    Private Sub LlenaComboPresiciones()
        Dim Dt As New DataTable
        Dt.Columns.Add("presicion", GetType(System.String))
        Dim Dr As DataRow
        Dr = Dt.NewRow
        Dr.Item(0) = "0"
        Dt.Rows.Add(Dr)
        Dr = Dt.NewRow
        Dr.Item(0) = "0.00"
        Dt.Rows.Add(Dr)
        Dr = Dt.NewRow
        Dr.Item(0) = "0.0000"
        Dt.Rows.Add(Dr)
        Dt.AcceptChanges()
        cmbPresiciones.DataSource = Dt
        cmbPresiciones.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Items run from 1 to 255, so the selected index is always the item value minus one; the
    ''' preview swatch uses SelectedIndex + 1 and the captures use the item text, and both give the
    ''' same colour number.
    ''' </summary>
    Public Sub LlenaComboColorRelleno()
        For i As Integer = 1 To 255
            Me.cmbColorRelleno.Items.Add(i)
        Next
        Me.cmbColorRelleno.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Escape aborts whatever command the drawing control is running and unchecks the toggle
    ''' buttons so they match; Delete erases the current selection only when something is selected
    ''' and the user confirms.
    ''' </summary>
    Private Sub frmCuantificador_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            VDraw.CommandAction.Cancel()
            cmdMoverPanel.Checked = False
            cmdSeleccionar.Checked = False
        ElseIf e.KeyCode = Keys.Delete And VDraw.ActiveDocument.Selections(0).Count > 0 Then
            If MessageBox.Show("¿Confirma la eliminación de los objetos seleccionados?.", "Cuantificador", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                Me.EliminaObjetos()
                VDraw.CommandAction.Cancel()
                cmdSeleccionar.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Erases each figure in the first selection set, then redraws once after the loop so the view
    ''' refreshes a single time.
    ''' </summary>
    Private Sub EliminaObjetos()
        For Each Figura As VDProLib.vdFigure In VDraw.ActiveDocument.Selections(0)
            Figura.Erase()
        Next
        VDraw.Redraw()
    End Sub

    ''' <summary>
    ''' Only a modified document prompts; answering No cancels the close and keeps the form open.
    ''' </summary>
    Private Sub frmCuantificador_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If VDraw.ActiveDocument.IsModified() Then
            If MessageBox.Show("Tiene cambios no guardados. ¿Confirma la terminación del programa?.", "Cuantificador", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub cmdAbrirArchivo_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdAbrirArchivo.Click
        ' The stored path is cleared before opening, and any exception from Open closes the whole
        ' form instead of leaving it half set up.
        mArchivoDWG = ""
        Try
            VDraw.ActiveDocument.Open(mArchivoDWG, 0, 0)
        Catch ex As Exception
            Me.Close()
            Exit Sub
        End Try
        ' The document's file name is read back; an empty name means no drawing was loaded, so the
        ' controls stay disabled and the title is unchanged.
        mArchivoDWG = VDraw.ActiveDocument.FileName
        If mArchivoDWG.Length > 0 Then
            ActivaControles()
            CargaCapas()
            Me.Text = "Mellenor Cuantificador - " & mArchivoDWG
            VDraw.ActiveDocument.OsnapMode = 1023 Or 8 Or 16
        End If
    End Sub

    ''' <summary>
    ''' Enables every tool and setting that needs a loaded drawing; it is called only after an open
    ''' that produced a file name.
    ''' </summary>
    Private Sub ActivaControles()
        Me.cmdSalvarArchivo.Enabled = True
        Me.cmdSalvarComo.Enabled = True
        Me.cmdPresentacionPreliminar.Enabled = True
        Me.cmdImprimir.Enabled = True
        Me.cmdMoverPanel.Enabled = True
        Me.cmdRecargarPlano.Enabled = True
        Me.cmdZoomVentana.Enabled = True
        Me.cmdExtender.Enabled = True
        Me.cmdZoomAnterior.Enabled = True
        Me.cmdVerTodo.Enabled = True
        Me.cmdZoomOut.Enabled = True
        Me.cmdZoomIn.Enabled = True
        Me.cmdSeleccionar.Enabled = True
        Me.cmdRotarPlano.Enabled = True
        Me.cmdCapas.Enabled = True
        Me.cmdEnviarPaint.Enabled = True
        Me.cmdOcultarPanel.Enabled = True
        Me.cmdConectarExcel.Enabled = True

        Me.txtBase.Enabled = True
        Me.cmbCapas.Enabled = True
        Me.cmbPresiciones.Enabled = True
        Me.txtSecuencial.Enabled = True
        Me.txtTamanioFuente.Enabled = True
        Me.cmbColorRelleno.Enabled = True
        Me.GroupBox1.Enabled = True
        Me.GroupBox2.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists the document's layers and selects "Mellenor", adding that layer when it is absent. The
    ''' active layer ends as "Mellenor" in both cases.
    ''' </summary>
    Private Sub CargaCapas()
        Dim Dt As New DataTable
        Dt.Columns.Add("capa", GetType(System.String))
        Dim Dr As DataRow
        For Each Capa As VDProLib.vdLayer In VDraw.ActiveDocument.Layers
            Dr = Dt.NewRow
            Dr.Item(0) = Capa.LayerName
            Dt.Rows.Add(Dr)
        Next
        Dt.AcceptChanges()
        cmbCapas.DataSource = Dt
        ' FindStringExact returns -1 when no layer has the fixed name, which drives the branch
        ' below.
        cmbCapas.SelectedIndex = cmbCapas.FindStringExact("Mellenor", 0, "capa")
        If cmbCapas.SelectedIndex = -1 Then
            VDraw.ActiveDocument.Layers.Add("Mellenor")
            ' The row also goes into the bound table, so the combo lists the layer just created in
            ' the document.
            Dt.Rows.Add("Mellenor")
            VDraw.ActiveDocument.ActiveLayer = "Mellenor"
            cmbCapas.Text = "Mellenor"
        End If
        VDraw.ActiveDocument.ActiveLayer = "Mellenor"
    End Sub

    Private Sub cmdSalvarArchivo_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdSalvarArchivo.Click
        If MessageBox.Show("¿Confirma el guardado del plano?", "Cuantificador", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            VDraw.ActiveDocument.Save()
        End If
    End Sub

    ''' <summary>
    ''' Save-as records the new path, so a later reload opens the file just saved.
    ''' </summary>
    Private Sub cmdSalvarComo_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdSalvarComo.Click
        VDraw.ActiveDocument.SaveAs("", 100)
        mArchivoDWG = VDraw.ActiveDocument.FileName
    End Sub

    Private Sub cmdPresentacionPreliminar_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdPresentacionPreliminar.Click
        VDraw.ActiveDocument.Printer.Preview()
    End Sub

    Private Sub cmdImprimir_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdImprimir.Click
        If MessageBox.Show("¿Confirma la impresión del plano?", "Cuantificador", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            VDraw.ActiveDocument.Printer.PrintOut()
        End If
    End Sub

    ''' <summary>
    ''' The button's checked state is the pan flag: checking starts a pan and unchecking cancels it.
    ''' The rotate button below follows the same pattern.
    ''' </summary>
    Private Sub cmdMoverPanel_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdMoverPanel.Click
        cmdMoverPanel.Checked = Not cmdMoverPanel.Checked
        If cmdMoverPanel.Checked Then
            VDraw.CommandAction.Pan()
        Else
            VDraw.CommandAction.Cancel()
        End If
    End Sub

    Private Sub cmdRecargarPlano_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdRecargarPlano.Click
        ' Reloads from the path last stored by open or save-as.
        VDraw.ActiveDocument.Open(mArchivoDWG, 0, 0)
    End Sub

    Private Sub cmdZoomVentana_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdZoomVentana.Click
        VDraw.CommandAction.Zoom("W", "USER", "USER")
    End Sub

    Private Sub cmdExtender_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdExtender.Click
        VDraw.CommandAction.Zoom("E", "", "")
    End Sub

    Private Sub cmdZoomAnterior_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdZoomAnterior.Click
        VDraw.CommandAction.Zoom("P", 0, 0)
    End Sub

    Private Sub cmdVerTodo_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdVerTodo.Click
        VDraw.CommandAction.Zoom("A", 0, 0)
    End Sub

    Private Sub cmdZoomOut_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdZoomOut.Click
        VDraw.CommandAction.Zoom("S", 0.75, 0)
    End Sub

    Private Sub cmdZoomIn_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdZoomIn.Click
        VDraw.CommandAction.Zoom("S", 1.25, 0)
    End Sub

    Private Sub cmdRotarPlano_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdRotarPlano.Click
        cmdRotarPlano.Checked = Not cmdRotarPlano.Checked
        If cmdRotarPlano.Checked Then
            VDraw.CommandAction.View3D("VROT")
        Else
            VDraw.CommandAction.Cancel()
        End If
    End Sub

    ''' <summary>
    ''' Only the checking click starts a selection. CmdSelect runs while the panel lock is raised,
    ''' and afterwards the panel is re-enabled and the cursor restored, since Panel1_MouseEnter may
    ''' have changed both. Unchecking runs no command.
    ''' </summary>
    Private Sub cmdSeleccionar_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdSeleccionar.Click
        cmdSeleccionar.Checked = Not cmdSeleccionar.Checked
        If cmdSeleccionar.Checked Then
            mBloquearPanel = True
            VDraw.CommandAction.CmdSelect("USER")
            Panel1.Enabled = True
            Cursor = Cursors.Default
            mBloquearPanel = False
        End If
    End Sub

    Private Sub cmdCapas_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdCapas.Click
        ' The layer dialog works on this form's drawing control and is disposed explicitly,
        ' because a form shown with ShowDialog is not disposed when it closes.
        Dim Fg As New frmGenCapas(VDraw)
        Fg.ShowDialog(Me)
        Fg.Dispose()
    End Sub

    Private Sub cmdEnviarPaint_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdEnviarPaint.Click
        ' The background is switched to colour 7 only for the capture, then restored and redrawn
        ' before the image goes to the clipboard and Paint is started for the user to paste into.
        Dim ColorFondo As Integer = VDraw.BkColor
        VDraw.BkColor = 7
        VDraw.Redraw()
        GetFormImage()
        VDraw.BkColor = ColorFondo
        VDraw.Redraw()
        Clipboard.SetDataObject(formImage)
        System.Diagnostics.Process.Start("mspaint.exe")
    End Sub

    Private Sub GetFormImage()

        Dim g1 As Graphics
        Dim s1 As Size
        Dim g2 As Graphics
        Dim hdc1 As IntPtr
        Dim hdc2 As IntPtr
        g1 = Me.VDraw.CreateGraphics
        s1 = Me.VDraw.Size
        ' The bitmap matches the control's outer size and is created compatible with the control's
        ' graphics.
        Me.formImage = New Bitmap(s1.Width, s1.Height, g1)
        g2 = Graphics.FromImage(formImage)
        hdc1 = g1.GetHdc
        hdc2 = g2.GetHdc

        Dim offsetForControlBorder As Integer
        Dim borderWidth As Integer
        Dim borderHeight As Integer

        ' is offset is the same for the left and the right?
        borderWidth = Me.VDraw.Width - Me.VDraw.ClientRectangle.Width
        borderHeight = Me.VDraw.Height - Me.VDraw.ClientRectangle.Height
        ' Worked example: a 204x154 control with a 200x150 client area gives borderWidth 4, a left
        ' offset of 2 and a topOffset of 2. The copy then starts at (-2,-2) in client coordinates
        ' and spans 204x154, the whole control with its border.
        offsetForControlBorder = borderWidth \ 2
        Dim topOffset As Integer
        topOffset = borderHeight - offsetForControlBorder

        BitBlt(hdc2, _
        0, _
        0, _
        (Me.VDraw.ClientRectangle.Width + borderWidth), _
        Me.VDraw.ClientRectangle.Height + borderHeight, _
        hdc1, _
        -offsetForControlBorder, _
        -topOffset, _
        &HCC0020)    'SRCCOPY

        ' Both device contexts are released before the Graphics objects are disposed, because a
        ' Graphics stays locked while its HDC is held.
        g1.ReleaseHdc(hdc1)
        g2.ReleaseHdc(hdc2)
        g1.Dispose()
        g2.Dispose()
    End Sub

    Private Sub cmdOcultarPanel_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdOcultarPanel.Click
        cmdOcultarPanel.Checked = Not cmdOcultarPanel.Checked
        ' Collapses the panel to 27 pixels or restores it to 122.
        If cmdOcultarPanel.Checked Then
            Panel1.Height = 27
        Else
            Panel1.Height = 122
        End If
    End Sub

    ''' <summary>
    ''' The button text holds the connection state. GetObject with no path attaches to an Excel
    ''' instance that is already running and throws when none is; it never starts one.
    ''' </summary>
    Private Sub cmdConectarExcel_Click(ByVal sender As Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles cmdConectarExcel.Click
        Try
            If cmdConectarExcel.Text = "Desconectar Excel" Then
                cmdConectarExcel.Text = "Conectar Excel"
                mObjExcel = Nothing
            Else
                mObjExcel = GetObject(, "excel.application")
                mObjExcel.WindowState = &HFFFFEFD7
                cmdConectarExcel.Text = "Desconectar Excel"
            End If
        Catch ex As Exception
            ' The message shows only when the attempt left nothing attached while the button still
            ' reads as disconnected; other failures pass silently.
            If mObjExcel Is Nothing AndAlso cmdConectarExcel.Text = "Conectar Excel" Then
                MessageBox.Show("No tiene Excel abierto.")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps focus in the box until a base is entered; the base becomes the prefix
    ''' of every label.
    ''' </summary>
    Private Sub txtBase_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBase.Validating
        If txtBase.Text.Equals("") Then
            MessageBox.Show("La base es requerida.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End If
    End Sub

    Private Sub cmbCapas_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbCapas.Validating
        If cmbCapas.Text.Equals("") Then
            MessageBox.Show("La capa es requerida.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        Else
            ' A non-empty layer becomes the active layer at once, so new entities land on it, and
            ' the snap mode is reset.
            VDraw.ActiveDocument.ActiveLayer = cmbCapas.Text
            VDraw.ActiveDocument.OsnapMode = 1
            VDraw.Redraw()
        End If
    End Sub

    Private Sub cmbPresiciones_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbPresiciones.Validating
        If cmbPresiciones.Text.Equals("") Then
            MessageBox.Show("La precisión es requerida.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Accepts only integers above zero. Empty text, non-numeric text and values outside Int32
    ''' fail: "0" or "-3" get the first message, "2.5" or "abc" the second.
    ''' </summary>
    Private Sub txtSecuencial_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSecuencial.Validating
        If txtSecuencial.Text.Equals("") Then
            MessageBox.Show("El secuencial es requerido.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub
        End If
        Try
            If Convert.ToInt32(txtSecuencial.Text) <= 0 Then
                MessageBox.Show("El secuencial debe ser un número entero mayor a cero.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show("El secuencial debe ser un número entero.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End Try
    End Sub

    ''' <summary>
    ''' The font size only has to parse as a decimal; the parsed value is discarded, so zero or
    ''' negative sizes pass.
    ''' </summary>
    Private Sub txtTamanioFuente_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTamanioFuente.Validating
        If txtTamanioFuente.Text.Equals("") Then
            MessageBox.Show("El tamaño de la fuente es requerido.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub
        End If
        Try
            Convert.ToDecimal(txtTamanioFuente.Text)
        Catch ex As Exception
            MessageBox.Show("El tamaño de la fuente debe ser un número.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End Try
    End Sub

    Private Sub cmbColorRelleno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColorRelleno.SelectedIndexChanged
        Try
            ' Each index change adds a rectangle at (-5,-2) with width 10 and height 4 to the
            ' preview control. The first entity there is then given pen colour 1, solid fill and
            ' the chosen fill colour, so the swatch shows the selection.
            VDrawColor.ActiveDocument.Entities.AddRect(New Object() {-5, -2, 0}, 10, 4)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        With VDrawColor.ActiveDocument.Entities(0)
            .PenColor = 1
            .fillMode = 1
            .fillCOLOR = Me.cmbColorRelleno.SelectedIndex + 1
        End With
        VDrawColor.Redraw()
    End Sub

    ''' <summary>
    ''' Length allows all three point modes.
    ''' </summary>
    Private Sub rbtLongitud_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtLongitud.CheckedChanged
        If Me.rbtLongitud.Checked = True Then
            Me.rbtUnElemento.Enabled = True
            Me.rbtNPuntos.Enabled = True
            Me.rbtDosPuntos.Enabled = True
        End If
    End Sub

    Private Sub rbtArea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtArea.CheckedChanged
        ' Area disables the two-point mode and moves a checked two-point choice over to N points.
        If Me.rbtArea.Checked = True Then
            Me.rbtUnElemento.Enabled = True
            Me.rbtNPuntos.Enabled = True
            Me.rbtDosPuntos.Enabled = False
            If Me.rbtDosPuntos.Checked = True Then
                Me.rbtNPuntos.Checked = True
            End If
        End If
    End Sub

    Private Sub rbtElementos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtElementos.CheckedChanged
        ' Element counting allows only single-element picking and moves any point-based choice
        ' back to it.
        If Me.rbtElementos.Checked = True Then
            Me.rbtUnElemento.Enabled = True
            Me.rbtNPuntos.Enabled = False
            Me.rbtDosPuntos.Enabled = False
            If Me.rbtNPuntos.Checked = True Or Me.rbtDosPuntos.Checked = True Then
                Me.rbtUnElemento.Checked = True
            End If
        End If
    End Sub

    Private Sub VDraw_MouseDownEvent(ByVal sender As System.Object, ByVal e As AxVDProLib._DVdrawEvents_MouseDownEvent) Handles VDraw.MouseDownEvent
        ' Skips the click when the control reports open command loops, so a click that belongs to
        ' a running pan, select or draw command does not start another capture.
        If VDraw.CommandAction.OpenLoops > 0 Then Exit Sub
        If Me.rbtUnElemento.Checked = True Then
            Call CopiarObjeto(e)
        ElseIf Me.rbtNPuntos.Checked = True Then
            Call DibujaPolilinea()
        Else
            Call DibujaLinea()
        End If
    End Sub

    Private Sub CopiarObjeto(ByVal e As AxVDProLib._DVdrawEvents_MouseDownEvent)
        ' Nothing is done when no entity lies under the click point.
        Dim Figura As VDProLib.vdFigure = VDraw.ActiveDocument.GetEntityFromPOINT(New Object() {e.x, e.y})
        If Not Figura Is Nothing Then
            VDraw.ActiveDocument.Selections(0).SelectAtPoint(New Object() {e.x, e.y})
            ' Base and destination are both the origin, so the copy lands exactly on the original.
            ' It is then the last entity, and it must be read before AddText appends the label.
            VDraw.CommandAction.CmdCopy(VDraw.ActiveDocument.Selections(0), New Object() {0, 0, 0}, New Object() {0, 0, 0})
            Figura = VDraw.ActiveDocument.Entities.Last
            Figura.LayerName = Me.cmbCapas.Text
            Figura.PenColor = Convert.ToInt32(Me.cmbColorRelleno.Text)
            Figura.Invalidate()
            VDraw.ActiveDocument.Selections(0).RemoveAll()

            ' The label goes at the click point; ObtenSecuencial advances the sequence box as a
            ' side effect.
            Dim VdTextRet As VDProLib.vdText = VDraw.ActiveDocument.Entities.AddText(Me.txtBase.Text & Me.ObtenSecuencial, New Object() {e.x, e.y, 0}, Convert.ToDecimal(Me.txtTamanioFuente.Text))
            VdTextRet.PenColor = Convert.ToInt32(Me.cmbColorRelleno.Text)
            VdTextRet.Invalidate()

            EscribeExcel(Figura, VdTextRet.TextString)
        End If
    End Sub

    Private Sub DibujaPolilinea()
        Dim EstadoMnePolilinea As Boolean

        mBloquearPanel = True
        ' CmdPolyLine blocks until the user ends the polyline. Only when it reports True is the
        ' last entity, the new polyline, coloured, labelled and exported.
        EstadoMnePolilinea = VDraw.CommandAction.CmdPolyLine("USER")
        Panel1.Enabled = True
        Cursor = Cursors.Default
        mBloquearPanel = False
        If EstadoMnePolilinea = True Then
            Dim Figura As VDProLib.vdFigure = VDraw.ActiveDocument.Entities.Last
            Call PintarObjetos(Figura)  'Pintar el objeto.
        End If
    End Sub

    Private Sub DibujaLinea()
        ' The entity count before the command marks where the new figures start. For example, 10
        ' entities before and 3 segments drawn means indices 10 to 12 get painted; when nothing is
        ' drawn, the loop runs zero times.
        Dim CantEntitiesIniciales As Integer = VDraw.ActiveDocument.Entities.Count

        mBloquearPanel = True
        VDraw.CommandAction.CmdLine("USER")
        Panel1.Enabled = True
        Cursor = Cursors.Default
        mBloquearPanel = False

        Dim Figura As VDProLib.vdFigure
        For i As Integer = CantEntitiesIniciales To VDraw.ActiveDocument.Entities.Count - 1
            Figura = VDraw.ActiveDocument.Entities(i)
            Call PintarObjetos(Figura)  'Pintar el objeto.
        Next
    End Sub

    ''' <summary>
    ''' Grips gives the figure's points as a 2-D array indexed by point and then coordinate.
    ''' Polylines are labelled at their first point and lines at their midpoint; each label then
    ''' consumes one sequence number and the figure is exported.
    ''' </summary>
    Private Sub PintarObjetos(ByRef Figura As VDProLib.vdFigure)
        Dim PuntoAnotacion As System.Array = Nothing
        Dim PuntoInicio As System.Array
        Dim Vdtext As VDProLib.vdText

        Figura.PenColor = Convert.ToInt32(Me.cmbColorRelleno.Text)
        Figura.Invalidate()
        PuntoInicio = Figura.Grips
        Select Case Figura.Type
            Case "VDPOLYLINE"
                PuntoAnotacion = ObtenPuntoInsercionPoliLinea(PuntoInicio)
            Case "VDLINE"
                PuntoAnotacion = ObtenPuntoInsercionLinea(PuntoInicio)
        End Select
        Vdtext = VDraw.ActiveDocument.Entities.AddText(Me.txtBase.Text & Me.ObtenSecuencial, PuntoAnotacion, Convert.ToDecimal(Me.txtTamanioFuente.Text))
        Vdtext.PenColor = Convert.ToInt32(Me.cmbColorRelleno.Text)
        Vdtext.Invalidate()
        EscribeExcel(Figura, Vdtext.TextString)
    End Sub

    Private Function ObtenPuntoInsercionLinea(ByVal Puntos As System.Array) As System.Array
        Dim Coord1 As Double
        Dim Coord2 As Double
        Dim RetPuntos As System.Array

        ' Example: grips (2,8) and (6,4). X goes through the second branch, (6-2)/2+2 = 4; Y goes
        ' through the first, (8-4)/2+4 = 6. The result is (4,6) with the first grip's z.
        If Puntos(0, 0) > Puntos(1, 0) Then
            Coord1 = (Puntos(0, 0) - Puntos(1, 0)) / 2 + Puntos(1, 0)
        ElseIf Puntos(0, 0) < Puntos(1, 0) Then
            Coord1 = (Puntos(1, 0) - Puntos(0, 0)) / 2 + Puntos(0, 0)
        Else
            Coord1 = Puntos(0, 0)
        End If
        If Puntos(0, 1) > Puntos(1, 1) Then
            Coord2 = (Puntos(0, 1) - Puntos(1, 1)) / 2 + Puntos(1, 1)
        ElseIf Puntos(0, 1) < Puntos(1, 1) Then
            Coord2 = (Puntos(1, 1) - Puntos(0, 1)) / 2 + Puntos(0, 1)
        Else
            Coord2 = Puntos(0, 1)
        End If
        RetPuntos = Array.CreateInstance(GetType(Double), 3)
        RetPuntos.SetValue(Coord1, 0)
        RetPuntos.SetValue(Coord2, 1)
        RetPuntos.SetValue(Puntos(0, 2), 2)

        ObtenPuntoInsercionLinea = RetPuntos
    End Function

    Private Function ObtenPuntoInsercionPoliLinea(ByVal Puntos As System.Array) As System.Array
        Dim RetPuntos As System.Array

        RetPuntos = Array.CreateInstance(GetType(Double), 3)
        ' Returns the first grip unchanged as a fresh 3-element Double array.
        RetPuntos.SetValue(Puntos(0, 0), 0)
        RetPuntos.SetValue(Puntos(0, 1), 1)
        RetPuntos.SetValue(Puntos(0, 2), 2)
        Return RetPuntos
    End Function

    ''' <summary>
    ''' Returns the current value and writes the next one back: with "7" in the box it returns 7 and
    ''' leaves "8", so each label gets its own number.
    ''' </summary>
    Private Function ObtenSecuencial() As Integer
        Dim Secuencial As Integer = Convert.ToInt32(txtSecuencial.Text)
        txtSecuencial.Text = (Secuencial + 1).ToString
        Return Secuencial
    End Function

    Private Sub EscribeExcel(ByRef Figura As VDProLib.vdFigure, ByVal Texto As String)
        If mObjExcel Is Nothing Then Exit Sub
        Dim Valor, Columna, Fila As Integer
        Dim Presicion As Decimal
        Try
            ' Length mode exports Length and area mode exports Area, warning when the value is
            ' zero but still writing it. Any other mode exports 1, so each picked element counts
            ' once.
            If Me.rbtLongitud.Checked = True Then
                Presicion = Figura.Length
                If Presicion = 0 Then
                    MessageBox.Show("Este elemento no tiene longitud.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf Me.rbtArea.Checked = True Then
                Presicion = Figura.Area
                If Presicion = 0 Then
                    MessageBox.Show("Este elemento no tiene área.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                Presicion = 1
            End If
            ' The target is wherever the user left Excel's active cell, read fresh on every
            ' export.
            Columna = CType(mObjExcel.ActiveCell.Column, Integer)
            Fila = CType(mObjExcel.ActiveCell.Row, Integer)
            Select Case Me.cmbPresiciones.SelectedIndex
                Case 0
                    Valor = 0
                Case 1
                    Valor = 2
                Case 2
                    Valor = 4
            End Select
            ' The tiny offset pushes exact halves upward before rounding. Example: 2.345 at two
            ' decimals becomes 2.3450001 and rounds to 2.35, where Decimal rounding of 2.345 alone
            ' would give 2.34.
            mObjExcel.Cells(Fila, Columna).Value = System.Math.Round(Presicion + 0.0000001D, Valor)
            ' The label goes into the cell to the left of the quantity, then the active cell moves
            ' down one row, so consecutive captures fill a two-column list.
            mObjExcel.Cells(Fila, Columna - 1).Value = Texto
            mObjExcel.ActiveCell.Offset(1, 0).Activate()
        Catch ex As System.Runtime.InteropServices.COMException When ex.ErrorCode = -2146827284
            ' Any other COM error gets the general message below.
            'Se genera cuando la celda donde se quiere escribir la información está bloqueada.
            MessageBox.Show("Ocurrió un error al exportar la cuantificación." & vbCrLf & _
                            "Verifique que no este bloqueada la celda.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al exportar la cuantificación.", "Cuantificador", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        ' Disables the panel only while a blocking command runs; the command's caller re-enables
        ' the panel and resets the cursor when it returns.
        If mBloquearPanel Then
            Cursor = Cursors.No
            Panel1.Enabled = False
        End If
    End Sub
End Class
