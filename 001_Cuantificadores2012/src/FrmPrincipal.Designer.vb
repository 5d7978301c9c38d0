<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnxManual = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxGeneral = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxCuantificadorVD = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxCalcular = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxRegistro = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxDesactivar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxAyuda = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxSalir = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnxLicencia = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnxAcercaDe = New DevExpress.XtraBars.BarButtonItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnxManual, Me.btnxGeneral, Me.btnxSalir, Me.btnxCalcular, Me.btnxAcercaDe, Me.btnxDesactivar, Me.btnxRegistro, Me.btnxLicencia, Me.btnxAyuda, Me.btnxCuantificadorVD})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 10
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnxManual), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxGeneral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxCuantificadorVD), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxCalcular), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxRegistro), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxDesactivar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxAyuda), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxSalir)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'btnxManual
        '
        Me.btnxManual.Caption = "Cuantificador &Manual"
        Me.btnxManual.Id = 0
        Me.btnxManual.Name = "btnxManual"
        '
        'btnxGeneral
        '
        Me.btnxGeneral.Caption = "Cuantificador &General"
        Me.btnxGeneral.Id = 1
        Me.btnxGeneral.Name = "btnxGeneral"
        '
        'btnxCuantificadorVD
        '
        Me.btnxCuantificadorVD.Caption = "Cuantificador VD"
        Me.btnxCuantificadorVD.Id = 9
        Me.btnxCuantificadorVD.Name = "btnxCuantificadorVD"
        '
        'btnxCalcular
        '
        Me.btnxCalcular.Caption = "&Calcular"
        Me.btnxCalcular.Id = 3
        Me.btnxCalcular.Name = "btnxCalcular"
        '
        'btnxRegistro
        '
        Me.btnxRegistro.Caption = "Registro"
        Me.btnxRegistro.Id = 6
        Me.btnxRegistro.Name = "btnxRegistro"
        '
        'btnxDesactivar
        '
        Me.btnxDesactivar.Caption = "Desactivar"
        Me.btnxDesactivar.Id = 5
        Me.btnxDesactivar.Name = "btnxDesactivar"
        '
        'btnxAyuda
        '
        Me.btnxAyuda.Caption = "Ayuda"
        Me.btnxAyuda.Id = 8
        Me.btnxAyuda.Name = "btnxAyuda"
        '
        'btnxSalir
        '
        Me.btnxSalir.Caption = "&Salir"
        Me.btnxSalir.Id = 2
        Me.btnxSalir.Name = "btnxSalir"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Status bar"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnxLicencia)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Status bar"
        '
        'btnxLicencia
        '
        Me.btnxLicencia.Caption = "Versión de demostración"
        Me.btnxLicencia.Id = 7
        Me.btnxLicencia.Name = "btnxLicencia"
        Me.btnxLicencia.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(678, 22)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 300)
        Me.barDockControlBottom.Size = New System.Drawing.Size(678, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 22)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 278)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(678, 22)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 278)
        '
        'btnxAcercaDe
        '
        Me.btnxAcercaDe.Caption = "Acerca de"
        Me.btnxAcercaDe.Id = 4
        Me.btnxAcercaDe.Name = "btnxAcercaDe"
        '
        'Timer1
        '
        Me.Timer1.Interval = 300000
        Me.Timer1.Tag = "cada 5 minutos"
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(678, 325)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MellenorCuantificador"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnxManual As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnxGeneral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnxSalir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnxCalcular As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnxAcercaDe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnxDesactivar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnxRegistro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnxLicencia As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnxAyuda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnxCuantificadorVD As DevExpress.XtraBars.BarButtonItem
End Class
