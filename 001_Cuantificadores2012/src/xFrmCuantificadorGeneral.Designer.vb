<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFrmCuantificadorGeneral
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
        Me.SplitContenedorGrids = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridResumen = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Nombre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NoObjetos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TextEditCantidad2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridDetalle = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Etiqueta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Secuencial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Unidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cantidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TextEditCantidad = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.xBtnConectarConAutocad = New DevExpress.XtraEditors.SimpleButton()
        Me.xBtnConectarConZaldelix = New DevExpress.XtraEditors.SimpleButton()
        Me.xBtnEtiquetarPlano = New DevExpress.XtraEditors.SimpleButton()
        Me.xBtnDesconectar = New DevExpress.XtraEditors.SimpleButton()
        Me.xBtnCuantificar = New DevExpress.XtraEditors.SimpleButton()
        Me.xBtnEnviarAExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.xLblPrecision = New DevExpress.XtraEditors.LabelControl()
        Me.xCmbPrecision = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.SplitContenedorGrids, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContenedorGrids.SuspendLayout()
        CType(Me.GridResumen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCantidad2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCantidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xCmbPrecision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContenedorGrids
        '
        Me.SplitContenedorGrids.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContenedorGrids.Location = New System.Drawing.Point(10, 53)
        Me.SplitContenedorGrids.Name = "SplitContenedorGrids"
        '
        'SplitContenedorGrids.Panel1
        '
        Me.SplitContenedorGrids.Panel1.Controls.Add(Me.GridResumen)
        Me.SplitContenedorGrids.Panel1.Text = "Panel1"
        '
        'SplitContenedorGrids.Panel2
        '
        Me.SplitContenedorGrids.Panel2.Controls.Add(Me.GridDetalle)
        Me.SplitContenedorGrids.Panel2.Text = "Panel2"
        Me.SplitContenedorGrids.Size = New System.Drawing.Size(696, 386)
        Me.SplitContenedorGrids.SplitterPosition = 310
        Me.SplitContenedorGrids.TabIndex = 0
        Me.SplitContenedorGrids.Text = "SplitContainerControl1"
        '
        'GridResumen
        '
        Me.GridResumen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridResumen.Location = New System.Drawing.Point(0, 0)
        Me.GridResumen.MainView = Me.GridView1
        Me.GridResumen.Name = "GridResumen"
        Me.GridResumen.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TextEditCantidad2})
        Me.GridResumen.Size = New System.Drawing.Size(310, 386)
        Me.GridResumen.TabIndex = 0
        Me.GridResumen.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Nombre, Me.Cant, Me.NoObjetos})
        Me.GridView1.GridControl = Me.GridResumen
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Nombre
        '
        Me.Nombre.Caption = "Nombre"
        Me.Nombre.FieldName = "Nombre"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.OptionsColumn.AllowEdit = False
        Me.Nombre.OptionsColumn.ReadOnly = True
        Me.Nombre.Visible = True
        Me.Nombre.VisibleIndex = 0
        '
        'Cant
        '
        Me.Cant.Caption = "Cantidad"
        Me.Cant.FieldName = "Cantidad"
        Me.Cant.Name = "Cant"
        Me.Cant.Visible = True
        Me.Cant.VisibleIndex = 1
        '
        'NoObjetos
        '
        Me.NoObjetos.Caption = "No. de Objetos"
        Me.NoObjetos.FieldName = "NoObjetos"
        Me.NoObjetos.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NoObjetos.Name = "NoObjetos"
        Me.NoObjetos.Visible = True
        Me.NoObjetos.VisibleIndex = 2
        '
        'TextEditCantidad2
        '
        Me.TextEditCantidad2.Appearance.Options.UseTextOptions = True
        Me.TextEditCantidad2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditCantidad2.AutoHeight = False
        Me.TextEditCantidad2.Mask.EditMask = "#,##0.00##########;<<#,##0.00##########>>"
        Me.TextEditCantidad2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditCantidad2.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditCantidad2.Name = "TextEditCantidad2"
        '
        'GridDetalle
        '
        Me.GridDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetalle.Location = New System.Drawing.Point(0, 0)
        Me.GridDetalle.MainView = Me.GridView2
        Me.GridDetalle.Name = "GridDetalle"
        Me.GridDetalle.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TextEditCantidad})
        Me.GridDetalle.Size = New System.Drawing.Size(380, 386)
        Me.GridDetalle.TabIndex = 0
        Me.GridDetalle.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Etiqueta, Me.Secuencial, Me.Unidad, Me.Cantidad})
        Me.GridView2.GridControl = Me.GridDetalle
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsCustomization.AllowColumnMoving = False
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsMenu.EnableFooterMenu = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'Etiqueta
        '
        Me.Etiqueta.Caption = "Etiqueta"
        Me.Etiqueta.FieldName = "Etiqueta"
        Me.Etiqueta.Name = "Etiqueta"
        Me.Etiqueta.Visible = True
        Me.Etiqueta.VisibleIndex = 0
        '
        'Secuencial
        '
        Me.Secuencial.Caption = "Etiqueta en plano"
        Me.Secuencial.FieldName = "Secuencial"
        Me.Secuencial.Name = "Secuencial"
        Me.Secuencial.Visible = True
        Me.Secuencial.VisibleIndex = 1
        '
        'Unidad
        '
        Me.Unidad.Caption = "Unidad"
        Me.Unidad.FieldName = "Unidad"
        Me.Unidad.Name = "Unidad"
        Me.Unidad.Visible = True
        Me.Unidad.VisibleIndex = 2
        '
        'Cantidad
        '
        Me.Cantidad.Caption = "Cantidad"
        Me.Cantidad.FieldName = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Visible = True
        Me.Cantidad.VisibleIndex = 3
        '
        'TextEditCantidad
        '
        Me.TextEditCantidad.AutoHeight = False
        Me.TextEditCantidad.Mask.EditMask = "#,##0.00##########;<<#,##0.00##########>>"
        Me.TextEditCantidad.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditCantidad.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditCantidad.Name = "TextEditCantidad"
        '
        'xBtnConectarConAutocad
        '
        Me.xBtnConectarConAutocad.Location = New System.Drawing.Point(58, 7)
        Me.xBtnConectarConAutocad.Name = "xBtnConectarConAutocad"
        Me.xBtnConectarConAutocad.Size = New System.Drawing.Size(140, 37)
        Me.xBtnConectarConAutocad.TabIndex = 1
        Me.xBtnConectarConAutocad.Text = "Conectar con Autocad®"
        '
        'xBtnConectarConZaldelix
        '
        Me.xBtnConectarConZaldelix.Location = New System.Drawing.Point(204, 7)
        Me.xBtnConectarConZaldelix.Name = "xBtnConectarConZaldelix"
        Me.xBtnConectarConZaldelix.Size = New System.Drawing.Size(128, 37)
        Me.xBtnConectarConZaldelix.TabIndex = 2
        Me.xBtnConectarConZaldelix.Text = "Conectar con Zaldelix®"
        '
        'xBtnEtiquetarPlano
        '
        Me.xBtnEtiquetarPlano.Location = New System.Drawing.Point(434, 7)
        Me.xBtnEtiquetarPlano.Name = "xBtnEtiquetarPlano"
        Me.xBtnEtiquetarPlano.Size = New System.Drawing.Size(101, 37)
        Me.xBtnEtiquetarPlano.TabIndex = 4
        Me.xBtnEtiquetarPlano.Text = "Etiquetar plano"
        '
        'xBtnDesconectar
        '
        Me.xBtnDesconectar.Location = New System.Drawing.Point(338, 7)
        Me.xBtnDesconectar.Name = "xBtnDesconectar"
        Me.xBtnDesconectar.Size = New System.Drawing.Size(90, 37)
        Me.xBtnDesconectar.TabIndex = 3
        Me.xBtnDesconectar.Text = "Desconectar"
        '
        'xBtnCuantificar
        '
        Me.xBtnCuantificar.Location = New System.Drawing.Point(541, 7)
        Me.xBtnCuantificar.Name = "xBtnCuantificar"
        Me.xBtnCuantificar.Size = New System.Drawing.Size(93, 37)
        Me.xBtnCuantificar.TabIndex = 5
        Me.xBtnCuantificar.Text = "Cuantificar"
        '
        'xBtnEnviarAExcel
        '
        Me.xBtnEnviarAExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xBtnEnviarAExcel.Location = New System.Drawing.Point(535, 445)
        Me.xBtnEnviarAExcel.Name = "xBtnEnviarAExcel"
        Me.xBtnEnviarAExcel.Size = New System.Drawing.Size(96, 37)
        Me.xBtnEnviarAExcel.TabIndex = 6
        Me.xBtnEnviarAExcel.Text = "Enviar a Excel®"
        '
        'xLblPrecision
        '
        Me.xLblPrecision.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLblPrecision.Location = New System.Drawing.Point(377, 458)
        Me.xLblPrecision.Name = "xLblPrecision"
        Me.xLblPrecision.Size = New System.Drawing.Size(46, 13)
        Me.xLblPrecision.TabIndex = 8
        Me.xLblPrecision.Text = "Precisión:"
        '
        'xCmbPrecision
        '
        Me.xCmbPrecision.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xCmbPrecision.EditValue = "0.00"
        Me.xCmbPrecision.Location = New System.Drawing.Point(429, 455)
        Me.xCmbPrecision.Name = "xCmbPrecision"
        Me.xCmbPrecision.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.xCmbPrecision.Properties.Items.AddRange(New Object() {"0", "0.00", "0.0000"})
        Me.xCmbPrecision.Size = New System.Drawing.Size(100, 20)
        Me.xCmbPrecision.TabIndex = 9
        '
        'xFrmCuantificadorGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(718, 489)
        Me.Controls.Add(Me.xCmbPrecision)
        Me.Controls.Add(Me.xLblPrecision)
        Me.Controls.Add(Me.xBtnEnviarAExcel)
        Me.Controls.Add(Me.xBtnCuantificar)
        Me.Controls.Add(Me.xBtnEtiquetarPlano)
        Me.Controls.Add(Me.xBtnDesconectar)
        Me.Controls.Add(Me.xBtnConectarConZaldelix)
        Me.Controls.Add(Me.xBtnConectarConAutocad)
        Me.Controls.Add(Me.SplitContenedorGrids)
        Me.Name = "xFrmCuantificadorGeneral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cuantificador General"
        CType(Me.SplitContenedorGrids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContenedorGrids.ResumeLayout(False)
        CType(Me.GridResumen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCantidad2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCantidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xCmbPrecision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContenedorGrids As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridResumen As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Nombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoObjetos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridDetalle As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Etiqueta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Secuencial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Unidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cantidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xBtnConectarConAutocad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xBtnConectarConZaldelix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xBtnEtiquetarPlano As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xBtnDesconectar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xBtnCuantificar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xBtnEnviarAExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xLblPrecision As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xCmbPrecision As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TextEditCantidad As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents TextEditCantidad2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
