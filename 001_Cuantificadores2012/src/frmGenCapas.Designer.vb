<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGenCapas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGenCapas))
        Me.Grid1 = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCapaActual = New System.Windows.Forms.Button
        Me.btnMarcarTodas = New System.Windows.Forms.Button
        Me.btnApagarTodas = New System.Windows.Forms.Button
        Me.btnSalir = New System.Windows.Forms.Button
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grid1
        '
        Me.Grid1.CaptionHeight = 17
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid1.FilterBar = True
        Me.Grid1.GroupByCaption = "Drag a column header here to group by that column"
        Me.Grid1.Images.Add(CType(resources.GetObject("Grid1.Images"), System.Drawing.Image))
        Me.Grid1.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.Grid1.PreviewInfo.ZoomFactor = 75
        Me.Grid1.PrintInfo.PageSettings = CType(resources.GetObject("Grid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.Grid1.RowHeight = 15
        Me.Grid1.Size = New System.Drawing.Size(336, 177)
        Me.Grid1.TabIndex = 3
        Me.Grid1.Text = "C1TrueDBGrid1"
        Me.Grid1.PropBag = resources.GetString("Grid1.PropBag")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCapaActual)
        Me.Panel1.Controls.Add(Me.btnMarcarTodas)
        Me.Panel1.Controls.Add(Me.btnApagarTodas)
        Me.Panel1.Controls.Add(Me.btnSalir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 177)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 53)
        Me.Panel1.TabIndex = 4
        '
        'btnCapaActual
        '
        Me.btnCapaActual.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCapaActual.Location = New System.Drawing.Point(7, 6)
        Me.btnCapaActual.Name = "btnCapaActual"
        Me.btnCapaActual.Size = New System.Drawing.Size(104, 20)
        Me.btnCapaActual.TabIndex = 3
        Me.btnCapaActual.Text = "Hacer capa actual"
        '
        'btnMarcarTodas
        '
        Me.btnMarcarTodas.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMarcarTodas.Location = New System.Drawing.Point(118, 6)
        Me.btnMarcarTodas.Name = "btnMarcarTodas"
        Me.btnMarcarTodas.Size = New System.Drawing.Size(83, 20)
        Me.btnMarcarTodas.TabIndex = 0
        Me.btnMarcarTodas.Text = "Prender todas"
        '
        'btnApagarTodas
        '
        Me.btnApagarTodas.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApagarTodas.Location = New System.Drawing.Point(208, 6)
        Me.btnApagarTodas.Name = "btnApagarTodas"
        Me.btnApagarTodas.Size = New System.Drawing.Size(83, 20)
        Me.btnApagarTodas.TabIndex = 1
        Me.btnApagarTodas.Text = "Apagar todas"
        '
        'btnSalir
        '
        Me.btnSalir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSalir.Location = New System.Drawing.Point(248, 31)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(83, 20)
        Me.btnSalir.TabIndex = 2
        Me.btnSalir.Text = "Salir"
        '
        'frmGenCapas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 230)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGenCapas"
        Me.Text = "Capas"
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid1 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCapaActual As System.Windows.Forms.Button
    Friend WithEvents btnMarcarTodas As System.Windows.Forms.Button
    Friend WithEvents btnApagarTodas As System.Windows.Forms.Button
    Friend WithEvents btnSalir As System.Windows.Forms.Button
End Class
