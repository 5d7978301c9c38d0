<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGenCuantificadorManual
    Inherits DevExpress.XtraEditors.XtraForm

    'Form invalida a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGenCuantificadorManual))
        Me.C1CommandHolder1 = New C1.Win.C1Command.C1CommandHolder
        Me.cmdPresentacionPreliminar = New C1.Win.C1Command.C1Command
        Me.cmdImprimir = New C1.Win.C1Command.C1Command
        Me.cmdMoverPanel = New C1.Win.C1Command.C1Command
        Me.cmdRecargarPlano = New C1.Win.C1Command.C1Command
        Me.cmdZoomVentana = New C1.Win.C1Command.C1Command
        Me.cmdExtender = New C1.Win.C1Command.C1Command
        Me.cmdZoomAnterior = New C1.Win.C1Command.C1Command
        Me.cmdVerTodo = New C1.Win.C1Command.C1Command
        Me.cmdZoomOut = New C1.Win.C1Command.C1Command
        Me.cmdZoomIn = New C1.Win.C1Command.C1Command
        Me.cmdRotarPlano = New C1.Win.C1Command.C1Command
        Me.cmdAbrirArchivo = New C1.Win.C1Command.C1Command
        Me.cmdSalvarArchivo = New C1.Win.C1Command.C1Command
        Me.cmdSalvarComo = New C1.Win.C1Command.C1Command
        Me.cmdCapas = New C1.Win.C1Command.C1Command
        Me.cmdEnviarPaint = New C1.Win.C1Command.C1Command
        Me.cmdOcultarPanel = New C1.Win.C1Command.C1Command
        Me.cmdSeleccionar = New C1.Win.C1Command.C1Command
        Me.cmdConectarExcel = New C1.Win.C1Command.C1Command
        Me.C1ToolBar1 = New C1.Win.C1Command.C1ToolBar
        Me.C1CommandLink12 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink13 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink14 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink1 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink2 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink3 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink4 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink5 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink6 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink7 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink8 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink9 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink10 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink11 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink18 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink15 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink16 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink17 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink19 = New C1.Win.C1Command.C1CommandLink
        Me.VDraw = New AxVDProLib.AxVDPro
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.VDrawColor = New AxVDProLib.AxVDPro
        Me.cmbColorRelleno = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtDosPuntos = New System.Windows.Forms.RadioButton
        Me.rbtNPuntos = New System.Windows.Forms.RadioButton
        Me.rbtUnElemento = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtElementos = New System.Windows.Forms.RadioButton
        Me.rbtArea = New System.Windows.Forms.RadioButton
        Me.rbtLongitud = New System.Windows.Forms.RadioButton
        Me.cmbPresiciones = New C1.Win.C1List.C1Combo
        Me.cmbCapas = New C1.Win.C1List.C1Combo
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTamanioFuente = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSecuencial = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBase = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.C1CommandHolder1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.VDrawColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cmbPresiciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCapas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1CommandHolder1
        '
        Me.C1CommandHolder1.Commands.Add(Me.cmdPresentacionPreliminar)
        Me.C1CommandHolder1.Commands.Add(Me.cmdImprimir)
        Me.C1CommandHolder1.Commands.Add(Me.cmdMoverPanel)
        Me.C1CommandHolder1.Commands.Add(Me.cmdRecargarPlano)
        Me.C1CommandHolder1.Commands.Add(Me.cmdZoomVentana)
        Me.C1CommandHolder1.Commands.Add(Me.cmdExtender)
        Me.C1CommandHolder1.Commands.Add(Me.cmdZoomAnterior)
        Me.C1CommandHolder1.Commands.Add(Me.cmdVerTodo)
        Me.C1CommandHolder1.Commands.Add(Me.cmdZoomOut)
        Me.C1CommandHolder1.Commands.Add(Me.cmdZoomIn)
        Me.C1CommandHolder1.Commands.Add(Me.cmdRotarPlano)
        Me.C1CommandHolder1.Commands.Add(Me.cmdAbrirArchivo)
        Me.C1CommandHolder1.Commands.Add(Me.cmdSalvarArchivo)
        Me.C1CommandHolder1.Commands.Add(Me.cmdSalvarComo)
        Me.C1CommandHolder1.Commands.Add(Me.cmdCapas)
        Me.C1CommandHolder1.Commands.Add(Me.cmdEnviarPaint)
        Me.C1CommandHolder1.Commands.Add(Me.cmdOcultarPanel)
        Me.C1CommandHolder1.Commands.Add(Me.cmdSeleccionar)
        Me.C1CommandHolder1.Commands.Add(Me.cmdConectarExcel)
        Me.C1CommandHolder1.Owner = Me
        '
        'cmdPresentacionPreliminar
        '
        Me.cmdPresentacionPreliminar.Enabled = False
        Me.cmdPresentacionPreliminar.Image = CType(resources.GetObject("cmdPresentacionPreliminar.Image"), System.Drawing.Image)
        Me.cmdPresentacionPreliminar.Name = "cmdPresentacionPreliminar"
        Me.cmdPresentacionPreliminar.Text = "Presentación preliminar"
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Enabled = False
        Me.cmdImprimir.Image = CType(resources.GetObject("cmdImprimir.Image"), System.Drawing.Image)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Text = "Imprimir plano"
        '
        'cmdMoverPanel
        '
        Me.cmdMoverPanel.Enabled = False
        Me.cmdMoverPanel.Image = CType(resources.GetObject("cmdMoverPanel.Image"), System.Drawing.Image)
        Me.cmdMoverPanel.Name = "cmdMoverPanel"
        Me.cmdMoverPanel.Text = "Mover panel"
        '
        'cmdRecargarPlano
        '
        Me.cmdRecargarPlano.Enabled = False
        Me.cmdRecargarPlano.Image = CType(resources.GetObject("cmdRecargarPlano.Image"), System.Drawing.Image)
        Me.cmdRecargarPlano.Name = "cmdRecargarPlano"
        Me.cmdRecargarPlano.Text = "Recargar plano"
        '
        'cmdZoomVentana
        '
        Me.cmdZoomVentana.Enabled = False
        Me.cmdZoomVentana.Image = CType(resources.GetObject("cmdZoomVentana.Image"), System.Drawing.Image)
        Me.cmdZoomVentana.Name = "cmdZoomVentana"
        Me.cmdZoomVentana.Text = "Zoom ventana"
        '
        'cmdExtender
        '
        Me.cmdExtender.Enabled = False
        Me.cmdExtender.Image = CType(resources.GetObject("cmdExtender.Image"), System.Drawing.Image)
        Me.cmdExtender.Name = "cmdExtender"
        Me.cmdExtender.Text = "Extender"
        '
        'cmdZoomAnterior
        '
        Me.cmdZoomAnterior.Enabled = False
        Me.cmdZoomAnterior.Image = CType(resources.GetObject("cmdZoomAnterior.Image"), System.Drawing.Image)
        Me.cmdZoomAnterior.Name = "cmdZoomAnterior"
        Me.cmdZoomAnterior.Text = "Zoom anterior"
        '
        'cmdVerTodo
        '
        Me.cmdVerTodo.Enabled = False
        Me.cmdVerTodo.Image = CType(resources.GetObject("cmdVerTodo.Image"), System.Drawing.Image)
        Me.cmdVerTodo.Name = "cmdVerTodo"
        Me.cmdVerTodo.Text = "Ver todo"
        '
        'cmdZoomOut
        '
        Me.cmdZoomOut.Enabled = False
        Me.cmdZoomOut.Image = CType(resources.GetObject("cmdZoomOut.Image"), System.Drawing.Image)
        Me.cmdZoomOut.Name = "cmdZoomOut"
        Me.cmdZoomOut.Text = "Zoom (-)"
        '
        'cmdZoomIn
        '
        Me.cmdZoomIn.Enabled = False
        Me.cmdZoomIn.Image = CType(resources.GetObject("cmdZoomIn.Image"), System.Drawing.Image)
        Me.cmdZoomIn.Name = "cmdZoomIn"
        Me.cmdZoomIn.Text = "Zoom (+)"
        '
        'cmdRotarPlano
        '
        Me.cmdRotarPlano.Enabled = False
        Me.cmdRotarPlano.Image = CType(resources.GetObject("cmdRotarPlano.Image"), System.Drawing.Image)
        Me.cmdRotarPlano.Name = "cmdRotarPlano"
        Me.cmdRotarPlano.Text = "Rotar plano"
        '
        'cmdAbrirArchivo
        '
        Me.cmdAbrirArchivo.Name = "cmdAbrirArchivo"
        Me.cmdAbrirArchivo.Text = "Abrir archivo"
        '
        'cmdSalvarArchivo
        '
        Me.cmdSalvarArchivo.Enabled = False
        Me.cmdSalvarArchivo.Image = CType(resources.GetObject("cmdSalvarArchivo.Image"), System.Drawing.Image)
        Me.cmdSalvarArchivo.Name = "cmdSalvarArchivo"
        Me.cmdSalvarArchivo.Text = "Guardar archivo"
        '
        'cmdSalvarComo
        '
        Me.cmdSalvarComo.Enabled = False
        Me.cmdSalvarComo.Image = CType(resources.GetObject("cmdSalvarComo.Image"), System.Drawing.Image)
        Me.cmdSalvarComo.Name = "cmdSalvarComo"
        Me.cmdSalvarComo.Text = "Guardar como"
        '
        'cmdCapas
        '
        Me.cmdCapas.Enabled = False
        Me.cmdCapas.Image = CType(resources.GetObject("cmdCapas.Image"), System.Drawing.Image)
        Me.cmdCapas.Name = "cmdCapas"
        Me.cmdCapas.Text = "Capas"
        '
        'cmdEnviarPaint
        '
        Me.cmdEnviarPaint.Enabled = False
        Me.cmdEnviarPaint.Name = "cmdEnviarPaint"
        Me.cmdEnviarPaint.Text = "Enviar a paint"
        '
        'cmdOcultarPanel
        '
        Me.cmdOcultarPanel.Enabled = False
        Me.cmdOcultarPanel.Name = "cmdOcultarPanel"
        Me.cmdOcultarPanel.Text = "Ocultar panel"
        '
        'cmdSeleccionar
        '
        Me.cmdSeleccionar.Enabled = False
        Me.cmdSeleccionar.Image = CType(resources.GetObject("cmdSeleccionar.Image"), System.Drawing.Image)
        Me.cmdSeleccionar.Name = "cmdSeleccionar"
        Me.cmdSeleccionar.Text = "Seleccionar"
        '
        'cmdConectarExcel
        '
        Me.cmdConectarExcel.Enabled = False
        Me.cmdConectarExcel.Name = "cmdConectarExcel"
        Me.cmdConectarExcel.Text = "Conectar Excel"
        '
        'C1ToolBar1
        '
        Me.C1ToolBar1.AccessibleName = "Tool Bar"
        Me.C1ToolBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.C1ToolBar1.BackHiColor = System.Drawing.Color.DarkGreen
        Me.C1ToolBar1.CommandHolder = Me.C1CommandHolder1
        Me.C1ToolBar1.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink12, Me.C1CommandLink13, Me.C1CommandLink14, Me.C1CommandLink1, Me.C1CommandLink2, Me.C1CommandLink3, Me.C1CommandLink4, Me.C1CommandLink5, Me.C1CommandLink6, Me.C1CommandLink7, Me.C1CommandLink8, Me.C1CommandLink9, Me.C1CommandLink10, Me.C1CommandLink11, Me.C1CommandLink18, Me.C1CommandLink15, Me.C1CommandLink16, Me.C1CommandLink17, Me.C1CommandLink19})
        Me.C1ToolBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.C1ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.C1ToolBar1.Movable = False
        Me.C1ToolBar1.Name = "C1ToolBar1"
        Me.C1ToolBar1.Size = New System.Drawing.Size(850, 24)
        Me.C1ToolBar1.Text = "C1ToolBar1"
        Me.C1ToolBar1.VisualStyle = C1.Win.C1Command.VisualStyle.Custom
        '
        'C1CommandLink12
        '
        Me.C1CommandLink12.ButtonLook = C1.Win.C1Command.ButtonLookFlags.Text
        Me.C1CommandLink12.Command = Me.cmdAbrirArchivo
        '
        'C1CommandLink13
        '
        Me.C1CommandLink13.Command = Me.cmdSalvarArchivo
        Me.C1CommandLink13.Delimiter = True
        Me.C1CommandLink13.SortOrder = 1
        Me.C1CommandLink13.Text = "Guardar archivo"
        '
        'C1CommandLink14
        '
        Me.C1CommandLink14.Command = Me.cmdSalvarComo
        Me.C1CommandLink14.SortOrder = 2
        Me.C1CommandLink14.Text = "Guardar como"
        '
        'C1CommandLink1
        '
        Me.C1CommandLink1.Command = Me.cmdPresentacionPreliminar
        Me.C1CommandLink1.Delimiter = True
        Me.C1CommandLink1.SortOrder = 3
        '
        'C1CommandLink2
        '
        Me.C1CommandLink2.Command = Me.cmdImprimir
        Me.C1CommandLink2.SortOrder = 4
        '
        'C1CommandLink3
        '
        Me.C1CommandLink3.Command = Me.cmdMoverPanel
        Me.C1CommandLink3.Delimiter = True
        Me.C1CommandLink3.SortOrder = 5
        '
        'C1CommandLink4
        '
        Me.C1CommandLink4.Command = Me.cmdRecargarPlano
        Me.C1CommandLink4.SortOrder = 6
        '
        'C1CommandLink5
        '
        Me.C1CommandLink5.Command = Me.cmdZoomVentana
        Me.C1CommandLink5.Delimiter = True
        Me.C1CommandLink5.SortOrder = 7
        '
        'C1CommandLink6
        '
        Me.C1CommandLink6.Command = Me.cmdExtender
        Me.C1CommandLink6.SortOrder = 8
        '
        'C1CommandLink7
        '
        Me.C1CommandLink7.Command = Me.cmdZoomAnterior
        Me.C1CommandLink7.SortOrder = 9
        '
        'C1CommandLink8
        '
        Me.C1CommandLink8.Command = Me.cmdVerTodo
        Me.C1CommandLink8.SortOrder = 10
        '
        'C1CommandLink9
        '
        Me.C1CommandLink9.Command = Me.cmdZoomOut
        Me.C1CommandLink9.SortOrder = 11
        '
        'C1CommandLink10
        '
        Me.C1CommandLink10.Command = Me.cmdZoomIn
        Me.C1CommandLink10.SortOrder = 12
        '
        'C1CommandLink11
        '
        Me.C1CommandLink11.Command = Me.cmdRotarPlano
        Me.C1CommandLink11.SortOrder = 13
        '
        'C1CommandLink18
        '
        Me.C1CommandLink18.ButtonLook = CType((C1.Win.C1Command.ButtonLookFlags.Text Or C1.Win.C1Command.ButtonLookFlags.Image), C1.Win.C1Command.ButtonLookFlags)
        Me.C1CommandLink18.Command = Me.cmdSeleccionar
        Me.C1CommandLink18.Delimiter = True
        Me.C1CommandLink18.SortOrder = 14
        '
        'C1CommandLink15
        '
        Me.C1CommandLink15.ButtonLook = CType((C1.Win.C1Command.ButtonLookFlags.Text Or C1.Win.C1Command.ButtonLookFlags.Image), C1.Win.C1Command.ButtonLookFlags)
        Me.C1CommandLink15.Command = Me.cmdCapas
        Me.C1CommandLink15.Delimiter = True
        Me.C1CommandLink15.SortOrder = 15
        '
        'C1CommandLink16
        '
        Me.C1CommandLink16.ButtonLook = C1.Win.C1Command.ButtonLookFlags.Text
        Me.C1CommandLink16.Command = Me.cmdEnviarPaint
        Me.C1CommandLink16.Delimiter = True
        Me.C1CommandLink16.SortOrder = 16
        '
        'C1CommandLink17
        '
        Me.C1CommandLink17.ButtonLook = C1.Win.C1Command.ButtonLookFlags.Text
        Me.C1CommandLink17.Command = Me.cmdOcultarPanel
        Me.C1CommandLink17.Delimiter = True
        Me.C1CommandLink17.SortOrder = 17
        '
        'C1CommandLink19
        '
        Me.C1CommandLink19.ButtonLook = C1.Win.C1Command.ButtonLookFlags.Text
        Me.C1CommandLink19.Command = Me.cmdConectarExcel
        Me.C1CommandLink19.SortOrder = 18
        '
        'VDraw
        '
        Me.VDraw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VDraw.Enabled = True
        Me.VDraw.Location = New System.Drawing.Point(0, 120)
        Me.VDraw.Name = "VDraw"
        Me.VDraw.OcxState = CType(resources.GetObject("VDraw.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VDraw.Size = New System.Drawing.Size(850, 346)
        Me.VDraw.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.cmbColorRelleno)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.cmbPresiciones)
        Me.Panel1.Controls.Add(Me.cmbCapas)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtTamanioFuente)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtSecuencial)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtBase)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.C1ToolBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(850, 120)
        Me.Panel1.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.VDrawColor)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(312, 85)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(40, 32)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        '
        'VDrawColor
        '
        Me.VDrawColor.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.VDrawColor.Enabled = True
        Me.VDrawColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDrawColor.Location = New System.Drawing.Point(4, 8)
        Me.VDrawColor.Name = "VDrawColor"
        Me.VDrawColor.OcxState = CType(resources.GetObject("VDrawColor.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VDrawColor.Size = New System.Drawing.Size(32, 21)
        Me.VDrawColor.TabIndex = 12
        '
        'cmbColorRelleno
        '
        Me.cmbColorRelleno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColorRelleno.Enabled = False
        Me.cmbColorRelleno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbColorRelleno.Location = New System.Drawing.Point(264, 93)
        Me.cmbColorRelleno.Name = "cmbColorRelleno"
        Me.cmbColorRelleno.Size = New System.Drawing.Size(48, 21)
        Me.cmbColorRelleno.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtDosPuntos)
        Me.GroupBox2.Controls.Add(Me.rbtNPuntos)
        Me.GroupBox2.Controls.Add(Me.rbtUnElemento)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(472, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 88)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'rbtDosPuntos
        '
        Me.rbtDosPuntos.Location = New System.Drawing.Point(8, 61)
        Me.rbtDosPuntos.Name = "rbtDosPuntos"
        Me.rbtDosPuntos.Size = New System.Drawing.Size(80, 24)
        Me.rbtDosPuntos.TabIndex = 2
        Me.rbtDosPuntos.Text = "2 puntos"
        '
        'rbtNPuntos
        '
        Me.rbtNPuntos.Location = New System.Drawing.Point(8, 37)
        Me.rbtNPuntos.Name = "rbtNPuntos"
        Me.rbtNPuntos.Size = New System.Drawing.Size(80, 24)
        Me.rbtNPuntos.TabIndex = 1
        Me.rbtNPuntos.Text = "N puntos"
        '
        'rbtUnElemento
        '
        Me.rbtUnElemento.Checked = True
        Me.rbtUnElemento.Location = New System.Drawing.Point(8, 13)
        Me.rbtUnElemento.Name = "rbtUnElemento"
        Me.rbtUnElemento.Size = New System.Drawing.Size(88, 24)
        Me.rbtUnElemento.TabIndex = 0
        Me.rbtUnElemento.TabStop = True
        Me.rbtUnElemento.Text = "Un elemento"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtElementos)
        Me.GroupBox1.Controls.Add(Me.rbtArea)
        Me.GroupBox1.Controls.Add(Me.rbtLongitud)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(360, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(104, 88)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cuantificar"
        '
        'rbtElementos
        '
        Me.rbtElementos.Location = New System.Drawing.Point(8, 61)
        Me.rbtElementos.Name = "rbtElementos"
        Me.rbtElementos.Size = New System.Drawing.Size(80, 24)
        Me.rbtElementos.TabIndex = 2
        Me.rbtElementos.Text = "Elementos"
        '
        'rbtArea
        '
        Me.rbtArea.Location = New System.Drawing.Point(8, 37)
        Me.rbtArea.Name = "rbtArea"
        Me.rbtArea.Size = New System.Drawing.Size(80, 24)
        Me.rbtArea.TabIndex = 1
        Me.rbtArea.Text = "Área"
        '
        'rbtLongitud
        '
        Me.rbtLongitud.Checked = True
        Me.rbtLongitud.Location = New System.Drawing.Point(8, 13)
        Me.rbtLongitud.Name = "rbtLongitud"
        Me.rbtLongitud.Size = New System.Drawing.Size(80, 24)
        Me.rbtLongitud.TabIndex = 0
        Me.rbtLongitud.TabStop = True
        Me.rbtLongitud.Text = "Longitud"
        '
        'cmbPresiciones
        '
        Me.cmbPresiciones.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbPresiciones.AutoCompletion = True
        Me.cmbPresiciones.AutoDropDown = True
        Me.cmbPresiciones.Caption = ""
        Me.cmbPresiciones.CaptionHeight = 17
        Me.cmbPresiciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbPresiciones.ColumnCaptionHeight = 17
        Me.cmbPresiciones.ColumnFooterHeight = 17
        Me.cmbPresiciones.ColumnWidth = 100
        Me.cmbPresiciones.ContentHeight = 15
        Me.cmbPresiciones.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cmbPresiciones.DropdownPosition = CType(3, C1.Win.C1List.DropdownPositionEnum)
        Me.cmbPresiciones.DropDownWidth = 120
        Me.cmbPresiciones.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbPresiciones.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPresiciones.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbPresiciones.EditorHeight = 15
        Me.cmbPresiciones.Enabled = False
        Me.cmbPresiciones.Images.Add(CType(resources.GetObject("cmbPresiciones.Images"), System.Drawing.Image))
        Me.cmbPresiciones.ItemHeight = 15
        Me.cmbPresiciones.LimitToList = True
        Me.cmbPresiciones.Location = New System.Drawing.Point(85, 93)
        Me.cmbPresiciones.MatchEntryTimeout = CType(2000, Long)
        Me.cmbPresiciones.MaxDropDownItems = CType(3, Short)
        Me.cmbPresiciones.MaxLength = 32767
        Me.cmbPresiciones.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbPresiciones.Name = "cmbPresiciones"
        Me.cmbPresiciones.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cmbPresiciones.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbPresiciones.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cmbPresiciones.Size = New System.Drawing.Size(80, 21)
        Me.cmbPresiciones.SuperBack = True
        Me.cmbPresiciones.TabIndex = 5
        Me.cmbPresiciones.Text = "0.00"
        Me.cmbPresiciones.PropBag = resources.GetString("cmbPresiciones.PropBag")
        '
        'cmbCapas
        '
        Me.cmbCapas.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbCapas.AutoCompletion = True
        Me.cmbCapas.AutoDropDown = True
        Me.cmbCapas.Caption = ""
        Me.cmbCapas.CaptionHeight = 17
        Me.cmbCapas.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbCapas.ColumnCaptionHeight = 17
        Me.cmbCapas.ColumnFooterHeight = 17
        Me.cmbCapas.ColumnWidth = 100
        Me.cmbCapas.ContentHeight = 15
        Me.cmbCapas.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cmbCapas.DropdownPosition = CType(3, C1.Win.C1List.DropdownPositionEnum)
        Me.cmbCapas.DropDownWidth = 120
        Me.cmbCapas.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbCapas.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCapas.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCapas.EditorHeight = 15
        Me.cmbCapas.Enabled = False
        Me.cmbCapas.Images.Add(CType(resources.GetObject("cmbCapas.Images"), System.Drawing.Image))
        Me.cmbCapas.ItemHeight = 15
        Me.cmbCapas.Location = New System.Drawing.Point(85, 62)
        Me.cmbCapas.MatchEntryTimeout = CType(2000, Long)
        Me.cmbCapas.MaxDropDownItems = CType(5, Short)
        Me.cmbCapas.MaxLength = 32767
        Me.cmbCapas.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbCapas.Name = "cmbCapas"
        Me.cmbCapas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cmbCapas.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbCapas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cmbCapas.Size = New System.Drawing.Size(80, 21)
        Me.cmbCapas.TabIndex = 3
        Me.cmbCapas.Text = "Mellenor"
        Me.cmbCapas.PropBag = resources.GetString("cmbCapas.PropBag")
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(176, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Color objetos:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Precisión:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTamanioFuente
        '
        Me.txtTamanioFuente.Enabled = False
        Me.txtTamanioFuente.Location = New System.Drawing.Point(264, 62)
        Me.txtTamanioFuente.Name = "txtTamanioFuente"
        Me.txtTamanioFuente.Size = New System.Drawing.Size(80, 21)
        Me.txtTamanioFuente.TabIndex = 9
        Me.txtTamanioFuente.Text = "0.2"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(176, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Tamaño fuente:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Capa (layer):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSecuencial
        '
        Me.txtSecuencial.Enabled = False
        Me.txtSecuencial.Location = New System.Drawing.Point(264, 31)
        Me.txtSecuencial.Name = "txtSecuencial"
        Me.txtSecuencial.Size = New System.Drawing.Size(80, 21)
        Me.txtSecuencial.TabIndex = 7
        Me.txtSecuencial.Text = "1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Secuencial:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBase
        '
        Me.txtBase.Enabled = False
        Me.txtBase.Location = New System.Drawing.Point(85, 31)
        Me.txtBase.Name = "txtBase"
        Me.txtBase.Size = New System.Drawing.Size(80, 21)
        Me.txtBase.TabIndex = 1
        Me.txtBase.Text = "cim-"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Base:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmGenCuantificadorManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 466)
        Me.Controls.Add(Me.VDraw)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "frmGenCuantificadorManual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mellenor Cuantificador Manual"
        CType(Me.C1CommandHolder1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VDraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.VDrawColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.cmbPresiciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCapas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C1CommandHolder1 As C1.Win.C1Command.C1CommandHolder
    Friend WithEvents cmdPresentacionPreliminar As C1.Win.C1Command.C1Command
    Friend WithEvents cmdImprimir As C1.Win.C1Command.C1Command
    Friend WithEvents cmdMoverPanel As C1.Win.C1Command.C1Command
    Friend WithEvents cmdRecargarPlano As C1.Win.C1Command.C1Command
    Friend WithEvents cmdZoomVentana As C1.Win.C1Command.C1Command
    Friend WithEvents cmdExtender As C1.Win.C1Command.C1Command
    Friend WithEvents cmdZoomAnterior As C1.Win.C1Command.C1Command
    Friend WithEvents cmdVerTodo As C1.Win.C1Command.C1Command
    Friend WithEvents cmdZoomOut As C1.Win.C1Command.C1Command
    Friend WithEvents cmdZoomIn As C1.Win.C1Command.C1Command
    Friend WithEvents cmdRotarPlano As C1.Win.C1Command.C1Command
    Friend WithEvents cmdAbrirArchivo As C1.Win.C1Command.C1Command
    Friend WithEvents cmdSalvarArchivo As C1.Win.C1Command.C1Command
    Friend WithEvents cmdSalvarComo As C1.Win.C1Command.C1Command
    Friend WithEvents cmdCapas As C1.Win.C1Command.C1Command
    Friend WithEvents cmdEnviarPaint As C1.Win.C1Command.C1Command
    Friend WithEvents cmdOcultarPanel As C1.Win.C1Command.C1Command
    Friend WithEvents cmdSeleccionar As C1.Win.C1Command.C1Command
    Friend WithEvents C1ToolBar1 As C1.Win.C1Command.C1ToolBar
    Friend WithEvents C1CommandLink12 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink13 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink14 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink1 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink2 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink3 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink4 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink5 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink6 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink7 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink8 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink9 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink10 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink11 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink18 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink15 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink16 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink17 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents VDraw As AxVDProLib.AxVDPro
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents VDrawColor As AxVDProLib.AxVDPro
    Friend WithEvents cmbColorRelleno As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtDosPuntos As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNPuntos As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUnElemento As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtElementos As System.Windows.Forms.RadioButton
    Friend WithEvents rbtArea As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLongitud As System.Windows.Forms.RadioButton
    Friend WithEvents cmbPresiciones As C1.Win.C1List.C1Combo
    Friend WithEvents cmbCapas As C1.Win.C1List.C1Combo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTamanioFuente As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSecuencial As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBase As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdConectarExcel As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink19 As C1.Win.C1Command.C1CommandLink
End Class
